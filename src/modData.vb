Imports System.IO
Imports Microsoft.Office.Interop

''' <summary>
''' Module-level state and data access for the single open library file. All of it runs through the
''' one LSData instance held in LSD.
''' </summary>
Module modData

    ''' <summary>
    ''' This shared instance is used by the rest of the program. BackupLibrary and CompactDatabase
    ''' read LSD rather than Me, so they act on this instance's state.
    ''' </summary>
    Friend LSD As New LSData

    ''' <summary>
    ''' Holds the connection, the typed dataset, and one adapter and command builder per table. The
    ''' expected order is to set DatabaseFile, call SetConnectionString, then call GetData. Edits
    ''' made to dsMain reach the file only through SaveData.
    ''' </summary>
    Friend Class LSData
        Public DatabaseFile As String = ""
        ''' <summary>
        ''' CompactDatabase picks engine type 4 when this is 7, and type 5 for any other value,
        ''' including the default 0.
        ''' </summary>
        Public DatabaseStructureVersion As Double = 0
        ''' <summary>
        ''' Template file copied by CreateNewLibrary to start a new library.
        ''' </summary>
        Public DatabaseStructureFile9 As String = My.Application.Info.DirectoryPath & "\Structure_9.mdb"
        Public DatabaseStructureFile7 As String = My.Application.Info.DirectoryPath & "\Structure7.mdb"
        Public conMain As New OleDb.OleDbConnection
        Public dsMain As New dsAML
        Public dvMain As DataView
        Public dvLoanHistory As DataView
        Public SearchFilter As String = ""
        ''' <summary>
        ''' Hand-off fields shared between callers. CompactDatabase leaves its error message in
        ''' PassString when it returns False.
        ''' </summary>
        Public PassString As String
        Public PassDate As DateTime
        Public PassBoolean As Boolean
        Public PassInteger As Integer
        Public PassObject As Object
        Public daMain As OleDb.OleDbDataAdapter
        Public daCategories As OleDb.OleDbDataAdapter
        Public daMediaTypes As OleDb.OleDbDataAdapter
        Public daConfig As OleDb.OleDbDataAdapter
        Public daPeople As OleDb.OleDbDataAdapter
        Public daLoanHistory As OleDb.OleDbDataAdapter
        Public cbMain As OleDb.OleDbCommandBuilder
        Public cbCategories As OleDb.OleDbCommandBuilder
        Public cbMediaTypes As OleDb.OleDbCommandBuilder
        Public cbConfig As OleDb.OleDbCommandBuilder
        Public cbPeople As OleDb.OleDbCommandBuilder
        Public cbLoanHistory As OleDb.OleDbCommandBuilder
        Friend oAccess As Microsoft.Office.Interop.Access.Application

        Friend Sub SetConnectionString()


            ' The path is wrapped in double quotes so paths with spaces stay one value. Share Deny
            ' None lets other connections open the same file. This must run before GetData, which
            ' builds its adapters on conMain.
            conMain.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=""" & Me.DatabaseFile & """" & _
                                        ";Jet OLEDB:Database Locking Mode=1;Mode=Share Deny None" & _
                                         ";Jet OLEDB:Database Password=""<database password>"""
        End Sub

        Public Sub GetData()
            ' With no file set, for example after CloseLibrary, nothing is loaded and the adapters
            ' keep their previous values.
            If Me.DatabaseFile = "" Then Exit Sub

            daMain = New OleDb.OleDbDataAdapter("SELECT * FROM Main", conMain)
            daCategories = New OleDb.OleDbDataAdapter("SELECT * FROM Categories", conMain)
            daMediaTypes = New OleDb.OleDbDataAdapter("SELECT * FROM MediaTypes", conMain)
            daConfig = New OleDb.OleDbDataAdapter("SELECT * FROM Config", conMain)
            daPeople = New OleDb.OleDbDataAdapter("SELECT * FROM People", conMain)
            daLoanHistory = New OleDb.OleDbDataAdapter("SELECT * FROM LoanHistory", conMain)

            ' Each builder derives the INSERT, UPDATE and DELETE commands from the SELECT * query.
            ' Updates and deletes can only be generated when the table has a primary key.
            cbMain = New OleDb.OleDbCommandBuilder(daMain)
            cbCategories = New OleDb.OleDbCommandBuilder(daCategories)
            cbMediaTypes = New OleDb.OleDbCommandBuilder(daMediaTypes)
            cbConfig = New OleDb.OleDbCommandBuilder(daConfig)
            cbPeople = New OleDb.OleDbCommandBuilder(daPeople)
            cbLoanHistory = New OleDb.OleDbCommandBuilder(daLoanHistory)

            ' Square brackets quote column names in the generated commands, so names with spaces
            ' or reserved words still work. Categories, MediaTypes and Config keep unquoted names.
            cbMain.QuotePrefix = "["
            cbMain.QuoteSuffix = "]"

            cbPeople.QuotePrefix = "["
            cbPeople.QuoteSuffix = "]"

            cbLoanHistory.QuotePrefix = "["
            cbLoanHistory.QuoteSuffix = "]"

            ' Fill opens and closes conMain itself when the connection is closed. Filling tables
            ' that already hold rows refreshes rows with matching primary keys and appends the
            ' rest, so a reload does not remove rows that are absent from the file.
            daMain.Fill(dsMain, "Main")
            daCategories.Fill(dsMain, "Categories")
            daMediaTypes.Fill(dsMain, "MediaTypes")
            daConfig.Fill(dsMain, "Config")
            daPeople.Fill(dsMain, "People")
            daLoanHistory.Fill(dsMain, "LoanHistory")
        End Sub

        Public Sub SaveData()
            ' Tables are sent in a fixed order with no transaction. If one Update throws, tables
            ' earlier in the list stay saved, later ones keep their pending changes, and the error
            ' is only shown in a message box.
            Try
                daMain.Update(dsMain, "Main")
                daCategories.Update(dsMain, "Categories")
                daMediaTypes.Update(dsMain, "MediaTypes")
                daConfig.Update(dsMain, "Config")
                daPeople.Update(dsMain, "People")
                daLoanHistory.Update(dsMain, "LoanHistory")
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End Sub

        Friend Sub CloseLibrary()
            conMain.Close()
            ' Lets pending window messages run right after the close, before the state is cleared.
            Application.DoEvents()

            ' Clearing both values makes a later GetData return without loading until a new file
            ' and connection string are set.
            conMain.ConnectionString = ""
            Me.DatabaseFile = ""
        End Sub

        ''' <summary>
        ''' Returns True only if the statement ran. Any error, including calling this while conMain
        ''' is already open, returns False and the message is dropped; conMain is left closed.
        ''' </summary>
        Public Function ExecuteNonQuery(ByVal QueryString As String) As Boolean
            Try
                Dim cmd As New OleDb.OleDbCommand(QueryString, conMain)
                cmd.CommandType = CommandType.Text
                ' The connection is opened explicitly here because a command, unlike an adapter,
                ' does not open it by itself.
                cmd.Connection.Open()
                cmd.ExecuteNonQuery()
                cmd.Connection.Close()
                Return True
            Catch ex As Exception
                conMain.Close()
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Returns Nothing on any error, so callers must check the result before using it. Like
        ''' ExecuteNonQuery, this expects conMain to be closed on entry and leaves it closed.
        ''' </summary>
        Public Function GetTableFromQuery(ByVal QueryString As String) As DataTable
            Dim dt As New DataTable

            Try
                Dim da As New OleDb.OleDbDataAdapter(QueryString, conMain)
                ' BeginLoadData suspends notifications, index upkeep and constraints while rows
                ' load. EndLoadData turns them back on.
                dt.BeginLoadData()
                conMain.Open()
                da.Fill(dt)
                conMain.Close()
                dt.EndLoadData()

                Return dt
            Catch ex As Exception
                conMain.Close()
                Return Nothing
            End Try
        End Function

        Public Function CleanSQLBit(ByVal Bool As Boolean) As String
            If Bool = False Then Return "0"
            Return "1"
        End Function

        Public Function CleanSQLNumber(ByVal Num As Object) As String
            ' Empty or blank input gives "0". The number check runs on the untrimmed value while
            ' the returned text is trimmed, so "12.5" returns "12.5" but " 12", "-4" and "1.2.3"
            ' all return "0".
            If Num = Nothing Or Trim(Num) = Nothing Then Return "0"
            If IsStringANumber(Num) Then
                Return Trim(Num)
            Else
                Return "0"
            End If
        End Function

        Public Function CleanStringForSQL(ByVal Str As Object) As String
            ' Doubles apostrophes without adding surrounding quotes, so " it's " becomes "it''s"
            ' and the caller supplies the quotes.
            Str = Replace(Trim(Str), "'", "''")
            Return Str
        End Function

        Public Function CleanSQLString(ByVal Str As Object) As String
            ' Blank input becomes an empty quoted literal. Otherwise " O'Neil " becomes
            ' "'O''Neil'".
            If Str = Nothing Or Trim(Str) = Nothing Then
                Str = "''"
            Else
                Str = Replace(Trim(Str), "'", "''")
                Str = "'" & Str & "'"
            End If
            Return Str
        End Function

        Public Function IsStringADecimal(ByVal sS As String) As Boolean
            'Accepts digits with at most one decimal point

            Dim n As Integer = 0
            'Run through the numbers
            Dim s As String
            For I As Integer = 1 To sS.Length
                ' Each character is tested alone. Val is nonzero only for "1" to "9", so "0" needs
                ' the explicit check, and any other character such as "-" or a space fails. "3.14"
                ' passes, "1.2.3" fails at the second point, and an empty string or a lone "."
                ' passes.
                s = Mid(sS, I, 1)
                If s = "." Then
                    n += 1
                    If n > 1 Then Return False
                ElseIf Val(s) = 0 And s <> "0" Then
                    'Special case, 0 input. IE val("0")=0, so check to see if that's what's happening
                    Return False
                End If
            Next
            Return True

        End Function

        Public Function IsStringAnInteger(ByVal sS As String) As Boolean
            'Run through the numbers
            Dim s As String

            ' Uses the same per-character digit test with no point allowed. "42" passes, "4.2" and
            ' "-42" fail, and an empty string passes.
            For I As Integer = 1 To sS.Length
                s = Mid(sS, I, 1)
                If Val(s) = 0 And s <> "0" Then
                    'Special case, 0 input. IE val("0")=0, so check to see if that's what's happening
                    Return False
                End If
            Next
            Return True
        End Function

        Public Function IsStringANumber(ByVal sS As String) As Boolean
            ' Or evaluates both tests. Every string the integer test accepts also passes the
            ' decimal test, so the result always equals IsStringADecimal.
            Return IsStringAnInteger(sS) Or IsStringADecimal(sS)
        End Function

        Friend Sub CreateNewLibrary(ByVal FilePath As String)

            ' Without an overwrite flag, the copy throws if FilePath already exists, and the
            ' exception reaches the caller.
            File.Copy(Me.DatabaseStructureFile9, FilePath)

        End Sub

        Friend Function BackupLibrary() As Boolean
            'Creates a backup of the file.
            'The backups are stored in a backups folder inside the data folder

            'first, make sure the backups directory exists.
            Dim sBackupDir As String = My.Settings.DataFolderPath & "\" & "backups"
            ' Returns False if the backups folder cannot be created under DataFolderPath.
            If Not Directory.Exists(sBackupDir) Then
                Try
                    Directory.CreateDirectory(sBackupDir)
                Catch ex As Exception
                    Return False
                End Try
            End If

            Dim sFilePath As String = LSD.DatabaseFile
            Dim sFileName As String = GetFileNameFromPath(sFilePath)
            'Cut off the extra extension on the file name.
            sFileName = Mid(sFileName, 1, sFileName.Length - 4)
            ' The name becomes name + " Backup " + year-month-day hour.minute.second + ".aml". The
            ' parts are not zero-padded, and because the copy overwrites, two backups taken in the
            ' same second leave only one file.
            Dim sDestination As String = My.Settings.DataFolderPath & "\" & "backups" & "\" & sFileName & " " & "Backup " & Now.Year.ToString & "-" & Now.Month.ToString & "-" & Now.Day.ToString & " " & Now.Hour.ToString & "." & Now.Minute.ToString & "." & Now.Second.ToString & ".aml"
            Try
                File.Copy(sFilePath, sDestination, True)
                Return True
            Catch ex As Exception
                Return False
            End Try

        End Function

        ''' <summary>
        ''' Compacts into DBfilepath with "tmp" appended, so "Main Library.aml" goes to "Main
        ''' Library.amltmp" with the same password, then swaps the result in for the original. Jet
        ''' needs the file closed by all connections for the compact to run.
        ''' </summary>
        Friend Function CompactDatabase(ByVal DBfilepath As String) As Boolean
            Dim JetEngine As JRO.JetEngine
            Try
                JetEngine = New JRO.JetEngineClass
                If LSD.DatabaseStructureVersion = 7 Then
                    JetEngine.CompactDatabase( _
                        "Provider=Microsoft.Jet.OLEDB.4.0;" & _
                        "Jet OLEDB:Database Password=""<database password>"";" & _
                        "Data Source=" & DBfilepath, _
                            ";Provider=Microsoft.Jet.OLEDB.4.0;" _
                            & "Data Source=" & DBfilepath & "tmp" _
                            & ";Jet OLEDB:Database Password=""<database password>"";" & _
                             "Jet OLEDB:Engine Type=4")
                Else
                    JetEngine.CompactDatabase( _
                        "Provider=Microsoft.Jet.OLEDB.4.0;" & _
                        "Jet OLEDB:Database Password=""<database password>"";" & _
                        "Data Source=" & DBfilepath, _
                            ";Provider=Microsoft.Jet.OLEDB.4.0;" _
                            & "Data Source=" & DBfilepath & "tmp" _
                            & ";Jet OLEDB:Database Password=""<database password>"";" & _
                             "Jet OLEDB:Engine Type=5")
                End If
            Catch ex As Exception
                LSD.PassString = ex.Message
                Return False
            End Try
            Try
                ' The original is deleted before the rename, so if the move fails only the tmp
                ' file holds the data. When no tmp file exists, the original is left alone and
                ' True is still returned.
                If File.Exists(DBfilepath & "tmp") Then
                    File.Delete(DBfilepath)
                    File.Move(DBfilepath & "tmp", DBfilepath)
                End If
            Catch ex As Exception
                LSD.PassString = ex.Message
                Return False
            End Try
            Return True
        End Function

        Friend Sub AddBorrowerIfNotExist(ByVal BorrowerName As String)
            ' The lookup uses the Display_Name key, so the name must match exactly.
            Dim dr As DataRow = dsMain.People.FindByDisplay_Name(BorrowerName)

            If dr Is Nothing Then
                ' A new borrower gets empty strings in every other field and "None" in the last
                ' one.
                dsMain.People.AddPeopleRow(BorrowerName, "", "", "", "", "", "", "", "", "", "None")
            End If
            ' Saves every table on each call, even when the borrower already existed, so any other
            ' pending edits in dsMain are written too.
            SaveData()
        End Sub

    End Class
End Module
