' Opens, closes and converts library database files for the main form, and keeps the grid, combo
' boxes, status bar and command buttons in step with the library that is loaded. OpenLibrary saves
' and closes any open library, points LSD at the new file (creating it when absent), loads its
' data and binds the grid and lookup lists. It then sets LoginAs, through Login when a browse
' password exists, and calls ApplySecurity to enable controls for that role. CloseLibrary undoes
' this binding and disables library commands. ConvertDatabase copies the open library's rows into
' a fresh file built from a structure template, swaps that file in under the old name, and reopens
' it through OpenLibrary.
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.IO
Imports Infragistics.Win.UltraWinGrid
Imports System.Web.Services
Imports Microsoft.Office.Interop

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the library at FilePath, creating it when the file does not exist, so the same routine
    ''' serves both opening and creating. The grid stays hidden until binding, settings and sorting
    ''' are complete.
    ''' </summary>
    Private Sub OpenLibrary(ByVal FilePath As String)

        Cursor = Cursors.WaitCursor

        ' Runs while the old library is still loaded; LoadFormSettings below reads the settings
        ' back once the new grid is bound.
        SaveFormSettings()

        ugTitles.Visible = False

        ' A non-empty DatabaseFile means a library is already open, so its pending changes are
        ' saved and it is closed before DatabaseFile is overwritten.
        If LSD.DatabaseFile <> "" Then
            LSD.SaveData()
            CloseLibrary()
        End If

        LSD.DatabaseFile = FilePath

        If File.Exists(LSD.DatabaseFile) = False Then
            LSD.CreateNewLibrary(LSD.DatabaseFile)
        End If

        ' The connection string must be rebuilt from the new DatabaseFile before GetData reads
        ' through it.
        LSD.SetConnectionString()
        LSD.GetData()

        ' Config row 0 must exist; it also supplies the security flag and passwords read below.
        LSD.DatabaseStructureVersion = LSD.dsMain.Config.Rows(0)("Version")

        ' An empty filter makes LoadGrid bind the whole Main table rather than a view filtered for
        ' the previous library.
        LSD.SearchFilter = ""
        LoadGrid()

        ' Lets pending window messages run so the grid finishes binding before LoadFormSettings
        ' applies to it.
        Application.DoEvents()

        LoadFormSettings()

        cbCategory.DataSource = LSD.dsMain.Categories
        cbCategory.DisplayMember = "Category"
        cbCategory.ValueMember = "Category"

        cbMediaType.DataSource = LSD.dsMain.MediaTypes
        cbMediaType.DisplayMember = "MediaType"
        cbMediaType.ValueMember = "MediaType"

        ' With security off the user is Administrator. With security on, a null or empty browse
        ' password opens as Browser with no prompt; otherwise Login runs. Example: UseSecurity
        ' True and a non-empty BrowsePassword shows the login dialog.
        If LSD.dsMain.Config.Rows(0)("UseSecurity") = True Then
            If IsDBNull(LSD.dsMain.Config.Rows(0)("BrowsePassword")) = False Then
                If LSD.dsMain.Config.Rows(0)("BrowsePassword") <> "" Then
                    Login()
                    ' A failed login closes the library and returns before ApplySecurity and the
                    ' command enabling below, so the grid stays hidden.
                    If LoginFailed = True Then
                        MsgBox("Login Failed")
                        CloseLibrary()
                        Cursor = Cursors.Default
                        UpdateStatusBar()
                        Exit Sub
                    End If
                Else
                    LoginAs = "Browser"
                End If
            Else
                LoginAs = "Browser"
            End If
            ' The login command is enabled only while the library uses security.
            cmdLogin.Enabled = True
        Else
            LoginAs = "Administrator"
            cmdLogin.Enabled = False
        End If

        ApplySecurity()

        ' Old sort columns are cleared first. Each default is a column key from user settings, and
        ' an empty string means no default at that level; the primary is applied before the
        ' secondary.
        ugTitles.DisplayLayout.Bands(0).SortedColumns.Clear()

        If My.Settings.DefaultSortPrimary <> "" Then
            ugTitles.DisplayLayout.Bands(0).Columns(My.Settings.DefaultSortPrimary).SortIndicator = SortIndicator.Ascending
        End If

        If My.Settings.DefaultSortSecondary <> "" Then
            ugTitles.DisplayLayout.Bands(0).Columns(My.Settings.DefaultSortSecondary).SortIndicator = SortIndicator.Ascending
        End If

        ' These commands are enabled for every role; role-dependent ones were set by ApplySecurity
        ' above.
        menuViewGrid.Enabled = True
        cmdSearch.Enabled = True
        cmdPredefinedSearches.Enabled = True
        cmdViewGrid.Enabled = True
        cmdViewRecord.Enabled = True

        slblLibraryName.Text = My.Computer.FileSystem.GetName(LSD.DatabaseFile)

        UpdateStatusBar()

        ugTitles.Visible = True
        Application.DoEvents()
        Me.Cursor = Cursors.Default

        ' The limit is checked against the loaded Main table after the library is shown: 100 rows
        ' stays open, 101 rows shows the message and closes it again.
        If Licensed = False And LSD.dsMain.Main.Rows.Count > 100 Then

            MsgBox("Program is not licensed and in trial mode.  In trial mode, you are limited to " _
                & "opening libraries with " & 100.ToString & " or less " _
                & "records.  The library will now be closed.  Please visit www.PrivitraSystems.com to " _
                & "purchase a license.", MsgBoxStyle.Information, "Unlicensed Limit Exceeded")
            CloseLibrary()
            Exit Sub
        End If

    End Sub


    ''' <summary>
    ''' Returns the form to its no-library state. Controls are unbound first, then dsMain is
    ''' replaced by an empty dataset, so UpdateStatusBar and later reads see zero rows instead of
    ''' the closed library's data.
    ''' </summary>
    Private Sub CloseLibrary()

        LSD.CloseLibrary()

        ugTitles.DataSource = Nothing
        ugTitles.Visible = False
        cbCategory.DataSource = Nothing
        cbMediaType.DataSource = Nothing
        ClearRecord()

        cmdLogin.Enabled = False
        cmdLibraryProperties.Enabled = False
        menuViewGrid.Enabled = False
        cmdSearch.Enabled = False
        cmdPredefinedSearches.Enabled = False
        cmdStopSearch.Enabled = False
        cmdViewGrid.Enabled = False
        cmdViewRecord.Enabled = False
        cmdPeople.Enabled = False
        cmdMediaAndCategories.Enabled = False
        cmdReports.Enabled = False
        cmdLoanReturn.Enabled = False

        cmdAddRecord.Enabled = False
        cmdDeleteRecord.Enabled = False
        cmdSaveRecord.Enabled = False

        LSD.dsMain = New dsAML

        slblLibraryName.Text = ""
        slblLoggedInAs.Text = ""
        UpdateStatusBar()

    End Sub


    ''' <summary>
    ''' Public so other code can refresh the counts. Listed counts visible grid rows after any
    ''' search filter, while Total counts every Main row. Example: a search matching 12 of 500
    ''' records shows Listed 12 and Total 500.
    ''' </summary>
    Public Sub UpdateStatusBar()

        slblListed.Text = "Listed  " & ugTitles.Rows.VisibleRowCount
        slblSelected.Text = "Selected  " & ugTitles.Selected.Rows.Count
        slblTotal.Text = "Total  " & LSD.dsMain.Main.Rows.Count
        slblDBversion.Text = LSD.DatabaseStructureVersion.ToString

    End Sub


    ''' <summary>
    ''' Shows the login dialog, then compares LoginPassword with the password stored for the role in
    ''' LoginAs, both read after the dialog closes. The result is left in LoginFailed; a cancelled
    ''' dialog or an unknown role counts as failure. OrElse keeps the comparison from running on a
    ''' DBNull value.
    ''' </summary>
    Private Sub Login()

        If frmLogin.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Select Case LoginAs
                ' A password that the library does not hold (null) matches nothing.
                Case "Browser"
                    LoginFailed = IsDBNull(LSD.dsMain.Config.Rows(0)("BrowsePassword")) OrElse Not (LoginPassword = LSD.dsMain.Config.Rows(0)("BrowsePassword"))
                Case "Editor"
                    LoginFailed = IsDBNull(LSD.dsMain.Config.Rows(0)("EditPassword")) OrElse Not (LoginPassword = LSD.dsMain.Config.Rows(0)("EditPassword"))
                Case "Administrator"
                    LoginFailed = IsDBNull(LSD.dsMain.Config.Rows(0)("AdminPassword")) OrElse Not (LoginPassword = LSD.dsMain.Config.Rows(0)("AdminPassword"))
                Case Else
                    LoginFailed = True
            End Select
        Else
            LoginFailed = True
        End If

    End Sub


    ''' <summary>
    ''' Resets the record panel to the values a blank record starts with: today's date, 1 piece,
    ''' value 0 and personal rating 1, with the loan date fields hidden and no loan history bound.
    ''' </summary>
    Private Sub ClearRecord()

        txtMainID.Text = ""
        txtTitle.Text = ""
        txtArtist.Text = ""
        cbCategory.Text = ""
        cbMediaType.Text = ""
        txtCatalogNumber.Text = ""
        txtNotes.Text = ""
        dtpMediaDate.Value = Now
        txtPieces.Text = "1"
        txtValue.Text = "0"
        txtLocation.Text = ""
        cbIndustryRating.Text = ""
        cbPersonalRating.Text = "1"
        txtOnLoanTo.Text = ""
        txtLoanDate.Visible = False
        dtpDueBackDate.Visible = False
        txtTimesBorrowed.Text = ""

        ugLoanHistory.DataSource = Nothing

    End Sub


    ''' <summary>
    ''' Enables or disables commands and context-menu items to match LoginAs. A role not in the list
    ''' matches no case and leaves every control as it was, though the status bar still shows the
    ''' role name.
    ''' </summary>
    Private Sub ApplySecurity()

        Select Case LoginAs
            Case "Browser"

                menuImport.Enabled = False
                menuExport.Enabled = False
                cmdCompactRepair.Enabled = False
                cmdLibraryProperties.Enabled = False
                cmdPeople.Enabled = False
                cmdMediaAndCategories.Enabled = False
                cmdReports.Enabled = False
                cmdLoanReturn.Enabled = False
                cmdAddRecord.Enabled = False
                cmdDeleteRecord.Enabled = False
                cmdSaveRecord.Enabled = False
                cmdConfig.Enabled = False
                cmdActivate.Enabled = False
                cmLoan.Enabled = False
                cmReturn.Enabled = False
                cmChangeFieldData.Enabled = False
                cmPrintList.Enabled = False
                cmPrintLabels.Enabled = False
                cmDelete.Enabled = False
                menuUpgradeDBtoV9.Enabled = False
                menuDowngradeDBtoV7.Enabled = False

            Case "Editor"

                menuImport.Enabled = False
                menuExport.Enabled = False
                cmdCompactRepair.Enabled = True
                cmdLibraryProperties.Enabled = False
                cmdPeople.Enabled = True
                cmdReports.Enabled = True
                cmdMediaAndCategories.Enabled = True
                cmdLoanReturn.Enabled = True
                cmdAddRecord.Enabled = True
                ' EditDelete is a Boolean config flag; Editors may delete records only when it is
                ' set, while Administrators always may.
                cmdDeleteRecord.Enabled = LSD.dsMain.Config.Rows(0)("EditDelete")
                cmdSaveRecord.Enabled = True
                cmdConfig.Enabled = True
                cmdActivate.Enabled = True
                cmLoan.Enabled = True
                cmReturn.Enabled = True
                cmChangeFieldData.Enabled = True
                cmPrintList.Enabled = True
                cmPrintLabels.Enabled = True
                cmDelete.Enabled = LSD.dsMain.Config.Rows(0)("EditDelete")
                menuUpgradeDBtoV9.Enabled = False
                menuDowngradeDBtoV7.Enabled = False

            Case "Administrator"

                menuImport.Enabled = True
                menuExport.Enabled = True
                cmdCompactRepair.Enabled = True
                cmdLibraryProperties.Enabled = True
                cmdPeople.Enabled = True
                cmdReports.Enabled = True
                cmdMediaAndCategories.Enabled = True
                cmdLoanReturn.Enabled = True
                cmdAddRecord.Enabled = True
                cmdDeleteRecord.Enabled = True
                cmdSaveRecord.Enabled = True
                cmdConfig.Enabled = True
                cmdActivate.Enabled = True
                cmLoan.Enabled = True
                cmReturn.Enabled = True
                cmChangeFieldData.Enabled = True
                cmPrintList.Enabled = True
                cmPrintLabels.Enabled = True
                cmDelete.Enabled = True

                ' Only an Administrator may change the structure, and only toward the other known
                ' version: 7 offers upgrade, 9 offers downgrade, and any other version offers
                ' neither.
                Select Case LSD.DatabaseStructureVersion
                    Case 7
                        menuUpgradeDBtoV9.Enabled = True
                        menuDowngradeDBtoV7.Enabled = False
                    Case 9
                        menuUpgradeDBtoV9.Enabled = False
                        menuDowngradeDBtoV7.Enabled = True
                    Case Else
                        menuUpgradeDBtoV9.Enabled = False
                        menuDowngradeDBtoV7.Enabled = False
                End Select

        End Select

        slblLoggedInAs.Text = LoginAs

    End Sub


    ''' <summary>
    ''' Copies NewStructureFile as an empty library with the target structure, fills it with the
    ''' open library's data, and replaces the old file with it. The old file is deleted only after
    ''' the new data has been saved, and each earlier failure exits with the original left in place.
    ''' </summary>
    Private Sub ConvertDatabase(ByVal NewStructureFile)

        Dim DR As System.Windows.Forms.DialogResult
        Dim msg As String

        msg = "Make sure no other users are accessing the library during the structure conversion process." & vbCrLf & vbCrLf & "Are you ready to proceed?"
        DR = MsgBox(msg, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Confirm")
        If DR = System.Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        Dim OldLibraryFile As String
        OldLibraryFile = LSD.DatabaseFile
        ' The temporary file sits in the library's own folder, so the final File.Move stays within
        ' one folder.
        Dim ConvertLibraryFile As String = GetPathOfFile(OldLibraryFile) & "CONVERT_TEMP.MDB"

        Try
            ' A leftover temporary file from an earlier run is removed first; if that fails,
            ' conversion stops before anything has changed.
            If File.Exists(ConvertLibraryFile) = True Then
                File.Delete(ConvertLibraryFile)
            End If
        Catch ex As Exception
            MsgBox("There appears to be an old CONVERT_TEMP file that is in the way and can't be deleted.  Please delete this file manually from your data folder and try again.")
            Exit Sub
        End Try

        lblMessage.Text = "Converting Database Structure..."
        lblDetail.Text = "Please Wait..."
        ProgressBar1.Maximum = 100
        ProgressBar1.Value = 0
        panelProgress.Show()
        cmdCancelProgress.Enabled = False

        lblMessage.Text = "Creating Backup Copy of Library..."
        lblMessage.Refresh()
        ProgressBar1.Value = 5
        ProgressBar1.Refresh()
        Application.DoEvents()
        ' A failed backup does not stop conversion on its own; the user chooses whether to go on
        ' without one.
        If LSD.BackupLibrary = False Then
            msg = "There was a problem backing up the current library.  Do you want to continue?"
            DR = MsgBox(msg, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Confirm")
            If DR = System.Windows.Forms.DialogResult.No Then
                panelProgress.Hide()
                Exit Sub
            End If
        End If

        lblMessage.Text = "Creating New DB Structure..."
        lblMessage.Refresh()
        ProgressBar1.Value = 10
        ProgressBar1.Refresh()
        Application.DoEvents()
        Try
            System.IO.File.Copy(NewStructureFile, ConvertLibraryFile, True)
        Catch ex As Exception
            msg = "There was a problem creating the new library file.  Conversion Halted."
            MsgBox(msg, MsgBoxStyle.Critical, "Error")
            panelProgress.Hide()
            Exit Sub
        End Try

        ' A second LSData instance with its own dataset and connection, loaded from the template
        ' copy, while LSD still holds the old library.
        Dim LSD_NEW As New LSData
        LSD_NEW.DatabaseFile = ConvertLibraryFile
        LSD_NEW.SetConnectionString()
        LSD_NEW.GetData()

        lblMessage.Text = "Converting Config Table..."
        lblMessage.Refresh()
        ProgressBar1.Value = 20
        ProgressBar1.Refresh()
        Application.DoEvents()
        ' Config row 0 is copied field by field, so columns not listed, including Version, keep
        ' the template's values; that is how the converted file gets its new structure version.
        LSD_NEW.dsMain.Config.Rows(0)("LibraryName") = LSD.dsMain.Config.Rows(0)("LibraryName")
        LSD_NEW.dsMain.Config.Rows(0)("LibrarianName") = LSD.dsMain.Config.Rows(0)("LibrarianName")
        LSD_NEW.dsMain.Config.Rows(0)("LibrarianEmail") = LSD.dsMain.Config.Rows(0)("LibrarianEmail")
        LSD_NEW.dsMain.Config.Rows(0)("Created") = LSD.dsMain.Config.Rows(0)("Created")
        LSD_NEW.dsMain.Config.Rows(0)("Notes") = LSD.dsMain.Config.Rows(0)("Notes")
        LSD_NEW.dsMain.Config.Rows(0)("UseSecurity") = LSD.dsMain.Config.Rows(0)("UseSecurity")
        LSD_NEW.dsMain.Config.Rows(0)("BrowsePassword") = LSD.dsMain.Config.Rows(0)("BrowsePassword")
        LSD_NEW.dsMain.Config.Rows(0)("EditPassword") = LSD.dsMain.Config.Rows(0)("EditPassword")
        LSD_NEW.dsMain.Config.Rows(0)("EditDelete") = LSD.dsMain.Config.Rows(0)("EditDelete")
        LSD_NEW.dsMain.Config.Rows(0)("AdminPassword") = LSD.dsMain.Config.Rows(0)("AdminPassword")

        lblMessage.Text = "Converting Borrowers (People Table)..."
        lblMessage.Refresh()
        ProgressBar1.Value = 30
        ProgressBar1.Refresh()
        Application.DoEvents()
        ' ImportRow keeps each row's state, so SetAdded marks it Added and SaveData inserts it
        ' into the new file.
        For X = 0 To LSD.dsMain.People.Rows.Count - 1
            LSD_NEW.dsMain.People.ImportRow(LSD.dsMain.People.Rows(X))
            LSD_NEW.dsMain.People.Rows(X).SetAdded()
        Next X

        lblMessage.Text = "Converting Media Types..."
        lblMessage.Refresh()
        ProgressBar1.Value = 40
        ProgressBar1.Refresh()
        Application.DoEvents()
        ' The template's own media types are cleared from both the dataset and the file, so the
        ' library's list replaces them rather than adding to them; categories are handled the same
        ' way below.
        LSD_NEW.dsMain.MediaTypes.Clear()
        LSD_NEW.ExecuteNonQuery("DELETE FROM MediaTypes")

        For X = 0 To LSD.dsMain.MediaTypes.Rows.Count - 1
            LSD_NEW.dsMain.MediaTypes.ImportRow(LSD.dsMain.MediaTypes.Rows(X))
            LSD_NEW.dsMain.MediaTypes.Rows(X).SetAdded()
        Next X

        lblMessage.Text = "Converting Categories..."
        lblMessage.Refresh()
        ProgressBar1.Value = 50
        ProgressBar1.Refresh()
        Application.DoEvents()
        LSD_NEW.dsMain.Categories.Clear()
        LSD_NEW.ExecuteNonQuery("DELETE FROM Categories")

        For X = 0 To LSD.dsMain.Categories.Rows.Count - 1
            LSD_NEW.dsMain.Categories.ImportRow(LSD.dsMain.Categories.Rows(X))
            LSD_NEW.dsMain.Categories.Rows(X).SetAdded()
        Next X


        lblMessage.Text = "Converting LoanHistory..."
        lblMessage.Refresh()
        ' The progress bar switches from percentages to row counts. Example: 250 loan rows give
        ' Maximum 250 and a last Value of 249.
        ProgressBar1.Value = 0
        ProgressBar1.Maximum = LSD.dsMain.LoanHistory.Rows.Count
        ProgressBar1.Refresh()
        Application.DoEvents()

        For X = 0 To LSD.dsMain.LoanHistory.Rows.Count - 1
            LSD_NEW.dsMain.LoanHistory.ImportRow(LSD.dsMain.LoanHistory.Rows(X))
            ' Rows(X) is the row just imported because the target table is filled in the same
            ' order from index 0.
            LSD_NEW.dsMain.LoanHistory.Rows(X).SetAdded()
            ProgressBar1.Value = X
            ProgressBar1.Refresh()
        Next X

        lblMessage.Text = "Converting Main Records..."
        lblMessage.Refresh()
        ProgressBar1.Value = 0
        ProgressBar1.Maximum = LSD.dsMain.Main.Rows.Count
        ProgressBar1.Refresh()
        Application.DoEvents()
        For X = 0 To LSD.dsMain.Main.Rows.Count - 1
            LSD_NEW.dsMain.Main.ImportRow(LSD.dsMain.Main.Rows(X))
            LSD_NEW.dsMain.Main.Rows(X).SetAdded()
            ProgressBar1.Value = X
            ProgressBar1.Refresh()
            ' Pending messages run after every Main row, keeping the window responsive during the
            ' largest copy.
            Application.DoEvents()
        Next X

        lblMessage.Text = "Saving Data..."
        lblMessage.Refresh()
        lblDetail.Text = "Please Wait..."
        ProgressBar1.Value = 0
        ProgressBar1.Maximum = 100
        ProgressBar1.Value = 100
        ProgressBar1.Refresh()
        Application.DoEvents()
        ' Everything is written to the temporary file only; if saving fails, the old library
        ' remains open and unchanged.
        Try
            LSD_NEW.SaveData()
            Application.DoEvents()
        Catch ex As Exception
            MsgBox("An error occurred during conversion.  Old Library will stay intact.")
            panelProgress.Hide()
            Exit Sub
        End Try

        lblMessage.Text = "Closing and Deleting Old Library..."
        lblMessage.Refresh()
        ProgressBar1.Value = 100
        ProgressBar1.Refresh()
        Application.DoEvents()
        ' Both libraries are closed before the file operations below act on the two files.
        CloseLibrary()
        LSD_NEW.CloseLibrary()
        Application.DoEvents()

        Try
            ' Once this succeeds, only the backup and the temporary file hold the library's data
            ' until the move below completes.
            File.Delete(OldLibraryFile)
        Catch ex As Exception
            MsgBox("An error occurred in deleting the old library.  Old Library will stay intact.", MsgBoxStyle.Exclamation)
            panelProgress.Hide()
            Exit Sub
        End Try

        Try
            ' The converted file takes the old file's name, so the library keeps the same path.
            File.Move(ConvertLibraryFile, OldLibraryFile)
        Catch ex As Exception
            MsgBox("An error occurred in switching over to the new library.  You will need to manually retrieve the last backup from the backups folder.", MsgBoxStyle.Critical)
            panelProgress.Hide()
            Exit Sub
        End Try

        MsgBox("Library Conversion Complete" & vbCrLf & vbCrLf & "Converted library will now be opened.", MsgBoxStyle.Information)
        panelProgress.Hide()

        ' Reopening reads the new structure version and repeats the login and security steps for
        ' the converted library.
        OpenLibrary(OldLibraryFile)

    End Sub


    ''' <summary>
    ''' Clears the record panel and binds the grid. An empty SearchFilter binds the Main table
    ''' directly; otherwise the filter becomes the RowFilter of a new unsorted DataView over current
    ''' rows, and Stop Search is enabled only while that view is bound.
    ''' </summary>
    Private Sub LoadGrid()

        ClearRecord()

        If LSD.SearchFilter = "" Then
            ugTitles.DataSource = LSD.dsMain.Main
            cmdStopSearch.Enabled = False
        Else
            LSD.dvMain = New DataView(LSD.dsMain.Main, LSD.SearchFilter, "", DataViewRowState.CurrentRows)
            ugTitles.DataSource = LSD.dvMain
            cmdStopSearch.Enabled = True
        End If

        UpdateStatusBar()

    End Sub

End Class
