' Exercises the main window's title grid: the search dialog and its repeat through F3, the
' predefined searches, the View menus for columns, font, sort and layout, the saving and restoring
' of that layout, and Select all. LibraryWith builds and saves a library, then reopens it so the
' grid is filled as at a start. Item packs optional fields into the array that LibraryWith reads
' by position, and Listed reads titles back in the grid's display order. Tests that change
' MySettings reset the values they change, since the settings outlive a single test.
Imports Absolute_Media_Library.My
Imports Absolute_Media_Library.modData

''' <summary>
''' Search, the predefined searches, the grid's View menus and layout, and Select all.
''' </summary>
Public Class GridTests

    ''' <summary>
    ''' A new library holding the given items, saved and opened again, so the grid lists them as
    ''' at a start. Each item is a title, artist, notes, borrower and due date.
    ''' </summary>
    Private Shared Sub LibraryWith(ByVal ParamArray items As Object()())
        Dim path As String = Ui.NewLibrary()
        For Each i As Object() In items
            ' By index: 0 is the title, also used as the catalog number; 1 is the artist; 2 is the
            ' notes, in the last slot; 3 is the borrower; 4 is the due date. A borrower's item
            ' gets a date 14 days back in the slot before the due date; with no borrower that slot
            ' is Nothing.
            LSD.dsMain.Main.AddMainRow(Today, i(0), i(1), "Rock", "CD", i(0), Today, 1, 0, "", 0, "", i(3), If(i(3) Is Nothing, Nothing, CObj(Today.AddDays(-14))), i(4), 0, i(2))
        Next
        LSD.SaveData()
        ' Reopening fills the grid the way a start does, rather than with rows added to a live
        ' grid.
        Ui.OpenLibrary(path)
    End Sub

    ''' <summary>
    ''' The optional fields default to an empty artist and empty notes, with no borrower and no due
    ''' date.
    ''' </summary>
    Private Shared Function Item(ByVal title As String, Optional ByVal artist As String = "", Optional ByVal notes As String = "", Optional ByVal onLoanTo As String = Nothing, Optional ByVal due As Object = Nothing) As Object()
        Return New Object() {title, artist, notes, onLoanTo, due}
    End Function

    ''' <summary>Titles of the listed rows in the grid's order.</summary>
    Private Shared Function Listed() As String()
        Dim g As Infragistics.Win.UltraWinGrid.UltraGrid = Ui.Main.ugTitles
        ' Rows are read by position, which is the order the grid shows them in.
        Return Enumerable.Range(0, g.Rows.Count).Select(Function(i) CStr(g.Rows(i).Cells("Title").Value)).ToArray()
    End Function

    Private Shared Function ListedSorted() As String()
        ' Sorted for asserts where only the set of listed rows matters, not the grid's order.
        Return Listed().OrderBy(Function(t) t).ToArray()
    End Function

    <Fact>
    Public Sub SearchListsRowsMatchingTheTickedFieldsThenNarrowsTheListedRowsAndStopSearchListsAll()
        Ui.Run(Sub()
                   LibraryWith(Item("Blue Train", "Coltrane", "jazz"), Item("Kind of Blue", "Davis"), Item("Alien", "Scott", "space"), Item("Abbey Road", "Beatles", "blue cover"))
                   Ui.OnDialog(Of frmSearch)(Sub(f)
                                                 f.txtSearchFor.Text = "blue"
                                                 ' The title field is ticked by default; ticking
                                                 ' notes also lists the fourth item, whose notes
                                                 ' contain blue. The match ignores case.
                                                 f.cbNotes.Checked = True
                                                 f.cmdOK.PerformClick()
                                             End Sub)
                   Ui.Click(Ui.Main, "cmdSearch")
                   Assert.Equal({"Abbey Road", "Blue Train", "Kind of Blue"}, ListedSorted())
                   ' The status text has two spaces before the count.
                   Assert.Equal("Listed  3", Ui.Main.slblListed.Text)
                   Assert.True(Ui.Main.cmdStopSearch.Enabled)
                   ' The dialog gone, the main window takes input again.
                   Assert.True(Ui.Main.Enabled)

                   ' "o" in the artist: Scott is left out, as only the listed rows are searched.
                   Ui.OnDialog(Of frmSearch)(Sub(f)
                                                 f.txtSearchFor.Text = "o"
                                                 f.cbTitle.Checked = False
                                                 f.cbArtist.Checked = True
                                                 ' Only the three listed rows are searched, and only
                                                 ' the first of them has an o in its artist.
                                                 f.rbListedRecords.Checked = True
                                                 f.cmdOK.PerformClick()
                                             End Sub)
                   ' F3, sent through the form's KeyDown handler, opens the search dialog just as
                   ' the button does.
                   Ui.Invoke(Ui.Main, "frmMain_KeyDown", Ui.Main, New KeyEventArgs(Keys.F3))
                   Assert.Equal({"Blue Train"}, Listed())

                   Ui.Click(Ui.Main, "cmdStopSearch")
                   Assert.Equal(4, Listed().Length)
                   Assert.False(Ui.Main.cmdStopSearch.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub SearchRefusesEmptyTextAndNoTickedFieldAndCancelKeepsTheList()
        Ui.Run(Sub()
                   LibraryWith(Item("Blue Train"), Item("Alien"))
                   Ui.OnDialog(Of frmSearch)(Sub(f)
                                                 Ui.OnMessage(DialogResult.OK)
                                                 ' OK with empty text is refused first. Then OK with
                                                 ' text but no ticked field is refused. Cancel ends
                                                 ' the dialog.
                                                 f.cmdOK.PerformClick()
                                                 f.txtSearchFor.Text = "blue"
                                                 f.cbTitle.Checked = False
                                                 Ui.OnMessage(DialogResult.OK)
                                                 f.cmdOK.PerformClick()
                                                 f.cbTitle.Checked = True
                                                 f.cmdCancel.PerformClick()
                                             End Sub)
                   Ui.Click(Ui.Main, "cmdSearch")
                   Assert.Equal({"No text entered to search for", "No fields selected to search"}, Ui.Messages)
                   ' The refused searches and Cancel leave no filter set.
                   Assert.Equal("", LSD.SearchFilter)
                   Assert.Equal(2, Listed().Length)
                   Assert.True(Ui.Main.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub PredefinedSearchesListItemsInStockOnLoanAndOverdue()
        Ui.Run(Sub()
                   ' The five items are on the shelf, lent to an empty borrower name, overdue, due
                   ' today and due next week.
                   LibraryWith(Item("Shelf"), Item("Blank", onLoanTo:=""), Item("Late", onLoanTo:="Ann", due:=Today.AddDays(-1)),
                               Item("Due Today", onLoanTo:="Ann", due:=Today), Item("Later", onLoanTo:="Bob", due:=Today.AddDays(7)))
                   Ui.Click(Ui.Main, "cmdPDS_ItemsInStock")
                   ' An empty borrower name counts as in stock, just like no borrower.
                   Assert.Equal({"Blank", "Shelf"}, ListedSorted())
                   Ui.Click(Ui.Main, "cmdPDS_ItemsOnLoan")
                   Assert.Equal({"Due Today", "Late", "Later"}, ListedSorted())
                   ' Due today is not yet overdue; the same where the culture writes the day first.
                   Ui.InCulture("en-GB", Sub() Ui.Click(Ui.Main, "cmdPDS_ItemsOverdue"))
                   Assert.Equal({"Late"}, Listed())
                   Assert.Equal("Listed  1", Ui.Main.slblListed.Text)
                   Assert.True(Ui.Main.cmdStopSearch.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub ViewMenusHideColumnsSetTheFontSortAndSwitchBetweenGridAndRecordView()
        Ui.Run(Sub()
                   LibraryWith(Item("B", "Zed"), Item("A", "Zed"), Item("C", "Abe"))
                   ' Widths are set and read through the band's columns; visibility is read
                   ' through ugTitles.Columns.
                   Dim cols As Infragistics.Win.UltraWinGrid.ColumnsCollection = Ui.Main.ugTitles.DisplayLayout.Bands(0).Columns
                   Ui.Main.menuViewArtist.PerformClick()
                   Assert.False(Ui.Main.ugTitles.Columns("Artist").Visible)
                   Ui.Main.menuViewArtist.PerformClick()
                   Assert.True(Ui.Main.ugTitles.Columns("Artist").Visible)

                   Ui.Click(Ui.Main, "menuFontSize12")
                   Assert.Equal(12, Ui.Main.ugTitles.DefaultCellStyle.Font.SizeInPoints)
                   Assert.True(Ui.Main.menuFontSize12.Checked)
                   ' The font size items are exclusive: checking 12 unchecks 8.
                   Assert.False(Ui.Main.menuFontSize8.Checked)

                   Ui.Click(Ui.Main, "menuSortArtistTitle")
                   ' Sorting by artist then title gives Abe first (C), then A and B, which share
                   ' Zed and are ordered by title.
                   Assert.Equal({"C", "A", "B"}, Listed())
                   Ui.Click(Ui.Main, "menuSortTitle")
                   Assert.Equal({"A", "B", "C"}, Listed())

                   Ui.Main.menuViewArtist.PerformClick()
                   cols("Title").Width = 300
                   ' The defaults show Artist again and reset the Title width from 300 to 150.
                   Ui.Click(Ui.Main, "menuGridDefaultSettings")
                   Assert.True(Ui.Main.ugTitles.Columns("Artist").Visible)
                   Assert.True(Ui.Main.menuViewArtist.Checked)
                   Assert.Equal(150, cols("Title").Width)

                   Ui.Click(Ui.Main, "cmdViewGrid")
                   ' Grid view collapses the record panel and stores FullView; record view
                   ' reverses both.
                   Assert.True(Ui.Main.SplitContainer1.Panel2Collapsed)
                   Assert.True(MySettings.Default.FullView)
                   Ui.Click(Ui.Main, "cmdViewRecord")
                   Assert.False(Ui.Main.SplitContainer1.Panel2Collapsed)
                   Assert.False(MySettings.Default.FullView)
               End Sub)
    End Sub

    <Fact>
    Public Sub LayoutSavedAtExitIsRestoredAtTheNextStart()
        Ui.Run(Sub()
                   LibraryWith(Item("A"))
                   Dim main As frmMain = Ui.Main
                   Dim cols As Infragistics.Win.UltraWinGrid.ColumnsCollection = main.ugTitles.DisplayLayout.Bands(0).Columns
                   Try
                       ' The user's layout: Artist hidden, Notes shown, font 10, Title wider, Category
                       ' moved first.
                       Ui.Click(main, "menuGridDefaultSettings")
                       main.menuViewArtist.PerformClick()
                       main.menuViewNotes.PerformClick()
                       Ui.Click(main, "menuFontSize10")
                       cols("Title").Width = 222
                       cols("Category").Header.VisiblePosition = 1
                       main.SplitContainer1.SplitterDistance = 400
                       main.SaveFormSettings()
                       ' SaveFormSettings copies the layout into MySettings, and Save persists it.
                       MySettings.Default.Save()

                       ' Changed again in the window, then the next start reads the stored settings.
                       main.menuViewArtist.PerformClick()
                       main.menuViewNotes.PerformClick()
                       Ui.Click(main, "menuFontSize8")
                       cols("Title").Width = 100
                       cols("Category").Header.VisiblePosition = 5
                       main.SplitContainer1.SplitterDistance = 300
                       ' Reload discards the unsaved changes made just above, so LoadFormSettings
                       ' applies the saved layout.
                       MySettings.Default.Reload()
                       main.LoadFormSettings()

                       Assert.False(main.ugTitles.Columns("Artist").Visible)
                       Assert.False(main.menuViewArtist.Checked)
                       Assert.True(main.ugTitles.Columns("Notes").Visible)
                       Assert.Equal(10, main.ugTitles.DefaultCellStyle.Font.SizeInPoints)
                       Assert.True(main.menuFontSize10.Checked)
                       Assert.Equal(222, cols("Title").Width)
                       ' The first visible column by DisplayIndex is Category, so the moved header
                       ' was restored.
                       Assert.Equal("Category", main.ugTitles.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).First().Name)
                       Assert.Equal(400, main.SplitContainer1.SplitterDistance)
                   Finally
                       ' The defaults and font 8 are restored here, so later tests do not start
                       ' with this layout.
                       modMain.SetGridDefaults()
                       MySettings.Default.FontSize = 8
                       main.LoadFormSettings()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub LoadFormSettingsTakesAnUnknownFontSizeAs8AndKeepsTheSplitterInsideTheWindow()
        Ui.Run(Sub()
                   LibraryWith(Item("A"))
                   MySettings.Default.FontSize = 9
                   MySettings.Default.SplitterDistance = 5000
                   Ui.Main.LoadFormSettings()
                   ' Size 9 is not one of the offered sizes, so it is stored back as 8, and the
                   ' menu and font follow.
                   Assert.Equal(8, MySettings.Default.FontSize)
                   Assert.True(Ui.Main.menuFontSize8.Checked)
                   Assert.Equal(8, Ui.Main.ugTitles.DefaultCellStyle.Font.SizeInPoints)
                   ' A splitter past the window is pulled back to 200 pixels short of the
                   ' container's width; for a 900-pixel container that gives 700.
                   Assert.Equal(Ui.Main.SplitContainer1.Width - 200, Ui.Main.SplitContainer1.SplitterDistance)
               End Sub)
    End Sub

    <Fact>
    Public Sub SelectAllSelectsEveryListedRowAndCountsThemInTheStatusBar()
        Ui.Run(Sub()
                   LibraryWith(Item("Shelf"), Item("Out", onLoanTo:="Ann", due:=Today), Item("Away", onLoanTo:="Bob", due:=Today))
                   Ui.Click(Ui.Main, "cmdPDS_ItemsOnLoan")
                   ' Select all takes only the two listed on-loan rows, not the shelf item.
                   Ui.Click(Ui.Main, "cmSelectAll")
                   Assert.Equal(2, Ui.Main.ugTitles.Selected.Rows.Count)
                   Assert.True(Ui.Main.ugTitles.Rows(0).Selected AndAlso Ui.Main.ugTitles.Rows(1).Selected)
                   Assert.Equal("Selected  2", Ui.Main.slblSelected.Text)
                   ' The record fields show the first listed row's title after selecting.
                   Assert.Equal(CStr(Ui.Main.ugTitles.Rows(0).Cells("Title").Value), Ui.Main.txtTitle.Text)
               End Sub)
    End Sub

End Class
