' Drives the loan, return, loan history and borrower screens against a fresh library and checks
' the saved file afterwards. Each test seeds rows through LSD.dsMain and LSD.SaveData, acts on the
' forms, answers the expected message boxes, then reads the Main, People and LoanHistory tables
' back by path. AddItems seeds items, Item fetches one saved item by catalog number, and History
' flattens the loan history in ID order so a whole list can be compared at once. In every test,
' message answers and dialog actions are set up before the click that opens the form or raises the
' messages.
Imports System.Reflection
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Loans and returns of selected items, by catalog number, the loan history tab and the
''' borrowers.
''' </summary>
Public Class LoanTests

    ''' <summary>Adds items with these catalog numbers, on loan to borrower when one is given, and saves them.</summary>
    Private Shared Sub AddItems(ByVal borrower As String, ByVal ParamArray catalogNumbers() As String)
        ' Each number becomes one Main row titled "Title " plus the number, with empty text
        ' fields, so Item can find it again by catalog number.
        For Each n As String In catalogNumbers
            ' Without a borrower the loan fields stay null and the times-borrowed count is 0. With
            ' one, the item is on loan from now, due back in seven days, with a count of 1; the
            ' return tests expect that 1 to survive a return.
            If borrower Is Nothing Then
                LSD.dsMain.Main.AddMainRow(Now, "Title " & n, "", "", "", n, Now, 1, 0, "", 1, "", Nothing, Nothing, Nothing, 0, "")
            Else
                LSD.dsMain.Main.AddMainRow(Now, "Title " & n, "", "", "", n, Now, 1, 0, "", 1, "", borrower, Now, Today.AddDays(7), 1, "")
            End If
        Next
        ' Saving once after the loop puts every row in the library file before any form is opened
        ' or any row is read back by path.
        LSD.SaveData()
    End Sub

    ''' <summary>
    ''' Reads the item from the library file at path rather than from the in-memory dataset, so the
    ''' assertions see what was saved. Single throws unless exactly one row has the number, so a
    ''' missing or duplicated item fails the test.
    ''' </summary>
    Private Shared Function Item(ByVal path As String, ByVal catalogNumber As String) As DataRow
        Return Ui.FileTable(path, "Main").Select("[Catalog Number] = '" & catalogNumber & "'").Single()
    End Function

    ''' <summary>Loan history rows of the file, oldest first, as "number transaction borrower".</summary>
    Private Shared Function History(ByVal path As String) As String()
        ' Sorting by ID gives insertion order. Concatenation keeps an empty borrower as a trailing
        ' space, so a return row reads "R2 RETURN " with the space kept.
        Return Ui.FileTable(path, "LoanHistory").Select("", "ID").Select(Function(r) CStr(r("Catalog Number") & " " & r("Transaction") & " " & r("Borrower"))).ToArray()
    End Function

    ''' <summary>
    ''' Loans two of three items through the selected-items dialog and checks the loan fields and
    ''' the side effects: the borrower is added to People and one LOAN history row is written per
    ''' item.
    ''' </summary>
    <Fact>
    Public Sub LoanSelectedItemsAddsTheBorrowerMarksThemOnLoanAndWritesLoanHistory()
        Ui.Run(Sub()
                   Dim path As String = Ui.NewLibrary()
                   AddItems(Nothing, "L1", "L2", "L3")
                   ' L3 stays unselected so the test can show that only the selected rows change.
                   Ui.SelectRows(Ui.Main.ugTitles, "Catalog Number", "L1", "L2")
                   Ui.OnDialog(Of frmLoanSelectedItems)(Sub(f)
                                                            f.cbBorrower.Text = "Alice"
                                                            f.dtpDueBack.Value = Today.AddDays(14)
                                                            f.cmdLoan.PerformClick()
                                                        End Sub)
                   ' The single OK matches the one report asserted below.
                   Ui.OnMessage(DialogResult.OK)
                   Ui.Click(Ui.Main, "cmLoan")

                   ' The main form must be enabled again once the dialog has closed.
                   Assert.True(Ui.Main.Enabled)
                   Assert.Equal({"2 item(s) loaned to Alice"}, Ui.Messages)
                   For Each n As String In {"L1", "L2"}
                       Dim r As DataRow = Item(path, n)
                       Assert.Equal("Alice", r("On Loan To"))
                       Assert.False(IsDBNull(r("Loan Date")))
                       ' Due Back Date holds exactly the chosen date, 14 days from today, and
                       ' Times Borrowed goes from 0 to 1.
                       Assert.Equal(Today.AddDays(14), r("Due Back Date"))
                       Assert.Equal(1, r("Times Borrowed"))
                   Next
                   Assert.True(IsDBNull(Item(path, "L3")("On Loan To")))
                   ' Alice was not in People before; the loan adds her, found here by key.
                   Assert.NotNull(Ui.FileTable(path, "People").Rows.Find("Alice"))
                   ' L2's history row has a lower ID than L1's, and the assertion pins that order.
                   Assert.Equal({"L2 LOAN Alice", "L1 LOAN Alice"}, History(path))
               End Sub)
    End Sub

    ''' <summary>
    ''' Returns two of three loaned items and checks that their loan fields become null while Times
    ''' Borrowed keeps its value.
    ''' </summary>
    <Fact>
    Public Sub ReturnSelectedItemsClearsTheirLoanFieldsToNullAndWritesReturnHistory()
        Ui.Run(Sub()
                   Dim path As String = Ui.NewLibrary()
                   AddItems("Bob", "R1", "R2", "R3")
                   Ui.SelectRows(Ui.Main.ugTitles, "Catalog Number", "R1", "R2")
                   ' Yes confirms the return prompt and OK acknowledges the report, the two
                   ' messages asserted below in that order.
                   Ui.OnMessage(DialogResult.Yes, DialogResult.OK)
                   Ui.Click(Ui.Main, "cmReturn")

                   ' The report text ends with a space after "returned".
                   Assert.Equal({"Are you sure you want to return the selected item(s)?", "2 item(s) returned "}, Ui.Messages)
                   For Each n As String In {"R1", "R2"}
                       Dim r As DataRow = Item(path, n)
                       ' Null, not empty text: the inventory reports count On Loan To values.
                       Assert.True(IsDBNull(r("On Loan To")))
                       Assert.True(IsDBNull(r("Loan Date")))
                       Assert.True(IsDBNull(r("Due Back Date")))
                       ' Returning does not undo the count: it stays at the 1 set by AddItems.
                       Assert.Equal(1, r("Times Borrowed"))
                   Next
                   ' R3 was not selected and keeps its borrower.
                   Assert.Equal("Bob", Item(path, "R3")("On Loan To"))
                   Assert.Equal({"R2 RETURN ", "R1 RETURN "}, History(path))
               End Sub)
    End Sub

    ''' <summary>
    ''' Covers each refusal path: Loan with no borrower, Loan with a past due date, Close without a
    ''' loan, and No to the return prompt.
    ''' </summary>
    <Fact>
    Public Sub LoanAndReturnRefusedOrCancelledChangeNothing()
        Ui.Run(Sub()
                   Dim path As String = Ui.NewLibrary()
                   AddItems(Nothing, "N1")
                   Ui.SelectRows(Ui.Main.ugTitles, "Catalog Number", "N1")
                   Ui.OnDialog(Of frmLoanSelectedItems)(Sub(f)
                                                            ' Both OK answers are set up inside the handler,
                                                            ' before the first click raises a message.
                                                            Ui.OnMessage(DialogResult.OK, DialogResult.OK)
                                                            f.cmdLoan.PerformClick()
                                                            f.cbBorrower.Text = "Alice"
                                                            ' Yesterday, so the date check fails even though a
                                                            ' borrower is now filled in.
                                                            f.dtpDueBack.Value = Now.AddDays(-1)
                                                            f.cmdLoan.PerformClick()
                                                            f.cmdClose.PerformClick()
                                                        End Sub)
                   Ui.Click(Ui.Main, "cmLoan")
                   ' No declines the confirmation, so the return stops there with no further
                   ' message.
                   Ui.OnMessage(DialogResult.No)
                   Ui.Click(Ui.Main, "cmReturn")

                   Assert.True(Ui.Main.Enabled)
                   ' Exactly three messages: no loan or return report follows a refusal.
                   Assert.Equal({"Borrower Not Entered", "Due Back Date must be in the future", "Are you sure you want to return the selected item(s)?"}, Ui.Messages)
                   Assert.True(IsDBNull(Item(path, "N1")("On Loan To")))
                   ' A refused loan must not add the typed borrower to People.
                   Assert.Equal(0, Ui.FileTable(path, "People").Rows.Count)
                   Assert.Empty(History(path))
               End Sub)
    End Sub

    ''' <summary>
    ''' Uses the catalog-number dialog with one unknown number, T9, and checks that loan and return
    ''' both take the known numbers off the list and keep T9.
    ''' </summary>
    <Fact>
    Public Sub LoanAndReturnByCatalogNumberLeaveUnknownNumbersInTheList()
        Ui.Run(Sub()
                   Dim path As String = Ui.NewLibrary()
                   AddItems(Nothing, "T1", "T2")
                   Dim afterLoan As String() = Nothing, afterReturn As String() = Nothing
                   Ui.OnDialog(Of frmLoanTransactions)(Sub(f)
                                                           ' T9 is not in the library; T1 and T2 are found,
                                                           ' loaned and removed from the list.
                                                           For Each n As String In {"T1", "T9", "T2"}
                                                               f.txtCatalogNumber.Text = n
                                                               f.cmdAdd.PerformClick()
                                                           Next
                                                           f.cbBorrower.Text = "Bob"
                                                           f.dtpDueBack.Value = Today.AddDays(7)
                                                           Ui.OnMessage(DialogResult.OK)
                                                           f.cmdLoan.PerformClick()
                                                           ' The list is captured inside the handler, while the
                                                           ' dialog is still open.
                                                           afterLoan = f.lbCatalogNumbers.Items.Cast(Of String)().ToArray()
                                                           f.txtCatalogNumber.Text = "T2"
                                                           f.cmdAdd.PerformClick()
                                                           Ui.OnMessage(DialogResult.OK)
                                                           ' Switches to the second tab before Return is
                                                           ' pressed.
                                                           f.TabControl1.SelectedIndex = 1
                                                           f.cmdReturn.PerformClick()
                                                           ' T9 is still listed, so the return reports it as
                                                           ' not found as well, giving two messages in all.
                                                           afterReturn = f.lbCatalogNumbers.Items.Cast(Of String)().ToArray()
                                                           f.cmdClose.PerformClick()
                                                       End Sub)
                   Ui.Click(Ui.Main, "cmdLoanReturn")

                   Assert.True(Ui.Main.Enabled)
                   Assert.Equal({"T9"}, afterLoan)
                   Assert.Equal({"T9"}, afterReturn)
                   Assert.Equal(2, Ui.Messages.Count)
                   Assert.All(Ui.Messages, Sub(m) Assert.StartsWith("One or more catalog numbers were not found", m))
                   Assert.Equal("Bob", Item(path, "T1")("On Loan To"))
                   Assert.Equal(Today.AddDays(7), Item(path, "T1")("Due Back Date"))
                   Assert.True(IsDBNull(Item(path, "T2")("On Loan To")))
                   ' T2 went out and came back: not on loan, and its count stays 1.
                   Assert.Equal(1, Item(path, "T2")("Times Borrowed"))
                   Assert.NotNull(Ui.FileTable(path, "People").Rows.Find("Bob"))
                   ' In ID order: the two loans, T2's first, then T2's return.
                   Assert.Equal({"T2 LOAN Bob", "T1 LOAN Bob", "T2 RETURN "}, History(path))
               End Sub)
    End Sub

    ''' <summary>
    ''' Seeds history rows with explicit times and checks that the history tab shows only the
    ''' selected item's rows, newest first.
    ''' </summary>
    <Fact>
    Public Sub LoanHistoryTabListsTheShownItemsHistoryNewestFirst()
        Ui.Run(Sub()
                   Ui.NewLibrary()
                   AddItems(Nothing, "H1", "H2")
                   ' Times of two days ago, one day ago and now give H1 a LOAN then a RETURN, and
                   ' H2 a single LOAN.
                   LSD.dsMain.LoanHistory.AddLoanHistoryRow(Now.AddDays(-2), "H1", "LOAN", "Ann")
                   LSD.dsMain.LoanHistory.AddLoanHistoryRow(Now.AddDays(-1), "H1", "RETURN", "")
                   LSD.dsMain.LoanHistory.AddLoanHistoryRow(Now, "H2", "LOAN", "Ann")
                   LSD.SaveData()
                   Ui.SelectRows(Ui.Main.ugTitles, "Catalog Number", "H1")
                   Ui.Main.TabControl1.SelectedIndex = 3
                   Try
                       Dim g As UltraGrid = Ui.Main.ugLoanHistory
                       ' Newest first: yesterday's RETURN comes before the LOAN from two days ago.
                       Assert.Equal({"RETURN", "LOAN"}, {CStr(g.Rows(0).Cells("Transaction").Value), CStr(g.Rows(1).Cells("Transaction").Value)})
                       Assert.Equal(2, g.Rows.Count)
                       ' Another record shown on that tab lists its own history.
                       Ui.SelectRows(Ui.Main.ugTitles, "Catalog Number", "H2")
                       ' Selecting H2 while the tab is shown refreshes the grid to H2's one row.
                       Assert.Equal(1, g.Rows.Count)
                       Assert.Equal("Ann", g.Rows(0).Cells("Borrower").Value)
                   Finally
                       ' Restores the first tab even when an assertion throws, so the main form is
                       ' not left on the history tab.
                       Ui.Main.TabControl1.SelectedIndex = 0
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' Covers the borrowers dialog: listing by name or by email, adding a borrower, the on-loan and
    ''' history grids of a selected borrower, and a rename carried into Main and LoanHistory.
    ''' </summary>
    <Fact>
    Public Sub BorrowersListByNameOrEmailAddAndRenameCarriedIntoLoanHistory()
        Ui.Run(Sub()
                   Dim path As String = Ui.NewLibrary()
                   ' Bob is added before Alice but has the earlier email, so the two sort orders
                   ' give different first rows.
                   LSD.dsMain.People.AddPeopleRow("Bob", "", "", "a@example.com", "", "", "", "", "", "", "None")
                   LSD.dsMain.People.AddPeopleRow("Alice", "", "", "z@example.com", "", "", "", "", "", "", "None")
                   AddItems("Bob", "B1")
                   AddItems(Nothing, "B2")
                   ' B2's row is a day older than B1's, which fixes the newest-first order; B2
                   ' itself is not on loan.
                   LSD.dsMain.LoanHistory.AddLoanHistoryRow(Now.AddDays(-1), "B2", "LOAN", "Bob")
                   LSD.dsMain.LoanHistory.AddLoanHistoryRow(Now, "B1", "LOAN", "Bob")
                   LSD.SaveData()
                   Dim byName As String() = Nothing, byEmail As String() = Nothing, onLoan As String() = Nothing, loanHistory As String() = Nothing
                   Ui.OnDialog(Of frmBorrowers)(Sub(f)
                                                    Dim g As UltraGrid = f.ugBorrowers
                                                    byName = {CStr(g.Rows(0).Cells("Display Name").Value), CStr(g.Rows(1).Cells("Display Name").Value)}
                                                    f.cbListBy.SelectedIndex = 1
                                                    byEmail = {CStr(g.Rows(0).Cells("Display Name").Value), CStr(g.DisplayLayout.Bands(0).Columns("Display Name").Hidden)}
                                                    f.cbListBy.SelectedIndex = 0
                                                    f.cmdAddRecord.PerformClick()
                                                    f.txtDisplayName.Text = "Carol"
                                                    f.txtEmail.Text = "x@example.com"
                                                    f.cmdSaveRecord.PerformClick()
                                                    Ui.SelectRows(g, "Display Name", "Bob")
                                                    ' Only B1 is on loan to Bob; B2 shows up in his
                                                    ' history but not here.
                                                    onLoan = f.ugItemsOnLoan.Rows.All.Cast(Of UltraGridRow)().Select(Function(r) CStr(r.Cells("Catalog Number").Value)).ToArray()
                                                    ' Each history row is read as title and media type;
                                                    ' AddItems leaves the media type empty, so each
                                                    ' value ends with a space.
                                                    loanHistory = f.ugLoanHistory.Rows.All.Cast(Of UltraGridRow)().Select(Function(r) CStr(r.Cells("Title").Value & " " & r.Cells("Media Type").Value)).ToArray()
                                                    f.txtDisplayName.Text = "Robert"
                                                    ' This save turns Bob into Robert in People, in B1's
                                                    ' On Loan To and in both history rows, as asserted
                                                    ' after the dialog.
                                                    f.cmdSaveRecord.PerformClick()
                                                    ' B1 went with the rename, so Robert still may not be deleted.
                                                    Ui.OnMessage(DialogResult.OK)
                                                    f.cmdDeleteRecord.PerformClick()
                                                    f.cmdClose.PerformClick()
                                                End Sub)
                   Ui.Click(Ui.Main, "cmdPeople")

                   Assert.True(Ui.Main.Enabled)
                   Assert.Equal({"Alice", "Bob"}, byName)
                   Assert.Equal({"Bob", "True"}, byEmail)
                   Assert.Equal({"B1"}, onLoan)
                   ' Through the file's join of LoanHistory and Main, newest first.
                   Assert.Equal({"Title B1 ", "Title B2 "}, loanHistory)
                   Dim people As DataTable = Ui.FileTable(path, "People")
                   ' Sorted by name the borrowers are Alice, Carol and Robert; Bob is gone.
                   Assert.Equal({"Alice", "Carol", "Robert"}, people.Select("", "[Display Name]").Select(Function(r) CStr(r("Display Name"))).ToArray())
                   Assert.Equal("x@example.com", people.Rows.Find("Carol")("Email"))
                   Assert.Equal({"B2 LOAN Robert", "B1 LOAN Robert"}, History(path))
                   Assert.Equal("Robert", Item(path, "B1")("On Loan To"))
                   ' The only message is the refused delete; adding and renaming raise none.
                   Assert.StartsWith("Borrower has items on loan.", Ui.Messages.Single())
               End Sub)
    End Sub

    ''' <summary>
    ''' Checks three outcomes in one dialog: a delete refused while items are on loan, an add
    ''' refused for a taken name, and a confirmed delete of a borrower with nothing on loan.
    ''' </summary>
    <Fact>
    Public Sub BorrowerWithItemsOnLoanOrATakenNameIsRefusedOthersAreDeleted()
        Ui.Run(Sub()
                   Dim path As String = Ui.NewLibrary()
                   LSD.dsMain.People.AddPeopleRow("Bob", "", "", "", "", "", "", "", "", "", "None")
                   LSD.dsMain.People.AddPeopleRow("Alice", "", "", "", "", "", "", "", "", "", "None")
                   AddItems("Bob", "D1")
                   Ui.OnDialog(Of frmBorrowers)(Sub(f)
                                                    ' One answer per expected message, in order: OK to
                                                    ' each refusal, Yes to the delete confirmation.
                                                    Ui.OnMessage(DialogResult.OK, DialogResult.OK, DialogResult.Yes)
                                                    Ui.SelectRows(f.ugBorrowers, "Display Name", "Bob")
                                                    f.cmdDeleteRecord.PerformClick()
                                                    f.cmdAddRecord.PerformClick()
                                                    ' Alice already exists, so this save is refused and
                                                    ' no second Alice row is made.
                                                    f.txtDisplayName.Text = "Alice"
                                                    f.cmdSaveRecord.PerformClick()
                                                    ' Selects the existing Alice, who has nothing on
                                                    ' loan, so her delete goes ahead after Yes.
                                                    Ui.SelectRows(f.ugBorrowers, "Display Name", "Alice")
                                                    f.cmdDeleteRecord.PerformClick()
                                                    f.cmdClose.PerformClick()
                                                End Sub)
                   Ui.Click(Ui.Main, "cmdPeople")

                   Assert.Equal(3, Ui.Messages.Count)
                   Assert.StartsWith("Borrower has items on loan.", Ui.Messages(0))
                   Assert.StartsWith("Display name already exists in database.", Ui.Messages(1))
                   Assert.StartsWith("Are you sure you want to delete the borrower", Ui.Messages(2))
                   ' Only Bob remains, since D1 is still on loan to him.
                   Assert.Equal({"Bob"}, Ui.FileTable(path, "People").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Display Name"))).ToArray())
               End Sub)
    End Sub

    ''' <summary>
    ''' Checks that a borrower saved once is updated, not added again, when the record is edited and
    ''' saved a second time.
    ''' </summary>
    <Fact>
    Public Sub ABorrowerJustAddedIsUpdatedByTheNextSave()
        Ui.Run(Sub()
                   Dim path As String = Ui.NewLibrary()
                   Ui.OnDialog(Of frmBorrowers)(Sub(f)
                                                    f.cmdAddRecord.PerformClick()
                                                    f.txtDisplayName.Text = "Carol"
                                                    f.cmdSaveRecord.PerformClick()
                                                    f.txtPhone.Text = "555"
                                                    ' A second save of the same record; a duplicate row
                                                    ' here would make the count 2.
                                                    f.cmdSaveRecord.PerformClick()
                                                    f.cmdClose.PerformClick()
                                                End Sub)
                   Ui.Click(Ui.Main, "cmdPeople")

                   Dim people As DataTable = Ui.FileTable(path, "People")
                   Assert.Equal(1, people.Rows.Count)
                   Assert.Equal("555", people.Rows(0)("Phone"))
               End Sub)
    End Sub

End Class
