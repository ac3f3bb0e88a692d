''' <summary>
''' Collects catalogue numbers into a list, then applies either a loan or a return to every matching
''' row of the shared LSD.dsMain.Main table. Both transaction handlers walk the list from the end,
''' so each found number can be removed by index without disturbing the ones still to visit. Numbers
''' with no match stay in the list for the user. Each found number adds one LoanHistory row, then
''' the data is saved once and frmMain is refreshed.
''' </summary>
Public Class frmLoanTransactions
    ''' <summary>
    ''' View of People sorted by display name that feeds the borrower combo; built in Load.
    ''' </summary>
    Dim dvBorrowers As DataView

    Private Sub frmLoanTransactions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.dvBorrowers = New DataView(LSD.dsMain.People, "", "[Display Name]", DataViewRowState.CurrentRows)
        Me.cbBorrower.DisplayMember = "Display Name"
        Me.cbBorrower.ValueMember = "Display Name"
        Me.cbBorrower.DataSource = Me.dvBorrowers
        ' Binding selects the first person, so the text is cleared to leave no borrower
        ' preselected.
        Me.cbBorrower.Text = ""
    End Sub

    Private Sub frmLoanTransactions_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.txtCatalogNumber.Focus()
    End Sub

    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        If Me.txtCatalogNumber.Text <> "" Then
            Me.lbCatalogNumbers.Items.Add(Me.txtCatalogNumber.Text)
            Me.txtCatalogNumber.Clear()
            Me.txtCatalogNumber.Focus()
        End If
    End Sub

    Private Sub txtCatalogNumber_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCatalogNumber.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ' Behaves like the Add button; neither path checks for duplicate numbers.
                If Me.txtCatalogNumber.Text <> "" Then
                    Me.lbCatalogNumbers.Items.Add(Me.txtCatalogNumber.Text)
                    Me.txtCatalogNumber.Clear()
                End If
        End Select
    End Sub

    Private Sub cmdLoan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoan.Click
        ' The combo's displayed text, so a name typed rather than picked is accepted and then
        ' added to People by AddBorrowerIfNotExist.
        Dim BorrowerName As String = cbBorrower.Text
        If Me.lbCatalogNumbers.Items.Count = 0 Then
            MsgBox("No Catalog Numbers Entered", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If
        If BorrowerName = "" Then
            MsgBox("Borrower Not Entered", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If
        ' The comparison includes the time of day, so a due date of today can still be rejected.
        If Me.dtpDueBack.Value < Now Then
            MsgBox("Due Back Date must be in the future", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If
        LSD.AddBorrowerIfNotExist(BorrowerName)
        ' Disabling the form blocks further clicks until saving and refreshing are done.
        Me.Enabled = False
        Dim x As Integer, dv As DataView, drv As DataRowView
        Me.Cursor = Cursors.WaitCursor
        ' Going backwards means RemoveAt(x) only shifts items already handled. For example, with
        ' [A, B, C] and B not found, C and A are removed and [B] is left.
        For x = Me.lbCatalogNumbers.Items.Count - 1 To 0 Step -1
            ' Quotes are doubled so that a number containing an apostrophe stays inside the
            ' filter's string literal.
            dv = New DataView(LSD.dsMain.Main, "[Catalog Number] = '" & Me.lbCatalogNumbers.Items(x).ToString.Replace("'", "''") & "'", "", DataViewRowState.CurrentRows)
            If dv.Count > 0 Then
                ' Every row with this number is updated, but only one history row is written per
                ' number.
                For Each drv In dv
                    drv("On Loan To") = BorrowerName
                    drv("Loan Date") = Now
                    drv("Due Back Date") = Me.dtpDueBack.Value
                    drv("Times Borrowed") = drv("Times Borrowed") + 1
                Next
                LSD.dsMain.LoanHistory.AddLoanHistoryRow(Now, Me.lbCatalogNumbers.Items(x).ToString, "LOAN", BorrowerName)
                Me.lbCatalogNumbers.Items.RemoveAt(x)
            End If
        Next
        ' Saved once for the whole batch, after all rows are changed.
        LSD.SaveData()
        frmMain.ShowRecord()
        ' Re-sorts the history grid so that the new rows take their sorted place.
        frmMain.ugLoanHistory.DisplayLayout.Bands(0).SortedColumns.RefreshSort(False)
        Me.Enabled = True
        Me.Cursor = Cursors.Default
        If Me.lbCatalogNumbers.Items.Count > 0 Then
            MsgBox("One or more catalog numbers were not found and the items were left in the list for your examination", MsgBoxStyle.Information, "Leftovers")
        End If
    End Sub

    Private Sub cmdReturn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReturn.Click
        If Me.lbCatalogNumbers.Items.Count = 0 Then
            MsgBox("No Catalog Numbers Entered", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If
        Me.Enabled = False
        Dim x As Integer, dv As DataView, drv As DataRowView
        Me.Cursor = Cursors.WaitCursor
        For x = Me.lbCatalogNumbers.Items.Count - 1 To 0 Step -1
            dv = New DataView(LSD.dsMain.Main, "[Catalog Number] = '" & Me.lbCatalogNumbers.Items(x).ToString.Replace("'", "''") & "'", "", DataViewRowState.CurrentRows)
            If dv.Count > 0 Then
                For Each drv In dv
                    ' Clearing these three columns marks the item as back; Times Borrowed is kept.
                    drv("On Loan To") = System.DBNull.Value
                    drv("Loan Date") = System.DBNull.Value
                    drv("Due Back Date") = System.DBNull.Value
                Next
                ' Return entries carry an empty borrower name.
                LSD.dsMain.LoanHistory.AddLoanHistoryRow(Now, Me.lbCatalogNumbers.Items(x).ToString, "RETURN", "")
                Me.lbCatalogNumbers.Items.RemoveAt(x)
            End If
        Next
        LSD.SaveData()
        frmMain.ShowRecord()
        frmMain.ugLoanHistory.DisplayLayout.Bands(0).SortedColumns.RefreshSort(False)
        Me.Enabled = True
        Me.Cursor = Cursors.Default
        If Me.lbCatalogNumbers.Items.Count > 0 Then
            MsgBox("One or more catalog numbers were not found and the items were left in the list for your examination", MsgBoxStyle.Information, "Leftovers")
        End If
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        ' Disposing closes the form and releases its controls, so this instance cannot be shown
        ' again.
        Me.Close()
        Me.Dispose()
    End Sub

End Class
