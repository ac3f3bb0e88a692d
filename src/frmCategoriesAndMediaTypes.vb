''' <summary>
''' Lets the user maintain the media type and category lookup tables through two grids that the
''' designer makes read-only, bound directly to LSD.dsMain tables. Add, Edit and Delete act on
''' whichever tab is selected: index 0 means media types, any other index means categories. Each
''' button gets a name through InputBox, checks it with Rows.Find against the table's primary key,
''' changes the DataTable and calls LSD.SaveData; the grids follow because they are bound to the
''' same tables. Renames also rewrite the matching column in every Main row, and deletes are refused
''' while any Main row still uses the name.
''' </summary>
Public Class frmCategoriesAndMediaTypes

    ''' <summary>
    ''' Binding to the DataTables means later Add, Edit and Delete calls only touch the tables, and
    ''' the grids show the changes themselves.
    ''' </summary>
    Private Sub frmCategoriesAndMediaTypes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ugMediaTypes.DataSource = LSD.dsMain.MediaTypes
        ugCategories.DataSource = LSD.dsMain.Categories

        ' this fires the sort event which was clear the columns collection and set the single column to sort by
        ugMediaTypes.DisplayLayout.Bands(0).SortedColumns.Clear()
        ' Because SortedColumns was cleared first, the column set here becomes the single sort
        ' key, ascending by name.
        ugMediaTypes.DisplayLayout.Bands(0).Columns("MediaType").SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
        ugCategories.DisplayLayout.Bands(0).SortedColumns.Clear()
        ugCategories.DisplayLayout.Bands(0).Columns("Category").SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending

        ' Preselects the first row in each grid so Edit and Delete have a selected row to act on
        ' from the start; an empty list has none to select.
        If ugMediaTypes.Rows.Count > 0 Then ugMediaTypes.Rows(0).Selected = True
        If ugCategories.Rows.Count > 0 Then ugCategories.Rows(0).Selected = True

    End Sub

    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click

        'first see if the media type we get is valid and see if it is there already, if it is throw it out

        If TabControl1.SelectedIndex = 0 Then
            ' InputBox returns an empty string when cancelled, so the next line treats cancel and
            ' blank input alike.
            S = InputBox("Name of new Media Type?", "Add Media Type")
            If S = "" Then Exit Sub
            ' Find searches the table's primary key, so adding "DVD" when a "DVD" row already
            ' exists returns that row and the add is refused.
            Dim dr As DataRow = LSD.dsMain.MediaTypes.Rows.Find(S)
            If dr IsNot Nothing Then MsgBox("Media Type exists already", vbInformation, "Can Not Add") : Exit Sub
            LSD.dsMain.MediaTypes.AddMediaTypesRow(S)
            LSD.SaveData()
            ' Setting the indicator again re-sorts the grid, so the new row sits in its
            ' alphabetical place before the loop below looks for it.
            ugMediaTypes.DisplayLayout.Bands(0).Columns("MediaType").SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
            ' Finds the new name among the grid rows, selects it and scrolls it to the top so the
            ' user sees the entry just added.
            For X = 0 To ugMediaTypes.Rows.Count
                If ugMediaTypes.Rows(X).Cells("MediaType").Value = S Then
                    ugMediaTypes.Rows(X).Selected = True
                    ugMediaTypes.DisplayLayout.RowScrollRegions(0).FirstRow = ugMediaTypes.Rows(X)
                    Exit For
                End If
            Next
        Else
            ' Same flow as the media type branch, against the Categories table.
            S = InputBox("Name of new Category?", "Add Category")
            If S = "" Then Exit Sub
            Dim dr As DataRow = LSD.dsMain.Categories.Rows.Find(S)
            If dr IsNot Nothing Then MsgBox("Category exists already", vbInformation, "Can Not Add") : Exit Sub
            LSD.dsMain.Categories.AddCategoriesRow(S)
            LSD.SaveData()
            ugCategories.DisplayLayout.Bands(0).Columns("Category").SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
            For X = 0 To ugCategories.Rows.Count
                If ugCategories.Rows(X).Cells("Category").Value = S Then
                    ugCategories.Rows(X).Selected = True
                    ugCategories.DisplayLayout.RowScrollRegions(0).FirstRow = ugCategories.Rows(X)
                    Exit For
                End If
            Next
        End If

    End Sub

    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click

        If TabControl1.SelectedIndex = 0 Then
            If ugMediaTypes.Selected.Rows.Count = 0 Then Exit Sub
            ' The current name is offered as the default text; clearing it or cancelling leaves
            ' everything unchanged.
            S = InputBox("New Name of Media Type?", "Change Media Type Name", ugMediaTypes.Selected.Rows(0).Cells(0).Value)
            If S = "" Then Exit Sub
            ' Captured before any change because it is needed both to find the lookup row and to
            ' rewrite the Main records afterwards.
            Dim oldName As String = ugMediaTypes.Selected.Rows(0).Cells(0).Value
            ' Keeps names unique. Because the unchanged name finds its own row, accepting the
            ' default text is also refused here; Find ignores case, so a change of case alone
            ' finds its own row too and is let through.
            Dim dr As DataRow = LSD.dsMain.MediaTypes.Rows.Find(S)
            If dr IsNot Nothing AndAlso (S = oldName Or LCase(S) <> LCase(oldName)) Then MsgBox("New Media Type name exists already", vbInformation, "Can Not Change") : Exit Sub

            ' Changes the key value of the existing lookup row in place rather than deleting it
            ' and adding a new one.
            LSD.dsMain.MediaTypes.Rows.Find(oldName).Item("MediaType") = S

            LSD.SaveData()

            ' reset the sort
            ugMediaTypes.DisplayLayout.Bands(0).Columns("MediaType").SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending

            For X = 0 To ugMediaTypes.Rows.Count
                If ugMediaTypes.Rows(X).Cells("MediaType").Value = S Then
                    ugMediaTypes.Rows(X).Selected = True
                    ugMediaTypes.DisplayLayout.RowScrollRegions(0).FirstRow = ugMediaTypes.Rows(X)
                    Exit For
                End If
            Next

            ' Every Main row whose Media Type equals the old name gets the new one; renaming
            ' "Tape" to "VHS" moves all "Tape" records to "VHS".
            For X = 0 To LSD.dsMain.Main.Rows.Count - 1
                If LSD.dsMain.Main.Rows(X).Item("Media Type") = oldName Then LSD.dsMain.Main.Rows(X).Item("Media Type") = S
            Next

        Else

            If ugCategories.Selected.Rows.Count = 0 Then Exit Sub
            S = InputBox("New Name of Category?", "Change Category Name", ugCategories.Selected.Rows(0).Cells(0).Value)
            If S = "" Then Exit Sub
            Dim oldName As String = ugCategories.Selected.Rows(0).Cells(0).Value
            Dim dr As DataRow = LSD.dsMain.Categories.Rows.Find(S)
            If dr IsNot Nothing AndAlso (S = oldName Or LCase(S) <> LCase(oldName)) Then MsgBox("New Category name exists already", vbInformation, "Can Not Change") : Exit Sub

            LSD.dsMain.Categories.Rows.Find(oldName).Item("Category") = S

            LSD.SaveData()

            ' reset the sort
            ugCategories.DisplayLayout.Bands(0).Columns("Category").SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending

            For X = 0 To ugCategories.Rows.Count
                If ugCategories.Rows(X).Cells("Category").Value = S Then
                    ugCategories.Rows(X).Selected = True
                    ugCategories.DisplayLayout.RowScrollRegions(0).FirstRow = ugCategories.Rows(X)
                    Exit For
                End If
            Next

            For X = 0 To LSD.dsMain.Main.Rows.Count - 1
                If LSD.dsMain.Main.Rows(X).Item("Category") = oldName Then LSD.dsMain.Main.Rows(X).Item("Category") = S
            Next

        End If

        ' This second save covers the Main row changes, which are made after the first save in
        ' either branch.
        LSD.SaveData()

    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click

        If TabControl1.SelectedIndex = 0 Then
            If ugMediaTypes.Selected.Rows.Count = 0 Then Exit Sub
            ' ToString turns the cell value into the string used both in the filter and as the key
            ' for Find.
            S = ugMediaTypes.Selected.Rows(0).Cells(0).Value.ToString()

            'First see if the media type is used in any record
            Dim dv As New DataView(LSD.dsMain.Main, "[Media Type] = '" & S.Replace("'", "''") & "'", "", DataViewRowState.CurrentRows)
            ' The filter doubles single quotes, so a name such as O'Brien becomes the literal
            ' 'O''Brien'. The view counts every current Main row, saved or not.
            If dv.Count > 0 Then
                MsgBox("Media Type is in use by one or more records, and hence, can not be deleted.  Change the Media Type for those records or delete those records and then you can delete the Media Type.", vbInformation, "Can Not Delete")
                Exit Sub
            End If

            ' MsgBox returns a MsgBoxResult whose Yes and No values match those of DialogResult,
            ' so the result can be compared with DialogResult.No.
            Dim result As DialogResult = MsgBox("Are you sure you want to delete the Media Type " & vbCrLf & vbCrLf & S & " ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Confirm")
            If result = Windows.Forms.DialogResult.No Then Exit Sub

            ' Delete marks the row as Deleted rather than removing it outright. The bound grid
            ' stops showing it, and the save after both branches runs only once a deletion has
            ' been confirmed.
            LSD.dsMain.MediaTypes.Rows.Find(S).Delete()

        Else

            ' Same checks as the media type branch, using the Category column of Main and the
            ' Categories table.
            If ugCategories.Selected.Rows.Count = 0 Then Exit Sub
            S = ugCategories.Selected.Rows(0).Cells(0).Value.ToString()

            'First see if the category is used in any record
            Dim dv As New DataView(LSD.dsMain.Main, "Category = '" & S.Replace("'", "''") & "'", "", DataViewRowState.CurrentRows)
            If dv.Count > 0 Then
                MsgBox("Category is in use by one or more records, and hence, can not be deleted.  Change the Category for those records or delete those records and then you can delete the Category.", vbInformation, "Can Not Delete")
                Exit Sub
            End If

            Dim result As DialogResult = MsgBox("Are you sure you want to delete the Category " & vbCrLf & vbCrLf & S & " ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Confirm")
            If result = Windows.Forms.DialogResult.No Then Exit Sub
            LSD.dsMain.Categories.Rows.Find(S).Delete()

        End If

        LSD.SaveData()

    End Sub

    ''' <summary>
    ''' Windows Forms sends wheel messages to the focused control, so taking focus on mouse entry
    ''' lets the wheel scroll this grid.
    ''' </summary>
    Private Sub ugCategories_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ugCategories.MouseEnter

        'fix to the problem where the scroll wheel  just scrolled the form
        ugCategories.Focus()

    End Sub

    Private Sub ugMediaTypes_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ugMediaTypes.MouseEnter

        'fix to the problem where the scroll wheel  just scrolled the form
        ugMediaTypes.Focus()

    End Sub

    ''' <summary>
    ''' Dispose closes the form and releases its controls, so this instance cannot be shown again;
    ''' the next use needs a new one.
    ''' </summary>
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click

        Me.Dispose()

    End Sub
End Class
