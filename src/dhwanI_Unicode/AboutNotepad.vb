Namespace dhwanI_Unicode
  Public Class AboutNotepad
    Inherits System.Windows.Forms.Form

    Public Sub New()
      InitializeComponent()
      ' Joins the assembly title, a CRLF, and "Version " with the four-part version number.
      labelAbout.Text = My.Application.Info.Title & vbCrLf & "Version " & My.Application.Info.Version.ToString()
    End Sub
  End Class
End Namespace
