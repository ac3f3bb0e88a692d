' Stands in for JRO, the Jet replication objects library, of which the program uses the Jet
' engine's CompactDatabase. The library files are SQLite databases (see OleDb.vb); compacting one
' writes a packed copy through SQLite's VACUUM INTO. The engine type and database password parts
' of the connection strings are not used: SQLite has one file format and nothing is encrypted.
Imports System.IO
Imports Mono.Data.Sqlite

Namespace JRO

    Public Class JetEngine

        ''' <summary>
        ''' Compacts the file named by SourceConnection's Data Source into a new file named by
        ''' DestConnection's. Throws when the source is missing or not a library file, when the
        ''' target exists already, and when the target can't be written.
        ''' </summary>
        Public Sub CompactDatabase(ByVal SourceConnection As String, ByVal DestConnection As String)
            Dim Source As String = OleDb.JetConnectionString.ExistingFile(SourceConnection)
            Dim TargetName As String = OleDb.JetConnectionString.DataSource(DestConnection)
            If TargetName = "" Then Throw New ArgumentException("The target connection string names no Data Source.")
            Dim Target As String = OleDb.JetConnectionString.FilePath(TargetName)
            If File.Exists(Target) Then Throw New IOException("Database '" & TargetName & "' already exists.")

            Using Connection As SqliteConnection = OleDb.JetConnectionString.Open(Source)
                Using Vacuum As New SqliteCommand("VACUUM INTO @Target", Connection)
                    Vacuum.Parameters.Add(New SqliteParameter("@Target", Target))
                    Vacuum.ExecuteNonQuery()
                End Using
            End Using
        End Sub

    End Class

    ''' <summary>
    ''' The class the program creates for the JetEngine it declares.
    ''' </summary>
    Public Class JetEngineClass
        Inherits JetEngine
    End Class

End Namespace
