' Stand-ins for the COM components the code makes with CreateObject (ProgIds prjDftPrinter.clsDftPrinter,
' prJjnso.clsJnso, BaydenBurn.XPBurn). CreateObject under Mono makes the class whose full name or
' ProgId attribute fits, from an assembly in the application folder.
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices

Namespace prjDftPrinter
    ''' <summary>Sets the default printer (CUPS: lpoptions -d).</summary>
    <ProgId("prjDftPrinter.clsDftPrinter")>
    Public Class clsDftPrinter
        ''' <summary>Makes the named installed printer the default; False when there is no such printer or it cannot be set.</summary>
        Public Function SetPrinterAsDefault(printerName As String) As Boolean
            printerName = Trim(If(printerName, ""))
            If printerName = "" Then Return False
            Dim found = False
            For Each p As String In PrinterSettings.InstalledPrinters
                If String.Equals(p, printerName, StringComparison.OrdinalIgnoreCase) Then found = True : printerName = p : Exit For
            Next
            If Not found Then Return False
            If New PrinterSettings().PrinterName = printerName Then Return True
            Try
                Dim psi As New Diagnostics.ProcessStartInfo("lpoptions", "-d """ & printerName.Replace("""", "") & """") With {.UseShellExecute = False, .CreateNoWindow = True, .RedirectStandardOutput = True, .RedirectStandardError = True}
                Using pr = Diagnostics.Process.Start(psi)
                    pr.WaitForExit(5000)
                    Return pr.HasExited AndAlso pr.ExitCode = 0
                End Using
            Catch
                Return False
            End Try
        End Function
    End Class
End Namespace

Namespace prJjnso
    ''' <summary>Finding search window (table so) placed at Jnleft/Jntop (twips, as the caller gives them).</summary>
    <ProgId("prJjnso.clsJnso")>
    Public Class clsJnso
        Public Property Jnleft As Integer
        Public Property Jntop As Integer

        ''' <summary>Lets the user pick a finding of group gubun. result: the group as two digits followed by the code ("" when none).</summary>
        Public Function Sosearch(WSREC As Object, myCon As Object, gubun As String, ByRef result As String) As Boolean
            LateShared.LateDb.Init(myCon, WSREC)
            gubun = If(gubun, "")
            Dim q = LateShared.LateDb.Q()
            Using f As New LateShared.PickDialog("소견 검색", "",
                                                 Function(k) LateShared.LateDb.Query("SELECT so_code, so_myung FROM " & q & "so WHERE so_gubun = @g AND (so_code LIKE @k OR so_myung LIKE @m) ORDER BY so_code", "@g", gubun, "@k", k & "%", "@m", "%" & k & "%"),
                                                 "so_code", "코드", "so_myung", "소견")
                f.StartPosition = FormStartPosition.Manual
                f.Location = New Point(Jnleft \ 15, Jntop \ 15)
                If f.ShowDialog() <> DialogResult.OK OrElse f.Selected Is Nothing Then
                    result = ""
                    Return False
                End If
                result = gubun.PadLeft(2, "0"c) & LateShared.LateDb.Str(f.Selected, "so_code")
                Return True
            End Using
        End Function
    End Class
End Namespace

Namespace BaydenBurn
    ''' <summary>CD burner. No CD writer is used here: it reports no recordable drive and no staging folder.</summary>
    <ProgId("BaydenBurn.XPBurn")>
    Public Class XPBurn
        Public ReadOnly Property Equipped As Boolean
            Get
                Return False
            End Get
        End Property
        Public ReadOnly Property burnArea As String
            Get
                Return ""
            End Get
        End Property
    End Class
End Namespace
