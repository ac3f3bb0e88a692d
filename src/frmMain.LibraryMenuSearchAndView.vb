Imports System.IO
Imports Infragistics.Win.UltraWinGrid
Imports Microsoft.Office.Interop
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Exports every row of the Main table as one XML file, and will not replace a file that
    ''' already exists. The four handlers below follow the same steps for other tables, so a change
    ''' to one usually belongs in all five.
    ''' </summary>
    Private Sub menuExportXMLMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuExportXMLMain.Click

        Dim response As DialogResult

        ' SaveFileDialog1 is shared by all five exports and keeps its property values between
        ' uses, so every field is set again here. Otherwise the title and file name of the
        ' previous export would show up.
        With SaveFileDialog1

            .Title = "Export Main Table to XML"
            .FileName = "Exported Main Table (XML)"
            .DefaultExt = "xml"
            .Filter = "XML files (*.xml)|*.xml"
            .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            ' The overwrite prompt is switched off because the FileExists check below refuses any
            ' existing file outright instead of asking whether to replace it.
            .OverwritePrompt = False

        End With

        response = SaveFileDialog1.ShowDialog(Me)

        ' Only Cancel stops the export; any other result, normally OK, goes ahead with the chosen
        ' path.
        If response = Windows.Forms.DialogResult.Cancel Then

            Exit Sub

        End If

        ' An existing file is never replaced; the user has to pick a new name and start the export
        ' again.
        If My.Computer.FileSystem.FileExists(SaveFileDialog1.FileName) Then

            MsgBox("File exists already", MsgBoxStyle.Critical, "Error")
            Exit Sub

        End If


        lblMessage.Text = "Exporting Table Main"

        lblDetail.Text = "Please Wait..."

        panelProgress.Show()  'Show the progress report

        ' WriteXml runs as one blocking call on the UI thread with nothing that checks for
        ' cancellation, so the Cancel button stays disabled while the panel is shown.
        cmdCancelProgress.Enabled = False


        Try
            ' Writes the current in-memory contents of the Main DataTable, not a fresh read from
            ' the database file, so unsaved edits in dsMain are included.
            LSD.dsMain.Main.WriteXml(SaveFileDialog1.FileName)

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error Exporting")

            panelProgress.Hide()

            Exit Sub

        End Try

        panelProgress.Hide()

        MsgBox("Export Complete", MsgBoxStyle.Information, "Export Complete")

    End Sub


    ''' <summary>
    ''' Same steps as the Main export, applied to the People table of dsMain.
    ''' </summary>
    Private Sub menuExportXMLPeople_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuExportXMLPeople.Click

        Dim response As DialogResult

        With SaveFileDialog1

            .Title = "Export People Table to XML"
            .FileName = "Exported People Table (XML)"
            .DefaultExt = "xml"
            .Filter = "XML files (*.xml)|*.xml"
            .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            .OverwritePrompt = False

        End With

        response = SaveFileDialog1.ShowDialog(Me)

        If response = Windows.Forms.DialogResult.Cancel Then

            Exit Sub

        End If

        If My.Computer.FileSystem.FileExists(SaveFileDialog1.FileName) Then

            MsgBox("File exists already", MsgBoxStyle.Critical, "Error")
            Exit Sub

        End If


        lblMessage.Text = "Exporting Table People"

        lblDetail.Text = "Please Wait..."

        panelProgress.Show()  'Show the progress report

        cmdCancelProgress.Enabled = False


        Try

            ' Writes the People DataTable held in memory to the chosen path.
            LSD.dsMain.People.WriteXml(SaveFileDialog1.FileName)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error Exporting")
            panelProgress.Hide()
            Exit Sub
        End Try

        panelProgress.Hide()

        MsgBox("Export Complete", MsgBoxStyle.Information, "Export Complete")


    End Sub

    ''' <summary>
    ''' Same steps as the Main export, applied to the LoanHistory table.
    ''' </summary>
    Private Sub menuExportXMLLoanHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuExportXMLLoanHistory.Click

        Dim response As DialogResult

        With SaveFileDialog1

            .Title = "Export Loan History Table to XML"
            .FileName = "Exported Loan History Table (XML)"
            .DefaultExt = "xml"
            .Filter = "XML files (*.xml)|*.xml"
            .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            .OverwritePrompt = False

        End With

        response = SaveFileDialog1.ShowDialog(Me)

        If response = Windows.Forms.DialogResult.Cancel Then

            Exit Sub

        End If

        If My.Computer.FileSystem.FileExists(SaveFileDialog1.FileName) Then

            MsgBox("File exists already", MsgBoxStyle.Critical, "Error")
            Exit Sub

        End If


        lblMessage.Text = "Exporting Table Loan History"

        lblDetail.Text = "Please Wait..."

        panelProgress.Show()  'Show the progress report

        cmdCancelProgress.Enabled = False


        Try
            ' The table name in dsMain is LoanHistory, while the labels shown to the user say Loan
            ' History.
            LSD.dsMain.LoanHistory.WriteXml(SaveFileDialog1.FileName)
        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error Exporting")

            panelProgress.Hide()

            Exit Sub

        End Try

        panelProgress.Hide()

        MsgBox("Export Complete", MsgBoxStyle.Information, "Export Complete")

    End Sub


    ''' <summary>
    ''' Same steps as the Main export, applied to the MediaTypes table.
    ''' </summary>
    Private Sub menuExportXMLMediaTypes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuExportXMLMediaTypes.Click

        Dim response As DialogResult

        With SaveFileDialog1

            .Title = "Export Media Types Table to XML"
            .FileName = "Exported Media Types Table (XML)"
            .DefaultExt = "xml"
            .Filter = "XML files (*.xml)|*.xml"
            .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            .OverwritePrompt = False

        End With

        response = SaveFileDialog1.ShowDialog(Me)

        If response = Windows.Forms.DialogResult.Cancel Then

            Exit Sub

        End If

        If My.Computer.FileSystem.FileExists(SaveFileDialog1.FileName) Then

            MsgBox("File exists already", MsgBoxStyle.Critical, "Error")
            Exit Sub

        End If


        lblMessage.Text = "Exporting Table Media Types"

        lblDetail.Text = "Please Wait..."

        panelProgress.Show()  'Show the progress report

        cmdCancelProgress.Enabled = False


        Try
            LSD.dsMain.MediaTypes.WriteXml(SaveFileDialog1.FileName)
        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error Exporting")

            panelProgress.Hide()

            Exit Sub

        End Try

        panelProgress.Hide()

        MsgBox("Export Complete", MsgBoxStyle.Information, "Export Complete")


    End Sub


    ''' <summary>
    ''' Same steps as the Main export, applied to the Categories table.
    ''' </summary>
    Private Sub menuExportXMLCategories_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuExportXMLCategories.Click

        Dim response As DialogResult

        With SaveFileDialog1

            .Title = "Export Categories Table to XML"
            .FileName = "Exported Categories Table (XML)"
            .DefaultExt = "xml"
            .Filter = "XML files (*.xml)|*.xml"
            .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            .OverwritePrompt = False

        End With

        response = SaveFileDialog1.ShowDialog(Me)

        If response = Windows.Forms.DialogResult.Cancel Then

            Exit Sub

        End If

        If My.Computer.FileSystem.FileExists(SaveFileDialog1.FileName) Then

            MsgBox("File exists already", MsgBoxStyle.Critical, "Error")
            Exit Sub

        End If


        lblMessage.Text = "Exporting Table Categories"

        lblDetail.Text = "Please Wait..."

        panelProgress.Show()  'Show the progress report

        cmdCancelProgress.Enabled = False


        Try
            LSD.dsMain.Categories.WriteXml(SaveFileDialog1.FileName)
        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error Exporting")

            panelProgress.Hide()

            Exit Sub

        End Try

        panelProgress.Hide()

        MsgBox("Export Complete", MsgBoxStyle.Information, "Export Complete")

    End Sub


    ''' <summary>
    ''' The direction of the conversion is chosen only by the structure file passed in;
    ''' ConvertDatabase is given the version 9 structure here.
    ''' </summary>
    Private Sub menuUpgradeDBtoV9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuUpgradeDBtoV9.Click

        ConvertDatabase(LSD.DatabaseStructureFile9)

    End Sub

    ''' <summary>
    ''' Uses the same ConvertDatabase routine as the upgrade, only with the version 7 structure
    ''' file.
    ''' </summary>
    Private Sub menuDowngradeDBtoV7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuDowngradeDBtoV7.Click

        ConvertDatabase(LSD.DatabaseStructureFile7)

    End Sub

    ''' <summary>
    ''' Compacts the open database file. The order is confirm, back up, close, compact, reopen, and
    ''' the library is reopened whether or not the compaction worked.
    ''' </summary>
    Private Sub cmdCompactRepair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCompactRepair.Click

        ' Does nothing when no file is open or the Main table has no rows. Or evaluates both
        ' sides, so dsMain.Main is read even when DatabaseFile is empty.
        If LSD.DatabaseFile = "" Or LSD.dsMain.Main.Rows.Count = 0 Then Exit Sub
        Dim response As DialogResult

        Dim strMessage As String
        strMessage = "Are you sure you want to compact the currently open library database?  It is VERY IMPORTANT that no other users are accessing the library during the compaction process."

        ' MsgBox returns a MsgBoxResult, and its Yes and No values match DialogResult Yes and No,
        ' so the comparison with DialogResult.No works.
        response = MsgBox(strMessage, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Confirm")

        If response = Windows.Forms.DialogResult.No Then Exit Sub


        lblMessage.Text = "Backing Up Library to Backups Folder..."

        lblDetail.Text = "Please Wait..."

        panelProgress.Show()  'Show the progress report

        cmdCancelProgress.Enabled = False

        ' A failed backup does not stop the compaction by itself; the user decides whether to go
        ' on without one.
        If Not LSD.BackupLibrary() Then

            strMessage = "Backup Failed.  Would you still like to continue?"
            response = MsgBox(strMessage, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Confirm")
            If response = Windows.Forms.DialogResult.No Then
                ' The progress panel has to be hidden on this early exit, because it was already
                ' shown before the backup started.
                panelProgress.Hide()
                Exit Sub
            End If

        End If

        lblMessage.Text = "Compacting Database..."

        ' Refresh and DoEvents let the new label text paint before the compaction runs, since the
        ' compaction blocks the UI thread until it finishes.
        lblMessage.Refresh()

        Application.DoEvents()

        Dim strFileToCompact As String
        ' The path is copied into a local before CloseLibrary, so the size checks and the final
        ' reopen do not depend on LSD.DatabaseFile once the library is closed.
        strFileToCompact = LSD.DatabaseFile

        Dim lngSizeBefore As Long = 0
        Dim lngSizeAfter As Long = 0
        Dim lngSaved As Long = 0

        'Clear PassString for error detection
        LSD.PassString = ""


        ' The library is closed before the size is read and before compacting, and it stays closed
        ' until OpenLibrary at the end on both the success and the failure paths.
        CloseLibrary()

        ' The size before compaction is taken after closing, so it measures the file as it is on
        ' disk right before CompactDatabase runs.
        lngSizeBefore = My.Computer.FileSystem.GetFileInfo(strFileToCompact).Length


        If LSD.CompactDatabase(strFileToCompact) Then

            panelProgress.Hide()

            'Give system time to know about the changed file size
            Application.DoEvents()
            lngSizeAfter = My.Computer.FileSystem.GetFileInfo(strFileToCompact).Length

            ' Example: 5,242,880 bytes before and 4,194,304 after gives 1,048,576 bytes saved. The
            ' value is a plain subtraction, so it would be negative if the file grew.
            lngSaved = lngSizeBefore - lngSizeAfter

            MsgBox("Compact Database completed successfully." & vbCrLf & vbCrLf & "Size reduced by  " & lngSaved.ToString & " bytes" & vbCrLf & vbCrLf & "Library will now be reopened", MsgBoxStyle.Information, "Compact Complete")

        Else

            panelProgress.Hide()

            ' PassString was emptied before compacting, so any text it holds now was set during
            ' this run and is shown as the error.
            MsgBox("Compact failed" & vbCrLf & vbCrLf & "Library will now be reopened" & vbCrLf & vbCrLf & "Error returned:" & vbCrLf & vbCrLf & LSD.PassString, MsgBoxStyle.Critical, "Error")

        End If

        ' Reopens the same path on both the success and the failure routes, so the user always
        ' ends up with the library loaded again.
        OpenLibrary(strFileToCompact)

    End Sub

    Private Sub cmdLibraryProperties_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLibraryProperties.Click

        ' Shown modally, and the grid is not reloaded afterwards.
        Dim frmLS As New frmLibrarySettings
        frmLS.ShowDialog()

    End Sub

    Private Sub menuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuExit.Click
        Me.Close()
    End Sub

    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click

        ' The search dialog is modal, so LoadGrid runs only after it closes and then shows the
        ' rows for whatever filter the dialog left behind.
        Dim frmS As New frmSearch
        frmS.ShowDialog(Me)
        LoadGrid()

    End Sub

    Private Sub cmdStopSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStopSearch.Click
        ' An empty filter turns off both the search and the preset stock, loan and overdue
        ' filters, since all of them share LSD.SearchFilter.
        LSD.SearchFilter = ""
        LoadGrid()
    End Sub

    Private Sub cmdPDS_ItemsInStock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPDS_ItemsInStock.Click
        ' Column names are in brackets because they contain spaces. An empty or null borrower both
        ' count as in stock.
        LSD.SearchFilter = "[On Loan To] = '' OR [On Loan To] IS NULL"
        LoadGrid()
    End Sub

    Private Sub cmdPDS_ItemsOnLoan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPDS_ItemsOnLoan.Click
        ' The exact complement of the in-stock filter, so every row falls into just one of the two
        ' groups.
        LSD.SearchFilter = "[On Loan To] <> '' AND [On Loan To] IS NOT NULL"
        LoadGrid()
    End Sub

    Private Sub cmdPDS_ItemsOverdue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPDS_ItemsOverdue.Click
        ' Overdue means on loan with a due date strictly before today; the date is written without
        ' its time, month first as the filter's # literals are read whatever the user's culture.
        ' For example, an item due yesterday matches, while an item due today does not yet count as
        ' overdue.
        LSD.SearchFilter = "([On Loan To] <> '' AND [On Loan To] IS NOT NULL) AND [Due Back Date] < #" & Now.ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture) & "#"

        LoadGrid()
    End Sub


    Private Sub menuViewInsertionDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuViewInsertionDate.Click
        ' Reads Checked through late binding on sender, so the sender must be an item that has a
        ' Checked property. The column is hidden whenever its menu item is unchecked.
        ugTitles.DisplayLayout.Bands(0).Columns("Insertion Date").Hidden = Not sender.checked
    End Sub

    Private Sub menuViewTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuViewTitle.Click
        ' Each of these view handlers finds its column in band 0 by its key, so the menu only
        ' works for columns whose key is exactly this text.
        ugTitles.DisplayLayout.Bands(0).Columns("Title").Hidden = Not sender.checked
    End Sub

    Private Sub menuViewArtist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuViewArtist.Click
        ugTitles.DisplayLayout.Bands(0).Columns("Artist").Hidden = Not sender.checked
    End Sub

    Private Sub menuViewCategory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuViewCategory.Click
        ugTitles.DisplayLayout.Bands(0).Columns("Category").Hidden = Not sender.checked
    End Sub

    Private Sub menuViewMediaType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuViewMediaType.Click
        ugTitles.DisplayLayout.Bands(0).Columns("Media Type").Hidden = Not sender.checked
    End Sub

    Private Sub menuViewCatalogNumber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuViewCatalogNumber.Click
        ugTitles.DisplayLayout.Bands(0).Columns("Catalog Number").Hidden = Not sender.checked
    End Sub

    Private Sub menuViewMediaDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuViewMediaDate.Click
        ugTitles.DisplayLayout.Bands(0).Columns("Media Date").Hidden = Not sender.checked
    End Sub

    Private Sub menuViewPieces_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuViewPieces.Click
        ugTitles.DisplayLayout.Bands(0).Columns("Pieces").Hidden = Not sender.checked
    End Sub

    Private Sub menuViewValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuViewValue.Click
        ugTitles.DisplayLayout.Bands(0).Columns("Value").Hidden = Not sender.checked
    End Sub

    Private Sub menuViewIndustryRating_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuViewIndustryRating.Click
        ugTitles.DisplayLayout.Bands(0).Columns("Industry Rating").Hidden = Not sender.checked
    End Sub

    Private Sub menuViewPersonalRating_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuViewPersonalRating.Click
        ugTitles.DisplayLayout.Bands(0).Columns("Personal Rating").Hidden = Not sender.checked
    End Sub

    Private Sub menuViewLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuViewLocation.Click
        ugTitles.DisplayLayout.Bands(0).Columns("Location").Hidden = Not sender.checked
    End Sub

    Private Sub menuViewOnLoanTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuViewOnLoanTo.Click
        ' Hiding this column does not change the stock, loan or overdue filters, because they
        ' filter on the data and not on the visible grid columns.
        ugTitles.DisplayLayout.Bands(0).Columns("On Loan To").Hidden = Not sender.checked
    End Sub

    Private Sub menuViewLoanDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuViewLoanDate.Click
        ugTitles.DisplayLayout.Bands(0).Columns("Loan Date").Hidden = Not sender.checked
    End Sub

    Private Sub menuViewDueBackDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuViewDueBackDate.Click
        ' The overdue filter compares against this same Due Back Date column.
        ugTitles.DisplayLayout.Bands(0).Columns("Due Back Date").Hidden = Not sender.checked
    End Sub

    Private Sub menuViewTimesBorrowed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuViewTimesBorrowed.Click
        ugTitles.DisplayLayout.Bands(0).Columns("Times Borrowed").Hidden = Not sender.checked
    End Sub

    Private Sub menuViewNotes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuViewNotes.Click
        ugTitles.DisplayLayout.Bands(0).Columns("Notes").Hidden = Not sender.checked
    End Sub

    ''' <summary>
    ''' Setting the size on Override changes headers and cells for every band at once.
    ''' </summary>
    Private Sub menuFontSize12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuFontSize12.Click
        Me.ugTitles.DisplayLayout.Override.HeaderAppearance.FontData.SizeInPoints = 12
        Me.ugTitles.DisplayLayout.Override.CellAppearance.FontData.SizeInPoints = 12
        ' The menu items are not grouped automatically, so each size handler checks its own item
        ' and unchecks the other four by hand. This keeps exactly one size marked.
        Me.menuFontSize12.Checked = True
        Me.menuFontSize10.Checked = False
        Me.menuFontSize8.Checked = False
        Me.menuFontSize7.Checked = False
        Me.menuFontSize6.Checked = False
    End Sub

    Private Sub menuFontSize10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuFontSize10.Click
        Me.ugTitles.DisplayLayout.Override.HeaderAppearance.FontData.SizeInPoints = 10
        Me.ugTitles.DisplayLayout.Override.CellAppearance.FontData.SizeInPoints = 10
        Me.menuFontSize12.Checked = False
        Me.menuFontSize10.Checked = True
        Me.menuFontSize8.Checked = False
        Me.menuFontSize7.Checked = False
        Me.menuFontSize6.Checked = False
    End Sub

    Private Sub menuFontSize8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuFontSize8.Click
        Me.ugTitles.DisplayLayout.Override.HeaderAppearance.FontData.SizeInPoints = 8
        Me.ugTitles.DisplayLayout.Override.CellAppearance.FontData.SizeInPoints = 8
        Me.menuFontSize12.Checked = False
        Me.menuFontSize10.Checked = False
        Me.menuFontSize8.Checked = True
        Me.menuFontSize7.Checked = False
        Me.menuFontSize6.Checked = False
    End Sub

    Private Sub menuFontSize7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuFontSize7.Click
        Me.ugTitles.DisplayLayout.Override.HeaderAppearance.FontData.SizeInPoints = 7
        Me.ugTitles.DisplayLayout.Override.CellAppearance.FontData.SizeInPoints = 7
        Me.menuFontSize12.Checked = False
        Me.menuFontSize10.Checked = False
        Me.menuFontSize8.Checked = False
        Me.menuFontSize7.Checked = True
        Me.menuFontSize6.Checked = False
    End Sub

    Private Sub menuFontSize6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuFontSize6.Click
        ' Six points is the smallest size the menu offers.
        Me.ugTitles.DisplayLayout.Override.HeaderAppearance.FontData.SizeInPoints = 6
        Me.ugTitles.DisplayLayout.Override.CellAppearance.FontData.SizeInPoints = 6
        Me.menuFontSize12.Checked = False
        Me.menuFontSize10.Checked = False
        Me.menuFontSize8.Checked = False
        Me.menuFontSize7.Checked = False
        Me.menuFontSize6.Checked = True
    End Sub

    ''' <summary>
    ''' The defaults are written first, and LoadFormSettings then applies them to the form. Calling
    ''' them in the other order would apply the old settings.
    ''' </summary>
    Private Sub menuGridDefaultSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuGridDefaultSettings.Click
        modMain.SetGridDefaults()
        LoadFormSettings()
    End Sub

    Private Sub menuSortTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuSortTitle.Click
        ' Clears the previous sort keys first, so a new choice never adds to an earlier one.
        Me.ugTitles.DisplayLayout.Bands(0).SortedColumns.Clear()
        Me.ugTitles.DisplayLayout.Bands(0).Columns("Title").SortIndicator = SortIndicator.Ascending
    End Sub

    Private Sub menuSortTitleArtist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuSortTitleArtist.Click
        Me.ugTitles.DisplayLayout.Bands(0).SortedColumns.Clear()
        ' Each SortIndicator assignment adds that column to the band's sorted columns, so the
        ' order of the assignments sets priority. Here rows sort by Title, and rows with the same
        ' title are then ordered by Artist.
        Me.ugTitles.DisplayLayout.Bands(0).Columns("Title").SortIndicator = SortIndicator.Ascending
        Me.ugTitles.DisplayLayout.Bands(0).Columns("Artist").SortIndicator = SortIndicator.Ascending
    End Sub

    Private Sub menuSortArtist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuSortArtist.Click
        Me.ugTitles.DisplayLayout.Bands(0).SortedColumns.Clear()
        Me.ugTitles.DisplayLayout.Bands(0).Columns("Artist").SortIndicator = SortIndicator.Ascending
    End Sub

    Private Sub menuSortArtistTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuSortArtistTitle.Click
        Me.ugTitles.DisplayLayout.Bands(0).SortedColumns.Clear()
        ' The same two columns as the Title-then-Artist sort, in reverse priority: Artist first,
        ' with Title breaking ties.
        Me.ugTitles.DisplayLayout.Bands(0).Columns("Artist").SortIndicator = SortIndicator.Ascending
        Me.ugTitles.DisplayLayout.Bands(0).Columns("Title").SortIndicator = SortIndicator.Ascending
    End Sub

    Private Sub menuSortMediaTypeArtistTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuSortMediaTypeArtistTitle.Click
        Me.ugTitles.DisplayLayout.Bands(0).SortedColumns.Clear()
        ' Three keys: Media Type groups the rows, Artist orders them within each type, and Title
        ' breaks any ties left.
        Me.ugTitles.DisplayLayout.Bands(0).Columns("Media Type").SortIndicator = SortIndicator.Ascending
        Me.ugTitles.DisplayLayout.Bands(0).Columns("Artist").SortIndicator = SortIndicator.Ascending
        Me.ugTitles.DisplayLayout.Bands(0).Columns("Title").SortIndicator = SortIndicator.Ascending
    End Sub

    Private Sub menuSortMediaTypeTitleArtist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuSortMediaTypeTitleArtist.Click
        Me.ugTitles.DisplayLayout.Bands(0).SortedColumns.Clear()
        ' Like the handler above, but Title comes before Artist inside each media type.
        Me.ugTitles.DisplayLayout.Bands(0).Columns("Media Type").SortIndicator = SortIndicator.Ascending
        Me.ugTitles.DisplayLayout.Bands(0).Columns("Title").SortIndicator = SortIndicator.Ascending
        Me.ugTitles.DisplayLayout.Bands(0).Columns("Artist").SortIndicator = SortIndicator.Ascending
    End Sub


End Class
