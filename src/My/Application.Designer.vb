Option Strict On
Option Explicit On

Namespace My

    'NOTA: questo file è generato automaticamente; non modificarlo direttamente.
    ' Per apportare modifiche o in caso di errori di compilazione in questo file,
    ' passare a Progettazione progetti (scegliere Proprietà progetto).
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
            Me.MainForm = Global.DX_Fighter_Cluster.Form1
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateSplashScreen()
            Me.SplashScreen = Global.DX_Fighter_Cluster.SplashScreen1
        End Sub
    End Class
End Namespace
