Option Strict On
Option Explicit On

Namespace My

    'The application framework: Sub Main, made by the compiler for MyType WindowsForms, runs
    'My.Application, which shows the main form named here and saves My.Settings at exit.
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
            Me.MainForm = Global.Programmer_GPRS_DalsaTia.Form_Programmer_GPRS_DalsaTia
        End Sub

    End Class

End Namespace
