''' <summary>
''' Gives the running bar's own settings.
''' </summary>
Friend Module SettingsAccess

    Public Function GetSettings() As UserSettings
        Return Barre._settingsStore
    End Function

End Module
