''' <summary>
''' Collects a borrower name and due-back date for lending the chosen items. Load binds the combo
''' box to a view of the People table sorted by display name, and KeyPreview routes Enter and Escape
''' to the loan and cancel handlers. Loan checks both values, adds an unknown borrower, and leaves
''' the date, name and a True flag in LSD's Pass fields, while cancel leaves the flag False. Both
''' paths dispose the form.
''' </summary>
Public Class frmLoanSelectedItems

    'DataView's set as dataview, datasources are set as dataviews
    'so we can change the sorting and filtering
    Dim dvBorrowers As DataView

    Private Sub frmLoanSelectedItems_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'assign our data view to the people table
        dvBorrowers = New DataView(LSD.dsMain.People, "", "[Display Name]", DataViewRowState.CurrentRows)

        'borrowers form uses the Display Name field
        cbBorrower.DisplayMember = "Display Name"
        ' The value member is the same column, so the combo box's value is the display name text
        ' itself.
        cbBorrower.ValueMember = "Display Name"

        'set the borrowers dataview to be the data source for the borrower combobox
        cbBorrower.DataSource = dvBorrowers

        'set the text to ""
        cbBorrower.Text = ""
    End Sub

    Private Sub frmLoanSelectedItems_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        'set the focus to the borrowers combobox, speeds up the process as they dont need to click on it
        cbBorrower.Focus()
    End Sub

    ''' <summary>
    ''' KeyPreview is on, so these keys reach the form even while the combo box or date picker has
    ''' focus.
    ''' </summary>
    Private Sub frmLoanSelectedItems_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                'linkable with cmdLoan
                Call cmdLoan_Click(sender, e)
            Case Keys.Escape
                'Linkable with cmdClose
                Call cmdClose_Click(sender, e)
        End Select
    End Sub

    Private Sub cmdLoan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoan.Click
        'get the borrower (the combo's text: a typed name or the one picked)
        Dim strBorrower As String = cbBorrower.Text

        'check if the borrower has been entered
        If strBorrower = "" Then
            MsgBox("Borrower Not Entered", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If

        'check that the due back date is in the future
        If dtpDueBack.Value < Now Then
            ' Now includes the time of day, so a due date of today fails once its time part has
            ' passed; with the picker at today 09:00 and a click at 09:01, the loan is rejected.
            MsgBox("Due Back Date must be in the future", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If

        'add the borrower if it doesn't exist yet
        LSD.AddBorrowerIfNotExist(strBorrower)

        'set some data to pass back to the main form
        LSD.PassDate = dtpDueBack.Value
        LSD.PassString = strBorrower
        ' PassBoolean tells the two exits apart: True here, and False on cancel.
        LSD.PassBoolean = True

        'close the form
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        LSD.PassBoolean = False 'cancel
        Me.Close()
        Me.Dispose()
    End Sub
End Class
