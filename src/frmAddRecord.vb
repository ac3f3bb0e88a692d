Public Class frmAddRecord
    Private Sub frmAddRecord_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'bind us up!
        cbCategory.DataSource = LSD.dsMain.Categories
        cbCategory.DisplayMember = "Category"
        cbCategory.ValueMember = "Category"
        cbMediaType.DataSource = LSD.dsMain.MediaTypes
        cbMediaType.DisplayMember = "MediaType"
        cbMediaType.ValueMember = "MediaType"
        'clear all fields
        ClearFields()
    End Sub
    ''' <summary>
    ''' Closes only when AddRecord succeeds, so a failed check leaves the dialog open with the
    ''' user's input intact.
    ''' </summary>
    Private Sub cmdAddClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddClose.Click
        If AddRecord() Then
            Me.Close()
            Me.Dispose()
        End If
    End Sub
    Private Sub cmdAddContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddContinue.Click
        ' Fields are cleared only after a successful save; on failure they stay for correction.
        If AddRecord() Then ClearFields()
    End Sub
    Private Sub cmdAddContinueWithCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddContinueWithCopy.Click
        ' Leaves every field as entered, so the next record starts as a copy, but the catalog
        ' number must be changed first or the duplicate check rejects the next add.
        AddRecord()
    End Sub
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Checks run in order (trial limit, required fields, unique catalog number) and any failure
    ''' shows a message and returns False before anything is added or saved.
    ''' </summary>
    Private Function AddRecord() As Boolean
        'check for trial mode and limit 100 records
        If (Licensed = False) And (LSD.dsMain.Main.Rows.Count >= 100) Then
            MsgBox("You are limited to storing " & (100).ToString() & " records in trial mode.  Please purchase an activation license to remove this limit.", MsgBoxStyle.Information, "Trial Mode - Limit Exceeded")
            Return False
        End If

        ' Only Title and Catalog Number are required; every other field may be left blank.
        If (txtTitle.Text = "") Or (txtCatalogNumber.Text = "") Then
            MsgBox("Title and Catalog Number are required fields", MsgBoxStyle.Information, "Error")
            Return False
        End If
        'only permit one instance of the catalog number.

        Dim dvTemp As New DataView(LSD.dsMain.Main, "[Catalog Number] = '" & txtCatalogNumber.Text.Replace("'", "''") & "'", "", DataViewRowState.CurrentRows)
        ' Quotes are doubled so a number like O'Neil becomes 'O''Neil' in the filter expression,
        ' and CurrentRows leaves deleted rows out of the count.
        If dvTemp.Count > 0 Then
            MsgBox("Catalog Number in use by another record.", MsgBoxStyle.Information, "Error")
            Return False
        End If

        ' Val turns unparsable text into 0, e.g. "12abc" gives 12 and "" gives 0, so Pieces, Value
        ' and Personal Rating never raise a conversion error.
        LSD.dsMain.Main.AddMainRow(Now, _
                                   txtTitle.Text, _
                                   txtArtist.Text, _
                                   cbCategory.Text, _
                                   cbMediaType.Text, _
                                   txtCatalogNumber.Text, _
                                   dtpMediaDate.Value, _
                                   Val(txtPieces.Text), _
                                   Val(txtValue.Text), _
                                   cbIndustryRating.Text, _
                                   Val(cbPersonalRating.Text), _
                                   txtLocation.Text, _
                                 Nothing, _
                                 Nothing, _
                                 Nothing, _
                                 Nothing, _
                                 txtNotes.Text)

        ' Each add is written out immediately rather than batched until the dialog closes.
        LSD.SaveData()
        'refresh main window
        frmMain.ugTitles.Update()
        frmMain.UpdateStatusBar()
        ' Moves focus back to Title so the next entry can begin at once.
        txtTitle.Focus()
        Return True
    End Function
    Private Sub ClearFields()
        txtTitle.Text = ""
        txtArtist.Text = ""
        cbCategory.Text = ""
        cbMediaType.Text = ""
        txtCatalogNumber.Text = ""
        txtNotes.Text = ""
        dtpMediaDate.Value = Now()
        ' Resets to Pieces 1, Value 0, Personal Rating 1 and today's date rather than leaving
        ' those fields blank.
        txtPieces.Text = "1"
        txtValue.Text = "0"
        txtLocation.Text = ""
        cbIndustryRating.Text = ""
        cbPersonalRating.Text = "1"
    End Sub
End Class
