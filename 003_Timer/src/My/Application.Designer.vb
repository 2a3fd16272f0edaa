Option Strict On
Option Explicit On


Namespace My

   'The settings file and the command-line arguments rely on the WindowsForms application framework;
   'the compiler's My template supplies Main, which runs this application with TimerForm as its main form.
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
         Me.MainForm = Global.Timer.TimerForm
      End Sub
   End Class
End Namespace
