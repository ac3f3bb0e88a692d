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
                   Assert.Equal(startup, modData.LSD.DatabaseFile)
                   Assert.Equal("Total  0", Ui.Main.slblTotal.Text)
                   Assert.Equal("9", Ui.Main.slblDBversion.Text)
                   Assert.True(Ui.Main.ugTitles.Visible)
               End Sub)
    End Sub

End Class
