''' <summary>
''' Keeps the application's license state in module-level fields, stored in a key file and renewed
''' through a remote web service that also serves version checks. KeyCheckV3 moves a key file from
''' the old startup-folder path, then calls IsKeyFileValid to set Licensed, LicensedTo and
''' LicenseKey. Only when that succeeds does OnlineKeyCheck ask the service for a new expiry date,
''' which CreateKey writes back. CreateKey and IsKeyFileValid must use identical checksum formulas,
''' both built on the file's creation time.
''' </summary>
Module modWebServices
    Friend KeyFilePath As String = New IO.DirectoryInfo(My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData).Parent.FullName.ToString & "\AML_License.txt"
    Friend OldKeyFilePath As String = Application.StartupPath & "\License_Key.txt"
    Friend Licensed As Boolean
    Friend LicensedTo As String
    Friend LicenseKey As Integer
    Friend oAL As New com.privitrasystems.www.objActivateLicenseV3
    Public Sub KeyCheckV3()
        ' Runs before validation so that a key left at the old path is read from the new one.
        If System.IO.File.Exists(OldKeyFilePath) = True Then
            'move the old file
            System.IO.File.Move(OldKeyFilePath, KeyFilePath)
        End If

        IsKeyFileValid()

        If Licensed = True Then
            ' Relies on IsKeyFileValid having just set LicensedTo and LicenseKey, because the
            ' request sends LicensedTo and CreateKey rewrites both.
            OnlineKeyCheck()
        End If

    End Sub
    Public Sub OnlineKeyCheck()

        Dim binDate As Long
        Try
            Dim oWS As New com.privitrasystems.www.WebServices
            ' The timeout is in milliseconds. Any failure, including a timeout, exits through the
            ' Catch and leaves the current license state as it is.
            oWS.Timeout = 2000
            binDate = oWS.KeyCheckV3(GetOAL)
        Catch ex As Exception
            Exit Sub
        End Try

        ' The service returns a Date encoded with ToBinary. A past date revokes the license;
        ' otherwise the file is rewritten with the new expiry, which also renews its checksums.
        If Date.FromBinary(binDate) < Now Then  'the date has expired...
            System.IO.File.Delete(KeyFilePath)
            Licensed = False
            LicensedTo = "Trial Mode"
            LicenseKey = 0
        Else
            CreateKey(LicensedTo, LicenseKey, binDate)
        End If

    End Sub
    Public Function ValidateKey(ByVal Name As String, ByVal Key As Integer) As Boolean
        Name = Trim(Name)
        ' For an Integer, Key = Nothing repeats the zero test. Trim turns a name that is Nothing
        ' into an empty string.
        If Name = "" Or Name Is Nothing Or Key = 0 Or Key = Nothing Then Return False
        Dim mySum As Integer = 0
        Dim strCount As Integer = Len(Name)

        For y = 1 To strCount
            mySum = mySum + Asc(Mid(Name, y, 1))
        Next

        ' The key must equal the sum of the name's character codes times LicenseAlgorithmNumber
        ' plus a fixed offset. Integer arithmetic raises OverflowException for very long names.
        If Key = (mySum * LicenseAlgorithmNumber + 12151967) Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Function CreateKey(ByVal Name As String, ByVal Key As Integer, ByVal binDate As Long) As Boolean

        Try
            If System.IO.File.Exists(KeyFilePath) = True Then System.IO.File.Delete(KeyFilePath)
            ' Creating and closing an empty file first fixes the creation time that the checksums
            ' are built from. The second open only truncates the same file.
            FileOpen(1, KeyFilePath, OpenMode.Output, OpenAccess.Write)
            FileClose(1)

            Dim binCreateDate As Date = System.IO.File.GetCreationTime(KeyFilePath)

            FileOpen(1, KeyFilePath, OpenMode.Output, OpenAccess.Write)

            ' These fields are written in the order IsKeyFileValid reads them: name, key, creation
            ' checksum, expiry date, interval checksum.
            Write(1, Name)
            Write(1, Key)
            Write(1, (binCreateDate.DayOfYear * 1967) + (binCreateDate.Millisecond * 77))
            Write(1, binDate)
            Write(1, (CLng(binDate / 24434607) + binCreateDate.Year) + (binCreateDate.DayOfYear * 1234567))
            FileClose(1)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Friend Sub VersionCheck()
        ' Without a network this returns quietly. Service errors are swallowed by the outer Catch.
        If My.Computer.Network.IsAvailable = False Then Exit Sub
        Dim oVersionInfo As New com.privitrasystems.www.VersionInfo
        Dim oWS As New com.privitrasystems.www.WebServices
        oWS.Timeout = 2000
        Try
            oVersionInfo = oWS.VersionCheck(ProductID)
            ' Any difference in version, not only a higher one, is offered as an update.
            If oVersionInfo.VersionString <> Application.ProductVersion Then
                Dim userResponse As Windows.Forms.DialogResult
                userResponse = MsgBox("There is a newer version available.  Would you like to install it?", MsgBoxStyle.Information Or MsgBoxStyle.YesNo, "Version Check")
                If userResponse <> Windows.Forms.DialogResult.Yes Then Exit Sub
                Try
                    Dim strDL As String = Application.StartupPath & "\LSDownloader.exe"
                    ' End stops the application right after launching the downloader. If the
                    ' downloader cannot start, the product page is opened instead.
                    Process.Start(strDL, oVersionInfo.DownloadURL)
                    End
                Catch ex As Exception
                    Process.Start(oVersionInfo.ProductPageURL)
                    End
                End Try

            End If
        Catch ex As Exception
        End Try
    End Sub
    Friend Function GetOAL() As com.privitrasystems.www.objActivateLicenseV3
        ' This is a fresh object on each call. KeyName carries the licensee only after
        ' IsKeyFileValid has set LicensedTo.
        Dim oAL As New com.privitrasystems.www.objActivateLicenseV3
        oAL.ComputerName = My.Computer.Name
        oAL.KeyName = LicensedTo
        oAL.OSFullName = My.Computer.Info.OSFullName
        oAL.OSPlatform = My.Computer.Info.OSPlatform
        oAL.OSVersion = My.Computer.Info.OSVersion
        oAL.ProductID = ProductID
        ' Bytes are converted to whole megabytes by CLng: 8589934592 bytes gives 8192.
        oAL.TotalPhysicalMemoryMB = CLng(My.Computer.Info.TotalPhysicalMemory / 1048576)
        Return oAL
    End Function

    Friend Function IsKeyFileValid() As Boolean

        Dim currName As String = ""
        Dim currKey As String = ""
        Dim currInstalledDate As Long
        Dim currLastCheckedDate As Long
        Dim currIntervals As Long
        Dim iKey As Integer

        Try
            If System.IO.File.Exists(KeyFilePath) Then
                FileOpen(1, KeyFilePath, OpenMode.Input)
                Input(1, currName)
                Input(1, currKey)
                Input(1, currInstalledDate)
                Input(1, currLastCheckedDate)
                Input(1, currIntervals)
                FileClose(1)
                ' Val takes the leading number of the text. Non-numeric text gives 0, which
                ' ValidateKey rejects.
                iKey = CInt(Val(currKey))
                Dim binCreateDate As Date = System.IO.File.GetCreationTime(KeyFilePath)
                ' Both checksums are recomputed from the current creation time and the stored
                ' expiry, as CreateKey wrote them. Any mismatch or a past expiry deletes the file.
                If currInstalledDate <> binCreateDate.DayOfYear * 1967 + binCreateDate.Millisecond * 77 Or _
                    currIntervals <> (CLng(currLastCheckedDate / 24434607) + binCreateDate.Year) + (binCreateDate.DayOfYear * 1234567) Or _
                    Date.FromBinary(currLastCheckedDate) < Now Then

                    currName = "None"
                    iKey = 0
                    System.IO.File.Delete(KeyFilePath)
                End If
            Else
                currName = "None"
                iKey = 0
            End If
        Catch ex As Exception
            ' A short or unreadable file ends in trial mode, because "None" with key 0 fails
            ' ValidateKey.
            currName = "None"
            iKey = 0
        End Try
        currName = Trim(currName)
        If ValidateKey(currName, iKey) Then
            Licensed = True
            LicensedTo = currName
            LicenseKey = iKey
        Else
            Licensed = False
            LicensedTo = "Trial Mode"
            LicenseKey = 0
        End If
        Return Licensed
    End Function
End Module
Module modWebServicesAppData
    Friend Const ProductID As String = "AML"
    Friend Const LicenseAlgorithmNumber As Integer = 1989
    Friend Const UnLicensedLimit As Integer = 100
End Module
