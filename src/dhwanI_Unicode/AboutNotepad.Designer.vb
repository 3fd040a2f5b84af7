Namespace dhwanI_Unicode
  Partial Class AboutNotepad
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
    Friend WithEvents labelAbout As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button

    Private Sub InitializeComponent()
      Me.labelAbout = New System.Windows.Forms.Label
      Me.btnOK = New System.Windows.Forms.Button
      Me.SuspendLayout()
      '
      'labelAbout
      '
      Me.labelAbout.Location = New System.Drawing.Point(12, 12)
      Me.labelAbout.Name = "labelAbout"
      Me.labelAbout.Size = New System.Drawing.Size(256, 40)
      '
      'btnOK
      '
      Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
      Me.btnOK.Location = New System.Drawing.Point(193, 60)
      Me.btnOK.Name = "btnOK"
      Me.btnOK.Size = New System.Drawing.Size(75, 24)
      Me.btnOK.Text = "OK"
      '
      'AboutNotepad
      '
      Me.AcceptButton = Me.btnOK
      Me.ClientSize = New System.Drawing.Size(280, 96)
      Me.Controls.Add(Me.labelAbout)
      Me.Controls.Add(Me.btnOK)
      Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
      Me.MaximizeBox = False
      Me.MinimizeBox = False
      Me.Name = "AboutNotepad"
      Me.ShowInTaskbar = False
      Me.Text = "About"
      Me.ResumeLayout(False)

    End Sub

#End Region
  End Class
End Namespace
