''' <summary>
''' Values shared across the program. GLOBAL_CONF_FOLDER is the config folder; it is also read as the
''' bare name GLOBAL_CONF_FOLDER and as MainApplication.globalConfigFolder.
''' </summary>
Module Constants
    Public GLOBAL_CONF_FOLDER As String = Application.StartupPath & "\Polarity_Config"
End Module
