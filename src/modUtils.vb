Imports System.Collections.ObjectModel
Imports System.Xml.Serialization
Imports System
Imports System.IO

''' <summary>
''' Path, date, sorting and download helpers shared across the program.
''' </summary>
Module modUtils


    Public Function GetPathOfFile(ByVal FilePath As String) As String
        'Given a full file path, return the location of the file
        'Backslash appears to always be \ in filepaths
        'Get file path from the end of the string, when it hits \, break
        'Eg. given c:\mydocs\file.txt, return c:\mydocs
        Dim Pos As Integer
        ' Scans backward for the last backslash (or slash, the separator under Mono) but stops at
        ' position 3, so a separator in position 1 or 2 is never found. The result keeps the
        ' trailing separator: in "c:\mydocs\file.txt" it sits at position 10, giving "c:\mydocs\".
        ' With none found, Pos stays 0 and the result is empty.
        For I As Integer = FilePath.Length To 3 Step -1
            If Mid(FilePath, I, 1) = "\" Or Mid(FilePath, I, 1) = "/" Then
                Pos = I
                Exit For
            End If
        Next
        Return Mid(FilePath, 1, Pos)
    End Function

    Public Function GetFileNameFromPath(ByVal FilePath As String) As String
        Dim Pos As Integer
        For I As Integer = FilePath.Length To 3 Step -1
            If Mid(FilePath, I, 1) = "\" Or Mid(FilePath, I, 1) = "/" Then
                Pos = I
                Exit For
            End If
        Next
        ' Returns everything after the last backslash or slash, so "c:\mydocs\file.txt" gives "file.txt".
        ' With none found, Pos is 0 and the whole string comes back.
        Return Mid(FilePath, Pos + 1)
    End Function

    Public Function DBDateToShortDateString(ByVal Obj As Object) As String
        If IsDBNull(Obj) OrElse Obj Is Nothing OrElse Obj.ToString = "" Then Return ""
        ' Formats with the current culture's short date pattern. Text that is not a date makes
        ' CDate throw.
        Return CDate(Obj).ToShortDateString
    End Function

    ''' <summary>
    ''' Selection sort on a 1-based Collection by a property read through CallByName. Each pass
    ''' finds the lowest value (highest when descending) from j onward, removes it and reinserts it
    ''' before position j. The strict comparison takes the first of equal values and other items
    ''' only shift, so equal items keep their order. For example, 3,1,2 ascending becomes 1,3,2,
    ''' then 1,2,3.
    ''' </summary>
    Public Sub SortCollection(ByRef col As Collection, ByVal psSortPropertyName As String, _
        ByVal pbAscending As Boolean, Optional ByVal psKeyPropertyName As String = "")
        Dim lbIsNewLowest As Boolean
        Dim loObj As Object
        Dim lsKey As String
        Dim liLowestIndex As Integer
        Dim lvCurrent As Object
        Dim lvLowestSoFar As Object
        Dim lbUseKey As Boolean = (psKeyPropertyName <> "")
        For j As Integer = 1 To col.Count - 1
            loObj = col.Item(j)
            lvLowestSoFar = CallByName(loObj, psSortPropertyName, CallType.Get)
            liLowestIndex = j
            For iSearch As Integer = j + 1 To col.Count
                loObj = col.Item(iSearch)
                lvCurrent = CallByName(loObj, psSortPropertyName, CallType.Get)
                If pbAscending Then
                    lbIsNewLowest = (lvCurrent < lvLowestSoFar)
                Else
                    lbIsNewLowest = (lvCurrent > lvLowestSoFar)
                End If
                If lbIsNewLowest Then
                    lvLowestSoFar = lvCurrent
                    liLowestIndex = iSearch
                End If
                loObj = Nothing
            Next iSearch
            If liLowestIndex <> j Then
                loObj = col.Item(liLowestIndex)
                col.Remove(liLowestIndex)
                ' When a key property is named, the item is re-added under that key so lookups by
                ' key still work after the move.
                If lbUseKey Then
                    lsKey = CStr(CallByName(loObj, psKeyPropertyName, CallType.Get))
                    col.Add(loObj, lsKey, j)
                Else
                    col.Add(loObj, , j)
                End If
                loObj = Nothing
            End If
            loObj = Nothing
        Next j
    End Sub

    ''' <summary>
    ''' Returns the whole response body as text, or "" when no response is received. Errors while
    ''' reading the body are not caught. The reader and the response are closed either way.
    ''' </summary>
    Public Function DownloadFile(ByVal downloadUrl As String) As String
        Dim webr As System.Net.WebRequest
        webr = System.Net.WebRequest.Create(downloadUrl)
        Dim rs As System.Net.WebResponse
        Try
            rs = webr.GetResponse()
        Catch ex As Exception
            Return ""
        End Try
        Using rs
            Using sr As New System.IO.StreamReader(rs.GetResponseStream())
                Return sr.ReadToEnd
            End Using
        End Using
    End Function

End Module
