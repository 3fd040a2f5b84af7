Namespace dhwanI_Unicode
  ''' <summary>
  ''' The objects that the windows of the program share, each created once, and the calls
  ''' that Form1 makes to the system.
  ''' </summary>
  Public Module appMgr

    Public m_oClsOri As New clsOri
    Public m_frmFind As New frmFind
    Public m_charHelp As New CharHelp
    Public m_frmPreference As New frmPreference

    ' Stand-in for user32's SendMessage, which cannot be had here: it does, on the RichTextBox
    ' whose handle it gets, what the two messages that Form1 sends do.
    Public Function SendMessage(ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
      Dim box As RichTextBox = CType(Control.FromHandle(hWnd), RichTextBox)
      Select Case wMsg
        Case 201 ' EM_LINEFROMCHAR: the line of character index wParam
          Return box.GetLineFromCharIndex(wParam)
        Case 182 ' EM_LINESCROLL: scroll by lParam lines, the selection kept
          Dim iFirstLine As Integer = box.GetLineFromCharIndex(box.GetCharIndexFromPosition(New Point(0, 0)))
          Dim iTarget As Integer = Math.Max(0, Math.Min(iFirstLine + lParam, box.Lines.Length - 1))
          Dim iStart As Integer = box.SelectionStart
          Dim iLength As Integer = box.SelectionLength
          ' Scrolling up to a line from the end of the text brings that line to the top.
          box.Select(box.TextLength, 0)
          box.ScrollToCaret()
          box.Select(box.GetFirstCharIndexFromLine(iTarget), 0)
          box.ScrollToCaret()
          box.Select(iStart, iLength)
      End Select
      Return 0
    End Function

    Public Structure MOUSEINPUT
      Public type As Integer
      Public dx As Integer
      Public dy As Integer
      Public mouseData As Integer
      Public dwFlags As Integer
      Public time As Integer
    End Structure

    Public Declare Function SendInput Lib "user32" (ByVal nInputs As Integer, ByRef pInputs As MOUSEINPUT, ByVal cbSize As Integer) As Integer

  End Module
End Namespace
