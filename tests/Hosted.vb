' The host's part, done once for all tests: the connection from db/database.conf, the hospital setup (WSREC, WKSREC)
' and the signed-in user read from member, as host/Host.vb does. Screens run on an STA thread; a message box or other
' modal window they raise is answered (and its text kept) so nothing waits for a person; every form is closed after.
Imports System.Diagnostics
Imports System.Globalization
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports System.Windows.Forms
Imports MySql.Data.MySqlClient
Imports cspModCommon
Imports cspModCommon.modCommon
Imports cspVarSetup

Public Module Hosted
    Private ReadOnly gate As New Object()
    Private started As Boolean

    Public Sub Start()
        SyncLock gate
            If started Then Return
            CultureInfo.DefaultThreadCurrentCulture = CultureInfo.GetCultureInfo("ko-KR")
            Thread.CurrentThread.CurrentCulture = CultureInfo.DefaultThreadCurrentCulture
            If Not myConLoad(myCon, ProgramSetting("server"), ProgramSetting("port"), ProgramSetting("database"),
                             ProgramSetting("user"), ProgramSetting("password")) Then
                Throw New InvalidOperationException("The database of db/database.conf cannot be opened (bash db/load.sh).")
            End If
            SetupLoad(myCon, ProgramSetting("database"))
            ComNameSeek()
            started = True
        End SyncLock
    End Sub

    ''' <summary>The user of member <paramref name="id"/> (default: the "login" setting, ADMIN) with the rights on screen
    ''' <paramref name="formName"/> from memberauth, as the host hands it in.</summary>
    Public Function User(Optional id As String = Nothing, Optional formName As String = "") As clsVarSetup.userRecord
        Start()
        Dim u As New clsVarSetup.userRecord With {.ID = If(id, ProgramSetting("login"))}
        Dim dt = Rows("SELECT user_name, user_bu, user_jinchal, user_part FROM member WHERE user_id = @p0", u.ID)
        If dt.Rows.Count > 0 Then
            u.Name = dt.Rows(0)(0) & "" : u.Bu = dt.Rows(0)(1) & "" : u.Jinchal = dt.Rows(0)(2) & "" : u.Part = dt.Rows(0)(3) & ""
        End If
        authReadFromID(u, formName, False)
        Return u
    End Function

    ''' <summary>A host-facing class created by name, as the host does.</summary>
    Public Function Plugin(Optional className As String = "clsEMRGallevel") As Object
        Start()
        Return DllReflection("miteNo.dll", className)
    End Function

    ''' <summary>Calls the public or friend Shared member <paramref name="method"/> of module <paramref name="typeName"/> in
    ''' miteNo.dll; ByRef arguments come back in <paramref name="args"/>.</summary>
    Public Function Fn(typeName As String, method As String, ParamArray args As Object()) As Object
        Start()
        Dim t = Assembly.Load("miteNo").GetType("miteNo." & typeName, True)
        Return t.InvokeMember(method, BindingFlags.InvokeMethod Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static,
                              Nothing, Nothing, args)
    End Function

    Public Function Rows(sql As String, ParamArray values As Object()) As DataTable
        Home()
        Dim dt As New DataTable()
        Using cmd As New MySqlCommand(sql, myCon)
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Using da As New MySqlDataAdapter(cmd)
                da.Fill(dt)
            End Using
        End Using
        Return dt
    End Function

    Public Function Exec(sql As String, ParamArray values As Object()) As Long
        Home()
        Using cmd As New MySqlCommand(sql, myCon)
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            cmd.ExecuteNonQuery()
            Return cmd.LastInsertedId
        End Using
    End Function

    ' The code moves the shared connection to other databases (cs2002, the visit databases): back to the hospital's.
    Private Sub Home()
        Start()
        If Not String.Equals(myCon.Database, WSREC.DBDir, StringComparison.OrdinalIgnoreCase) Then myCon.ChangeDatabase(WSREC.DBDir)
    End Sub

    Public Function Scalar(sql As String, ParamArray values As Object()) As Object
        Dim dt = Rows(sql, values)
        Return If(dt.Rows.Count = 0, Nothing, dt.Rows(0)(0))
    End Function

    ''' <summary>A chart number no other test or data uses, 8 characters wide as the code's keys expect.</summary>
    Public Function NewChart() As String
        Return "T" & Format((Date.Now.Ticks \ 100000 + Interlocked.Increment(chartSeq)) Mod 10000000, "0000000")
    End Function
    Private chartSeq As Integer

    ''' <summary>What a screen call left behind: the forms open after it, the texts of the messages it raised, its result.</summary>
    Public Class ScreenRun
        Public ReadOnly Opened As New List(Of String)
        Public ReadOnly Messages As New List(Of String)
        Public Result As Object
    End Class

    Public Function OnScreen(work As Action, Optional answer As DialogResult = DialogResult.OK) As ScreenRun
        Return OnScreen(Function()
                            work()
                            Return Nothing
                        End Function, answer)
    End Function

    ''' <summary>Runs <paramref name="work"/> on an STA thread; any modal window it raises is answered with
    ''' <paramref name="answer"/>. The forms open afterwards are listed (by class name), then all closed.</summary>
    Public Function OnScreen(work As Func(Of Object), Optional answer As DialogResult = DialogResult.OK) As ScreenRun
        Start()
        Dim run As New ScreenRun()
        Dim failure As Exception = Nothing
        Dim t As New Thread(
            Sub()
                Dim timer As New Windows.Forms.Timer() With {.Interval = 150}
                AddHandler timer.Tick, Sub() AnswerDialogs(run, answer)
                timer.Start()
                Try
                    run.Result = work()
                    For i = 1 To 5
                        Application.DoEvents()
                        Thread.Sleep(20)
                    Next
                    For Each f As Form In Application.OpenForms
                        run.Opened.Add(f.GetType().Name)
                    Next
                Catch ex As Exception
                    failure = ex
                Finally
                    For Each f In Application.OpenForms.Cast(Of Form)().ToList()
                        Try
                            f.Close()
                            f.Dispose()
                        Catch
                        End Try
                    Next
                    timer.Stop()
                End Try
            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        If Not t.Join(TimeSpan.FromMinutes(2)) Then Throw New TimeoutException("The screen call did not return.")
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
        Return run
    End Function

    Private Sub AnswerDialogs(run As ScreenRun, answer As DialogResult)
        For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(w) w.Modal).ToList()
            ' A message box is answered; a modal screen of the code's own is listed and closed untouched.
            Dim textField = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            If textField Is Nothing Then
                run.Messages.Add(f.GetType().Name)
                f.Close()
                Continue For
            End If
            run.Messages.Add(CStr(textField.GetValue(f)))
            Dim button = AllControls(f).OfType(Of Button)().FirstOrDefault(Function(b) b.DialogResult = answer)
            If button IsNot Nothing Then
                button.PerformClick()
            Else
                f.DialogResult = answer
                f.Close()
            End If
        Next
    End Sub

    ''' <summary>A control's controls, and theirs, all the way down.</summary>
    Public Iterator Function AllControls(c As Control) As IEnumerable(Of Control)
        For Each child As Control In c.Controls
            Yield child
            For Each grand In AllControls(child)
                Yield grand
            Next
        Next
    End Function

    ''' <summary>The text (pdftotext) of a PDF that the default printer (cups-pdf, ~/PDF) wrote since <paramref name="since"/>
    ''' and that holds every one of <paramref name="keys"/>; "" when none came. Other prints may land there meanwhile.</summary>
    Public Function PrintedText(since As Date, ParamArray keys As String()) As String
        Dim dir = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        For i = 1 To 60
            If IO.Directory.Exists(dir) Then
                For Each f In New IO.DirectoryInfo(dir).GetFiles("*.pdf").Where(Function(x) x.LastWriteTimeUtc >= since.ToUniversalTime())
                    Using p = Process.Start(New ProcessStartInfo("pdftotext", $"""{f.FullName}"" -") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
                        Dim text = p.StandardOutput.ReadToEnd()
                        p.WaitForExit()
                        If keys.All(Function(k) text.Contains(k)) Then Return text
                    End Using
                Next
            End If
            Thread.Sleep(500)
        Next
        Return ""
    End Function
End Module
