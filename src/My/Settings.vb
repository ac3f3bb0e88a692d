Namespace My

    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Mono's settings provider writes a setting that still holds its default (or was never read)
        ''' as an empty value, and an empty string then comes back instead of the default. Giving every
        ''' setting its current value first makes Save write them all as they are.
        ''' </summary>
        Public Overrides Sub Save()
            For Each p As Global.System.Configuration.SettingsProperty In Me.Properties
                Me(p.Name) = Me(p.Name)
            Next
            MyBase.Save()
        End Sub

    End Class

End Namespace
