''' <summary>
''' Report class whose layout comes from the designer half; the handlers here fit it to the saved
''' page size and feed it rows from dtReport.
''' </summary>
Public Class arInventory

    ''' <summary>
    ''' Toggled on every detail row to shade alternate rows; it starts False, so the first row is
    ''' WhiteSmoke.
    ''' </summary>
    Dim Alt As Boolean

    Private Sub arInventory_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        'Format Page Settings
        Me.PageSettings.PaperWidth = My.Settings.PageSizeWidth
        Me.PageSettings.PaperHeight = My.Settings.PageSizeHeight
        Me.PageSettings.Gutter = 0
        Me.PageSettings.Margins.Top = My.Settings.PageMarginTop
        Me.PageSettings.Margins.Bottom = My.Settings.PageMarginBottom
        Me.PageSettings.Margins.Left = My.Settings.PageMarginLeft
        Me.PageSettings.Margins.Right = My.Settings.PageMarginRight

        ' Printable width is the paper width minus both side margins; for example, 8.5 - (0.75 +
        ' 0.75) = 7.0, and every full-width control below is stretched to it.
        Me.PrintWidth = My.Settings.PageSizeWidth - (My.Settings.PageMarginLeft + My.Settings.PageMarginRight)

        'Format Page Header
        lblPageTitle.Left = 0
        lblPageTitle.Width = Me.PrintWidth

        'Format Page Footer
        lblCopyright.Left = 0
        lblCopyright.Width = Me.PrintWidth

        'Format Detail
        lineHeader.Left = 0
        lineHeader.Width = Me.PrintWidth
        lineFooter.Left = 0
        lineFooter.Width = Me.PrintWidth

        ' Columns are anchored one inch apart from the right edge, with 0.9375-inch boxes, so for
        ' a 7.0 width the Total, Avg, On Loan and Titles columns start at 6, 5, 4 and 3.
        lblTotalValue.Left = Me.PrintWidth - 1
        txtTotalValue.Left = Me.PrintWidth - 1
        txtTotalValueT.Left = Me.PrintWidth - 1

        lblAvgValue.Left = Me.PrintWidth - 2
        txtAvgValue.Left = Me.PrintWidth - 2
        txtAvgValueT.Left = Me.PrintWidth - 2

        lblOnLoan.Left = Me.PrintWidth - 3
        txtOnLoan.Left = Me.PrintWidth - 3
        txtOnLoanT.Left = Me.PrintWidth - 3

        lblTitles.Left = Me.PrintWidth - 4
        txtTitles.Left = Me.PrintWidth - 4
        txtTitlesT.Left = Me.PrintWidth - 4

        Me.lblCopyright.Text = "Absolute Media Library® / ©Copyright Privitra Systems / Licensed to " & LicensedTo

    End Sub

    Private Sub arInventory_DataInitialize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.DataInitialize

        ' Resetting the index lets a rerun start from the first row; these field names must match
        ' both dtReport's columns and the designer's DataField values.
        CurrentRecord = 0

        Fields.Add("IGROUP")
        Fields.Add("Titles")
        Fields.Add("On Loan")
        Fields.Add("Avg Value")
        Fields.Add("Total Value")

    End Sub

    ''' <summary>
    ''' Called once per row. CurrentRecord is both the row index and the progress value, counting
    ''' rows already consumed.
    ''' </summary>
    Private Sub arInventory_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport3.FetchEventArgs) Handles Me.FetchData

        'update progress bar
        frmMain.ProgressBar1.Value = CurrentRecord
        frmMain.ProgressBar1.Refresh()
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()

        'process user cancel
        If Cancelled = True Then Me.Cancel()

        'end of report
        If CurrentRecord = dtReport.Rows.Count Then
            eArgs.EOF = True
            frmMain.lblDetail.Text = "Applying final touches..."
            frmMain.panelProgress.Refresh()
            System.Windows.Forms.Application.DoEvents()
            Exit Sub
        End If

        Fields("IGROUP").Value = dtReport.Rows(CurrentRecord)("IGROUP")
        Fields("Titles").Value = dtReport.Rows(CurrentRecord)("Titles")
        Fields("On Loan").Value = dtReport.Rows(CurrentRecord)("On Loan")
        Fields("Avg Value").Value = dtReport.Rows(CurrentRecord)("Avg Value")
        Fields("Total Value").Value = dtReport.Rows(CurrentRecord)("Total Value")

        ' Advanced only after copying, so the next call reads the next row.
        CurrentRecord += 1

        eArgs.EOF = False

    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format

        If Alt = True Then
            Me.Detail1.BackColor = System.Drawing.Color.Transparent
        Else
            Me.Detail1.BackColor = System.Drawing.Color.WhiteSmoke
        End If

        Alt = Not Alt

    End Sub

    Private Sub GroupFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupFooter1.Format

        ' The footer average is queried from the whole Main table rather than summed from the
        ' report rows like the other totals.
        Dim dt As DataTable = LSD.GetTableFromQuery("SELECT AVG([Value]) AS AV FROM Main")
        Me.txtAvgValueT.Text = Format(dt.Rows(0)(0), "$#,##0.00")

    End Sub

End Class
