Namespace dhwanI_Unicode
  Partial Class help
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
    Friend WithEvents textBoxHelp As System.Windows.Forms.TextBox
    Friend WithEvents btnClose As System.Windows.Forms.Button

    Private Sub InitializeComponent()
      Me.textBoxHelp = New System.Windows.Forms.TextBox
      Me.btnClose = New System.Windows.Forms.Button
      Me.SuspendLayout()
      '
      'textBoxHelp
      '
      Me.textBoxHelp.Location = New System.Drawing.Point(12, 12)
      Me.textBoxHelp.Multiline = True
      Me.textBoxHelp.Name = "textBoxHelp"
      Me.textBoxHelp.ReadOnly = True
      Me.textBoxHelp.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
      Me.textBoxHelp.Size = New System.Drawing.Size(456, 260)
      Me.textBoxHelp.Text = "Type romanized (ITRANS) Odia in the left pane: the Odia text appears in the right pane as you type, " & _
        "for example namaskAra gives " & ChrW(&HB28) & ChrW(&HB2E) & ChrW(&HB38) & ChrW(&HB4D) & ChrW(&HB15) & ChrW(&HB3E) & ChrW(&HB30) & "." & vbCrLf & vbCrLf & _
        "Help > Character Help lists every ITRANS key beside the Odia text it gives." & vbCrLf & vbCrLf & _
        "F6 in either pane, or Locate on the right-click menu, highlights the caret's line in both panes." & vbCrLf & vbCrLf & _
        "Preferences: with Show Juktakhyara cleared, consonants in a row are kept apart instead of joining into a conjunct letter." & vbCrLf & vbCrLf & _
        "Format > Font sets the font of the left pane, Format > Odia Font that of the right pane; both are kept for the next start." & vbCrLf & vbCrLf & _
        "File opens and saves the ITRANS text of the left pane; Print prints the Odia text of the right pane."
      '
      'btnClose
      '
      Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.OK
      Me.btnClose.Location = New System.Drawing.Point(393, 282)
      Me.btnClose.Name = "btnClose"
      Me.btnClose.Size = New System.Drawing.Size(75, 24)
      Me.btnClose.Text = "Close"
      '
      'help
      '
      Me.AcceptButton = Me.btnClose
      Me.CancelButton = Me.btnClose
      Me.ClientSize = New System.Drawing.Size(480, 318)
      Me.Controls.Add(Me.textBoxHelp)
      Me.Controls.Add(Me.btnClose)
      Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
      Me.MaximizeBox = False
      Me.MinimizeBox = False
      Me.Name = "help"
      Me.ShowInTaskbar = False
      Me.Text = "Help Topics"
      Me.ResumeLayout(False)
      Me.PerformLayout()

    End Sub

#End Region
  End Class
End Namespace
