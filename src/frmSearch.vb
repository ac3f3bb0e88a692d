Public Class frmSearch

    Private Sub frmSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If LSD.SearchFilter = "" Then rbListedRecords.Enabled = False
        txtSearchFor.Focus()

    End Sub

    ''' <summary>
    ''' KeyPreview is on, so the form sees Enter before the focused control does, and Enter runs the
    ''' same checks and filter building as the OK button.
    ''' </summary>
    Private Sub frmSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyData
            Case Keys.Enter
                cmdOK_Click(Me, Nothing)
        End Select
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If txtSearchFor.Text = "" Then
            MsgBox("No text entered to search for", MsgBoxStyle.Critical, "Human Error")


        ElseIf cbArtist.Checked = False And cbNotes.Checked = False And cbTitle.Checked = False And cbMediaType.Checked = False And cbCategory.Checked = False And cbCatalogNumber.Checked = False Then
            MsgBox("No fields selected to search", MsgBoxStyle.Critical, "Human Error")


        Else
            Dim strSearchFilter As String = ""
            ' The text is cleaned once by LSD.CleanStringForSQL, and that one result is reused in
            ' every field clause below.
            Dim strTempSearchString As String = LSD.CleanStringForSQL(txtSearchFor.Text)

            ' The expression starts empty, so the first checked field starts it and each later one
            ' is joined with OR; for example, Title and Notes with "jazz" give "Title LIKE
            ' '%jazz%' OR Notes LIKE '%jazz%'".
            If cbTitle.Checked Then strSearchFilter = "Title LIKE '%" & strTempSearchString & "%'"
            If cbArtist.Checked Then
                If strSearchFilter <> "" Then
                    strSearchFilter = strSearchFilter & " OR Artist LIKE '%" & strTempSearchString & "%'"
                Else
                    strSearchFilter = "Artist LIKE '%" & strTempSearchString & "%'"
                End If
            End If
            If cbNotes.Checked Then
                If strSearchFilter <> "" Then
                    strSearchFilter = strSearchFilter & " OR Notes LIKE '%" & strTempSearchString & "%'"
                Else
                    strSearchFilter = "Notes LIKE '%" & strTempSearchString & "%'"
                End If
            End If
            If cbCategory.Checked Then
                If strSearchFilter <> "" Then
                    strSearchFilter = strSearchFilter & " OR Category LIKE '%" & strTempSearchString & "%'"
                Else
                    strSearchFilter = "Category LIKE '%" & strTempSearchString & "%'"
                End If
            End If

            If cbMediaType.Checked Then
                If strSearchFilter <> "" Then
                    ' Column names that contain spaces are wrapped in brackets.
                    strSearchFilter = strSearchFilter & " OR [Media Type] LIKE '%" & strTempSearchString & "%'"
                Else
                    strSearchFilter = "[Media Type] LIKE '%" & strTempSearchString & "%'"
                End If
            End If

            If cbCatalogNumber.Checked Then
                If strSearchFilter <> "" Then
                    strSearchFilter = strSearchFilter & " OR [Catalog Number] LIKE '%" & strTempSearchString & "%'"
                Else
                    strSearchFilter = "[Catalog Number] LIKE '%" & strTempSearchString & "%'"
                End If
            End If

            If rbEntireLibrary.Checked = True Then
                LSD.SearchFilter = strSearchFilter
            Else
                ' The parentheses stop the new OR chain from mixing with the old filter, so "A"
                ' narrowed by "B OR C" becomes "(A) AND (B OR C)".
                LSD.SearchFilter = "(" & LSD.SearchFilter & ") AND (" & strSearchFilter & ")"
            End If

            ' The dialog sets no DialogResult, so the caller gets its result only through
            ' LSD.SearchFilter. It is closed before it is disposed: under Mono a modal form
            ' disposed while open leaves the main window disabled.
            Me.Close()
            Me.Dispose()
        End If

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Cancel closes the dialog and leaves LSD.SearchFilter as it was.
        Me.Close()
        Me.Dispose()
    End Sub

End Class
