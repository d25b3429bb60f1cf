' Nested helpers for the frmhEMRChimGu form. ChkUpdateWorker builds UPDATE statements against
' tables named by month, escapes each text value through MySqlHelper, and runs them with
' My_EXECUTE. Its Owner must be set before UpdateChCheck, which reads the owner's current user.
' The click-context classes chain a sheet, the clicked cell's event args and a chart number, so
' that SetChartRowsEnabled can set the column-1 value for rows of one chart below the clicked row.
Imports FarPoint.Win.Spread
Imports cspModCommon.modCommon
Imports MySql.Data.MySqlClient

Partial Public Class frmhEMRChimGu
    Inherits DevComponents.DotNetBar.OfficeForm

    Partial Friend NotInheritable Class ChkUpdateWorker
        Public CommandText As String
        Public Owner As frmhEMRChimGu

        ''' <summary>
        ''' Turns Nothing into an empty string and otherwise escapes quotes and backslashes, so the
        ''' value can sit inside a single-quoted SQL literal.
        ''' </summary>
        Private Shared Function SqlText(value As String) As String
            If value Is Nothing Then Return ""
            Return MySqlHelper.EscapeString(value)
        End Function

        Friend Sub UpdateJyCheck(gschk As String, chRecord As modEMRChimGu.chimguRecord, jyAutoStr As String)
            ' The table suffix is the first six characters of the record date, so a yyyyMMdd Date
            ' targets the jy table for its yyyyMM month.
            CommandText = " UPDATE jy" & Mid(chRecord.Date, 1, 6) & " SET "
            CommandText &= " jy_gschk =  '" & SqlText(gschk) & "' "
            ' jyAutoStr goes into the IN list as given, so callers must pass a comma-separated
            ' list such as 12,15,20. An empty string leaves IN (), which MySQL rejects as a syntax
            ' error.
            CommandText &= " WHERE jy_auto IN (" & jyAutoStr & ") "
            CommandText &= " AND jy_saup = '" & SqlText(chRecord.Saup) & "' "
            CommandText &= " AND jy_weibgu = '" & SqlText(chRecord.ChargeType) & "' "
            CommandText &= " AND jy_chart = '" & SqlText(chRecord.Chart) & "' "
            CommandText &= " AND jy_yuhyung = '" & SqlText(chRecord.InsuranceType) & "' "
            CommandText &= " AND jy_jinchal = '" & SqlText(chRecord.Jinchal) & "' "
            CommandText &= " AND jy_ymd = '" & SqlText(chRecord.Date) & "'"
            ' Rows whose jy_dc is '1' are excluded from the update.
            CommandText &= " AND jy_dc <> '1' "
            ' The third argument joins WSREC.MisDir with the record's Saup, whereas UpdateChCheck
            ' passes WSREC.DBDir.
            My_EXECUTE(myCon, CommandText, WSREC.MisDir & chRecord.Saup)

            ' The ji table is also updated, but only when Setup204 is Y in either case and
            ' ChargeType trims to "1". VB's And evaluates both operands here.
            If UCase(WSREC.Setup204) = "Y" And Trim(chRecord.ChargeType) = "1" Then
                CommandText = " UPDATE ji" & Mid(chRecord.Date, 1, 6) & " SET "
                CommandText &= " jy_gschk =  '" & SqlText(gschk) & "' "
                ' ji rows are matched on jy_oauto instead of jy_auto. Every other filter is the
                ' same as in the jy update.
                CommandText &= " WHERE jy_oauto IN (" & jyAutoStr & ") "
                CommandText &= " AND jy_saup = '" & SqlText(chRecord.Saup) & "' "
                CommandText &= " AND jy_weibgu = '" & SqlText(chRecord.ChargeType) & "' "
                CommandText &= " AND jy_chart = '" & SqlText(chRecord.Chart) & "' "
                CommandText &= " AND jy_yuhyung = '" & SqlText(chRecord.InsuranceType) & "' "
                CommandText &= " AND jy_jinchal = '" & SqlText(chRecord.Jinchal) & "' "
                CommandText &= " AND jy_ymd = '" & SqlText(chRecord.Date) & "'"
                CommandText &= " AND jy_dc <> '1' "
                My_EXECUTE(myCon, CommandText, WSREC.MisDir & chRecord.Saup)
            End If
        End Sub

        Friend Sub UpdateChCheck(chchk As String, chRecord As modEMRChimGu.chimguRecord, chAutoStr As String)
            CommandText = " UPDATE hch" & Mid(chRecord.Date, 1, 6) & " SET "
            ' When chchk is "1", the statement also sets ch_joje to '1'. For any other value,
            ' ch_joje keeps its stored value.
            If chchk = "1" Then
                CommandText &= " ch_joje = '1', "
            End If
            CommandText &= " ch_chk = '" & SqlText(chchk) & "' , "
            ' ch_etc2 receives the server's current time as a fourteen-digit yyyyMMddHHmmss
            ' string.
            CommandText &= " ch_etc2 = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
            ' These five columns are reset to empty or '0' on every call, whatever chchk is.
            CommandText &= " ch_submyung = '' ,"
            CommandText &= " ch_sutakchk = '' ,"
            CommandText &= " ch_jungsang = '0' ,"
            CommandText &= " ch_values = '0' ,"
            CommandText &= " ch_savechk = '' ,"
            ' Owner must already be assigned, because the operator id is read from its
            ' CurrentUser.
            CommandText &= " ch_opuser = '" & SqlText(Owner.CurrentUser.ID) & "' "
            CommandText &= " WHERE ch_saup = '" & SqlText(chRecord.Saup) & "'"
            CommandText &= " AND ch_weibgu = '" & SqlText(chRecord.ChargeType) & "'"
            CommandText &= " AND ch_chart = '" & SqlText(chRecord.Chart) & "'"
            CommandText &= " AND ch_yuhyung = '" & SqlText(chRecord.InsuranceType) & "'"
            CommandText &= " AND ch_jinchal = '" & SqlText(chRecord.Jinchal) & "'"
            ' Only rows with ch_gubun '04' are updated, in addition to the record-based filters
            ' and the chAutoStr id list.
            CommandText &= " AND ch_gubun = '04'"
            CommandText &= " AND ch_sebugubun = '" & SqlText(chRecord.SebuGubun) & "'"
            CommandText &= " AND ch_ymd = '" & SqlText(chRecord.Date) & "'"
            CommandText &= " AND ch_auto IN (" & chAutoStr & ") "
            My_EXECUTE(myCon, CommandText, WSREC.DBDir)
        End Sub
    End Class

    ''' <summary>
    ''' Holds the CellClickEventArgs of a spread click. The copy constructor shares the same args
    ''' object, and passing Nothing leaves ClickArgs as Nothing.
    ''' </summary>
    Friend NotInheritable Class ClickArgsHolder
        Public ClickArgs As CellClickEventArgs

        Public Sub New(other As ClickArgsHolder)
            If other IsNot Nothing Then
                ClickArgs = other.ClickArgs
            End If
        End Sub
    End Class

    Friend NotInheritable Class SheetClickContext
        Public Sheet As SheetView
        Public ClickHolder As ClickArgsHolder

        ''' <summary>
        ''' The copy constructor copies only Sheet. ClickHolder stays Nothing and must be assigned
        ''' before SetChartRowsEnabled runs.
        ''' </summary>
        Public Sub New(other As SheetClickContext)
            If other IsNot Nothing Then
                Sheet = other.Sheet
            End If
        End Sub
    End Class

    Friend NotInheritable Class GroupClickContext
        Public ChartNo As String
        Public SheetContext As SheetClickContext

        ''' <summary>
        ''' The copy constructor copies only ChartNo. SheetContext must be assigned separately
        ''' before SetChartRowsEnabled runs.
        ''' </summary>
        Public Sub New(other As GroupClickContext)
            If other IsNot Nothing Then
                ChartNo = other.ChartNo
            End If
        End Sub

        ''' <summary>
        ''' Scans rows from the one after the clicked row and stops at the first row whose column-1
        ''' Tag is not a chimguRecord, so only the contiguous tagged block is visited. For example,
        ''' a click on row 3 with rows 4 to 6 tagged and row 7 untagged scans rows 4 to 6.
        ''' </summary>
        Friend Sub SetChartRowsEnabled(Enabled As Boolean)
            For row As Integer = SheetContext.ClickHolder.ClickArgs.Row + 1 To SheetContext.Sheet.RowCount - 1
                If Not TypeOf SheetContext.Sheet.Cells(row, 1).Tag Is modEMRChimGu.chimguRecord Then
                    Exit For
                End If
                Dim record As modEMRChimGu.chimguRecord = CType(SheetContext.Sheet.Cells(row, 1).Tag, modEMRChimGu.chimguRecord)
                ' Rows of other charts inside the block keep their value but do not end the loop.
                ' Only matching rows get Enabled written to column 1.
                If record.Chart = ChartNo Then
                    SheetContext.Sheet.Cells(row, 1).Value = Enabled
                End If
            Next
        End Sub
    End Class

End Class
