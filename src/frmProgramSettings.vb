''' <summary>
''' Fills the controls from the saved user settings when the dialog loads, lets the user edit them,
''' and writes every value back and saves only when OK is clicked. Cancel closes the dialog without
''' saving. The secondary sort list stays disabled whenever the primary sort is blank. Page sizes
''' and margins are edited as free text and turned into numbers only when saved.
''' </summary>
Public Class frmProgramSettings

  Private Sub frmProgramSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    txtDefaultLibrary.Text = My.Settings.StartupLibraryFile
    cbSortPrimary.Text = My.Settings.DefaultSortPrimary
    cbSortSecondary.Text = My.Settings.DefaultSortSecondary

    txtPageSizeWidth.Text = My.Settings.PageSizeWidth.ToString
    txtPageSizeHeight.Text = My.Settings.PageSizeHeight.ToString
    txtPageMarginTop.Text = My.Settings.PageMarginTop.ToString
    txtPageMarginBottom.Text = My.Settings.PageMarginBottom.ToString
    txtPageMarginLeft.Text = My.Settings.PageMarginLeft.ToString
    txtPageMarginRight.Text = My.Settings.PageMarginRight.ToString
  End Sub

  Private Sub cbSortPrimary_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSortPrimary.SelectedIndexChanged
    ' A blank primary means no default sort, so the secondary choice is cleared and locked because
    ' it has nothing to sort beneath.
    If cbSortPrimary.Text = "" Then
      cbSortSecondary.Enabled = False
      cbSortSecondary.Text = ""
    Else
      cbSortSecondary.Enabled = True
    End If
  End Sub

  Private Sub cmdClearDefaultLibrary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClearDefaultLibrary.Click
    txtDefaultLibrary.Text = ""
  End Sub

  Private Sub cmdChangeDefaultLibrary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChangeDefaultLibrary.Click
    ' The file picker opens in the data folder, and the path box changes only when the user
    ' confirms a file.
    OpenFileDialog1.InitialDirectory = My.Settings.DataFolderPath

    Dim Result As DialogResult
    Result = OpenFileDialog1.ShowDialog(Me)

    If Result = Windows.Forms.DialogResult.OK Then
      txtDefaultLibrary.Text = OpenFileDialog1.FileName
    End If
  End Sub

  ''' <summary>
  ''' Only the boxes change here, to a page of 8.5 by 11 inches with 0.75-inch margins and a 1-inch
  ''' bottom, and nothing is stored until OK.
  ''' </summary>
  Private Sub cmdRestorePageDefaults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRestorePageDefaults.Click
    txtPageSizeWidth.Text = 8.5
    txtPageSizeHeight.Text = 11
    txtPageMarginTop.Text = 0.75
    txtPageMarginBottom.Text = 1
    txtPageMarginLeft.Text = 0.75
    txtPageMarginRight.Text = 0.75
  End Sub

  Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
    My.Settings.StartupLibraryFile = txtDefaultLibrary.Text
    My.Settings.DefaultSortPrimary = cbSortPrimary.Text
    My.Settings.DefaultSortSecondary = cbSortSecondary.Text
    ' Val reads leading numeric text and ignores the rest, so "8.5in" gives 8.5 and "abc" gives 0.
    My.Settings.PageSizeWidth = CSng(Val(txtPageSizeWidth.Text))
    My.Settings.PageSizeHeight = CSng(Val(txtPageSizeHeight.Text))
    My.Settings.PageMarginTop = CSng(Val(txtPageMarginTop.Text))
    My.Settings.PageMarginBottom = CSng(Val(txtPageMarginBottom.Text))
    My.Settings.PageMarginLeft = CSng(Val(txtPageMarginLeft.Text))
    My.Settings.PageMarginRight = CSng(Val(txtPageMarginRight.Text))
    My.Settings.Save()
    Me.Close()
    Me.Dispose()
  End Sub

  Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
    ' The form is disposed with no settings written, so every edit is discarded.
    Me.Close()
    Me.Dispose()
  End Sub
End Class
