Namespace dhwanI_Unicode
  Partial Class frmPreference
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
    Friend WithEvents checkBoxShowJuktakhyara As System.Windows.Forms.CheckBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button

    Private Sub InitializeComponent()
      Me.checkBoxShowJuktakhyara = New System.Windows.Forms.CheckBox
      Me.btnOK = New System.Windows.Forms.Button
      Me.btnCancel = New System.Windows.Forms.Button
      Me.SuspendLayout()
      '
      'checkBoxShowJuktakhyara
      '
      Me.checkBoxShowJuktakhyara.AutoSize = True
      Me.checkBoxShowJuktakhyara.Location = New System.Drawing.Point(12, 12)
      Me.checkBoxShowJuktakhyara.Name = "checkBoxShowJuktakhyara"
      Me.checkBoxShowJuktakhyara.Text = "Show Juktakhyara (conjunct letters)"
      '
      'btnOK
      '
      Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
      Me.btnOK.Location = New System.Drawing.Point(110, 50)
      Me.btnOK.Name = "btnOK"
      Me.btnOK.Size = New System.Drawing.Size(75, 24)
      Me.btnOK.Text = "OK"
      '
      'btnCancel
      '
      Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
      Me.btnCancel.Location = New System.Drawing.Point(195, 50)
      Me.btnCancel.Name = "btnCancel"
      Me.btnCancel.Size = New System.Drawing.Size(75, 24)
      Me.btnCancel.Text = "Cancel"
      '
      'frmPreference
      '
      Me.AcceptButton = Me.btnOK
      Me.CancelButton = Me.btnCancel
      Me.ClientSize = New System.Drawing.Size(282, 86)
      Me.Controls.Add(Me.checkBoxShowJuktakhyara)
      Me.Controls.Add(Me.btnOK)
      Me.Controls.Add(Me.btnCancel)
      Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
      Me.MaximizeBox = False
      Me.MinimizeBox = False
      Me.Name = "frmPreference"
      Me.ShowInTaskbar = False
      Me.Text = "Preferences"
      Me.ResumeLayout(False)
      Me.PerformLayout()

    End Sub

#End Region
  End Class
End Namespace
