' Stands in for Microsoft Access, the host program the library is handed to for editing
' (Microsoft.Office.Interop.Access.Application). Access itself is not rebuilt: this plain stand-in
' checks the file is there and keeps the path it was handed, and says so on the console.
Imports System.IO

Namespace Microsoft.Office.Interop.Access

    Public Class Application

        ''' <summary>
        ''' True leaves the program open for the user once the caller lets go of it.
        ''' </summary>
        Public Property UserControl() As Boolean

        ''' <summary>
        ''' The database last handed to OpenCurrentDatabase, "" before.
        ''' </summary>
        Public ReadOnly Property CurrentDatabasePath() As String
            Get
                Return mCurrentDatabasePath
            End Get
        End Property
        Private mCurrentDatabasePath As String = ""

        Public Sub OpenCurrentDatabase(ByVal filepath As String, Optional ByVal Exclusive As Boolean = False, Optional ByVal bstrPassword As String = "")
            If Not File.Exists(filepath) Then Throw New FileNotFoundException("Could not find file '" & filepath & "'.", filepath)
            mCurrentDatabasePath = filepath
            Console.WriteLine("Access stand-in: opened " & filepath)
        End Sub

    End Class

End Namespace
