''' <summary>
''' Dialog that stores which button closed it in job for the caller to read, and opens centred on
''' the mouse pointer.
''' </summary>
Public Class FrmEMRYakgukMsg
    ''' <summary>
    ''' Stays -1 (cancel) unless btn4, btn5 or btn0 sets it to 4, 5 or 0.
    ''' </summary>
    Friend job As Integer = -1

    Private Sub btn4_Click(sender As Object, e As EventArgs) Handles btnCancel.Click, btn0.Click, btn5.Click, btn4.Click
        ' Buttons are matched by Name, so each needs a distinct Name.
        Select Case sender.Name
            Case btn4.Name : job = 4
            Case btn5.Name : job = 5
            Case btn0.Name : job = 0
            Case btnCancel.Name : job = -1
        End Select

        Me.Close()
    End Sub

    Private Sub FrmEMRYakgukMsg_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim point = Cursor.Position
        ' A 300-wide form with the pointer at X 500 gets Left 350.
        Me.Location = New Point(point.X - Me.Width / 2, point.Y - Me.Height / 2)
    End Sub
End Class
