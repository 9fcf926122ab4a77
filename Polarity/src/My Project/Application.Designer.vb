Namespace My
    Partial Friend Class MyApplication
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Polarity.MainApplication
        End Sub

        'The url given on the command line opens first; the config folder exists before any form reads it.
        Private Sub MyApplication_Startup(sender As Object, e As Global.Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            If e.CommandLine.Count > 0 Then Global.Polarity.MainApplication.CLISite = e.CommandLine(0)
            Global.Polarity.Constants.GLOBAL_CONF_FOLDER = Global.System.Windows.Forms.Application.StartupPath & "\Polarity_Config"
            Global.System.IO.Directory.CreateDirectory(Global.Polarity.Constants.GLOBAL_CONF_FOLDER)
        End Sub
    End Class
End Namespace
