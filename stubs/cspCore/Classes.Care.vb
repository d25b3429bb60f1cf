' Stands in for the maker's shared library cspModCommon: helper classes of the care screens (the
' messages to the computers of a ward or a doctor's room, table me; the check state of a visit
' from its order lines; the latest scores of the fixed assessment forms, as written with the EMR
' record writer into table emrrecord; the '1'/'0' flag text; the arguments of a history search).
' Written from the callers in src/.
Imports System.Text.RegularExpressions

Namespace cspModCommon

    ''' <summary>A message to other computers: each one gets a row of table me (me_susin = its name, me_chk '0'),
    ''' which the messenger of that computer shows. Computers are chosen by computer_bigo of table computer:
    ''' "11" + ward for a ward, "06" + doctor code for a doctor's room.</summary>
    Public Class MeMessageManager
        Private ReadOnly _ymd As String
        Private ReadOnly _content As String
        Private ReadOnly _names As New List(Of String)

        Public Sub New(ByVal ymd As String, ByVal content As String)
            _ymd = If(ymd, "")
            _content = If(content, "")
        End Sub

        ''' <summary>The computers of the ward of room (bed code) <paramref name="byungsil"/> (its first character).</summary>
        Public Sub AddComputerNamesOfWard(ByVal byungsil As String)
            Dim ward = Left(Trim(If(byungsil, "")), 1)
            If ward = "" Then Return
            AddNames("SELECT computer_name FROM computer WHERE LEFT(computer_bigo, 2) = '11' AND (MID(computer_bigo, 3, 2) = @p0 " &
                     "OR MID(computer_bigo, 5, 2) = @p0 OR MID(computer_bigo, 7, 2) = @p0)", ward)
        End Sub

        ''' <summary>The computers of the room of doctor <paramref name="jinchal"/>.</summary>
        Public Sub AddComputerNamesOfJinchal(ByVal jinchal As String)
            Dim j = Trim(If(jinchal, ""))
            If j = "" Then Return
            AddNames("SELECT computer_name FROM computer WHERE LEFT(computer_bigo, 2) = '06' AND MID(computer_bigo, 3, 2) = @p0", j)
        End Sub

        Private Sub AddNames(sql As String, key As String)
            Try
                For Each r As DataRow In SelectP(sql, WSREC.DBDir, key).Rows
                    Dim n = TrimStr(r(0))
                    If n <> "" AndAlso Not _names.Contains(n, StringComparer.OrdinalIgnoreCase) Then _names.Add(n)
                Next
            Catch ex As Exception
                ErrLog2("MeMessageManager: " & ex.Message)
            End Try
        End Sub

        ''' <summary>Writes the message for every added computer except this one; returns how many were written.</summary>
        Public Function SendMessage() As Integer
            Dim sent = 0
            If COMNAME = "" Then ComNameSeek()
            For Each n In _names
                If String.Equals(n, COMNAME, StringComparison.OrdinalIgnoreCase) Then Continue For
                Try
                    ExecuteP("INSERT INTO me (me_ymd, me_songsin, me_susin, me_time, me_neyong, me_chk) VALUES (@p0, @p1, @p2, @p3, @p4, '0')",
                             WSREC.DBDir, _ymd, COMNAME, n, Date.Now.ToString("HH:mm:ss") & " " & Environment.TickCount, _content)
                    sent += 1
                Catch ex As Exception
                    ErrLog2("MeMessageManager.SendMessage: " & ex.Message)
                End Try
            Next
            Return sent
        End Function
    End Class

    ''' <summary>Check state of visits.</summary>
    Public NotInheritable Class clsGallevel
        ''' <summary>Sets gd_chk/gd_okchk of the visits of table gd<paramref name="gubun"/> with this key from their live
        ''' order lines of kind <paramref name="gubun"/> (ch of the month): gd_okchk '2' all checked, '1' some, '0' none;
        ''' gd_chk '1' when any is checked. <paramref name="stampTime"/> also writes gd_cymd/gd_ctime; with
        ''' <paramref name="showMsg"/> a failure is told to the user. False when a visit could not be updated.</summary>
        Public Shared Function GdChkUpdate(ByVal gubun As String, ByVal saup As String, ByVal chart As String, ByVal weibgu As String,
                                           ByVal yuhyung As String, ByVal jinchal As String, ByVal ymd As String,
                                           Optional ByVal stampTime As Boolean = False, Optional ByVal showMsg As Boolean = False) As Boolean
            Dim g = Right("00" & Trim(If(gubun, "")), 2)
            Dim d = Left(NumFormat(Trim(If(ymd, ""))), 8)
            Dim chTbl = "ch" & Left(d, 6)
            Try
                If d.Length <> 8 OrElse Not TableExists(WSREC.DBDir, "gd" & g) Then Return False
                Dim gds = SelectP($"SELECT gd_auto FROM gd{g} WHERE gd_saup = @p0 AND gd_chart = @p1 AND gd_weibgu = @p2 AND gd_yuhyung = @p3 " &
                                  "AND gd_jinchal = @p4 AND gd_ymd = @p5 AND gd_dc <> '1'", WSREC.DBDir,
                                  Trim(If(saup, "")), Trim(If(chart, "")), Trim(If(weibgu, "")), Trim(If(yuhyung, "")), Trim(If(jinchal, "")), d)
                If Not TableExists(WSREC.DBDir, chTbl) Then Return True ' no order lines that month: nothing to count
                For Each r As DataRow In gds.Rows
                    Dim gdAuto = r("gd_auto")
                    Dim total = 0, checked = 0
                    Dim c = SelectP($"SELECT COUNT(*), COALESCE(SUM(ch_chk = '1'), 0) FROM {chTbl} WHERE ch_gdauto = @p0 AND ch_gubun = @p1 AND ch_dc <> '1'",
                                    WSREC.DBDir, gdAuto, g)
                    total = CInt(Val(TrimStr(c.Rows(0)(0))))
                    checked = CInt(Val(TrimStr(c.Rows(0)(1))))
                    Dim okChk = If(checked = 0, "0", If(checked = total, "2", "1"))
                    Dim chk = If(checked > 0, "1", "0")
                    If stampTime Then
                        ExecuteP($"UPDATE gd{g} SET gd_chk = @p0, gd_okchk = @p1, gd_cymd = @p2, gd_ctime = @p3 WHERE gd_auto = @p4", WSREC.DBDir,
                                 chk, okChk, Date.Now.ToString("yyyyMMdd"), Date.Now.ToString("HHmmss"), gdAuto)
                    Else
                        ExecuteP($"UPDATE gd{g} SET gd_chk = @p0, gd_okchk = @p1 WHERE gd_auto = @p2", WSREC.DBDir, chk, okChk, gdAuto)
                    End If
                Next
                Return True
            Catch ex As Exception
                ErrLog2("GdChkUpdate: " & ex.Message)
                If showMsg Then Msg("접수 상태를 갱신하지 못했습니다." & vbCrLf & ex.Message, MessageBoxButtons.OK, 3, "")
                Return False
            End Try
        End Function
    End Class

    ''' <summary>The fixed assessment forms (낙상, 욕창, 통증, MMSE, GDS, CDR ...): the latest record written for a
    ''' form whose name contains the asked name; its score is the first number of the record text.</summary>
    Public NotInheritable Class clsFixedForm
        ''' <summary>The live records (er_chart, er_ymd, er_formname, er_text, er_indate) of <paramref name="charts"/>
        ''' written up to <paramref name="ymd"/>, newest first.</summary>
        Public Shared Function GetDatatable_FixedForm(ByVal ymd As String, ByVal charts As String()) As DataTable
            Dim list = If(charts, New String() {}).Select(Function(c) Trim(If(c, ""))).Where(Function(c) c <> "").Distinct().ToArray()
            Dim d = Left(NumFormat(Trim(If(ymd, ""))), 8)
            If d = "" Then d = Date.Today.ToString("yyyyMMdd")
            Try
                If list.Length > 0 Then
                    Dim names = String.Join(", ", Enumerable.Range(1, list.Length).Select(Function(i) "@p" & i))
                    Dim values As New List(Of Object) From {d}
                    values.AddRange(list)
                    Return SelectP("SELECT er_chart, er_ymd, er_formname, er_text, er_indate FROM emrrecord WHERE er_ymd <= @p0 " &
                                   $"AND er_chart IN ({names}) AND (er_dc IS NULL OR er_dc <> '1') ORDER BY er_chart, er_ymd DESC, er_indate DESC",
                                   WSREC.DBDir, values.ToArray())
                End If
            Catch ex As Exception
                ErrLog2("GetDatatable_FixedForm: " & ex.Message)
            End Try
            Dim empty As New DataTable()
            For Each c In {"er_chart", "er_ymd", "er_formname", "er_text", "er_indate"}
                empty.Columns.Add(c, GetType(String))
            Next
            Return empty
        End Function

        ''' <summary>From <paramref name="table"/> (GetDatatable_FixedForm), the latest record of <paramref name="formName"/>
        ''' for <paramref name="chart"/> up to <paramref name="ymd"/>: its score, date, age in days and the text to show
        ''' ("score (yyyy-MM-dd)"). The colour is black for a record of the stay from <paramref name="ibymd"/>, gray for
        ''' an older one. Without a record: 0, Date.MinValue, 0, "" and black.</summary>
        Public Shared Sub GetData_FixedForm(ByVal table As DataTable, ByVal formName As String, ByVal chart As String, ByVal ymd As String,
                                            ByVal ibymd As String, ByRef foreColor As Color, ByRef score As Double, ByRef writeDate As Date,
                                            ByRef elapsedDays As Integer, ByRef valueText As String)
            foreColor = Color.Black
            score = 0
            writeDate = Date.MinValue
            elapsedDays = 0
            valueText = ""
            If table Is Nothing OrElse Trim(If(formName, "")) = "" Then Return
            Dim d = Left(NumFormat(Trim(If(ymd, ""))), 8)
            If d = "" Then d = Date.Today.ToString("yyyyMMdd")
            Dim row = table.Rows.Cast(Of DataRow)().
                Where(Function(r) TrimStr(r("er_chart")) = Trim(If(chart, "")) AndAlso TrimStr(r("er_ymd")) <= d AndAlso
                                  TrimStr(r("er_formname")).IndexOf(Trim(formName), StringComparison.OrdinalIgnoreCase) >= 0).
                OrderByDescending(Function(r) TrimStr(r("er_ymd"))).ThenByDescending(Function(r) TrimStr(r("er_indate"))).FirstOrDefault()
            If row Is Nothing Then Return
            Dim ry = TrimStr(row("er_ymd"))
            Dim m = Regex.Match(TrimStr(row("er_text")), "-?\d+(\.\d+)?")
            score = If(m.Success, Val(m.Value), 0)
            Dim wd As Date
            If Date.TryParseExact(ry, "yyyyMMdd", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, wd) Then
                writeDate = wd
                Dim td As Date
                If Date.TryParseExact(d, "yyyyMMdd", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, td) Then
                    elapsedDays = CInt((td - wd).TotalDays)
                End If
            End If
            valueText = $"{If(m.Success, m.Value, "")} ({If(writeDate = Date.MinValue, ry, writeDate.ToString("yyyy-MM-dd"))})".Trim()
            Dim ib = Left(NumFormat(Trim(If(ibymd, ""))), 8)
            If ib <> "" AndAlso ry < ib Then foreColor = Color.Gray
        End Sub
    End Class

    ''' <summary>Flag texts of the order tables.</summary>
    Public NotInheritable Class W
        ''' <summary>"1" for True, "0" for False.</summary>
        Public Shared Function FIEnable(ByVal value As Boolean) As String
            Return If(value, "1", "0")
        End Function
    End Class

    ''' <summary>The arguments of a history search (mSearch): the date to search from.</summary>
    Public Class ComPublicMSearchArgs
        Public Property Ymd As String = ""
    End Class

End Namespace
