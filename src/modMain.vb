Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Program-wide fields, the entry point, and the first-run settings and column defaults.
''' </summary>
Module modMain

    'Refer to these myself when working with commonly used strings.

    Friend sFieldMatch(20) As String '<- string array to hold match fields when importing media
    Friend S As String
    Friend X As Long
    Friend Cancelled As Boolean
    Friend LoginAs As String
    Friend LoginPassword As String
    Friend LoginFailed As Boolean
    Friend CurrentRecord As Integer
    Friend dtReport As DataTable
    Friend dvReport As DataView
    Friend dtImport As DataTable
    Friend colImport As Collection

    <STAThread()> _
    Friend Sub Main()
        modWebServices.VersionCheck()
        Application.EnableVisualStyles()
        Application.Run(frmMain)
    End Sub

    Friend Sub LoadConfig()
        'This subroutine loads all of the settings into the correct variables.
        'Manages them from centralized configuration object.

        If My.Settings.SettingsUpgraded = False Then
            ' Runs only once, because the flag is saved right after, so later starts skip it.
            My.Settings.Upgrade()
            My.Settings.SettingsUpgraded = True
            My.Settings.Save()
        End If
        ' An empty startup library path marks first run. Only then are defaults written, so the
        ' user's later changes are never overwritten here.
        If My.Settings.StartupLibraryFile = "" Then
            'If it hasn't, set default values
            My.Settings.SplitterDistance = Int(Windows.Forms.Screen.PrimaryScreen.WorkingArea.Width * 0.7)
            My.Settings.StartupLibraryFile = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\" & "Absolute Media Library Data" & "\" & "Main Library.aml"
            ' The startup library sits inside this data folder, which is also where BackupLibrary
            ' puts its backups subfolder.
            My.Settings.DataFolderPath = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\" & "Absolute Media Library Data"
            My.Computer.FileSystem.CreateDirectory(My.Settings.DataFolderPath)
            ' Column defaults are written before Save, so a single save persists everything.
            SetGridDefaults()
            My.Settings.Save()
        End If

    End Sub

    ''' <summary>
    ''' Resets every column setting, and LoadConfig calls it on first run. Each column has three
    ''' settings: width (cw), visibility (cv) and bound index (ci).
    ''' </summary>
    Friend Sub SetGridDefaults()
        'Included here is default values for all of the hidden specs.
        '- Seetings.VisibleColumns
        'All of the settings controlling the columns on the screen

        'Col widths are set to:
        '[0]Inserted=100 [1]Title=150 [2]Artist=150 [3]Category=150 [4]Media=100 [5]Catalog=100 [6]Date=80 [7]Pieces=100 [8]Value=100
        '[9]Ind=100 [10]Personal=100 [11]Location=100 [12]OnLoanTo=100 [13]LoanDate=100 [14]DueBackDate=100 [15]TimesBorrowed=100 [16]Notes=100
        My.Settings.cwInsertionDate = 100
        My.Settings.cwTitle = 150
        My.Settings.cwArtist = 150
        My.Settings.cwCategory = 150
        My.Settings.cwMediaType = 100
        My.Settings.cwCatalogNumber = 100
        My.Settings.cwMediaDate = 80
        My.Settings.cwPieces = 100
        My.Settings.cwValue = 100
        My.Settings.cwIndustryRating = 100
        My.Settings.cwPersonalRating = 100
        My.Settings.cwLocation = 100
        My.Settings.cwOnLoanTo = 100
        My.Settings.cwLoanDate = 100
        My.Settings.cwDueBackDate = 100
        My.Settings.cwTimesBorrowed = 100
        My.Settings.cwNotes = 100

        'All of the settings controlling wheter or not the column is visible
        My.Settings.cvInsertionDate = False
        My.Settings.cvTitle = True
        My.Settings.cvArtist = True
        My.Settings.cvCategory = True
        My.Settings.cvMediaType = True
        My.Settings.cvCatalogNumber = True
        My.Settings.cvMediaDate = True
        My.Settings.cvPieces = False
        My.Settings.cvValue = False
        My.Settings.cvIndustryRating = True
        My.Settings.cvPersonalRating = True
        My.Settings.cvLocation = True
        My.Settings.cvOnLoanTo = False
        My.Settings.cvLoanDate = False
        My.Settings.cvDueBackDate = False
        My.Settings.cvTimesBorrowed = True
        My.Settings.cvNotes = False

        'All of the settings controlling what index is bound to the column.
        'This is necessary because when you allow column rearrangement the visual column order doesn't necessarily match the
        'indexes of the defined columns.

        'This is the default layout.
        '[0]Inserted=0 [1]Title=1 [2]Artist=2 [3]Category=4 [4]Media=3 [5]Catalog=5 [6]Date=6 [7]Pieces=7 [8]Value=8
        '[9]Ind=9 [10]Personal=10 [11]Location=11 [12]OnLoanTo=12 [13]LoanDate=13 [14]DueBackDate=14 [15]TimesBorrowed=15 [16]Notes=16
        My.Settings.ciInsertionDate = 0
        My.Settings.ciTitle = 1
        My.Settings.ciArtist = 2
        ' Category and media type are the only pair whose bound index differs from their listed
        ' position.
        My.Settings.ciCategory = 4
        My.Settings.ciMediaType = 3
        My.Settings.ciCatalogNumber = 5
        My.Settings.ciMediaDate = 6
        My.Settings.ciPieces = 7
        My.Settings.ciValue = 8
        My.Settings.ciIndustryRating = 9
        My.Settings.ciPersonalRating = 10
        My.Settings.ciLocation = 11
        My.Settings.ciOnLoanTo = 12
        My.Settings.ciLoanDate = 13
        My.Settings.ciDueBackDate = 14
        My.Settings.ciTimesBorrowed = 15
        My.Settings.ciNotes = 16

    End Sub

End Module
