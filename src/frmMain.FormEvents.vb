Imports Infragistics.Win.UltraWinGrid

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the splash, runs the startup checks and loads settings, then opens a library: a
    ''' non-empty first command-line argument wins over the saved startup file.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim splash As frmSplash

        splash = New frmSplash

        ' Show is non-modal, so loading carries on while the splash is up.
        splash.Show()

        Me.Text = My.Application.Info.Title

        ' Pumps pending messages so the splash and the new caption paint before the blocking calls
        ' that follow.
        Application.DoEvents()

        modWebServices.KeyCheckV3()

        ' LoadConfig runs before LoadFormSettings, and both run before any library is opened.
        Call modMain.LoadConfig()

        Call LoadFormSettings()

        ' If an argument is present but empty, neither branch opens anything, because the saved
        ' startup file is only tried when there are no arguments at all.
        If My.Application.CommandLineArgs.Count > 0 Then
            If My.Application.CommandLineArgs.Item(0) <> "" Then
                Call OpenLibrary(My.Application.CommandLineArgs.Item(0))
            End If
        ElseIf My.Settings.StartupLibraryFile <> "" Then
            Call OpenLibrary(My.Settings.StartupLibraryFile)
        End If

    End Sub

    ''' <summary>
    ''' Saves the layout to the settings store and then ends the program outright.
    ''' </summary>
    Private Sub frmMain_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        Call SaveFormSettings()

        ' Must come before End, because End stops execution at once and nothing after it runs.
        Call My.Settings.Save()

        End

    End Sub

    ''' <summary>
    ''' Centres the progress panel horizontally on the split container and vertically on its height
    ''' plus the tool strip's height.
    ''' </summary>
    Private Sub frmMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        ' The / operator yields a Double that is rounded back into Left: a width of 800 and a
        ' panel width of 300 give 400 - 150 = 250.
        panelProgress.Left = (Me.SplitContainer1.Width / 2) - (Me.panelProgress.Width / 2)
        ' With a container height of 500, a tool strip height of 25 and a panel height of 100,
        ' this gives 262.5 - 50 = 212.5, which rounds to even, so Top becomes 212.
        panelProgress.Top = (Me.SplitContainer1.Height + Me.ToolStrip1.Height) / 2 - (Me.panelProgress.Height / 2)

    End Sub

    ''' <summary>
    ''' Runs only when the form itself receives the key event.
    ''' </summary>
    Private Sub frmMain_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' KeyData includes the modifier keys, so Shift+F3 or Ctrl+F3 will not match the F3 case.
        Select Case e.KeyData
            Case Keys.F3
                ' Reuses the search button's handler with Nothing as its EventArgs, so that
                ' handler must not read e.
                Call cmdSearch_Click(Me, Nothing)
        End Select


    End Sub

    ''' <summary>
    ''' Writes window placement, the title grid's column layout, the font size and the splitter
    ''' position into My.Settings. The caller persists them with My.Settings.Save.
    ''' </summary>
    Public Sub SaveFormSettings()
        '//save form attributes////////////////////////////
        If Me.WindowState = FormWindowState.Maximized Or _
            Me.WindowState = FormWindowState.Minimized Then
            ' The size and position fields are left untouched in this branch, so they keep the
            ' last values recorded while the window was in the normal state. A minimized window
            ' is not stored as maximized, so the next start opens it at that normal size.
            My.Settings.WindowMaximized = (Me.WindowState = FormWindowState.Maximized)
        Else
            '//window is NOT maximized, so read form attributes
            My.Settings.WindowMaximized = False

            ' These are read only in the normal state, so the stored values describe the
            ' restorable window rather than the screen-filling one.
            My.Settings.WindowHeight = Me.Height
            My.Settings.WindowWidth = Me.Width
            My.Settings.WindowTop = Me.Top
            My.Settings.WindowLeft = Me.Left
        End If

        ' With no library open the grid may have no columns, so only the window placement is saved
        ' and the earlier grid values stay as they were.
        If LSD.DatabaseFile = "" Then Exit Sub

        '//SAVE GRID COLUMN Settings/////////////////////

        '//COLUMN WIDTHS
        My.Settings.cwInsertionDate = Me.ugTitles.DisplayLayout.Bands(0).Columns("Insertion Date").Width
        ' Widths are stored per column in its own setting, and every name must exist in band 0, or
        ' the keyed lookup throws.
        My.Settings.cwTitle = Me.ugTitles.DisplayLayout.Bands(0).Columns("Title").Width
        My.Settings.cwArtist = Me.ugTitles.DisplayLayout.Bands(0).Columns("Artist").Width
        My.Settings.cwCategory = Me.ugTitles.DisplayLayout.Bands(0).Columns("Category").Width
        My.Settings.cwMediaType = Me.ugTitles.DisplayLayout.Bands(0).Columns("Media Type").Width
        My.Settings.cwCatalogNumber = Me.ugTitles.DisplayLayout.Bands(0).Columns("Catalog Number").Width
        My.Settings.cwMediaDate = Me.ugTitles.DisplayLayout.Bands(0).Columns("Media Date").Width
        My.Settings.cwPieces = Me.ugTitles.DisplayLayout.Bands(0).Columns("Pieces").Width
        My.Settings.cwValue = Me.ugTitles.DisplayLayout.Bands(0).Columns("Value").Width
        My.Settings.cwIndustryRating = Me.ugTitles.DisplayLayout.Bands(0).Columns("Industry Rating").Width
        My.Settings.cwPersonalRating = Me.ugTitles.DisplayLayout.Bands(0).Columns("Personal Rating").Width
        My.Settings.cwLocation = Me.ugTitles.DisplayLayout.Bands(0).Columns("Location").Width
        My.Settings.cwOnLoanTo = Me.ugTitles.DisplayLayout.Bands(0).Columns("On Loan To").Width
        My.Settings.cwLoanDate = Me.ugTitles.DisplayLayout.Bands(0).Columns("Loan Date").Width
        My.Settings.cwDueBackDate = Me.ugTitles.DisplayLayout.Bands(0).Columns("Due Back Date").Width
        My.Settings.cwTimesBorrowed = Me.ugTitles.DisplayLayout.Bands(0).Columns("Times Borrowed").Width
        My.Settings.cwNotes = Me.ugTitles.DisplayLayout.Bands(0).Columns("Notes").Width

        '//COLUMN INDEXES
        My.Settings.ciInsertionDate = Me.ugTitles.DisplayLayout.Bands(0).Columns("Insertion Date").Header.VisiblePosition
        ' VisiblePosition records the order the user dragged the headers into, which is
        ' independent of the order the columns are defined in.
        My.Settings.ciTitle = Me.ugTitles.DisplayLayout.Bands(0).Columns("Title").Header.VisiblePosition
        My.Settings.ciArtist = Me.ugTitles.DisplayLayout.Bands(0).Columns("Artist").Header.VisiblePosition
        My.Settings.ciCategory = Me.ugTitles.DisplayLayout.Bands(0).Columns("Category").Header.VisiblePosition
        My.Settings.ciMediaType = Me.ugTitles.DisplayLayout.Bands(0).Columns("Media Type").Header.VisiblePosition
        My.Settings.ciCatalogNumber = Me.ugTitles.DisplayLayout.Bands(0).Columns("Catalog Number").Header.VisiblePosition
        My.Settings.ciMediaDate = Me.ugTitles.DisplayLayout.Bands(0).Columns("Media Date").Header.VisiblePosition
        My.Settings.ciPieces = Me.ugTitles.DisplayLayout.Bands(0).Columns("Pieces").Header.VisiblePosition
        My.Settings.ciValue = Me.ugTitles.DisplayLayout.Bands(0).Columns("Value").Header.VisiblePosition
        My.Settings.ciIndustryRating = Me.ugTitles.DisplayLayout.Bands(0).Columns("Industry Rating").Header.VisiblePosition
        My.Settings.ciPersonalRating = Me.ugTitles.DisplayLayout.Bands(0).Columns("Personal Rating").Header.VisiblePosition
        My.Settings.ciLocation = Me.ugTitles.DisplayLayout.Bands(0).Columns("Location").Header.VisiblePosition
        My.Settings.ciOnLoanTo = Me.ugTitles.DisplayLayout.Bands(0).Columns("On Loan To").Header.VisiblePosition
        My.Settings.ciLoanDate = Me.ugTitles.DisplayLayout.Bands(0).Columns("Loan Date").Header.VisiblePosition
        My.Settings.ciDueBackDate = Me.ugTitles.DisplayLayout.Bands(0).Columns("Due Back Date").Header.VisiblePosition
        My.Settings.ciTimesBorrowed = Me.ugTitles.DisplayLayout.Bands(0).Columns("Times Borrowed").Header.VisiblePosition
        My.Settings.ciNotes = Me.ugTitles.DisplayLayout.Bands(0).Columns("Notes").Header.VisiblePosition

        '//COLUMN VISIBLE
        My.Settings.cvInsertionDate = Not Me.ugTitles.DisplayLayout.Bands(0).Columns("Insertion Date").Hidden
        ' The settings store visibility, so each value is the negation of Hidden: a hidden column
        ' is saved as False.
        My.Settings.cvTitle = Not Me.ugTitles.DisplayLayout.Bands(0).Columns("Title").Hidden
        My.Settings.cvArtist = Not Me.ugTitles.DisplayLayout.Bands(0).Columns("Artist").Hidden
        My.Settings.cvCategory = Not Me.ugTitles.DisplayLayout.Bands(0).Columns("Category").Hidden
        My.Settings.cvMediaType = Not Me.ugTitles.DisplayLayout.Bands(0).Columns("Media Type").Hidden
        My.Settings.cvCatalogNumber = Not Me.ugTitles.DisplayLayout.Bands(0).Columns("Catalog Number").Hidden
        My.Settings.cvMediaDate = Not Me.ugTitles.DisplayLayout.Bands(0).Columns("Media Date").Hidden
        My.Settings.cvPieces = Not Me.ugTitles.DisplayLayout.Bands(0).Columns("Pieces").Hidden
        My.Settings.cvValue = Not Me.ugTitles.DisplayLayout.Bands(0).Columns("Value").Hidden
        My.Settings.cvIndustryRating = Not Me.ugTitles.DisplayLayout.Bands(0).Columns("Industry Rating").Hidden
        My.Settings.cvPersonalRating = Not Me.ugTitles.DisplayLayout.Bands(0).Columns("Personal Rating").Hidden
        My.Settings.cvLocation = Not Me.ugTitles.DisplayLayout.Bands(0).Columns("Location").Hidden
        My.Settings.cvOnLoanTo = Not Me.ugTitles.DisplayLayout.Bands(0).Columns("On Loan To").Hidden
        My.Settings.cvLoanDate = Not Me.ugTitles.DisplayLayout.Bands(0).Columns("Loan Date").Hidden
        My.Settings.cvDueBackDate = Not Me.ugTitles.DisplayLayout.Bands(0).Columns("Due Back Date").Hidden
        My.Settings.cvTimesBorrowed = Not Me.ugTitles.DisplayLayout.Bands(0).Columns("Times Borrowed").Hidden
        My.Settings.cvNotes = Not Me.ugTitles.DisplayLayout.Bands(0).Columns("Notes").Hidden

        ' Taken from the grid-wide cell appearance override, so a font set on a single column or
        ' cell is not captured.
        My.Settings.FontSize = ugTitles.DisplayLayout.Override.CellAppearance.FontData.SizeInPoints

        ' Saved last and only when a library is open, like the grid values above.
        My.Settings.SplitterDistance = Me.SplitContainer1.SplitterDistance

    End Sub

End Class
