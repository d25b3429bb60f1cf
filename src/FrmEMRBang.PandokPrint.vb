' Looks up doctor, department and patient details for the chart form, resets and sets the daily
' treatment-check flag, fills the subdivision combo, and drives printing of the Neyong item rows.
' Every query is built by concatenating values passed through EscapeSqlValue and is run on the
' shared myCon connection through My_SELECT or My_EXECUTE. On a failed query the SQL is handed to
' ErrLog2 and the method returns early with an empty or default result. pDoc_PrintPage picks a
' print routine from the third character of WSREC.XrayPrt, and PandokPrint splits Neyong into
' 14-row pages for BangPrint.
Option Strict Off
Option Explicit On

Imports DevExpress.Utils.About
Imports DevExpress.XtraEditors.Controls
Imports System.Drawing.Printing
Imports CefSharp
Imports VB = Microsoft.VisualBasic
Imports cspModCommon.modCommon
Imports cspVarSetup
Imports Newtonsoft.Json
Imports MySql.Data.MySqlClient
Imports CefSharp.WinForms
Imports GrapeCity.Spreadsheet
Imports GrapeCity.Win.PluginInputMan.Spread.Model
Imports cspControls

Partial Public Class FrmEMRBang
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' MySqlHelper.EscapeString escapes quotes and backslashes so the value can sit inside a
    ''' single-quoted SQL literal; Nothing becomes an empty string so the concatenation does not
    ''' fail.
    ''' </summary>
    Private Function EscapeSqlValue(ByVal Value As String) As String
        If Value Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(Value)
    End Function

    Private Sub injukSearch()
        Dim Com As Object
        ' The object is created by reflection and held as Object, so InjukSearch is late-bound,
        ' which Option Strict Off permits.
        Com = DllReflection("cspSeek.dll", "clsSeek")
        Com.InjukSearch(WSREC, myCon, "수진자명", "")
    End Sub

    ''' <summary>
    ''' Returns the name of the doctor whose record is valid on Ymd, or an empty string when no
    ''' record matches or the query fails.
    ''' </summary>
    Private Function JinchalMyungSeek(ByVal Jinchal As String, ByVal Ymd As String) As String

        Dim DtJinchal As DataTable = Nothing
        Dim SQL As String = ""

        Try
            SQL = " SELECT doctor_myung FROM doctor "
            SQL = SQL & " WHERE doctor_code = '" & EscapeSqlValue(Jinchal) & "' "
            ' A record is valid when it has no stop date and started on or before Ymd, or its stop
            ' date is on or after Ymd. These are string comparisons, so they are only correct when
            ' every date uses the same fixed-width format.
            SQL = SQL & " AND (( doctor_jungji = '' AND doctor_ymd <= '" & EscapeSqlValue(Ymd) & "' ) "
            SQL = SQL & " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & EscapeSqlValue(Ymd) & "' AND doctor_jungji >= '" & EscapeSqlValue(Ymd) & "' )) "
            ' Sorting by start date descending makes row 0 the most recent record valid on that
            ' day.
            SQL = SQL & " ORDER BY doctor_ymd DESC "

            DtJinchal = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            Return ""
        End Try

        If DtJinchal.Rows.Count = 0 Then
            JinchalMyungSeek = ""
        Else
            ' Appending "" turns a DBNull column into an empty string before Trim.
            JinchalMyungSeek = Trim(DtJinchal.Rows(0)("doctor_myung") & "")
        End If

        DtJinchal = Nothing

    End Function

    ''' <summary>
    ''' Uses the same validity filter as JinchalMyungSeek and shows the match as "code name" in
    ''' cmbJinchal. If nothing matches, the combo text is left as it was.
    ''' </summary>
    Public Sub JinchalQuery(ByVal Code As String, ByVal Ymd As String)
        Dim Sql As String = ""
        Dim DtJinchal As DataTable = Nothing

        Dim DrJinchal As DataRow
        '진찰의
        Try

            Sql = " SELECT doctor_code, doctor_myung FROM doctor "
            Sql = Sql & " WHERE (( doctor_jungji = '' AND doctor_ymd <= '" & EscapeSqlValue(Ymd) & "' ) "
            Sql = Sql & " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & EscapeSqlValue(Ymd) & "' AND doctor_jungji >= '" & EscapeSqlValue(Ymd) & "' ))"
            Sql = Sql & " AND doctor_code = '" & EscapeSqlValue(Code) & "' "
            Sql = Sql & " ORDER BY doctor_code ASC, doctor_ymd DESC "

            DtJinchal = My_SELECT(myCon, Sql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(Sql, True)
            Return
        End Try

        Dim JinchalCode As String
        Dim JinchalMyung As String

        If DtJinchal.Rows.Count > 0 Then
            DrJinchal = DtJinchal.Rows(0)
            JinchalCode = Trim(DrJinchal("doctor_code") & "")
            JinchalMyung = Trim(DrJinchal("doctor_myung") & "")
            cmbJinchal.Text = JinchalCode & " " & JinchalMyung
        End If

        DtJinchal = Nothing

    End Sub

    ''' <summary>
    ''' Moves the treatment-check flag for the current date and Gubun to the chart in txtChartNum,
    ''' skipping rows whose gd_dc is '1'.
    ''' </summary>
    Private Sub JinryoChkQuery()
        Dim Sql As String = ""

        '2010-01-27 Charth No 초기화
        Dim ChartText As String
        ChartText = txtChartNum.Text

        Try
            ' The table name is "gd" plus the Gubun, so Gubun "05" targets table gd05.
            Sql = " UPDATE gd" & ChartData.Gubun & " SET "
            Sql = Sql & " gd_jinryochk = '0' "
            Sql = Sql & " WHERE gd_gubun = '" & EscapeSqlValue(ChartData.Gubun) & "'   "
            Sql = Sql & " AND gd_ymd = '" & EscapeSqlValue(ChartData.Ymd) & "'  "
            Sql = Sql & " AND gd_jinryochk = '1'  "

            Sql = Sql & " AND gd_dc <> '1' "
            ' The clear must run before the set, or the chart's new '1' would be reset to '0'
            ' along with the others. If the clear fails, the method returns and no flag is set.
            My_EXECUTE(myCon, Sql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(Sql, True)
            Return
        End Try

        '2009-04-20 주석【Chart No빠진것 때문에 추가】
        Try
            Sql = " UPDATE gd" & ChartData.Gubun & " SET "
            Sql = Sql & " gd_jinryochk = '1' "
            Sql = Sql & " WHERE gd_chart = '" & EscapeSqlValue(ChartText) & "'   "
            Sql = Sql & " AND gd_gubun = '" & EscapeSqlValue(ChartData.Gubun) & "'   "
            Sql = Sql & " AND gd_ymd =  '" & EscapeSqlValue(ChartData.Ymd) & "'  "

            Sql = Sql & " AND gd_dc <> '1' "
            My_EXECUTE(myCon, Sql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(Sql, True)
        End Try

    End Sub

    ''' <summary>
    ''' Returns pt_myung from the first row matching the given pt_post, or an empty string when
    ''' there is no row or the query fails. No ORDER BY is used, so with several matches the row
    ''' chosen is not fixed.
    ''' </summary>
    Private Function jusoSeek(ByVal Post As String) As String

        Dim DtGojin As DataTable = Nothing
        Dim Sql As String = ""

        Try
            Sql = " SELECT pt_myung FROM pt "
            Sql = Sql & " WHERE pt_post = '" & EscapeSqlValue(Post) & "' "

            DtGojin = My_SELECT(myCon, Sql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(Sql, True)
            Return ""
        End Try

        If DtGojin.Rows.Count = 0 Then
            jusoSeek = ""
        Else
            jusoSeek = Trim(DtGojin.Rows(0)("pt_myung") & "")
        End If

        DtGojin = Nothing

    End Function

    ''' <summary>
    ''' Runs in two steps. It first reads doctor_kwamok for ChartData.Jinchal, valid on Ymd. It then
    ''' finds the kt name whose code begins with '16' and ends with that value. KwamokMyung is only
    ''' overwritten when both lookups find a row.
    ''' </summary>
    Private Sub KwamokQuery(ByRef KwamokMyung As String, ByVal Ymd As String)
        Dim DtJinchal As DataTable = Nothing
        Dim Sql As String = ""
        Dim DtKa As DataTable = Nothing
        Dim DrJinchal As DataRow
        '진찰의
        Try

            Sql = " SELECT doctor_kwamok FROM doctor "

            Sql = Sql & " WHERE doctor_code = '" & EscapeSqlValue(ChartData.Jinchal) & "' "
            Sql = Sql & " AND (( doctor_jungji = '' AND doctor_ymd <= '" & EscapeSqlValue(Ymd) & "' ) "
            Sql = Sql & " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & EscapeSqlValue(Ymd) & "' AND doctor_jungji >= '" & EscapeSqlValue(Ymd) & "' ))"

            Sql = Sql & " ORDER BY doctor_ymd DESC "

            DtJinchal = My_SELECT(myCon, Sql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(Sql, True)
            Return
        End Try

        If DtJinchal.Rows.Count > 0 Then
            DrJinchal = DtJinchal.Rows(0)


            Try
                Sql = " SELECT kt_myung FROM kt "
                ' DrJinchal(0) is doctor_kwamok. A value of '03' matches kt_code '1603'; codes
                ' ending in '00' are excluded.
                Sql = Sql & " WHERE RIGHT(kt_code, 2) = '" & EscapeSqlValue(DrJinchal(0) & "") & "' "
                Sql = Sql & " AND LEFT(kt_code, 2) = '16' "
                Sql = Sql & " AND RIGHT(kt_code, 2) <> '00' "

                DtKa = My_SELECT(myCon, Sql, WSREC.DBDir)
            Catch ex As Exception
                ErrLog2(Sql, True)
                Return
            End Try
            If DtKa.Rows.Count > 0 Then
                KwamokMyung = Trim(DtKa.Rows(0)(0))
            End If

            DtKa = Nothing

        End If
        DtJinchal = Nothing
    End Sub

    ''' <summary>
    ''' Turns the five action buttons on or off together and sets the two cmdExit sub-items to the
    ''' opposite states of each other, then reruns the form's Load handler.
    ''' </summary>
    Private Sub Logchk(ByVal Intrue As Boolean)

        If Intrue = True Then
            cmdJupsu.Enabled = True
            cmdNext.Enabled = True
            cmdSave.Enabled = True
            cmdCancel.Enabled = True
            cmdPrint.Enabled = True
        Else
            cmdJupsu.Enabled = False
            cmdNext.Enabled = False
            cmdSave.Enabled = False
            cmdCancel.Enabled = False
            cmdPrint.Enabled = False
        End If

        If Intrue = True Then
            cmdExit.SubItems(0).Enabled = False
            cmdExit.SubItems(1).Enabled = True
        Else
            cmdExit.SubItems(0).Enabled = True
            cmdExit.SubItems(1).Enabled = False
        End If

        Call FrmEMRBang_Load(Me, New System.EventArgs())

    End Sub

    ''' <summary>
    ''' Returns False only when the mc row for McCode has mc_username 'Y'. A missing row or a failed
    ''' query yields True.
    ''' </summary>
    Private Function McPrintCheck(ByVal McCode As String) As Boolean

        Dim DtHangmok As DataTable = Nothing
        Dim Sql As String = ""

        Try
            Sql = " SELECT mc_username FROM mc "
            Sql = Sql & " WHERE mc_code = '" & EscapeSqlValue(McCode) & "' "
            Sql = Sql & " AND mc_username = 'Y' "
            DtHangmok = My_SELECT(myCon, Sql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(Sql, True)
            Return True
        End Try

        If DtHangmok.Rows.Count = 0 Then
            McPrintCheck = True
        Else
            McPrintCheck = False
        End If

        DtHangmok = Nothing

    End Function

    ''' <summary>
    ''' Returns the number of pages for Neyong at 11 items per page when Gubun is "05", otherwise
    ''' 13. UBound is taken as the item count, matching the 1-based filling that PandokPrint reads.
    ''' </summary>
    Private Sub PageCount(ByRef Page As Integer)
        Dim TotalCount As Integer
        Dim Left As Integer
        Dim Q As Integer
        Dim Page150 As Integer

        If ChartData.Gubun = "05" Then
            Page150 = 11
        Else
            Page150 = 13
        End If

        TotalCount = UBound(Neyong)
        If TotalCount = 0 Then
            Page = 0
            Exit Sub
        End If
        ' With 27 items at 13 per page: Q = 2 and Left = 1, giving 3 pages. With 26 items: Left =
        ' 0, giving 2 pages. Any count below one full page gives 1.
        Left = TotalCount Mod Page150
        Q = TotalCount \ Page150
        If Q = 0 Then
            Page = 1
        ElseIf Left > 0 And Q >= 1 Then
            Page = Q + 1
        ElseIf Left = 0 Then
            Page = Q
        End If

    End Sub

    ''' <summary>
    ''' Same ceiling calculation at 16 items per page. There is no zero check, so an array with
    ''' UBound 0 still yields 1 page, e.g. 33 items give Q = 2 and Left = 1, which is 3 pages.
    ''' </summary>
    Private Sub PageCount2(ByRef Page As Integer)

        Dim TotalCount As Integer
        Dim Left As Integer
        Dim Q As Integer
        Dim Page200 As Integer

        Page200 = 16

        TotalCount = UBound(Neyong)

        Left = TotalCount Mod Page200
        Q = TotalCount \ Page200
        If Q = 0 Then
            Page = 1
        ElseIf Left > 0 And Q >= 1 Then
            Page = Q + 1
        ElseIf Left = 0 Then
            Page = Q
        End If

    End Sub

    Private Sub PandokPrint()

        Dim I As Integer
        Dim J As Long
        Dim m_Page As Integer
        Dim See As String
        Dim PageLenNumber As Integer

        PageLenNumber = 14

        If UBound(Neyong) > 0 Then

            ' Ceiling division by 14: UBound 30 gives 30 \ 14 = 2, remainder 2, so 3 pages.
            m_Page = (UBound(Neyong) \ PageLenNumber)

            If (UBound(Neyong) Mod 14) > 0 Then
                m_Page = m_Page + 1
            End If

            If Trim(VB.Mid(WSREC.XrayPrt, 5)) <> "" Then
                See = Trim(VB.Mid(WSREC.XrayPrt, 5))
            End If

            For I = 1 To m_Page


                J = (I * PageLenNumber) - PageLenNumber + 1

                BangPrint(J, J + 13, I, m_Page)


            Next

        End If

    End Sub

    ''' <summary>
    ''' Blanks all eight text fields of one Neyong entry; the index is passed ByRef but not changed.
    ''' </summary>
    Public Sub PrintClear(ByRef i As Integer)
        With Neyong(i)
            .Chongto = ""
            .Code = ""
            .Haesu = ""
            .Ilto = ""
            .Myung = ""
            .Yongbup = ""
            .Result = ""
            .Jungsang = ""
        End With

    End Sub

    Private Sub pDoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Modes "1" to "3" print nothing here. Modes "4", "5" and "6" print only when DprintChk is
        ' True, each setting its own offsets through clsDraw.Set_Position before calling its
        ' routine. Any other character also prints nothing.
        If VB.Mid(WSREC.XrayPrt, 3, 1) = "1" Then
            Exit Sub
        ElseIf VB.Mid(WSREC.XrayPrt, 3, 1) = "2" Then
            Exit Sub
        ElseIf VB.Mid(WSREC.XrayPrt, 3, 1) = "3" Then
            Exit Sub
        ElseIf VB.Mid(WSREC.XrayPrt, 3, 1) = "4" Then
            If DprintChk = False Then

            Else
                clsDraw.Set_Position(e, 42, 59, 0, 0)

                SpoolPrint()

            End If
        ElseIf VB.Mid(WSREC.XrayPrt, 3, 1) = "5" Then
            If DprintChk = False Then

            Else
                clsDraw.Set_Position(e, 100, 150, 0, 0)

                PandokPrint()

            End If
        ElseIf VB.Mid(WSREC.XrayPrt, 3, 1) = "6" Then
            If DprintChk = False Then

            Else
                clsDraw.Set_Position(e, 84, 59, 0, 0)

                SpoolPrint6()

            End If
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds cmbGubun with a fixed "00" entry followed by kt rows whose code sorts strictly
    ''' between '1900' and '2000' and whose kt_kita equals the Gubun.
    ''' </summary>
    Private Sub sebuLoad()

        Dim DtSebu As DataTable = Nothing
        Dim DrSebu As DataRow
        Dim Sql As String = ""

        With cmbGubun.Items
            .Clear()
            .Add("00 X-Ray실")
        End With

        Try
            ' MID(kt_code, 3, 2) takes the last two digits, so kt_code '1905' is listed as "05".
            Sql = " SELECT MID(kt_code, 3, 2) AS sebu, kt_myung FROM kt "
            Sql = Sql & " WHERE kt_code > '1900' "
            Sql = Sql & " AND kt_code < '2000' "

            Sql = Sql & " AND kt_kita = '" & EscapeSqlValue(ChartData.Gubun) & "' "

            Sql = Sql & " ORDER BY kt_code ASC "

            DtSebu = My_SELECT(myCon, Sql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(Sql, True)
            ' On failure the method returns before the combo is disabled or given a selection,
            ' leaving only the fixed entry.
            Return
        End Try

        If DtSebu.Rows.Count > 0 Then
            For Each DrSebu In DtSebu.Rows
                cmbGubun.Items.Add(Trim(DrSebu.Item("seBu") & "") & " " & Trim(DrSebu.Item("kt_myung") & ""))
            Next
        End If

        DtSebu = Nothing

        With cmbGubun
            ' When only the fixed entry exists the combo is disabled, and index 0 always selects
            ' the fixed entry.
            If .Items.Count < 2 Then .Enabled = False
            .SelectedIndex = 0
        End With

    End Sub

    ''' <summary>
    ''' Same clearing as PrintClear, applied to the SuNeyong array.
    ''' </summary>
    Private Sub SuPrintClear(ByRef i As Integer)

        With SuNeyong(i)
            .Chongto = ""
            .Code = ""
            .Haesu = ""
            .Ilto = ""
            .Myung = ""
            .Yongbup = ""
            .Result = ""
            .Jungsang = ""
        End With

    End Sub

End Class
