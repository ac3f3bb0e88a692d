''' <summary>
''' Dialog that returns its result through the shared LSD.PassString and LSD.PassObject values
''' rather than a DialogResult.
''' </summary>
Public Class frmChangeField

    ''' <summary>
    ''' Activated runs each time the dialog becomes active, so focus lands on the text box before
    ''' any field-specific focus is applied.
    ''' </summary>
    Private Sub frmChangeField_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Move focus to free text box
        txtText.Focus()
    End Sub

    Private Sub frmChangeField_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Set options for category combobox
        cbCategories.DisplayMember = "Category"
        cbCategories.ValueMember = "Category"
        ' The display and value members are set before DataSource, so the list binds straight to
        ' the Category column.
        cbCategories.DataSource = LSD.dsMain.Categories

        ' Set options for media type combobox
        cbMediaTypes.DisplayMember = "MediaType"
        cbMediaTypes.ValueMember = "MediaType"
        cbMediaTypes.DataSource = LSD.dsMain.MediaTypes

        ' Move all controls to the same location and width
        cbCategories.Left = txtText.Left
        cbMediaTypes.Left = txtText.Left
        dtpDate.Left = txtText.Left
        cbCategories.Top = txtText.Top
        cbMediaTypes.Top = txtText.Top
        dtpDate.Top = txtText.Top
        cbCategories.Width = txtText.Width
        cbMediaTypes.Width = txtText.Width
        dtpDate.Width = txtText.Width

        ' Default the first item in the combo box to be selected
        cbField.SelectedItem = "Title"
    End Sub

    ''' <summary>
    ''' The designer sets KeyPreview to True, so Enter and Escape reach this handler even while a
    ''' child control has focus.
    ''' </summary>
    Private Sub frmChangeField_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                cmdCancel_Click(sender, e)
            Case Keys.Enter
                cmdOK_Click(sender, e)
        End Select
    End Sub

    Private Sub cbField_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbField.SelectedIndexChanged
        ' Set visibility of controls
        SetVisible()

        ' Set the focus on the right control
        Select Case cbField.Text
            ' cbField is a DropDownList, so its Text is always one of the nine designer items.
            Case "Title", "Artist", "Value", "Industry Rating", "Personal Rating", "Location"
                txtText.Focus()
            Case "Media Type"
                cbMediaTypes.Focus()
            Case "Category"
                cbCategories.Focus()
            Case "Media Date"
                dtpDate.Focus()
        End Select
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' Create variable to house text/object to replace original value
        LSD.PassString = cbField.Text

        ' Set object in parent form to replacement text based on field selected
        Select Case cbField.Text
            Case "Title", "Artist", "Value", "Industry Rating", "Personal Rating", "Location"
                ' Only an empty string is rejected; a string of spaces passes.
                If txtText.Text = "" Then
                    MsgBox("Replacement text not entered.", MsgBoxStyle.Information, "Error")
                    Exit Sub
                End If
                LSD.PassObject = txtText.Text
            Case "Media Type"
                LSD.PassObject = cbMediaTypes.Text
            Case "Category"
                LSD.PassObject = cbCategories.Text
            Case "Media Date"
                ' The date is passed as a DateTime, not text, which is why PassObject holds an
                ' Object.
                LSD.PassObject = dtpDate.Value
        End Select
        ' Disposing closes the dialog; the caller reads the LSD values afterwards.
        Close()
        Dispose()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Set string to null
        LSD.PassString = ""
        Close()
        Dispose()
    End Sub

    ''' <summary>
    ''' Shows exactly one of the four editors for the chosen field.
    ''' </summary>
    Private Sub SetVisible()
        ' Control visibility of controls
        Select Case cbField.Text
            Case "Title", "Artist", "Value", "Industry Rating", "Personal Rating", "Location"
                txtText.Visible = True
                cbMediaTypes.Visible = False
                cbCategories.Visible = False
                dtpDate.Visible = False
            Case "Media Type"
                txtText.Visible = False
                cbMediaTypes.Visible = True
                cbCategories.Visible = False
                dtpDate.Visible = False
            Case "Category"
                txtText.Visible = False
                cbMediaTypes.Visible = False
                cbCategories.Visible = True
                dtpDate.Visible = False
            Case "Media Date"
                txtText.Visible = False
                cbMediaTypes.Visible = False
                cbCategories.Visible = False
                dtpDate.Visible = True
        End Select
    End Sub

End Class
