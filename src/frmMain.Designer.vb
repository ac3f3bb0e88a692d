<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdHelp As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdAbout As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdActivate As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdConfig As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpNotes As System.Windows.Forms.TabPage
    Friend WithEvents tpDetails As System.Windows.Forms.TabPage
    Friend WithEvents tpLoanStatus As System.Windows.Forms.TabPage
    Friend WithEvents cmdSearch As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbMediaType As System.Windows.Forms.ComboBox
    Friend WithEvents cbCategory As System.Windows.Forms.ComboBox
    Friend WithEvents txtCatalogNumber As System.Windows.Forms.TextBox
    Friend WithEvents txtArtist As System.Windows.Forms.TextBox
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents dtpMediaDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtValue As System.Windows.Forms.TextBox
    Friend WithEvents txtPieces As System.Windows.Forms.TextBox
    Friend WithEvents cbPersonalRating As System.Windows.Forms.ComboBox
    Friend WithEvents cbIndustryRating As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtLocation As System.Windows.Forms.TextBox
    Friend WithEvents cmdPeople As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdStopSearch As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents txtTimesBorrowed As System.Windows.Forms.TextBox
    Friend WithEvents txtLoanDate As System.Windows.Forms.TextBox
    Friend WithEvents txtOnLoanTo As System.Windows.Forms.TextBox
    Friend WithEvents dtpDueBackDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents cmdViewGrid As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdViewRecord As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents slblSelected As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents slblListed As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents slblTotal As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents cmdMediaAndCategories As System.Windows.Forms.ToolStripButton
    Friend WithEvents panelProgress As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblDetail As System.Windows.Forms.Label
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents cmdCancelProgress As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents txtMainID As System.Windows.Forms.TextBox
    Friend WithEvents cmdReports As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdPredefinedSearches As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdPDS_ItemsInStock As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdPDS_ItemsOnLoan As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdPDS_ItemsOverdue As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tpLoanHistory As System.Windows.Forms.TabPage
    Friend WithEvents ugLoanHistory As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents slblLibraryName As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents slblLoggedInAs As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents cmdLoanReturn As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmTitles As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmLoan As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmPrintList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmPrintLabels As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmSelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmReturn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents cmdAddRecord As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdDeleteRecord As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdSaveRecord As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel5 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents cmdSort As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuSortTitle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuSortTitleArtist As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuSortArtist As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuSortArtistTitle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuSortMediaTypeArtistTitle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuSortMediaTypeTitleArtist As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuSortCategoryArtistTitle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuSortCategoryTitleArtist As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdReportInventoryByMediaType As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdReportInventoryByCategory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmChangeFieldData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdReportInventoryByLocation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuLibrary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdLogin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdLibraryProperties As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdCompactRepair As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents menuViewGrid As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuViewInsertionDate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuViewTitle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuViewArtist As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuViewCategory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuViewMediaType As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuViewCatalogNumber As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuViewMediaDate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuViewPieces As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuViewValue As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuViewIndustryRating As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuViewPersonalRating As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuViewLocation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuViewOnLoanTo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuViewLoanDate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuViewDueBackDate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuViewTimesBorrowed As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuViewNotes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FontSizeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuFontSize12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuFontSize10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuFontSize8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuFontSize7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuFontSize6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuGridDefaultSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuExport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuExportDatabase As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuExportDBtoAccess97 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuExportDBtoAccess2000 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuExportTableXML As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuExportXMLMain As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuExportXMLPeople As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuExportXMLLoanHistory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuExportXMLMediaTypes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuExportXMLCategories As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuExportDBtoXML As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents menuImport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel7 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents slblDBversion As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents menuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuChangeDatabaseStructure As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuUpgradeDBtoV9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuDowngradeDBtoV7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ugTitles As Infragistics.Win.UltraWinGrid.UltraGrid
End Class
