Namespace dhwanI_Unicode
  ''' <summary>
  ''' A dialog shown modally from the Help menu, whose help text mentions ITRANS.
  ''' </summary>
  Public Class help
    Inherits System.Windows.Forms.Form

    Public Sub New()
      InitializeComponent()
    End Sub
  End Class
End Namespace
