' Example host: does the part of the EMR program that miteNo.dll expects and no more. It reads database.conf, opens the
' connection, fills the hospital setup (WSREC, WKSREC) and the signed-in user the way the core library holds them, loads
' miteNo.dll, creates clsEMRGallevel (or another host-facing class) by name and calls the entry named on its command line,
' then runs the message loop until the screens it opened are closed.
'   Host.exe Lab                       clsEMRGallevel.Lab(myCon, WSREC, WKSREC, user, path, 0)
'   Host.exe LabHistory 00001234       further command-line words fill the entry's remaining String, number and True/False
'                                      parameters in order
'   Host.exe GallevelResultList False 1
'   Host.exe FormManager.ShowLsHistory 20261214
Imports System.Globalization
Imports MySql.Data.MySqlClient

Imports cspModCommon
Imports cspModCommon.modCommon
Imports cspVarSetup

Public Module Host
    Public Function Main(args As String()) As Integer
        If args.Length = 0 Then
            Console.Error.WriteLine("usage: Host.exe [Class.]Entry [arguments...]")
            Return 2
        End If
        ' The EMR's machines run under the Korean culture; the code builds its dates from its short date.
        CultureInfo.DefaultThreadCurrentCulture = CultureInfo.GetCultureInfo("ko-KR")
        Threading.Thread.CurrentThread.CurrentCulture = CultureInfo.DefaultThreadCurrentCulture
        If Not myConLoad(myCon, ProgramSetting("server"), ProgramSetting("port"), ProgramSetting("database"),
                         ProgramSetting("user"), ProgramSetting("password")) Then Return 1
        SetupLoad(myCon, ProgramSetting("database"))
        Dim entry = args(0).Split("."c)
        Dim user = ReadUser(ProgramSetting("login"), entry.Last())

        Dim plugin As Object = DllReflection("miteNo.dll", If(entry.Length > 1, entry(0), "clsEMRGallevel"))
        Dim method = plugin.GetType().GetMethods().First(Function(m) m.Name = entry.Last())
        Dim words As New Queue(Of String)(args.Skip(1))
        Dim values = method.GetParameters().Select(Function(p) ArgumentFor(p, user, words)).ToArray()
        method.Invoke(If(method.IsStatic, Nothing, plugin), values)

        If Application.OpenForms.Count > 0 Then Application.Run(New OpenFormsContext())
        Return 0
    End Function

    ' The value the host hands in for one parameter of an entry: the connection, the setup records and the user by type,
    ' the program path, then the command-line words for String, number and True/False parameters, else the parameter's default.
    Private Function ArgumentFor(p As ParameterInfo, user As clsVarSetup.userRecord, words As Queue(Of String)) As Object
        Dim t = If(p.ParameterType.IsByRef, p.ParameterType.GetElementType(), p.ParameterType)
        If t Is GetType(MySqlConnection) Then Return myCon
        If t Is GetType(SuRec) Then Return WSREC
        If t Is GetType(KwaSuRec()) Then Return CType(WKSREC, KwaSuRec())
        If t Is GetType(clsVarSetup.userRecord) Then Return user
        If t Is GetType(String) AndAlso p.Name.ToLower() = "tpath" Then Return BasePath
        If t Is GetType(String) AndAlso words.Count > 0 Then Return words.Dequeue()
        If t.IsPrimitive AndAlso words.Count > 0 Then Return Convert.ChangeType(words.Dequeue(), t, CultureInfo.InvariantCulture)
        If p.HasDefaultValue Then Return p.DefaultValue
        If t Is GetType(String) Then Return ""
        Return If(t.IsValueType, Activator.CreateInstance(t), Nothing)
    End Function

    ' The signed-in user from table member, with the rights on the entry's screen from memberauth.
    Private Function ReadUser(id As String, formName As String) As clsVarSetup.userRecord
        Dim user As ValueType = New clsVarSetup.userRecord
        Using cmd As New MySqlCommand("SELECT user_id AS ID, user_name AS Name, user_bu AS Bu, user_jinchal AS Jinchal, user_part AS Part FROM member WHERE user_id = @id", myCon)
            cmd.Parameters.AddWithValue("@id", id)
            Using r = cmd.ExecuteReader()
                If r.Read() Then
                    For i = 0 To r.FieldCount - 1
                        GetType(clsVarSetup.userRecord).GetField(r.GetName(i)).SetValue(user, r.GetValue(i).ToString())
                    Next
                End If
            End Using
        End Using
        Dim record = CType(user, clsVarSetup.userRecord)
        authReadFromID(record, formName, False)
        Return record
    End Function

    ' Ends the message loop when the last open form is closed.
    Private Class OpenFormsContext
        Inherits ApplicationContext
        Private ReadOnly timer As New Timer With {.Interval = 500, .Enabled = True}
        Public Sub New()
            AddHandler timer.Tick, Sub() If Application.OpenForms.Count = 0 Then ExitThread()
        End Sub
    End Class
End Module
