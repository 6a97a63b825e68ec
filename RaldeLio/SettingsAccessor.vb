''' <summary>
''' The program's own settings (My.Settings); they are saved when the program ends.
''' </summary>
Friend NotInheritable Class SettingsAccessor

    Private Sub New()
    End Sub

    Public Shared Function GetSettings() As My.MySettings
        Return My.Settings
    End Function

End Class
