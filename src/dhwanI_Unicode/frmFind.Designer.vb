Namespace dhwanI_Unicode
  Partial Class frmFind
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
    Friend WithEvents labelFind As System.Windows.Forms.Label
    Friend WithEvents txtFind As System.Windows.Forms.TextBox
    Friend WithEvents btnFindNext As System.Windows.Forms.Button

    Private Sub InitializeComponent()
      Me.labelFind = New System.Windows.Forms.Label
      Me.txtFind = New System.Windows.Forms.TextBox
      Me.btnFindNext = New System.Windows.Forms.Button
      Me.SuspendLayout()
      '
      'labelFind
      '
      Me.labelFind.AutoSize = True
      Me.labelFind.Location = New System.Drawing.Point(12, 15)
      Me.labelFind.Name = "labelFind"
      Me.labelFind.Text = "Find what:"
      '
      'txtFind
      '
      Me.txtFind.Location = New System.Drawing.Point(80, 12)
      Me.txtFind.Name = "txtFind"
      Me.txtFind.Size = New System.Drawing.Size(200, 20)
      '
      'btnFindNext
      '
      Me.btnFindNext.Location = New System.Drawing.Point(290, 10)
      Me.btnFindNext.Name = "btnFindNext"
      Me.btnFindNext.Size = New System.Drawing.Size(80, 24)
      Me.btnFindNext.Text = "Find Next"
      '
      'frmFind
      '
      Me.AcceptButton = Me.btnFindNext
      Me.ClientSize = New System.Drawing.Size(382, 46)
      Me.Controls.Add(Me.labelFind)
      Me.Controls.Add(Me.txtFind)
      Me.Controls.Add(Me.btnFindNext)
      Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
      Me.MaximizeBox = False
      Me.MinimizeBox = False
      Me.Name = "frmFind"
      Me.ShowInTaskbar = False
      Me.Text = "Find"
      Me.ResumeLayout(False)
      Me.PerformLayout()

    End Sub

#End Region
  End Class
End Namespace
