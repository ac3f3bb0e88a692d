Public Class frmReportViewer

    ''' <summary>
    ''' The report commands of frmMain leave the progress panel up while the report runs and then
    ''' show this form with the finished document; hiding the panel here gives the main window
    ''' back.
    ''' </summary>
    Private Sub frmReportViewer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        frmMain.panelProgress.Hide()
    End Sub

End Class
