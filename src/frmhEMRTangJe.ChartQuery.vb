Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Runtime.Caching
Imports cspCalculateStructure.clsCalculateStructure
Imports cspModCommon
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread
Imports cspModComRecord
Imports FarPoint.Win.Spread
Imports cspControls
Imports cspVarSetup

Partial Public Class frmhEMRTangJe
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Loads one visit's chart rows into HistorySheet, one sheet row per record, and fills the
    ''' prescription panel from the first row whose view call succeeds. It returns False only when
    ''' reading is refused, after Init(False). An empty result returns True and leaves the sheet as
    ''' it was.
    ''' </summary>
    Private Function ChQuery(Chart As String, Ymd As String) As Boolean
        Dim it As DataTable = Nothing
        Dim SQL As String
        Dim i As Integer
        Dim lDC As Boolean
        Dim SetforeColor As Boolean
        ' SetforeColor stays False until CheopDataView or CheopDataViewSibeom returns True. After
        ' that, later rows still get their cell tags but do not redraw the panel, so the first
        ' matching row decides what is shown.
        SetforeColor = False

        ' The panel is hidden first and becomes visible again only when one of the two view
        ' functions succeeds for some row.
        pnlCheop.Visible = False

        TableChk(Ymd)

        ' Permission is checked against GdState's chart, weibgu and date, not against the Chart
        ' and Ymd arguments.
        If cls열람.CanReading(htUsrR, GdState.Chart, GdState.Weibgu, GdState.Ymd) = False Then
            Init(False)
            Return False
        End If

        If Ymd = "" Then
            JupYmd(dtpTDBDate, Ymd)
        End If
        ' An empty Ymd is passed to JupYmd with the date picker, and an empty Chart falls back to
        ' the chart number text box.
        If Chart = "" Then Chart = txtChartNum.Text

        If Trim(GdState.birthDay) <> "" Then
            ' Val turns the birthday digits into a number, and the format mask inserts dashes
            ' after the fourth and sixth digits.
            lblJumin.Text = "( " & VB.Format(Val(GdState.birthDay), "0000-00-00") & " )"
        End If

        ' The monthly table name comes from the first six characters of Ymd, so a "yyyyMMdd" date
        ' reads table hchyyyyMM. Only ch_gubun '01' rows are read, ordered by ch_dup1 then ch_dup,
        ' and the sheet rows keep that order.
        SQL = " SELECT * FROM hch" & VB.Left(Ymd, 6) & ""
        SQL = SQL & " WHERE ch_ymd = '" & SqlText(Ymd) & "' "
        SQL = SQL & " AND ch_chart = '" & SqlText(Chart) & "'"
        ' A blank Weibgu adds no filter, so rows of every weibgu match.
        If Trim("" & GdState.Weibgu) <> "" Then
            SQL = SQL & " AND ch_weibgu = '" & SqlText(GdState.Weibgu) & "'"
        End If
        SQL = SQL & " AND ch_gubun = '01' "
        SQL = SQL & " ORDER BY ch_dup1, ch_dup "
        it = My_SELECT(MyCon, SQL, WSREC.DBDir)

        With HistorySheet.Sheets(0)
            If it.Rows.Count = 0 Then
                it.Dispose()
                Return True
            End If

            Dim dr as DataRow
            For Each dr in it.Rows
                Dim myData As New chRecord

                myData.jrAuto = dr("ch_jrauto")
                myData.jyAuto = dr("ch_jyauto")
                myData.Ymd = Trim("" & dr("ch_ymd") & "")
                myData.Saup = Trim("" & dr("ch_saup") & "")
                myData.DC = Trim("" & dr("ch_dc") & "")
                myData.Auto = dr("ch_auto")
                myData.Dup1 = dr("ch_dup1")
                myData.Chk = Trim("" & dr("ch_chk") & "")
                myData.Myung = Trim("" & dr("ch_myung") & "")
                myData.Ilto = Trim("" & dr("ch_ilto") & "")
                myData.oIlto = Val(Trim("" & dr("ch_oilto") & ""))
                myData.Haesu = Trim("" & dr("ch_haesu") & "")
                myData.oHaesu = Val(Trim("" & dr("ch_ohaesu") & ""))
                myData.ysCode = Trim("" & dr("ch_yscode") & "")
                myData.Values = Trim("" & dr("ch_values") & "")
                myData.Chamgo = Trim("" & dr("ch_chamgo") & "")
                myData.subCode = Trim("" & dr("ch_subcode") & "")
                myData.Chongto = Trim("" & dr("ch_chongto") & "")
                myData.Yongbup = Trim("" & dr("ch_yongbup") & "")
                myData.oYongbup = Trim("" & dr("ch_oyongbup") & "")
                myData.Jungsang = Trim("" & dr("ch_jungsang") & "")
                myData.Username = Trim("" & dr("ch_username") & "")
                myData.mCodeGubun = Trim("" & dr("ch_mcodegubun") & "")
                myData.Etc1 = Trim("" & dr("ch_etc1") & "")

                ' The sheet grows in blocks of 100. For example, with 100 rows and i = 100, the
                ' row count becomes 200.
                If .RowCount <= i Then
                    .RowCount += 100
                End If
                ' The 코드 cell Tag keeps the whole chRecord for the row.
                .Cells(i, .Columns("코드").Index).Tag = myData

                ' Chk "0" or "2" leaves the box unchecked. Any other value, including blank,
                ' checks it.
                If myData.Chk = "0" Or myData.Chk = "2" Then
                    .Cells(i, 0).Value = False
                Else
                    .Cells(i, 0).Value = True
                End If

                ' lDC decides the red colouring and skips the prescription lookup further down.
                If myData.DC = "1" Then
                    .Cells(i, 1).Value = "DC"
                    lDC = True
                Else
                    .Cells(i, 1).Value = ""
                    lDC = False
                End If

                .Cells(i, 2).Value = myData.ysCode
                .Cells(i, 3).Value = myData.Myung
                .Cells(i, 4).Value = myData.Yongbup
                .Cells(i, 5).Value = myData.Jungsang
                .Cells(i, 6).Value = myData.Values
                If GdState.Gubun = "01" Then
                    .Cells(i, 7).Value = myData.subCode
                End If

                .Cells(i, 8).Value = myData.Ilto
                .Cells(i, 9).Value = myData.Haesu
                .Cells(i, 10).Value = myData.Chongto
                .Cells(i, 11).Value = myData.Chamgo
                .Cells(i, 12).Value = myData.Username
                .Cells(i, 13).Value = myData.Dup1
                .Cells(i, 14).Value = myData.Auto
                .Cells(i, 15).Value = myData.jyAuto

                .Cells(i, 17).Value = myData.oYongbup
                .Cells(i, 18).Value = myData.oIlto
                .Cells(i, 19).Value = myData.oHaesu
                .Cells(i, 20).Value = myData.Etc1

                ' Column 16 is written only when mCodeGubun is not M and TangjePrt_Form is "3". It
                ' gets "1" when HmCodeChk finds one of its three codes.
                If UCase(myData.mCodeGubun) <> "M" And WSREC.TangjePrt_Form = "3" Then  '서식4일경우 한약입력된거에 1
                    If HmCodeChk(myData.ysCode) = True Then
                        .Cells(i, 16).Value = "1"
                    Else
                        .Cells(i, 16).Value = ""
                    End If
                End If

                ' ColorFont starts at column 1. M rows get dark red text, a peach background and
                ' locked cells. J and all other rows get black text.
                Select Case UCase(myData.mCodeGubun)
                    Case "M"
                        Call ColorFont(0, i, "M")
                    Case "J"
                        Call ColorFont(0, i, "J")
                    Case Else
                        Call ColorFont(0, i, "G")
                End Select

                ' And binds tighter than Or, so this fires when any of Ilto, Haesu or Yongbup has
                ' a nonzero or nonblank original value that differs from the current one. Such a
                ' row is bold across every column. It is dark green when Etc1 is "3", or when Chk
                ' is 0 and Etc1 is "1". Otherwise it is purple.
                If Trim("" & myData.oIlto) <> "0" And Trim("" & myData.Ilto) <> Trim("" & myData.oIlto) Or Trim("" & myData.oHaesu) <> "0" And Trim("" & myData.Haesu) <> Trim("" & myData.oHaesu) Or Trim(myData.oYongbup) <> "" And Trim(myData.Yongbup) <> Trim(myData.oYongbup) Then
                    If myData.Etc1 = "3" Or myData.Chk = 0 And myData.Etc1 = "1" Then
                        .Cells(i, 0, i, .ColumnCount - 1).ForeColor = Color.FromArgb(0, 64, 0)
                    Else
                        .Cells(i, 0, i, .ColumnCount - 1).ForeColor = Color.Purple
                    End If
                    .Cells(i, 0, i, .ColumnCount - 1).Font = New Font("돋움", 9, FontStyle.Bold)
                End If

                ' Red runs from column 1 onward and overrides the colours set above. DC rows skip
                ' any prescription lookup.
                If lDC Then
                    .Cells(i, 1, i, .ColumnCount - 1).ForeColor = Color.Red
                Else
                    Dim HmCode as String = GetHmCodeFromJyAuto(CInt(myData.jyAuto), myData.Ymd, myData.Saup)
                    ' The herbsrx path is taken only for Weibgu "2" together with the joined code
                    ' "0311". Every other row goes through CheopDataExists.
                    If GdState.Weibgu = "2" And HmCode = "0311" Then 'herbsrx에서 가져온다
                        Dim rxModel As HerbsRxModel = HerbsrxDataExist(Chart, CInt(myData.jrAuto), CInt(myData.jyAuto), myData.Saup, myData.Ymd)
                        Dim fRet As Boolean
                        If Not SetforeColor Then
                            fRet = CheopDataViewSibeom(rxModel)
                            SetforeColor = fRet
                        End If
                        ' Only a model that has lines is stored. This branch sets the Tag but not
                        ' the cell text.
                        If rxModel IsNot Nothing AndAlso rxModel.Rxls.Count > 0 Then
                            .Cells(i, .Columns("약수가명칭").Index).Tag = rxModel
                        End If
                    Else
                        Dim CheopData As hCheopDataRecord = CheopDataExists(myData.ysCode, CInt(myData.jrAuto), CInt(myData.jyAuto), myData.Saup, myData.Ymd)
                        Dim fRet As Boolean

                        If Not SetforeColor Then
                            fRet = CheopDataView(CheopData)
                            SetforeColor = fRet
                        End If

                        ' The name and record go into 약수가명칭 only when the herb list exists and is
                        ' non-empty.
                        If Not CheopData.cheopList Is Nothing Then
                            If CheopData.cheopList.Count > 0 Then
                                .Cells(i, .Columns("약수가명칭").Index).Value = CheopData.Myung
                                .Cells(i, .Columns("약수가명칭").Index).Tag = CheopData
                            End If
                        End If
                    End If

                End If

                ' i counts the rows written and begins at zero, the Integer default.
                i = i + 1
            Next
            it.Dispose()
        End With

        Return True
    End Function

    ''' <summary>
    ''' Returns an empty hCheopDataRecord unless hys gives ysCode the hmcode "0340". In that case it
    ''' reads the first cd_index 1 hcheopdata row for the keys and converts it with
    ''' CheopDataReadFromDR. That call is late-bound on the object DllReflection returns, which
    ''' Option Strict Off permits.
    ''' </summary>
    Private Function CheopDataExists(ysCode As String, JrAuto As Integer, JyAuto As Integer, Saup As String, Ymd As String) As hCheopDataRecord
        Dim SQL As String
        Dim it As DataTable
        Dim hmCode As String

        hmCode = ""   '처방전, 한약명에 해당하는 코드를 읽는다.
        Dim nullRec As New hCheopDataRecord()
        SQL = " SELECT ys_hmcode FROM hys "
        SQL = SQL & " WHERE ys_code = '" & ysCode & "' "
        it = My_SELECT(MyCon, SQL, WSREC.DBDir)
        If it.Rows.Count > 0 Then
            hmCode = Trim("" & it.Rows(0)("ys_hmcode") & "")
        End If

        If hmCode <> "0340" Then
            Return New hCheopDataRecord()
        End If

        '처방조제
        SQL = " SELECT * FROM hcheopdata "
        SQL = SQL & " WHERE cd_index = 1 "
        SQL = SQL & " AND cd_jrauto = " & JrAuto
        SQL = SQL & " AND cd_jyauto = " & JyAuto
        SQL = SQL & " AND cd_saup = '" & Saup & "' "
        SQL = SQL & " AND cd_ymd = '" & Ymd & "' "
        it = My_SELECT(MyCon, SQL, WSREC.DBDir)
        If it.Rows.Count > 0 Then
            Dim type As Object = DllReflection("miteNo.dll", "clsEMRGallevel")
            Dim rec = type.CheopDataReadFromDR(it.Rows(0))
            ' A Nothing result is replaced, so the caller always receives a record object.
            If rec Is Nothing Then rec = New hCheopDataRecord()
            nullRec = rec
        End If
        it = Nothing
        Return nullRec
    End Function

    ''' <summary>
    ''' Returns Nothing when there is no weibgu '2' herbsrx row for the keys. Otherwise it loads the
    ''' first row's rx_auto together with its lines through HerbsRxRepository.
    ''' </summary>
    Private Function HerbsrxDataExist(Chart As String, JrAuto As Integer, JyAuto As Integer, Saup As String, Ymd As String) As HerbsRxModel
        ' herbsrx 안되어있으면
        ' null 리턴
        Dim rxModel As HerbsRxModel = Nothing
        Dim query As String
        query = $"
SELECT * FROM herbsrx 
WHERE rx_chart = '{SqlText(Chart)}' 
AND rx_jrauto = '{JrAuto}' 
AND rx_jyauto = '{JyAuto}' 
AND rx_saup = '{SqlText(Saup)}' 
AND rx_weibgu = '2' 
AND rx_ymd = '{SqlText(Ymd)}' "
        Dim dt = My_SELECT(MyCon, query, WSREC.DBDir)
        If dt.Rows.Count > 0 Then
            rxModel = HerbsRxRepository.GetModelWithRxl(CInt(dt.Rows(0)("rx_auto")))
        End If
        dt.Dispose()
        Return rxModel
    End Function

#Region "한약여부 조회"
    ''' <summary>
    ''' True only for hmcode 0430, 0431 or 0432. An unknown ysCode gives False.
    ''' </summary>
    Private Function HmCodeChk(ysCode As String) As Boolean
        Dim it As DataTable = Nothing
        Dim SQL As String

        SQL = " SELECT ys_hmcode FROM hys "
        SQL = SQL & " WHERE ys_code = '" & ysCode & "' "
        it = My_SELECT(MyCon, SQL, WSREC.DBDir)
        If it.Rows.Count = 0 Then
            Return False
        End If

        Dim hmCode As String
        hmCode = it.Rows(0)("ys_hmcode") & ""
        If hmCode = "0430" Or hmCode = "0431" Or hmCode = "0432" Then
            Return True
        Else
            Return False
        End If
    End Function
#End Region

    ''' <summary>
    ''' Reads jyyyyyMM in the MisDir database named for saup. It joins the trimmed jy_hcode and
    ''' jy_mcode with no separator, and returns "" when no row matches.
    ''' </summary>
    Private Function GetHmCodeFromJyAuto(jyAuto As Integer, ymd As String, saup As String) As String
        Dim query As String
        Dim dbDir As String = WSREC.MisDir & saup
        Dim table As String = "jy" & Strings.Left(ymd, 6)
        query = $"
SELECT jy_hcode, jy_mcode FROM {table} WHERE jy_auto = {jyAuto}"
        Dim rtTable = My_SELECT(MyCon, query, dbDir)
        Dim ret As String = ""
        If rtTable.Rows.Count > 0 Then
            ret = Trim("" & rtTable.Rows(0)("jy_hcode") & "") & Trim("" & rtTable.Rows(0)("jy_mcode") & "")
        End If
        rtTable.Dispose()
        Return ret
    End Function
    ''' <summary>
    ''' Prefixing "" turns Nothing into an empty string before MySqlHelper.EscapeString escapes
    ''' quotes and other special characters.
    ''' </summary>
    Private Shared Function SqlText(value As String) As String
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString("" & value)
    End Function

    ''' <summary>
    ''' Only "M" gives dark red. The later test compares the colour, so only M rows get the
    ''' background and the lock. Any other code, J included, gives black.
    ''' </summary>
    Private Sub ColorFont(nSheet As Integer, Rowcnt As Integer, FColor As String, Optional StartCol As Integer = 1)
        Dim ForeColor As Color
        Select Case UCase(FColor)
            Case "M"
                ForeColor = Color.FromArgb(192, 0, 0)
            Case Else
                ForeColor = Color.Black
        End Select

        With HistorySheet.Sheets(nSheet)
            .Cells(Rowcnt, StartCol, Rowcnt, .ColumnCount - 1).ForeColor = ForeColor
            If ForeColor = Color.FromArgb(192, 0, 0) Then
                .Cells(Rowcnt, StartCol, Rowcnt, .ColumnCount - 1).BackColor = Color.FromArgb(255, 224, 192)
                .Cells(Rowcnt, StartCol, Rowcnt, .ColumnCount - 1).Locked = True
            End If
        End With
    End Sub
    ''' <summary>
    ''' Shows in txtDayJung the jc_chamgo text for the chart on the date picker's day, read from
    ''' jcyyyyMM in the MisDir database for GdState.Saup. All matching rows are joined with no
    ''' separator. Errors go to ErrLog2, and the box stays cleared.
    ''' </summary>
    Private Sub Dayjung()
        Dim SQL As String
        Dim it As DataTable = Nothing
        Dim Ymd As String
        Dim lJeongjang As String
        Dim Chart As String

        Ymd = ""
        Chart = txtChartNum.Text
        ' An empty chart returns before the box is cleared, so its previous text remains.
        If Chart = "" Then Exit Sub

        txtDayJung.Text = ""
        Call JupYmd(dtpTDBDate, Ymd)
        Try
            SQL = " SELECT jc_chamgo FROM jc" & VB.Left(Ymd, 6) & " "
            SQL = SQL & " WHERE jc_chart = '" & SqlText(Chart) & "' "
            SQL = SQL & " AND jc_chgubun = '3' "
            ' Mid from position 7 takes the day digits, so "yyyyMMdd" gives "dd".
            SQL = SQL & " AND jc_dd = '" & SqlText(Mid(Ymd, 7)) & "'"
            SQL = SQL & " AND jc_chgubun = '3' "
            it = My_SELECT(MyCon, SQL, WSREC.MisDir & GdState.Saup)
            If it.Rows.Count = 0 Then
                it = Nothing
                Exit Sub
            End If

            lJeongjang = ""
            Dim dr As DataRow
            For Each dr In it.Rows
                lJeongjang = lJeongjang & Trim("" & dr("jc_chamgo") & "")
            Next
            txtDayJung.Text = lJeongjang
            it = Nothing

        Catch ex As Exception
            it = Nothing
            Call ErrLog2(ex.ToString, True)
        End Try


    End Sub
End Class
