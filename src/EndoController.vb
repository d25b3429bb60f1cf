' Controller for the endoscopy waiting-list screen. It reads inputs from the IEndo view, calls
' shared repositories and pushes the results back into the view's grids and fields. The YkChk box
' switches between two modes: reservations across a date range, or the reception date's waiting
' and completed lists. Most write actions exit early in reservation mode. The constructor
' registers the controller with the view, OnFormLoaded must run before any display, and each
' mutating action ends with DisplayAll followed by ClearControls.
Imports miteNo.modEMRGallevel
Imports cspModCommon
Imports cspVarSetup.clsVarSetup
Imports ConvenientLib.Utils
Imports cspModComSpread
Imports FarPoint.Win.Spread

Public Class EndoController
    Private ReadOnly _view As IEndo
    Private ReadOnly _mUsrR As userRecord
    Private ReadOnly _authRepository As AuthNewRepository
    ''' <summary>
    ''' Computed on every read from the view's JupsuDate as an eight-digit yyyyMMdd key, so queries
    ''' always follow the picker's current value.
    ''' </summary>
    Private ReadOnly Property JupsuYmd As String
        Get
            Return _view.JupsuDate.ToString("yyyyMMdd")
        End Get
    End Property
    ''' <summary>
    ''' Handed to the view as a delegate so each grid row can turn its (date, doctor code) tuple
    ''' into a doctor name.
    ''' </summary>
    Private Function GetDoctorName(tp As (auYmd As String, auCode As String)) As String
        Return DoctorRepository.GetDoctorMyung(tp.auYmd, tp.auCode)
    End Function

    ''' <summary>
    ''' Builds the doctor list for the current reception date, so JupsuDate must already be set,
    ''' which Initialize does.
    ''' </summary>
    Private Sub AddJinchalComboItems()
        Dim jinchalList = DoctorRepository.GetDoctorMyungDict(JupsuYmd)
        _view.AddJinchalComboItems(jinchalList)
    End Sub

    ''' <summary>
    ''' Callback from the patient search form; it copies the chosen patient into the view and
    ''' formats the birth date from the master record.
    ''' </summary>
    Private Sub SetPatientInfo(tp As (chart As String, suName As String, yuhyung As String))
        _view.Chart = tp.chart
        _view.SuName = tp.suName
        _view.Yuhyung = tp.yuhyung

        Dim birthYmd As String = wjBirthSeek(tp.chart, "", "")
        ' Assumes an eight-character yyyyMMdd birth string: characters 1-4, 5-6 and 7-8 become
        ' year, month and day, each with a Korean unit suffix.
        _view.birth = $"{Left(birthYmd, 4)}년{Mid(birthYmd, 5, 2)}월{Right(birthYmd, 2)}일"
    End Sub

    ''' <summary>
    ''' Builds a new reception record from the view plus the current Seoul time, with Check fixed at
    ''' "0" and seconds forced to 00, so a 14:30 reservation becomes Yktime "143000".
    ''' </summary>
    Private Function GetInputedEndo() As EndoModel
        Dim today As Date = DateTimeUtils.SeoulNow

        Dim endo As New EndoModel() With {
            .Chart = _view.Chart,
            .Yuhyung = _view.Yuhyung,
            .Ykymd = _view.YeyakDateTime.ToString("yyyyMMdd"),
            .Yktime = _view.YeyakDateTime.ToString("HHmm00"),
            .Dymd = today.ToString("yyyyMMdd"),
            .Dtime = today.ToString("HHmm00"),
            .Jinchal = _view.Jinchal,
            .Sayu = _view.Sayu,
            .Check = "0",
            .Username = _mUsrR.ID
        }

        ' The patient name from the master record fills both Suname and Ykname; Weibgu is the
        ' visit type for the reception date, converted to text.
        Dim wj = WjData.GetModel(endo.Chart, " * ", Nothing, False)
        endo.Suname = wj.suname
        endo.Ykname = wj.suname
        endo.Weibgu = CStr(ItRepository.GetPatientVisitType(endo.Chart, JupsuYmd))

        Return endo
    End Function

    ''' <summary>
    ''' Checks print permission first, then picks the grid and title; the header shows the print
    ''' date and the reservation picker's date.
    ''' </summary>
    Friend Sub Print(printType As EndoPrintType)
        If Not _authRepository.IsPermission(AuthType.Print, True) Then
            Exit Sub
        End If
        Dim spr As FpSpread
        Dim title As String

        ' Any type other than WaitList prints the history grid.
        If printType = EndoPrintType.WaitList Then
            spr = _view.Spr
            title = "내 시 경 대 기 자 리 스 트"
        Else
            spr = _view.SprHis
            title = "당일 내시경 완료 환자"
        End If

        clsSpreadPrint.EasyPrint(spr, spr.ActiveSheetIndex, title,
                            $"출력일자: {Now():yyyy-MM-dd}",
                            $"예약일자: {_view.YeyakDateTime:yyyy-MM-dd}",
                            "#Page : /p",
                            PrintOrientation.Landscape,
                            PrintHeader.Show, PrintHeader.Show, False, False)
    End Sub

    ''' <summary>
    ''' Sets every date picker to now, so the first queries use today; it also hides the
    ''' reservation-date column and widens the reason column on the wait grid.
    ''' </summary>
    Private Sub Initialize()
        _view.StartAlertTimer()
        _view.JupsuDate = Now
        _view.SykYmd = Now
        _view.EykYmd = Now
        _view.YeyakDateTime = Now
        _view.Title = $"내시경대기자[{_mUsrR.ID}]"

        _view.Spr.ActiveSheet.Columns("예약일자").Visible = False
        _view.Spr.ActiveSheet.Columns("예약사유").Width = 250
    End Sub

    ''' <summary>
    ''' The auth repository is scoped to this screen's name, and every permission check below goes
    ''' through it.
    ''' </summary>
    Public Sub New(view As IEndo, mUsrR As userRecord)
        _view = view
        _mUsrR = mUsrR
        _view.SetController(Me)
        _authRepository = New AuthNewRepository(mUsrR, "내시경대기자")
    End Sub

    ''' <summary>
    ''' Initialize runs first because the combo and display calls both read JupsuYmd.
    ''' </summary>
    Friend Sub OnFormLoaded()
        Initialize()
        AddJinchalComboItems()
        DisplayAll()
    End Sub

    ''' <summary>
    ''' Order is permission, selection, confirmation, then two repository writes keyed by chart,
    ''' reservation date and doctor, and a refresh.
    ''' </summary>
    Friend Sub DeleteReservation()
        If Not _authRepository.IsPermission(AuthType.Delete, True) Then
            Exit Sub
        End If
        ' A row must be selected before the Yes/No dialog is shown.
        Dim endo = _view.GetSelectedEndo(False, -1)
        If endo Is Nothing Then
            _view.ShowMessage("환자를 선택하시고 삭제하여 주십시요.", MessageBoxButtons.OK)
            Exit Sub
        End If
        Dim r As DialogResult = _view.ShowMessage($"{endo.Suname} 님의 자료를 삭제하시겠습니까?", MessageBoxButtons.YesNo)
        ' Only an explicit No cancels.
        If r = DialogResult.No Then Return

        EndoRepository.DeleteReservation(endo.Chart, endo.Ykymd, endo.Jinchal)
        YkRepository.UpdateReservation(endo.Chart, endo.Ykymd, endo.Jinchal)
        _view.ShowMessage("삭제되었습니다.!!!", MessageBoxButtons.OK)
        DisplayAll()
    End Sub

    Friend Function GetWaitPatients() As Object
        Return EndoRepository.GetWaitPatients(JupsuYmd)
    End Function

    ''' <summary>
    ''' Reception-date mode only; in reservation mode DisplayWaitYkPatients fills the same wait grid
    ''' instead.
    ''' </summary>
    Friend Sub DisplayWaitPatients()
        If _view.YkChk.Checked Then
            Exit Sub
        End If
        Dim list = EndoRepository.GetWaitPatients(JupsuYmd)
        _view.DisplayWaitPatients(list, AddressOf GetDoctorName)
    End Sub

    Friend Sub DisplayWaitYkPatients()
        If Not _view.YkChk.Checked Then
            Exit Sub
        End If
        ' The range comes from the start and end pickers, both formatted as yyyyMMdd.
        Dim stYmd = _view.SykYmd.ToString("yyyyMMdd")
        Dim edYmd = _view.EykYmd.ToString("yyyyMMdd")
        Dim list = EndoRepository.SelectReservationsByDate(stYmd, edYmd)
        _view.DisplayWaitPatients(list, AddressOf GetDoctorName)
    End Sub

    Friend Sub DisplayCompletePatients()
        Dim list = EndoRepository.GetCompletedPatients(JupsuYmd)
        _view.DisplayCompletePatients(list, AddressOf GetDoctorName)
    End Sub

    ''' <summary>
    ''' In reservation mode only the wait grid is refreshed, so the completed grid keeps its last
    ''' contents.
    ''' </summary>
    Friend Sub DisplayAll()
        If _view.YkChk.Checked Then
            DisplayWaitYkPatients()
        Else
            DisplayWaitPatients()
            DisplayCompletePatients()
        End If
    End Sub

    Friend Sub OnPatientSearch()
        FormManager.ShowSearchPatient(_view.SuName, AddressOf SetPatientInfo)
    End Sub

    Friend Sub OnSpreadCellHeaderClicked()
        ClearControls()
    End Sub

    ''' <summary>
    ''' A missing row or blank chart clears the form instead of loading a patient.
    ''' </summary>
    Friend Sub OnSpreadCellBodyClicked(isComplete As Boolean, Optional row As Integer = -1)
        Dim endo = _view.GetSelectedEndo(isComplete, row)
        If String.IsNullOrWhiteSpace(endo?.Chart) Then
            ClearControls()
            Exit Sub
        End If
        ' Joins the yyyyMMdd date and HHmmss time into one 14-character string for getDate.
        Dim ykymd As String = $"{endo.Ykymd}{endo.Yktime}"
        Dim birth = wjBirthSeek(endo.Chart, "", "")
        Dim juminNo = modCommon.wjJuminSeek(endo.Chart, "")
        ' Age comes from the current time and birth string, and sex from the resident number
        ' looked up by chart.
        Dim age = $"{AgeCalculate2(CStr(Now), birth)} 세"
        Dim sex = modCommon.sexSeek(juminNo)
        Dim birthDisp As String = $"{Left(birth, 4)}년{Mid(birth, 5, 2)}월{Right(birth, 2)}일"
        _view.YeyakDateTime = getDate(ykymd, Date.MinValue)
        _view.Chart = endo.Chart
        _view.SuName = endo.Suname
        _view.Yuhyung = endo.Yuhyung
        _view.birth = birthDisp
        _view.Sayu = endo.Sayu
        _view.Age = age
        _view.Sex = sex
        _view.Jinchal = endo.Jinchal
    End Sub

    ''' <summary>
    ''' Needs a selected row; saup is looked up by reservation date and doctor, and the lists are
    ''' refreshed once the capture call returns.
    ''' </summary>
    Friend Sub ShowVideoCapture(isComplete As Boolean)
        Dim endo = _view.GetSelectedEndo(isComplete, -1)
        If endo Is Nothing Then
            _view.ShowMessage("환자를 선택하여 주십시요.", MessageBoxButtons.OK)
            Exit Sub
        End If
        Dim saup As String = DoctorRepository.SaupData(endo.Ykymd, endo.Jinchal)

        FormManager.ShowVideoCapture(New VideoCaptureDto() With {
            .Saup = saup,
            .Chart = endo.Chart,
            .Jinchal = endo.Jinchal,
            .Weibgu = endo.Weibgu,
            .Ymd = endo.Ykymd,
            .Yuhyung = endo.Yuhyung
            })
        DisplayAll()
    End Sub

    ''' <summary>
    ''' Resets the patient fields and YkDTime only; Yuhyung and Jinchal keep their values.
    ''' </summary>
    Friend Sub ClearControls()
        _view.YkDTime = Now
        _view.SuName = ""
        _view.Chart = ""
        _view.birth = ""
        _view.Sayu = ""
        _view.Age = ""
        _view.Sex = ""
    End Sub

    ''' <summary>
    ''' Reception mode only; completion needs update permission and an explicit Yes, and is keyed by
    ''' chart, Yuhyung and Dymd.
    ''' </summary>
    Friend Sub CompleteEndo()
        If _view.YkChk.Checked Then
            Exit Sub
        End If
        If Not _authRepository.IsPermission(AuthType.Update, True) Then
            Exit Sub
        End If
        Dim model As EndoModel = _view.GetSelectedEndo(False, -1)
        If model Is Nothing Then
            _view.ShowMessage("환자를 선택하시고 완료하여 주십시요.", MessageBoxButtons.OK)
            Exit Sub
        End If

        Dim r As DialogResult = _view.ShowMessage($"{model.Suname} 님을 완료하시겠습니까?", MessageBoxButtons.YesNo)
        If r <> DialogResult.Yes Then
            Exit Sub
        End If

        EndoRepository.UpdateComplate(model.Chart, model.Yuhyung, model.Dymd)
        DisplayAll()
        ClearControls()
    End Sub

    ''' <summary>
    ''' Unlike the other actions, this checks permission before the mode; a blank saup means no
    ''' reception exists yet, so nothing is saved.
    ''' </summary>
    Friend Sub JinryoReceiptClicked()
        If Not _authRepository.IsPermission(AuthType.Insert, True) Then
            Exit Sub
        End If
        If _view.YkChk.Checked Then
            Exit Sub
        End If
        Dim model As EndoModel = _view.GetSelectedEndo(False, -1)
        If model Is Nothing Then
            _view.ShowMessage("환자를 선택하여 주십시요.", MessageBoxButtons.OK)
            Exit Sub
        End If
        Dim saup As String = DoctorRepository.SaupData(model.Ykymd, model.Jinchal)
        If String.IsNullOrWhiteSpace(saup) Then
            _view.ShowMessage("접수를 먼저 하시고 사용하여 주십시요.", MessageBoxButtons.OK)
            Exit Sub
        End If

        Dim GbN As String = "내시경완료"
        Dim wj = WjData.GetModel(model.Chart, " * ", Nothing, False)
        ' Age uses today as yyyyMMdd and the master birthday; the time saved is read back from the
        ' endo record.
        Dim age = modCommon.AgeCalculate(Now.ToString("yyyyMMdd"), wj.birthday)
        Dim ytime As String = EndoRepository.GetYkTime(model.Chart, model.Yuhyung, model.Dymd)
        JdRepository.Save(_mUsrR.ID, model.Chart, model.Yuhyung, model.Suname, model.Jinchal, _
                      JupsuYmd, saup, GbN, wj.sex, age, ytime)

        EndoRepository.JinlyoReceiptUpdate(model.Chart, model.Yuhyung, model.Dymd)
        DisplayAll()
        ClearControls()
    End Sub

    ''' <summary>
    ''' Works from the chart currently in the view, not from a grid selection.
    ''' </summary>
    Friend Sub ReceiptClicked()
        If _view.YkChk.Checked Then
            Exit Sub
        End If
        If Not _authRepository.IsPermission(AuthType.Insert, True) Then
            Exit Sub
        End If
        If String.IsNullOrWhiteSpace(_view.Chart) Then
            _view.ShowMessage("환자를 선택하시고 접수하여 주십시요.", MessageBoxButtons.OK)
            Exit Sub
        End If
        Dim model As EndoModel = GetInputedEndo()
        ' Removes the chart's existing entry for the reception date before saving the new one.
        EndoRepository.DeleteReceipt(model.Chart, JupsuYmd)
        EndoRepository.Save(model)

        ' A reservation record is written only when none exists for this chart and date; the auto
        ' value is fetched before the delete and save.
        If Not YkRepository.IsExist(model.Chart, model.Ykymd) Then
            Dim auto As Long = YkRepository.GetAuto(model.Chart,
                                              model.Yuhyung, model.Ykymd, model.Yktime)
            YkRepository.Delete(model.Chart, model.Ykymd)
            YkRepository.Save(_mUsrR.ID, CStr(auto), model.Chart,
                          model.Yuhyung, model.Ykymd, model.Yktime, model.Suname,
                          model.Dymd, DateTimeUtils.SeoulNow.ToString("HHmmss"),
                          model.Jinchal, model.Sayu)
        End If

        DisplayAll()
        ClearControls()
        ' Returns focus to the name box so the next patient can be entered.
        _view.FocusSunameTextBox()
    End Sub
End Class
