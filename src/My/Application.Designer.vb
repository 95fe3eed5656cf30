Option Strict On
Option Explicit On

Namespace My

    'The part of My.MyApplication that the compiler's My template leaves to the project.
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
            Me.MainForm = Global.GarmeNex.frmMain
        End Sub

        ''' <summary>
        ''' What a screen leaves unhandled (a Save or Delete that SQL Server refuses) is shown, and
        ''' the program goes on, as on Windows; Mono would otherwise end the program.
        ''' </summary>
        Private Sub MyApplication_UnhandledException(sender As Object, e As Global.Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            Global.System.Windows.Forms.MessageBox.Show(e.Exception.Message)
            e.ExitApplication = False
        End Sub
    End Class
End Namespace
