Public Class frmPrintList


    Private Sub frmPrintList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' PassObject starts empty so that closing without confirming leaves no print signal; only
        ' Preview / Print sets "Go".
        LSD.PassObject = ""
        txtReportTitle.Text = My.Settings.PLReportTitle
        ' The setting is one-based and the list zero-based: a saved 3 selects index 2, item "3".
        ' Values outside 0 to 7 make this throw.
        cbColumnQty.SelectedIndex = My.Settings.PLNumberOfColumns - 1
        cbFontSize.Text = My.Settings.PLFontSize.ToString
        rbPortrait.Checked = My.Settings.PLOrientationPortrait
        rbLandscape.Checked = Not (My.Settings.PLOrientationPortrait)
    End Sub


    Private Sub cmdPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrintPreview.Click
        LSD.PassObject = "Go"
        My.Settings.PLReportTitle = txtReportTitle.Text
        My.Settings.PLOrientationPortrait = rbPortrait.Checked
        ' Val gives 0 for empty text, so 0 is saved if no column count is selected.
        My.Settings.PLNumberOfColumns = CInt(Val(cbColumnQty.Text))
        ' CSng throws on empty text when no font size is selected.
        My.Settings.PLFontSize = CSng(cbFontSize.Text)
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        LSD.PassObject = ""
        Me.Close()
        Me.Dispose()
    End Sub
End Class
