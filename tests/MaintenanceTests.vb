' Runs the maintenance menus against a stocked library in its own temporary folder and checks that
' export, compact, structure conversion and editing in Access keep every row. Stocked builds and
' reopens the library, Rows flattens its data tables into sorted lines for before-and-after
' comparison, and Backups lists the backup folder so a test can find the files it made by set
' difference. Each test answers the expected prompts before clicking a menu, then checks the
' messages, the files and LSD.DatabaseFile, which must still point at the library except after
' handing it to Access.
Imports Absolute_Media_Library.My

''' <summary>
''' Library maintenance: export to Access formats, compact, structure conversion and edit in
''' Access, on a library with records, borrowers and loan history.
''' </summary>
Public Class MaintenanceTests

    ''' <summary>
    ''' Opens a new library named name in a fresh folder and gives it records (one on loan),
    ''' borrowers, loan history, a category of its own, one media type fewer and a library name;
    ''' then reopens it so its rows come from the file.
    ''' </summary>
    Private Shared Function Stocked(ByVal name As String) As String
        ' A new GUID in N form per call gives each test its own folder, so target and work files
        ' from other runs cannot collide.
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "aml-tests", Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(folder)
        Dim path As String = IO.Path.Combine(folder, name)
        Ui.OpenLibrary(path)
        With LSD.dsMain
            .Main.AddMainRow(Now, "Alpha", "Ann", "Drama", "DVD", "C1", #1/2/2020#, 1, 9.5, "PG", 3, "Shelf 1", "Bob Smith", #2/1/2024#, #2/15/2024#, 1, "first")
            .Main.AddMainRow(Now, "Beta", "Ben", "Poetry", "CD", "C2", #1/3/2019#, 2, 5, "G", 4, "Shelf 2", Nothing, Nothing, Nothing, 2, "")
            .Main.AddMainRow(Now, "Gamma", "Cy", "Fiction", "Book", "C3", #1/4/2018#, 1, 12, "", 5, "Box", Nothing, Nothing, Nothing, 0, "")
            .People.AddPeopleRow("Bob Smith", "Bob", "Smith", "bob@example.org", "555", "1 Main St", "", "Town", "ST", "12345", "None")
            .People.AddPeopleRow("Cat Lee", "Cat", "Lee", "", "", "", "", "", "", "", "None")
            .LoanHistory.AddLoanHistoryRow(#1/10/2024#, "C2", "LOAN", "Cat Lee")
            .LoanHistory.AddLoanHistoryRow(#1/20/2024#, "C2", "RETURN", "Cat Lee")
            .LoanHistory.AddLoanHistoryRow(#2/1/2024#, "C1", "LOAN", "Bob Smith")
            .Categories.AddCategoriesRow("Poetry")
            ' Removing VHS and adding Poetry make the lookup tables differ from a new library's,
            ' so Rows would show lookup tables rebuilt from defaults.
            .MediaTypes.Select("MediaType = 'VHS'")(0).Delete()
            .Config.Rows(0)("LibraryName") = "Home Shelf"
        End With
        LSD.SaveData()
        Ui.OpenLibrary(path)
        Return path
    End Function

    ''' <summary>Every row of every data table of the library file, one line per row, sorted.</summary>
    Private Shared Function Rows(ByVal path As String) As String()
        Dim lines As New List(Of String)
        ' Config is left out; the tests check its LibraryName and Version on their own.
        For Each t As String In {"Main", "People", "LoanHistory", "Categories", "MediaTypes"}
            For Each r As DataRow In Ui.FileTable(path, t).Rows
                lines.Add(t & ": " & String.Join("|", r.ItemArray))
            Next
        Next
        ' Sorting lets two files compare equal whenever they hold the same rows, in any order.
        lines.Sort()
        Return lines.ToArray()
    End Function

    Private Shared Function Backups() As String()
        Dim folder As String = (MySettings.Default.DataFolderPath & "\backups").Replace("\", "/")
        ' With no folder yet there are no backups, and callers can still take a set difference.
        If Not IO.Directory.Exists(folder) Then Return {}
        Return IO.Directory.GetFiles(folder)
    End Function

    <Fact>
    Public Sub ExportToAccess97And2000WriteCompactedCopiesThatOpenAsTheLibrary()
        Ui.Run(Sub()
                   Dim path As String = Stocked("Export.aml")
                   For Each menu As String In {"menuExportDBtoAccess97", "menuExportDBtoAccess2000"}
                       ' Each export gets its own .mdb named after its menu, next to the library.
                       Dim target As String = IO.Path.Combine(IO.Path.GetDirectoryName(path), menu & ".mdb")
                       Ui.OnFileDialog(target)
                       ' Cleared on each pass so every export is checked for its own single
                       ' message.
                       Ui.Messages.Clear()
                       Ui.OnMessage(DialogResult.OK)
                       Ui.Click(Ui.Main, menu)
                       Assert.Equal({"Export Complete"}, Ui.Messages)
                       Assert.Equal(Rows(path), Rows(target))
                       Assert.Equal("Home Shelf", Ui.FileTable(target, "Config").Rows(0)("LibraryName"))
                   Next
                   ' Exporting writes copies; the open library stays the original file.
                   Assert.Equal(path, LSD.DatabaseFile)
               End Sub)
    End Sub

    <Fact>
    Public Sub CompactBacksUpShrinksTheFileReportsTheSizeChangeAndReopensTheLibrary()
        Ui.Run(Sub()
                   Dim path As String = Stocked("Compact.aml")
                   ' A 200000-character note is saved and then deleted, which leaves the file
                   ' larger than its rows need and gives compacting something to reclaim.
                   LSD.dsMain.Main.AddMainRow(Now, "Bulky", "", "", "", "C9", Now, 1, 0, "", 1, "", Nothing, Nothing, Nothing, 0, New String("x"c, 200000))
                   LSD.SaveData()
                   LSD.dsMain.Main.Select("[Catalog Number] = 'C9'")(0).Delete()
                   LSD.SaveData()
                   Dim before As String() = Rows(path)
                   Dim sizeBefore As Long = New IO.FileInfo(path).Length
                   Dim oldBackups As String() = Backups()

                   Ui.OnMessage(DialogResult.Yes)
                   Ui.OnMessage(DialogResult.OK)
                   Ui.Click(Ui.Main, "cmdCompactRepair")

                   Dim sizeAfter As Long = New IO.FileInfo(path).Length
                   Assert.True(sizeAfter < sizeBefore)
                   Assert.Equal(2, Ui.Messages.Count)
                   ' Note the two spaces after "by"; the figure must equal the byte difference
                   ' measured here.
                   Assert.Contains("Size reduced by  " & (sizeBefore - sizeAfter) & " bytes", Ui.Messages(1))
                   ' The set difference against the earlier listing isolates the one backup this
                   ' compact made.
                   Dim made As String() = Backups().Except(oldBackups).ToArray()
                   Assert.Single(made)
                   Assert.StartsWith("Compact Backup " & Now.Year & "-", IO.Path.GetFileName(made(0)))
                   ' The backup holds the rows as they were before compacting, and the compacted
                   ' file still holds the same rows.
                   Assert.Equal(before, Rows(made(0)))
                   Assert.Equal(before, Rows(path))
                   Assert.Equal(path, LSD.DatabaseFile)
                   ' "Total  3" shows the library was reopened with its three items.
                   Assert.Equal("Total  3", Ui.Main.slblTotal.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub AnExistingTargetFileIsRefusedByExportAndByCompactWhichReopensTheLibraryUntouched()
        Ui.Run(Sub()
                   Dim path As String = Stocked("Taken.aml")
                   Dim before As String() = Rows(path)
                   Dim target As String = IO.Path.Combine(IO.Path.GetDirectoryName(path), "Taken.mdb")
                   ' A text file already at the target name must come through the refused export
                   ' unchanged.
                   IO.File.WriteAllText(target, "not a library")
                   Ui.OnFileDialog(target)
                   Ui.OnMessage(DialogResult.OK)
                   Ui.Click(Ui.Main, "menuExportDBtoAccess2000")
                   ' The error alone: no export is reported as complete.
                   Assert.Equal(1, Ui.Messages.Count)
                   Assert.Contains("already exists", Ui.Messages(0))
                   Assert.Equal("not a library", IO.File.ReadAllText(target))

                   ' A work file left over from an earlier compact is in the way.
                   IO.File.WriteAllText(path & "tmp", "left over")
                   Ui.Messages.Clear()
                   Ui.OnMessage(DialogResult.Yes)
                   Ui.OnMessage(DialogResult.OK)
                   Ui.Click(Ui.Main, "cmdCompactRepair")
                   ' The second message, after the Yes prompt, is the failure report naming the
                   ' file that exists.
                   Assert.StartsWith("Compact failed", Ui.Messages(1))
                   Assert.Contains("already exists", Ui.Messages(1))
                   Assert.Equal(before, Rows(path))
                   Assert.Equal(path, LSD.DatabaseFile)
                   Assert.Equal("Total  3", Ui.Main.slblTotal.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub DowngradeToVersion7AndUpgradeBackRebuildTheLibraryWithAllItsRows()
        Ui.Run(Sub()
                   Dim path As String = Stocked("Convert.aml")
                   Dim before As String() = Rows(path)
                   ' Downgrades to version 7, then upgrades back to 9, checking rows, version,
                   ' library name and the status-bar version after each.
                   For Each conversion In {New With {.Menu = "menuDowngradeDBtoV7", .Version = "7"}, New With {.Menu = "menuUpgradeDBtoV9", .Version = "9"}}
                       Ui.Messages.Clear()
                       Ui.OnMessage(DialogResult.Yes)
                       Ui.OnMessage(DialogResult.OK)
                       Ui.Click(Ui.Main, conversion.Menu)
                       Assert.Equal(2, Ui.Messages.Count)
                       Assert.StartsWith("Library Conversion Complete", Ui.Messages(1))
                       Assert.Equal(before, Rows(path))
                       Dim config As DataRow = Ui.FileTable(path, "Config").Rows(0)
                       ' Compared as numbers, so a stored 7 or 7.0 both match "7".
                       Assert.Equal(CDbl(conversion.Version), CDbl(config("Version")))
                       Assert.Equal("Home Shelf", config("LibraryName"))
                       Assert.Equal(conversion.Version, Ui.Main.slblDBversion.Text)
                       Assert.Equal(path, LSD.DatabaseFile)
                   Next
                   ' Having ended on version 9, upgrade is disabled and downgrade is offered.
                   Assert.False(Ui.Main.menuUpgradeDBtoV9.Enabled)
                   Assert.True(Ui.Main.menuDowngradeDBtoV7.Enabled)
                   Assert.False(IO.File.Exists(IO.Path.Combine(IO.Path.GetDirectoryName(path), "CONVERT_TEMP.MDB")))
               End Sub)
    End Sub

    <Fact>
    Public Sub EditInAccessMakesABackupClosesTheLibraryAndHandsItsPathToAccessUnlessRefused()
        Ui.Run(Sub()
                   Dim path As String = Stocked("Access.aml")
                   Dim oldBackups As String() = Backups()
                   ' No declines the prompt: the library stays open and no backup is made.
                   Ui.OnMessage(DialogResult.No)
                   Ui.Click(Ui.Main, "menuImport")
                   Assert.Equal(path, LSD.DatabaseFile)
                   Assert.Empty(Backups().Except(oldBackups))

                   Ui.OnMessage(DialogResult.Yes)
                   Ui.Click(Ui.Main, "menuImport")
                   Assert.Contains("version 9 database structure", Ui.Messages(0))
                   Assert.Single(Backups().Except(oldBackups))
                   ' After Yes the library is closed, showing zero items, and its path is open in
                   ' LSD.oAccess with control handed to the user.
                   Assert.Equal("", LSD.DatabaseFile)
                   Assert.Equal("Total  0", Ui.Main.slblTotal.Text)
                   Assert.Equal(path, LSD.oAccess.CurrentDatabasePath)
                   Assert.True(LSD.oAccess.UserControl)
               End Sub)
    End Sub

End Class
