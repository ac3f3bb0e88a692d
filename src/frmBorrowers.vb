''' <summary>
''' The hidden cbNewRecord check box serves as the form's mode flag. When it is checked, the text
''' boxes hold a borrower not yet saved, and SaveRecord adds a row. When it is unchecked, they
''' mirror the selected grid row, and SaveRecord updates that row. ShowRecord clears the flag, and
''' ClearRecord sets it.
''' </summary>
Public Class frmBorrowers

    Dim dvLoanHistory As DataView
    ''' <summary>
    ''' Rebuilt by ShowRecord for each selected borrower. ClearRecord filters it empty, and the
    ''' delete check reads its rows through ugItemsOnLoan.
    ''' </summary>
    Dim dvItemsOnLoan As DataView

    ''' <summary>
    ''' The grid must be bound before SelectedIndex is set, because that assignment raises
    ''' cbListBy_TextChanged, which hides, shows and sorts the bound grid's columns.
    ''' </summary>
    Private Sub frmBorrowers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Fixes some control bugs
        ControlBugFixes()

        'Load up the main grids and show us at the first record
        LoadGrid()
        cbListBy.SelectedIndex = 0

    End Sub

    Private Sub cbListBy_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbListBy.TextChanged
        ' TextChanged fires on typing in the combo as well as on picking an item, so any text is
        ' passed on. ListGridBy treats unknown text as Display Name.
        ListGridBy(cbListBy.Text)
    End Sub

    Private Sub cmdAddRecord_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAddRecord.Click
        'Clear the selection and call the ClearRecord function
        ugBorrowers.Selected.Rows.Clear()
        ' Blanks the fields and switches the form into add mode, so the next save inserts a new
        ' row.
        ClearRecord()
        txtDisplayName.Focus()

    End Sub

    Private Sub cmdDeleteRecord_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDeleteRecord.Click
        'If no record is selected just get out of here

        If ugBorrowers.Selected.Rows.Count = 0 Then Exit Sub

        ' In add mode there is no stored row behind the fields, so resetting them is all a delete
        ' can do.
        If cbNewRecord.Checked = True Then
            'There is no data in this record anyways so just clear it out and return to add mode
            ClearRecord()
            Exit Sub
        End If

        'Check to see if this borrower has any items on loan.  If so, we should not let them be deleted
        'because currently we do not handle situations in which a borrower is deleted but stuff is loaned to 
        'them.

        If ugItemsOnLoan.Rows.Count > 0 Then
            ' ugItemsOnLoan shows the view that ShowRecord built over Main rows whose On Loan To
            ' equals this display name, so this count is the number of items the borrower still
            ' holds.
            MsgBox("Borrower has items on loan.  You must return those items before deleting the borrower.", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If

        'Ask if the user wants to delete the current borrower
        Dim response As DialogResult = MsgBox("Are you sure you want to delete the borrower " & vbCrLf & vbCrLf & txtDisplayName.Text & " ?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Confirm")

        'Exit if they say hell no
        If response = Windows.Forms.DialogResult.No Then Exit Sub

        'Ok, they say kill it so get the pk and delete the baby
        S = ugBorrowers.Selected.Rows(0).Cells("Display Name").Value
        ' Rows.Find matches on the People table's primary key, and the value passed is the
        ' selected row's Display Name.
        LSD.dsMain.People.Rows.Find(S).ClearErrors()
        LSD.dsMain.People.Rows.Find(S).Delete()

        'SQL
        LSD.SaveData()

        'Clear the record info
        ClearRecord()

    End Sub

    ''' <summary>
    ''' All validation and the add-or-update choice live in SaveRecord, so the button and any other
    ''' caller behave the same.
    ''' </summary>
    Private Sub cmdSaveRecord_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSaveRecord.Click
        SaveRecord()
    End Sub

    ''' <summary>
    ''' Disposing the form closes it and releases the grids and other components through the
    ''' designer's Dispose override. It is closed first: under Mono a modal form disposed while
    ''' open leaves the main window disabled.
    ''' </summary>
    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        'Yippee we can close down
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub ugBorrowers_AfterColRegionScroll(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ColScrollRegionEventArgs) Handles ugBorrowers.AfterColRegionScroll
        'Let the blue sheen colors follow you as you scroll through the grid
        ugBorrowers.Refresh()

    End Sub

    Private Sub ugBorrowers_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles ugBorrowers.AfterSelectChange
        ShowRecord()
    End Sub

    Private Sub ugBorrowers_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ugBorrowers.MouseEnter
        'Let us use keys to scroll
        ugBorrowers.Focus()
    End Sub


    Private Sub ugItemsOnLoan_AfterColRegionScroll(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ColScrollRegionEventArgs) Handles ugItemsOnLoan.AfterColRegionScroll
        'Let the blue sheens scroll
        ugItemsOnLoan.Refresh()

    End Sub

    Private Sub ugItemsOnLoan_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ugItemsOnLoan.MouseEnter
        'Let us use keys to scroll
        ugItemsOnLoan.Focus()
    End Sub

    Private Sub ugLoanHistory_AfterColRegionScroll(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ColScrollRegionEventArgs) Handles ugLoanHistory.AfterColRegionScroll
        'Let the blue sheens scroll
        ugLoanHistory.Refresh()
    End Sub

    Private Sub ugLoanHistory_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ugLoanHistory.MouseEnter
        'Let us use keys to scroll
        ugLoanHistory.Focus()
    End Sub

    Private Sub LoadGrid()
        'Load up the grid from the dsMain dataset (filled in LSD class)
        ugBorrowers.DataSource = LSD.dsMain.People

    End Sub

    ''' <summary>
    ''' Only one of Display Name and Email is shown at a time, and the grid is sorted ascending on
    ''' the visible column. For example, the text "Email" hides Display Name and sorts by Email. Any
    ''' other text, such as a partly typed "Em", falls through to Case Else and lists by Display
    ''' Name.
    ''' </summary>
    Private Sub ListGridBy(ByVal ListBy As String)

        'Show the sorted column only
        Select Case ListBy
            Case "Display Name"
                ugBorrowers.DisplayLayout.Bands(0).Columns.Item("Email").Hidden = True
                ugBorrowers.DisplayLayout.Bands(0).Columns.Item("Display Name").Hidden = False
                ' Clearing first drops any multi-column sort the user built by clicking headers,
                ' so only the chosen column decides the order.
                ugBorrowers.DisplayLayout.Bands(0).SortedColumns.Clear()
                ugBorrowers.DisplayLayout.Bands(0).Columns.Item("Display Name").SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending

            Case "Email"
                ugBorrowers.DisplayLayout.Bands(0).Columns.Item("Display Name").Hidden = True
                ugBorrowers.DisplayLayout.Bands(0).Columns.Item("Email").Hidden = False
                ugBorrowers.DisplayLayout.Bands(0).SortedColumns.Clear()
                ugBorrowers.DisplayLayout.Bands(0).Columns.Item("Email").SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending

            Case Else
                ugBorrowers.DisplayLayout.Bands(0).Columns.Item("Email").Hidden = True
                ugBorrowers.DisplayLayout.Bands(0).Columns.Item("Display Name").Hidden = False
                ugBorrowers.DisplayLayout.Bands(0).SortedColumns.Clear()
                ugBorrowers.DisplayLayout.Bands(0).Columns.Item("Display Name").SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
        End Select

    End Sub

    ''' <summary>
    ''' Runs on every selection change. It copies the first selected row into the text boxes, then
    ''' rebinds both lower grids to that borrower.
    ''' </summary>
    Private Sub ShowRecord()
        'Show us the new record

        'Now we have to worry about a few empties
        If ugBorrowers.Selected.Rows.Count = 0 Then
            ClearRecord()
            Exit Sub
        End If

        Dim rRow As Infragistics.Win.UltraWinGrid.UltraGridRow
        rRow = ugBorrowers.Selected.Rows(0)

        Dim iLoop As Integer

        ' Null cells are replaced with empty strings so the Text assignments below and the "" test
        ' on Notes never meet DBNull.
        For iLoop = 0 To rRow.Cells.Count - 1
            If IsDBNull(rRow.Cells(iLoop).Value) Then
                rRow.Cells(iLoop).Value = ""
            End If
        Next

        ' Empty notes are shown as "None", the same default that ClearRecord and SaveRecord use.
        If rRow.Cells("Notes").Value = "" Then
            rRow.Cells("Notes").Value = "None"
        End If

        'Populate the fields
        cbNewRecord.Checked = False
        txtDisplayName.Text = rRow.Cells("Display Name").Value
        txtFirstName.Text = rRow.Cells("First Name").Value
        txtLastName.Text = rRow.Cells("Last Name").Value
        txtEmail.Text = rRow.Cells("Email").Value
        txtPhone.Text = rRow.Cells("Phone").Value
        txtNotes.Text = rRow.Cells("Notes").Value
        txtAddress1.Text = rRow.Cells("Address1").Value
        txtAddress2.Text = rRow.Cells("Address2").Value
        txtCity.Text = rRow.Cells("City").Value
        txtState.Text = rRow.Cells("State").Value
        txtZip.Text = rRow.Cells("Zip").Value

        'SQL - Get the loan history info

        Dim SSQL As String
        ' Single quotes in the name are doubled so the name stays inside the SQL literal. For
        ' example, O'Neil becomes 'O''Neil'. Newest loans come first, matching the descending sort
        ' set on the grid's Date column.
        SSQL = "SELECT LH.Date, M.Title, M.[Media Type], LH.[Catalog Number] FROM LoanHistory as LH INNER JOIN [Main] as M ON M.[Catalog Number] = LH.[Catalog Number] WHERE LH.Borrower = '" & Replace(txtDisplayName.Text, "'", "''") & "' ORDER BY LH.Date DESC"
        ugLoanHistory.DataSource = LSD.GetTableFromQuery(SSQL)

        'Load up the items on loan dataview
        dvItemsOnLoan = New DataView(LSD.dsMain.Main, "[On Loan To] = '" & Replace(txtDisplayName.Text, "'", "''") & "'", "", DataViewRowState.CurrentRows)
        ugItemsOnLoan.DataSource = dvItemsOnLoan

    End Sub

    ''' <summary>
    ''' Validation exits return before the wait cursor is set, so no early exit leaves it showing.
    ''' </summary>
    Private Sub SaveRecord()

        'Here we either add or update a record

        'First check for required fields
        If txtDisplayName.Text = "" Then
            MsgBox("Display Name is a required field", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If

        'SQL Setup
        Dim rRow As DataRow
        Dim rTmp As DataRow

        ' In add mode the display name must not match any existing People row, because rows are
        ' looked up by that name everywhere else on this form.
        If cbNewRecord.Checked = True Then
            'New record

            'SQL - verify this display name doesn't exist already

            rTmp = LSD.dsMain.People.Rows.Find(txtDisplayName.Text)

            If rTmp IsNot Nothing Then
                MsgBox("Display name already exists in database.  Can not save record.  Choose a new display name and try again.", MsgBoxStyle.Critical, "Error")
                Exit Sub
            End If

            rRow = LSD.dsMain.People.NewRow

            'SQL - save the items on the grid
            rRow("Display Name") = txtDisplayName.Text
            rRow("First Name") = txtFirstName.Text
            rRow("Last Name") = txtLastName.Text
            rRow("Email") = txtEmail.Text
            rRow("Phone") = txtPhone.Text
            rRow("Address1") = txtAddress1.Text
            rRow("Address2") = txtAddress2.Text
            rRow("City") = txtCity.Text
            rRow("State") = txtState.Text
            rRow("Zip") = txtZip.Text

            'Handle the notes situation
            If txtNotes.Text = "" Or txtNotes.Text = Nothing Then
                rRow("Notes") = "None"
            Else
                rRow("Notes") = txtNotes.Text
            End If

            LSD.dsMain.People.Rows.Add(rRow)

            ' Leaving add mode keeps a second click on Save from trying to insert the same name
            ' again; the new row is selected, so the fields mirror it and that save updates it.
            cbNewRecord.Checked = False
            For i As Integer = 0 To ugBorrowers.Rows.Count - 1
                If ugBorrowers.Rows(i).Cells("Display Name").Value = txtDisplayName.Text Then ugBorrowers.Rows(i).Selected = True
            Next

        Else

            ' The text box may already hold a new name, so the row is found by the name still
            ' shown in the grid. For example, renaming Sam to Sammy looks up Sam, checks that
            ' Sammy is free, and then rewrites the row.
            Dim sBorrower As String
            'Save the current display name in case they are changing it
            'We change loan history if the display name is changed
            sBorrower = ugBorrowers.Selected.Rows(0).Cells("Display Name").Value


            ' The collision check runs only when the name has changed. Otherwise the row would
            ' find itself and block its own save.
            If sBorrower <> txtDisplayName.Text Then
                rTmp = LSD.dsMain.People.Rows.Find(txtDisplayName.Text)

                If rTmp IsNot Nothing Then
                    MsgBox("Display name already exists in database.  Can not save record.  Choose a new display name and try again.", MsgBoxStyle.Critical, "Error")
                    Exit Sub
                End If
            End If


            'Current record
            Cursor = Cursors.WaitCursor

            'SQL - save the items on the grid
            rRow = LSD.dsMain.People.Rows.Find(sBorrower)

            rRow("Display Name") = txtDisplayName.Text
            rRow("First Name") = txtFirstName.Text
            rRow("Last Name") = txtLastName.Text
            rRow("Email") = txtEmail.Text
            rRow("Phone") = txtPhone.Text
            rRow("Address1") = txtAddress1.Text
            rRow("Address2") = txtAddress2.Text
            rRow("City") = txtCity.Text
            rRow("State") = txtState.Text
            rRow("Zip") = txtZip.Text

            'Handle the notes situation
            If txtNotes.Text = "" Or txtNotes.Text = Nothing Then
                rRow("Notes") = "None"
            Else
                rRow("Notes") = txtNotes.Text
            End If

            ' LoanHistory links rows to borrowers by display name text. On the rename above, every
            ' row whose Borrower is Sam becomes Sammy, so ShowRecord's history query still finds
            ' them.
            If sBorrower <> txtDisplayName.Text Then
                'Change the loan history

                Dim dRow As DataRow

                For Each dRow In LSD.dsMain.LoanHistory.Rows
                    If dRow.Item("Borrower") = sBorrower Then
                        dRow("Borrower") = txtDisplayName.Text
                    End If
                Next

                ' Items on loan carry the name too, so they stay with the renamed borrower and
                ' the items on loan grid and the delete check keep finding them.
                For Each dRow In LSD.dsMain.Main.Rows
                    If dRow.Item("On Loan To").ToString = sBorrower Then
                        dRow("On Loan To") = txtDisplayName.Text
                    End If
                Next
                dvItemsOnLoan.RowFilter = "[On Loan To] = '" & Replace(txtDisplayName.Text, "'", "''") & "'"
            End If

        End If

        'Save the changes
        LSD.SaveData()

        ' Reached on both the add and the edit path once SaveData has returned.
        Cursor = Cursors.Default

    End Sub

    Private Sub ClearRecord()
        'Clears record entry data
        txtDisplayName.Text = ""
        txtFirstName.Text = ""
        txtLastName.Text = ""
        txtEmail.Text = ""
        txtPhone.Text = ""
        ' "None" matches what a save stores for empty notes, so a freshly cleared form saves the
        ' same value.
        txtNotes.Text = "None"
        txtAddress1.Text = ""
        txtAddress2.Text = ""
        txtCity.Text = ""
        txtState.Text = ""
        txtZip.Text = ""

        If Not dvLoanHistory Is Nothing Then
            dvLoanHistory.RowFilter = "Borrower = 'Something that sure wouldnt be a name'"
        End If

        If Not dvItemsOnLoan Is Nothing Then
            ' Only rows whose MainID equals -1 pass this filter, so the Items On Loan grid empties
            ' and the delete check sees no loaned items for the blank record.
            dvItemsOnLoan.RowFilter = "MainID = -1"
        End If

        ' The loan history grid shows ShowRecord's query result rather than dvLoanHistory, so it
        ' is emptied here.
        ugLoanHistory.DataSource = Nothing

        ' Setting the flag last leaves the form in add mode for the next save.
        cbNewRecord.Checked = True

    End Sub

    Private Sub ControlBugFixes()
        'Fixes control bugs that the designer mode introduces

        'One is that some controls automatically get two datagrid scroll bars so we remove them on the fly
        While ugBorrowers.DisplayLayout.RowScrollRegions.Count > 1
            Me.ugBorrowers.DisplayLayout.RowScrollRegions.Remove(Me.ugBorrowers.DisplayLayout.RowScrollRegions(0))
        End While

        While ugLoanHistory.DisplayLayout.RowScrollRegions.Count > 1
            Me.ugLoanHistory.DisplayLayout.RowScrollRegions.Remove(Me.ugLoanHistory.DisplayLayout.RowScrollRegions(0))
        End While

        While ugItemsOnLoan.DisplayLayout.RowScrollRegions.Count > 1
            Me.ugItemsOnLoan.DisplayLayout.RowScrollRegions.Remove(Me.ugItemsOnLoan.DisplayLayout.RowScrollRegions(0))
        End While

    End Sub

End Class
