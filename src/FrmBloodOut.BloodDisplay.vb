' Loads one patient visit's blood-issue rows into the sprBloodOut grid and lets the user cancel or
' edit them. BloodDisp reads bloodout rows by a key prefix and fills each row. For rows that have
' a barcode, it also pulls unit details from bloodin. BloodOutCancel clears one row, then resets
' the matching bloodin and bloodout records. BloodDelete runs that cancel over every row after a
' single confirmation, and BloodOutModify opens FrmBloodTest for one row. These routines share the
' grid's column layout: column 4 holds the barcode, column 14 the issue time and column 20 the
' bo_auto number.
Imports System.Windows.Forms
Imports ComPublic
Imports FarPoint.Win.Spread
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread
Imports cspModComRecord.modComRecord
Imports cspModels
Imports System
Imports System.Data
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Threading
Imports Microsoft.Win32
Imports System.Windows.Forms.DataGridView
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar

Partial Public Class FrmBloodOut
    Inherits DevComponents.DotNetBar.OfficeForm

    Public WithEvents sprBloodOut As FarPoint.Win.Spread.FpSpread

    ''' <summary>
    ''' Sets up the form in a fixed order: today's date goes into the picker before Makecal builds
    ''' the calendar from it, and combos and blood types load before ListRead fills the list.
    ''' </summary>
    Private Sub FrmBloodOut_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SpreadSetCursor(Me)
        ' Formatting Now as a date string and converting it back drops the time part, so the
        ' picker holds today at midnight.
        dtpTDBDate.Value = CDate(Format(Now, "yyyy-MM-dd"))
        Text = "혈액관리【 " + LUsrR.ID + "】"
        BloodChk = True
        Makecal(sprCal, dtpTDBDate, "", CalendarDays)
        ComboSet()
        ' Only sets the timer's interval to 5000 ms; nothing here starts the timer.
        tmrLab.Interval = 5000
        BloodTypeLoad(sprBloodList)
        sTabBloodOut.SelectedTabIndex = 0
        ListRead()
    End Sub

    ''' <summary>
    ''' Doubles backslashes and single quotes so the value can sit inside a quoted SQL literal; for
    ''' example O'Neil becomes O''Neil.
    ''' </summary>
    Private Shared Function SqlText(ByVal Value As String) As String
        Return Replace(Replace(Value, "\", "\\"), "'", "''")
    End Function
    
    ''' <summary>
    ''' Resets the patient key, the input fields, the grid and the calendar, then reloads the list
    ''' so it matches the cleared state.
    ''' </summary>
    Private Sub BloodClear()
        BoGKeyClear(GKey)
        BoInjukClear(Me)
        With sprBloodOut.ActiveSheet
            If .RowCount > 0 Then
                .RemoveRows(0, .RowCount)
            End If
            .RowCount = 0
        End With
        CalClear()
        ListRead()
    End Sub
    
    ''' <summary>
    ''' Asks for confirmation once, then passes NoMessage True so each row cancels without its own
    ''' prompt; rows with no barcode or a zero bo_auto return early inside BloodOutCancel.
    ''' </summary>
    Private Sub BloodDelete(ByVal BKey As modBlood.BoGdKey)
        Dim i As Integer

        If Msg(BKey.Suname & "님의 " & vbFormat(BKey.Ymd, "0000년 00월 00일") & "의 전체 혈액출고내용을 취소하시겠습니까?", MessageBoxButtons.YesNo, 2, "") = DialogResult.No Then Exit Sub

        With sprBloodOut.ActiveSheet
            For i = 0 To .RowCount - 1
                BloodOutCancel(i, True)
            Next
        End With
    End Sub
    
    Private Sub BloodDisp(ByVal BKey As modBlood.BoGdKey)
        Dim SQL As String = ""
        Dim Dt As DataTable = Nothing
        Dim DtBarno As DataTable = Nothing
        Dim r As Integer
        Dim Bi_Type As String = ""
        Dim Bi_Abotype As String
        Dim sBarno As String
        Dim sYscode As String
        Dim sMyung As String
        Dim nChul As Integer
        Dim Bo_outymd As String
        Dim sG_Etc1 As String
        Dim sG_Bo_Accepter As String
        Dim sBo_Tester As String
        Dim sBi_unit As String
        Dim sBi_danwi As String
        Dim sBi_inymd As String
        Dim sBi_validymd As String
        Dim sBi_testymd As String
        Dim Bo_Key As String
        Dim Bo_Dup As Integer
        Dim Bo_jrauto As Double
        Dim Bo_jyauto As Double
        Dim Bo_auto As Double

        Dim BKeyYmd As String = ""
        
        ' Clearing the grid first means an empty query result leaves an empty grid rather than the
        ' previous patient's rows.
        sprBloodOut.Sheets(0).RowCount = 0

        ' Joins six trimmed key fields with commas. The LIKE with a trailing % then matches every
        ' bo_key that begins with this prefix, which gives all issue rows for that visit and date.
        BKeyYmd = Trim(BKey.Saup) & "," & Trim(BKey.Weibgu) & "," & Trim(BKey.Chart) & "," & Trim(BKey.Yuhyung) & "," & Trim(BKey.Jinchal) & "," & Trim(BKey.Ymd)
        SQL = " SELECT * FROM bloodout "
        SQL = SQL & " WHERE bo_key LIKE '" & SqlText(BKeyYmd) & "%' "
        ' Rows with bo_dc equal to '1' are left out of the display.
        SQL = SQL & " AND bo_dc <> '1' "
        SQL = SQL & " ORDER BY bo_key ASC "
        Dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        ' On no match, the routine also skips the ABO combo update and ComboTester.
        If Dt.Rows.Count = 0 Then
            Dt = Nothing
            Exit Sub
        End If
        With sprBloodOut.ActiveSheet
            .RowCount = Dt.Rows.Count

            ' The ABO/Rh combo takes its value from the first row only, which is the lowest bo_key
            ' because of the ORDER BY.
            cmbABORhTyping.Text = Trim(Dt.Rows(0).Item("bo_abotype") & "")

            For Each Dw As DataRow In Dt.Rows
                Bi_Type = ""
                Bo_auto = CDbl(Dw.Item("bo_auto"))
                Bo_jrauto = CDbl(Dw.Item("bo_jrauto"))
                Bo_jyauto = CDbl(Dw.Item("bo_jyauto"))

                Bo_Key = Trim(Dw.Item("bo_key") & "")
                Bo_Dup = CInt(Dw.Item("bo_dup"))
                sYscode = Trim(Dw.Item("bo_yscode") & "")
                sMyung = Trim(Dw.Item("bo_myung") & "")
                nChul = CInt(Trim(Dw.Item("bo_chk") & ""))
                Bo_outymd = Trim(Dw.Item("bo_outymd") & "")
                sBarno = Trim(Dw.Item("bo_barno") & "")
                sG_Bo_Accepter = Trim(Dw.Item("bo_accepter") & "")
                Bi_Abotype = Trim(Dw.Item("bo_abotype") & "")
                sBo_Tester = Trim(Dw.Item("bo_tester") & "")
                sG_Etc1 = Trim(Dw.Item("bo_etc1") & "")
                ' A bo_etc2 of "1" shows ONCALL in red; any other value, including blank, shows
                ' STAT in blue.
                Dim Bo_Opdate As String = Trim(Dw.Item("bo_etc2") & "")


                If Trim(nChul) = "1" Then
                    .Cells(r, 0).Value = True
                Else
                    .Cells(r, 0).Value = False
                End If

                .Cells(r, 1).Value = Trim(sYscode)
                .Cells(r, 2).Value = Trim(sMyung)
                If Trim(Bo_Opdate) = "1" Then
                    .Cells(r, 3).Value = "ONCALL"
                    .Cells(r, 3).ForeColor = Color.Red
                Else
                    .Cells(r, 3).Value = "STAT"
                    .Cells(r, 3).ForeColor = Color.Blue
                End If
                .Cells(r, 4).Value = Trim(sBarno)
                .Cells(r, 5).Value = Trim(sBo_Tester)
                .Cells(r, 6).Value = Trim(sG_Etc1)
                .Cells(r, 7).Value = Trim(sG_Bo_Accepter)
                .Cells(r, 8).Value = Trim(Bi_Abotype)

                ' A row with a barcode gets its unit, unit type and dates from bloodin in columns
                ' 9–13, and these cells stay blank if bloodin has no match. A row without a
                ' barcode instead goes to ComboBloodID with its code and row index.
                If Trim(sBarno) <> "" Then
                    .Cells(r, 4).Value = Trim(sBarno)
                    SQL = " SELECT bi_type, bi_unit, bi_danwi, bi_inymd, bi_validymd, bi_testymd FROM bloodin "
                    SQL = SQL & " WHERE bi_barno = '" & SqlText(sBarno) & "' "
                    DtBarno = My_SELECT(myCon, SQL, WSREC.DBDir)
                    If DtBarno.Rows.Count = 0 Then
                        DtBarno = Nothing
                    Else
                    Bi_Type = Trim(DtBarno.Rows(0).Item("bi_type") & "")
                    sBi_unit = Trim(DtBarno.Rows(0).Item("bi_unit") & "")
                    sBi_danwi = Trim(DtBarno.Rows(0).Item("bi_danwi") & "")
                    sBi_inymd = Trim(DtBarno.Rows(0).Item("bi_inymd") & "")
                    sBi_validymd = Trim(DtBarno.Rows(0).Item("bi_validymd") & "")
                    sBi_testymd = Trim(DtBarno.Rows(0).Item("bi_testymd") & "")
                    DtBarno = Nothing
                    .Cells(r, 9).Value = Trim(sBi_unit)
                    .Cells(r, 10).Value = Trim(sBi_danwi)
                    ' vbFormat applies a digit mask, so a 14-digit stamp gets dashes and colons,
                    ' and the valid date uses only the 8-digit date mask.
                    .Cells(r, 11).Value = vbFormat(sBi_inymd, "0000-00-00 00:00:00")
                    .Cells(r, 12).Value = vbFormat(sBi_validymd, "0000-00-00")
                    .Cells(r, 13).Value = vbFormat(sBi_testymd, "0000-00-00 00:00:00")
                    End If
                Else
                    ComboBloodID(sYscode, r)
                End If

                ' An 8-character issue value is shown as a date only; any other length uses the
                ' date-time mask.
                .Cells(r, 14).Value = If(Bo_outymd.Length = 8, vbFormat(Bo_outymd, "0000-00-00"), vbFormat(Bo_outymd, "0000-00-00 00:00:00"))
                .Cells(r, 15).Value = Trim(Bi_Type)
                ' Columns 16–20 carry the record's key, dup number and auto numbers.
                ' BloodOutCancel reads column 20 to find the bloodout row to reset.
                .Cells(r, 16).Value = Trim(Bo_Key)
                .Cells(r, 17).Value = Bo_Dup
                .Cells(r, 18).Value = Bo_jrauto
                .Cells(r, 19).Value = Bo_jyauto
                .Cells(r, 20).Value = Bo_auto

                r = r + 1
            Next
            ' Shrinks the row count to the last row holding data.
            .RowCount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
        End With
        Dt = Nothing

        ComboTester()
    End Sub
    
    Private Sub BloodOutCancel(ByVal Row As Integer, Optional ByVal NoMessage As Boolean = False)
        Dim SQL As String = ""
        Dim sBarno As String
        Dim nBo_Auto As Double
        
        If NoMessage = False Then
            If Msg("혈액취소 하시겠습니까?", MessageBoxButtons.YesNo, 2, "") = DialogResult.No Then Exit Sub
        End If
        
        With sprBloodOut.ActiveSheet
            ' Only the first 15 characters of column 4 are used as the barcode; a blank barcode
            ' means there is nothing to cancel.
            sBarno = Strings.Left(.GetText(Row, 4), 15)
            If Trim(sBarno) = "" Then Exit Sub
            .Cells(Row, 4).Value = ""
            .Cells(Row, 5).Value = ""
            .Cells(Row, 6).Value = ""
            .Cells(Row, 7).Value = ""
            .Cells(Row, 8).Value = ""
            .Cells(Row, 9).Value = ""
            .Cells(Row, 10).Value = ""
            .Cells(Row, 11).Value = ""
            .Cells(Row, 12).Value = ""
            .Cells(Row, 13).Value = ""
            ' Columns 4–15 are cleared on screen before bo_auto is checked, so a row with no
            ' bo_auto loses its display but keeps its database records.
            .Cells(Row, 14).Value = ""
            .Cells(Row, 15).Value = ""
            
            nBo_Auto = 0
            If IsNumeric(.GetText(Row, 20)) Then nBo_Auto = CDbl(.GetText(Row, 20))
            ' A non-numeric or zero column 20 ends here: the checkbox stays as it was and neither
            ' table is updated.
            If nBo_Auto = 0 Then Exit Sub
            .Cells(Row, 0).Value = False
        End With

        Try
            ' bloodin is reset first, and a failure is logged and stops the routine, so bloodout
            ' is not touched when the unit could not be released. The bloodin fields are set to a
            ' single space, while the bloodout fields below are set to empty strings.
            SQL = " UPDATE bloodin SET "
            SQL = SQL & " bi_outymd = ' ', "
            SQL = SQL & " bi_etc1 = ' ', "
            SQL = SQL & " bi_testymd = ' ', "
            SQL = SQL & " bi_tester = ' ', "
            SQL = SQL & " bi_used = '0' "
            SQL = SQL & " WHERE bi_barno = '" & SqlText(sBarno) & "' "
            Call My_EXECUTE(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            Exit Sub
        End Try

        Try
            ' The bloodout row is matched by its numeric bo_auto. A failure here is only logged,
            ' so bloodin may already be reset by then.
            SQL = " UPDATE bloodout SET "
            SQL = SQL & " bo_chk = '0', "
            SQL = SQL & " bo_outymd = '', "
            SQL = SQL & " bo_barno = '', "
            SQL = SQL & " bo_abotype = '', "
            SQL = SQL & " bo_tester = '', "
            SQL = SQL & " bo_accepter = '', "
            SQL = SQL & " bo_etc1 = '', "
            SQL = SQL & " bo_opdate = '', "
            SQL = SQL & " bo_opuser = '' "
            SQL = SQL & " WHERE bo_auto = " & nBo_Auto & " "
            Call My_EXECUTE(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
        End Try
    End Sub
    
    ''' <summary>
    ''' Opens FrmBloodTest for one row that has a barcode; this form is passed to it through mForm.
    ''' </summary>
    Private Sub BloodOutModify(ByVal Row As Integer)
        Dim Fm As New FrmBloodTest
        Dim Barno As String
        Dim Outymd As String
        Dim Accepter As String

        With sprBloodOut.ActiveSheet
            Barno = Trim(Strings.Left(Trim(.GetText(Row, 4)), 15))
            If Trim(Barno) = "" Then Exit Sub
            Accepter = Trim(.GetText(Row, 7))
            ' Removing dashes, colons and spaces leaves plain digits (yyyyMMddHHmmss or yyyyMMdd),
            ' so fixed positions can be sliced below.
            Outymd = Replace(Replace(Replace(.GetText(Row, 14), "-", ""), ":", ""), " ", "")
        End With

        With Fm
            ' TestOk is reset to False before the dialog opens.
            TestOk = False
            .lblBloodID.Text = Barno
            .lblRow.Text = Row
            ' For an 8-digit date-only value, Mid past the end returns empty strings, so the hour,
            ' minute and second boxes open blank.
            .txtOutYy.Text = Strings.Left(Outymd, 4)
            .txtOutMm.Text = Mid(Outymd, 5, 2)
            .txtOutDd.Text = Mid(Outymd, 7, 2)
            .txtOutHh.Text = Mid(Outymd, 9, 2)
            .txtOutMin.Text = Mid(Outymd, 11, 2)
            .txtOutSs.Text = Mid(Outymd, 13, 2)
            .txtAccepter.Text = Accepter
            .mForm = Me
            .ShowDialog()
        End With
    End Sub

End Class
