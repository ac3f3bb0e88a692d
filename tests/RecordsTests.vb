''' <summary>
''' Opening a library, and adding, editing and deleting its records.
''' </summary>
Public Class RecordsTests

    ''' <summary>Adds records N1, N2, ... after those there are, through the data layer, and saves them.</summary>
    Private Shared Sub AddRows(ByVal count As Integer)
        ' Numbering continues after the rows already in the table. With two rows present,
        ' AddRows(1) adds N3 titled "Title 3", and AddRows(100) on an empty library gives N1 to
        ' N100.
        Dim first As Integer = LSD.dsMain.Main.Rows.Count + 1
        For i As Integer = first To first + count - 1
            LSD.dsMain.Main.AddMainRow(Now, "Title " & i, "", "", "", "N" & i, Now, 1, 0, "", 1, "", Nothing, Nothing, Nothing, Nothing, "")
        Next
        ' The save comes once, after the loop, so the whole batch goes through a single SaveData
        ' call.
        LSD.SaveData()
    End Sub

    Private Shared Function CatalogNumbers(ByVal path As String) As String()
        ' Reads the Main table back from the file at path and sorts by catalog number as text, so
        ' N10 would sort before N2. The tests that call this stay under ten rows.
        Return Ui.FileTable(path, "Main").Select("", "[Catalog Number]").Select(Function(r) CStr(r("Catalog Number"))).ToArray()
    End Function

    <Fact>
    Public Sub OpenLibraryFromTheOpenDialogAndFromTheFirstArgumentCreatingAMissingFile()
        ' The first library gets one row, then a second new library is made so that opening the
        ' first through the dialog is a real switch. A total of 1 shows the first file's row was
        ' loaded.
        Ui.Run(Sub()
                   Dim first As String = Ui.NewLibrary()
                   AddRows(1)
                   Ui.NewLibrary()
                   Ui.OnFileDialog(first)
                   Ui.Click(Ui.Main, "cmdOpen")
                   Assert.Equal(first, LSD.DatabaseFile)
                   Assert.Equal("Total  1", Ui.Main.slblTotal.Text)

                   ' Given.aml sits beside the first library but does not exist yet. Passing it as
                   ' the first argument and running the form's Load handler must create it as an
                   ' empty library named after its file.
                   Dim missing As String = IO.Path.Combine(IO.Path.GetDirectoryName(first), "Given.aml")
                   Ui.CommandLine(missing)
                   Try
                       Ui.Invoke(Ui.Main, "frmMain_Load", Ui.Main, EventArgs.Empty)
                   Finally
                       ' The call with no argument sits in Finally so it runs even when Load
                       ' throws, and the argument does not reach later tests.
                       Ui.CommandLine()
                   End Try
                   Assert.True(IO.File.Exists(missing))
                   Assert.Equal(missing, LSD.DatabaseFile)
                   Assert.Equal("Given.aml", Ui.Main.slblLibraryName.Text)
                   Assert.Equal("Total  0", Ui.Main.slblTotal.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub AddRecordWithAddAndContinueThenWithCopyThenAddAndClose()
        Ui.Run(Sub()
                   Dim path As String = Ui.NewLibrary()
                   Dim afterContinue As String = Nothing, afterCopy As String = Nothing
                   ' Taken before the dialog opens, so the assert after it can check that the add
                   ' dialog leaves the main window's enabled state as it found it.
                   Dim wasEnabled As Boolean = Ui.Main.Enabled
                   ' One dialog session drives all three buttons. Add and Continue clears the
                   ' title (captured as ""), and Add and Continue With Copy keeps it ("Second"),
                   ' so the third record needs only a new catalog number before Add and Close.
                   Ui.OnDialog(Of frmAddRecord)(Sub(f)
                                                    f.txtTitle.Text = "First"
                                                    f.txtCatalogNumber.Text = "A1"
                                                    f.cmdAddContinue.PerformClick()
                                                    afterContinue = f.txtTitle.Text
                                                    f.txtTitle.Text = "Second"
                                                    f.txtCatalogNumber.Text = "A2"
                                                    f.cmdAddContinueWithCopy.PerformClick()
                                                    afterCopy = f.txtTitle.Text
                                                    f.txtCatalogNumber.Text = "A3"
                                                    f.cmdAddClose.PerformClick()
                                                End Sub)
                   Ui.Click(Ui.Main, "cmdAddRecord")
                   Assert.Equal(wasEnabled, Ui.Main.Enabled)
                   Assert.Equal("", afterContinue)
                   Assert.Equal("Second", afterCopy)
                   ' Rows are read from the file sorted by catalog number, so A1, A2, A3 line up
                   ' with the order of entry.
                   Dim rows As DataRow() = Ui.FileTable(path, "Main").Select("", "[Catalog Number]")
                   Assert.Equal({"First A1", "Second A2", "Second A3"}, rows.Select(Function(r) r("Title") & " " & r("Catalog Number")))
                   Assert.True(rows.All(Function(r) IsDBNull(r("On Loan To"))))
                   Assert.Equal("Total  3", Ui.Main.slblTotal.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub EditedRecordLoadedInAnEarlierRunIsSavedAndShownAfterReopeningWithItsLoanFieldsLeftNull()
        Ui.Run(Sub()
                   Dim path As String = Ui.NewLibrary()
                   AddRows(2)
                   ' Two rows are written through the data layer and the library is then opened,
                   ' so N1 is a row loaded from the file rather than one added in this session.
                   Ui.OpenLibrary(path)
                   Ui.SelectRows(Ui.Main.ugTitles, "Catalog Number", "N1")
                   Ui.Main.txtTitle.Text = "Edited"
                   Ui.Main.txtLocation.Text = "Shelf 2"
                   Ui.Main.txtPieces.Text = "3"
                   Ui.Click(Ui.Main, "cmdSaveRecord")

                   ' Opening the path again reloads from the file, so the asserts below see what
                   ' cmdSaveRecord stored, not what the form still holds.
                   Ui.OpenLibrary(path)
                   Ui.SelectRows(Ui.Main.ugTitles, "Catalog Number", "N1")
                   Assert.Equal("Edited", Ui.Main.txtTitle.Text)
                   Assert.Equal("Shelf 2", Ui.Main.txtLocation.Text)
                   Assert.Equal("3", Ui.Main.txtPieces.Text)
                   ' Not on loan: the reports count non-null On Loan To values as items on loan.
                   Dim row As DataRow = Ui.FileTable(path, "Main").Select("[Catalog Number] = 'N1'")(0)
                   Assert.True(IsDBNull(row("On Loan To")))
                   Assert.True(IsDBNull(row("Loan Date")))
               End Sub)
    End Sub

    <Fact>
    Public Sub MissingTitleOrCatalogNumberAndADuplicateCatalogNumberAreRefusedOnAddAndEdit()
        Ui.Run(Sub()
                   Dim path As String = Ui.NewLibrary()
                   AddRows(2)
                   Dim wasEnabled As Boolean = Ui.Main.Enabled
                   ' Each Ui.OnMessage call comes just before an action expected to show one
                   ' message. The first Add and Close has only a catalog number, the second has
                   ' the taken number N1, and Cancel ends the dialog because both adds were
                   ' refused.
                   Ui.OnDialog(Of frmAddRecord)(Sub(f)
                                                    Ui.OnMessage(DialogResult.OK)
                                                    f.txtCatalogNumber.Text = "X1"
                                                    f.cmdAddClose.PerformClick()
                                                    Ui.OnMessage(DialogResult.OK)
                                                    f.txtTitle.Text = "Taken"
                                                    f.txtCatalogNumber.Text = "N1"
                                                    f.cmdAddClose.PerformClick()
                                                    f.cmdCancel.PerformClick()
                                                End Sub)
                   Ui.Click(Ui.Main, "cmdAddRecord")
                   ' Compared after Cancel, so a refused add followed by Cancel still leaves the
                   ' main window as it was.
                   Assert.Equal(wasEnabled, Ui.Main.Enabled)

                   Ui.SelectRows(Ui.Main.ugTitles, "Catalog Number", "N2")
                   ' N2 is given N1's number, then its title is cleared while the number is still
                   ' N1. The fourth expected message shows that with both faults present, the
                   ' required-field check is the one reported.
                   Ui.Main.txtCatalogNumber.Text = "N1"
                   Ui.OnMessage(DialogResult.OK)
                   Ui.Click(Ui.Main, "cmdSaveRecord")
                   Ui.Main.txtTitle.Text = ""
                   Ui.OnMessage(DialogResult.OK)
                   Ui.Click(Ui.Main, "cmdSaveRecord")

                   Assert.Equal({"Title and Catalog Number are required fields", "Catalog Number in use by another record.",
                                 "Catalog Number in use by another record.", "Title and Catalog Number are required fields"}, Ui.Messages)
                   ' Neither refused edit reached the file: both numbers remain, and N2 keeps the
                   ' title AddRows gave it.
                   Assert.Equal({"N1", "N2"}, CatalogNumbers(path))
                   Assert.Equal("Title 2", Ui.FileTable(path, "Main").Select("[Catalog Number] = 'N2'")(0)("Title"))
               End Sub)
    End Sub

    <Fact>
    Public Sub TrialLimitOf100RecordsRefusesAnAddAndClosesALargerLibrary()
        Ui.Run(Sub()
                   Dim path As String = Ui.NewLibrary()
                   ' AddRows(100) puts the library exactly at 100 rows, so the add made through
                   ' the dialog is the one refused and the count stays 100.
                   AddRows(100)
                   Ui.OnDialog(Of frmAddRecord)(Sub(f)
                                                    Ui.OnMessage(DialogResult.OK)
                                                    f.txtTitle.Text = "One more"
                                                    f.txtCatalogNumber.Text = "M1"
                                                    f.cmdAddClose.PerformClick()
                                                    f.cmdCancel.PerformClick()
                                                End Sub)
                   Ui.Click(Ui.Main, "cmdAddRecord")
                   Assert.Equal(100, Ui.FileTable(path, "Main").Rows.Count)
                   Assert.StartsWith("You are limited to storing 100 records in trial mode.", Ui.Messages(0))

                   ' A library of 101 records, as a licensed copy may leave it.
                   AddRows(1)
                   ' AddRows writes through the data layer, not the add dialog, so the library
                   ' reaches 101 rows. Reopening it gives the second message, leaves no current
                   ' file and hides the grid.
                   Ui.OnMessage(DialogResult.OK)
                   Ui.OpenLibrary(path)
                   Assert.StartsWith("Program is not licensed and in trial mode.", Ui.Messages(1))
                   Assert.Equal("", LSD.DatabaseFile)
                   Assert.False(Ui.Main.ugTitles.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub DeleteRecordAndDeleteSelectedRemoveRowsOnlyAfterConfirmation()
        Ui.Run(Sub()
                   Dim path As String = Ui.NewLibrary()
                   AddRows(4)
                   Ui.OpenLibrary(path)
                   Ui.SelectRows(Ui.Main.ugTitles, "Catalog Number", "N1")
                   ' Answering No must leave all four rows in the file. The same click answered
                   ' Yes removes only the selected N1.
                   Ui.OnMessage(DialogResult.No)
                   Ui.Click(Ui.Main, "cmdDeleteRecord")
                   Assert.Equal({"N1", "N2", "N3", "N4"}, CatalogNumbers(path))
                   Ui.OnMessage(DialogResult.Yes)
                   Ui.Click(Ui.Main, "cmdDeleteRecord")
                   Assert.Equal({"N2", "N3", "N4"}, CatalogNumbers(path))

                   ' cmDelete acts on several selected rows. N2 and N4 go together after Yes,
                   ' leaving N3 and a total of 1.
                   Ui.SelectRows(Ui.Main.ugTitles, "Catalog Number", "N2", "N4")
                   Ui.OnMessage(DialogResult.No)
                   Ui.Click(Ui.Main, "cmDelete")
                   Assert.Equal(3, CatalogNumbers(path).Length)
                   Ui.OnMessage(DialogResult.Yes)
                   Ui.Click(Ui.Main, "cmDelete")
                   Assert.Equal({"N3"}, CatalogNumbers(path))
                   Assert.Equal("Total  1", Ui.Main.slblTotal.Text)
                   ' Four messages in all: one confirmation per delete click, whether it was
                   ' answered No or Yes.
                   Assert.Equal(4, Ui.Messages.Count)
               End Sub)
    End Sub

End Class
