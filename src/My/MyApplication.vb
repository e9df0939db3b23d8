' Sets up how the application starts and ends: the constructor fixes the startup options, then the
' framework asks for the main form and a splash screen, taking both from the default form
' instances.
Imports Microsoft.VisualBasic.ApplicationServices

Namespace My
    Partial Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            ' Closing the main form ends the application even while other forms are still open.
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.RentalInvoice.MDI
        End Sub
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateSplashScreen()
            Me.SplashScreen = Global.RentalInvoice.Start
        End Sub
    End Class
End Namespace
