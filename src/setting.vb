''' <summary>
''' Declares the settings window, which btnSettings on a Browser opens with the title "Settings".
''' </summary>
Public Class setting

End Class
