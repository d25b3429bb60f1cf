' Makes a radio-style checkbox whose caption turns bold and blue when it is checked and goes back
' to the regular font and black when it is unchecked.
Imports System.Drawing
Public Class RadioCheck
    Inherits DevComponents.DotNetBar.Controls.CheckBoxX

    ''' <summary>
    ''' Both fonts are built once in the constructor and then swapped on each change.
    ''' </summary>
    Private baseFont As Font
    Private boldFont As Font
    Sub New()
        baseFont = New Font("굴림", 9)
        ' The bold font is derived from the base font, so both share the same family and size.
        boldFont = New Font(baseFont, FontStyle.Bold)
        Me.Font = baseFont
        Me.TextColor = Color.Black
        Me.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
    End Sub

    Private Sub RadioCheck_CheckedChanged(sender As Object, e As EventArgs) Handles Me.CheckedChanged
        Me.Font = If(Me.Checked, boldFont, baseFont)
        Me.TextColor = If(Me.Checked, Color.Blue, Color.Black)
    End Sub
End Class
