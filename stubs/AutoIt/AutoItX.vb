' Stand-in for the AutoItX automation library (AutoIt.AutoItX): Send types keys into the
' focused window through System.Windows.Forms.SendKeys.
Imports System.Text

Namespace AutoIt

    Public NotInheritable Class AutoItX

        Private Sub New()
        End Sub

        ''' <summary>
        ''' Sends keys to the active window: "!" is Alt, "+" Shift, "^" Ctrl and {NAME} (or
        ''' {NAME count}) a named key such as {tab} or {ENTER}. The callers use mode 0 only (these
        ''' special characters on).
        ''' </summary>
        Public Shared Sub Send(sendText As String, mode As Integer)
            If String.IsNullOrEmpty(sendText) Then Return
            SendKeys.SendWait(ToSendKeys(sendText))
        End Sub

        ' The same keys in SendKeys spelling.
        Private Shared Function ToSendKeys(text As String) As String
            Dim sb As New StringBuilder()
            Dim i As Integer = 0
            While i < text.Length
                Dim ch As Char = text(i)
                Select Case ch
                    Case "!"c
                        sb.Append("%"c)
                    Case "{"c
                        Dim close As Integer = text.IndexOf("}"c, i + 2)
                        If close < 0 Then
                            sb.Append("{{}")
                        Else
                            ' SendKeys knows the same key names, upper-case.
                            sb.Append("{"c).Append(text.Substring(i + 1, close - i - 1).ToUpperInvariant()).Append("}"c)
                            i = close
                        End If
                    Case "%"c, "~"c, "("c, ")"c, "["c, "]"c, "}"c
                        sb.Append("{"c).Append(ch).Append("}"c)
                    Case Else
                        sb.Append(ch)
                End Select
                i += 1
            End While
            Return sb.ToString()
        End Function

    End Class

End Namespace
