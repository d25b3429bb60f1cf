Imports CefSharp
Imports DevExpress
Imports DevExpress.Utils
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports System.Linq.Expressions


Imports cspCalculateStructure
Imports cspChPrint
Imports cspControls
Imports cspDrawPrint
Imports miteNo.modEMRLab
Imports cspHerbs
Imports cspModComRecord
Imports cspModComSpread
Imports cspModCommon
Imports cspModCommon.modCommon
Imports cspModels
Imports cspRefInterface
Imports cspVarSetup
Imports DevComponents.AdvTree.Display
Imports DevComponents.DotNetBar
Imports Newtonsoft.Json
Imports System.ComponentModel.Design
Imports System.Data.Common
Imports System.Runtime.Caching
Imports System.Security.Cryptography

Partial Public Class frmLabInResult
    Inherits OfficeForm

    ''' <summary>
    ''' Stays False until the Load handler has finished opening the port, filling the tester list
    ''' and resetting the message id, and only then becomes True.
    ''' </summary>
    Dim FormLoadChk As Boolean = False

    ''' <summary>
    ''' Sets the screen's starting state: today's date, the first result tab, the period and sort
    ''' choices, and empty grids.
    ''' </summary>
    Sub New()

        InitializeComponent() ' Windows Form 디자이너 지원에 필요한 Call 입니다.
        modComSpread.SpreadSetCursor(Me)
        dtiYmd.Value = Date.Now

        stabResult.SelectedTabIndex = 0

        cmbTerm.Items.Clear()
        ' Only the first character of each entry is used: ListRead reads it with Val(Left(text,
        ' 1)), so "3 일전부터" means 3 days back and the list cannot go past 9.
        cmbTerm.Items.AddRange(New String() {"0 현재일", "1 일전부터", "2 일전부터", "3 일전부터", "4 일전부터", "5 일전부터", "6 일전부터", "7 일전부터", "8 일전부터", "9 일전부터"})
        cmbTerm.SelectedIndex = 0

        cmbSort.Items.Clear()
        ' The leading digit ("0", "1" or "2") is what ListRead passes on as the sort choice.
        cmbSort.Items.AddRange(New String() {"0 접수시간", "1 차트번호", "2 수진자명"})
        cmbSort.SelectedIndex = 0

        sprList.Sheets(0).RowCount = 0
        sprInResult.Sheets(0).RowCount = 0
        sprEqList.Sheets(0).RowCount = 0

        ' Each column's Tag is given its header caption, so columns can be found by caption, as
        ' LabsLoad does with names such as 결과 and 검사코드.
        With sprInResult.Sheets(0)
            For CNT As Integer = 0 To .ColumnCount - 1
                .Columns(CNT).Tag = .ColumnHeader.Cells(0, CNT).Value
            Next
        End With

    End Sub

    Private Sub frmLabInResult_Load(sender As Object, e As EventArgs) Handles Me.Load

        Me.Text = LabMidMyung + " 결과입력【 " + LUsrR.ID + "-" + LUsrR.Name + " 】"
        pnlTop.Text = LabMidMyung + " 결과입력"

        ' The same Setup102 = "Y" setting also makes ListRead load the equipment list.
        If UCase(modCommon.WSREC.Setup102) = "Y" Then
            ComPortOpen()
        End If

        TesterComboSet()

        ' Resets BS200EMessageID to 0 each time the form loads.
        BS200EMessageID = 0

        FormLoadChk = True

    End Sub
    ''' <summary>
    ''' 결과입력-조회
    ''' </summary>
    ''' <returns></returns>
    Friend Function InRLoad() As Boolean
        ' Results live in a monthly table named "la" plus the first six characters of gKey.Ymd;
        ' for a yyyyMMdd date that is "la" followed by yyyyMM.
        Dim SQL As String

        SQL = "la" + Microsoft.VisualBasic.Left(gKey.Ymd, 6)
        ' Returns False before any field is filled when that month's table is missing; every path
        ' past this check returns True.
        If TableExist(myCon, "support", modCommon.WSREC.DBDir, SQL, False) = False Then
            Return False
        End If

        '환자 정보
        Call InjukDisp(gKey, txtChart.Text, txtYuhyung.Text, txtSuname.Text, txtBirth.Text, txtSex.Text, txtNai.Text, "", "", txtJinchal.Text, txtJinchalMyung.Text, txtKwamok.Text, txtKwamokMyung.Text, txtByungsil.Text, "", "", "")

        txtSampleNO.Text = gKey.BarNO

        ' Only the first matching row's gd_chamgo is shown, and rows with gd_dc = '1' are skipped.
        SQL = " SELECT gd_chamgo FROM gd03 "
        SQL += " WHERE gd_auto = " & gKey.gdAuto & " "
        SQL += " AND gd_ymd = '" & gKey.Ymd & "' "
        SQL += " AND gd_dc <> '1' "
        Dim DtCh As DataTable = My_SELECT(myCon, SQL, modCommon.WSREC.DBDir)
        If DtCh.Rows.Count > 0 Then
            ' Appending "" turns a DBNull into an empty string before Trim.
            txtChamgo.Text = Trim(DtCh.Rows(0).Item("gd_chamgo") & "")
        End If

        LabsLoad(LabMid)
        ' Val and the "0000-00-00" pattern insert dashes into the 8-digit day, e.g. 12345678
        ' becomes "1234-56-78".
        txtTestYmd.Text = Format(Val(gKey.Ymd), "0000-00-00")
        Return True

    End Function

    Private Sub LabsLoad(MidCode As String)

        Dim SQL As String
        Dim RCNT As Integer
        Dim DT As DataTable
        Dim TABLA As String

        TABLA = "la" + Microsoft.VisualBasic.Left(gKey.Ymd, 6)
        ' A missing month table leaves the grid as it was, because the grid is cleared only after
        ' this check.
        If TableExist(myCon, "support", modCommon.WSREC.DBDir, TABLA, False) = False Then Exit Sub

        sprInResult.Sheets(0).RowCount = 0
        sprInResult.Sheets(0).RowCount = 9999

        SQL = " SELECT * FROM " & TABLA & " "
        SQL += " WHERE la_gdauto = " & gKey.gdAuto & " "
        SQL += " AND la_midcode = '" & MidCode & "' "
        ' For equipment number 75 only the current sample barcode is loaded; for any other number
        ' every barcode under the order is loaded.
        If Eqs.NO = 75 Then
            SQL += " AND la_barno = '" & gKey.BarNO & "' "
        End If
        SQL += " AND la_dc <> '1' "
        ' The grouping loop below needs rows sorted by barcode and then by Labs, so that each
        ' group's rows come one after another.
        SQL += " ORDER BY la_barno ASC, la_labs ASC, la_auto, la_yscode ASC, la_dup ASC "
        DT = My_SELECT(myCon, SQL, modCommon.WSREC.DBDir)
        ' With no rows the grid is left empty rather than at the 9999 rows set above.
        If DT.Rows.Count = 0 Then
            sprInResult.Sheets(0).RowCount = 0
            Exit Sub
        End If

        ' The tester is read from the first row only and is written into the 검사자 column of every
        ' row.
        Dim GstrTester = Trim(DT.Rows(0).Item("la_etc3") & "")
        If Trim(GstrTester) <> "" Then
            cmbTester.Text = Trim(GstrTester)
        End If

        Dim beforeBarNO As String
        Dim beforeLabs As String
        beforeBarNO = ""
        beforeLabs = ""

        With sprInResult.Sheets(0)

            ' Starts at the number of data rows and grows by one for each group header added. For
            ' example, rows (B1,A), (B1,A), (B1,C) give header A, two rows, header C, one row: 3 +
            ' 2 = 5 rows.
            .RowCount = DT.Rows.Count

            For Each dr As DataRow In DT.Rows

                Dim laR As laRecord = laReadFrom_dT(dr)

                Dim ResultNoraml = normalRangeCheck(laR.ysCode, laR.subCode, laR.Etc5)

                ' A new barcode clears beforeLabs, so a group name repeated under another barcode
                ' gets its own header row.
                If beforeBarNO <> laR.barNo Then
                    beforeBarNO = laR.barNo
                    beforeLabs = ""
                End If

                If beforeLabs <> laR.Labs Then
                    .RowCount += 1
                    Dim headerRec As laRecord = laR
                    ' The header row's Tag keeps the record but with an empty barNo, which sets it
                    ' apart from data rows.
                    headerRec.barNo = ""     '2019-11-05: 행번호 처리 위해서... 사후처리1
                    .Cells(RCNT, 0).Tag = headerRec

                    ' Header rows hold the group name in the locked 결과 cell and are colored white
                    ' on dark blue in columns 1–2.
                    .Cells(RCNT, .Columns("결과").Index).Value = laR.Labs
                    .Cells(RCNT, .Columns("결과").Index).Locked = True
                    .Cells(RCNT, 1, RCNT, 2).BackColor = Color.FromArgb(0, 0, 64)
                    .Cells(RCNT, 1, RCNT, 2).ForeColor = Color.White

                    beforeLabs = laR.Labs
                    RCNT += 1
                End If

                ' A stored flag of "1" always shows red; otherwise only numeric values are
                ' rechecked, and non-numeric values keep their stored flag and the default color.
                If laR.abNormal = "1" Then
                    .Cells(RCNT, .Columns("결과").Index).ForeColor = Color.Red
                ElseIf IsNumeric(laR.Values) Then
                    ' The recomputed flag is written back into laR before laR is stored in the Tag
                    ' and in the abNormal column, so both show the new flag.
                    laR.abNormal = abNormalCheck(gKey.Nai, gKey.Sex, CSng(laR.Values), ResultNoraml.maleHigh, ResultNoraml.maleLow, ResultNoraml.femaleHigh, ResultNoraml.femaleLow, ResultNoraml.childHigh, ResultNoraml.childLow, "")
                    .Cells(RCNT, .Columns("결과").Index).ForeColor = IIf(laR.abNormal = "1", Color.Red, Color.Black)
                End If

                ' Each data row's first cell carries its full record, which the rest of the form
                ' can read back from the Tag.
                .Cells(RCNT, 0).Tag = laR

                ' A new checkbox cell type is built for each row; its pictures show a finished
                ' test when checked and a test in progress when not.
                Dim MyCell As New CellType.CheckBoxCellType
                MyCell.Picture.True = My.Resources.검사완료3
                MyCell.Picture.TruePressed = My.Resources.검사완료3
                MyCell.Picture.False = My.Resources.검사중3
                MyCell.Picture.FalsePressed = My.Resources.검사중3
                MyCell.FocusRectangle = 2

                .Cells(RCNT, .Columns("C").Index).CellType = MyCell
                .Cells(RCNT, .Columns("C").Index).Locked = False
                ' Chk = "1" shows as checked; any other value shows as unchecked.
                .Cells(RCNT, .Columns("C").Index).Value = IIf(laR.Chk = "1", True, False)
                .Cells(RCNT, .Columns("검사명칭").Index).Value = laR.subMyung
                .Cells(RCNT, .Columns("결과").Index).Value = laR.Values
                .Cells(RCNT, .Columns("단위").Index).Value = laR.Danwi
                .Cells(RCNT, .Columns("참고치").Index).Value = laR.Jungsang
                .Cells(RCNT, .Columns("검체").Index).Value = laR.sampleType
                .Cells(RCNT, .Columns("검사코드").Index).Value = laR.subCode
                .Cells(RCNT, .Columns("장비").Index).Value = laR.equipNo
                .Cells(RCNT, .Columns("Link").Index).Value = laR.equipLink
                .Cells(RCNT, .Columns("분류").Index).Value = laR.midCode
                .Cells(RCNT, .Columns("남저").Index).Value = ResultNoraml.maleLow
                .Cells(RCNT, .Columns("남고").Index).Value = ResultNoraml.maleHigh
                .Cells(RCNT, .Columns("여저").Index).Value = ResultNoraml.femaleLow
                .Cells(RCNT, .Columns("여고").Index).Value = ResultNoraml.femaleHigh
                .Cells(RCNT, .Columns("소아저").Index).Value = ResultNoraml.childLow
                .Cells(RCNT, .Columns("소아고").Index).Value = ResultNoraml.childHigh
                .Cells(RCNT, .Columns("시작일자").Index).Value = laR.Beginymd
                .Cells(RCNT, .Columns("완료일자").Index).Value = laR.Finishymd
                .Cells(RCNT, .Columns("장비컴퓨터").Index).Value = laR.equipComputer
                .Cells(RCNT, .Columns("abNormal").Index).Value = laR.abNormal
                .Cells(RCNT, .Columns("UserName").Index).Value = laR.Username

                .Cells(RCNT, .Columns("코드").Index).Value = laR.ysCode
                .Cells(RCNT, .Columns("검사자").Index).Value = GstrTester
                .Cells(RCNT, .Columns("검체번호").Index).Value = laR.barNo
                .Cells(RCNT, .Columns("처리일시").Index).Value = laR.opDate
                .Cells(RCNT, .Columns("처리자").Index).Value = laR.opUser
                .Cells(RCNT, .Columns("gdAuto").Index).Value = laR.gdAuto

                ' These flags are True only when the range data holds exactly "1" after trimming.
                CellX(sprInResult.Sheets(0), RCNT, "계산항목").Value = Trim(ResultNoraml.calTarget) = "1"
                CellX(sprInResult.Sheets(0), RCNT, "사구체여과율계산").Value = Trim(ResultNoraml.autoCalculate) = "1"
                CellX(sprInResult.Sheets(0), RCNT, "eGFR 종류").Value = Trim(ResultNoraml.eGFRType)
                ' Each data row is resized to fit its contents.
                .Rows(RCNT).Height = .Rows(RCNT).GetPreferredHeight
                RCNT += 1
            Next

        End With
        DT = Nothing
    End Sub

    Public Sub ListRead(Optional notEqList As Boolean = False, Optional notBwList As Boolean = False)
        ' The leading digit of the sort choice, e.g. "1 차트번호" gives "1".
        Dim Sort As String = Val(Microsoft.VisualBasic.Left(cmbSort.Text, 1))
        Dim iScroll As Integer = 0
        Dim isSearch As Boolean = True

        ' On the second result tab the waiting list is loaded with iScroll 2 and isSearch False.
        If stabResult.SelectedTabIndex = 1 Then
            iScroll = 2
            isSearch = False
        End If

        Dim statusArray = {optWeibALL.Checked, optIb.Checked, optWe.Checked}
        ' Gives the position of the first checked option (0 all, 1 and 2 the next two), or -1 if
        ' none is checked.
        Dim iWeib As Integer = Array.IndexOf(statusArray, True) '대기리스트인 경우 전체,외래,입원 선택 결과

        Dim term As Integer = Val(Microsoft.VisualBasic.Left(cmbTerm.Text, 1))
        Dim tYmd As String = Format(dtiYmd.Value, "yyyyMMdd")
        ' Goes back by the chosen number of days, e.g. term 3 starts the range three days before
        ' the chosen date.
        Dim beginYmd As String = Format(dtiYmd.Value.AddDays(-term), "yyyyMMdd")

        Select Case UCase(modCommon.WSREC.Setup102)
            Case "Y"
                If Not notBwList Then
                    BlWaitLoad(iWeib, beginYmd, tYmd, sprList.ActiveSheet, False, iScroll, LabMidMyung, isSearch, True, Sort)
                End If

                If Not notEqList Then
                    ' The equipment list always uses a fixed 7-day window in place of the chosen
                    ' period.
                    beginYmd = Format(dtiYmd.Value.AddDays(-7), "yyyyMMdd")

                    EquipList(sprEqList.ActiveSheet, tYmd, Eqs.NO, beginYmd, iWeib)
                End If
            ' Without Setup102 = "Y" the waiting list is always loaded, so notBwList and notEqList
            ' have no effect.
            Case Else

                BlWaitLoad(iWeib, beginYmd, tYmd, sprList.ActiveSheet, False, iScroll, LabMidMyung, isSearch, False, Sort)

        End Select

    End Sub

End Class
