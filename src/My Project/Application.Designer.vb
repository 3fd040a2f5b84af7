Namespace My

  ' Starts the program through the Windows Forms application model: Form1 is the main window,
  ' and the user settings are saved when it closes.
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
      Me.MainForm = Global.dhwanI_Unicode.dhwanI_Unicode.Form1
    End Sub
  End Class
End Namespace
