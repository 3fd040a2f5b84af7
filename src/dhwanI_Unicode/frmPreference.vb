Namespace dhwanI_Unicode
  Public Class frmPreference
    Inherits System.Windows.Forms.Form

    ' False only when the user closed the dialog with OK
    Public Cancelled As Boolean

    Public Sub New()
      InitializeComponent()
    End Sub

    ' Each time the dialog opens it shows the stored setting
    Private Sub frmPreference_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
      If Me.Visible Then
        checkBoxShowJuktakhyara.Checked = My.Settings.ShowJuktakhyara
        Cancelled = True
      End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
      My.Settings.ShowJuktakhyara = checkBoxShowJuktakhyara.Checked
      Cancelled = False
    End Sub
  End Class
End Namespace
