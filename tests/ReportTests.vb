' Builds a small library of four items and checks the reports and printouts made from it by
' reading back the text of each generated document. NewLibraryWithItems saves each item through
' AddItem, and the report and print commands are clicked on the main form. ShownReport then takes
' the newest report viewer, closes it and turns its pages into lines of text to compare with what
' is expected. The test that changes grid columns restores them in a Finally block, so later tests
' see the default layout.
Imports Absolute_Media_Library.My
Imports DataDynamics.ActiveReports.Document

Public Class ReportTests

    ''' <summary>
    ''' A new library with two media types, two categories and two locations; Beta Book is on loan.
    ''' Listed by title the grid shows Alpha, Beta, Delta, Gamma.
    ''' </summary>
    Private Shared Sub NewLibraryWithItems()
        Ui.NewLibrary()
        AddItem("Alpha Film", "Ann", "Action", "DVD", "C001", 10.5, "Shelf A", Nothing)
        AddItem("Beta Book", "Bob", "Drama", "Book", "C002", 20, "Shelf B", "Carol")
        AddItem("Gamma Film", "Gus", "Drama", "DVD", "C003", 30, "Shelf A", Nothing)
        AddItem("Delta Book", "Dee", "Action", "Book", "C004", 5.25, "Shelf B", Nothing)
        Ui.Pump()
    End Sub

    Private Shared Sub AddItem(ByVal title As String, ByVal artist As String, ByVal category As String, ByVal mediaType As String, ByVal catalog As String, ByVal value As Double, ByVal location As String, ByVal onLoanTo As String)
        ' Each item is added and saved on its own. Only a non-null onLoanTo fills the three loan
        ' fields, with a loan made today and due back in 14 days, so Beta Book is the one item the
        ' reports count as on loan.
        Dim r As DataRow = modData.LSD.dsMain.Main.AddMainRow(Now, title, artist, category, mediaType, catalog, Now, 1, value, "", 0, location, Nothing, Nothing, Nothing, Nothing, "")
        If onLoanTo IsNot Nothing Then
            r("On Loan To") = onLoanTo
            r("Loan Date") = Today
            r("Due Back Date") = Today.AddDays(14)
        End If
        modData.LSD.SaveData()
    End Sub

    Private Shared Function Viewers() As List(Of frmReportViewer)
        ' Application.OpenForms lists forms in the order they were opened, so Last in ShownReport
        ' is the newest viewer, and Count tells whether a command opened one.
        Return System.Windows.Forms.Application.OpenForms.OfType(Of frmReportViewer)().ToList()
    End Function

    ''' <summary>
    ''' Closes the newest report viewer and gives its pages' text, one line per row of text: the
    ''' items that share a top, left to right, joined by "|".
    ''' </summary>
    Private Shared Function ShownReport(Optional ByRef doc As Document = Nothing) As List(Of String)
        Dim v As frmReportViewer = Viewers().Last()
        ' The document is taken before the viewer is closed and is handed back through doc, so
        ' callers can also check page size and fonts.
        doc = v.Viewer1.Document
        v.Close()
        Dim lines As New List(Of String)
        For Each p As Page In doc.Pages
            ' Text items are grouped by their top rounded to three decimals, so items on one
            ' printed row fall in one group despite tiny differences in position. Groups run top
            ' to bottom, and items within a group run left to right.
            For Each row In p.Items.OfType(Of TextItem)().GroupBy(Function(t) Math.Round(t.Bounds.Y, 3)).OrderBy(Function(g) g.Key)
                lines.Add(String.Join("|", row.OrderBy(Function(t) t.Bounds.X).Select(Function(t) t.Text)))
            Next
        Next
        Return lines
    End Function

    <Fact>
    Public Sub InventoryReportsShowOneLinePerGroupAndTheTotals()
        Ui.Run(Sub()
                   NewLibraryWithItems()
                   ' A statement or a query that fails leaves the library's connection closed for the next.
                   Assert.False(LSD.ExecuteNonQuery("DELETE FROM Missing"))
                   Ui.Click(Ui.Main, "cmdReportInventoryByMediaType")
                   Dim lines As List(Of String) = ShownReport()
                   ' The books are 20 and 5.25: total $25.25, average 12.625 shown as $12.63. The
                   ' films are 10.5 and 30: total $40.50, average $20.25. All four total 65.75
                   ' with an average of 16.4375, shown as $16.44.
                   Assert.Equal({"Inventory by Media Type", "Media Type|Titles|On Loan|Avg. Value|Total Value", "Book|2|1|$12.63|$25.25", "DVD|2|0|$20.25|$40.50", "Total|4|1|$16.44|$65.75"}, lines.Take(5))
                   ' The last line starts with the program name, so the footer comes after every
                   ' other row of text.
                   Assert.StartsWith("Absolute Media Library", lines.Last())

                   ' The failing query gives Nothing rather than throwing, and the category report
                   ' right after it must still get its data.
                   Assert.Null(LSD.GetTableFromQuery("SELECT * FROM Missing"))
                   Ui.Click(Ui.Main, "cmdReportInventoryByCategory")
                   ' Action holds Alpha Film and Delta Book: 10.5 + 5.25 = 15.75, average 7.875
                   ' shown as $7.88. Drama holds Beta Book and Gamma Film: 20 + 30 = 50, average
                   ' $25.00, with Beta's loan.
                   Assert.Equal({"Inventory by Category", "Category|Titles|On Loan|Avg. Value|Total Value", "Action|2|0|$7.88|$15.75", "Drama|2|1|$25.00|$50.00", "Total|4|1|$16.44|$65.75"}, ShownReport().Take(5))

                   Ui.Click(Ui.Main, "cmdReportInventoryByLocation")
                   ' Shelf A holds both films and Shelf B both books, so these lines carry the
                   ' same sums as the media type report.
                   Assert.Equal({"Inventory by Location", "Location|Titles|On Loan|Avg. Value|Total Value", "Shelf A|2|0|$20.25|$40.50", "Shelf B|2|1|$12.63|$25.25", "Total|4|1|$16.44|$65.75"}, ShownReport().Take(5))
               End Sub)
    End Sub

    <Fact>
    Public Sub ReportsOnAnEmptyLibraryGiveTheirMessage()
        Ui.Run(Sub()
                   Ui.NewLibrary()
                   ' One OK answer for the single message expected. An empty library gets that
                   ' message instead of any report.
                   Ui.OnMessage(DialogResult.OK)
                   Ui.Click(Ui.Main, "cmdReports")
                   Assert.Equal({"No library records to generate reports."}, Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub PrintListShowsTheSelectedRowsUnderTheVisibleGridColumnsInGridOrder()
        Ui.Run(Sub()
                   NewLibraryWithItems()
                   Dim band = Ui.Main.ugTitles.DisplayLayout.Bands(0)
                   Dim enabled As Boolean = Ui.Main.Enabled
                   ' The Category column's place is kept so Finally can put it back after it is
                   ' moved to the front.
                   Dim categoryAt As Integer = band.Columns("Category").Header.VisiblePosition
                   Ui.Main.menuViewArtist.Checked = False
                   ' Unchecking the menu item and then calling its Click handler hides the Artist
                   ' column, so the list should leave it out.
                   Ui.Invoke(Ui.Main, "menuViewArtist_Click", Ui.Main.menuViewArtist, EventArgs.Empty)
                   band.Columns("Category").Header.VisiblePosition = 0
                   Try
                       ' Gamma Film is selected before Delta Book, but the list prints Delta
                       ' first, the order the grid shows them in by title.
                       Ui.SelectRows(Ui.Main.ugTitles, "Title", "Gamma Film", "Delta Book")
                       Ui.OnDialog(Of frmPrintList)(Sub(f)
                                                        f.txtReportTitle.Text = "My Picks"
                                                        f.cbColumnQty.Text = "3"
                                                        f.cbFontSize.Text = "10"
                                                        f.rbLandscape.Checked = True
                                                        f.cmdPrintPreview.PerformClick()
                                                    End Sub)
                       Ui.Click(Ui.Main, "cmPrintList")
                       Dim doc As Document = Nothing
                       ' The header has three columns, the number chosen in cbColumnQty. It starts
                       ' with Category from its new place and has no Artist. Landscape gives a
                       ' page 11 wide, and the text uses font size 10.
                       Assert.Equal({"My Picks", "Category|Title|Media Type", "Action|Delta Book|Book", "Drama|Gamma Film|DVD", "End of List"}, ShownReport(doc).Take(5))
                       Assert.Equal(11.0F, doc.Pages(0).Width)
                       Assert.Equal(10.0F, doc.Pages(0).Items.OfType(Of TextItem)().First(Function(t) t.Text = "Delta Book").Font.SizeInPoints)
                       Assert.Equal(enabled, Ui.Main.Enabled)
                   Finally
                       ' The changes above are undone whether or not the asserts passed, so later
                       ' tests see Category where it was and Artist shown.
                       band.Columns("Category").Header.VisiblePosition = categoryAt
                       Ui.Main.menuViewArtist.Checked = True
                       Ui.Invoke(Ui.Main, "menuViewArtist_Click", Ui.Main.menuViewArtist, EventArgs.Empty)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub PrintLabelsShowsOneLabelPerSelectedRowWithTheChosenLinesAcrossThePage()
        Ui.Run(Sub()
                   NewLibraryWithItems()
                   ' All four rows are selected, so there are four labels, in the grid's title
                   ' order Alpha, Beta, Delta, Gamma.
                   Ui.Click(Ui.Main, "cmSelectAll")
                   Ui.OnDialog(Of frmPrintLabels)(Sub(f)
                                                      ' Preset 0 sets the sizes. The custom style then
                                                      ' picks the four fields printed on each label, from
                                                      ' top to bottom.
                                                      f.cbLabelType.SelectedIndex = 0
                                                      f.cmdSetLabelPreset.PerformClick()
                                                      f.rbStyleCustom.Checked = True
                                                      f.cbLine1.Text = "Title"
                                                      f.cbLine2.Text = "Catalog Number"
                                                      f.cbLine3.Text = "Location"
                                                      f.cbLine4.Text = "Artist"
                                                      f.cmdPrint.PerformClick()
                                                  End Sub)
                   Ui.Click(Ui.Main, "cmPrintLabels")
                   Dim doc As Document = Nothing
                   ' Three labels 2.625 inches wide across the page, the fourth starting the next row.
                   Assert.Equal({"Alpha Film|Beta Book|Delta Book", "C001|C002|C004", "Shelf A|Shelf B|Shelf B", "Ann|Bob|Dee",
                                 "Gamma Film", "C003", "Shelf A", "Gus"}, ShownReport(doc))
                   Dim names = doc.Pages(0).Items.OfType(Of TextItem)().Where(Function(t) t.Text.EndsWith("Film") OrElse t.Text.EndsWith("Book")).Select(Function(t) t.Bounds).ToList()
                   ' Inside the margins (0.1875 left, 0.5 top) and the 0.1 perimeter, labels 2.75 apart and 1 down.
                   Assert.Equal({0.2875, 3.0375, 5.7875, 0.2875}, names.Select(Function(b) Math.Round(CDbl(b.X), 4)))
                   Assert.Equal({0.6, 0.6, 0.6, 1.6}, names.Select(Function(b) Math.Round(CDbl(b.Y), 4)))
               End Sub)
    End Sub

    <Fact>
    Public Sub LabelSettingsTakePresetsInTheUsersCultureAndRefuseABoxWithoutANumber()
        Ui.Run(Sub()
                   NewLibraryWithItems()
                   Ui.Click(Ui.Main, "cmSelectAll")
                   ' The viewer count is taken first, so the end can check that exactly one viewer
                   ' opened despite the two refused attempts.
                   Dim before As Integer = Viewers().Count
                   Dim afterRefusals As Double() = Nothing
                   Ui.OnDialog(Of frmPrintLabels)(Sub(f)
                                                      f.cbLabelType.SelectedIndex = 0
                                                      f.cmdSetLabelPreset.PerformClick()
                                                      ' Apply right after the preset leaves its values as
                                                      ' the settings. Then a page height of 12 and an
                                                      ' empty label height make the next Apply and the
                                                      ' Print each refused, one message apiece, and the
                                                      ' two OK results answer them.
                                                      f.cmdApply.PerformClick()
                                                      f.txtPageHeight.Text = "12"
                                                      f.txtHeight.Text = ""
                                                      Ui.OnMessage(DialogResult.OK, DialogResult.OK)
                                                      f.cmdApply.PerformClick()
                                                      f.cmdPrint.PerformClick()
                                                      ' Captured after both refusals. The page height is
                                                      ' still 11, not 12, so the refused Apply stored none
                                                      ' of the boxes.
                                                      afterRefusals = {MySettings.Default.LabelsPageWidth, MySettings.Default.LabelsLeftMargin, MySettings.Default.LabelWidth, MySettings.Default.LabelsPageHeight, MySettings.Default.LabelHeight}
                                                      ' The dialog stays open for the box to be filled.
                                                      Ui.OnDialog(Of frmPrintLabels)(Sub(g)
                                                                                         ' CStr uses the current culture, so under de-DE the
                                                                                         ' box reads "1,5". The saved 1.5 shows the dialog
                                                                                         ' reads numbers in the user's culture.
                                                                                         g.txtHeight.Text = CStr(1.5)
                                                                                         g.cmdPrint.PerformClick()
                                                                                     End Sub)
                                                  End Sub)
                   Ui.InCulture("de-DE", Sub() Ui.Click(Ui.Main, "cmPrintLabels"))
                   Assert.Equal({8.5, 0.1875, 2.625, 11, 1}, afterRefusals)
                   Assert.Equal(0.1F, MySettings.Default.LabelPerimeterMargin)
                   Assert.Equal(2, Ui.Messages.Count)
                   Assert.Equal({12, 1.5}, {MySettings.Default.LabelsPageHeight, MySettings.Default.LabelHeight})
                   Assert.Equal(before + 1, Viewers().Count)
                   ' Closed so this viewer does not count in the next test's Viewers.
                   Viewers().Last().Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub PrintCommandsShowNoReportWithoutSelectionOrWhenCancelled()
        Ui.Run(Sub()
                   NewLibraryWithItems()
                   Dim before As Integer = Viewers().Count
                   Dim enabled As Boolean = Ui.Main.Enabled
                   ' SelectRows with no values leaves no row selected. No dialog handler is set up
                   ' for the two print clicks that follow, and no viewer may appear.
                   Ui.SelectRows(Ui.Main.ugTitles, "Title")
                   Ui.Click(Ui.Main, "cmPrintList")
                   Ui.Click(Ui.Main, "cmPrintLabels")
                   Ui.SelectRows(Ui.Main.ugTitles, "Title", "Alpha Film")
                   ' With one row selected, Cancel in each dialog must also leave the viewer count
                   ' unchanged.
                   Ui.OnDialog(Of frmPrintList)(Sub(f) f.cmdCancel.PerformClick())
                   Ui.Click(Ui.Main, "cmPrintList")
                   Ui.OnDialog(Of frmPrintLabels)(Sub(f) f.cmdCancel.PerformClick())
                   Ui.Click(Ui.Main, "cmPrintLabels")
                   Assert.Equal(before, Viewers().Count)
                   ' The dialogs give the main window back as they found it.
                   Assert.Equal(enabled, Ui.Main.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub BarcodeStyleLabelsCarryTheCatalogNumberAlone()
        Ui.Run(Sub()
                   NewLibraryWithItems()
                   Ui.SelectRows(Ui.Main.ugTitles, "Title", "Beta Book")
                   Ui.OnDialog(Of frmPrintLabels)(Sub(f)
                                                      ' Only the barcode style is chosen. The one label,
                                                      ' for Beta Book, holds its catalog number C002 and
                                                      ' no other text.
                                                      f.rbStyleBarcode.Checked = True
                                                      f.cmdPrint.PerformClick()
                                                  End Sub)
                   Ui.Click(Ui.Main, "cmPrintLabels")
                   Assert.Equal({"C002"}, ShownReport())
               End Sub)
    End Sub

End Class
