Namespace dhwanI_Unicode
  Partial Class CharHelp
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
      If disposing Then
        If Not (components Is Nothing) Then
          components.Dispose()
        End If
      End If
      MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer
    Friend WithEvents listBoxItrans As System.Windows.Forms.ListBox
    Friend WithEvents listBoxOdia As System.Windows.Forms.ListBox

    Private Sub InitializeComponent()
      Me.listBoxItrans = New System.Windows.Forms.ListBox
      Me.listBoxOdia = New System.Windows.Forms.ListBox
      Me.SuspendLayout()
      '
      'listBoxItrans
      '
      Me.listBoxItrans.Dock = System.Windows.Forms.DockStyle.Left
      Me.listBoxItrans.IntegralHeight = False
      Me.listBoxItrans.Name = "listBoxItrans"
      Me.listBoxItrans.Size = New System.Drawing.Size(120, 400)
      '
      'listBoxOdia
      '
      Me.listBoxOdia.Dock = System.Windows.Forms.DockStyle.Fill
      Me.listBoxOdia.IntegralHeight = False
      Me.listBoxOdia.Name = "listBoxOdia"
      '
      'CharHelp
      '
      Me.ClientSize = New System.Drawing.Size(260, 400)
      Me.Controls.Add(Me.listBoxOdia)
      Me.Controls.Add(Me.listBoxItrans)
      Me.Name = "CharHelp"
      Me.ShowInTaskbar = False
      Me.Text = "Character Help"
      Me.ResumeLayout(False)

    End Sub

#End Region
  End Class
End Namespace
