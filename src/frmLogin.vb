''' <summary>
''' Asks which user to log in as (Browser, Editor or Administrator) and the password. OK leaves
''' them in modMain.LoginAs and modMain.LoginPassword; frmMain.Login checks the password.
''' </summary>
Public Class frmLogin

    Private Sub frmLogin_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        ' The form may be shown again (cmdLogin), so each showing starts from the current user
        ' and an empty password.
        If Not Me.Visible Then Exit Sub
        cbLoginAs.SelectedIndex = Math.Max(cbLoginAs.Items.IndexOf(LoginAs & ""), 0)
        txtPassword.Text = ""
        Me.ActiveControl = txtPassword
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        LoginAs = cbLoginAs.Text
        LoginPassword = txtPassword.Text
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

End Class
