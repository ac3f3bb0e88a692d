Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Insertion Date")
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Title")
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Artist")
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Category")
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Media Type")
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Catalog Number")
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Media Date")
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Pieces")
        Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Value")
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Industry Rating")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Personal Rating")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Location")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("On Loan To")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Loan Date")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Due Back Date")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Times Borrowed")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Notes")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MainID")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Date", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Descending, False)
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Catalog Number")
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Transaction")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Borrower")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.menuLibrary = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdLogin = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuImport = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuExport = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuExportDatabase = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuExportDBtoAccess97 = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuExportDBtoAccess2000 = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuExportDBtoXML = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuExportTableXML = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuExportXMLMain = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuExportXMLPeople = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuExportXMLLoanHistory = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuExportXMLMediaTypes = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuExportXMLCategories = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuChangeDatabaseStructure = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuUpgradeDBtoV9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuDowngradeDBtoV7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdCompactRepair = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdLibraryProperties = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.cmdSearch = New System.Windows.Forms.ToolStripButton()
        Me.cmdPredefinedSearches = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdPDS_ItemsInStock = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdPDS_ItemsOnLoan = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdPDS_ItemsOverdue = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdStopSearch = New System.Windows.Forms.ToolStripButton()
        Me.menuViewGrid = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuViewInsertionDate = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuViewTitle = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuViewArtist = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuViewCategory = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuViewMediaType = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuViewCatalogNumber = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuViewMediaDate = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuViewPieces = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuViewValue = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuViewIndustryRating = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuViewPersonalRating = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuViewLocation = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuViewOnLoanTo = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuViewLoanDate = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuViewDueBackDate = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuViewTimesBorrowed = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuViewNotes = New System.Windows.Forms.ToolStripMenuItem()
        Me.FontSizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuFontSize12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuFontSize10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuFontSize8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuFontSize7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuFontSize6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuGridDefaultSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdSort = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuSortTitle = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuSortTitleArtist = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuSortArtist = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuSortArtistTitle = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuSortMediaTypeArtistTitle = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuSortMediaTypeTitleArtist = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuSortCategoryArtistTitle = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuSortCategoryTitleArtist = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.cmdViewGrid = New System.Windows.Forms.ToolStripButton()
        Me.cmdViewRecord = New System.Windows.Forms.ToolStripButton()
        Me.cmdMediaAndCategories = New System.Windows.Forms.ToolStripButton()
        Me.cmdPeople = New System.Windows.Forms.ToolStripButton()
        Me.cmdLoanReturn = New System.Windows.Forms.ToolStripButton()
        Me.cmdReports = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdReportInventoryByMediaType = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdReportInventoryByCategory = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdReportInventoryByLocation = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.cmdConfig = New System.Windows.Forms.ToolStripButton()
        Me.cmdHelp = New System.Windows.Forms.ToolStripButton()
        Me.cmdAbout = New System.Windows.Forms.ToolStripButton()
        Me.cmdActivate = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.slblSelected = New System.Windows.Forms.ToolStripStatusLabel()
        Me.slblListed = New System.Windows.Forms.ToolStripStatusLabel()
        Me.slblTotal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.slblLibraryName = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.slblLoggedInAs = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.slblDBversion = New System.Windows.Forms.ToolStripStatusLabel()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.ugTitles = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.cmTitles = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmLoan = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmReturn = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmChangeFieldData = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmPrintList = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmPrintLabels = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmSelectAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.cmdAddRecord = New System.Windows.Forms.ToolStripButton()
        Me.cmdDeleteRecord = New System.Windows.Forms.ToolStripButton()
        Me.cmdSaveRecord = New System.Windows.Forms.ToolStripButton()
        Me.txtMainID = New System.Windows.Forms.TextBox()
        Me.cbMediaType = New System.Windows.Forms.ComboBox()
        Me.cbCategory = New System.Windows.Forms.ComboBox()
        Me.txtCatalogNumber = New System.Windows.Forms.TextBox()
        Me.txtArtist = New System.Windows.Forms.TextBox()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpNotes = New System.Windows.Forms.TabPage()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.tpDetails = New System.Windows.Forms.TabPage()
        Me.txtLocation = New System.Windows.Forms.TextBox()
        Me.txtValue = New System.Windows.Forms.TextBox()
        Me.txtPieces = New System.Windows.Forms.TextBox()
        Me.cbPersonalRating = New System.Windows.Forms.ComboBox()
        Me.cbIndustryRating = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.dtpMediaDate = New System.Windows.Forms.DateTimePicker()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tpLoanStatus = New System.Windows.Forms.TabPage()
        Me.txtTimesBorrowed = New System.Windows.Forms.TextBox()
        Me.txtLoanDate = New System.Windows.Forms.TextBox()
        Me.txtOnLoanTo = New System.Windows.Forms.TextBox()
        Me.dtpDueBackDate = New System.Windows.Forms.DateTimePicker()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.tpLoanHistory = New System.Windows.Forms.TabPage()
        Me.ugLoanHistory = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.panelProgress = New System.Windows.Forms.Panel()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblDetail = New System.Windows.Forms.Label()
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.cmdCancelProgress = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.ugTitles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmTitles.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tpNotes.SuspendLayout()
        Me.tpDetails.SuspendLayout()
        Me.tpLoanStatus.SuspendLayout()
        Me.tpLoanHistory.SuspendLayout()
        CType(Me.ugLoanHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelProgress.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.menuLibrary, Me.ToolStripSeparator7, Me.ToolStripLabel2, Me.cmdSearch, Me.cmdPredefinedSearches, Me.cmdStopSearch, Me.menuViewGrid, Me.cmdSort, Me.ToolStripSeparator4, Me.ToolStripLabel4, Me.cmdViewGrid, Me.cmdViewRecord, Me.cmdMediaAndCategories, Me.cmdPeople, Me.cmdLoanReturn, Me.cmdReports, Me.ToolStripSeparator8, Me.ToolStripLabel5, Me.cmdConfig, Me.cmdHelp, Me.cmdAbout, Me.cmdActivate})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(734, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.ForeColor = System.Drawing.Color.Gray
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(43, 22)
        Me.ToolStripLabel1.Text = "Library"
        '
        'menuLibrary
        '
        Me.menuLibrary.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.menuLibrary.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdOpen, Me.cmdLogin, Me.ToolStripSeparator10, Me.menuImport, Me.menuExport, Me.ToolStripSeparator12, Me.menuChangeDatabaseStructure, Me.ToolStripSeparator9, Me.cmdCompactRepair, Me.cmdLibraryProperties, Me.ToolStripSeparator5, Me.menuExit})
        Me.menuLibrary.ForeColor = System.Drawing.SystemColors.ControlText
        Me.menuLibrary.Image = CType(resources.GetObject("menuLibrary.Image"), System.Drawing.Image)
        Me.menuLibrary.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.menuLibrary.Name = "menuLibrary"
        Me.menuLibrary.Size = New System.Drawing.Size(28, 25)
        Me.menuLibrary.Text = "Library"
        Me.menuLibrary.ToolTipText = "Library Menu"
        '
        'cmdOpen
        '
        Me.cmdOpen.Image = CType(resources.GetObject("cmdOpen.Image"), System.Drawing.Image)
        Me.cmdOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdOpen.Name = "cmdOpen"
        Me.cmdOpen.Size = New System.Drawing.Size(260, 22)
        Me.cmdOpen.Text = "Open"
        '
        'cmdLogin
        '
        Me.cmdLogin.Image = CType(resources.GetObject("cmdLogin.Image"), System.Drawing.Image)
        Me.cmdLogin.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdLogin.Name = "cmdLogin"
        Me.cmdLogin.Size = New System.Drawing.Size(260, 22)
        Me.cmdLogin.Text = "Login"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(257, 6)
        '
        'menuImport
        '
        Me.menuImport.Name = "menuImport"
        Me.menuImport.Size = New System.Drawing.Size(260, 22)
        Me.menuImport.Text = "Import Data (Open in MS Access®)"
        '
        'menuExport
        '
        Me.menuExport.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuExportDatabase, Me.menuExportTableXML})
        Me.menuExport.Name = "menuExport"
        Me.menuExport.Size = New System.Drawing.Size(260, 22)
        Me.menuExport.Text = "Export Data"
        '
        'menuExportDatabase
        '
        Me.menuExportDatabase.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuExportDBtoAccess97, Me.menuExportDBtoAccess2000, Me.menuExportDBtoXML})
        Me.menuExportDatabase.Name = "menuExportDatabase"
        Me.menuExportDatabase.Size = New System.Drawing.Size(188, 22)
        Me.menuExportDatabase.Text = "Entire Database"
        '
        'menuExportDBtoAccess97
        '
        Me.menuExportDBtoAccess97.Name = "menuExportDBtoAccess97"
        Me.menuExportDBtoAccess97.Size = New System.Drawing.Size(216, 22)
        Me.menuExportDBtoAccess97.Text = "to Microsoft Access® 97"
        '
        'menuExportDBtoAccess2000
        '
        Me.menuExportDBtoAccess2000.Name = "menuExportDBtoAccess2000"
        Me.menuExportDBtoAccess2000.Size = New System.Drawing.Size(216, 22)
        Me.menuExportDBtoAccess2000.Text = "to Microsoft Access® 2000"
        '
        'menuExportDBtoXML
        '
        Me.menuExportDBtoXML.Name = "menuExportDBtoXML"
        Me.menuExportDBtoXML.Size = New System.Drawing.Size(216, 22)
        Me.menuExportDBtoXML.Text = "to XML"
        '
        'menuExportTableXML
        '
        Me.menuExportTableXML.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuExportXMLMain, Me.menuExportXMLPeople, Me.menuExportXMLLoanHistory, Me.menuExportXMLMediaTypes, Me.menuExportXMLCategories})
        Me.menuExportTableXML.Name = "menuExportTableXML"
        Me.menuExportTableXML.Size = New System.Drawing.Size(188, 22)
        Me.menuExportTableXML.Text = "Specific Table to XML"
        '
        'menuExportXMLMain
        '
        Me.menuExportXMLMain.Name = "menuExportXMLMain"
        Me.menuExportXMLMain.Size = New System.Drawing.Size(174, 22)
        Me.menuExportXMLMain.Text = "Main"
        '
        'menuExportXMLPeople
        '
        Me.menuExportXMLPeople.Name = "menuExportXMLPeople"
        Me.menuExportXMLPeople.Size = New System.Drawing.Size(174, 22)
        Me.menuExportXMLPeople.Text = "People (Borrowers)"
        '
        'menuExportXMLLoanHistory
        '
        Me.menuExportXMLLoanHistory.Name = "menuExportXMLLoanHistory"
        Me.menuExportXMLLoanHistory.Size = New System.Drawing.Size(174, 22)
        Me.menuExportXMLLoanHistory.Text = "Loan History"
        '
        'menuExportXMLMediaTypes
        '
        Me.menuExportXMLMediaTypes.Name = "menuExportXMLMediaTypes"
        Me.menuExportXMLMediaTypes.Size = New System.Drawing.Size(174, 22)
        Me.menuExportXMLMediaTypes.Text = "Media Types"
        '
        'menuExportXMLCategories
        '
        Me.menuExportXMLCategories.Name = "menuExportXMLCategories"
        Me.menuExportXMLCategories.Size = New System.Drawing.Size(174, 22)
        Me.menuExportXMLCategories.Text = "Categories"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(257, 6)
        '
        'menuChangeDatabaseStructure
        '
        Me.menuChangeDatabaseStructure.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuUpgradeDBtoV9, Me.ToolStripSeparator11, Me.menuDowngradeDBtoV7})
        Me.menuChangeDatabaseStructure.Image = CType(resources.GetObject("menuChangeDatabaseStructure.Image"), System.Drawing.Image)
        Me.menuChangeDatabaseStructure.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.menuChangeDatabaseStructure.Name = "menuChangeDatabaseStructure"
        Me.menuChangeDatabaseStructure.Size = New System.Drawing.Size(260, 22)
        Me.menuChangeDatabaseStructure.Text = "DB Version Conversion"
        '
        'menuUpgradeDBtoV9
        '
        Me.menuUpgradeDBtoV9.Name = "menuUpgradeDBtoV9"
        Me.menuUpgradeDBtoV9.Size = New System.Drawing.Size(266, 22)
        Me.menuUpgradeDBtoV9.Text = "Upgrade Database Structure to v9"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(263, 6)
        '
        'menuDowngradeDBtoV7
        '
        Me.menuDowngradeDBtoV7.Name = "menuDowngradeDBtoV7"
        Me.menuDowngradeDBtoV7.Size = New System.Drawing.Size(266, 22)
        Me.menuDowngradeDBtoV7.Text = "Downgrade Database Structure to v7"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(257, 6)
        '
        'cmdCompactRepair
        '
        Me.cmdCompactRepair.Image = CType(resources.GetObject("cmdCompactRepair.Image"), System.Drawing.Image)
        Me.cmdCompactRepair.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdCompactRepair.Name = "cmdCompactRepair"
        Me.cmdCompactRepair.Size = New System.Drawing.Size(260, 22)
        Me.cmdCompactRepair.Text = "Compact Database"
        '
        'cmdLibraryProperties
        '
        Me.cmdLibraryProperties.Image = CType(resources.GetObject("cmdLibraryProperties.Image"), System.Drawing.Image)
        Me.cmdLibraryProperties.ImageTransparentColor = System.Drawing.Color.Black
        Me.cmdLibraryProperties.Name = "cmdLibraryProperties"
        Me.cmdLibraryProperties.Size = New System.Drawing.Size(260, 22)
        Me.cmdLibraryProperties.Text = "Properties"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(257, 6)
        '
        'menuExit
        '
        Me.menuExit.Name = "menuExit"
        Me.menuExit.Size = New System.Drawing.Size(260, 22)
        Me.menuExit.Text = "E&xit"
        Me.menuExit.ToolTipText = "Closes any open library and exits the program"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.ForeColor = System.Drawing.Color.Gray
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(25, 22)
        Me.ToolStripLabel2.Text = "List"
        '
        'cmdSearch
        '
        Me.cmdSearch.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdSearch.Image = CType(resources.GetObject("cmdSearch.Image"), System.Drawing.Image)
        Me.cmdSearch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(23, 22)
        Me.cmdSearch.Text = "Search"
        Me.cmdSearch.ToolTipText = "Search Library (F3)"
        '
        'cmdPredefinedSearches
        '
        Me.cmdPredefinedSearches.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdPredefinedSearches.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdPDS_ItemsInStock, Me.cmdPDS_ItemsOnLoan, Me.cmdPDS_ItemsOverdue})
        Me.cmdPredefinedSearches.Image = CType(resources.GetObject("cmdPredefinedSearches.Image"), System.Drawing.Image)
        Me.cmdPredefinedSearches.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdPredefinedSearches.Name = "cmdPredefinedSearches"
        Me.cmdPredefinedSearches.Size = New System.Drawing.Size(28, 25)
        Me.cmdPredefinedSearches.Text = "Predefined Searches"
        Me.cmdPredefinedSearches.ToolTipText = "Predefined Searches"
        '
        'cmdPDS_ItemsInStock
        '
        Me.cmdPDS_ItemsInStock.Image = CType(resources.GetObject("cmdPDS_ItemsInStock.Image"), System.Drawing.Image)
        Me.cmdPDS_ItemsInStock.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdPDS_ItemsInStock.Name = "cmdPDS_ItemsInStock"
        Me.cmdPDS_ItemsInStock.Size = New System.Drawing.Size(151, 22)
        Me.cmdPDS_ItemsInStock.Text = "Items in Stock"
        '
        'cmdPDS_ItemsOnLoan
        '
        Me.cmdPDS_ItemsOnLoan.Image = CType(resources.GetObject("cmdPDS_ItemsOnLoan.Image"), System.Drawing.Image)
        Me.cmdPDS_ItemsOnLoan.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdPDS_ItemsOnLoan.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdPDS_ItemsOnLoan.Name = "cmdPDS_ItemsOnLoan"
        Me.cmdPDS_ItemsOnLoan.Size = New System.Drawing.Size(151, 22)
        Me.cmdPDS_ItemsOnLoan.Text = "Items On Loan"
        '
        'cmdPDS_ItemsOverdue
        '
        Me.cmdPDS_ItemsOverdue.Image = CType(resources.GetObject("cmdPDS_ItemsOverdue.Image"), System.Drawing.Image)
        Me.cmdPDS_ItemsOverdue.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdPDS_ItemsOverdue.Name = "cmdPDS_ItemsOverdue"
        Me.cmdPDS_ItemsOverdue.Size = New System.Drawing.Size(151, 22)
        Me.cmdPDS_ItemsOverdue.Text = "Items Overdue"
        '
        'cmdStopSearch
        '
        Me.cmdStopSearch.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdStopSearch.Image = CType(resources.GetObject("cmdStopSearch.Image"), System.Drawing.Image)
        Me.cmdStopSearch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdStopSearch.Name = "cmdStopSearch"
        Me.cmdStopSearch.Size = New System.Drawing.Size(23, 22)
        Me.cmdStopSearch.Text = "Stop Search"
        Me.cmdStopSearch.ToolTipText = "Stop Search (View All Records)"
        '
        'menuViewGrid
        '
        Me.menuViewGrid.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.menuViewGrid.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.FontSizeToolStripMenuItem, Me.menuGridDefaultSettings})
        Me.menuViewGrid.Image = CType(resources.GetObject("menuViewGrid.Image"), System.Drawing.Image)
        Me.menuViewGrid.ImageTransparentColor = System.Drawing.Color.Black
        Me.menuViewGrid.Name = "menuViewGrid"
        Me.menuViewGrid.Size = New System.Drawing.Size(28, 25)
        Me.menuViewGrid.Text = "Grid"
        Me.menuViewGrid.ToolTipText = "Grid Settings"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuViewInsertionDate, Me.menuViewTitle, Me.menuViewArtist, Me.menuViewCategory, Me.menuViewMediaType, Me.menuViewCatalogNumber, Me.menuViewMediaDate, Me.menuViewPieces, Me.menuViewValue, Me.menuViewIndustryRating, Me.menuViewPersonalRating, Me.menuViewLocation, Me.menuViewOnLoanTo, Me.menuViewLoanDate, Me.menuViewDueBackDate, Me.menuViewTimesBorrowed, Me.menuViewNotes})
        Me.ToolStripMenuItem1.Image = CType(resources.GetObject("ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(159, 22)
        Me.ToolStripMenuItem1.Text = "Visible Columns"
        '
        'menuViewInsertionDate
        '
        Me.menuViewInsertionDate.CheckOnClick = True
        Me.menuViewInsertionDate.Name = "menuViewInsertionDate"
        Me.menuViewInsertionDate.Size = New System.Drawing.Size(162, 22)
        Me.menuViewInsertionDate.Text = "Insertion Date"
        '
        'menuViewTitle
        '
        Me.menuViewTitle.Checked = True
        Me.menuViewTitle.CheckOnClick = True
        Me.menuViewTitle.CheckState = System.Windows.Forms.CheckState.Checked
        Me.menuViewTitle.Name = "menuViewTitle"
        Me.menuViewTitle.Size = New System.Drawing.Size(162, 22)
        Me.menuViewTitle.Text = "Title"
        '
        'menuViewArtist
        '
        Me.menuViewArtist.Checked = True
        Me.menuViewArtist.CheckOnClick = True
        Me.menuViewArtist.CheckState = System.Windows.Forms.CheckState.Checked
        Me.menuViewArtist.Name = "menuViewArtist"
        Me.menuViewArtist.Size = New System.Drawing.Size(162, 22)
        Me.menuViewArtist.Text = "Artist"
        '
        'menuViewCategory
        '
        Me.menuViewCategory.Checked = True
        Me.menuViewCategory.CheckOnClick = True
        Me.menuViewCategory.CheckState = System.Windows.Forms.CheckState.Checked
        Me.menuViewCategory.Name = "menuViewCategory"
        Me.menuViewCategory.Size = New System.Drawing.Size(162, 22)
        Me.menuViewCategory.Text = "Category"
        '
        'menuViewMediaType
        '
        Me.menuViewMediaType.Checked = True
        Me.menuViewMediaType.CheckOnClick = True
        Me.menuViewMediaType.CheckState = System.Windows.Forms.CheckState.Checked
        Me.menuViewMediaType.Name = "menuViewMediaType"
        Me.menuViewMediaType.Size = New System.Drawing.Size(162, 22)
        Me.menuViewMediaType.Text = "Media Type"
        '
        'menuViewCatalogNumber
        '
        Me.menuViewCatalogNumber.Checked = True
        Me.menuViewCatalogNumber.CheckOnClick = True
        Me.menuViewCatalogNumber.CheckState = System.Windows.Forms.CheckState.Checked
        Me.menuViewCatalogNumber.Name = "menuViewCatalogNumber"
        Me.menuViewCatalogNumber.Size = New System.Drawing.Size(162, 22)
        Me.menuViewCatalogNumber.Text = "Catalog Number"
        '
        'menuViewMediaDate
        '
        Me.menuViewMediaDate.Checked = True
        Me.menuViewMediaDate.CheckOnClick = True
        Me.menuViewMediaDate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.menuViewMediaDate.Name = "menuViewMediaDate"
        Me.menuViewMediaDate.Size = New System.Drawing.Size(162, 22)
        Me.menuViewMediaDate.Text = "Media Date"
        '
        'menuViewPieces
        '
        Me.menuViewPieces.Checked = True
        Me.menuViewPieces.CheckOnClick = True
        Me.menuViewPieces.CheckState = System.Windows.Forms.CheckState.Checked
        Me.menuViewPieces.Name = "menuViewPieces"
        Me.menuViewPieces.Size = New System.Drawing.Size(162, 22)
        Me.menuViewPieces.Text = "Pieces"
        '
        'menuViewValue
        '
        Me.menuViewValue.Checked = True
        Me.menuViewValue.CheckOnClick = True
        Me.menuViewValue.CheckState = System.Windows.Forms.CheckState.Checked
        Me.menuViewValue.Name = "menuViewValue"
        Me.menuViewValue.Size = New System.Drawing.Size(162, 22)
        Me.menuViewValue.Text = "Value"
        '
        'menuViewIndustryRating
        '
        Me.menuViewIndustryRating.Checked = True
        Me.menuViewIndustryRating.CheckOnClick = True
        Me.menuViewIndustryRating.CheckState = System.Windows.Forms.CheckState.Checked
        Me.menuViewIndustryRating.Name = "menuViewIndustryRating"
        Me.menuViewIndustryRating.Size = New System.Drawing.Size(162, 22)
        Me.menuViewIndustryRating.Text = "Industry Rating"
        '
        'menuViewPersonalRating
        '
        Me.menuViewPersonalRating.Checked = True
        Me.menuViewPersonalRating.CheckOnClick = True
        Me.menuViewPersonalRating.CheckState = System.Windows.Forms.CheckState.Checked
        Me.menuViewPersonalRating.Name = "menuViewPersonalRating"
        Me.menuViewPersonalRating.Size = New System.Drawing.Size(162, 22)
        Me.menuViewPersonalRating.Text = "Personal Rating"
        '
        'menuViewLocation
        '
        Me.menuViewLocation.Checked = True
        Me.menuViewLocation.CheckOnClick = True
        Me.menuViewLocation.CheckState = System.Windows.Forms.CheckState.Checked
        Me.menuViewLocation.Name = "menuViewLocation"
        Me.menuViewLocation.Size = New System.Drawing.Size(162, 22)
        Me.menuViewLocation.Text = "Location"
        '
        'menuViewOnLoanTo
        '
        Me.menuViewOnLoanTo.Checked = True
        Me.menuViewOnLoanTo.CheckOnClick = True
        Me.menuViewOnLoanTo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.menuViewOnLoanTo.Name = "menuViewOnLoanTo"
        Me.menuViewOnLoanTo.Size = New System.Drawing.Size(162, 22)
        Me.menuViewOnLoanTo.Text = "On Loan To"
        '
        'menuViewLoanDate
        '
        Me.menuViewLoanDate.Checked = True
        Me.menuViewLoanDate.CheckOnClick = True
        Me.menuViewLoanDate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.menuViewLoanDate.Name = "menuViewLoanDate"
        Me.menuViewLoanDate.Size = New System.Drawing.Size(162, 22)
        Me.menuViewLoanDate.Text = "Loan Date"
        '
        'menuViewDueBackDate
        '
        Me.menuViewDueBackDate.Checked = True
        Me.menuViewDueBackDate.CheckOnClick = True
        Me.menuViewDueBackDate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.menuViewDueBackDate.Name = "menuViewDueBackDate"
        Me.menuViewDueBackDate.Size = New System.Drawing.Size(162, 22)
        Me.menuViewDueBackDate.Text = "Due Back Date"
        '
        'menuViewTimesBorrowed
        '
        Me.menuViewTimesBorrowed.Checked = True
        Me.menuViewTimesBorrowed.CheckOnClick = True
        Me.menuViewTimesBorrowed.CheckState = System.Windows.Forms.CheckState.Checked
        Me.menuViewTimesBorrowed.Name = "menuViewTimesBorrowed"
        Me.menuViewTimesBorrowed.Size = New System.Drawing.Size(162, 22)
        Me.menuViewTimesBorrowed.Text = "Times Borrowed"
        '
        'menuViewNotes
        '
        Me.menuViewNotes.Checked = True
        Me.menuViewNotes.CheckOnClick = True
        Me.menuViewNotes.CheckState = System.Windows.Forms.CheckState.Checked
        Me.menuViewNotes.Name = "menuViewNotes"
        Me.menuViewNotes.Size = New System.Drawing.Size(162, 22)
        Me.menuViewNotes.Text = "Notes"
        '
        'FontSizeToolStripMenuItem
        '
        Me.FontSizeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuFontSize12, Me.menuFontSize10, Me.menuFontSize8, Me.menuFontSize7, Me.menuFontSize6})
        Me.FontSizeToolStripMenuItem.Image = CType(resources.GetObject("FontSizeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FontSizeToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.FontSizeToolStripMenuItem.Name = "FontSizeToolStripMenuItem"
        Me.FontSizeToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.FontSizeToolStripMenuItem.Text = "Font Size"
        '
        'menuFontSize12
        '
        Me.menuFontSize12.Name = "menuFontSize12"
        Me.menuFontSize12.Size = New System.Drawing.Size(128, 22)
        Me.menuFontSize12.Text = "12"
        '
        'menuFontSize10
        '
        Me.menuFontSize10.Name = "menuFontSize10"
        Me.menuFontSize10.Size = New System.Drawing.Size(128, 22)
        Me.menuFontSize10.Text = "10"
        '
        'menuFontSize8
        '
        Me.menuFontSize8.Checked = True
        Me.menuFontSize8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.menuFontSize8.Name = "menuFontSize8"
        Me.menuFontSize8.Size = New System.Drawing.Size(128, 22)
        Me.menuFontSize8.Text = "8 (default)"
        '
        'menuFontSize7
        '
        Me.menuFontSize7.Name = "menuFontSize7"
        Me.menuFontSize7.Size = New System.Drawing.Size(128, 22)
        Me.menuFontSize7.Text = "7"
        '
        'menuFontSize6
        '
        Me.menuFontSize6.Name = "menuFontSize6"
        Me.menuFontSize6.Size = New System.Drawing.Size(128, 22)
        Me.menuFontSize6.Text = "6"
        '
        'menuGridDefaultSettings
        '
        Me.menuGridDefaultSettings.Name = "menuGridDefaultSettings"
        Me.menuGridDefaultSettings.Size = New System.Drawing.Size(159, 22)
        Me.menuGridDefaultSettings.Text = "Default Settings"
        '
        'cmdSort
        '
        Me.cmdSort.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdSort.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuSortTitle, Me.menuSortTitleArtist, Me.menuSortArtist, Me.menuSortArtistTitle, Me.menuSortMediaTypeArtistTitle, Me.menuSortMediaTypeTitleArtist, Me.menuSortCategoryArtistTitle, Me.menuSortCategoryTitleArtist})
        Me.cmdSort.Image = CType(resources.GetObject("cmdSort.Image"), System.Drawing.Image)
        Me.cmdSort.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdSort.Name = "cmdSort"
        Me.cmdSort.Size = New System.Drawing.Size(28, 25)
        Me.cmdSort.Text = "Sort by"
        Me.cmdSort.ToolTipText = "Sort List"
        '
        'menuSortTitle
        '
        Me.menuSortTitle.Name = "menuSortTitle"
        Me.menuSortTitle.Size = New System.Drawing.Size(196, 22)
        Me.menuSortTitle.Text = "Title"
        '
        'menuSortTitleArtist
        '
        Me.menuSortTitleArtist.Name = "menuSortTitleArtist"
        Me.menuSortTitleArtist.Size = New System.Drawing.Size(196, 22)
        Me.menuSortTitleArtist.Text = "Title, Artist"
        '
        'menuSortArtist
        '
        Me.menuSortArtist.Name = "menuSortArtist"
        Me.menuSortArtist.Size = New System.Drawing.Size(196, 22)
        Me.menuSortArtist.Text = "Artist"
        '
        'menuSortArtistTitle
        '
        Me.menuSortArtistTitle.Name = "menuSortArtistTitle"
        Me.menuSortArtistTitle.Size = New System.Drawing.Size(196, 22)
        Me.menuSortArtistTitle.Text = "Artist, Title"
        '
        'menuSortMediaTypeArtistTitle
        '
        Me.menuSortMediaTypeArtistTitle.Name = "menuSortMediaTypeArtistTitle"
        Me.menuSortMediaTypeArtistTitle.Size = New System.Drawing.Size(196, 22)
        Me.menuSortMediaTypeArtistTitle.Text = "MediaType, Artist, Title"
        '
        'menuSortMediaTypeTitleArtist
        '
        Me.menuSortMediaTypeTitleArtist.Name = "menuSortMediaTypeTitleArtist"
        Me.menuSortMediaTypeTitleArtist.Size = New System.Drawing.Size(196, 22)
        Me.menuSortMediaTypeTitleArtist.Text = "MediaType, Title, Artist"
        '
        'menuSortCategoryArtistTitle
        '
        Me.menuSortCategoryArtistTitle.Name = "menuSortCategoryArtistTitle"
        Me.menuSortCategoryArtistTitle.Size = New System.Drawing.Size(196, 22)
        Me.menuSortCategoryArtistTitle.Text = "Category, Artist, Title"
        '
        'menuSortCategoryTitleArtist
        '
        Me.menuSortCategoryTitleArtist.Name = "menuSortCategoryTitleArtist"
        Me.menuSortCategoryTitleArtist.Size = New System.Drawing.Size(196, 22)
        Me.menuSortCategoryTitleArtist.Text = "Category, Title, Artist"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.ForeColor = System.Drawing.Color.Gray
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(32, 22)
        Me.ToolStripLabel4.Text = "View"
        '
        'cmdViewGrid
        '
        Me.cmdViewGrid.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdViewGrid.Image = CType(resources.GetObject("cmdViewGrid.Image"), System.Drawing.Image)
        Me.cmdViewGrid.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdViewGrid.Name = "cmdViewGrid"
        Me.cmdViewGrid.Size = New System.Drawing.Size(23, 22)
        Me.cmdViewGrid.Text = "View Grid"
        Me.cmdViewGrid.ToolTipText = "View Grid Only"
        '
        'cmdViewRecord
        '
        Me.cmdViewRecord.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdViewRecord.Image = CType(resources.GetObject("cmdViewRecord.Image"), System.Drawing.Image)
        Me.cmdViewRecord.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdViewRecord.Name = "cmdViewRecord"
        Me.cmdViewRecord.Size = New System.Drawing.Size(23, 22)
        Me.cmdViewRecord.Text = "View Record"
        '
        'cmdMediaAndCategories
        '
        Me.cmdMediaAndCategories.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdMediaAndCategories.Image = CType(resources.GetObject("cmdMediaAndCategories.Image"), System.Drawing.Image)
        Me.cmdMediaAndCategories.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdMediaAndCategories.Name = "cmdMediaAndCategories"
        Me.cmdMediaAndCategories.Size = New System.Drawing.Size(23, 22)
        Me.cmdMediaAndCategories.Text = "Media Types / Categories"
        '
        'cmdPeople
        '
        Me.cmdPeople.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdPeople.Image = CType(resources.GetObject("cmdPeople.Image"), System.Drawing.Image)
        Me.cmdPeople.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdPeople.Name = "cmdPeople"
        Me.cmdPeople.Size = New System.Drawing.Size(23, 22)
        Me.cmdPeople.Text = "Borrowers"
        Me.cmdPeople.ToolTipText = "Borrower Database"
        '
        'cmdLoanReturn
        '
        Me.cmdLoanReturn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdLoanReturn.Image = CType(resources.GetObject("cmdLoanReturn.Image"), System.Drawing.Image)
        Me.cmdLoanReturn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdLoanReturn.Name = "cmdLoanReturn"
        Me.cmdLoanReturn.Size = New System.Drawing.Size(23, 22)
        Me.cmdLoanReturn.Text = "Loan / Return Transactions"
        '
        'cmdReports
        '
        Me.cmdReports.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdReports.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdReportInventoryByMediaType, Me.cmdReportInventoryByCategory, Me.cmdReportInventoryByLocation})
        Me.cmdReports.Image = CType(resources.GetObject("cmdReports.Image"), System.Drawing.Image)
        Me.cmdReports.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdReports.Name = "cmdReports"
        Me.cmdReports.Size = New System.Drawing.Size(28, 25)
        Me.cmdReports.Text = "Reports"
        Me.cmdReports.ToolTipText = "Reports"
        '
        'cmdReportInventoryByMediaType
        '
        Me.cmdReportInventoryByMediaType.Image = CType(resources.GetObject("cmdReportInventoryByMediaType.Image"), System.Drawing.Image)
        Me.cmdReportInventoryByMediaType.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdReportInventoryByMediaType.Name = "cmdReportInventoryByMediaType"
        Me.cmdReportInventoryByMediaType.Size = New System.Drawing.Size(205, 22)
        Me.cmdReportInventoryByMediaType.Text = "Inventory by Media Type"
        '
        'cmdReportInventoryByCategory
        '
        Me.cmdReportInventoryByCategory.Image = CType(resources.GetObject("cmdReportInventoryByCategory.Image"), System.Drawing.Image)
        Me.cmdReportInventoryByCategory.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdReportInventoryByCategory.Name = "cmdReportInventoryByCategory"
        Me.cmdReportInventoryByCategory.Size = New System.Drawing.Size(205, 22)
        Me.cmdReportInventoryByCategory.Text = "Inventory by Category"
        '
        'cmdReportInventoryByLocation
        '
        Me.cmdReportInventoryByLocation.Image = CType(resources.GetObject("cmdReportInventoryByLocation.Image"), System.Drawing.Image)
        Me.cmdReportInventoryByLocation.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdReportInventoryByLocation.Name = "cmdReportInventoryByLocation"
        Me.cmdReportInventoryByLocation.Size = New System.Drawing.Size(205, 22)
        Me.cmdReportInventoryByLocation.Text = "Inventory by Location"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.ForeColor = System.Drawing.Color.Gray
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(29, 22)
        Me.ToolStripLabel5.Text = "App"
        '
        'cmdConfig
        '
        Me.cmdConfig.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdConfig.Image = CType(resources.GetObject("cmdConfig.Image"), System.Drawing.Image)
        Me.cmdConfig.ImageTransparentColor = System.Drawing.Color.Black
        Me.cmdConfig.Name = "cmdConfig"
        Me.cmdConfig.Size = New System.Drawing.Size(23, 22)
        Me.cmdConfig.Text = "Options"
        Me.cmdConfig.ToolTipText = "Program Settings"
        '
        'cmdHelp
        '
        Me.cmdHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdHelp.Image = CType(resources.GetObject("cmdHelp.Image"), System.Drawing.Image)
        Me.cmdHelp.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(23, 22)
        Me.cmdHelp.Text = "Help"
        '
        'cmdAbout
        '
        Me.cmdAbout.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdAbout.Image = CType(resources.GetObject("cmdAbout.Image"), System.Drawing.Image)
        Me.cmdAbout.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdAbout.Name = "cmdAbout"
        Me.cmdAbout.Size = New System.Drawing.Size(23, 22)
        Me.cmdAbout.Text = "About"
        Me.cmdAbout.ToolTipText = "About"
        '
        'cmdActivate
        '
        Me.cmdActivate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdActivate.Image = CType(resources.GetObject("cmdActivate.Image"), System.Drawing.Image)
        Me.cmdActivate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdActivate.Name = "cmdActivate"
        Me.cmdActivate.Size = New System.Drawing.Size(23, 22)
        Me.cmdActivate.Text = "Activate"
        Me.cmdActivate.ToolTipText = "Activate / License User"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.slblSelected, Me.slblListed, Me.slblTotal, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel2, Me.slblLibraryName, Me.ToolStripStatusLabel6, Me.ToolStripStatusLabel4, Me.slblLoggedInAs, Me.ToolStripStatusLabel5, Me.ToolStripStatusLabel7, Me.slblDBversion})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 440)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.ManagerRenderMode
        Me.StatusStrip1.Size = New System.Drawing.Size(734, 24)
        Me.StatusStrip1.TabIndex = 1
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.Color.Gray
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(49, 19)
        Me.ToolStripStatusLabel1.Text = "Records"
        '
        'slblSelected
        '
        Me.slblSelected.BorderSides = CType((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.slblSelected.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.slblSelected.Name = "slblSelected"
        Me.slblSelected.Size = New System.Drawing.Size(55, 19)
        Me.slblSelected.Text = "Selected"
        '
        'slblListed
        '
        Me.slblListed.BorderSides = CType((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.slblListed.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.slblListed.Name = "slblListed"
        Me.slblListed.Size = New System.Drawing.Size(42, 19)
        Me.slblListed.Text = "Listed"
        '
        'slblTotal
        '
        Me.slblTotal.BorderSides = CType((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.slblTotal.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.slblTotal.Name = "slblTotal"
        Me.slblTotal.Size = New System.Drawing.Size(38, 19)
        Me.slblTotal.Text = "Total"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.ForeColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(42, 19)
        Me.ToolStripStatusLabel3.Text = "XXXXX"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.ForeColor = System.Drawing.Color.Gray
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(43, 19)
        Me.ToolStripStatusLabel2.Text = "Library"
        '
        'slblLibraryName
        '
        Me.slblLibraryName.Name = "slblLibraryName"
        Me.slblLibraryName.Size = New System.Drawing.Size(57, 19)
        Me.slblLibraryName.Text = "----------"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.ForeColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(42, 19)
        Me.ToolStripStatusLabel6.Text = "XXXXX"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.ForeColor = System.Drawing.Color.Gray
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(60, 19)
        Me.ToolStripStatusLabel4.Text = "Logged in"
        '
        'slblLoggedInAs
        '
        Me.slblLoggedInAs.Name = "slblLoggedInAs"
        Me.slblLoggedInAs.Size = New System.Drawing.Size(80, 19)
        Me.slblLoggedInAs.Text = "Administrator"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.ForeColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(42, 19)
        Me.ToolStripStatusLabel5.Text = "XXXXX"
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.ForeColor = System.Drawing.Color.Gray
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(63, 19)
        Me.ToolStripStatusLabel7.Text = "DB version"
        '
        'slblDBversion
        '
        Me.slblDBversion.Name = "slblDBversion"
        Me.slblDBversion.Size = New System.Drawing.Size(17, 19)
        Me.slblDBversion.Text = "--"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 25)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.ugTitles)
        Me.SplitContainer1.Panel1MinSize = 100
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.ToolStrip2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtMainID)
        Me.SplitContainer1.Panel2.Controls.Add(Me.cbMediaType)
        Me.SplitContainer1.Panel2.Controls.Add(Me.cbCategory)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtCatalogNumber)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtArtist)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtTitle)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label5)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TabControl1)
        Me.SplitContainer1.Panel2MinSize = 100
        Me.SplitContainer1.Size = New System.Drawing.Size(734, 415)
        Me.SplitContainer1.SplitterDistance = 340
        Me.SplitContainer1.TabIndex = 2
        '
        'ugTitles
        '
        Me.ugTitles.ContextMenuStrip = Me.cmTitles
        Me.ugTitles.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance12.BackColor = System.Drawing.Color.White
        Appearance12.BorderColor = System.Drawing.Color.Transparent
        Appearance12.ForeColor = System.Drawing.Color.Black
        Me.ugTitles.DisplayLayout.Appearance = Appearance12
        UltraGridColumn14.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn14.Header.VisiblePosition = 0
        UltraGridColumn14.Hidden = True
        UltraGridColumn17.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn17.Header.VisiblePosition = 1
        UltraGridColumn17.MinWidth = 8
        UltraGridColumn18.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn18.Header.VisiblePosition = 2
        UltraGridColumn18.MinWidth = 8
        UltraGridColumn19.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn19.Header.VisiblePosition = 3
        UltraGridColumn20.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn20.Header.VisiblePosition = 4
        UltraGridColumn21.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn21.Header.VisiblePosition = 5
        UltraGridColumn22.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn22.Header.VisiblePosition = 6
        UltraGridColumn23.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn23.Header.VisiblePosition = 7
        UltraGridColumn24.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn24.Header.VisiblePosition = 8
        UltraGridColumn1.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn1.Header.VisiblePosition = 9
        UltraGridColumn2.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn2.Header.VisiblePosition = 10
        UltraGridColumn3.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn3.Header.VisiblePosition = 11
        UltraGridColumn4.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn4.Header.VisiblePosition = 12
        UltraGridColumn5.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn5.Header.VisiblePosition = 13
        UltraGridColumn6.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn6.Header.VisiblePosition = 14
        UltraGridColumn7.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn7.Header.VisiblePosition = 15
        UltraGridColumn8.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn8.Header.VisiblePosition = 16
        UltraGridColumn9.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn9.Header.VisiblePosition = 17
        UltraGridColumn9.Hidden = True
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn14, UltraGridColumn17, UltraGridColumn18, UltraGridColumn19, UltraGridColumn20, UltraGridColumn21, UltraGridColumn22, UltraGridColumn23, UltraGridColumn24, UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9})
        Me.ugTitles.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ugTitles.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ugTitles.DisplayLayout.MaxBandDepth = 1
        Me.ugTitles.DisplayLayout.MaxColScrollRegions = 1
        Me.ugTitles.DisplayLayout.MaxRowScrollRegions = 1
        Me.ugTitles.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.ugTitles.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugTitles.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugTitles.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance13.BackColor = System.Drawing.Color.Transparent
        Me.ugTitles.DisplayLayout.Override.CardAreaAppearance = Appearance13
        Me.ugTitles.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ugTitles.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance14.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(214, Byte), Integer))
        Appearance14.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14.FontData.BoldAsString = "True"
        Appearance14.FontData.Name = "Arial"
        Appearance14.FontData.SizeInPoints = 8.0!
        Appearance14.ForeColor = System.Drawing.Color.White
        Appearance14.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.ugTitles.DisplayLayout.Override.HeaderAppearance = Appearance14
        Me.ugTitles.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance15.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ugTitles.DisplayLayout.Override.RowAlternateAppearance = Appearance15
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(214, Byte), Integer))
        Appearance16.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ugTitles.DisplayLayout.Override.RowSelectorAppearance = Appearance16
        Me.ugTitles.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugTitles.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance17.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance17.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.ForeColor = System.Drawing.Color.Black
        Me.ugTitles.DisplayLayout.Override.SelectedRowAppearance = Appearance17
        Me.ugTitles.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugTitles.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugTitles.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.ExtendedAutoDrag
        Me.ugTitles.DisplayLayout.PriorityScrolling = True
        Me.ugTitles.DisplayLayout.RowConnectorColor = System.Drawing.Color.Transparent
        Me.ugTitles.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.None
        Me.ugTitles.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugTitles.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugTitles.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.ugTitles.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.ugTitles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ugTitles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ugTitles.Location = New System.Drawing.Point(0, 0)
        Me.ugTitles.Margin = New System.Windows.Forms.Padding(0)
        Me.ugTitles.Name = "ugTitles"
        Me.ugTitles.Size = New System.Drawing.Size(340, 415)
        Me.ugTitles.TabIndex = 4
        '
        'cmTitles
        '
        Me.cmTitles.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmLoan, Me.cmReturn, Me.ToolStripSeparator6, Me.cmChangeFieldData, Me.ToolStripSeparator3, Me.cmPrintList, Me.cmPrintLabels, Me.ToolStripSeparator2, Me.cmDelete, Me.ToolStripSeparator1, Me.cmSelectAll})
        Me.cmTitles.Name = "cmTitles"
        Me.cmTitles.Size = New System.Drawing.Size(258, 182)
        '
        'cmLoan
        '
        Me.cmLoan.Image = CType(resources.GetObject("cmLoan.Image"), System.Drawing.Image)
        Me.cmLoan.Name = "cmLoan"
        Me.cmLoan.Size = New System.Drawing.Size(257, 22)
        Me.cmLoan.Text = "Loan Selected Item(s)"
        '
        'cmReturn
        '
        Me.cmReturn.Image = CType(resources.GetObject("cmReturn.Image"), System.Drawing.Image)
        Me.cmReturn.Name = "cmReturn"
        Me.cmReturn.Size = New System.Drawing.Size(257, 22)
        Me.cmReturn.Text = "Return Selected Item(s)"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(254, 6)
        '
        'cmChangeFieldData
        '
        Me.cmChangeFieldData.Image = CType(resources.GetObject("cmChangeFieldData.Image"), System.Drawing.Image)
        Me.cmChangeFieldData.Name = "cmChangeFieldData"
        Me.cmChangeFieldData.Size = New System.Drawing.Size(257, 22)
        Me.cmChangeFieldData.Text = "Change Values for Selected Item(s)"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(254, 6)
        '
        'cmPrintList
        '
        Me.cmPrintList.Image = CType(resources.GetObject("cmPrintList.Image"), System.Drawing.Image)
        Me.cmPrintList.Name = "cmPrintList"
        Me.cmPrintList.Size = New System.Drawing.Size(257, 22)
        Me.cmPrintList.Text = "Print List of Selected Item(s)"
        '
        'cmPrintLabels
        '
        Me.cmPrintLabels.Image = CType(resources.GetObject("cmPrintLabels.Image"), System.Drawing.Image)
        Me.cmPrintLabels.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmPrintLabels.Name = "cmPrintLabels"
        Me.cmPrintLabels.Size = New System.Drawing.Size(257, 22)
        Me.cmPrintLabels.Text = "Print Labels for Selected Item(s)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(254, 6)
        '
        'cmDelete
        '
        Me.cmDelete.Image = CType(resources.GetObject("cmDelete.Image"), System.Drawing.Image)
        Me.cmDelete.Name = "cmDelete"
        Me.cmDelete.Size = New System.Drawing.Size(257, 22)
        Me.cmDelete.Text = "Delete Selected Item(s)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(254, 6)
        '
        'cmSelectAll
        '
        Me.cmSelectAll.Image = CType(resources.GetObject("cmSelectAll.Image"), System.Drawing.Image)
        Me.cmSelectAll.Name = "cmSelectAll"
        Me.cmSelectAll.Size = New System.Drawing.Size(257, 22)
        Me.cmSelectAll.Text = "Select All"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel3, Me.cmdAddRecord, Me.cmdDeleteRecord, Me.cmdSaveRecord})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(390, 25)
        Me.ToolStrip2.TabIndex = 12
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.ForeColor = System.Drawing.Color.Gray
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(44, 22)
        Me.ToolStripLabel3.Text = "Record"
        '
        'cmdAddRecord
        '
        Me.cmdAddRecord.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdAddRecord.Image = CType(resources.GetObject("cmdAddRecord.Image"), System.Drawing.Image)
        Me.cmdAddRecord.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdAddRecord.Name = "cmdAddRecord"
        Me.cmdAddRecord.Size = New System.Drawing.Size(23, 22)
        Me.cmdAddRecord.Text = "Add"
        Me.cmdAddRecord.ToolTipText = "Add Record(s)"
        '
        'cmdDeleteRecord
        '
        Me.cmdDeleteRecord.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdDeleteRecord.Image = CType(resources.GetObject("cmdDeleteRecord.Image"), System.Drawing.Image)
        Me.cmdDeleteRecord.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdDeleteRecord.Name = "cmdDeleteRecord"
        Me.cmdDeleteRecord.Size = New System.Drawing.Size(23, 22)
        Me.cmdDeleteRecord.Text = "Delete"
        Me.cmdDeleteRecord.ToolTipText = "Delete Current Record"
        '
        'cmdSaveRecord
        '
        Me.cmdSaveRecord.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdSaveRecord.Image = CType(resources.GetObject("cmdSaveRecord.Image"), System.Drawing.Image)
        Me.cmdSaveRecord.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdSaveRecord.Name = "cmdSaveRecord"
        Me.cmdSaveRecord.Size = New System.Drawing.Size(23, 22)
        Me.cmdSaveRecord.Text = "Save "
        Me.cmdSaveRecord.ToolTipText = "Save Changes to Current Record"
        '
        'txtMainID
        '
        Me.txtMainID.Location = New System.Drawing.Point(231, 146)
        Me.txtMainID.Name = "txtMainID"
        Me.txtMainID.Size = New System.Drawing.Size(70, 20)
        Me.txtMainID.TabIndex = 11
        Me.txtMainID.Text = "MainID"
        Me.txtMainID.Visible = False
        '
        'cbMediaType
        '
        Me.cbMediaType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbMediaType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMediaType.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbMediaType.FormattingEnabled = True
        Me.cbMediaType.Location = New System.Drawing.Point(73, 107)
        Me.cbMediaType.Name = "cbMediaType"
        Me.cbMediaType.Size = New System.Drawing.Size(305, 21)
        Me.cbMediaType.Sorted = True
        Me.cbMediaType.TabIndex = 3
        '
        'cbCategory
        '
        Me.cbCategory.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCategory.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbCategory.FormattingEnabled = True
        Me.cbCategory.Location = New System.Drawing.Point(60, 80)
        Me.cbCategory.Name = "cbCategory"
        Me.cbCategory.Size = New System.Drawing.Size(318, 21)
        Me.cbCategory.Sorted = True
        Me.cbCategory.TabIndex = 2
        '
        'txtCatalogNumber
        '
        Me.txtCatalogNumber.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCatalogNumber.Location = New System.Drawing.Point(60, 134)
        Me.txtCatalogNumber.Name = "txtCatalogNumber"
        Me.txtCatalogNumber.Size = New System.Drawing.Size(318, 20)
        Me.txtCatalogNumber.TabIndex = 4
        '
        'txtArtist
        '
        Me.txtArtist.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtArtist.Location = New System.Drawing.Point(51, 54)
        Me.txtArtist.Name = "txtArtist"
        Me.txtArtist.Size = New System.Drawing.Size(327, 20)
        Me.txtArtist.TabIndex = 1
        '
        'txtTitle
        '
        Me.txtTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTitle.Location = New System.Drawing.Point(37, 28)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(341, 20)
        Me.txtTitle.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(4, 137)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Catalog #"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(4, 110)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Media Type"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(4, 83)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Category"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(4, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Artist(s)"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(27, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Title"
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.tpNotes)
        Me.TabControl1.Controls.Add(Me.tpDetails)
        Me.TabControl1.Controls.Add(Me.tpLoanStatus)
        Me.TabControl1.Controls.Add(Me.tpLoanHistory)
        Me.TabControl1.HotTrack = True
        Me.TabControl1.Location = New System.Drawing.Point(3, 160)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(384, 252)
        Me.TabControl1.TabIndex = 6
        '
        'tpNotes
        '
        Me.tpNotes.Controls.Add(Me.txtNotes)
        Me.tpNotes.Location = New System.Drawing.Point(4, 22)
        Me.tpNotes.Name = "tpNotes"
        Me.tpNotes.Padding = New System.Windows.Forms.Padding(3)
        Me.tpNotes.Size = New System.Drawing.Size(376, 226)
        Me.tpNotes.TabIndex = 0
        Me.tpNotes.Text = "Notes"
        Me.tpNotes.UseVisualStyleBackColor = True
        '
        'txtNotes
        '
        Me.txtNotes.AcceptsReturn = True
        Me.txtNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNotes.Location = New System.Drawing.Point(6, 6)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNotes.Size = New System.Drawing.Size(363, 204)
        Me.txtNotes.TabIndex = 0
        '
        'tpDetails
        '
        Me.tpDetails.Controls.Add(Me.txtLocation)
        Me.tpDetails.Controls.Add(Me.txtValue)
        Me.tpDetails.Controls.Add(Me.txtPieces)
        Me.tpDetails.Controls.Add(Me.cbPersonalRating)
        Me.tpDetails.Controls.Add(Me.cbIndustryRating)
        Me.tpDetails.Controls.Add(Me.Label11)
        Me.tpDetails.Controls.Add(Me.dtpMediaDate)
        Me.tpDetails.Controls.Add(Me.Label10)
        Me.tpDetails.Controls.Add(Me.Label9)
        Me.tpDetails.Controls.Add(Me.Label8)
        Me.tpDetails.Controls.Add(Me.Label7)
        Me.tpDetails.Controls.Add(Me.Label6)
        Me.tpDetails.Location = New System.Drawing.Point(4, 22)
        Me.tpDetails.Name = "tpDetails"
        Me.tpDetails.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDetails.Size = New System.Drawing.Size(376, 226)
        Me.tpDetails.TabIndex = 1
        Me.tpDetails.Text = "Details"
        Me.tpDetails.UseVisualStyleBackColor = True
        '
        'txtLocation
        '
        Me.txtLocation.Location = New System.Drawing.Point(74, 90)
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.Size = New System.Drawing.Size(100, 20)
        Me.txtLocation.TabIndex = 3
        '
        'txtValue
        '
        Me.txtValue.Location = New System.Drawing.Point(74, 64)
        Me.txtValue.Name = "txtValue"
        Me.txtValue.Size = New System.Drawing.Size(100, 20)
        Me.txtValue.TabIndex = 2
        '
        'txtPieces
        '
        Me.txtPieces.Location = New System.Drawing.Point(74, 38)
        Me.txtPieces.Name = "txtPieces"
        Me.txtPieces.Size = New System.Drawing.Size(100, 20)
        Me.txtPieces.TabIndex = 1
        '
        'cbPersonalRating
        '
        Me.cbPersonalRating.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPersonalRating.FormattingEnabled = True
        Me.cbPersonalRating.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cbPersonalRating.Location = New System.Drawing.Point(90, 143)
        Me.cbPersonalRating.Name = "cbPersonalRating"
        Me.cbPersonalRating.Size = New System.Drawing.Size(51, 21)
        Me.cbPersonalRating.TabIndex = 5
        '
        'cbIndustryRating
        '
        Me.cbIndustryRating.FormattingEnabled = True
        Me.cbIndustryRating.Items.AddRange(New Object() {"AO", "E", "E 10+", "EC", "G", "M", "NC-17", "PG", "PG-13", "R", "RP", "T", "TV-14", "TV-G", "TV-MA", "TV-PG", "TV-Y", "TV-Y7", "X", "XXX"})
        Me.cbIndustryRating.Location = New System.Drawing.Point(90, 116)
        Me.cbIndustryRating.Name = "cbIndustryRating"
        Me.cbIndustryRating.Size = New System.Drawing.Size(86, 21)
        Me.cbIndustryRating.Sorted = True
        Me.cbIndustryRating.TabIndex = 4
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 146)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(82, 13)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "Personal Rating"
        '
        'dtpMediaDate
        '
        Me.dtpMediaDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpMediaDate.Location = New System.Drawing.Point(74, 12)
        Me.dtpMediaDate.MinDate = New Date(1800, 1, 1, 0, 0, 0, 0)
        Me.dtpMediaDate.Name = "dtpMediaDate"
        Me.dtpMediaDate.Size = New System.Drawing.Size(102, 20)
        Me.dtpMediaDate.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 119)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(78, 13)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "Industry Rating"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 93)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(48, 13)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "Location"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 67)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(34, 13)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Value"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 41)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 13)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Pieces"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(62, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Media Date"
        '
        'tpLoanStatus
        '
        Me.tpLoanStatus.Controls.Add(Me.txtTimesBorrowed)
        Me.tpLoanStatus.Controls.Add(Me.txtLoanDate)
        Me.tpLoanStatus.Controls.Add(Me.txtOnLoanTo)
        Me.tpLoanStatus.Controls.Add(Me.dtpDueBackDate)
        Me.tpLoanStatus.Controls.Add(Me.Label12)
        Me.tpLoanStatus.Controls.Add(Me.Label13)
        Me.tpLoanStatus.Controls.Add(Me.Label14)
        Me.tpLoanStatus.Controls.Add(Me.Label15)
        Me.tpLoanStatus.Location = New System.Drawing.Point(4, 22)
        Me.tpLoanStatus.Name = "tpLoanStatus"
        Me.tpLoanStatus.Padding = New System.Windows.Forms.Padding(3)
        Me.tpLoanStatus.Size = New System.Drawing.Size(376, 226)
        Me.tpLoanStatus.TabIndex = 2
        Me.tpLoanStatus.Text = "Loan Status"
        Me.tpLoanStatus.UseVisualStyleBackColor = True
        '
        'txtTimesBorrowed
        '
        Me.txtTimesBorrowed.Enabled = False
        Me.txtTimesBorrowed.Location = New System.Drawing.Point(97, 89)
        Me.txtTimesBorrowed.Name = "txtTimesBorrowed"
        Me.txtTimesBorrowed.Size = New System.Drawing.Size(53, 20)
        Me.txtTimesBorrowed.TabIndex = 3
        '
        'txtLoanDate
        '
        Me.txtLoanDate.Enabled = False
        Me.txtLoanDate.Location = New System.Drawing.Point(76, 32)
        Me.txtLoanDate.Name = "txtLoanDate"
        Me.txtLoanDate.Size = New System.Drawing.Size(127, 20)
        Me.txtLoanDate.TabIndex = 1
        '
        'txtOnLoanTo
        '
        Me.txtOnLoanTo.Enabled = False
        Me.txtOnLoanTo.Location = New System.Drawing.Point(76, 6)
        Me.txtOnLoanTo.Name = "txtOnLoanTo"
        Me.txtOnLoanTo.Size = New System.Drawing.Size(127, 20)
        Me.txtOnLoanTo.TabIndex = 0
        '
        'dtpDueBackDate
        '
        Me.dtpDueBackDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDueBackDate.Location = New System.Drawing.Point(76, 59)
        Me.dtpDueBackDate.MinDate = New Date(1800, 1, 1, 0, 0, 0, 0)
        Me.dtpDueBackDate.Name = "dtpDueBackDate"
        Me.dtpDueBackDate.Size = New System.Drawing.Size(102, 20)
        Me.dtpDueBackDate.TabIndex = 2
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(8, 92)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(83, 13)
        Me.Label12.TabIndex = 15
        Me.Label12.Text = "Times Borrowed"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(8, 35)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(60, 13)
        Me.Label13.TabIndex = 14
        Me.Label13.Text = "Loaned On"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(8, 9)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(64, 13)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "On Loan To"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(8, 65)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(55, 13)
        Me.Label15.TabIndex = 12
        Me.Label15.Text = "Due Back"
        '
        'tpLoanHistory
        '
        Me.tpLoanHistory.Controls.Add(Me.ugLoanHistory)
        Me.tpLoanHistory.Location = New System.Drawing.Point(4, 22)
        Me.tpLoanHistory.Name = "tpLoanHistory"
        Me.tpLoanHistory.Size = New System.Drawing.Size(376, 226)
        Me.tpLoanHistory.TabIndex = 3
        Me.tpLoanHistory.Text = "Loan History"
        Me.tpLoanHistory.UseVisualStyleBackColor = True
        '
        'ugLoanHistory
        '
        Me.ugLoanHistory.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance18.BackColor = System.Drawing.Color.White
        Appearance18.BorderColor = System.Drawing.Color.Transparent
        Appearance18.ForeColor = System.Drawing.Color.Black
        Me.ugLoanHistory.DisplayLayout.Appearance = Appearance18
        Me.ugLoanHistory.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn10.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn10.Header.VisiblePosition = 0
        UltraGridColumn10.Hidden = True
        UltraGridColumn10.Width = 75
        UltraGridColumn11.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn11.Header.VisiblePosition = 1
        UltraGridColumn11.Width = 116
        UltraGridColumn12.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn12.Header.VisiblePosition = 4
        UltraGridColumn12.Hidden = True
        UltraGridColumn13.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn13.Header.VisiblePosition = 2
        UltraGridColumn13.Width = 119
        UltraGridColumn15.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn15.Header.VisiblePosition = 3
        UltraGridColumn15.Width = 124
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn10, UltraGridColumn11, UltraGridColumn12, UltraGridColumn13, UltraGridColumn15})
        Me.ugLoanHistory.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.ugLoanHistory.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ugLoanHistory.DisplayLayout.MaxBandDepth = 1
        Me.ugLoanHistory.DisplayLayout.MaxColScrollRegions = 1
        Me.ugLoanHistory.DisplayLayout.MaxRowScrollRegions = 1
        Me.ugLoanHistory.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.ugLoanHistory.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugLoanHistory.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugLoanHistory.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance19.BackColor = System.Drawing.Color.Transparent
        Me.ugLoanHistory.DisplayLayout.Override.CardAreaAppearance = Appearance19
        Me.ugLoanHistory.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ugLoanHistory.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance20.BackColor = System.Drawing.Color.Silver
        Appearance20.BackColor2 = System.Drawing.Color.Gray
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance20.FontData.BoldAsString = "True"
        Appearance20.FontData.Name = "Arial"
        Appearance20.FontData.SizeInPoints = 8.0!
        Appearance20.ForeColor = System.Drawing.Color.White
        Appearance20.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.ugLoanHistory.DisplayLayout.Override.HeaderAppearance = Appearance20
        Me.ugLoanHistory.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance21.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ugLoanHistory.DisplayLayout.Override.RowAlternateAppearance = Appearance21
        Appearance22.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(214, Byte), Integer))
        Appearance22.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ugLoanHistory.DisplayLayout.Override.RowSelectorAppearance = Appearance22
        Me.ugLoanHistory.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugLoanHistory.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance3.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.ForeColor = System.Drawing.Color.Black
        Me.ugLoanHistory.DisplayLayout.Override.SelectedRowAppearance = Appearance3
        Me.ugLoanHistory.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugLoanHistory.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugLoanHistory.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugLoanHistory.DisplayLayout.RowConnectorColor = System.Drawing.Color.Transparent
        Me.ugLoanHistory.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.None
        Me.ugLoanHistory.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugLoanHistory.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugLoanHistory.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.ugLoanHistory.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.ugLoanHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ugLoanHistory.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ugLoanHistory.Location = New System.Drawing.Point(0, 0)
        Me.ugLoanHistory.Margin = New System.Windows.Forms.Padding(1)
        Me.ugLoanHistory.Name = "ugLoanHistory"
        Me.ugLoanHistory.Size = New System.Drawing.Size(376, 226)
        Me.ugLoanHistory.TabIndex = 3
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "AML Files|*.aml"
        Me.OpenFileDialog1.Title = "Open Library"
        '
        'panelProgress
        '
        Me.panelProgress.BackColor = System.Drawing.Color.White
        Me.panelProgress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelProgress.Controls.Add(Me.UltraLabel1)
        Me.panelProgress.Controls.Add(Me.lblDetail)
        Me.panelProgress.Controls.Add(Me.lblMessage)
        Me.panelProgress.Controls.Add(Me.cmdCancelProgress)
        Me.panelProgress.Controls.Add(Me.ProgressBar1)
        Me.panelProgress.Location = New System.Drawing.Point(2, 237)
        Me.panelProgress.Name = "panelProgress"
        Me.panelProgress.Size = New System.Drawing.Size(365, 151)
        Me.panelProgress.TabIndex = 65
        Me.panelProgress.Visible = False
        '
        'UltraLabel1
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(205, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(159, Byte), Integer))
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.ForeColor = System.Drawing.Color.White
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance1
        Me.UltraLabel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(364, 23)
        Me.UltraLabel1.TabIndex = 8
        Me.UltraLabel1.Text = " Working..."
        '
        'lblDetail
        '
        Me.lblDetail.Location = New System.Drawing.Point(13, 50)
        Me.lblDetail.Name = "lblDetail"
        Me.lblDetail.Size = New System.Drawing.Size(337, 33)
        Me.lblDetail.TabIndex = 7
        '
        'lblMessage
        '
        Me.lblMessage.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessage.Location = New System.Drawing.Point(13, 26)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(337, 24)
        Me.lblMessage.TabIndex = 6
        Me.lblMessage.Text = "lblMessage"
        Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmdCancelProgress
        '
        Me.cmdCancelProgress.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdCancelProgress.Location = New System.Drawing.Point(132, 113)
        Me.cmdCancelProgress.Name = "cmdCancelProgress"
        Me.cmdCancelProgress.Size = New System.Drawing.Size(98, 24)
        Me.cmdCancelProgress.TabIndex = 5
        Me.cmdCancelProgress.Text = "&Cancel"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(13, 86)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(337, 21)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.TabIndex = 4
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.Filter = "ASCII Files|*.txt;*.csv"
        Me.OpenFileDialog2.Title = "Import ASCII / CSV"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(734, 464)
        Me.Controls.Add(Me.panelProgress)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(750, 430)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Absolute Media Library"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.ugTitles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmTitles.ResumeLayout(False)
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.tpNotes.ResumeLayout(False)
        Me.tpNotes.PerformLayout()
        Me.tpDetails.ResumeLayout(False)
        Me.tpDetails.PerformLayout()
        Me.tpLoanStatus.ResumeLayout(False)
        Me.tpLoanStatus.PerformLayout()
        Me.tpLoanHistory.ResumeLayout(False)
        CType(Me.ugLoanHistory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelProgress.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
