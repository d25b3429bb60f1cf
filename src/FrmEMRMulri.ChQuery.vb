' Loads one patient's chart entries for a date from a monthly "ch" table joined with ptlist, and
' writes them into the first sheet of sprHis, with colors and locks. Clear resets the form, fixes
' the row counts of the sprHis sheets that Chquery later fills by row index, and resets
' gd_jinryochk flags for the date. CHshow opens FrmGumsaJo modally, then clears the form and
' reloads from CurrentRecord. Saup, Weibgu, Yuhyung, Jinchal, SebuGubun and Ymd from CurrentRecord
' drive the filters, and ConferCCLoad builds a grouped code list in sprProgressHistory.
Imports cspModCommon

Partial Public Class FrmEMRMulri
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "***** Private Variables *****"

#End Region

#Region "***** Private Methods *****"

    ''' <summary>
    ''' Doubles each backslash and each single quote so the value can sit inside a quoted SQL
    ''' literal, e.g. O'Ne\il becomes O''Ne\\il; appending "" turns Nothing into an empty string.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        Return Replace(Replace(value & "", "\", "\\"), "'", "''") & ""
    End Function

    Private Sub Chquery(ByVal Chart As String, ByVal Ymd As String)
        ' The progress-note history reloads only while its tab is selected; the chart grid below
        ' fills whatever tab is showing.
        If Me.tabPT.SelectedTab Is Me.tabiProgressNote Then
            Me.ptProgressHistoryLoad(Chart, Ymd)
        End If

        Dim query As String = ""
        Dim dTable As DataTable = Nothing
        Dim dRow As DataRow = Nothing

        Dim I As Integer
        Dim chjinchal As String
        Dim chpStime As String
        Dim chpEtime As String
        Dim ch_mcodeGubun As String
        Dim ch_GubunG As String
        Dim pl_auto As Double
        Dim ch_etc3 As String
        Dim pl_ysCodeBf As String

        pl_ysCodeBf = ""

		' An empty Ymd is filled through JupYmd from dtpTDBDate, and TableChk is called with that
		' date before the monthly table is queried.
		If Trim(Ymd) = "" Then
			Call JupYmd(Me.dtpTDBDate, Ymd)
		End If
        Call TableChk(Ymd)

		If Trim(Chart) = "" Then Chart = Me.txtChartNum.Text

		' Val drops any separators, then the format inserts dashes, e.g. 12345678 shows as
		' (1234-56-78).
		Me.lblJumin.Text = "(" & Format(Val(Me.CurrentRecord.birthDay), "0000-00-00") & ")"

		Try
            ' The table name comes from the first six characters of Ymd, so an eight-digit Ymd
            ' selects "ch" plus its year-month prefix.
            query = " SELECT * FROM ch" & Microsoft.VisualBasic.Left(Ymd, 6) & " a, ptlist b "
            query = query & " WHERE a.ch_auto = b.pl_chauto  "
            query = query & " AND a.ch_saup = '" & SqlText(Me.CurrentRecord.Saup) & "' "
            query = query & " AND a.ch_weibgu = '" & SqlText(Me.CurrentRecord.Weibgu) & "' "
            query = query & " AND a.ch_chart = '" & SqlText(Chart) & "' "
            query = query & " AND a.ch_yuhyung = '" & SqlText(Me.CurrentRecord.Yuhyung) & "' "
            query = query & " AND a.ch_jinchal = '" & SqlText(Me.CurrentRecord.Jinchal) & "' "
            query = query & " AND a.ch_ymd = '" & SqlText(Ymd) & "' "
            query = query & " AND b.pl_ymd = '" & SqlText(Ymd) & "' "
            query = query & " AND a.ch_gubun = '04' "
            query = query & " AND a.ch_sebugubun = '" & SqlText(Me.CurrentRecord.SebuGubun) & "' "

            ' The same three-part condition appears again when colouring rows, so both places must
            ' change together.
            If Trim(Me.CurrentRecord.Weibgu) = "1" And UCase(WSREC.Setup206) = "Y" And Trim(WSREC.Setup177) = "P" Then
                query = query & " AND a.ch_etc3 <> '2' "
            End If

            query = query & " AND a.ch_dc <> '1' "
            query = query & " AND b.pl_dc <> '1' "

            ' Ordering by ch_auto then pl_dup keeps the ptlist rows of one chart entry next to
            ' each other, which the repeat check on pl_yscode depends on.
            query = query & " ORDER BY ch_auto, pl_dup "

            dTable = My_SELECT(myCon, query, WSREC.DBDir)
        Catch ex As Exception
            Call ErrLog2(query, True)
            Exit Sub
        End Try

        If dTable.Rows.Count = 0 Then
            dTable = Nothing
            Exit Sub
        End If

        With Me.sprHis.Sheets(0)
            ' Starting at -1 puts the first record on row 0. Rows are addressed by index and not
            ' added, so the sheet needs at least as many rows as records (Clear sets 200).
            I = -1
            For Each dRow In dTable.Rows
                I = I + 1

                ch_mcodeGubun = Trim(dRow("pl_yscode") & "")

                pl_auto = dRow("pl_auto")

                ch_etc3 = Trim(dRow("ch_etc3") & "")

                If dRow("pl_chk") & "" = "1" Then
                    chjinchal = "1"
                Else
                    chjinchal = "0"
                End If

                If chjinchal = "1" Then
                    .Cells(I, 0).Value = True
                Else
                    .Cells(I, 0).Value = False
                End If

                ' Code, usage, name, ilto and haesu are shown only on the first row of a run with
                ' the same pl_yscode, unless ch_ilto is "1". Three rows in a row with code X and
                ' ilto "2" show them on the first row only.
                If ch_mcodeGubun <> pl_ysCodeBf Or pl_ysCodeBf = "" Or Trim(dRow("ch_ilto") & "") = "1" Then
                    .Cells(I, 1).Value = Trim(dRow("pl_yscode") & "")
                    .Cells(I, 2).Value = Trim(dRow("ch_yongbup") & "")
                    .Cells(I, 3).Value = Trim(dRow("pl_myung") & "")

                    If Not String.IsNullOrEmpty(CStr(dRow("ch_ilto") & "")) Then
                        .Cells(I, 4).Value = Trim(dRow("ch_ilto") & "")
                    End If

                    If Not String.IsNullOrEmpty(CStr(dRow("ch_haesu") & "")) Then
                        .Cells(I, 5).Value = Trim(dRow("ch_haesu") & "")
                    End If
                End If

                .Cells(I, 6).Value = Trim(dRow("pl_dup"))

                ' Characters 9 to 12 hold the time, e.g. 00000000093000 gives "0930", Val 930,
                ' shown as 09:30.
                If Not String.IsNullOrEmpty(CStr(dRow("pl_stime") & "")) And Trim(dRow("pl_stime") & "") <> "" Then
                    chpStime = Trim(dRow("pl_stime") & "")
                    .Cells(I, 7).Text = Format(Val(Mid(chpStime, 9, 4)), "00:00")
                End If

                If Not String.IsNullOrEmpty(CStr(dRow("pl_etime") & "")) And Trim(dRow("pl_etime") & "") <> "" Then
                    chpEtime = Trim(dRow("pl_etime") & "")
                    .Cells(I, 8).Text = Format(Val(Mid(chpEtime, 9, 4)), "00:00")
                End If

                If Not String.IsNullOrEmpty(CStr(dRow("ch_chamgo") & "")) Then
                    .Cells(I, 9).Value = Trim(dRow("ch_chamgo") & "")
                End If

                '' 접수담당
                Dim plOpuser As String = Trim(dRow("pl_opuser") & "")
                .Cells(I, 10).Tag = plOpuser
                .Cells(I, 10).Value = GetUserIdByName(plOpuser)
                ' With SetR.ChkNotAnother set, a user whose Part is not "9" cannot tick rows
                ' received by another non-empty operator.
                If SetR.ChkNotAnother AndAlso mUsrR.Part <> "9" AndAlso plOpuser <> "" AndAlso mUsrR.ID <> plOpuser Then
                    .Cells(I, .Columns("Chk").Index).Locked = True
                End If

                If Not String.IsNullOrEmpty(CStr(dRow("ch_dup1"))) Then
                    .Cells(I, 11).Value = dRow("ch_dup1")
                End If

                If Not String.IsNullOrEmpty(CStr(dRow("ch_auto"))) Then
                    .Cells(I, 12).Value = Trim(dRow("ch_auto"))
                End If

                If Not String.IsNullOrEmpty(CStr(dRow("ch_jyauto"))) Then
                    .Cells(I, 13).Value = Trim(dRow("ch_jyauto"))
                End If

                ' "M" rows lose their times and get red text on a peach background; "J" and every
                ' other non-empty value get black text through ColorFont.
                If Not String.IsNullOrEmpty(CStr(dRow("ch_mcodegubun") & "")) Then
                    ch_GubunG = CStr(dRow("ch_mcodegubun") & "")
                    If UCase(ch_GubunG) = "M" Then
                        .Cells(I, 7).Value = ""
                        .Cells(I, 8).Value = ""
                        Call ColorFont(I, "M")
                    ElseIf UCase(ch_GubunG) = "J" Then
                        Call ColorFont(I, "J")
                    Else
                        Call ColorFont(I, "G")
                    End If
                End If

                .Cells(I, 14).Value = Trim(dRow("ch_oyongbup") & "")
                If Not String.IsNullOrEmpty(CStr(dRow("ch_oilto") & "")) Then
                    .Cells(I, 15).Value = Trim(dRow("ch_oilto") & "")
                End If

                .Cells(I, 16).Value = pl_auto

                .Cells(I, 17).Value = Trim(ch_etc3)

                ' Under the same condition as the ch_etc3 filter, a ch_etc3 of "0" greys only the
                ' check column, which ColorFont never touches.
                If Trim(Me.CurrentRecord.Weibgu) = "1" And UCase(WSREC.Setup206) = "Y" And Trim(WSREC.Setup177) = "P" Then
                    Select Case Trim(ch_etc3)
                        Case "0"
                            .Cells(I, 0, I, 0).BackColor = System.Drawing.Color.FromArgb(192, 192, 192)
                    End Select
                End If

                ' And binds tighter than Or, so the row turns purple when a non-"0" ch_oilto
                ' differs from ch_ilto, or a non-empty ch_oyongbup differs from ch_yongbup. For
                ' example, ch_oilto 3 and ch_ilto 2 trigger it.
                If Trim(dRow("ch_oilto") & "") <> "0" And Trim(dRow("ch_ilto") & "") <> Trim(dRow("ch_oilto") & "") Or
                       Trim(dRow("ch_oyongbup") & "") <> "" And Trim(dRow("ch_yongbup") & "") <> Trim(dRow("ch_oyongbup") & "") Then
                    .Cells(I, 0, I, .ColumnCount - 1).ForeColor = Color.FromArgb(128, 0, 128)
                End If

                ' Kept for the next row's repeat check.
                pl_ysCodeBf = ch_mcodeGubun

            Next
        End With

        dTable = Nothing
    End Sub

    ''' <summary>
    ''' The dialog is positioned at the given coordinates; the form reloads only after it closes.
    ''' Clear changes only Ymd and Gubun on CurrentRecord, so the name, Jumin, phone and address
    ''' passed afterwards are those from before.
    ''' </summary>
    Public Sub CHshow(ByVal GLeft As Long, ByVal GTop As Long)


        Dim newForm As FrmGumsaJo
        newForm = New FrmGumsaJo
        newForm.Left = GLeft
        newForm.Top = GTop
        newForm.ShowDialog()

		Call Clear(True)
		Call GumsaWJCHQuery(Me.CurrentRecord.Suname, Me.CurrentRecord.Jumin, Me.CurrentRecord.Tel, Me.CurrentRecord.Juso, True)
        Call JinryoChkQuery()
    End Sub

    Private Sub Clear(Optional tabSelectedIndexReset As Boolean = True)


        Dim query As String = ""

        Me.lblJumin.Text = ""
        Me.txtChartNum.Text = ""
        Me.txtJuso.Text = ""
        Me.txtSuname.Text = ""
        Me.txtNai.Text = ""
        Me.txtSex.Text = ""
        Me.txtTel.Text = ""
        Me.txtHpTel.Text = ""
		Me.txtMemo.Text = ""
		Me.txtTki.Text = ""
		Me.txtDayJung.Text = ""
		Me.txtJujung.Text = ""

		Me.cmbYuhyung.Items.Clear()

		' This Ymd, taken from the date picker, is the date the jinryochk reset below applies to.
		Me.CurrentRecord.Ymd = Format(Me.dtpTDBDate.Value, "yyyyMMdd")

		Call InwonCount(txtWeDayhap, txtWeMonhap, txtIbDayhap, txtIbMonhap, "gd04", Me.dtpTDBDate.Value, Jakup)

		Call Makecal_Dic(Me.sprCal.Sheets(0), Me.dtpTDBDate.Value)

        ' sprSk is emptied and given 200 blank rows with the cursor on the first cell.
        With sprSk.ActiveSheet
            If .RowCount > 0 Then
                .RemoveRows(0, .RowCount)
            End If

            .RowCount = 200
            .SetActiveCell(0, 0)
        End With
		Dim I As Integer
		' All three sprHis sheets are emptied, then given fixed sizes of 200, 1000 and 500 rows
		' for later index-based filling.
		For I = 0 To 2
			With sprHis.Sheets(I)
				If .RowCount > 0 Then
					.RemoveRows(0, .RowCount)
				End If
			End With
		Next
		Me.sprHis.Sheets(0).RowCount = 200
		Me.sprHis.Sheets(1).RowCount = 1000
        Me.sprHis.Sheets(2).RowCount = 500

        If tabSelectedIndexReset Then
            Me.tabPT.SelectedTabIndex = 0
        End If

        Me.txtBarcode.Text = ""
        ' The barcode box takes focus only when Setup8 is "Y".
        If UCase(WSREC.Setup8) = "Y" Then
            Me.txtBarcode.Focus()
        End If

        query = ""

        ' Gubun "04" names the gd04 table, matching the "gd04" passed to InwonCount and the
        ' ch_gubun '04' filter in Chquery.
        Me.CurrentRecord.Gubun = "04"

        ' Sets every gd_jinryochk of '1' back to '0' for the date; when Jakup is empty every
        ' gd_sebugubun is included.
        Try
            query = " UPDATE gd" & Me.CurrentRecord.Gubun & " SET "
            query += " gd_jinryochk = '0' "
            query = query & " WHERE gd_gubun = '" & SqlText(Me.CurrentRecord.Gubun) & "'   "

            If Jakup <> "" Then
                query = query & " AND gd_sebugubun = '" & SqlText(Jakup) & "' "
            End If

            query = query & " AND gd_ymd = '" & SqlText(Me.CurrentRecord.Ymd) & "'  "
            query += " AND gd_jinryochk = '1'  "

            My_EXECUTE(myCon, query, WSREC.DBDir)
        Catch ex As Exception
            ' A failed update exits before clientSetupRead and PatientInfoFormClose run.
            Call ErrLog2(query, True)
            Exit Sub
        End Try

        clientSetupRead("0002", "126")

        Call PatientInfoFormClose()

    End Sub

	''' <summary>
	''' "M" gives red text on peach for columns 1 to the last of sheet 0; any other value sets black
	''' text and leaves the background as it was.
	''' </summary>
	Private Sub ColorFont(ByVal Rowcnt As Integer, ByVal FColor As String)

		Dim UseColor As System.Drawing.Color

		If UCase(FColor) = "M" Then
			UseColor = System.Drawing.Color.FromArgb(192, 0, 0)
		Else
			UseColor = System.Drawing.Color.Black
		End If

		With Me.sprHis.Sheets(0)
			.Cells(Rowcnt, 1, Rowcnt, .ColumnCount - 1).ForeColor = UseColor
			If UseColor = System.Drawing.Color.FromArgb(192, 0, 0) Then
				.Cells(Rowcnt, 1, Rowcnt, .ColumnCount - 1).BackColor = System.Drawing.Color.FromArgb(255, 224, 192)
			End If
		End With

	End Sub

	''' <summary>
	''' Same colouring as ColorFont, but on sheet 1 of sprHis and starting from column 2.
	''' </summary>
	Private Sub ColorFont1(ByVal Rowcnt As Long, ByVal FColor As String)

		Dim UseColor As System.Drawing.Color

		If UCase(FColor) = "M" Then
			UseColor = System.Drawing.Color.FromArgb(192, 0, 0)
		Else
			UseColor = System.Drawing.Color.Black
		End If

		With Me.sprHis.Sheets(1)
			.Cells(Rowcnt, 2, Rowcnt, .ColumnCount - 1).ForeColor = UseColor
			If UseColor = System.Drawing.Color.FromArgb(192, 0, 0) Then
				.Cells(Rowcnt, 2, Rowcnt, .ColumnCount - 1).BackColor = System.Drawing.Color.FromArgb(255, 224, 192)
			End If
		End With

	End Sub
    ''' <summary>
    ''' Rebuilds sprProgressHistory as a grouped list of cc codes with gubun '05' for the current
    ''' SebuGubun or '00'. Each group gets a header row, and each code row stores its header's row
    ''' index in column 3.
    ''' </summary>
    Private Sub ConferCCLoad()

        Dim dTable As DataTable = Nothing
        Dim query As String = ""

        Dim Code As String
        Dim codeKey As String = ""
        Dim oldBunryu As String = ""

        Dim myName As String
        Dim CCRow As Long
        Dim CCRowBunryu As Long

        Dim KeyID As String

        With Me.sprProgressHistory.ActiveSheet
            If .RowCount > 0 Then
                .RemoveRows(0, .RowCount)
            End If
        End With

		' KeyID first serves as the cc_gubun filter, then is reused inside the loop for each row's
		' cc_code.
		KeyID = "05"

		Try
			query = " SELECT cc_bunryu, cc_code, cc_myung FROM cc "
			query = query & " WHERE cc_gubun = '" & KeyID & "' "
			query = query & " AND ( cc_jinchal = '00' OR cc_jinchal = '" & SqlText(Me.CurrentRecord.SebuGubun) & "' ) "
			query = query & " ORDER BY cc_bunryu, cc_code ASC "

			dTable = My_SELECT(myCon, query, WSREC.DBDir)
		Catch ex As Exception
			Call ErrLog2(query, True)
			Exit Sub
		End Try

		If dTable.Rows.Count = 0 Then
			dTable = Nothing
			Exit Sub
		End If

		Dim DRow As DataRow
		CCRow = -1

		With Me.sprProgressHistory.ActiveSheet

			For Each DRow In dTable.Rows
				Code = Trim(DRow("cc_bunryu") & "")

				KeyID = Trim(DRow("cc_code") & "")

				myName = Trim(DRow("cc_myung") & "")

				' A group with an empty cc_bunryu gets the fixed label; any other group gets its
				' name from ktNameSeek with "A5".
				If Trim(Code) = "" Then
					codeKey = "미등록"
				Else
					codeKey = ktNameSeek("A5", Code)
				End If

				' oldBunryu starts empty, so leading rows whose cc_bunryu is empty get no header,
				' and column 3 for them holds CCRowBunryu's initial 0.
				If Trim(oldBunryu) <> Trim(Code) Then
					CCRow = CCRow + 1
					' The sheet grows one row at a time, ahead of each write, so RowCount always
					' equals the rows written.
					.RowCount = CCRow + 1
					.AddSpanCell(CCRow, 1, 1, 2)
					.Cells(CCRow, 1).Value = codeKey
					oldBunryu = Trim(Code)
					CCRowBunryu = CCRow
				End If

				CCRow = CCRow + 1
				.RowCount = CCRow + 1
				.Cells(CCRow, 1).Value = Trim(KeyID)
				.Cells(CCRow, 2).Value = Trim(myName)

				.Cells(CCRow, 3).Value = CCRowBunryu

				' Each code row is resized to fit its content, so long names wrap instead of being
				' clipped.
				.SetRowHeight(CCRow, .GetPreferredRowHeight(CCRow))
			Next
		End With

        dTable = Nothing
    End Sub
#End Region

End Class
