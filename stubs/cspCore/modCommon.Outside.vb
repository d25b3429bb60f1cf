' Stands in for the maker's shared library cspModCommon: queries on outside databases (SQL Server,
' ODBC, the lab-site MariaDB), blob parameters, and small look-ups of modCommon.
' Written from the callers in src/.
Imports System.Data.Odbc
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions
Imports MySql.Data.MySqlClient

Namespace cspModCommon

    ''' <summary>Icons for Msg (the same numbers as MsgIcon).</summary>
    Public Enum eMsgBoxIcon
        None = 0
        Information = 1
        Warning = 2
        [Error] = 3
        Question = 4
    End Enum

    Partial Public Module modCommon

        ''' <summary>Rows of a query on a SQL Server connection (switching to database <paramref name="dbName"/> when given).</summary>
        Public Function MSSQL_SELECT(ByVal con As SqlConnection, ByVal sql As String, Optional ByVal dbName As String = "") As DataTable
            If con.State <> ConnectionState.Open Then con.Open()
            If Not String.IsNullOrEmpty(dbName) AndAlso Not String.Equals(con.Database, dbName, StringComparison.OrdinalIgnoreCase) Then con.ChangeDatabase(dbName)
            Dim dt As New DataTable()
            Using cmd As New SqlCommand(sql, con) With {.CommandTimeout = 300}, da As New SqlDataAdapter(cmd)
                da.Fill(dt)
            End Using
            Return dt
        End Function

        ''' <summary>Rows of a query on an ODBC connection.</summary>
        Public Function ODBC_SELECT(ByVal con As OdbcConnection, ByVal sql As String, Optional ByVal dbName As String = "") As DataTable
            If con.State <> ConnectionState.Open Then con.Open()
            Dim dt As New DataTable()
            Using cmd As New OdbcCommand(sql, con) With {.CommandTimeout = 300}, da As New OdbcDataAdapter(cmd)
                da.Fill(dt)
            End Using
            Return dt
        End Function

        ''' <summary>Runs a statement on an ODBC connection; the rows changed.</summary>
        Public Function ODBC_EXECUTE(ByVal con As OdbcConnection, ByVal sql As String, Optional ByVal dbName As String = "") As Integer
            If con.State <> ConnectionState.Open Then con.Open()
            Using cmd As New OdbcCommand(sql, con) With {.CommandTimeout = 300}
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        ''' <summary>Opens the lab-site server (MariaDB; settings labsite.server, .port, .database, .user, .password of
        ''' db/database.conf). "Y" when connected, "N" when there is no such setting or it fails.</summary>
        Public Function ServerConnectMariaDB(ByRef con As MySqlConnection) As String
            Dim server = ProgramSetting("labsite.server")
            If server = "" Then Return "N"
            Return If(myConLoad(con, server, ProgramSetting("labsite.port", "3306"), ProgramSetting("labsite.database"),
                                ProgramSetting("labsite.user"), ProgramSetting("labsite.password")), "Y", "N")
        End Function

        ''' <summary>Runs a statement whose ?1, ?2 … stand for the byte arrays given (as blob parameters).</summary>
        Public Function byteToBlobField(ByVal con As MySqlConnection, ByVal sql As String, ByVal dbName As String, ByVal blobs As Object()) As Integer
            PrepareConnection(con, dbName)
            Dim text = Regex.Replace(sql, "\?(\d+)", "@blob$1")
            Using cmd As New MySqlCommand(text, con, CurrentTx(con))
                For i = 0 To If(blobs, New Object() {}).Length - 1
                    cmd.Parameters.AddWithValue("@blob" & (i + 1), If(blobs(i), DBNull.Value))
                Next
                Dim n = cmd.ExecuteNonQuery()
                Return n
            End Using
        End Function

        ''' <summary>Lets the screen repaint, then waits <paramref name="milliseconds"/>; True (go on).</summary>
        Public Function DoEvents(Optional ByVal milliseconds As Integer = 0) As Boolean
            Application.DoEvents()
            If milliseconds > 0 Then Threading.Thread.Sleep(milliseconds)
            Return True
        End Function

        ''' <summary>A date or time text without its separators ("2026-12-14" → "20261214").</summary>
        Public Function Mtrim(ByVal value As Object) As String
            Return Dtrim(value).Replace("-", "").Replace(":", "").Replace("/", "").Replace(".", "").Replace(" ", "")
        End Function

        ''' <summary>The name of doctor <paramref name="codeOrName"/> on <paramref name="ymd"/>; his licence number goes to <paramref name="meonheo"/>.</summary>
        Public Function doctorMeonheoSeek(ByVal codeOrName As Object, ByVal ymd As Object, ByRef meonheo As String) As String
            Dim name = doctorNameSeek(codeOrName, ymd, meonheo)
            Return If(name = "", TrimStr(codeOrName), name)
        End Function

        ''' <summary>The bed code of patient <paramref name="chart"/> on the day (the last of the dates given).</summary>
        Public Function bsCodeSeek(ByVal ParamArray args As Object()) As String
            Dim a = args.Where(Function(x) Not TypeOf x Is MySqlConnection).Select(Function(x) TrimStr(x)).ToList()
            If a.Count = 0 Then Return ""
            Dim chart = a(0)
            Dim ymd = a.Skip(1).LastOrDefault(Function(x) NumFormat(x).Length = 8)
            Return CodeUtility.GetBsCode(chart, If(ymd, Date.Today.ToString("yyyyMMdd")))
        End Function

        ''' <summary>The post code of patient <paramref name="chart"/> (table wj).</summary>
        Public Function injukPostSeek(ByVal con As MySqlConnection, ByVal chart As Object, Optional ByVal juso As Object = "") As String
            Try
                Dim dt = SelectP("SELECT wj_post FROM wj WHERE wj_chart = @p0", WSREC.DBDir, TrimStr(chart))
                Return If(dt.Rows.Count = 0, "", TrimStr(dt.Rows(0)(0)))
            Catch ex As Exception
                ErrLog2("injukPostSeek: " & ex.Message)
                Return ""
            End Try
        End Function

    End Module

    ''' <summary>Images kept in the hospital setup (table setup, su_image).</summary>
    Public NotInheritable Class SetupData
        ''' <summary>The logo of 사업장 <paramref name="saup"/> (setup row su_no '040'); Nothing when there is none.</summary>
        Public Shared Function GetLogoImage(saup As String) As Image
            Dim dt = SelectP("SELECT su_image FROM setup WHERE su_kwamok = @p0 AND su_no = '040'", WSREC.DBDir, If(saup, ""))
            Return If(dt.Rows.Count = 0, Nothing, ImgLoad(dt.Rows(0)(0)))
        End Function
    End Class

End Namespace

Namespace cspModCommon

    Partial Public Module modCommon
        ''' <summary>The program folder (as BasePath).</summary>
        Public APPPATH As String = AppDomain.CurrentDomain.BaseDirectory

        ''' <summary>The 사업장 of doctor <paramref name="jinchal"/> on <paramref name="ymd"/> (table doctor).</summary>
        Public Function DoctorSaupSeek3(ByVal jinchal As Object, ByVal ymd As Object) As String
            Return DoctorData.GetSaup(TrimStr(jinchal), TrimStr(ymd))
        End Function

        ''' <summary>Switches the control's input to Hangul.</summary>
        Public Sub HanOn(ByVal ctl As Control)
            If ctl IsNot Nothing Then ctl.ImeMode = ImeMode.Hangul
        End Sub

        ''' <summary>True if the order table <paramref name="tableName"/> exists in WSREC.DBDir.</summary>
        Public Function ChTblExists(ByVal tableName As String) As Boolean
            Return TableExists(WSREC.DBDir, tableName)
        End Function
    End Module

    ''' <summary>Screen placement helpers.</summary>
    Public NotInheritable Class CsScreen
        ''' <summary>Places <paramref name="form"/> on a monitor other than the one of <paramref name="parent"/> (the same one when there is only one).</summary>
        Public Shared Sub SetLocation_AnotherMonitor(parent As Form, form As Form)
            If form Is Nothing Then Return
            Dim here = If(parent IsNot Nothing, Screen.FromControl(parent), Screen.PrimaryScreen)
            Dim other = Screen.AllScreens.FirstOrDefault(Function(s) Not s.Equals(here))
            Dim area = If(other, here).WorkingArea
            form.StartPosition = FormStartPosition.Manual
            form.Location = New Point(area.Left + Math.Max(0, (area.Width - form.Width) \ 2), area.Top + Math.Max(0, (area.Height - form.Height) \ 2))
        End Sub
    End Class

End Namespace

Namespace cspModCommon

    Partial Public Module modCommon
        ''' <summary>Fills a combo with the doctors working on <paramref name="ymd"/> ("code name", values code and name),
        ''' after an "전체" item (value "") when <paramref name="withAll"/>.</summary>
        Public Sub ComboSet_Doctor(ByVal combo As Object, ByVal ymd As String, Optional ByVal withAll As Boolean = False,
                                   Optional ByVal unused1 As Boolean = False, Optional ByVal unused2 As Boolean = False)
            csCombo.ItemsClear(combo)
            If withAll Then csCombo.ItemsAdd(combo, "▒ 전체 ▒", "", "")
            Try
                Dim seen As New HashSet(Of String)
                For Each d In DoctorData.GetList("doctor_code, doctor_myung, doctor_name, doctor_ymd", DoctorData.GetWhereSql_InDoctor(If(ymd, Date.Today.ToString("yyyyMMdd")), Nothing))
                    If Not seen.Add(d.code) Then Continue For
                    Dim name = If(String.IsNullOrEmpty(d.myung), d.name, d.myung)
                    csCombo.ItemsAdd(combo, $"{d.code} {name}", d.code, name)
                Next
            Catch ex As Exception
                ErrLog2("ComboSet_Doctor: " & ex.Message)
            End Try
        End Sub
    End Module

End Namespace
