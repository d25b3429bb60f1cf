' Code-behind for a lab result form that lists waiting test patients and per-analyser sample
' queues in spread grids and loads one patient's results when a row is clicked. BlWaitLoad and
' EquipList each build a MySQL query from filter arguments, split each row's comma-separated key
' into a GdKey, and store it in the row's first cell Tag beside the display columns. Clicks on
' either grid sort on header clicks, then call Clear, then read the GdKey back through
' SelectedgKey and pass it on through the shared gKey field to InRLoad. Filter controls re-run
' ListRead once FormLoadChk is set, and the buttons route to Save, LabPrint and Clear.
Imports System.IO.File
Imports cspModCommon.modCommon
Imports cspModComRecord.modComRecord
Imports cspModComSpread.modComSpread
Imports Newtonsoft.Json
Imports miteNo.modEMRLab
Imports miteNo.modEMRXmlRecord
Imports miteNo.modEMRjiwon
Imports cspLogs.Logs
Imports cspModCommon

Partial Public Class frmLabInResult
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Nothing becomes an empty string, so callers can always concatenate the result inside quoted
    ''' SQL literals; other text goes through MySqlHelper.EscapeString.
    ''' </summary>
    Private Function EscapeSqlText(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(value)
    End Function

    ''' <summary>
    ''' Ing is used only when neither bGat nor Doing is set, nSort picks the ordering, and tMidmyung
    ''' adds a substring match on bw_midcode when not blank.
    ''' </summary>
    Friend Sub BlWaitLoad(tWeibgu As String, Fromymd As String, Toymd As String, sheetview As FarPoint.Win.Spread.SheetView, Optional bGat As Boolean = False, Optional Ing As Integer = 0, Optional tMidmyung As String = "", Optional Doing As Boolean = False, Optional Interface_ As Boolean = False, Optional nSort As String = "")
        '검사WAIT 을 불러서 READ 처리하여 GRID로 전송
        Dim Sql As String = ""
        Dim Wait As DataTable
        ' Next grid row to write; it lags behind the DataTable index whenever rows with an empty
        ' bw_key are skipped.
        Dim tempRow As Integer
        Dim tempActiveRow As Integer = -1
        Dim tempActiveChart As String = ""

        ' Each column's Tag is set to its header caption before the lookups by caption below, and
        ' the active row's chart number is saved so the cursor can be put back after the reload.
        With sheetview
            For i As Integer = 0 To .ColumnCount - 1
                .Columns(i).Tag = .ColumnHeader.Cells(0, i).Value
            Next
            If .ActiveRowIndex > -1 Then
                tempActiveChart = .Cells(.ActiveRowIndex, .Columns("차트번호").Index).Value
            End If
            .RowCount = 0
        End With
        Sql = " SELECT DISTINCT bw_ymd, bw_gdauto, bw_key, bw_suname, bw_sex, bw_nai, bw_etc1, bw_username, bw_etc3, bw_barno FROM blwait "
        Sql = Sql + " WHERE bw_beginymd >= '" & EscapeSqlText(Fromymd) & "' "
        Sql = Sql + " AND bw_beginymd <= '" & EscapeSqlText(Toymd) & "' "

        ' bGat drops the bw_end filter entirely. Doing with Interface_ keeps only '1', Doing alone
        ' keeps '0' or '1', and otherwise the number in Ing is matched, so the default Ing of 0
        ' keeps bw_end = '0'.
        If Not bGat Then
            If Doing Then
                If Interface_ Then
                    Sql = Sql + " AND bw_end = '1' "
                Else
                    Sql = Sql + " AND ( bw_end = '0' or bw_end = '1' ) "
                End If
            Else
                Sql = Sql + " AND bw_end = '" & Ing & "' "
            End If
        End If

        ' Only the values "1" and "2" filter on the fourth character of bw_key; anything else
        ' lists all rows.
        If Trim(tWeibgu) = "1" Or Trim(tWeibgu) = "2" Then Sql = Sql + " AND MID(bw_key, 4, 1) = '" & EscapeSqlText(tWeibgu) & "' "
        If Not Trim(tMidmyung) = "" Then
            Sql = Sql + " AND bw_midcode LIKE '%" & EscapeSqlText(tMidmyung) & "%' "
        End If

        Select Case Trim(nSort)
            Case "1"
                ' Sort "1" orders within a day by eight characters of bw_key starting at position
                ' 6, "2" by patient name, and any other value by barcode only; the date is always
                ' newest first.
                Sql = Sql + " ORDER BY bw_ymd DESC, MID(bw_key, 6, 8) ASC, bw_barno ASC "
            Case "2"
                Sql = Sql + " ORDER BY bw_ymd DESC, bw_suname ASC, bw_barno ASC "
            Case Else
                Sql = Sql + " ORDER BY bw_ymd DESC, bw_barno ASC "
        End Select

        Wait = My_SELECT(myCon, Sql, WSREC.DBDir)

        With sheetview

            ' Sized to the full result up front; rows skipped for an empty key leave blank rows at
            ' the end, which the RowCount reset after the loop removes.
            .RowCount = Wait.Rows.Count
            Dim nS As String = ""
            For Each W As DataRow In Wait.Rows
                Dim GUBUN() As String
                Dim Sg As New GdKey
                Dim Gds As String
                Gds = Trim(W("bw_key") & "")
                If Not Gds = "" Then
                    Sg.gdAuto = W("bw_gdauto")
                    Sg.BarNO = Trim(W("bw_barno") & "")
                    Sg.Ymd = Trim(W("bw_ymd") & "")
                    Sg.Suname = Trim(W("bw_suname") & "")
                    Sg.Sex = Trim(W("bw_sex") & "")
                    Sg.Nai = Val(W("bw_nai") & "")
                    Dim Username As String = Trim(W("bw_username") & "")
                    ' The key must hold at least eight comma-separated fields, because index 7 is
                    ' read; a shorter key throws when the missing index is accessed. Field 5 is
                    ' not stored in the GdKey.
                    GUBUN = Split(Gds, ",")
                    Dim Gubuns = Function(n As Integer) GUBUN(n)
                    Sg.Saup = Gubuns(0)
                    Sg.Weibgu = Gubuns(1)
                    Sg.Chart = Gubuns(2)
                    Sg.Yuhyung = Gubuns(3)
                    Sg.Jinchal = Gubuns(4)
                    Gubuns.Invoke(5)
                    Sg.Gubun = Gubuns(6)
                    Sg.SebuGubun = Gubuns(7)
                    Sg.Byungsil = Trim(W("bw_etc1") & "")
                    Sg.ErChk = Trim(W("bw_etc3") & "")
                    Sg.birthDay = wjBirthSeek(Sg.Chart, Sg.Jinchal, "")

                    ' If several rows share the remembered chart number, the last one found
                    ' becomes the active row.
                    If tempActiveChart <> "" And tempActiveChart = Sg.Chart Then tempActiveRow = tempRow

                    .Cells(tempRow, 0).Tag = Sg
                    Dim Col = Function(tg As String) .Columns(tg).Index
                    ' The date goes in column 0 only when it differs from the previous written
                    ' row, so consecutive rows with the same bw_ymd show it once, on the first;
                    ' Format turns an eight-digit value into the dashed form.
                    If nS <> Sg.Ymd Then
                        .Cells(tempRow, 0).Value = Format(Val(Sg.Ymd), "0000-00-00")
                        nS = Sg.Ymd
                    End If
                    .Cells(tempRow, Col("차트번호")).Value = Sg.Chart
                    .Cells(tempRow, Col("유형")).Value = Sg.Yuhyung
                    .Cells(tempRow, Col("수진자")).Value = Sg.Suname
                    .Cells(tempRow, Col("성별")).Value = Sg.Sex
                    .Cells(tempRow, Col("Age")).Value = Sg.Nai
                    .Cells(tempRow, Col("생년월일")).Value = vbFormat(Sg.birthDay, "0000-00-00")
                    .Cells(tempRow, Col("외/입")).Value = IIf(Sg.Weibgu = "1", "입원", "외래")
                    .Cells(tempRow, Col("병실")).Value = vbFormat(Sg.Byungsil, "000/0000/00")
                    .Cells(tempRow, Col("진")).Value = Sg.Jinchal
                    .Cells(tempRow, Col("사")).Value = Sg.Saup
                    .Cells(tempRow, Col("구분")).Value = Sg.Gubun
                    .Cells(tempRow, Col("세부")).Value = Sg.SebuGubun
                    .Cells(tempRow, Col("Username")).Value = Username
                    .Cells(tempRow, Col("일자")).Value = Sg.Ymd
                    .Cells(tempRow, Col("ErChk")).Value = Sg.ErChk
                    .Cells(tempRow, Col("gdAuto")).Value = Sg.gdAuto
                    ' The barcode column is left empty when bGat is set.
                    If Not bGat Then .Cells(tempRow, Col("BarNO")).Value = Sg.BarNO

                    tempRow += 1

                End If
            Next
            ' GetLastNonEmptyRow returns the last row holding data, so adding one drops the unused
            ' trailing rows; an empty result gives 0 rows.
            If tempActiveRow > -1 Then .SetActiveCell(tempActiveRow, 2)
            .RowCount = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1

        End With
        Wait = Nothing
    End Sub
    ''' <summary>
    ''' Lists eqwait rows joined to their analyser in equipment, so a queue row with no matching
    ''' eq_no is left out.
    ''' </summary>
    Sub EquipList(sheetview As FarPoint.Win.Spread.SheetView, Elymd As String, equipNO As Integer, Optional Symd As String = "", Optional sWeibgu As String = "")
        '장비별 BARCD 검색
        Dim Sql As String
        Dim bcd As DataTable
        Dim tempRow As Integer
        With sheetview
            For i As Integer = 0 To .ColumnCount - 1
                .Columns(i).Tag = .ColumnHeader.Cells(0, i).Value
            Next
            sheetview.RowCount = 0
        End With
        Sql = " SELECT w.*, eq_name, eq_computer, eq_port "
        Sql = Sql + " FROM eqwait w, equipment e "
        Sql = Sql + " WHERE ew_equipno = eq_no "
        ' Only "0" turns this filter off; any other value, including the default empty string, is
        ' compared with the fourth character of ew_key.
        If Not Trim(sWeibgu) = "0" Then Sql = Sql + " AND MID(ew_key, 4, 1) = '" & EscapeSqlText(sWeibgu) & "'"

        ' Analyser 80 takes finished, unchecked rows from Symd through Elymd, plus rows already
        ' checked on Elymd itself; every other analyser takes only finished rows begun on Elymd.
        If equipNO = 80 Then
            Sql = Sql + " AND (( ew_beginymd >= '" & EscapeSqlText(Symd) & "' AND ew_beginymd <= '" & EscapeSqlText(Elymd) & "' AND ew_chk <> '1' AND ew_end = '1' ) "
            Sql = Sql + " OR ( ew_beginymd = '" & EscapeSqlText(Elymd) & "' AND ew_chk = '1' )) "
        Else
            Sql = Sql + " AND ew_beginymd = '" & EscapeSqlText(Elymd) & "' "

            Sql = Sql + " AND ew_end = '1' "

        End If
        ' An equipNO of 0 leaves the analyser unfiltered, which lists every analyser's queue
        ' ordered by analyser number first.
        If equipNO <> 0 Then Sql = Sql + " AND ew_equipno = " & equipNO & " "
        Sql = Sql + " ORDER BY ew_equipno ASC, ew_chk ASC, ew_linkno ASC, ew_barno ASC, ew_begintime ASC "
        bcd = My_SELECT(myCon, Sql, WSREC.DBDir)
        ' With no rows the grid stays at the zero rows set above.
        If bcd.Rows.Count > 0 Then


            With sheetview

                .RowCount = bcd.Rows.Count

                ' Unlike BlWaitLoad, every result row is written, so RowCount matches the result
                ' exactly; the key is split the same way and again needs eight fields, with field
                ' 5 unused. birthDay is not filled here.
                For Each W As DataRow In bcd.Rows
                    Dim EQlist() As String
                    Dim Sg As New GdKey
                    Dim Gds As String

                    Gds = Trim(W("ew_key") & "")
                    EQlist = Split(Gds, ",")
                    Dim Eqlistv = Function(n As Integer) EQlist(n)

                    Sg.Saup = Eqlistv(0)
                    Sg.Weibgu = Eqlistv(1)
                    Sg.Chart = Eqlistv(2)
                    Sg.Yuhyung = Eqlistv(3)
                    Sg.Jinchal = Eqlistv(4)

                    Sg.Ymd = Trim(W("ew_ymd") & "")
                    Sg.Gubun = Eqlistv(6)
                    Sg.SebuGubun = Eqlistv(7)
                    Sg.gdAuto = W("ew_gdauto")
                    Sg.BarNO = Trim(W("ew_barno") & "")
                    Sg.Suname = Trim(W("ew_suname") & "")
                    Sg.Sex = Trim(W("ew_sex") & "")
                    Sg.Nai = Trim(W("ew_nai") & "")
                    Dim sSampletype As String = Trim(W("ew_sampletype") & "")
                    Dim sEqName As String = Trim(W("eq_name") & "")
                    Dim sComputer As String = Trim(W("eq_computer") & "")
                    Dim sLinkNo As String = Trim(W("ew_linkno") & "")
                    Dim sChk As String = Trim(W("ew_chk") & "")
                    Dim sSendymd As String = Trim(W("ew_sendymd") & "")
                    Dim sPort As Integer = 0

                    ' A non-numeric or empty eq_port shows as 0 instead of failing the conversion.
                    If IsNumeric(Trim(W("eq_port") & "")) Then
                        sPort = W("eq_port")
                    End If

                    Dim Col = Function(tg As String) .Columns(tg).Index

                    .Cells(tempRow, 0).Tag = Sg
                    ' Column 0 shows "1" only when ew_chk is "1", and "0" for any other value.
                    .Cells(tempRow, 0).Value = IIf(sChk = "1", "1", "0")
                    .Cells(tempRow, Col("장비명")).Value = sEqName
                    .Cells(tempRow, Col("Sample NO")).Value = Sg.BarNO
                    .Cells(tempRow, Col("Link NO")).Value = sLinkNo
                    .Cells(tempRow, Col("수진자명")).Value = Sg.Suname
                    .Cells(tempRow, Col("성")).Value = Sg.Sex
                    .Cells(tempRow, Col("나이")).Value = Sg.Nai
                    ' This shows the row's own ew_equipno, so each row keeps its analyser number
                    ' when all analysers are listed.
                    .Cells(tempRow, Col("장비")).Value = W("ew_equipno")
                    .Cells(tempRow, Col("검체")).Value = sSampletype
                    .Cells(tempRow, Col("컴퓨터")).Value = sComputer
                    .Cells(tempRow, Col("포트")).Value = sPort
                    .Cells(tempRow, Col("사")).Value = Sg.Saup
                    .Cells(tempRow, Col("차트번호")).Value = Sg.Chart
                    .Cells(tempRow, Col("유")).Value = Sg.Yuhyung
                    .Cells(tempRow, Col("진")).Value = Sg.Jinchal
                    .Cells(tempRow, Col("구분")).Value = Sg.Gubun
                    .Cells(tempRow, Col("세부")).Value = Sg.SebuGubun
                    .Cells(tempRow, Col("전송일자")).Value = Format(Val(sSendymd), "0000-00-00")
                    .Cells(tempRow, Col("처방일자")).Value = Format(Val(Sg.Ymd), "0000-00-00")

                    tempRow += 1

                Next


            End With

        End If

        bcd = Nothing
    End Sub

    ''' <summary>
    ''' Returns True and fills SKey only when the row's Tag holds a GdKey with a non-zero gdAuto; a
    ''' missing Tag or a zero gdAuto returns False with SKey left as Nothing.
    ''' </summary>
    Friend Function SelectedgKey(ByVal SheetView As FarPoint.Win.Spread.SheetView, ByVal Row As Integer, ByRef SKey As GdKey) As Boolean
        '선택된 환자정보 
        SKey = Nothing
        Dim S As New GdKey
        With SheetView
            If TypeOf .Cells(Row, 0).Tag Is GdKey Then
                S = .Cells(Row, 0).Tag
            End If

            If S.gdAuto = 0 Then
                SelectedgKey = False
            Else
                SKey = S
                SelectedgKey = True
            End If
        End With
    End Function

    Private Sub sprList_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprList.CellClick
        If sprList.Sheets(0).RowCount = 0 Then Exit Sub
        Dim NewK As New GdKey
        ' SprSort runs before the header test, so header clicks sort the list and stop there.
        cspModComSpread.modComSpread.SprSort(sprList, e)
        If e.ColumnHeader Then Exit Sub
        ' The form is cleared even when the clicked row has no valid key, leaving it empty in that
        ' case.
        Clear()
        If SelectedgKey(sprList.Sheets(0), e.Row, NewK) Then
            gKey = NewK
            InRLoad()
        End If
    End Sub
    Private Sub Clear()
        ' Any open frmLabEyeResult form is disposed along with the patient fields, so it never
        ' outlives the patient it was opened for.
        Dim frm As System.Windows.Forms.Form = Application.OpenForms("frmLabEyeResult")
        If frm IsNot Nothing Then frm.Dispose()
        gKey = Nothing

        txtChart.Text = ""
        txtYuhyung.Text = ""
        txtSuname.Text = ""
        txtSex.Text = ""
        txtNai.Text = ""
        txtBirth.Text = ""
        txtJinchal.Text = ""
        txtJinchalMyung.Text = ""
        txtKwamok.Text = ""
        txtKwamokMyung.Text = ""
        txtByungsil.Text = ""
        txtChamgo.Text = ""
        sprInResult.Sheets(0).RowCount = 0
        Me.Activate()
    End Sub

    Private Sub stabResult_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs) Handles stabResult.SelectedTabChanged
        ' These filter changes reload the lists only after FormLoadChk is set.
        If FormLoadChk Then
            ListRead(False, False)
        End If
    End Sub

    Private Sub dtiYmd_ValueChanged(sender As Object, e As EventArgs) Handles dtiYmd.ValueChanged
        If FormLoadChk Then
            ListRead(False, False)
        End If
    End Sub

    Private Sub cmbTerm_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTerm.SelectedIndexChanged
        If FormLoadChk Then
            ListRead(False, False)
        End If
    End Sub

    Private Sub cmbSort_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSort.SelectedIndexChanged
        If FormLoadChk Then
            ListRead(False, False)
        End If
    End Sub

    Private Sub sprEqList_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprEqList.CellClick
        If sprEqList.Sheets(0).RowCount = 0 Then Exit Sub
        Dim NewK As New GdKey
        cspModComSpread.modComSpread.SprSort(sprEqList, e)
        If e.ColumnHeader Then Exit Sub
        Clear()
        If SelectedgKey(sprEqList.Sheets(0), e.Row, NewK) Then
            ' The birth date is looked up here because EquipList does not fill it, while
            ' BlWaitLoad does.
            NewK.birthDay = wjBirthSeek(NewK.Chart, NewK.Jinchal, "")
            gKey = NewK
            InRLoad()
        End If
    End Sub


    Private Sub btnAllSave_Click(sender As Object, e As EventArgs) Handles btnAllSave.Click
        ' After saving everything, maxLinkNOSet runs only when the current analyser number is 90.
        Save(True)
        If Eqs.NO = 90 Then
            maxLinkNOSet()
        End If

    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Save(False)
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Clear()
    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        ' Printing needs a tester name; without one a message is shown and nothing is printed or
        ' saved.
        If Trim(cmbTester.Text) = "" Then
            Msg("검사담당을 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        ' The report is printed first and the full save runs after it.
        LabPrint()
        Save(True)
    End Sub

    Private Sub cmdExcel_Click(sender As Object, e As EventArgs) Handles cmdExcel.Click

    End Sub
    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub
End Class
