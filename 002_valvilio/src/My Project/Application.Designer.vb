Option Strict On
Option Explicit On

Namespace My

    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.valvilio.frmHome
        End Sub

        ' frmHome closes itself from Load when the culture is not id-ID. Mono then goes on to show
        ' the disposed form and throws; the program has closed as frmHome meant it to.
        Protected Overrides Sub OnRun()
            Try
                MyBase.OnRun()
            Catch ex As ObjectDisposedException When ex.ObjectName = GetType(Global.valvilio.frmHome).FullName
            End Try
        End Sub
    End Class
End Namespace
