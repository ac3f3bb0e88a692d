' Drives the media type and category dialog, the change-field dialog and the XML export menus from
' the main window, then reads the library file back to check what reached disk. Each test runs
' inside Ui.Run on a new library. It queues handlers for dialogs, input prompts and message boxes
' before clicking the command that opens them, so every handler must be registered ahead of that
' click. AddRecord writes and saves a Main row so the dialogs and later file reads see it. The
' asserts check the recorded message texts, the tables read from the file and whether the main
' window is enabled again.
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' The media type and category lists, changing one field of the selected records, and the XML
''' exports.
''' </summary>
Public Class CatalogTests

    ''' <summary>Adds a record to the open library and saves it.</summary>
    Private Shared Sub AddRecord(ByVal title As String, ByVal catalogNumber As String, ByVal mediaType As String, ByVal category As String)
        ' Arguments are positional in the Main table's column order. Only the title, category,
        ' media type and catalog number slots vary between calls; the two DBNull values leave
        ' those columns empty.
        LSD.dsMain.Main.AddMainRow(Now, title, "", category, mediaType, catalogNumber, Today, 1, 0, "", 0, "", "", DBNull.Value, DBNull.Value, 0, "")
        ' Saving at once puts the row in the file, which the category test relies on when it sets
        ' a saved row beside one that is only in memory.
        LSD.SaveData()
    End Sub

    ''' <summary>Answers the next InputBox of that title with the text, then OK.</summary>
    Private Shared Sub OnInput(ByVal title As String, ByVal text As String)
        ' Matches by window caption, so only a dialog with exactly that title is answered. First
        ' throws if the dialog has no TextBox or no button captioned OK.
        Ui.OnDialog(Function(f) f.Text = title,
                    Sub(f)
                        f.Controls.OfType(Of TextBox)().First().Text = text
                        f.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                    End Sub)
    End Sub

    ''' <summary>
    ''' Reads the file on disk rather than the in-memory dataset and takes each row's first column
    ''' as a string, which for the lookup tables is the entry's name.
    ''' </summary>
    Private Shared Function Names(ByVal path As String, ByVal table As String) As List(Of String)
        Return Ui.FileTable(path, table).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToList()
    End Function

    <Fact>
    Public Sub MediaTypesAddRenameIntoRecordsAndDeleteOnlyWhenUnused()
        Ui.Run(Sub()
                   Dim path As String = Ui.NewLibrary()
                   AddRecord("Alpha", "C1", "VHS", "Drama")
                   Ui.OnDialog(Of frmCategoriesAndMediaTypes)(
                       Sub(f)
                           ' The answer is queued before cmdAdd so the InputBox that cmdAdd opens
                           ' is filled in and closed, adding the new media type.
                           OnInput("Add Media Type", "Laserdisc")
                           f.cmdAdd.PerformClick()
                           Ui.SelectRows(f.ugMediaTypes, "MediaType", "VHS")
                           ' VHS is renamed while a saved record still uses it, to check that the
                           ' rename reaches that record.
                           OnInput("Change Media Type Name", "Video Tape")
                           f.cmdEdit.PerformClick()
                           ' Deleting the renamed type is refused because Alpha uses it, and the
                           ' refusal's message box is answered with OK.
                           Ui.OnMessage(DialogResult.OK)
                           f.cmdDelete.PerformClick()
                           Ui.SelectRows(f.ugMediaTypes, "MediaType", "Laserdisc")
                           ' The unused type can be deleted, but only after a confirmation that is
                           ' answered Yes.
                           Ui.OnMessage(DialogResult.Yes)
                           f.cmdDelete.PerformClick()
                           f.cmdClose.PerformClick()
                       End Sub)
                   ' Clicking the main button opens the dialog, which runs the handler queued
                   ' above.
                   Ui.Click(Ui.Main, "cmdMediaAndCategories")

                   ' The refusal is the first recorded message; the Yes confirmation comes after
                   ' it.
                   Assert.Contains("in use", Ui.Messages(0))
                   Dim types As List(Of String) = Names(path, "MediaTypes")
                   Assert.Contains("Video Tape", types)
                   Assert.DoesNotContain("VHS", types)
                   Assert.DoesNotContain("Laserdisc", types)
                   ' The record's media type follows the rename in the saved file.
                   Assert.Equal("Video Tape", Ui.FileTable(path, "Main").Rows(0)("Media Type"))
                   Assert.True(Ui.Main.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub CategoryNamesStayUniqueAndARenameCarriesIntoRecords()
        Ui.Run(Sub()
                   Dim path As String = Ui.NewLibrary()
                   AddRecord("Alpha", "C1", "DVD", "Drama")
                   AddRecord("Beta", "C2", "DVD", "Comedy")
                   ' A record added and not yet saved uses Reference.
                   LSD.dsMain.Main.AddMainRow(Now, "Gamma", "", "Reference", "DVD", "C3", Today, 1, 0, "", 0, "", "", DBNull.Value, DBNull.Value, 0, "")
                   Ui.OnDialog(Of frmCategoriesAndMediaTypes)(
                       Sub(f)
                           ' Index 1 is the categories tab, so cmdAdd, cmdEdit and cmdDelete act
                           ' on ugCategories from here on.
                           f.TabControl1.SelectedIndex = 1
                           Ui.SelectRows(f.ugCategories, "Category", "Reference")
                           Ui.OnMessage(DialogResult.OK)
                           ' Reference is used only by the unsaved Gamma row, so the in-use check
                           ' looks at in-memory rows and not only at saved ones.
                           f.cmdDelete.PerformClick()
                           ' The lowercase name is refused against the existing Drama, so the
                           ' duplicate check ignores case.
                           OnInput("Add Category", "drama")
                           Ui.OnMessage(DialogResult.OK)
                           f.cmdAdd.PerformClick()
                           Ui.SelectRows(f.ugCategories, "Category", "Drama")
                           ' Renaming Drama to an existing category is refused with its own
                           ' message, distinct from the one for adding.
                           OnInput("Change Category Name", "Comedy")
                           Ui.OnMessage(DialogResult.OK)
                           f.cmdEdit.PerformClick()
                           ' A second rename to a free name succeeds and raises no message.
                           OnInput("Change Category Name", "Thriller")
                           f.cmdEdit.PerformClick()
                           f.cmdClose.PerformClick()
                       End Sub)
                   Ui.Click(Ui.Main, "cmdMediaAndCategories")

                   Assert.StartsWith("Category is in use", Ui.Messages(0))
                   ' The messages after the in-use refusal come in click order: the refused add,
                   ' then the refused rename.
                   Assert.Equal({"Category exists already", "New Category name exists already"}, Ui.Messages.Skip(1))
                   Dim categories As List(Of String) = Names(path, "Categories")
                   ' Neither the old name nor the refused lowercase add is left under any casing.
                   Assert.False(categories.Any(Function(c) c.ToLower() = "drama"))
                   Assert.Contains("Thriller", categories)
                   Assert.Contains("Reference", categories)
                   Dim main As DataTable = Ui.FileTable(path, "Main")
                   ' Sorting by title gives Alpha, Beta, Gamma: Alpha's Drama became Thriller,
                   ' Beta keeps Comedy, and Gamma's row has reached the file still holding
                   ' Reference.
                   Assert.Equal({"Thriller", "Comedy", "Reference"}, main.Rows.Cast(Of DataRow)().OrderBy(Function(r) r("Title")).Select(Function(r) CStr(r("Category"))))
               End Sub)
    End Sub

    <Fact>
    Public Sub EmptyListsOpenWithNothingSelectedAndTakeANewEntry()
        Ui.Run(Sub()
                   Dim path As String = Ui.NewLibrary()
                   ' ToArray takes a snapshot first, so deleting rows does not change the sequence
                   ' being iterated.
                   For Each r As DataRow In LSD.dsMain.MediaTypes.Rows.Cast(Of DataRow)().Concat(LSD.dsMain.Categories.Rows.Cast(Of DataRow)()).ToArray()
                       r.Delete()
                   Next
                   ' The save leaves both lists empty in the file, so the dialog opens with no row
                   ' to select.
                   LSD.SaveData()
                   Ui.OnDialog(Of frmCategoriesAndMediaTypes)(
                       Sub(f)
                           OnInput("Add Media Type", "Tape")
                           ' With no selection, Add still takes the entry.
                           f.cmdAdd.PerformClick()
                           f.cmdClose.PerformClick()
                       End Sub)
                   Ui.Click(Ui.Main, "cmdMediaAndCategories")

                   Assert.Equal({"Tape"}, Names(path, "MediaTypes"))
                   Assert.Empty(Names(path, "Categories"))
                   Assert.True(Ui.Main.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub ChangeFieldDataSetsTheChosenFieldOnEverySelectedRecord()
        Ui.Run(Sub()
                   Dim path As String = Ui.NewLibrary()
                   AddRecord("Alpha", "C1", "DVD", "Drama")
                   AddRecord("Beta", "C2", "DVD", "Drama")
                   AddRecord("Gamma", "C3", "DVD", "Drama")
                   ' Only C1 and C3 are selected; C2 is the control that must stay unchanged.
                   Ui.SelectRows(Ui.Main.ugTitles, "Catalog Number", "C1", "C3")
                   Ui.OnDialog(Of frmChangeField)(Sub(f)
                                                      f.cbField.SelectedItem = "Location"
                                                      f.txtText.Text = "Shelf 3"
                                                      f.cmdOK.PerformClick()
                                                  End Sub)
                   ' The confirmation asked after OK is answered Yes; it is queued before the
                   ' click that opens the dialog.
                   Ui.OnMessage(DialogResult.Yes)
                   Ui.Click(Ui.Main, "cmChangeFieldData")

                   ' ToString turns an empty or DBNull Location into an empty string, so the
                   ' unchanged C2 reads as "".
                   Dim locations = Ui.FileTable(path, "Main").Rows.Cast(Of DataRow)().ToDictionary(Function(r) CStr(r("Catalog Number")), Function(r) r("Location").ToString())
                   Assert.Equal("Shelf 3", locations("C1"))
                   Assert.Equal("", locations("C2"))
                   Assert.Equal("Shelf 3", locations("C3"))
                   Assert.True(Ui.Main.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub ChangeFieldDataOnASearchedListChangesEveryRecordThatLeavesTheSearch()
        Ui.Run(Sub()
                   Dim path As String = Ui.NewLibrary()
                   AddRecord("Alpha", "C1", "CD", "Rock")
                   AddRecord("Beta", "C2", "CD", "Rock")
                   AddRecord("Gamma", "C3", "CD", "Rock")
                   Ui.OnDialog(Of frmSearch)(Sub(f)
                                                 ' Only the media type field is ticked and the title
                                                 ' field is unticked, so the search for CD lists all
                                                 ' three records.
                                                 f.txtSearchFor.Text = "CD"
                                                 f.cbTitle.Checked = False
                                                 f.cbMediaType.Checked = True
                                                 f.cmdOK.PerformClick()
                                             End Sub)
                   Ui.Click(Ui.Main, "cmdSearch")
                   Ui.Click(Ui.Main, "cmSelectAll")
                   Assert.Equal(3, Ui.Main.ugTitles.Selected.Rows.Count)
                   Ui.OnDialog(Of frmChangeField)(Sub(f)
                                                      f.cbField.SelectedItem = "Media Type"
                                                      ' The typed value is not one of the listed media
                                                      ' types, yet the change accepts it.
                                                      f.cbMediaTypes.Text = "Vinyl Record"
                                                      f.cmdOK.PerformClick()
                                                  End Sub)
                   Ui.OnMessage(DialogResult.Yes)
                   Ui.Click(Ui.Main, "cmChangeFieldData")

                   ' All three records change, even though each one stops matching the CD search
                   ' as soon as it changes.
                   Assert.Equal(Enumerable.Repeat("Vinyl Record", 3), Ui.FileTable(path, "Main").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Media Type"))))
                   Assert.True(Ui.Main.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub ChangeFieldDataRefusesEmptyTextAndChangesNothingOnCancelOrNo()
        Ui.Run(Sub()
                   Dim path As String = Ui.NewLibrary()
                   AddRecord("Alpha", "C1", "DVD", "Drama")
                   Ui.SelectRows(Ui.Main.ugTitles, "Catalog Number", "C1")
                   ' empty text refused, then Cancel
                   Ui.OnDialog(Of frmChangeField)(Sub(f)
                                                      ' Artist is chosen and the text is left empty, so OK
                                                      ' is refused with a message. Cancel then closes the
                                                      ' dialog without any change.
                                                      f.cbField.SelectedItem = "Artist"
                                                      Ui.OnMessage(DialogResult.OK)
                                                      f.cmdOK.PerformClick()
                                                      f.cmdCancel.PerformClick()
                                                  End Sub)
                   Ui.Click(Ui.Main, "cmChangeFieldData")
                   ' Cancel produces no message, so the refusal is the only one recorded.
                   Assert.Equal({"Replacement text not entered."}, Ui.Messages)
                   ' a media type chosen, then No at the confirmation
                   Ui.OnDialog(Of frmChangeField)(Sub(f)
                                                      f.cbField.SelectedItem = "Media Type"
                                                      f.cbMediaTypes.Text = "Book"
                                                      f.cmdOK.PerformClick()
                                                  End Sub)
                   ' No at the confirmation must discard the change.
                   Ui.OnMessage(DialogResult.No)
                   Ui.Click(Ui.Main, "cmChangeFieldData")

                   ' Exactly two messages: the earlier refusal and this confirmation.
                   Assert.Equal(2, Ui.Messages.Count)
                   Assert.Equal("DVD", Ui.FileTable(path, "Main").Rows(0)("Media Type"))
                   ' Neither the file nor the in-memory row holds the chosen media type.
                   Assert.Equal("DVD", LSD.dsMain.Main.Rows(0)("Media Type"))
                   Assert.True(Ui.Main.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub ExportLibraryToXmlWritesEveryTableAndRefusesAnExistingFile()
        Ui.Run(Sub()
                   Dim path As String = Ui.NewLibrary()
                   AddRecord("Alpha", "C1", "DVD", "Drama")
                   ' The export target is placed beside the library file, so it is cleared away
                   ' with the test library.
                   Dim xml As String = IO.Path.Combine(IO.Path.GetDirectoryName(path), "library.xml")
                   ' The save dialog is queued to return this path, and the completion message is
                   ' queued to be answered with OK.
                   Ui.OnFileDialog(xml)
                   Ui.OnMessage(DialogResult.OK)
                   Ui.Click(Ui.Main, "menuExportDBtoXML")
                   Assert.Equal({"Export Complete"}, Ui.Messages)

                   Dim ds As New DataSet
                   ds.ReadXml(xml)
                   Assert.Equal("Alpha", ds.Tables("Main").Rows(0)("Title"))
                   Assert.Equal(LSD.dsMain.MediaTypes.Rows.Count, ds.Tables("MediaTypes").Rows.Count)
                   Assert.Equal(LSD.dsMain.Categories.Rows.Count, ds.Tables("Categories").Rows.Count)
                   ' Config is exported too; its Version value is read back as the string it was
                   ' written as.
                   Assert.Equal("9", ds.Tables("Config").Rows(0)("Version"))

                   ' The write time is taken so the refused second export can be shown to leave
                   ' the file untouched.
                   Dim before As Date = IO.File.GetLastWriteTimeUtc(xml)
                   Ui.Messages.Clear()
                   Ui.OnFileDialog(xml)
                   Ui.OnMessage(DialogResult.OK)
                   Ui.Click(Ui.Main, "menuExportDBtoXML")
                   Assert.Equal({"File exists already"}, Ui.Messages)
                   Assert.Equal(before, IO.File.GetLastWriteTimeUtc(xml))
               End Sub)
    End Sub

    <Fact>
    Public Sub ExportOneTableToXmlWritesThatTableOnly()
        Ui.Run(Sub()
                   Dim path As String = Ui.NewLibrary()
                   AddRecord("Alpha", "C1", "DVD", "Drama")
                   ' People and LoanHistory each get a row, so every exported table has rows to
                   ' count.
                   LSD.dsMain.People.AddPeopleRow("Ann Lee", "Ann", "Lee", "ann@example.org", "", "", "", "", "", "", "")
                   LSD.dsMain.LoanHistory.AddLoanHistoryRow(Now, "C1", "LOAN", "Ann Lee")
                   LSD.SaveData()
                   ' each menu item is named after the table it exports
                   For Each table As String In {"Main", "People", "LoanHistory", "MediaTypes", "Categories"}
                       Dim xml As String = IO.Path.Combine(IO.Path.GetDirectoryName(path), table & ".xml")
                       Ui.OnFileDialog(xml)
                       Ui.OnMessage(DialogResult.OK)
                       ' The menu item is named "menuExportXML" followed by the table name.
                       Ui.Click(Ui.Main, "menuExportXML" & table)
                       Dim ds As New DataSet
                       ds.ReadXml(xml)
                       ' The file holds exactly one table, named after the menu item.
                       Assert.Equal({table}, ds.Tables.Cast(Of DataTable)().Select(Function(t) t.TableName))
                       Assert.Equal(LSD.dsMain.Tables(table).Rows.Count, ds.Tables(0).Rows.Count)
                   Next
                   ' Each of the five exports reports completion once.
                   Assert.Equal(Enumerable.Repeat("Export Complete", 5), Ui.Messages)
               End Sub)
    End Sub

End Class
