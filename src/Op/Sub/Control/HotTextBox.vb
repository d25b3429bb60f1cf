' Shows a titled text box with a button that drops down a HotTextPanel, hosted in a
' ToolStripDropDown, below the button. Each click hands the panel the current HotText value and a
' callback that appends the chosen text to the box. The panel is built with a lambda that closes
' the drop-down. The drop-down, its host and the panel are created once per control and disposed
' with it.
Namespace Op.Sub.Control
Public Class HotTextBox

    Private WithEvents TsDD As New ToolStripDropDown
    Private WithEvents TsHost As ToolStripControlHost
    Private WithEvents HTPnl As New HotTextPanel(Sub() TsDD.Close())

    Public Sub New()

        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.

        TsHost = New ToolStripControlHost(HTPnl) With {.AutoSize = False}
        TsDD.Items.Add(TsHost)

    End Sub

    Public Property Title As String
        Get
            Return lblTitle.Text
        End Get
        Set(value As String)
            lblTitle.Text = value
        End Set
    End Property

    Public Overrides Property Text As String
        Get
            Return TextBoxX1.Text
        End Get
        Set(value As String)
            TextBoxX1.Text = value
        End Set
    End Property

    Private _textReadOnly As Boolean = False
    Public Property TextReadOnly As Boolean
        Get
            Return _textReadOnly
        End Get
        Set(value As Boolean)
            TextBoxX1.ReadOnly = value
            _textReadOnly = value

            ' Hides the button while read-only, so no hot text can be appended then.
            btnHotkey.Visible = value = False
            If value Then
                TextBoxX1.BackColor = Color.White
            End If
        End Set
    End Property

    Private _titleSize As New Size(129, 18)

    Public Property TitleSize As Size
        Get
            Return _titleSize
        End Get
        Set(value As Size)
            _titleSize = value
            lblTitle.Size = value
        End Set
    End Property

    Public Property HotText As Controller.eHotText

    Private Sub btnHotkey_Click(sender As Object, e As EventArgs) Handles btnHotkey.Click
        Dim act As DelgBrintText =
                Sub(text As String)
                    ' Only non-blank content gets a line break first; with "abc" in the box and "
                    ' x " chosen, the box ends as "abc", CRLF, "x".
                    If TextBoxX1.Text?.Trim() <> "" Then TextBoxX1.AppendText(vbCrLf)
                    TextBoxX1.AppendText(text?.Trim())
                End Sub

        HTPnl.SetData(HotText, act)
        ' Opens the drop-down at the button's bottom-left corner.
        TsDD.Show(sender, 0, sender.Height)
    End Sub

    Delegate Sub DelgBrintText(text As String)
    Delegate Sub DelgClose()


    Private Sub HotTextBox_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If TsDD IsNot Nothing Then TsDD.Dispose()
        If TsHost IsNot Nothing Then TsHost.Dispose()
        If HTPnl IsNot Nothing Then HTPnl.Dispose()
    End Sub
End Class
End Namespace
