''' <summary>
''' Typed dataset for one library file. LSData fills each table from the table of the same name
''' in the file (SELECT *), so the column names here are the file's column names. Keys are the
''' ones Rows.Find and the Find functions look rows up by.
''' </summary>
Public Class dsAML
    Inherits DataSet

    ''' <summary>
    ''' Each table's constructor sets its TableName, and the properties below look tables up by
    ''' those exact names, so a table renamed in its constructor must also be renamed in its getter.
    ''' </summary>
    Public Sub New()
        DataSetName = "dsAML"
        Tables.Add(New MainDataTable)
        Tables.Add(New PeopleDataTable)
        Tables.Add(New LoanHistoryDataTable)
        Tables.Add(New CategoriesDataTable)
        Tables.Add(New MediaTypesDataTable)
        Tables.Add(New ConfigDataTable)
    End Sub

    Public ReadOnly Property Main() As MainDataTable
        Get
            ' Tables("…") gives Nothing for a name that is not in the collection, and CType passes
            ' Nothing through, so a mismatched name surfaces later as a null reference rather than
            ' here.
            Return CType(Tables("Main"), MainDataTable)
        End Get
    End Property

    Public ReadOnly Property People() As PeopleDataTable
        Get
            Return CType(Tables("People"), PeopleDataTable)
        End Get
    End Property

    Public ReadOnly Property LoanHistory() As LoanHistoryDataTable
        Get
            Return CType(Tables("LoanHistory"), LoanHistoryDataTable)
        End Get
    End Property

    Public ReadOnly Property Categories() As CategoriesDataTable
        Get
            Return CType(Tables("Categories"), CategoriesDataTable)
        End Get
    End Property

    Public ReadOnly Property MediaTypes() As MediaTypesDataTable
        Get
            Return CType(Tables("MediaTypes"), MediaTypesDataTable)
        End Get
    End Property

    Public ReadOnly Property Config() As ConfigDataTable
        Get
            Return CType(Tables("Config"), ConfigDataTable)
        End Get
    End Property

    ''' <summary>
    ''' Auto-numbered key: rows added in memory count down from -1 until the save writes them,
    ''' and the data adapter then puts the number the file gave them in their place.
    ''' </summary>
    Private Shared Function AddAutoNumberKey(ByVal Table As DataTable, ByVal ColumnName As String) As DataColumn
        ' The seed and step are set before any row exists, so the first row added in memory gets
        ' -1 and the next -2, and neither can collide with the positive numbers the file holds.
        Dim Column As DataColumn = Table.Columns.Add(ColumnName, GetType(Integer))
        Column.AutoIncrement = True
        Column.AutoIncrementSeed = -1
        Column.AutoIncrementStep = -1
        Column.AllowDBNull = False
        ' Setting PrimaryKey makes the column unique and non-null and lets Rows.Find search it. A
        ' table holds one primary key, so each table calls this helper once at most and sets no
        ' other key.
        Table.PrimaryKey = New DataColumn() {Column}
        Return Column
    End Function

    ''' <summary>
    ''' Columns are appended in argument order. The Add…Row functions pass their values to Rows.Add
    ''' by position, so this order has to match theirs.
    ''' </summary>
    Private Shared Sub AddStringColumns(ByVal Table As DataTable, ByVal ParamArray ColumnNames() As String)
        For Each ColumnName As String In ColumnNames
            Table.Columns.Add(ColumnName, GetType(String))
        Next
    End Sub

    Public Class MainDataTable
        Inherits DataTable

        ''' <summary>
        ''' The column order here matches the 18 values AddMainRow passes, from MainID through
        ''' Notes; a column inserted or moved must be moved in AddMainRow too.
        ''' </summary>
        Public Sub New()
            TableName = "Main"
            AddAutoNumberKey(Me, "MainID")
            Columns.Add("Insertion Date", GetType(Date))
            AddStringColumns(Me, "Title", "Artist", "Category", "Media Type", "Catalog Number")
            Columns.Add("Media Date", GetType(Date))
            Columns.Add("Pieces", GetType(Integer))
            Columns.Add("Value", GetType(Double))
            Columns.Add("Industry Rating", GetType(String))
            Columns.Add("Personal Rating", GetType(Integer))
            AddStringColumns(Me, "Location", "On Loan To")
            Columns.Add("Loan Date", GetType(Date))
            Columns.Add("Due Back Date", GetType(Date))
            Columns.Add("Times Borrowed", GetType(Integer))
            Columns.Add("Notes", GetType(String))
        End Sub

        Public Function FindByMainID(ByVal MainID As Integer) As DataRow
            ' Rows.Find returns Nothing when no row has this key, so callers must test the result
            ' before using it.
            Return Rows.Find(MainID)
        End Function

        ''' <summary>
        ''' The loan dates are Objects so that Nothing, as a new record passes them, stores DBNull
        ''' (not on loan) rather than the year 1 date; Nothing for On Loan To also stores DBNull,
        ''' and for Times Borrowed 0.
        ''' </summary>
        Public Function AddMainRow(ByVal Insertion_Date As Date, ByVal Title As String, ByVal Artist As String, _
                                   ByVal Category As String, ByVal Media_Type As String, ByVal Catalog_Number As String, _
                                   ByVal Media_Date As Date, ByVal Pieces As Integer, ByVal Value As Double, _
                                   ByVal Industry_Rating As String, ByVal Personal_Rating As Integer, _
                                   ByVal Location As String, ByVal On_Loan_To As String, ByVal Loan_Date As Object, _
                                   ByVal Due_Back_Date As Object, ByVal Times_Borrowed As Integer, _
                                   ByVal Notes As String) As DataRow
            ' Nothing in the MainID slot lets the auto-increment column generate the next negative
            ' key instead of taking a value from the caller.
            Return Rows.Add(Nothing, Insertion_Date, Title, Artist, Category, Media_Type, Catalog_Number, _
                            Media_Date, Pieces, Value, Industry_Rating, Personal_Rating, Location, _
                            On_Loan_To, Loan_Date, Due_Back_Date, Times_Borrowed, Notes)
        End Function
    End Class

    Public Class PeopleDataTable
        Inherits DataTable

        Public Sub New()
            TableName = "People"
            AddStringColumns(Me, "Display Name", "First Name", "Last Name", "Email", "Phone", "Address1", _
                             "Address2", "City", "State", "Zip", "Notes")
            ' The display name is the key, so a second person with the same name throws a
            ' ConstraintException, and a null name is refused. Because the dataset compares text
            ' without case by default, "smith" and "Smith" also count as the same key.
            PrimaryKey = New DataColumn() {Columns("Display Name")}
        End Sub

        Public Function FindByDisplay_Name(ByVal Display_Name As String) As DataRow
            ' Matching follows the same case-insensitive comparison as the key, and Nothing comes
            ' back when no one matches.
            Return Rows.Find(Display_Name)
        End Function

        Public Function AddPeopleRow(ByVal Display_Name As String, ByVal First_Name As String, ByVal Last_Name As String, _
                                     ByVal Email As String, ByVal Phone As String, ByVal Address1 As String, _
                                     ByVal Address2 As String, ByVal City As String, ByVal State As String, _
                                     ByVal Zip As String, ByVal Notes As String) As DataRow
            Return Rows.Add(Display_Name, First_Name, Last_Name, Email, Phone, Address1, Address2, City, State, Zip, Notes)
        End Function
    End Class

    Public Class LoanHistoryDataTable
        Inherits DataTable

        Public Sub New()
            TableName = "LoanHistory"
            ' Entries get their own auto-numbered ID rather than a key on Catalog Number, so one
            ' item can have any number of LOAN and RETURN rows.
            AddAutoNumberKey(Me, "ID")
            Columns.Add("Date", GetType(Date))
            AddStringColumns(Me, "Catalog Number", "Transaction", "Borrower")
        End Sub

        Public Function AddLoanHistoryRow(ByVal [Date] As Date, ByVal Catalog_Number As String, _
                                          ByVal Transaction As String, ByVal Borrower As String) As DataRow
            ' As in AddMainRow, Nothing in the first slot lets the ID be generated.
            Return Rows.Add(Nothing, [Date], Catalog_Number, Transaction, Borrower)
        End Function
    End Class

    Public Class CategoriesDataTable
        Inherits DataTable

        Public Sub New()
            TableName = "Categories"
            AddStringColumns(Me, "Category")
            ' The single column is the key, so each category name appears once; AddCategoriesRow
            ' with a name already present throws a ConstraintException.
            PrimaryKey = New DataColumn() {Columns("Category")}
        End Sub

        Public Function AddCategoriesRow(ByVal Category As String) As DataRow
            Return Rows.Add(Category)
        End Function
    End Class

    Public Class MediaTypesDataTable
        Inherits DataTable

        Public Sub New()
            TableName = "MediaTypes"
            AddStringColumns(Me, "MediaType")
            ' Media type names are unique in the same way, and a duplicate name throws a
            ' ConstraintException when it is added.
            PrimaryKey = New DataColumn() {Columns("MediaType")}
        End Sub

        Public Function AddMediaTypesRow(ByVal MediaType As String) As DataRow
            Return Rows.Add(MediaType)
        End Function
    End Class

    ''' <summary>
    ''' One row: the structure version (the file's key for this table), the library's names and
    ''' notes, and its security settings.
    ''' </summary>
    Public Class ConfigDataTable
        Inherits DataTable

        Public Sub New()
            TableName = "Config"
            ' Columns.Add returns the column it creates, so the key is declared in the same step
            ' as the column. Its Double values are the rows' keys.
            PrimaryKey = New DataColumn() {Columns.Add("Version", GetType(Double))}
            AddStringColumns(Me, "LibraryName", "LibrarianName", "LibrarianEmail")
            Columns.Add("Created", GetType(Date))
            Columns.Add("Notes", GetType(String))
            Columns.Add("UseSecurity", GetType(Boolean))
            AddStringColumns(Me, "BrowsePassword", "EditPassword")
            Columns.Add("EditDelete", GetType(Boolean))
            Columns.Add("AdminPassword", GetType(String))
        End Sub
    End Class

End Class
