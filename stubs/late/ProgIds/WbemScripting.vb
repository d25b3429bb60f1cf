' Stand-in for the WMI scripting objects (ProgId WbemScripting.SWbemLocator) the pharmacy and injection rooms use
' to list the printers: ConnectServer gives the local services object, whose InstancesOf("Win32_Printer") lists
' the installed printers with their Name and PortName (CUPS: the device URI `lpstat -v` reports). Other classes
' give an empty list.
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices

Namespace WbemScripting

    ''' <summary>Connects to the local machine's management services.</summary>
    <ProgId("WbemScripting.SWbemLocator")>
    Public Class SWbemLocator
        Public Function ConnectServer(Optional strServer As String = "", Optional strNamespace As String = "", Optional strUser As String = "", Optional strPassword As String = "",
                                      Optional strLocale As String = "", Optional strAuthority As String = "", Optional iSecurityFlags As Integer = 0, Optional objWbemNamedValueSet As Object = Nothing) As SWbemServices
            Return New SWbemServices
        End Function
    End Class

    ''' <summary>The local services: instances of a class.</summary>
    Public Class SWbemServices
        Public Function InstancesOf(strClass As String, Optional iFlags As Integer = 0, Optional objWbemNamedValueSet As Object = Nothing) As SWbemObjectSet
            Dim items As New List(Of Object)
            If String.Equals(strClass, "Win32_Printer", StringComparison.OrdinalIgnoreCase) Then
                Dim ports = PrinterPorts()
                For Each name As String In PrinterSettings.InstalledPrinters
                    Dim port As String = ""
                    ports.TryGetValue(name, port)
                    items.Add(New Win32_Printer With {.Name = name, .PortName = port})
                Next
            End If
            Return New SWbemObjectSet(items)
        End Function

        ''' <summary>Printer name to device URI, from `lpstat -v` ("device for NAME: URI"); empty when lpstat is missing.</summary>
        Private Shared Function PrinterPorts() As Dictionary(Of String, String)
            Dim map As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Try
                Dim psi As New Diagnostics.ProcessStartInfo("lpstat", "-v") With {.UseShellExecute = False, .CreateNoWindow = True, .RedirectStandardOutput = True, .RedirectStandardError = True}
                Using pr = Diagnostics.Process.Start(psi)
                    Dim output = pr.StandardOutput.ReadToEnd()
                    pr.WaitForExit(5000)
                    For Each line In output.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
                        Dim m = Text.RegularExpressions.Regex.Match(line, "^device for (.+?): (.*)$")
                        If m.Success Then map(m.Groups(1).Value) = m.Groups(2).Value.Trim()
                    Next
                End Using
            Catch
            End Try
            Return map
        End Function
    End Class

    ''' <summary>A list of instances: Count, Item(i) and For Each.</summary>
    Public Class SWbemObjectSet
        Implements IEnumerable
        Private ReadOnly _items As List(Of Object)
        Public Sub New(items As List(Of Object))
            _items = items
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As Object
            Get
                Return _items(index)
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _items.GetEnumerator()
        End Function
    End Class

    ''' <summary>One installed printer.</summary>
    Public Class Win32_Printer
        Public Property Name As String = ""
        Public Property PortName As String = ""
    End Class

End Namespace
