' Checks the first start: without a license the program reports trial mode, and the startup
' library setting names an existing Main Library.aml file that opened empty.
Imports Absolute_Media_Library.My

Public Class StartTests

    <Fact>
    Public Sub StartWritesFirstRunSettingsAndOpensANewStartupLibraryInTrialMode()
        Ui.Run(Sub()
                   Assert.Equal("Trial Mode", modWebServices.LicensedTo)
                   Assert.False(modWebServices.Licensed)
                   Dim startup As String = MySettings.Default.StartupLibraryFile
                   Assert.EndsWith("Main Library.aml", startup)
                   Assert.True(IO.File.Exists(startup.Replace("\", "/")))
                   ' Ui.Started holds the library file, Total text and version text captured when
                   ' Run first showed the main window.
                   Assert.Equal({startup, "Total  0", "9"}, Ui.Started)
               End Sub)
    End Sub

End Class
