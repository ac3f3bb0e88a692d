''' <summary>
''' Shows the program's title, version and who it is licensed to ("Trial Mode" when unlicensed).
''' </summary>
Public Class frmAbout

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "About " & My.Application.Info.Title
        lblTitle.Text = My.Application.Info.Title
        lblVersion.Text = "Version " & Application.ProductVersion
        lblLicensedTo.Text = "Licensed to " & LicensedTo
    End Sub

End Class
