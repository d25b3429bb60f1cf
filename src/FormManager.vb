Imports cspModCommon.modCommon
Imports cspVarSetup.clsVarSetup

Public Class FormManager

    ''' <summary>
    ''' 물리치료 경과 화면을 보여준다.
    ''' </summary>
    ''' <param name="gd"></param>
    ''' <returns></returns>
    Public Shared Function ShowPtProgress(gd As GdStruct) As Boolean
        ' The dialog opens only when ptProgress returns True; otherwise nothing is shown and the
        ' caller gets False.
        Using frm As New FrmPtProgress
        frm.CurrentPatient = gd
        If frm.ptProgress() Then
            frm.ShowDialog()
            Return True
        Else
            Return False
        End If
        End Using
    End Function

    ''' <summary>
    ''' 물리치료 경과 화면을 보여준다.
    ''' </summary>
    ''' <param name="dto"></param>
    ''' <returns></returns>
    Public Shared Function ShowPtProgress(dto As ShowPtProgressDto) As Boolean
        ' Copies the DTO fields onto a GdStruct, with GdAuto going to Auto, then uses the GdStruct
        ' overload.
        Return ShowPtProgress(New GdStruct With {
            .Auto = dto.GdAuto,
            .Saup = dto.Saup,
            .Weibgu = dto.Weibgu,
            .Chart = dto.Chart,
            .Ymd = dto.Ymd,
            .Suname = dto.Suname,
            .Sex = dto.Sex,
            .Nai = dto.Nai,
            .bsCode = dto.BsCode,
            .SebuGubun = dto.SebuGubun
        })
    End Function

    ''' <summary>
    ''' 물리치료실PC -> Physical() -> 물리치료 스케줄 버튼을 클릭했을 때, Form 화면을 전환해준다.
    ''' </summary>
    ''' <param name="mUsrR"></param>
    Public Shared Sub Show물리치료스케줄현황(mUsrR As userRecord)
        Dim formName = "물리치료실"
        ' authReadFromID is called with the form name 물리치료실 before the schedule screen opens.
        authReadFromID(mUsrR, formName, False)

        ' A new schedule form is created only when FormActing returns False for "FrmPtSchedules".
        If FormActing("FrmPtSchedules") = False Then
            Dim frmPtSchedule As New FrmPtSchedules(mUsrR)
            ComNameSeek()
            frmPtSchedule.Show()
        End If

    End Sub

    ''' <summary>
    ''' 진료실PC -> EMR()의 History 메뉴를 클릭했을 때, Form 화면을 전환해준다.
    ''' </summary>
    ''' <param name="ymd"></param>
    ''' <param name="laAuto"></param>
    ''' <returns></returns>
    Public Shared Function ShowLsHistory(ymd As String, Optional laAuto As Long = 0) As Boolean
        Dim frm As New FrmLsHistory
        ' The controller is bound to the form and is not kept here. The form opens modeless, so
        ' the method always returns True.
        Dim ctrl As New LsHistoryController(frm, ymd, laAuto)
        frm.Show()
        Return True
    End Function

    ''' <summary>
    ''' 환자 검색 화면을 띄우고, 선택된 환자의 차트번호, 이름, 유형을 전달한다.
    ''' </summary>
    ''' <param name="value"></param>
    ''' <param name="valuesAction"></param>
    ''' <returns></returns>
    Public Shared Function ShowSearchPatient(value As String, valuesAction As Action(Of (String, String, String))) As Boolean
        ' The search component is loaded late-bound by name. A Nothing result returns False
        ' without calling valuesAction.
        Dim obj = DllRef("cspSeek.dll", "clsSeek")
        Dim result = obj.PatientSearch(value)

        If result Is Nothing Then Return False
        valuesAction.Invoke((CStr(result.Chart), CStr(result.SuName), CStr(result.Yuhyung)))
        Return True
    End Function

    ''' <summary>
    ''' 비디오 캡처 이미지 미리보기 화면을 전환해준다.
    ''' </summary>
    ''' <param name="dto"></param>
    ''' <returns></returns>
    Public Shared Function ShowVideoCapture(Optional dto As VideoCaptureDto = Nothing) As Boolean
        ' Returns False when the component cannot be loaded. With no dto (or a field left unset) the patient argument is "".
        Dim obj = DllReflection("miteNo.dll", "clsEMRGallevel")

        If obj Is Nothing Then Return False
        obj.Capture(myCon, WSREC, WKSREC, cUsrR, BasePath,
                    tSaup:=If(dto?.Saup, ""), tWeibgu:=If(dto?.Weibgu, ""), tChart:=If(dto?.Chart, ""), tYuhyung:=If(dto?.Yuhyung, ""), tJinchal:=If(dto?.Jinchal, ""), tYmd:=If(dto?.Ymd, ""))
        Return True
    End Function

    ''' <summary>
    ''' 결과 문구를 직접 입력하는 편집 화면. 확인을 누르면 입력한 문구를 callback으로 넘겨준다.
    ''' </summary>
    Public Shared Sub ShowCsTextEditor(text As String, callback As Action(Of String))
        Using frm As New Form With {.Text = "결과 입력", .Size = New Size(420, 300), .StartPosition = FormStartPosition.CenterParent,
                                    .MinimizeBox = False, .MaximizeBox = False, .ShowInTaskbar = False}
            Dim editor As New TextBox With {.Multiline = True, .Dock = DockStyle.Fill, .ScrollBars = ScrollBars.Vertical, .Text = text}
            Dim btnOk As New Button With {.Text = "확인", .Dock = DockStyle.Bottom, .DialogResult = DialogResult.OK}
            frm.Controls.Add(editor)
            frm.Controls.Add(btnOk)
            If frm.ShowDialog() = DialogResult.OK Then callback(editor.Text)
        End Using
    End Sub

End Class
