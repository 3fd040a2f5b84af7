Namespace dhwanI_Unicode
  Public Class frmFind
    Inherits System.Windows.Forms.Form

    Public Sub New()
      InitializeComponent()
    End Sub

    ' Searches the main window's input pane from the end of its current selection onward
    Private Sub btnFindNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFindNext.Click
      Dim textBox As RichTextBox = My.Forms.Form1.textBox_input
      Dim iFound As Integer = textBox.Find(txtFind.Text, textBox.SelectionStart + textBox.SelectionLength, RichTextBoxFinds.None)
      If iFound < 0 Then
        MsgBox("Cannot find """ & txtFind.Text & """", MsgBoxStyle.Information)
      Else
        ' Mono's Find gives the index of the match without selecting it
        textBox.Select(iFound, txtFind.Text.Length)
        textBox.ScrollToCaret()
      End If
    End Sub

    ' The window is shared through appMgr, so closing it only hides it for the next Show
    Private Sub frmFind_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
      If e.CloseReason = CloseReason.UserClosing Then
        e.Cancel = True
        Me.Hide()
      End If
    End Sub
  End Class
End Namespace
