' Lists support-department results (clinical lab, x-ray, reading, blood) for a chosen date range,
' doctor and ward. The constructor restores saved control sizes, and Load sets both dates to
' today, selects the first tab and calls Environment_Setting. Environment_Setting fills the doctor
' and ward combos and applies the logged-in user's presets. ResultList turns the combo selections
' into two-digit codes, validates the dates, and sends them to the query for the selected tab,
' with the action buttons disabled while it runs.
Imports cspModCommon
Imports cspModComSpread

Partial Public Class frmGallevelResultList
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "Windows Form 디자이너에 필요합니다."
    Public WithEvents dt_Symd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Public WithEvents dt_Eymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
#End Region

    ''' <summary>
    ''' Stays False through construction and Load, and becomes True only after Environment_Setting
    ''' has filled the combos.
    ''' </summary>
    Friend formLoadChk As Boolean = False
    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()


        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        Call ControlsSizeLoad()

    End Sub

    Private Sub frmGallevelResultList_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Call modComSpread.SpreadSetCursor(Me)

        ' Both dates are set before Environment_Setting runs, because that method reads
        ' dt_Eymd.Text as the date for filtering active doctors.
        dt_Symd.Value = Date.Now
        dt_Eymd.Value = Date.Now

        tab_main.SelectedTabIndex = 0

        Call Environment_Setting()
        formLoadChk = True
    End Sub

    Private Sub ControlsSizeLoad()
        Dim mySet = New My.MySettings
        Call modCommon.ControlsSize_Load(Me, mySet.GallevelResultList_Size)
    End Sub

    Public Sub Environment_Setting()
        Dim gubun As String = "", inputYMD As String = ""

        ' The end date decides which doctors are listed, so the doctor list shows who is active on
        ' that day.
        inputYMD = Mtrim(dt_Eymd.Text)
        Call DoctorComboset(cmbJinchal, inputYMD, False)
        Call StationComboSet(cmbByungDong)

        ' For a user in department "11" with a real unit code, the ward combo is fixed to that
        ' unit and disabled, so searches cannot widen to other wards.
        If Trim(mUsrR.Bu) = "11" And Trim(mUsrR.Jinchal) <> "00" Then
            cmbByungDong.Text = mUsrR.Jinchal & " " & modCommon.bsBaseNameSeek(1, mUsrR.Jinchal)
            cmbByungDong.Enabled = False
        End If

        ' A department "06" user gets the doctor combo preset to their own code, but it stays
        ' editable.
        If Trim(mUsrR.Bu) = "06" And mUsrR.Jinchal <> "00" Then
            cmbJinchal.Text = mUsrR.Jinchal & " " & modCommon.jinchalMyungSeek(mUsrR.Jinchal, inputYMD, "")
        End If

        ' Any value other than "2" is forced to "1", so the title can only read inpatient ("1") or
        ' outpatient ("2").
        If Trim(InOutDivision) <> "2" Then InOutDivision = "1"

        If Trim(InOutDivision) <> "1" Then
            gubun = "외래"
        Else
            gubun = "입원"
        End If

        Me.Text = "  ( " & gubun & " ) 지원실 결과 리스트"

    End Sub

    Public Sub DoctorComboset(ByVal cmbObj As DevComponents.DotNetBar.Controls.ComboBoxEx, ByVal Ymd As String, Optional ByVal Hanbang As Boolean = False)
        Dim SQL As String = ""
        Dim dtResult As DataTable = Nothing

        ' Index 0 is always the "all" entry. ResultList reads its first two characters "▒ " as
        ' non-numeric and maps them to "00".
        cmbObj.Items.Clear()
        cmbObj.Items.Add("▒ 전체 ▒")
        cmbObj.SelectedIndex = 0

        SQL = " SELECT doctor_code, doctor_myung FROM doctor"
        SQL = SQL & " WHERE doctor_code <> ''"
        If Hanbang = False Then
            ' This is a string comparison on the subject code, so "79" counts as below "80" and
            ' "80" and up counts as the other group.
            SQL = SQL & " AND doctor_Kwamok < '80'"
        Else
            SQL = SQL & " AND doctor_Kwamok >= '80'"
        End If

        ' A doctor qualifies if they started on or before Ymd and either have no stop date or stop
        ' on or after it. For Ymd "20240301", a doctor stopping on "20240229" is excluded.
        SQL = SQL & " AND ((doctor_jungji = '' AND doctor_ymd <= '" & Ymd & "' ) "
        SQL = SQL & " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & Ymd & "' AND doctor_jungji >= '" & Ymd & "' ))"
        SQL = SQL & " GROUP BY doctor_code, doctor_myung "
        SQL = SQL & " ORDER BY doctor_code "

        dtResult = modCommon.My_SELECT(modCommon.myCon, SQL, modCommon.WSREC.DBDir)

        If dtResult.Rows.Count > 0 Then
            For Each row As DataRow In dtResult.Rows
                Dim tmpCd As String = Trim(row("doctor_code") & "")
                Dim tmpMy As String = Trim(row("doctor_myung") & "")

                ' Each entry is "code name", so ResultList can recover the code with Left(text,
                ' 2).
                cmbObj.Items.Add(tmpCd & " " & tmpMy)
            Next
        End If

        dtResult.Dispose()
        dtResult = Nothing

    End Sub

    Public Sub StationComboSet(ByVal cmbObj As DevComponents.DotNetBar.Controls.ComboBoxEx)
        Dim SQL As String = ""
        Dim dtResult As DataTable = Nothing

        cmbObj.Items.Clear()
        cmbObj.Items.Add("▒ 전체 ▒")
        cmbObj.SelectedIndex = 0

        SQL = "SELECT bsb_station, bsb_stationname FROM bsbase "
        ' Only bsbase rows with index '1' are treated as wards.
        SQL = SQL & " WHERE bsb_index =  '1'"

        dtResult = modCommon.My_SELECT(modCommon.myCon, SQL, WSREC.DBDir)

        If dtResult.Rows.Count > 0 Then
            For Each row As DataRow In dtResult.Rows
                Dim tmpCd As String = Trim(row("bsb_station") & "")
                Dim tmpMy As String = Trim(row("bsb_stationname") & "")

                cmbObj.Items.Add(tmpCd & " " & tmpMy)
            Next
        End If

        dtResult.Dispose()
        dtResult = Nothing

    End Sub

    Private Sub ResultList() '결과자료 읽기
        Dim FromJinchal = "", FromByungdong = "", FromSymd = "", FromEymd = "", nameByungdong As String = "", INchart As String = ""
        nameByungdong = ""
        INchart = TxtChartH1.GetChart

        If Trim(mUsrR.aSelect) <> "1" Then
            Call Msg(mUsrR.Name & "님은 `조회`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        '진료과 코드 취득
        FromJinchal = Microsoft.VisualBasic.Left(cmbJinchal.Text, 2)
        ' Any non-numeric prefix, such as the "all" entry, becomes "00", meaning no doctor filter.
        If IsNumeric(FromJinchal) = False Then
            FromJinchal = "00"
        End If

        '병동기능코드 취득
        FromByungdong = Microsoft.VisualBasic.Left(cmbByungDong.Text, 2)
        If IsNumeric(FromByungdong) = False Then
            FromByungdong = "00"
        Else
            ' A ward name is looked up only for a code above zero. "00" leaves nameByungdong
            ' empty.
            If Val(FromByungdong) > 0 Then
                nameByungdong = stationSeek(FromByungdong)
            End If
        End If

        '의뢰일(From_Ymd) 취득
        FromSymd = Format(dt_Symd.Value, "yyyyMMdd")
        '의뢰일(To_Ymd) 취득
        FromEymd = Format(dt_Eymd.Value, "yyyyMMdd")

        If IsDate(Dtrim(FromSymd)) = False Then
            Call Msg("시작일자 입력이 잘 못되었습니다.!!", MessageBoxButtons.OK, 1, "")
            dt_Symd.Focus()
            Exit Sub
        End If

        If IsDate(Dtrim(FromEymd)) = False Then
            Call Msg("종료일자 입력이 잘 못되었습니다.!!", MessageBoxButtons.OK, 1, "")
            dt_Eymd.Focus()
            Exit Sub
        End If

        ' Fixed-width yyyyMMdd strings compare in date order, so "20240105" > "20231231" correctly
        ' rejects the range.
        If Trim(FromSymd) > Trim(FromEymd) Then
            Call Msg("시작일자가 종료일자보다 큽니다.!!", MessageBoxButtons.OK, 1, "")
            dt_Eymd.Focus()
            Exit Sub
        End If

        '지원실 & 영상의학과 결과조회
        Call ButtonEnabled(False)

        ' The Catch reports the error and does not rethrow, so ButtonEnabled(True) below still
        ' runs after a failed query.
        Try
            Select Case tab_main.SelectedTabIndex
                Case 0
                    '임상검사
                    Call labInterface(FromJinchal, FromByungdong, FromSymd, FromEymd, nameByungdong, INchart)

                Case 1
                    'xray 결과
                    Call xrayResult(FromJinchal, FromByungdong, FromSymd, FromEymd, nameByungdong, INchart)

                Case 2
                    '판독
                    Call pandokResult(FromJinchal, FromByungdong, FromSymd, FromEymd, nameByungdong, INchart)

                Case 3
                    '혈액
                    Call bloodList(FromJinchal, FromByungdong, FromSymd, FromEymd, nameByungdong, INchart)

            End Select
        Catch ex As Exception
            Call Msg(ex.ToString, MessageBoxButtons.OK, 1, "")
        End Try

        Call ButtonEnabled(True)

    End Sub

    ''' <summary>
    ''' Search, print and Excel are toggled together, so no second search or export can start while
    ''' a query is running.
    ''' </summary>
    Private Sub ButtonEnabled(ByVal TF As Boolean)
        btn_mSearch.Enabled = TF
        btn_mPrint.Enabled = TF
        btn_mExcel.Enabled = TF

    End Sub

    ''' <summary>
    ''' Maps the two-digit codes "04" through "09" to short labels, and any other code, including
    ''' empty, to an empty string.
    ''' </summary>
    Private Function YuhyungSeek(ByVal Yuhyung As String) As String '유형 명칭 read
        Dim retValue As String

        Select Case Yuhyung
            Case "04"
                retValue = "보험"
            Case "05"
                retValue = "의급"
            Case "06"
                retValue = "일반"
            Case "07"
                retValue = "자보"
            Case "08"
                retValue = "산재"
            Case "09"
                retValue = "100%"
            Case Else
                retValue = ""
        End Select

        Return retValue
    End Function

End Class
