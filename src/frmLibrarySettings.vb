''' <summary>
''' Edits the single configuration record, row 0 of LSD.dsMain.Config, which must already exist.
''' Load copies its password, librarian, library-name, notes and two flag columns into the controls,
''' and OK writes every control back to the same columns before calling LSD.SaveData. Cancel closes
''' without touching the row. The security panel is shown only while the UseSecurity checkbox is
''' ticked.
''' </summary>
Public Class frmLibrarySettings

    Private Sub frmLibrarySettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtAdminPassword.Text = LSD.dsMain.Config.Rows(0)("AdminPassword")
        txtBrowsePassword.Text = LSD.dsMain.Config.Rows(0)("BrowsePassword")
        txtEditPassword.Text = LSD.dsMain.Config.Rows(0)("EditPassword")
        txtLibrarianEmail.Text = LSD.dsMain.Config.Rows(0)("LibrarianEmail")
        txtLibrarianName.Text = LSD.dsMain.Config.Rows(0)("LibrarianName")
        txtLibraryName.Text = LSD.dsMain.Config.Rows(0)("LibraryName")
        txtNotes.Text = LSD.dsMain.Config.Rows(0)("Notes")
        cbMayDelete.Checked = LSD.dsMain.Config.Rows(0)("EditDelete")
        cbUseSecurity.Checked = LSD.dsMain.Config.Rows(0)("UseSecurity")

        ' Set directly because assigning Checked above raises CheckedChanged only when the value
        ' differs from the designer default.
        panelSecurity.Visible = cbUseSecurity.Checked

    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        LSD.dsMain.Config.Rows(0)("AdminPassword") = txtAdminPassword.Text
        LSD.dsMain.Config.Rows(0)("BrowsePassword") = txtBrowsePassword.Text
        LSD.dsMain.Config.Rows(0)("EditPassword") = txtEditPassword.Text
        LSD.dsMain.Config.Rows(0)("LibrarianEmail") = txtLibrarianEmail.Text
        LSD.dsMain.Config.Rows(0)("LibrarianName") = txtLibrarianName.Text
        LSD.dsMain.Config.Rows(0)("LibraryName") = txtLibraryName.Text
        LSD.dsMain.Config.Rows(0)("Notes") = txtNotes.Text
        LSD.dsMain.Config.Rows(0)("EditDelete") = cbMayDelete.Checked
        LSD.dsMain.Config.Rows(0)("UseSecurity") = cbUseSecurity.Checked

        ' Runs after every column is written, so the save sees the new values.
        LSD.SaveData()
        Me.Close()
        Me.Dispose()

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' No write-back happens here, so edits made in the controls are discarded.
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub cbUseSecurity_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbUseSecurity.CheckedChanged
        panelSecurity.Visible = cbUseSecurity.Checked
    End Sub
End Class
