' Shows a previously recorded operation in this control and prints it. ListLoad fills the boxes
' from an operationRecord and from the Sot record found by chart number and start date, and keeps
' both in fields. The print button asks for confirmation, copies the stored record into an
' Operation and hands it to the print controller together with the stored Sot. The cancel button
' hides the control and clears every field, so ListLoad must run again before the next print.
Imports cspChPrint.SPrint
Imports cspChPrint.SPrint.Controller
Imports cspModCommon.modCommon
Imports cspModels.Cs2002

Public Class PrevSusulControl
    ''' <summary>
    ''' Record last passed to ListLoad. PrintOperation and SetOperation read it, and ClearFields
    ''' sets it back to Nothing.
    ''' </summary>
    Private _opR As operationRecord
    ''' <summary>
    ''' Sot record matched in ListLoad. It is Nothing when no match was found, and it is passed to
    ''' printing either way.
    ''' </summary>
    Private _sot As cspModels.Cs2002.Sot
    ''' <summary>
    ''' Raised only after the control has hidden and cleared itself, so a handler sees the emptied
    ''' state.
    ''' </summary>
    Public Event BtnCancel_ClickEvent(sender As Object, e As EventArgs)
    ''' <summary>
    ''' Raised after PrintOperation returns, whether the user confirmed, declined or the chart was
    ''' blank.
    ''' </summary>
    Public Event BtnPrint_ClickEvent(sender As Object, e As EventArgs)

    ''' <summary>
    ''' Fills every box from opR and then remembers opR and its Sot for printing. Each date is built
    ''' by joining an eight-digit date to a four-digit time, which gives twelve characters such as
    ''' "yyyyMMdd" plus "HHmm". ParseExact throws if the joined text does not match that pattern
    ''' exactly.
    ''' </summary>
    Friend Sub ListLoad(ByVal opR As operationRecord)
        txtGubun.Text = SetGubun(opR.Gubun)
        Dim strSdate As DateTime = DateTime.ParseExact(opR.Symd & opR.Stime, "yyyyMMddHHmm", Nothing)
        Dim strEdate As DateTime = DateTime.ParseExact(opR.Eymd & opR.Etime, "yyyyMMddHHmm", Nothing)
        dtiSDate.Value = strSdate
        dtiEDate.Value = strEdate
        txtSponge.Text = String.Format("{0} {1}", opR.Room, opR.RoomName)
        txtdoctor.Text = String.Format("{0} {1}", opR.Doctor, opR.DoctorName)
        txtNurse.Text = String.Format("{0} {1}", opR.Nurse, opR.NurseName)
        txtAssistant1.Text = opR.asst1
        txtAssistant2.Text = opR.asst2
        txtSNurse.Text = opR.scrubnurse
        txtCNurse.Text = opR.circnurse

        ' Looks up the operation text by chart number and start date. When nothing matches, the
        ' four text boxes are blanked so text from an earlier record does not stay on screen.
        Dim sotR = SotRepository.FindbyChartYmd(opR.Chart, opR.Symd)
        If sotR IsNot Nothing Then
            txtPreDiagnosis.Text = sotR.Prejindan
            txtPostDiagnosis.Text = sotR.Postjindan
            txtOpFinding.Text = sotR.Title
            txtProcedure.Text = sotR.Neyong
        Else
            txtPreDiagnosis.Text = ""
            txtPostDiagnosis.Text = ""
            txtOpFinding.Text = ""
            txtProcedure.Text = ""
        End If
        ' Both fields are stored only after the boxes are filled, and PrintOperation prints from
        ' them rather than from the boxes.
        _opR = opR
        _sot = sotR
    End Sub
    ''' <summary>
    ''' Empties the boxes and both date inputs and drops the stored records, which returns the
    ''' control to its state before any ListLoad.
    ''' </summary>
    Friend Sub ClearFields()
        txtGubun.Text = ""
        txtSponge.Text = ""
        txtdoctor.Text = ""
        txtNurse.Text = ""
        txtAssistant1.Text = ""
        txtAssistant2.Text = ""
        txtSNurse.Text = ""
        txtCNurse.Text = ""
        txtPreDiagnosis.Text = ""
        txtPostDiagnosis.Text = ""
        txtOpFinding.Text = ""
        txtProcedure.Text = ""

        dtiSDate.Value = Nothing
        dtiEDate.Value = Nothing
        _opR = Nothing
        _sot = Nothing
    End Sub

    ''' <summary>
    ''' Maps status codes "1" to "5" to display labels. Any other value, including Nothing, yields
    ''' an empty string.
    ''' </summary>
    Private Function SetGubun(gubun As String)
        Select Case gubun
            Case Is = "1"
                Return "예약"
            Case Is = "2"
                Return "확정"
            Case Is = "3"
                Return "수술중"
            Case Is = "4"
                Return "회복"
            Case Is = "5"
                Return "완료"
            Case Else
                Return ""
        End Select
    End Function

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' The control is hidden before clearing and before the host is notified.
        Me.Visible = False
        '전에 값을 세팅 하였더라도 다음 번에 활용을 위해 초기화
        ClearFields()

        RaiseEvent BtnCancel_ClickEvent(sender, e)
    End Sub

    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        PrintOperation()

        RaiseEvent BtnPrint_ClickEvent(sender, e)
    End Sub
    ''' <summary>
    ''' Printing needs data from ListLoad since the last ClearFields. It stops when the user answers
    ''' No or when the stored chart number is blank or whitespace.
    ''' </summary>
    Private Sub PrintOperation()
        Dim result As DialogResult = Msg("출력하시겠습니까?", MessageBoxButtons.YesNo, 2, "")
        If result = DialogResult.No Then Exit Sub
        If String.IsNullOrWhiteSpace(_opR.Chart) Then Exit Sub

        Dim opR = SetOperation()

        ' The controller is created for the operation-record print type, given the copied record
        ' and the stored Sot, and then prints.
        Dim sprinter As New SprPrintController(eSprPrint.수술기록)
        sprinter.AddValues.수술기록PrevOPRecord(opR, _sot)
        sprinter.PrintAll()
    End Sub
    ''' <summary>
    ''' Copies the stored record field by field into a new Operation. Source names with the y_, m_
    ''' and h_ prefixes map to properties beginning with Y, M and H. A field added to both types has
    ''' to be added here as well, or it prints empty.
    ''' </summary>
    Private Function SetOperation() As Operation
        Return New Operation With {
                    .Auto = _opR.Auto,
                    .Saup = _opR.Saup,
                    .Chart = _opR.Chart,
                    .Yuhyung = _opR.Yuhyung,
                    .Jinchal = _opR.Jinchal,
                    .Suname = _opR.Suname,
                    .Bohoja = _opR.Bohoja,
                    .Weibgu = _opR.Weibgu,
                    .Sex = _opR.Sex,
                    .Age = _opR.Age,
                    .Birthday = _opR.Birthday,
                    .Ibymd = _opR.Ibymd,
                    .Bscode = _opR.bsCode,
                    .Gubun = _opR.Gubun,
                    .Gubun2 = _opR.Gubun2,
                    .YSymd = _opR.y_Symd,
                    .YStime = _opR.y_Stime,
                    .YEymd = _opR.y_Eymd,
                    .YEtime = _opR.y_Etime,
                    .YHour = _opR.y_Hour,
                    .YMin = _opR.y_Min,
                    .Symd = _opR.Symd,
                    .Stime = _opR.Stime,
                    .Eymd = _opR.Eymd,
                    .Etime = _opR.Etime,
                    .Doctor = _opR.Doctor,
                    .DoctorName = _opR.DoctorName,
                    .Nurse = _opR.Nurse,
                    .NurseName = _opR.NurseName,
                    .Room = _opR.Room,
                    .RoomName = _opR.RoomName,
                    .JindanMyung = _opR.JindanMyung,
                    .SusulMyung = _opR.SusulMyung,
                    .SusulPosition = _opR.SusulPosition,
                    .SusulPositionName = _opR.SusulPositionName,
                    .Memo = _opR.Memo,
                    .Dc = _opR.DC,
                    .DcSayu = _opR.DcSayu,
                    .InUser = _opR.InUser,
                    .InDate = _opR.InDate,
                    .InSign = _opR.inSign,
                    .UpUser = _opR.upUser,
                    .Update = _opR.upDate,
                    .UpSign = _opR.upSign,
                    .DcUser = _opR.dcUser,
                    .DcDate = _opR.dcDate,
                    .DcSign = _opR.dcSign,
                    .MSymd = _opR.m_Symd,
                    .MStime = _opR.m_Stime,
                    .MEymd = _opR.m_Eymd,
                    .MEtime = _opR.m_Etime,
                    .MGubun = _opR.m_Gubun,
                    .MDoctor = _opR.m_Doctor,
                    .MDoctorName = _opR.m_DoctorName,
                    .MNurse = _opR.m_Nurse,
                    .MNurseName = _opR.m_NurseName,
                    .MAnesth = _opR.m_Anesth,
                    .MAnesthName = _opR.m_Anesthname,
                    .MMemo = _opR.m_Memo,
                    .HSymd = _opR.h_Symd,
                    .HStime = _opR.h_Stime,
                    .HEymd = _opR.h_Eymd,
                    .HEtime = _opR.h_Etime,
                    .HDoctor = _opR.h_Doctor,
                    .HDoctorName = _opR.h_DoctorName,
                    .HNurse = _opR.h_Nurse,
                    .HNurseName = _opR.h_NurseName,
                    .Asst1 = _opR.asst1,
                    .Asst2 = _opR.asst2,
                    .ScrubNurse = _opR.scrubnurse,
                    .CircNurse = _opR.circnurse,
                    .Drains = _opR.drains,
                    .SpongeCount = _opR.spongecount,
                    .Biopsy = _opR.biosy,
                    .Conv = _opR.Conv
                    }
    End Function
End Class
