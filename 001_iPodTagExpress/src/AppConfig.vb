''' <summary>
''' View options shared by the main form and the audio player.
''' </summary>
Module AppConfig

    Friend NotInheritable Class ViewOptions
        ' The player volume, 0 to 100; loaded and saved with the window settings.
        Public Shared Volume As Integer = 50
    End Class

End Module
