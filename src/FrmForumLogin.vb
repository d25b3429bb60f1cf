' Edits the forum login kept in SettingsText. The boxes start with the saved ID and password, or
' with modCommon's viewer account when a saved value is blank. Save stores both boxes and closes
' the form; it runs from OK or Enter in the password box, while Cancel and Escape close without
' saving.
Imports cspModCommon

Public Class FrmForumLogin
    Private ReadOnly Property Id() As String
        Get
            ' Whitespace-only saved values count as unset, so the fallback account is shown
            ' instead.
            If String.IsNullOrWhiteSpace(SettingsText.ForumId) = True Then Return modCommon.BaseListR.검안실.forumViewer.id
            Return SettingsText.ForumId
        End Get
    End Property
    Private ReadOnly Property Pwd() As String
        Get
            If String.IsNullOrWhiteSpace(SettingsText.ForumPwd) = True Then Return modCommon.BaseListR.검안실.forumViewer.pwd
            Return SettingsText.ForumPwd
        End Get
    End Property


    Public Sub New()

        '이 문서는 디자이너에 필요합니다.
        InitializeComponent()

        '초기화할 코드는 InitializeComponent() 호출 뒤에 추가하세요.
        txtUserID.Text = Me.Id
        txtPassword.Text = Me.Pwd

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        Save()
    End Sub

    Private Sub txtUserID_KeyDown(sender As Object, e As KeyEventArgs) Handles txtUserID.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter on an empty or space-only ID keeps focus here; otherwise focus moves to
                ' the password box.
                If Trim(txtUserID.Text) = "" Then
                    txtUserID.Focus()
                Else
                    txtPassword.HideSelection = False
                    txtPassword.Focus()
                End If
        End Select
    End Sub

    Private Sub txtPassword_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPassword.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                Save()
        End Select
    End Sub

    Private Sub Save()
        ' Text is stored untrimmed, and a blank value saved here makes the next opening fall back
        ' to the viewer account.
        SettingsText.ForumId = txtUserID.Text
        SettingsText.ForumPwd = txtPassword.Text

        Me.Close()
    End Sub

    Private Sub FrmForumLogin_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub


End Class
