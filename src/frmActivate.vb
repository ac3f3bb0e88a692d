''' <summary>
''' Takes the licensed name and key. A key that ValidateKey refuses is refused here; one it accepts
''' goes to the licence server (KeyCheckV3), and only the server's answer writes the key file. If
''' the server refuses or can't be reached, the licence state stays as it was.
''' </summary>
Public Class frmActivate

    Private Sub cmdActivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdActivate.Click
        Dim sName As String = Trim(txtName.Text)
        Dim iKey As Integer

        If sName = "" Then
            MsgBox("Please enter the name the license is registered to.", MsgBoxStyle.Exclamation, "Activate")
            Exit Sub
        End If
        If Not Integer.TryParse(Trim(txtKey.Text), iKey) OrElse Not ValidateKey(sName, iKey) Then
            MsgBox("The license key is not valid for this name.", MsgBoxStyle.Exclamation, "Activate")
            Exit Sub
        End If

        'GetOAL sends LicensedTo as the key name, so it is set before the call and put back on failure.
        Dim wasLicensed As Boolean = Licensed
        Dim wasLicensedTo As String = LicensedTo
        Dim wasLicenseKey As Integer = LicenseKey
        Dim activated As Boolean = False
        Try
            LicensedTo = sName
            LicenseKey = iKey
            Dim oWS As New com.privitrasystems.www.WebServices
            oWS.Timeout = 2000
            Dim binDate As Long = oWS.KeyCheckV3(GetOAL)
            If Date.FromBinary(binDate) >= Now Then activated = CreateKey(sName, iKey, binDate)
        Catch ex As Exception
            activated = False
        End Try

        If Not activated Then
            Licensed = wasLicensed
            LicensedTo = wasLicensedTo
            LicenseKey = wasLicenseKey
            MsgBox("Activation failed: the license server did not confirm the key." _
                & If(Licensed, "", "  The program stays in trial mode."), MsgBoxStyle.Exclamation, "Activate")
            Exit Sub
        End If

        Licensed = True
        MsgBox("Activation succeeded.  Licensed to " & sName & ".", MsgBoxStyle.Information, "Activate")
        Me.Close()
    End Sub

End Class
