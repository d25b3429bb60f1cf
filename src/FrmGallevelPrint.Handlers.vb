' Sets up and handles events for the gallevel print form: it fills the filter combo boxes, loads
' ward and room lists into the start and end combos, looks up names for codes, pads chart numbers,
' exports the grid and shows a report result on double-click. Each lookup builds SQL by joining
' strings and runs it through My_SELECT on myCon with WSREC.DBDir. When a lookup query throws, it
' logs the SQL through ErrLog2 and returns an empty result instead. ComboSet fills the combos and
' then calls BsLoad, while ByungDongSeek clears and refills the same two combos from another
' table. The radio-button handlers act only once FormLoadChk is set, and they clear the grid
' before querying.
Imports cspCalculateStructure.modCalcuateStructure
Imports cspCalculateStructure.GlobalVariables
Imports cspModCommon.modCommon
Imports cspModCommon.modLog
Imports cspModComRecord.modComRecord
Imports cspModCommon.modCommonFunction
Imports cspModComSpread.modComSpread
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Partial Public Class FrmGallevelPrint
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' One code-level row, with the acting and report times each split into separate term, minute
    ''' and second fields.
    ''' </summary>
    Private Structure GallevelCodeListRecord
        Dim chAuto As Double
        Dim jrAuto As Double
        Dim jyAuto As Double
        Dim Chk As String
        Dim Dc As String
        Dim ysCode As String
        Dim ysMyung As String
        Dim subCode As String
        Dim subMyung As String
        Dim Ilto As Double
        Dim Haesu As Long
        Dim Chongto As Long
        Dim Hyang As String
        Dim pHaesu As Long
        Dim Yongbup As String
        Dim yongbupName As String
        Dim Sutak As String
        Dim saveChk As String
        Dim Values As String
        Dim Jungsang As String
        Dim abNormal As String
        Dim Yoyangkiho As String
        Dim yoyangName As String
        Dim mCodeGubun As String
        Dim acDate As String
        Dim opDate As String
        Dim reDate As String
        Dim opTerm As Long
        Dim opMin As Long
        Dim opSec As Long
        Dim reTerm As Long
        Dim reMin As Long
        Dim reSec As Long
        Dim bReportAuto As Integer
    End Structure

    ''' <summary>
    ''' One patient-level row of header values, such as chart, date, department, birthday, sex and
    ''' age, all kept as strings apart from gdAuto.
    ''' </summary>
    Private Structure GallevelListRecord
        Dim gdAuto As Double
        Dim Saup As String
        Dim Weibgu As String
        Dim Chart As String
        Dim Yuhyung As String
        Dim Jinchal As String
        Dim Ymd As String
        Dim Gubun As String
        Dim sebuGubun As String
        Dim Suname As String
        Dim bsCode As String
        Dim Kwamok As String
        Dim kwamokName As String
        Dim birthDay As String
        Dim Sex As String
        Dim Age As String
    End Structure

    ''' <summary>
    ''' Joins a two-digit prefix chosen by Gubun to Yongbup. For example, Gubun "02" with Yongbup
    ''' "A1" gives br_code "14A1". It returns the trimmed br_myung of the first matching row. Any
    ''' Gubun outside 01–05 leaves TempBr empty, so the br_code &lt;&gt; '' condition matches
    ''' nothing and "" comes back.
    ''' </summary>
    Private Function brNameSeek(ByVal Gubun As String, ByVal Yongbup As String) As String
        Dim RtnStr As String
        Dim MyDt As DataTable = Nothing
        Dim Sq As String = ""
        Dim TempBr As String = ""

        Select Case Trim(Gubun)
            Case "01"
                TempBr = "13" & Yongbup
            Case "02"
                TempBr = "14" & Yongbup
            Case "03"
                TempBr = "19" & Yongbup
            Case "04"
                TempBr = "16" & Yongbup
            Case "05"
                TempBr = "10" & Yongbup
        End Select

        Try
            Sq = " SELECT br_myung FROM br "
            Sq &= " WHERE br_code <> '' "
            ' Single quotes are doubled so that a quote inside Yongbup stays within the SQL
            ' literal.
            Sq &= " AND br_code = '" & Replace(TempBr, "'", "''") & "' "
            MyDt = My_SELECT(myCon, Sq, WSREC.DBDir)

        Catch ex As Exception
            ' A failed query is logged and yields "", the same result the caller gets for a code
            ' with no row.
            ErrLog2(Sq, True)
            brNameSeek = ""
            Return brNameSeek

        End Try

        ' Only the first row is read if several share the code. A DBNull name joined with ""
        ' becomes "".
        If MyDt.Rows.Count = 0 Then
            RtnStr = ""
        Else
            RtnStr = Trim(MyDt.Rows(0)("br_myung") & "")
        End If

        MyDt = Nothing

        Return RtnStr

    End Function


    ''' <summary>
    ''' Moves GumsaJo to the given coordinates and then shows it. Both branches of the 3500 test
    ''' call Show, so the form appears whatever GLeft is.
    ''' </summary>
    Public Sub CHshow(ByVal GLeft As Long, ByVal GTop As Long)

        GumsaJo.Left = GLeft
        GumsaJo.Top = GTop

        If GLeft = 3500 Then
            GumsaJo.Show()
        Else
            GumsaJo.Show()
        End If

    End Sub

    ''' <summary>
    ''' The order of the Add calls fixes the indices used below. Without Hanbang, Gubun 01–05
    ''' selects indices 0–4. With Hanbang, Gubun 01–04 selects 5–8. Any other Gubun leaves cmbGallevel
    ''' with no selection.
    ''' </summary>
    Private Sub ComboSet()
        ' Items are appended without clearing first, so calling ComboSet a second time would list
        ' every entry twice.
        With cmbGallevel.Items
            .Add("01. 약 국")
            .Add("02. 주 사")
            .Add("03. 검 사")
            .Add("04. 물리치료")
            .Add("05. 방 사")
            .Add("06. 탕 제")
            .Add("07. 한방 물리치료")
            .Add("08. 한방 검사")
            .Add("09. 한방침구실")
        End With

        If Hanbang = False Then
            Select Case Gd.Gubun
                Case "01"
                    Me.cmbGallevel.SelectedIndex = 0
                Case "02"
                    Me.cmbGallevel.SelectedIndex = 1
                Case "03"
                    Me.cmbGallevel.SelectedIndex = 2
                Case "04"
                    Me.cmbGallevel.SelectedIndex = 3
                Case "05"
                    Me.cmbGallevel.SelectedIndex = 4
            End Select
        Else
            Select Case Gd.Gubun
                Case "01"
                    Me.cmbGallevel.SelectedIndex = 5
                Case "02"
                    Me.cmbGallevel.SelectedIndex = 6
                Case "03"
                    Me.cmbGallevel.SelectedIndex = 7
                Case "04"
                    Me.cmbGallevel.SelectedIndex = 8
            End Select
        End If

        ' Each of these filter combos defaults to index 0, the "all" entry.
        With cmbWeibgu.Items
            .Add("0. 전 체")
            .Add("1. 입 원")
            .Add("2. 외 래")
        End With
        Me.cmbWeibgu.SelectedIndex = 0

        With Me.cmbProcess.Items
            .Add("0. 전  체")
            .Add("1. 처  리")
            .Add("2. 미처리")
        End With
        Me.cmbProcess.SelectedIndex = 0

        With Me.cmbSutak.Items
            .Add("0. 전 체")
            .Add("1. 위 탁")
            .Add("2. 원 내")
        End With
        Me.cmbSutak.SelectedIndex = 0

        ' The ward and room lists are filled here, after the filter combos, so they load together
        ' with the rest of the setup.
        Call BsLoad()
    End Sub

    ''' <summary>
    ''' Reads every bs row, sorted by ward and then room, and adds the same label to both the start
    ''' and end combos. Both lists therefore hold identical entries in the same order, e.g. ward "3"
    ''' and room "01" appear as "3 동  01 호" in each.
    ''' </summary>
    Private Sub BsLoad()
        '병동,병실 콤보박스 지정-------------------------------
        Dim Sq As String = ""
        Dim MyDt As DataTable = Nothing
        Dim UnEmrgentYmd As String
        Dim NowYmd As String

        UnEmrgentYmd = Replace(Me.dtpSymd.Value, "-", "")
        NowYmd = Replace(Date.Now, "-", "")
        NowYmd = Strings.Left(NowYmd, 8)

        Try
            Sq = " SELECT bs_dong, bs_sil FROM bs "
            Sq = Sq & " ORDER BY bs_dong, bs_sil "
            MyDt = My_SELECT(myCon, Sq, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(Sq, True)
            Return
        End Try

        If MyDt.Rows.Count <> 0 Then
            With MyDt
                Dim row As Data.DataRow
                For Each row In .Rows
                    Me.cmbSbs.Items.Add(Trim(row("bs_dong") & "") & " 동  " & Trim(row("bs_sil") & "") & " 호")
                    Me.cmbEbs.Items.Add(Trim(row!bs_dong) & " 동  " & Trim(row("bs_sil") & "") & " 호")
                Next
            End With
        End If

        ' Setting Text to a single space shows a blank box without choosing any list entry.
        Me.cmbSbs.Text = " "
        Me.cmbEbs.Text = " "

        MyDt = Nothing

    End Sub

    ''' <summary>
    ''' Clears both combos before querying, so the station list replaces any ward and room entries
    ''' from BsLoad. Only bsb_index '0' rows are used, sorted by station, and each is shown as code
    ''' then name. If the query fails, both combos are left empty.
    ''' </summary>
    Private Sub ByungDongSeek()

        Dim Sq As String = ""
        Dim MyDt As DataTable = Nothing


        cmbSbs.Items.Clear()
        cmbEbs.Items.Clear()
        Try
            Sq = " SELECT bsb_station, bsb_stationname FROM bsbase "
            Sq &= " WHERE bsb_index = '0' "
            Sq &= " ORDER BY bsb_station ASC "

            MyDt = My_SELECT(myCon, Sq, WSREC.DBDir)

        Catch ex As Exception
            ErrLog2(Sq, True)
            Return
        End Try

        If MyDt.Rows.Count <> 0 Then
            With MyDt
                Dim row As Data.DataRow
                For Each row In .Rows
                    Me.cmbSbs.Items.Add(Trim(row("bsb_station") & "") & " " & Trim(row("bsb_stationname") & ""))
                    Me.cmbEbs.Items.Add(Trim(row("bsb_station") & "") & " " & Trim(row("bsb_stationname") & ""))
                Next
            End With
        End If
        MyDt = Nothing
        Me.cmbSbs.Text = " "
        Me.cmbEbs.Text = " "

    End Sub

    Private Sub optJinchal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optJinchal.CheckedChanged
        ' FormLoadChk keeps these handlers from querying while the form is still being set up. The
        ' grid is emptied so old rows never appear under the new label.
        If FormLoadChk Then
            Me.sprShow.ActiveSheet.RowCount = 0
            Me.lblSaup.Text = "진료실"
            JinchalQuery()
        End If
    End Sub

    Private Sub optSaup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optSaup.CheckedChanged
        If FormLoadChk Then
            Me.sprShow.ActiveSheet.RowCount = 0
            Me.lblSaup.Text = "사업자"
            SaupQuery()
        End If
    End Sub

    ''' <summary>
    ''' Selecting the whole text on focus lets typing replace the previous chart number.
    ''' </summary>
    Private Sub txtEnd_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEnd.GotFocus
        Me.txtEnd.SelectionStart = 0
        Me.txtEnd.SelectionLength = Len(Me.txtEnd.Text)

    End Sub

    ''' <summary>
    ''' On Enter with text present, chkChart is ticked and the number is zero-padded to eight
    ''' digits, e.g. "123" becomes "00000123". Focus moves to cmdPrint even when the box is empty.
    ''' </summary>
    Private Sub txtEnd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEnd.KeyDown
        Select Case e.KeyCode
            Case Windows.Forms.Keys.Enter, Windows.Forms.Keys.Return
                If Me.txtEnd.Text <> "" Then
                    Me.chkChart.Checked = True
                    ' Val returns 0 for text that does not start with a number, so "abc" becomes
                    ' "00000000".
                    Me.txtEnd.Text = Format(Val(Me.txtEnd.Text), "00000000")
                End If
                Me.cmdPrint.Focus()
        End Select

    End Sub

    ''' <summary>
    ''' Padding also runs on an empty box, so leaving it blank stores "00000000".
    ''' </summary>
    Private Sub txtEnd_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEnd.Leave
        Me.txtEnd.Text = Format(Val(Me.txtEnd.Text), "00000000")
    End Sub

    ''' <summary>
    ''' Eight characters is the padded width, so the whole chart number is selected.
    ''' </summary>
    Private Sub txtStart_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStart.GotFocus
        Me.txtStart.SelectionStart = 0
        Me.txtStart.SelectionLength = 8

    End Sub

    ''' <summary>
    ''' Enter pads the start number and moves on to txtEnd. Unlike txtEnd, it does not tick
    ''' chkChart.
    ''' </summary>
    Private Sub txtStart_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtStart.KeyDown
        Select Case e.KeyCode
            Case Windows.Forms.Keys.Enter, Windows.Forms.Keys.Return
                Me.txtStart.Text = Format(Val(Me.txtStart.Text), "00000000")
                Me.txtEnd.Focus()
        End Select

    End Sub
    Private Sub txtStart_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStart.Leave
        Me.txtStart.Text = Format(Val(Me.txtStart.Text), "00000000")
    End Sub


    ''' <summary>
    ''' Maps ys_etc2 of the drug code to a label: "1" gives "향정" and "2" gives "마약". Any other
    ''' value, a missing row or a query failure all give "".
    ''' </summary>
    Private Function hyangMediSeek(ByVal ysCode As String) As String
        Dim MyDt As DataTable = Nothing
        Dim Sq As String = ""
        Dim RtnStr As String


        Try
            Sq = " SELECT ys_etc2 FROM ys "
            Sq = Sq & " WHERE ys_code = '" & Replace(ysCode, "'", "''") & "' "
            MyDt = My_SELECT(myCon, Sq, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(Sq, True)
            hyangMediSeek = ""
            Return hyangMediSeek
        End Try

        If MyDt.Rows.Count = 0 Then
            RtnStr = ""
        Else
            Select Case Trim(MyDt.Rows(0)!ys_etc2 & "")
                Case "1"
                    RtnStr = "향정"
                Case "2"
                    RtnStr = "마약"
                Case Else
                    RtnStr = ""
            End Select
        End If
        MyDt = Nothing

        Return RtnStr

    End Function

    Private Sub cmdExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExcel.Click
        Dim Xname As String = ""

        ' A Gubun outside 01–05 leaves Xname empty, so the export gets no title.
        Select Case Trim(Gd.Gubun)

            Case "01"
                Xname = "【 약 국 환 자 명 부 】"
            Case "02"
                Xname = "【 주 사 실 환 자 명 부 】"
            Case "03"
                Xname = "【 검 사 실 환 자 명 부 】"
            Case "04"
                Xname = "【 물리치료실 환 자 명 부 】"
            Case "05"
                Xname = "【 방 사 선 실 환 자 명 부 】"
        End Select

        SaveExcel(Xname, Me.sprShow, True)

    End Sub

    Private Sub sprShow_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprShow.CellDoubleClick
        Dim ThisSheet As SheetView = sprShow.ActiveSheet
        Dim Dc As Integer

        ' The cell Tag in the 판독시간 column holds a breport key. Val turns a missing or non-numeric
        ' tag into 0, which skips the lookup.
        Dc = Val(ThisSheet.Cells(e.Row, ThisSheet.Columns("판독시간").Index).Tag)
        If Dc > 0 Then

            Dim cont As String = Nothing
            Dim Sq As String = ""
            Dim MyDt As DataTable

            ' Dc is numeric, so it is joined into the SQL without quotes.
            Sq = " SELECT bre_result FROM breport WHERE bre_auto = " & Dc
            MyDt = My_SELECT(myCon, Sq, WSREC.DBDir)

            If MyDt.Rows.Count > 0 Then
                cont = Trim(MyDt.Rows(0)("bre_result") & "")
            End If

            MyDt.Dispose()

            ' The message box appears only when a non-blank result was found.
            If cont <> "" Then
                MyMsg(cont, "확인", "", "", 1, "샘 플 상 사 (주)")
            End If

        End If


        ThisSheet = Nothing

    End Sub
    Private Sub btn화면저장_Click(sender As Object, e As EventArgs) Handles btn화면저장.Click
        ' Hands the grid and the "출력" column name to PreprocessingSaveLayout, along with a lambda
        ' that holds the actual save under LAYOUT_KEY.
        PreprocessingSaveLayout(sprShow, {"출력"}, Sub()
                                               ' 실제 레이아웃 저장 로직
                                               cspModCommon.modCommon.SaveLayout(Me, LAYOUT_KEY)
                                           End Sub)
    End Sub

    Private Sub btn화면초기화_Click(sender As Object, e As EventArgs) Handles btn화면초기화.Click
        ' 레이아웃 초기화
        ClearLayout(Me, LAYOUT_KEY)
    End Sub

End Class
