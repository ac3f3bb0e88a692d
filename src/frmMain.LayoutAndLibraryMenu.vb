Imports JRO
Imports Microsoft.Office.Interop
Imports Infragistics.Win.UltraWinGrid

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Load form settings
    Public Sub LoadFormSettings()
        ' Window state is applied before the saved size and position, so a window saved as
        ' maximized opens maximized and one saved as normal gets the stored bounds.
        If My.Settings.WindowMaximized = True Then
            Me.WindowState = FormWindowState.Maximized
        Else
            Me.WindowState = FormWindowState.Normal
        End If

        'Position window
        Me.Height = My.Settings.WindowHeight
        Me.Width = My.Settings.WindowWidth
        ' Position comes straight from the stored left and top values, with no check that it falls
        ' on a visible screen.
        Me.Left = My.Settings.WindowLeft
        Me.Top = My.Settings.WindowTop

        'Set column visibility
        ugTitles.DisplayLayout.Bands(0).Columns("Insertion Date").Width = My.Settings.cwInsertionDate
        ' Each column of band 0 is looked up by its header key, so these strings must match the
        ' grid's column keys exactly. Widths come from the matching cw setting for that column.
        ugTitles.DisplayLayout.Bands(0).Columns("Title").Width = My.Settings.cwTitle
        ugTitles.DisplayLayout.Bands(0).Columns("Artist").Width = My.Settings.cwArtist
        ugTitles.DisplayLayout.Bands(0).Columns("Category").Width = My.Settings.cwCategory
        ugTitles.DisplayLayout.Bands(0).Columns("Media Type").Width = My.Settings.cwMediaType
        ugTitles.DisplayLayout.Bands(0).Columns("Catalog Number").Width = My.Settings.cwCatalogNumber
        ugTitles.DisplayLayout.Bands(0).Columns("Media Date").Width = My.Settings.cwMediaDate
        ugTitles.DisplayLayout.Bands(0).Columns("Pieces").Width = My.Settings.cwPieces
        ugTitles.DisplayLayout.Bands(0).Columns("Value").Width = My.Settings.cwValue
        ugTitles.DisplayLayout.Bands(0).Columns("Industry Rating").Width = My.Settings.cwIndustryRating
        ugTitles.DisplayLayout.Bands(0).Columns("Personal Rating").Width = My.Settings.cwPersonalRating
        ugTitles.DisplayLayout.Bands(0).Columns("Location").Width = My.Settings.cwLocation
        ugTitles.DisplayLayout.Bands(0).Columns("On Loan To").Width = My.Settings.cwOnLoanTo
        ugTitles.DisplayLayout.Bands(0).Columns("Loan Date").Width = My.Settings.cwLoanDate
        ugTitles.DisplayLayout.Bands(0).Columns("Due Back Date").Width = My.Settings.cwDueBackDate
        ugTitles.DisplayLayout.Bands(0).Columns("Times Borrowed").Width = My.Settings.cwTimesBorrowed
        ugTitles.DisplayLayout.Bands(0).Columns("Notes").Width = My.Settings.cwNotes

        ' Hidden is the inverse of the cv setting: a cv value of True shows the column and False
        ' hides it.
        ugTitles.DisplayLayout.Bands(0).Columns("Insertion Date").Hidden = Not My.Settings.cvInsertionDate
        ugTitles.DisplayLayout.Bands(0).Columns("Title").Hidden = Not My.Settings.cvTitle
        ugTitles.DisplayLayout.Bands(0).Columns("Artist").Hidden = Not My.Settings.cvArtist
        ugTitles.DisplayLayout.Bands(0).Columns("Category").Hidden = Not My.Settings.cvCategory
        ugTitles.DisplayLayout.Bands(0).Columns("Media Type").Hidden = Not My.Settings.cvMediaType
        ugTitles.DisplayLayout.Bands(0).Columns("Catalog Number").Hidden = Not My.Settings.cvCatalogNumber
        ugTitles.DisplayLayout.Bands(0).Columns("Media Date").Hidden = Not My.Settings.cvMediaDate
        ugTitles.DisplayLayout.Bands(0).Columns("Pieces").Hidden = Not My.Settings.cvPieces
        ugTitles.DisplayLayout.Bands(0).Columns("Value").Hidden = Not My.Settings.cvValue
        ugTitles.DisplayLayout.Bands(0).Columns("Industry Rating").Hidden = Not My.Settings.cvIndustryRating
        ugTitles.DisplayLayout.Bands(0).Columns("Personal Rating").Hidden = Not My.Settings.cvPersonalRating
        ugTitles.DisplayLayout.Bands(0).Columns("Location").Hidden = Not My.Settings.cvLocation
        ugTitles.DisplayLayout.Bands(0).Columns("On Loan To").Hidden = Not My.Settings.cvOnLoanTo
        ugTitles.DisplayLayout.Bands(0).Columns("Loan Date").Hidden = Not My.Settings.cvLoanDate
        ugTitles.DisplayLayout.Bands(0).Columns("Due Back Date").Hidden = Not My.Settings.cvDueBackDate
        ugTitles.DisplayLayout.Bands(0).Columns("Times Borrowed").Hidden = Not My.Settings.cvTimesBorrowed
        ugTitles.DisplayLayout.Bands(0).Columns("Notes").Hidden = Not My.Settings.cvNotes
        ' MainID has no visibility setting and is always hidden.
        ugTitles.DisplayLayout.Bands(0).Columns("MainID").Hidden = True

        ' The View menu check marks read the same cv settings as the Hidden flags above, so each
        ' menu item starts in step with its column.
        menuViewInsertionDate.Checked = My.Settings.cvInsertionDate
        menuViewTitle.Checked = My.Settings.cvTitle
        menuViewArtist.Checked = My.Settings.cvArtist
        menuViewCategory.Checked = My.Settings.cvCategory
        menuViewMediaType.Checked = My.Settings.cvMediaType
        menuViewCatalogNumber.Checked = My.Settings.cvCatalogNumber
        menuViewMediaDate.Checked = My.Settings.cvMediaDate
        menuViewPieces.Checked = My.Settings.cvPieces
        menuViewValue.Checked = My.Settings.cvValue
        menuViewIndustryRating.Checked = My.Settings.cvIndustryRating
        menuViewPersonalRating.Checked = My.Settings.cvPersonalRating
        menuViewLocation.Checked = My.Settings.cvLocation
        menuViewOnLoanTo.Checked = My.Settings.cvOnLoanTo
        menuViewLoanDate.Checked = My.Settings.cvLoanDate
        menuViewDueBackDate.Checked = My.Settings.cvDueBackDate
        menuViewTimesBorrowed.Checked = My.Settings.cvTimesBorrowed
        menuViewNotes.Checked = My.Settings.cvNotes

        'Set column orders
        For X = 0 To 16
            ' Each pass gives position X to every column whose ci setting equals X, so columns are
            ' placed in ascending order. For example, with ciTitle = 0 and ciArtist = 1, Title is
            ' placed in the first pass and Artist in the second. A ci value outside 0 to 16 leaves
            ' that column where it was. If two settings share a value, both columns get that
            ' position in the same pass, and the later line is applied last.
            If My.Settings.ciInsertionDate = X Then ugTitles.DisplayLayout.Bands(0).Columns("Insertion Date").Header.VisiblePosition = CInt(X)
            If My.Settings.ciTitle = X Then ugTitles.DisplayLayout.Bands(0).Columns("Title").Header.VisiblePosition = CInt(X)
            If My.Settings.ciArtist = X Then ugTitles.DisplayLayout.Bands(0).Columns("Artist").Header.VisiblePosition = CInt(X)
            If My.Settings.ciCategory = X Then ugTitles.DisplayLayout.Bands(0).Columns("Category").Header.VisiblePosition = CInt(X)
            If My.Settings.ciMediaType = X Then ugTitles.DisplayLayout.Bands(0).Columns("Media Type").Header.VisiblePosition = CInt(X)
            If My.Settings.ciCatalogNumber = X Then ugTitles.DisplayLayout.Bands(0).Columns("Catalog Number").Header.VisiblePosition = CInt(X)
            If My.Settings.ciMediaDate = X Then ugTitles.DisplayLayout.Bands(0).Columns("Media Date").Header.VisiblePosition = CInt(X)
            If My.Settings.ciPieces = X Then ugTitles.DisplayLayout.Bands(0).Columns("Pieces").Header.VisiblePosition = CInt(X)
            If My.Settings.ciValue = X Then ugTitles.DisplayLayout.Bands(0).Columns("Value").Header.VisiblePosition = CInt(X)
            If My.Settings.ciIndustryRating = X Then ugTitles.DisplayLayout.Bands(0).Columns("Industry Rating").Header.VisiblePosition = CInt(X)
            If My.Settings.ciPersonalRating = X Then ugTitles.DisplayLayout.Bands(0).Columns("Personal Rating").Header.VisiblePosition = CInt(X)
            If My.Settings.ciLocation = X Then ugTitles.DisplayLayout.Bands(0).Columns("Location").Header.VisiblePosition = CInt(X)
            If My.Settings.ciOnLoanTo = X Then ugTitles.DisplayLayout.Bands(0).Columns("On Loan To").Header.VisiblePosition = CInt(X)
            If My.Settings.ciLoanDate = X Then ugTitles.DisplayLayout.Bands(0).Columns("Loan Date").Header.VisiblePosition = CInt(X)
            If My.Settings.ciDueBackDate = X Then ugTitles.DisplayLayout.Bands(0).Columns("Due Back Date").Header.VisiblePosition = CInt(X)
            If My.Settings.ciTimesBorrowed = X Then ugTitles.DisplayLayout.Bands(0).Columns("Times Borrowed").Header.VisiblePosition = CInt(X)
            If My.Settings.ciNotes = X Then ugTitles.DisplayLayout.Bands(0).Columns("Notes").Header.VisiblePosition = CInt(X)
        Next
        ' MainID goes to position 17, after the seventeen user columns at 0 to 16.
        ugTitles.DisplayLayout.Bands(0).Columns("MainID").Header.VisiblePosition = 17

        'Set font size
        Select Case My.Settings.FontSize
            ' Only sizes 12, 10, 8, 7 and 6 are recognised. Each case checks exactly one font size
            ' menu item and clears the other four.
            Case 12
                menuFontSize12.Checked = True
                menuFontSize10.Checked = False
                menuFontSize8.Checked = False
                menuFontSize7.Checked = False
                menuFontSize6.Checked = False
            Case 10
                menuFontSize12.Checked = False
                menuFontSize10.Checked = True
                menuFontSize8.Checked = False
                menuFontSize7.Checked = False
                menuFontSize6.Checked = False
            Case 8
                menuFontSize12.Checked = False
                menuFontSize10.Checked = False
                menuFontSize8.Checked = True
                menuFontSize7.Checked = False
                menuFontSize6.Checked = False
            Case 7
                menuFontSize12.Checked = False
                menuFontSize10.Checked = False
                menuFontSize8.Checked = False
                menuFontSize7.Checked = True
                menuFontSize6.Checked = False
            Case 6
                menuFontSize12.Checked = False
                menuFontSize10.Checked = False
                menuFontSize8.Checked = False
                menuFontSize7.Checked = False
                menuFontSize6.Checked = True
            Case Else
                menuFontSize12.Checked = False
                menuFontSize10.Checked = False
                menuFontSize8.Checked = True
                menuFontSize7.Checked = False
                menuFontSize6.Checked = False
                ' An unrecognised size is written back to the setting as 8, so the grid font lines
                ' below use 8 as well.
                My.Settings.FontSize = 8
        End Select

        ' Header and cell text share the one size, so headers and rows always scale together.
        ugTitles.DisplayLayout.Override.HeaderAppearance.FontData.SizeInPoints = My.Settings.FontSize
        ugTitles.DisplayLayout.Override.CellAppearance.FontData.SizeInPoints = My.Settings.FontSize

        'Be sure that SplitterDistance is never greater than the SplitContainer width
        If My.Settings.SplitterDistance > Me.SplitContainer1.Width - 50 Then My.Settings.SplitterDistance = Me.SplitContainer1.Width - 200

        'Set splitter distance
        Me.SplitContainer1.SplitterDistance = My.Settings.SplitterDistance

        ' When FullView is True the second panel is collapsed. The splitter distance applied just
        ' above was first clamped: if the container is 800 wide, a saved distance of 780 exceeds
        ' 750 and becomes 600.
        Me.SplitContainer1.Panel2Collapsed = My.Settings.FullView
    End Sub

    ''' <summary>
    ''' The record and status bar refresh only while a library file is open and at least one row is
    ''' selected. A change that leaves nothing selected keeps the current detail display.
    ''' </summary>
    Private Sub ugTitles_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles ugTitles.AfterSelectChange
        If LSD.DatabaseFile <> "" And ugTitles.Selected.Rows.Count > 0 Then
            ShowRecord()
            UpdateStatusBar()
        End If
    End Sub
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Loan history is loaded only when the tab at index 3 is chosen. Reordering the tabs
        ' changes which page triggers it.
        If Me.TabControl1.SelectedIndex = 3 Then
            ShowLoanHistory()
        End If
    End Sub
    Private Sub ugTitles_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ugTitles.MouseEnter
        ' Taking focus on mouse entry lets the grid receive keyboard and wheel input without a
        ' click first.
        ugTitles.Focus()
    End Sub
    Private Sub ugLoanHistory_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ugLoanHistory.MouseEnter
        ' This gives the loan history grid the same focus-on-hover behaviour as the titles grid.
        Me.ugLoanHistory.Focus()
    End Sub
    Private Sub panelProgress_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles panelProgress.VisibleChanged
        ' Showing the panel resets Cancelled, so each operation starts uncancelled. It then
        ' disables the toolbar, the detail panel and the grid so nothing else can start.
        ' Long-running work is expected to poll Cancelled.
        If panelProgress.Visible = True Then
            Cancelled = False
            Me.Cursor = Cursors.WaitCursor
            Me.ToolStrip1.Enabled = False
            Me.SplitContainer1.Panel2.Enabled = False
            Me.ugTitles.Enabled = False
            ' The panel keeps the default cursor so the cancel button does not show the wait
            ' cursor inherited from the form.
            panelProgress.Cursor = Cursors.Default
            cmdCancelProgress.Enabled = True
            ' DoEvents lets the disabled controls and the panel repaint before the caller
            ' continues its work on the UI thread.
            Application.DoEvents()
        Else
            ' Hiding clears both message labels and re-enables everything that showing disabled.
            lblMessage.Text = ""
            lblDetail.Text = ""
            Me.Cursor = Cursors.Default
            Me.ToolStrip1.Enabled = True
            Me.SplitContainer1.Panel2.Enabled = True
            Me.ugTitles.Enabled = True
            panelProgress.Cursor = Cursors.Default
            ' The bar is reset to Continuous, so the next operation starts from that style
            ' whatever style was used last.
            ProgressBar1.Style = ProgressBarStyle.Continuous
            Application.DoEvents()
        End If
    End Sub
    Private Sub cmdCancelProgress_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelProgress.Click
        ' Cancelling only sets the flag. The running operation stops when it next checks
        ' Cancelled. Refresh paints the label at once because the UI thread is busy with that
        ' operation.
        lblMessage.Text = "Cancelling..."
        lblMessage.Refresh()
        Cancelled = True
        ' The button is disabled so the cancel request is made only once per run.
        cmdCancelProgress.Enabled = False
    End Sub

    Private Sub cmdOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOpen.Click
        ' The dialog opens in the saved data folder. A library is opened only when the user
        ' confirms with OK.
        OpenFileDialog1.InitialDirectory = My.Settings.DataFolderPath
        Dim dr As DialogResult = OpenFileDialog1.ShowDialog(Me)
        If dr = Windows.Forms.DialogResult.OK Then
            Me.OpenLibrary(OpenFileDialog1.FileName)
        End If
    End Sub

    Private Sub cmdLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLogin.Click
        ' Login reports its outcome through LoginFailed.
        Login()
        If LoginFailed Then
            MsgBox("Login Failed")
            ' On failure the library is closed, the cursor is reset and the status bar is updated.
            ' On success, ApplySecurity applies the logged-in user's rights.
            CloseLibrary()

            'Reset cursor
            Me.Cursor = Cursors.Default
            UpdateStatusBar()
        Else
            ApplySecurity()
        End If
    End Sub

    Private Sub menuImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuImport.Click
        Dim DBFile As String
        Dim Response As DialogResult
        Dim s As String
        Dim versionNote As String = ""
        ' Structure versions other than 7 and 9 leave versionNote empty, so the warning is shown
        ' without a version paragraph.
        Select Case LSD.DatabaseStructureVersion
            Case 7
                versionNote = "This library file is a version 7 database structure and can only be edited using Microsoft Access® 97.  If you upgrade this database structure to version 9, it can be edited in Microsoft Access® version 2000 or 2003."
            Case 9
                versionNote = "This library file is a version 9 database structure and can only be edited using Microsoft Access® 2000 or 2003.  If you have Microsoft Access® 97, you may downgrade the database structure to version 7 before proceeding."
        End Select

        s = "IMPORTANT - PLEASE READ" & vbCrLf & vbCrLf & versionNote & vbCrLf & vbCrLf & Application.ProductName & " will close the open library and attempt to open it in Microsoft Access®.  This option is for advanced database users who are familiar with Microsoft Access® and how to properly import data into the appropriate fields.  By editing your library in Microsoft Access®, you understand that " & Application.CompanyName & " is not liable for any damages resulting from improper use.  Opening the database in Microsoft Access® is for the purpose of importing new records.  Making any other changes to the database objects can result in a database that is unreadable by " & Application.ProductName & ".  After you finish, you will need to close Microsoft Access® and manually reopen the library on this PC and any network client PCs (of which, if you have any, should not be accessing the database while you are working with it in Microsoft Access®." & vbCrLf & vbCrLf & "Are you ready to proceed?"
        Response = MsgBox(s, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirm")
        ' MsgBox returns a MsgBoxResult. Its No value equals DialogResult.No, so this comparison
        ' matches a No answer.
        If Response = Windows.Forms.DialogResult.No Then Exit Sub

        'Let's create a copy first
        lblMessage.Text = "Creating Backup Copy..."
        ' The progress panel only shows status here.
        lblDetail.Text = "Please Wait..."
        panelProgress.Show()
        ' This must come after Show, because the VisibleChanged handler re-enables the cancel
        ' button when the panel appears. The backup offers no way to cancel.
        cmdCancelProgress.Enabled = False

        ' If the backup fails, the user chooses whether to go on. Answering No hides the panel and
        ' leaves the library open.
        If LSD.BackupLibrary() = False Then
            s = "Library Backup Failed.  Would you still like to proceed?"
            Response = MsgBox(s, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirm")
            If Response = Windows.Forms.DialogResult.No Then
                panelProgress.Hide()
                Exit Sub
            End If
        End If
        ' The panel is hidden before the library is closed and Access is launched.
        panelProgress.Hide()

        'Now we're ready to open the database in MS Access
        DBFile = LSD.DatabaseFile

        'First close the open library
        CloseLibrary()

        'Open new instance of access
        LSD.oAccess = New Access.Application
        ' The path was saved before CloseLibrary ran. The Access instance is held in LSD.oAccess.
        ' With UserControl True, Access stays open for the user rather than closing when the
        ' reference is released. The database is opened non-exclusively and is not reopened here,
        ' so the user must reopen it afterwards.
        LSD.oAccess.UserControl = True

        'Open the library database
        LSD.oAccess.OpenCurrentDatabase(DBFile, False, "YOUR_DB_PASSWORD")
    End Sub

    ''' <summary>
    ''' The export compacts the open library file into a new file in Jet 3.x format, the format
    ''' Access 97 reads.
    ''' </summary>
    Private Sub menuExportDBtoAccess97_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuExportDBtoAccess97.Click

        'Filter by Access mdb files and add default extension
        SaveFileDialog1.Title = "Export to Access 97 database"
        SaveFileDialog1.FileName = "Exported Library (Access 97)"
        SaveFileDialog1.DefaultExt = "mdb"
        SaveFileDialog1.Filter = "Access files (*.mdb)|*.mdb"

        'Set intial folder
        SaveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        ' No overwrite prompt is shown, so an existing target path goes straight to
        ' CompactDatabase.
        SaveFileDialog1.OverwritePrompt = False

        'Display the dialog
        Dim dr As DialogResult = SaveFileDialog1.ShowDialog(Me)
        ' Only Cancel stops the export. Any other dialog result goes on to use FileName.
        If dr = Windows.Forms.DialogResult.Cancel Then Exit Sub

        lblMessage.Text = "Exporting Database"
        lblDetail.Text = "Please Wait..."
        panelProgress.Show()
        ' As with the backup, the cancel button is disabled after Show because the compact cannot
        ' be interrupted.
        cmdCancelProgress.Enabled = False

        Try
            'Use the JRO Jet engine to compact the db to the new format
            Dim oJRO As JRO.JetEngine = New JRO.JetEngine
            ' The source is LSD.DatabaseFile, opened with its database password. The target is the
            ' chosen file. Engine Type 4 selects the Jet 3.x format for the new file.
            oJRO.CompactDatabase("Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=" & ControlChars.Quote & "YOUR_DB_PASSWORD" & ControlChars.Quote & ";Data Source=" & LSD.DatabaseFile, ";Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & SaveFileDialog1.FileName & ";Jet OLEDB:Engine Type=4")
        Catch ex As Exception
            ' A failure is reported with the engine's own error message.
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Error Exporting")
            panelProgress.Hide()
            Exit Sub
        End Try
        ' The panel is hidden whether the compact succeeded or threw; only a success is reported
        ' as complete.
        panelProgress.Hide()
        MsgBox("Export Complete", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Export Complete")

    End Sub

    ''' <summary>
    ''' This works the same way as the Access 97 export, differing only in the engine type of the
    ''' target file.
    ''' </summary>
    Private Sub menuExportDBtoAccess2000_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuExportDBtoAccess2000.Click

        'Filter by Access mdb files and add default extension
        SaveFileDialog1.Title = "Export to Access 2000 database"
        SaveFileDialog1.FileName = "Exported Library (Access 2000)"
        SaveFileDialog1.DefaultExt = "mdb"
        SaveFileDialog1.Filter = "Access files (*.mdb)|*.mdb"

        'Set intial folder
        SaveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        SaveFileDialog1.OverwritePrompt = False

        'Display the dialog
        Dim dr As DialogResult = SaveFileDialog1.ShowDialog(Me)
        If dr = Windows.Forms.DialogResult.Cancel Then Exit Sub

        lblMessage.Text = "Exporting Database"
        lblDetail.Text = "Please Wait..."
        panelProgress.Show()
        cmdCancelProgress.Enabled = False

        Try
            'Use the JRO Jet engine to compact the db to the new format
            Dim oJRO As JRO.JetEngine = New JRO.JetEngine
            ' Engine Type 5 writes the new file in Jet 4.x format, which Access 2000 reads.
            oJRO.CompactDatabase("Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=" & ControlChars.Quote & "YOUR_DB_PASSWORD" & ControlChars.Quote & ";Data Source=" & LSD.DatabaseFile, ";Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & SaveFileDialog1.FileName & ";Jet OLEDB:Engine Type=5")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Error Exporting")
            panelProgress.Hide()
            Exit Sub
        End Try
        panelProgress.Hide()
        MsgBox("Export Complete", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Export Complete")
    End Sub

    ''' <summary>
    ''' The XML export writes the in-memory data set rather than the database file. It therefore
    ''' holds what is currently loaded in LSD.dsMain.
    ''' </summary>
    Private Sub menuExportDBtoXML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuExportDBtoXML.Click

        'Filter by .xml files and add default extension
        SaveFileDialog1.Title = "Export to XML"
        SaveFileDialog1.FileName = "Exported Library (XML)"
        SaveFileDialog1.DefaultExt = "xml"
        SaveFileDialog1.Filter = "XML files (*.xml)|*.xml"

        'Set intial folder
        SaveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        ' The overwrite prompt is off here too, and the existence check below handles an existing
        ' file instead.
        SaveFileDialog1.OverwritePrompt = False

        'Display the dialog
        Dim dr As DialogResult = SaveFileDialog1.ShowDialog(Me)
        If dr = Windows.Forms.DialogResult.Cancel Then Exit Sub

        ' An existing file is refused outright rather than replaced, and the panel is never shown
        ' in that case.
        If My.Computer.FileSystem.FileExists(SaveFileDialog1.FileName) Then
            MsgBox("File exists already", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If

        lblMessage.Text = "Exporting Database"
        lblDetail.Text = "Please Wait..."
        panelProgress.Show()
        ' Disabled after Show so that the write cannot be cancelled.
        cmdCancelProgress.Enabled = False

        Try
            ' WriteXml with only a file name writes the tables' data without an inline schema.
            LSD.dsMain.WriteXml(SaveFileDialog1.FileName)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Error Exporting")
            panelProgress.Hide()
            Exit Sub
        End Try
        ' The panel is hidden after both success and failure; the closing message follows only a
        ' successful write.
        panelProgress.Hide()
        MsgBox("Export Complete", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Export Complete")
    End Sub
End Class
