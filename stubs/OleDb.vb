' Stands in for the Jet OLE DB provider (System.Data.OleDb with Microsoft.Jet.OLEDB.4.0), which
' can't be had here. A library file is a SQLite database; these classes read the Data Source out
' of the Jet connection string and hand the work to SQLite through Mono.Data.Sqlite. The rest of
' the connection string (provider, locking mode, the database password placeholder) is left as it
' is: nothing is encrypted. Only the members the program calls are here.
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace OleDb

    ''' <summary>
    ''' Reading a Jet connection string: its parts are split at semicolons outside double quotes.
    ''' </summary>
    Friend NotInheritable Class JetConnectionString

        ''' <summary>
        ''' The Data Source value, quoted or not, or "" when there is none.
        ''' </summary>
        Friend Shared Function DataSource(ByVal ConnectionString As String) As String
            Dim Parts As New List(Of String)
            Dim Part As New System.Text.StringBuilder
            Dim InQuotes As Boolean = False
            For Each C As Char In If(ConnectionString, "")
                If C = """"c Then InQuotes = Not InQuotes
                If C = ";"c And Not InQuotes Then
                    Parts.Add(Part.ToString)
                    Part.Length = 0
                Else
                    Part.Append(C)
                End If
            Next
            Parts.Add(Part.ToString)

            For Each P As String In Parts
                Dim i As Integer = P.IndexOf("="c)
                If i > 0 AndAlso String.Equals(P.Substring(0, i).Trim, "Data Source", StringComparison.OrdinalIgnoreCase) Then
                    Dim Value As String = P.Substring(i + 1).Trim
                    If Value.Length >= 2 AndAlso Value.StartsWith("""") AndAlso Value.EndsWith("""") Then
                        Value = Value.Substring(1, Value.Length - 2).Replace("""""", """")
                    End If
                    Return Value
                End If
            Next
            Return ""
        End Function

        ''' <summary>
        ''' The file path SQLite can open. SQLite does not go through Mono's path mapping, so a
        ''' path written with backslashes is turned to forward slashes unless only the path as
        ''' written names an existing file.
        ''' </summary>
        Friend Shared Function FilePath(ByVal Path As String) As String
            If Path.IndexOf("\"c) < 0 OrElse System.IO.Path.DirectorySeparatorChar = "\"c Then Return Path
            Dim Mapped As String = Path.Replace("\"c, "/"c)
            If Not File.Exists(Mapped) AndAlso File.Exists(Path) Then Return Path
            Return Mapped
        End Function

        ''' <summary>
        ''' The existing library file named by the connection string; like Jet, a missing file is
        ''' an error rather than a new empty database.
        ''' </summary>
        Friend Shared Function ExistingFile(ByVal ConnectionString As String) As String
            Dim Source As String = DataSource(ConnectionString)
            If Source = "" Then Throw New InvalidOperationException("The connection string names no Data Source.")
            Dim Path As String = FilePath(Source)
            If Not File.Exists(Path) Then Throw New FileNotFoundException("Could not find file '" & Source & "'.", Source)
            Return Path
        End Function

        Friend Shared Function Open(ByVal Path As String) As SqliteConnection
            Dim Builder As New SqliteConnectionStringBuilder
            Builder.DataSource = Path
            Builder.FailIfMissing = True
            Dim Connection As New SqliteConnection(Builder.ConnectionString)
            Connection.Open()
            Return Connection
        End Function
    End Class

    Public Class OleDbConnection
        Implements IDisposable

        Private mConnectionString As String = ""
        ''' <summary>
        ''' The open SQLite connection to the library file, Nothing while closed.
        ''' </summary>
        Friend Sqlite As SqliteConnection

        Public Sub New()
        End Sub

        Public Sub New(ByVal ConnectionString As String)
            Me.ConnectionString = ConnectionString
        End Sub

        Public Property ConnectionString() As String
            Get
                Return mConnectionString
            End Get
            Set(ByVal value As String)
                If State <> ConnectionState.Closed Then Throw New InvalidOperationException("The connection is open.")
                mConnectionString = If(value, "")
            End Set
        End Property

        Public ReadOnly Property State() As ConnectionState
            Get
                If Sqlite Is Nothing Then Return ConnectionState.Closed
                Return ConnectionState.Open
            End Get
        End Property

        Public Sub Open()
            If Sqlite IsNot Nothing Then Throw New InvalidOperationException("The connection is already open.")
            Sqlite = JetConnectionString.Open(JetConnectionString.ExistingFile(mConnectionString))
        End Sub

        Public Sub Close()
            If Sqlite Is Nothing Then Exit Sub
            Sqlite.Dispose()
            Sqlite = Nothing
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub

        ''' <summary>
        ''' Runs Work on the open connection, opening and afterwards closing it when it was closed.
        ''' </summary>
        Friend Function Use(Of T)(ByVal Work As Func(Of T)) As T
            Dim WasClosed As Boolean = (Sqlite Is Nothing)
            If WasClosed Then Open()
            Try
                Return Work()
            Finally
                If WasClosed Then Close()
            End Try
        End Function
    End Class

    Public Class OleDbCommand
        Public Property CommandText() As String
        Public Property Connection() As OleDbConnection
        ''' <summary>
        ''' Only Text is used: the command text is SQL.
        ''' </summary>
        Public Property CommandType() As System.Data.CommandType = System.Data.CommandType.Text

        Public Sub New()
        End Sub

        Public Sub New(ByVal CommandText As String, ByVal Connection As OleDbConnection)
            Me.CommandText = CommandText
            Me.Connection = Connection
        End Sub

        ''' <summary>
        ''' Like the provider's, this needs the connection opened first.
        ''' </summary>
        Public Function ExecuteNonQuery() As Integer
            If Connection Is Nothing OrElse Connection.State <> ConnectionState.Open Then
                Throw New InvalidOperationException("ExecuteNonQuery requires an open connection.")
            End If
            Using Command As New SqliteCommand(CommandText, Connection.Sqlite)
                Return Command.ExecuteNonQuery()
            End Using
        End Function
    End Class

    ''' <summary>
    ''' Fill and Update open the connection themselves when it is closed and close it again after.
    ''' Update needs the commands an OleDbCommandBuilder made for this adapter.
    ''' </summary>
    Public Class OleDbDataAdapter
        Friend ReadOnly SelectText As String
        Friend ReadOnly Connection As OleDbConnection
        Friend Builder As OleDbCommandBuilder
        Private ReadOnly mSqlite As New SqliteDataAdapter

        Public Sub New(ByVal SelectCommandText As String, ByVal SelectConnection As OleDbConnection)
            SelectText = SelectCommandText
            Connection = SelectConnection
        End Sub

        Public Function Fill(ByVal DataSet As DataSet, ByVal SrcTable As String) As Integer
            Return Connection.Use(Function() Release(Adapter(False).Fill(DataSet, SrcTable)))
        End Function

        Public Function Fill(ByVal DataTable As DataTable) As Integer
            Return Connection.Use(Function() Release(Adapter(False).Fill(DataTable)))
        End Function

        ''' <summary>
        ''' The rows are written in one SQLite transaction that is committed even when a row fails,
        ''' so, as with Jet, rows written before the failing one stay written.
        ''' </summary>
        Public Function Update(ByVal DataSet As DataSet, ByVal SrcTable As String) As Integer
            Return Connection.Use(Function()
                                      Dim Sqlite As SqliteDataAdapter = Adapter(True)
                                      Using Transaction As SqliteTransaction = Connection.Sqlite.BeginTransaction
                                          Try
                                              Return Sqlite.Update(DataSet, SrcTable)
                                          Finally
                                              Transaction.Commit()
                                              Release(0)
                                          End Try
                                      End Using
                                  End Function)
        End Function

        ''' <summary>
        ''' Disposes the adapter's commands before the connection closes: a SQLite statement left to
        ''' the finalizer after its connection is closed crashes the runtime. Passes Result on.
        ''' </summary>
        Private Function Release(ByVal Result As Integer) As Integer
            For Each Command As SqliteCommand In {mSqlite.SelectCommand, mSqlite.InsertCommand, mSqlite.UpdateCommand, mSqlite.DeleteCommand}
                If Command IsNot Nothing Then Command.Dispose()
            Next
            Return Result
        End Function

        ''' <summary>
        ''' The SQLite adapter with its commands set on the now open connection.
        ''' </summary>
        Private Function Adapter(ByVal ForUpdate As Boolean) As SqliteDataAdapter
            mSqlite.SelectCommand = New SqliteCommand(SelectText, Connection.Sqlite)
            If ForUpdate And Builder IsNot Nothing Then Builder.SetCommands(mSqlite, Connection.Sqlite)
            Return mSqlite
        End Function
    End Class

    ''' <summary>
    ''' Makes the INSERT, UPDATE and DELETE commands for an adapter whose select is SELECT * FROM
    ''' one table, from that table's columns and primary key in the file. UPDATE and DELETE find
    ''' the row by its original key alone, so a row loaded in an earlier run saves whatever its
    ''' other values look like in the file. An auto-numbered key is written when the row already
    ''' has its number and left to the file for a row added in memory (negative number); the
    ''' number the file gives is put back into the row.
    ''' </summary>
    Public Class OleDbCommandBuilder
        Public Property QuotePrefix() As String = ""
        Public Property QuoteSuffix() As String = ""
        Private ReadOnly mAdapter As OleDbDataAdapter
        Private mAutoNumberKey As String
        Private mAutoNumberParameter As String
        Private mHooked As SqliteDataAdapter

        Public Sub New(ByVal Adapter As OleDbDataAdapter)
            mAdapter = Adapter
            Adapter.Builder = Me
        End Sub

        Private Function Quote(ByVal Name As String) As String
            Return QuotePrefix & Name & QuoteSuffix
        End Function

        Friend Sub SetCommands(ByVal Adapter As SqliteDataAdapter, ByVal Connection As SqliteConnection)
            Dim Found As Match = Regex.Match(mAdapter.SelectText, "^\s*SELECT\s+\*\s+FROM\s+\[?([^\[\]\s;]+)\]?\s*;?\s*$", RegexOptions.IgnoreCase)
            If Not Found.Success Then Throw New InvalidOperationException("Commands can only be made for SELECT * FROM one table.")
            Dim Table As String = Found.Groups(1).Value

            Dim Columns As New List(Of String)
            Dim Keys As New List(Of String)
            Dim KeyType As String = ""
            Using Info As New SqliteCommand("PRAGMA table_info([" & Table & "])", Connection)
                Using Reader As SqliteDataReader = Info.ExecuteReader
                    While Reader.Read
                        Columns.Add(CStr(Reader("name")))
                        If CLng(Reader("pk")) > 0 Then
                            Keys.Add(CStr(Reader("name")))
                            KeyType = CStr(Reader("type"))
                        End If
                    End While
                End Using
            End Using
            If Columns.Count = 0 Then Throw New InvalidOperationException("The file has no table " & Table & ".")
            ' An INTEGER primary key is SQLite's row number, which the file numbers by itself.
            mAutoNumberKey = Nothing
            If Keys.Count = 1 AndAlso String.Equals(KeyType, "INTEGER", StringComparison.OrdinalIgnoreCase) Then mAutoNumberKey = Keys(0)

            Dim Insert As New SqliteCommand("", Connection)
            Dim Names As New List(Of String)
            Dim Values As New List(Of String)
            For i As Integer = 0 To Columns.Count - 1
                Names.Add(Quote(Columns(i)))
                Values.Add("@p" & i)
                If Columns(i) = mAutoNumberKey Then
                    ' Its value is set per row in RowUpdating.
                    mAutoNumberParameter = "@p" & i
                    Insert.Parameters.Add(Parameter(mAutoNumberParameter, "", DataRowVersion.Current))
                Else
                    Insert.Parameters.Add(Parameter("@p" & i, Columns(i), DataRowVersion.Current))
                End If
            Next
            Insert.CommandText = "INSERT INTO " & Quote(Table) & " (" & String.Join(", ", Names) & ") VALUES (" & String.Join(", ", Values) & ")"
            Adapter.InsertCommand = Insert

            If Keys.Count = 0 Then
                ' Without a key there is no way to find a row again, as with the provider's builder.
                Adapter.UpdateCommand = Nothing
                Adapter.DeleteCommand = Nothing
            Else
                Dim Update As New SqliteCommand("", Connection)
                Dim Delete As New SqliteCommand("", Connection)
                Dim Sets As New List(Of String)
                Dim Wheres As New List(Of String)
                For i As Integer = 0 To Columns.Count - 1
                    If Columns(i) <> mAutoNumberKey Then
                        Sets.Add(Quote(Columns(i)) & " = @p" & i)
                        Update.Parameters.Add(Parameter("@p" & i, Columns(i), DataRowVersion.Current))
                    End If
                Next
                For i As Integer = 0 To Keys.Count - 1
                    Wheres.Add(Quote(Keys(i)) & " = @k" & i)
                    Update.Parameters.Add(Parameter("@k" & i, Keys(i), DataRowVersion.Original))
                    Delete.Parameters.Add(Parameter("@k" & i, Keys(i), DataRowVersion.Original))
                Next
                Update.CommandText = "UPDATE " & Quote(Table) & " SET " & String.Join(", ", Sets) & " WHERE " & String.Join(" AND ", Wheres)
                Delete.CommandText = "DELETE FROM " & Quote(Table) & " WHERE " & String.Join(" AND ", Wheres)
                Adapter.UpdateCommand = Update
                Adapter.DeleteCommand = Delete
            End If

            If mHooked IsNot Adapter Then
                AddHandler Adapter.RowUpdating, AddressOf RowUpdating
                AddHandler Adapter.RowUpdated, AddressOf RowUpdated
                mHooked = Adapter
            End If
        End Sub

        Private Shared Function Parameter(ByVal Name As String, ByVal SourceColumn As String, ByVal Version As DataRowVersion) As SqliteParameter
            Dim P As New SqliteParameter(Name)
            P.SourceColumn = SourceColumn
            P.SourceVersion = Version
            Return P
        End Function

        Private Sub RowUpdating(ByVal sender As Object, ByVal e As System.Data.Common.RowUpdatingEventArgs)
            If e.StatementType <> StatementType.Insert OrElse mAutoNumberKey Is Nothing Then Exit Sub
            Dim Key As Object = e.Row(mAutoNumberKey)
            Dim P As SqliteParameter = CType(e.Command.Parameters(mAutoNumberParameter), SqliteParameter)
            If IsDBNull(Key) OrElse CLng(Key) < 1 Then P.Value = DBNull.Value Else P.Value = Key
        End Sub

        Private Sub RowUpdated(ByVal sender As Object, ByVal e As System.Data.Common.RowUpdatedEventArgs)
            If e.StatementType <> StatementType.Insert OrElse mAutoNumberKey Is Nothing OrElse e.Errors IsNot Nothing Then Exit Sub
            Using LastNumber As New SqliteCommand("SELECT last_insert_rowid()", CType(e.Command.Connection, SqliteConnection))
                Dim Number As Long = CLng(LastNumber.ExecuteScalar)
                If IsDBNull(e.Row(mAutoNumberKey)) OrElse CLng(e.Row(mAutoNumberKey)) <> Number Then e.Row(mAutoNumberKey) = Number
            End Using
        End Sub
    End Class

End Namespace
