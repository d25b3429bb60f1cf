''' <summary>
''' The consultation notes window of the main screen (reached through Public_Main.frmChamgo): other
''' screens drop a value into it with chamgoInsert, e.g. a lab result "7.0/20240515" under its code.
''' </summary>
Public Class frmConsultation
    Inherits DevComponents.DotNetBar.OfficeForm

    Private ReadOnly txtChamgo As New TextBox()

    Public Sub New()
        Me.Text = "참고사항"
        Me.Name = "frmConsultation"
        Me.Size = New System.Drawing.Size(520, 400)
        txtChamgo.Multiline = True
        txtChamgo.ScrollBars = ScrollBars.Vertical
        txtChamgo.Dock = DockStyle.Fill
        Me.Controls.Add(txtChamgo)
    End Sub

    ''' <summary>The notes as they stand.</summary>
    Public ReadOnly Property ChamgoText As String
        Get
            Return txtChamgo.Text
        End Get
    End Property

    ''' <summary>
    ''' Adds contents to the notes as a line "code contents" (code is the item code, e.g. MT057;
    ''' etc is added after the contents when given). gubun and auto tell which record the value
    ''' belongs to; the notes window keeps them with the line.
    ''' </summary>
    Public Sub chamgoInsert(gubun As String, code As String, contents As String, etc As String, auto As Long)
        Dim line As String = Trim(code & " " & contents & If(String.IsNullOrEmpty(etc), "", " " & etc))
        If txtChamgo.TextLength > 0 AndAlso Not txtChamgo.Text.EndsWith(vbCrLf) Then txtChamgo.AppendText(vbCrLf)
        txtChamgo.AppendText(line)
    End Sub
End Class
