Option Strict On
Option Explicit On


Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "9.0.0.0"), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property SettingsUpgraded() As Boolean
            Get
                Return CType(Me("SettingsUpgraded"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SettingsUpgraded") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property StartupLibraryFile() As String
            Get
                Return CType(Me("StartupLibraryFile"), String)
            End Get
            Set(ByVal value As String)
                Me("StartupLibraryFile") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property DataFolderPath() As String
            Get
                Return CType(Me("DataFolderPath"), String)
            End Get
            Set(ByVal value As String)
                Me("DataFolderPath") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property WindowMaximized() As Boolean
            Get
                Return CType(Me("WindowMaximized"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("WindowMaximized") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("600")> _
        Public Property WindowHeight() As Integer
            Get
                Return CType(Me("WindowHeight"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("WindowHeight") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("800")> _
        Public Property WindowWidth() As Integer
            Get
                Return CType(Me("WindowWidth"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("WindowWidth") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("50")> _
        Public Property WindowTop() As Integer
            Get
                Return CType(Me("WindowTop"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("WindowTop") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("50")> _
        Public Property WindowLeft() As Integer
            Get
                Return CType(Me("WindowLeft"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("WindowLeft") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("500")> _
        Public Property SplitterDistance() As Integer
            Get
                Return CType(Me("SplitterDistance"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("SplitterDistance") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property FullView() As Boolean
            Get
                Return CType(Me("FullView"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("FullView") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("8")> _
        Public Property FontSize() As Single
            Get
                Return CType(Me("FontSize"), Single)
            End Get
            Set(ByVal value As Single)
                Me("FontSize") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("100")> _
        Public Property cwInsertionDate() As Integer
            Get
                Return CType(Me("cwInsertionDate"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("cwInsertionDate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("150")> _
        Public Property cwTitle() As Integer
            Get
                Return CType(Me("cwTitle"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("cwTitle") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("150")> _
        Public Property cwArtist() As Integer
            Get
                Return CType(Me("cwArtist"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("cwArtist") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("150")> _
        Public Property cwCategory() As Integer
            Get
                Return CType(Me("cwCategory"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("cwCategory") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("100")> _
        Public Property cwMediaType() As Integer
            Get
                Return CType(Me("cwMediaType"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("cwMediaType") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("100")> _
        Public Property cwCatalogNumber() As Integer
            Get
                Return CType(Me("cwCatalogNumber"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("cwCatalogNumber") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("80")> _
        Public Property cwMediaDate() As Integer
            Get
                Return CType(Me("cwMediaDate"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("cwMediaDate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("100")> _
        Public Property cwPieces() As Integer
            Get
                Return CType(Me("cwPieces"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("cwPieces") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("100")> _
        Public Property cwValue() As Integer
            Get
                Return CType(Me("cwValue"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("cwValue") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("100")> _
        Public Property cwIndustryRating() As Integer
            Get
                Return CType(Me("cwIndustryRating"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("cwIndustryRating") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("100")> _
        Public Property cwPersonalRating() As Integer
            Get
                Return CType(Me("cwPersonalRating"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("cwPersonalRating") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("100")> _
        Public Property cwLocation() As Integer
            Get
                Return CType(Me("cwLocation"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("cwLocation") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("100")> _
        Public Property cwOnLoanTo() As Integer
            Get
                Return CType(Me("cwOnLoanTo"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("cwOnLoanTo") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("100")> _
        Public Property cwLoanDate() As Integer
            Get
                Return CType(Me("cwLoanDate"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("cwLoanDate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("100")> _
        Public Property cwDueBackDate() As Integer
            Get
                Return CType(Me("cwDueBackDate"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("cwDueBackDate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("100")> _
        Public Property cwTimesBorrowed() As Integer
            Get
                Return CType(Me("cwTimesBorrowed"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("cwTimesBorrowed") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("100")> _
        Public Property cwNotes() As Integer
            Get
                Return CType(Me("cwNotes"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("cwNotes") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property cvInsertionDate() As Boolean
            Get
                Return CType(Me("cvInsertionDate"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("cvInsertionDate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property cvTitle() As Boolean
            Get
                Return CType(Me("cvTitle"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("cvTitle") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property cvArtist() As Boolean
            Get
                Return CType(Me("cvArtist"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("cvArtist") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property cvCategory() As Boolean
            Get
                Return CType(Me("cvCategory"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("cvCategory") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property cvMediaType() As Boolean
            Get
                Return CType(Me("cvMediaType"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("cvMediaType") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property cvCatalogNumber() As Boolean
            Get
                Return CType(Me("cvCatalogNumber"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("cvCatalogNumber") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property cvMediaDate() As Boolean
            Get
                Return CType(Me("cvMediaDate"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("cvMediaDate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property cvPieces() As Boolean
            Get
                Return CType(Me("cvPieces"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("cvPieces") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property cvValue() As Boolean
            Get
                Return CType(Me("cvValue"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("cvValue") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property cvIndustryRating() As Boolean
            Get
                Return CType(Me("cvIndustryRating"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("cvIndustryRating") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property cvPersonalRating() As Boolean
            Get
                Return CType(Me("cvPersonalRating"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("cvPersonalRating") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property cvLocation() As Boolean
            Get
                Return CType(Me("cvLocation"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("cvLocation") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property cvOnLoanTo() As Boolean
            Get
                Return CType(Me("cvOnLoanTo"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("cvOnLoanTo") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property cvLoanDate() As Boolean
            Get
                Return CType(Me("cvLoanDate"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("cvLoanDate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property cvDueBackDate() As Boolean
            Get
                Return CType(Me("cvDueBackDate"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("cvDueBackDate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property cvTimesBorrowed() As Boolean
            Get
                Return CType(Me("cvTimesBorrowed"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("cvTimesBorrowed") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property cvNotes() As Boolean
            Get
                Return CType(Me("cvNotes"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("cvNotes") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property ciInsertionDate() As Integer
            Get
                Return CType(Me("ciInsertionDate"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ciInsertionDate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property ciTitle() As Integer
            Get
                Return CType(Me("ciTitle"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ciTitle") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("2")> _
        Public Property ciArtist() As Integer
            Get
                Return CType(Me("ciArtist"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ciArtist") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("4")> _
        Public Property ciCategory() As Integer
            Get
                Return CType(Me("ciCategory"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ciCategory") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("3")> _
        Public Property ciMediaType() As Integer
            Get
                Return CType(Me("ciMediaType"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ciMediaType") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("5")> _
        Public Property ciCatalogNumber() As Integer
            Get
                Return CType(Me("ciCatalogNumber"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ciCatalogNumber") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("6")> _
        Public Property ciMediaDate() As Integer
            Get
                Return CType(Me("ciMediaDate"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ciMediaDate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("7")> _
        Public Property ciPieces() As Integer
            Get
                Return CType(Me("ciPieces"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ciPieces") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("8")> _
        Public Property ciValue() As Integer
            Get
                Return CType(Me("ciValue"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ciValue") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("9")> _
        Public Property ciIndustryRating() As Integer
            Get
                Return CType(Me("ciIndustryRating"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ciIndustryRating") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("10")> _
        Public Property ciPersonalRating() As Integer
            Get
                Return CType(Me("ciPersonalRating"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ciPersonalRating") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("11")> _
        Public Property ciLocation() As Integer
            Get
                Return CType(Me("ciLocation"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ciLocation") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("12")> _
        Public Property ciOnLoanTo() As Integer
            Get
                Return CType(Me("ciOnLoanTo"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ciOnLoanTo") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("13")> _
        Public Property ciLoanDate() As Integer
            Get
                Return CType(Me("ciLoanDate"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ciLoanDate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("14")> _
        Public Property ciDueBackDate() As Integer
            Get
                Return CType(Me("ciDueBackDate"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ciDueBackDate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("15")> _
        Public Property ciTimesBorrowed() As Integer
            Get
                Return CType(Me("ciTimesBorrowed"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ciTimesBorrowed") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("16")> _
        Public Property ciNotes() As Integer
            Get
                Return CType(Me("ciNotes"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ciNotes") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Title")> _
        Public Property DefaultSortPrimary() As String
            Get
                Return CType(Me("DefaultSortPrimary"), String)
            End Get
            Set(ByVal value As String)
                Me("DefaultSortPrimary") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property DefaultSortSecondary() As String
            Get
                Return CType(Me("DefaultSortSecondary"), String)
            End Get
            Set(ByVal value As String)
                Me("DefaultSortSecondary") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("8.5")> _
        Public Property PageSizeWidth() As Single
            Get
                Return CType(Me("PageSizeWidth"), Single)
            End Get
            Set(ByVal value As Single)
                Me("PageSizeWidth") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("11")> _
        Public Property PageSizeHeight() As Single
            Get
                Return CType(Me("PageSizeHeight"), Single)
            End Get
            Set(ByVal value As Single)
                Me("PageSizeHeight") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0.75")> _
        Public Property PageMarginTop() As Single
            Get
                Return CType(Me("PageMarginTop"), Single)
            End Get
            Set(ByVal value As Single)
                Me("PageMarginTop") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property PageMarginBottom() As Single
            Get
                Return CType(Me("PageMarginBottom"), Single)
            End Get
            Set(ByVal value As Single)
                Me("PageMarginBottom") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0.75")> _
        Public Property PageMarginLeft() As Single
            Get
                Return CType(Me("PageMarginLeft"), Single)
            End Get
            Set(ByVal value As Single)
                Me("PageMarginLeft") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0.75")> _
        Public Property PageMarginRight() As Single
            Get
                Return CType(Me("PageMarginRight"), Single)
            End Get
            Set(ByVal value As Single)
                Me("PageMarginRight") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Media List")> _
        Public Property PLReportTitle() As String
            Get
                Return CType(Me("PLReportTitle"), String)
            End Get
            Set(ByVal value As String)
                Me("PLReportTitle") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("5")> _
        Public Property PLNumberOfColumns() As Integer
            Get
                Return CType(Me("PLNumberOfColumns"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("PLNumberOfColumns") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("8")> _
        Public Property PLFontSize() As Single
            Get
                Return CType(Me("PLFontSize"), Single)
            End Get
            Set(ByVal value As Single)
                Me("PLFontSize") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property PLOrientationPortrait() As Boolean
            Get
                Return CType(Me("PLOrientationPortrait"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("PLOrientationPortrait") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property LabelTypeIndex() As Integer
            Get
                Return CType(Me("LabelTypeIndex"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("LabelTypeIndex") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property LabelStyleCustom() As Boolean
            Get
                Return CType(Me("LabelStyleCustom"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("LabelStyleCustom") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Title")> _
        Public Property LabelLine1Field() As String
            Get
                Return CType(Me("LabelLine1Field"), String)
            End Get
            Set(ByVal value As String)
                Me("LabelLine1Field") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Artist")> _
        Public Property LabelLine2Field() As String
            Get
                Return CType(Me("LabelLine2Field"), String)
            End Get
            Set(ByVal value As String)
                Me("LabelLine2Field") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Media Type")> _
        Public Property LabelLine3Field() As String
            Get
                Return CType(Me("LabelLine3Field"), String)
            End Get
            Set(ByVal value As String)
                Me("LabelLine3Field") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Catalog Number")> _
        Public Property LabelLine4Field() As String
            Get
                Return CType(Me("LabelLine4Field"), String)
            End Get
            Set(ByVal value As String)
                Me("LabelLine4Field") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("10")> _
        Public Property LabelFontSize() As Single
            Get
                Return CType(Me("LabelFontSize"), Single)
            End Get
            Set(ByVal value As Single)
                Me("LabelFontSize") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0.1")> _
        Public Property LabelPerimeterMargin() As Single
            Get
                Return CType(Me("LabelPerimeterMargin"), Single)
            End Get
            Set(ByVal value As Single)
                Me("LabelPerimeterMargin") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("11")> _
        Public Property LabelsPageHeight() As Double
            Get
                Return CType(Me("LabelsPageHeight"), Double)
            End Get
            Set(ByVal value As Double)
                Me("LabelsPageHeight") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("8.5")> _
        Public Property LabelsPageWidth() As Double
            Get
                Return CType(Me("LabelsPageWidth"), Double)
            End Get
            Set(ByVal value As Double)
                Me("LabelsPageWidth") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0.5")> _
        Public Property LabelsTopMargin() As Double
            Get
                Return CType(Me("LabelsTopMargin"), Double)
            End Get
            Set(ByVal value As Double)
                Me("LabelsTopMargin") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0.5")> _
        Public Property LabelsBottomMargin() As Double
            Get
                Return CType(Me("LabelsBottomMargin"), Double)
            End Get
            Set(ByVal value As Double)
                Me("LabelsBottomMargin") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0.1875")> _
        Public Property LabelsLeftMargin() As Double
            Get
                Return CType(Me("LabelsLeftMargin"), Double)
            End Get
            Set(ByVal value As Double)
                Me("LabelsLeftMargin") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0.1875")> _
        Public Property LabelsRightMargin() As Double
            Get
                Return CType(Me("LabelsRightMargin"), Double)
            End Get
            Set(ByVal value As Double)
                Me("LabelsRightMargin") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property LabelHeight() As Double
            Get
                Return CType(Me("LabelHeight"), Double)
            End Get
            Set(ByVal value As Double)
                Me("LabelHeight") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("2.625")> _
        Public Property LabelWidth() As Double
            Get
                Return CType(Me("LabelWidth"), Double)
            End Get
            Set(ByVal value As Double)
                Me("LabelWidth") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("3")> _
        Public Property LabelsAcrossPage() As Integer
            Get
                Return CType(Me("LabelsAcrossPage"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("LabelsAcrossPage") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property LabelsGapBetweenRows() As Double
            Get
                Return CType(Me("LabelsGapBetweenRows"), Double)
            End Get
            Set(ByVal value As Double)
                Me("LabelsGapBetweenRows") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0.125")> _
        Public Property LabelsGapBetweenColumns() As Double
            Get
                Return CType(Me("LabelsGapBetweenColumns"), Double)
            End Get
            Set(ByVal value As Double)
                Me("LabelsGapBetweenColumns") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.Absolute_Media_Library.My.MySettings
            Get
                Return Global.Absolute_Media_Library.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
