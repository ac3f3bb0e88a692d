' Stand-in for the maker's licence and version web service (com.privitrasystems.www), which can't
' be had here. It makes no network call and always refuses: every call throws, so the start-up
' version check ends quietly and the program stays in trial mode.

Namespace com.privitrasystems.www

    ''' <summary>
    ''' The web service's client. Only the members the program calls.
    ''' </summary>
    Public Class WebServices

        Private _Timeout As Integer = 100000

        ' Milliseconds the caller is willing to wait. Kept, but nothing here waits.
        Public Property Timeout() As Integer
            Get
                Return _Timeout
            End Get
            Set(ByVal value As Integer)
                _Timeout = value
            End Set
        End Property

        ''' <summary>
        ''' Would return the date (Date.ToBinary) up to which the licence holds. Always refuses.
        ''' </summary>
        Public Function KeyCheckV3(ByVal oAL As objActivateLicenseV3) As Long
            Throw New System.Net.WebException("licence server refused")
        End Function

        ''' <summary>
        ''' Would return the newest version of the product. Always refuses.
        ''' </summary>
        Public Function VersionCheck(ByVal productID As String) As VersionInfo
            Throw New System.Net.WebException("licence server refused")
        End Function

    End Class

    ''' <summary>
    ''' What the program sends with a licence check (see modWebServices.GetOAL).
    ''' </summary>
    Public Class objActivateLicenseV3
        Public Property ComputerName As String
        Public Property KeyName As String
        Public Property OSFullName As String
        Public Property OSPlatform As String
        Public Property OSVersion As String
        Public Property ProductID As String
        Public Property TotalPhysicalMemoryMB As Long
    End Class

    ''' <summary>
    ''' What a version check returns.
    ''' </summary>
    Public Class VersionInfo
        Public Property VersionString As String
        Public Property DownloadURL As String
        Public Property ProductPageURL As String
    End Class

End Namespace
