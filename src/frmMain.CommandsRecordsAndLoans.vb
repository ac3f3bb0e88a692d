Imports System.Data
Imports System.Data.OleDb
Imports Absolute_Media_Library.modData
Imports Absolute_Media_Library.modMain
Imports System.Drawing.Drawing2D
Imports Infragistics.Win

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    Private Sub menuSortCategoryArtistTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuSortCategoryArtistTitle.Click
        ugTitles.DisplayLayout.Bands(0).SortedColumns.Clear()
        ugTitles.DisplayLayout.Bands(0).Columns("Category").SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
        ugTitles.DisplayLayout.Bands(0).Columns("Artist").SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
        ugTitles.DisplayLayout.Bands(0).Columns("Title").SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
    End Sub

    Private Sub menuSortCategoryTitleArtist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuSortCategoryTitleArtist.Click
        ugTitles.DisplayLayout.Bands(0).SortedColumns.Clear()
        ugTitles.DisplayLayout.Bands(0).Columns("Category").SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
        ugTitles.DisplayLayout.Bands(0).Columns("Title").SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
        ugTitles.DisplayLayout.Bands(0).Columns("Artist").SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending

    End Sub

    Private Sub cmdViewGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdViewGrid.Click
        My.Settings.SplitterDistance = SplitContainer1.SplitterDistance
        SplitContainer1.Panel2Collapsed = True
        My.Settings.FullView = True
    End Sub

    Private Sub cmdViewRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdViewRecord.Click
        SplitContainer1.Panel2Collapsed = False
        My.Settings.FullView = False
    End Sub

    Private Sub cmdMediaAndCategories_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMediaAndCategories.Click
        Dim newForm As New frmCategoriesAndMediaTypes
        newForm.ShowDialog(Me)
    End Sub


    Private Sub cmdPeople_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPeople.Click
        Dim newForm As New frmBorrowers
        newForm.ShowDialog(Me)
    End Sub

    Private Sub cmdLoanReturn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoanReturn.Click
        Dim newForm As New frmLoanTransactions
        newForm.ShowDialog(Me)
    End Sub

    Private Sub cmdReports_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReports.Click

        If LSD.dsMain.Main.Rows.Count = 0 Then
            MsgBox("No library records to generate reports.", MsgBoxStyle.Information, "Error")
            Exit Sub
        End If


    End Sub

    Private Sub cmdReportInventoryByMediaType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReportInventoryByMediaType.Click
        lblMessage.Text = "Generating Report"
        lblDetail.Text = "Please wait..."
        ProgressBar1.Value = 0
        panelProgress.Show()
        cmdCancelProgress.Enabled = False
        panelProgress.Refresh()

        Dim SQL As String

        SQL = "SELECT [Media Type] AS IGROUP, COUNT([Media Type]) as Titles, COUNT([On Loan To]) AS [On Loan], AVG([Value]) AS [Avg Value], SUM([Value]) as [Total Value] FROM Main GROUP BY [Media Type] ORDER BY [Media Type]"
        dtReport = LSD.GetTableFromQuery(SQL)
        ProgressBar1.Maximum = dtReport.Rows.Count

        Dim rptMediaInventory As New arInventory

        rptMediaInventory.lblPageTitle.Text = "Inventory by Media Type"

        rptMediaInventory.lblIGROUP.Text = "Media Type"

        rptMediaInventory.Run()

        Dim frmViewer As New frmReportViewer
        frmViewer.Viewer1.Document = rptMediaInventory.Document
        frmViewer.Show()
        Application.DoEvents()
    End Sub

    Private Sub cmdReportInventoryByCategory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReportInventoryByCategory.Click
        lblMessage.Text = "Generating Report"
        lblDetail.Text = "Please wait..."
        ProgressBar1.Value = 0
        panelProgress.Show()
        cmdCancelProgress.Enabled = False
        panelProgress.Refresh()

        Dim SQL As String

        SQL = "SELECT [Category] AS IGROUP, COUNT([Category]) as Titles, COUNT([On Loan To]) AS [On Loan], AVG([Value]) AS [Avg Value], SUM([Value]) as [Total Value] FROM Main GROUP BY [Category] ORDER BY [Category]"
        dtReport = LSD.GetTableFromQuery(SQL)
        ProgressBar1.Maximum = dtReport.Rows.Count

        Dim rptMediaInventory As New arInventory

        rptMediaInventory.lblPageTitle.Text = "Inventory by Category"

        rptMediaInventory.lblIGROUP.Text = "Category"

        rptMediaInventory.Run()

        Dim frmViewer As New frmReportViewer
        frmViewer.Viewer1.Document = rptMediaInventory.Document
        frmViewer.Show()
        Application.DoEvents()

    End Sub

    Private Sub cmdReportInventoryByLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReportInventoryByLocation.Click
        lblMessage.Text = "Generating Report"
        lblDetail.Text = "Please wait..."
        ProgressBar1.Value = 0
        panelProgress.Show()
        cmdCancelProgress.Enabled = False
        panelProgress.Refresh()

        Dim SQL As String

        SQL = "SELECT [Location] AS IGROUP, COUNT([Location]) as Titles, COUNT([On Loan To]) AS [On Loan], AVG([Value]) AS [Avg Value], SUM([Value]) as [Total Value] FROM Main GROUP BY [Location] ORDER BY [Location]"
        dtReport = LSD.GetTableFromQuery(SQL)
        ProgressBar1.Maximum = dtReport.Rows.Count

        Dim rptMediaInventory As New arInventory

        rptMediaInventory.lblPageTitle.Text = "Inventory by Location"

        rptMediaInventory.lblIGROUP.Text = "Location"

        rptMediaInventory.Run()

        Dim frmViewer As New frmReportViewer
        frmViewer.Viewer1.Document = rptMediaInventory.Document
        frmViewer.Show()
        Application.DoEvents()
    End Sub

    Private Sub cmdConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConfig.Click
        Dim newForm As New frmProgramSettings
        newForm.ShowDialog(Me)
    End Sub

    Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
        Dim page As String = IO.Path.Combine(Application.StartupPath, "help", "index.htm")
        ' Mono on Linux opens no document through Process.Start (it fails with Access denied), so
        ' there the page is handed to xdg-open, which shows it in the user's browser.
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            System.Diagnostics.Process.Start("xdg-open", """" & page & """")
        Else
            System.Diagnostics.Process.Start(page)
        End If
    End Sub

    Private Sub cmdAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAbout.Click
        Dim newForm As New frmAbout
        newForm.ShowDialog(Me)
    End Sub

    Private Sub cmdActivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdActivate.Click
        Dim newForm As New frmActivate
        newForm.ShowDialog(Me)
    End Sub

#Region "Cataloging Tab"

    ''' <summary>
    ''' Opens the add dialog modally, then saves whatever it left in the dataset and re-applies the
    ''' grid's current sort without resetting it, so a new row lands in its sorted place rather than
    ''' at the end.
    ''' </summary>
    Private Sub cmdAddRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddRecord.Click
        Dim newForm As New frmAddRecord
        newForm.ShowDialog(Me)
        LSD.SaveData()
        ugTitles.DisplayLayout.Bands(0).SortedColumns.RefreshSort(False)
    End Sub

    Private Sub cmdDeleteRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteRecord.Click

        Dim response As DialogResult

        If txtMainID.Text = "" Then
            Exit Sub
        End If

        response = MsgBox("Are you sure you want to delete the title " & vbCrLf & vbCrLf & txtTitle.Text & " ?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Confirm")
        If response = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        ' The ID box holds the primary key as text, and Val turns it into a number for Find; the
        ' row is only marked deleted in the dataset until SaveData commits it, after which the
        ' detail fields are cleared.
        LSD.dsMain.Main.Rows.Find(Val(txtMainID.Text)).Delete()

        LSD.SaveData()
        ClearRecord()


    End Sub

    ''' <summary>
    ''' Copies the detail panel back into the selected Main row, rejecting a blank Title or Catalog
    ''' Number and any Catalog Number already held by another current row; nothing is written unless
    ''' both checks pass.
    ''' </summary>
    Private Sub cmdSaveRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveRecord.Click

        If txtMainID.Text = "" Then
            Exit Sub
        End If

        Dim dr As DataRow = LSD.dsMain.Main.Rows.Find(txtMainID.Text)

        If txtTitle.Text = "" Or txtCatalogNumber.Text = "" Then
            MsgBox("Title and Catalog Number are required fields", MsgBoxStyle.Exclamation, "Error")
            Exit Sub
        End If

        ' The uniqueness check runs only when the number has changed, so saving a record under its
        ' own number never matches itself; single quotes are doubled for the RowFilter literal,
        ' e.g. O'Brien becomes 'O''Brien'.
        If dr.Item("Catalog Number") <> txtCatalogNumber.Text Then
            Dim dv As New DataView(LSD.dsMain.Main, "[Catalog Number] = '" & txtCatalogNumber.Text.Replace("'", "''") & "'", "", DataViewRowState.CurrentRows)
            If dv.Count > 0 Then
                MsgBox("Catalog Number in use by another record.", MsgBoxStyle.Exclamation, "Error")
                Exit Sub
            End If
        End If


        dr.Item("Title") = txtTitle.Text
        dr.Item("Artist") = txtArtist.Text
        dr.Item("Category") = cbCategory.Text
        dr.Item("Media Type") = cbMediaType.Text
        ' Loan history rows are keyed by Catalog Number, not MainID, so changing the number here
        ' leaves earlier history under the old value, and ShowLoanHistory will no longer show it
        ' for this record.
        dr.Item("Catalog Number") = txtCatalogNumber.Text
        dr.Item("Media Date") = dtpMediaDate.Value
        ' Val reads only a leading number and gives 0 for empty or non-numeric text, e.g. "3
        ' discs" stores 3 and "" stores 0, so these numeric columns never receive text.
        dr.Item("Pieces") = Val(txtPieces.Text)
        dr.Item("Value") = Val(txtValue.Text)
        dr.Item("Industry Rating") = cbIndustryRating.Text
        dr.Item("Personal Rating") = Val(cbPersonalRating.Text)
        dr.Item("Location") = txtLocation.Text
        dr.Item("Notes") = txtNotes.Text

        LSD.SaveData()

    End Sub

#End Region

#Region "Loan Return"

    ''' <summary>
    ''' Loans every selected grid row to the borrower chosen in the dialog. The dialog returns its
    ''' choice through LSD: PassBoolean says whether to go ahead, PassString names the borrower and
    ''' PassDate gives the due date.
    ''' </summary>
    Private Sub cmLoan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmLoan.Click


        If ugTitles.Selected.Rows.Count = 0 Then
            Exit Sub
        End If


        Dim frmLoan As New frmLoanSelectedItems
        frmLoan.ShowDialog(Me)

        If LSD.PassBoolean = False Then
            Exit Sub
        End If

        lblMessage.Text = "Loaning Item(s)"
        lblDetail.Text = ""
        ProgressBar1.Value = 0
        ' Maximum is the last index, not the count, so with 3 selected rows the bar runs 0 to 2
        ' while the loop walks i from 2 down to 0 and shows Maximum - i as 0, 1, 2.
        ProgressBar1.Maximum = ugTitles.Selected.Rows.Count - 1
        panelProgress.Show()
        panelProgress.Refresh()

        Dim LoanedTo As String = LSD.PassString
        Dim DueBackDate As Date = LSD.PassDate

        Dim i As Integer
        Dim s As String
        Dim dr As DataRow
        Dim itemCount As Integer = ugTitles.Selected.Rows.Count - 1

        ' BeginUpdate stops the grid repainting for each row edit; EndUpdate after the loop
        ' repaints once.
        ugTitles.BeginUpdate()
        For i = itemCount To 0 Step -1

            lblDetail.Text = ugTitles.Selected.Rows(i).Cells("Title").Value
            ProgressBar1.Value = ProgressBar1.Maximum - i
            ProgressBar1.Refresh()
            Application.DoEvents()

            s = ugTitles.Selected.Rows(i).Cells("Catalog Number").Value

            ' Each item gets its loan fields set, its borrow count increased and a LOAN entry in
            ' LoanHistory keyed by catalog number, and all of it stays in memory until SaveData
            ' below.
            dr = LSD.dsMain.Main.FindByMainID(ugTitles.Selected.Rows(i).Cells("MainID").Value)
            dr.Item("On Loan To") = LoanedTo
            dr.Item("Loan Date") = Now()
            dr.Item("Due Back Date") = DueBackDate
            dr.Item("Times Borrowed") += 1
            LSD.dsMain.LoanHistory.AddLoanHistoryRow(Now(), s, "LOAN", LoanedTo)

            ' Cancelled is tested only after the current item is fully updated, so a cancel never
            ' leaves one item half-loaned; items already done are still committed by SaveData
            ' below, and itemCount is set to one less than the number done, for the message.
            If Cancelled = True Then
                itemCount -= i
                Exit For
            End If

            Application.DoEvents()

        Next
        ugTitles.EndUpdate()

        Application.DoEvents()
        lblMessage.Text = "Committing to database..."
        lblDetail.Text = "please wait..."

        ' ShowRecord reloads the detail panel from the first selected row so its loan fields match
        ' the edits, and re-sorting the history grid puts the new entries in date order.
        ShowRecord()
        ugLoanHistory.DisplayLayout.Bands(0).SortedColumns.RefreshSort(False)
        LSD.SaveData()
        UpdateStatusBar()
        panelProgress.Hide()
        ' itemCount held the last index, so adding 1 turns it back into the number of rows
        ' loaned for the message.
        itemCount += 1
        MsgBox(itemCount.ToString & " item(s) loaned to " & LoanedTo, MsgBoxStyle.Information, "Loan Complete")

    End Sub

    ''' <summary>
    ''' Mirrors the loan routine but clears the loan fields to DBNull and records a RETURN history
    ''' entry with an empty borrower; Times Borrowed is left unchanged.
    ''' </summary>
    Private Sub cmReturn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmReturn.Click

        If ugTitles.Selected.Rows.Count = 0 Then
            Exit Sub
        End If

        Dim response As DialogResult = MsgBox("Are you sure you want to return the selected item(s)?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Confirm")

        If response <> Windows.Forms.DialogResult.Yes Then
            Exit Sub
        End If

        lblMessage.Text = "Returning Item(s)"
        lblDetail.Text = ""
        ProgressBar1.Value = 0
        ProgressBar1.Maximum = ugTitles.Selected.Rows.Count - 1
        panelProgress.Show()
        panelProgress.Refresh()

        Dim i As Integer
        Dim s As String
        Dim dr As DataRow
        Dim itemCount As Integer = ugTitles.Selected.Rows.Count - 1

        ugTitles.BeginUpdate()
        For i = itemCount To 0 Step -1

            lblDetail.Text = ugTitles.Selected.Rows(i).Cells("Title").Value
            ProgressBar1.Value = ProgressBar1.Maximum - i
            ProgressBar1.Refresh()
            Application.DoEvents()

            s = ugTitles.Selected.Rows(i).Cells("Catalog Number").Value

            dr = LSD.dsMain.Main.FindByMainID(ugTitles.Selected.Rows(i).Cells("MainID").Value)
            ' Setting On Loan To to DBNull rather than an empty string matters to the inventory
            ' reports, whose COUNT([On Loan To]) counts only non-null values, so returned items
            ' drop out of the On Loan total.
            dr.Item("On Loan To") = DBNull.Value
            dr.Item("Loan Date") = DBNull.Value
            dr.Item("Due Back Date") = DBNull.Value

            LSD.dsMain.LoanHistory.AddLoanHistoryRow(Now(), s, "RETURN", "")
            If Cancelled = True Then
                itemCount -= i
                Exit For
            End If

            Application.DoEvents()

        Next
        ugTitles.EndUpdate()

        Application.DoEvents()
        lblMessage.Text = "Committing to database..."
        lblDetail.Text = "please wait..."

        ShowRecord()

        ugLoanHistory.DisplayLayout.Bands(0).SortedColumns.RefreshSort(False)
        LSD.SaveData()
        UpdateStatusBar()
        panelProgress.Hide()
        itemCount += 1
        MsgBox(itemCount.ToString & " item(s) returned ", MsgBoxStyle.Information, "Return(s) Complete")

    End Sub

    ''' <summary>
    ''' Binds the history grid to the LoanHistory rows whose Catalog Number equals the one in the
    ''' detail panel, or unbinds it when no database file is set.
    ''' </summary>
    Private Sub ShowLoanHistory()
        If LSD.DatabaseFile = "" Then
            ugLoanHistory.DataSource = Nothing
            Exit Sub
        End If

        ' The view is kept in LSD.dvLoanHistory rather than a local, and the catalog number has
        ' its quotes doubled for the filter literal, as in cmdSaveRecord.
        LSD.dvLoanHistory = New DataView(LSD.dsMain.LoanHistory, "[Catalog Number] = '" & txtCatalogNumber.Text.Replace("'", "''") & "'", "", DataViewRowState.CurrentRows)
        ugLoanHistory.DataSource = LSD.dvLoanHistory
        ' Every visible row shares the filtered catalog number, so that column and the ID add
        ' nothing and are hidden; Date descending puts the newest entry first.
        ugLoanHistory.DisplayLayout.Bands(0).Columns("ID").Hidden = True
        ugLoanHistory.DisplayLayout.Bands(0).Columns("Catalog Number").Hidden = True
        ugLoanHistory.DisplayLayout.Bands(0).SortedColumns.Clear()
        ugLoanHistory.DisplayLayout.Bands(0).Columns("Date").SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Descending


    End Sub

#End Region

#Region "Program Navigator"

    ''' <summary>
    ''' Copies the selected rows into dtReport and runs the list report. The dialog signals a cancel
    ''' by leaving LSD.PassObject empty.
    ''' </summary>
    Private Sub cmPrintList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmPrintList.Click

        If ugTitles.Selected.Rows.Count = 0 Then
            Exit Sub
        End If

        Dim newForm As New frmPrintList
        newForm.ShowDialog(Me)

        If LSD.PassObject = "" Then
            Exit Sub
        End If

        lblMessage.Text = "Generating Print List Report"
        lblDetail.Text = "Please wait..."
        ProgressBar1.Value = 0
        ProgressBar1.Maximum = ugTitles.Rows.Count
        panelProgress.Show()
        cmdCancelProgress.Enabled = False
        panelProgress.Refresh()

        lblDetail.Text = "Gathering Selected Rows..."
        lblDetail.Refresh()
        Application.DoEvents()

        ' dtReport is a new typed Main table so ImportRow copies rows with the same schema as the
        ' source.
        dtReport = New dsAML.MainDataTable

        Dim i As Integer
        ' The loop walks all grid rows and picks out the selected ones, not
        ' ugTitles.Selected.Rows, so the report keeps the grid's current display order; that is
        ' also why the bar's maximum is the full row count.
        For i = 0 To ugTitles.Rows.Count - 1
            ProgressBar1.Value = i
            If ugTitles.Rows(i).Selected = True Then
                dtReport.ImportRow(LSD.dsMain.Main.Rows.Find(ugTitles.Rows(i).Cells("MainID").Value))
            End If

            If Cancelled = True Then
                Exit For
            End If

        Next

        lblDetail.Text = "Generating Report..."
        lblDetail.Refresh()
        Application.DoEvents()
        ProgressBar1.Maximum = dtReport.Rows.Count

        Dim rptList As New arMediaList

        rptList.Run()

        ' dtReport is swapped for an empty table once Run has finished, dropping the copied rows
        ' before the viewer is shown.
        dtReport = New DataTable

        Dim frmViewer As New frmReportViewer
        frmViewer.Viewer1.Document = rptList.Document
        frmViewer.Show()
        Application.DoEvents()


    End Sub

    ''' <summary>
    ''' Same gathering as cmPrintList_Click, but the dialog's DialogResult decides whether to go on,
    ''' and the labels report is run instead.
    ''' </summary>
    Private Sub cmPrintLabels_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmPrintLabels.Click

        If ugTitles.Selected.Rows.Count = 0 Then
            Exit Sub
        End If

        Dim newForm As New frmPrintLabels
        Dim result As DialogResult = newForm.ShowDialog(Me)

        If result <> DialogResult.OK Then
            Exit Sub
        End If


        lblMessage.Text = "Generating Labels in Report Viewer"
        lblDetail.Text = "Please wait..."
        ProgressBar1.Value = 0
        ProgressBar1.Maximum = ugTitles.Rows.Count
        panelProgress.Show()
        cmdCancelProgress.Enabled = False
        panelProgress.Refresh()

        lblDetail.Text = "Gathering Selected Rows..."
        lblDetail.Refresh()
        Application.DoEvents()

        dtReport = New dsAML.MainDataTable
        Dim i As Integer
        For i = 0 To ugTitles.Rows.Count - 1
            ProgressBar1.Value = i
            If ugTitles.Rows(i).Selected = True Then
                dtReport.ImportRow(LSD.dsMain.Main.Rows.Find(ugTitles.Rows(i).Cells("MainID").Value))
            End If

            If Cancelled = True Then
                Exit For
            End If

        Next


        lblDetail.Text = "Generating Labels..."
        lblDetail.Refresh()
        Application.DoEvents()
        ProgressBar1.Maximum = dtReport.Rows.Count

        Dim rptLabels As New arMediaLabels

        rptLabels.Run()

        dtReport = New DataTable

        Dim frmViewer As New frmReportViewer
        frmViewer.Viewer1.Document = rptLabels.Document
        frmViewer.Show()
        Application.DoEvents()


    End Sub

    ''' <summary>
    ''' Deletes every selected item after a single confirmation, then commits all deletions with one
    ''' SaveData.
    ''' </summary>
    Private Sub cmDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmDelete.Click

        If ugTitles.Selected.Rows.Count = 0 Then
            Exit Sub
        End If

        Dim response As DialogResult = MsgBox("Are you sure you want to delete the selected item(s)?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Confirm")

        If response = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        lblMessage.Text = "Deleting Items"
        lblDetail.Text = ""
        ProgressBar1.Value = 0
        ProgressBar1.Maximum = ugTitles.Selected.Rows.Count

        panelProgress.Show()
        panelProgress.Refresh()

        ' The detail panel is cleared first so it cannot keep showing a record that is about to be
        ' deleted.
        ClearRecord()

        Dim i As Integer
        ' The upper bound is read once when the loop starts, so the loop makes one pass per row
        ' selected at that moment.
        For i = 1 To ugTitles.Selected.Rows.Count
            ProgressBar1.Value = i
            ' Index 0 is read on every pass, relying on each deleted row dropping out of the
            ' selection so the next selected row moves into first place.
            lblDetail.Text = ugTitles.Selected.Rows(0).Cells("Title").Value
            Application.DoEvents()
            LSD.dsMain.Main.Rows.Find(ugTitles.Selected.Rows(0).Cells("MainID").Value).Delete()
            Application.DoEvents()
            ugTitles.Update()
            UpdateStatusBar()
            If Cancelled Then Exit For
        Next


        lblMessage.Text = "Committing to database..."
        lblDetail.Text = "please wait..."
        LSD.SaveData()
        panelProgress.Hide()
        UpdateStatusBar()
    End Sub

    ''' <summary>
    ''' Sets one column to one value for every selected row: frmChangeField leaves the column name
    ''' in LSD.PassString, empty meaning cancel, and the new value in LSD.PassObject.
    ''' </summary>
    Private Sub cmChangeFieldData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmChangeFieldData.Click

        If ugTitles.Selected.Rows.Count = 0 Then
            Exit Sub
        End If

        Dim nf As New frmChangeField
        nf.ShowDialog(Me)

        If LSD.PassString = "" Then
            Exit Sub
        End If

        Dim response As DialogResult

        response = MsgBox("Are you sure you want to change the " & LSD.PassString & " for the selected item(s)?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Confirm")
        If response = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If


        lblMessage.Text = "Changing Item's " & LSD.PassString
        lblDetail.Text = ""
        ProgressBar1.Value = 0
        ProgressBar1.Maximum = ugTitles.Selected.Rows.Count - 1

        panelProgress.Show()
        panelProgress.Refresh()


        ClearRecord()

        Dim dr As DataRow

        Dim i As Integer
        For i = ugTitles.Selected.Rows.Count - 1 To 0 Step -1
            ProgressBar1.Value = ProgressBar1.Maximum - i
            lblDetail.Text = ugTitles.Selected.Rows(i).Cells("Title").Value
            Application.DoEvents()
            dr = LSD.dsMain.Main.Rows.Find(ugTitles.Selected.Rows(i).Cells("MainID").Value)
            ' The column is picked by name at run time, so PassString must match a Main column
            ' name and PassObject must fit that column's type.
            dr.Item(LSD.PassString) = LSD.PassObject
            Application.DoEvents()
            UpdateStatusBar()
            If Cancelled Then Exit For

        Next


        lblMessage.Text = "Committing to database..."
        lblDetail.Text = "please wait..."
        LSD.SaveData()
        ugTitles.Update()
        UpdateStatusBar()
        ' The panel was cleared before the loop, so ShowRecord reloads it from the first selected
        ' row to show the changed value.
        ShowRecord()
        panelProgress.Hide()

    End Sub

    Private Sub cmSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmSelectAll.Click
        ' Rows.All returns a plain object array, so it is cast to an UltraGridRow array for
        ' AddRange.
        ugTitles.Selected.Rows.AddRange(DirectCast(ugTitles.Rows.All, Infragistics.Win.UltraWinGrid.UltraGridRow()))
    End Sub




#End Region


#Region "Routines"

    ''' <summary>
    ''' Fills the detail panel from the first selected grid row; with nothing selected it returns
    ''' and leaves the panel unchanged.
    ''' </summary>
    Friend Sub ShowRecord()

        If ugTitles.Selected.Rows.Count = 0 Then
            Exit Sub
        End If

        Dim r As Infragistics.Win.UltraWinGrid.UltraGridRow = ugTitles.Selected.Rows(0)

        Dim i As Integer
        ' Any DBNull cell in the selected row is replaced with an empty string first, so the text
        ' assignments below always receive a string.
        For i = 0 To r.Cells.Count - 1
            If IsDBNull(r.Cells(i).Value) Then
                r.Cells(i).Value = ""
            End If
        Next


        txtMainID.Text = r.Cells("MainID").Value
        txtTitle.Text = r.Cells("Title").Value
        txtArtist.Text = r.Cells("Artist").Value
        cbCategory.Text = r.Cells("Category").Value
        cbMediaType.Text = r.Cells("Media Type").Value
        txtCatalogNumber.Text = r.Cells("Catalog Number").Value
        txtNotes.Text = r.Cells("Notes").Value


        ' DateTimePicker refuses values below MinDate, so a Media Date that is not a date or is
        ' not later than MinDate falls back to 1/1/2000.
        If IsDate(r.Cells("Media Date").Value) Then
            If r.Cells("Media Date").Value > dtpMediaDate.MinDate Then
                dtpMediaDate.Value = r.Cells("Media Date").Value
            Else
                dtpMediaDate.Value = "1/1/2000"
            End If
        Else
            dtpMediaDate.Value = "1/1/2000"
        End If


        txtPieces.Text = r.Cells("Pieces").Value
        txtValue.Text = r.Cells("Value").Value
        txtLocation.Text = r.Cells("Location").Value
        cbIndustryRating.Text = r.Cells("Industry Rating").Value
        cbPersonalRating.Text = r.Cells("Personal Rating").Value
        txtOnLoanTo.Text = r.Cells("On Loan To").Value

        ' With no borrower, the loan date and due date controls are hidden rather than filled.
        If txtOnLoanTo.Text = "" Then
            txtLoanDate.Visible = False
            dtpDueBackDate.Visible = False
        Else
            txtLoanDate.Text = r.Cells("Loan Date").Value
            txtLoanDate.Visible = True
            ' The due date is shown only when it is later than the picker's MinDate; otherwise the
            ' picker stays hidden instead of being assigned an out-of-range value.
            If r.Cells("Due Back Date").Value > dtpDueBackDate.MinDate Then
                dtpDueBackDate.Value = r.Cells("Due Back Date").Value
                dtpDueBackDate.Visible = True
            Else
                dtpDueBackDate.Visible = False
            End If

        End If

        txtTimesBorrowed.Text = r.Cells("Times Borrowed").Value

        ' The loan history grid is rebuilt only when TabControl1's selected index is 3, so moving
        ' between records does not re-filter it on other tabs.
        If TabControl1.SelectedIndex = 3 Then
            ShowLoanHistory()
        End If

    End Sub
#End Region

End Class
