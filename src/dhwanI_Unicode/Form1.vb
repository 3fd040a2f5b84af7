Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.Collections
Imports System.IO


Namespace dhwanI_Unicode
  Public Class Form1
    Inherits System.Windows.Forms.Form

    Private htItransOriMap As Hashtable
    Private htOriyaSpecialKeyMap As Hashtable
    Dim mbDirty As Boolean


    Public Sub New()
      '
      ' note: Add any constructor code after InitializeComponent call
      '
      InitializeComponent()
      ' Both tables must exist before the two keymap readers below run, because the readers add
      ' straight into them.
      htItransOriMap = New Hashtable()
      htOriyaSpecialKeyMap = New Hashtable()
      ' The keymap files are opened relative to the current working directory, so the keymaps
      ' folder must sit under the directory the program is started from.
      readOriyaKeymapFile()
      readoriyaSpeicalKeys()
      UpdateWithUserSettings()
      ' UpdateWithUserSettings reassigns the input text, which raises TextChanged and sets
      ' mbDirty, so the flag is cleared only after it.
      mbDirty = False
    End Sub

  
    'Private Senders

    Protected Sub menuItem_hlptopics_Click(ByVal sender As Object, _
      ByVal e As System.EventArgs) Handles menuItem_hlptopics.Click

      Dim newfrm As help

      newfrm = New help
      newfrm.ShowDialog(Me)

    End Sub


    Protected Sub menuItem_wordwrap_Click(ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles menuItem_wordwrap.Click
      If textBox_input.WordWrap = True Then
        textBox_input.WordWrap = False
        textBox_output.WordWrap = False
      Else
        textBox_input.WordWrap = True
        textBox_output.WordWrap = True
      End If
    End Sub


    Protected Sub menuItem_aboutpad_Click(ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles menuItem_aboutpad.Click
      Dim newdlg As AboutNotepad
      newdlg = New AboutNotepad
      newdlg.ShowDialog(Me)

    End Sub

    Protected Sub menuItem_del_Click(ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles menuItem_del.Click

      textBox_input.SelectedText = ""
    End Sub


    Protected Sub menuItem_paste_Click(ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles menuItem_paste.Click
      textBox_input.Paste()
    End Sub

    Protected Sub menuItem_copy_Click(ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles menuItem_copy.Click
      textBox_input.Copy()

    End Sub

    Protected Sub menuItem_cut_Click(ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles menuItem_cut.Click
      textBox_input.Cut()


    End Sub

    Protected Sub menuItem_undo_Click(ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles menuItem_undo.Click
      textBox_input.Undo()


    End Sub


    Protected Sub menuItem_pagesetup_Click(ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles menuItem_pagesetup.Click
      Me.PrintDocument1.DocumentName = Me.Text & "_odi.txt"
      pageSetupDialog1.Document = PrintDocument1
      pageSetupDialog1.ShowDialog()

    End Sub

    Protected Sub menuItem_color_Click(ByVal sender As Object, _
    ByVal e As System.EventArgs)
      colorDialog1.ShowDialog()
      Me.textBox_input.ForeColor = colorDialog1.Color
    End Sub

    Protected Sub menuItem_font_Click(ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles menuItem_font.Click

      fontDialog1.Font = textBox_input.Font
      ' The dialog result is not checked; on Cancel fontDialog1.Font still holds the font assigned
      ' just above, so the pane keeps its current font.
      fontDialog1.ShowDialog()
      Me.textBox_input.Font = fontDialog1.Font

      'Save the Selected Font As user settings
      My.Settings.EnglishFont = fontDialog1.Font
    End Sub

    Protected Sub menuItem_print_Click(ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles menuItem_print.Click

      printDialog1.AllowPrintToFile = True

      ' PageSetunpDialog
      ' PrintDialog
      Me.PrintDocument1.DocumentName = Me.Text & "_odi.txt"
      printDialog1.Document = Me.PrintDocument1
      If printDialog1.ShowDialog() = DialogResult.OK Then
        Me.PrintDocument1.Print()
      End If
    End Sub

    Protected Sub menuItem_selectAll_Click(ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles menuItem_selectAll.Click
      Me.textBox_input.SelectAll()

    End Sub

    Protected Sub menuItem_tmdt_Click(ByVal sender As Object, _
    ByVal e As System.EventArgs)
      Me.textBox_input.Text = Me.textBox_input.Text & _
      System.DateTime.Now.ToLongTimeString & System.DateTime.Now.ToLongDateString()

    End Sub

    Protected Sub menuItem_saveas_Click(ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles menuItem_saveas.Click

      Dim NewFileName As String
      Dim Data As String
      Dim wrtr As StreamWriter
      If saveFileDialog1.ShowDialog() <> DialogResult.OK Then
        Exit Sub
      End If
      NewFileName = saveFileDialog1.FileName
      Data = textBox_input.Text

      wrtr = New StreamWriter(NewFileName)
      ' WriteLine adds a line terminator after the text, so the saved file always ends with one.
      wrtr.WriteLine(Data)
      wrtr.Flush()
      Me.Text = NewFileName
      mbDirty = False

      wrtr.Close()

    End Sub


    Protected Sub menuitem_new_Click(ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles menuitem_new.Click
      Dim intentionofUser As MsgBoxResult
      If mbDirty = True Then
        intentionofUser = MsgBox("You have unsaved Data. Do You want to Ignore and open a new file ?", MsgBoxStyle.YesNo)

        If intentionofUser = MsgBoxResult.No Then
          Exit Sub
        End If
      End If
      ' Clearing the input raises TextChanged, which empties the output pane through its
      ' empty-result path.
      Me.textBox_input.Text = ""
      Me.Text = "Untiteled-dhwanI_Unicode"
      mbDirty = False
    End Sub


    Protected Sub menuItem_exit_Click(ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles menuItem_exit.Click
      Me.Close()
    End Sub

    Protected Sub menuItem_save_Click(ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles menuItem_save.Click
      Dim NewFileName As String
      Dim Data As String
      Dim wrtr As StreamWriter
      Data = textBox_input.Text
      ' An untitled document is recognised only by this exact title string, so it must match the
      ' one set in menuitem_new_Click.
      If Me.Text = "Untiteled-dhwanI_Unicode" Then

        If saveFileDialog1.ShowDialog() <> DialogResult.OK Then
          Exit Sub
        End If

        NewFileName = saveFileDialog1.FileName
      Else 'File being edited
        ' Once a file has been opened or saved, the window title holds its full path, and that
        ' path is reused as the save target.
        NewFileName = Me.Text
      End If

      wrtr = New StreamWriter(NewFileName)
      wrtr.WriteLine(Data)
      wrtr.Flush()

      Me.Text = NewFileName
      wrtr.Close()
      mbDirty = False

    End Sub


    Protected Sub menuItem_open_Click(ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles menuItem_open.Click
      Dim intentionofUser As MsgBoxResult
      Dim NewFileName As String
      Dim byteread As Integer
      Dim newStream As Stream = Nothing
      Dim newStreamReader As StreamReader
      Dim Data As String

      If mbDirty = True Then
        intentionofUser = MsgBox("You have unsaved Data. Do You want to Ignore and open a new file ?", MsgBoxStyle.YesNo)

        If intentionofUser = MsgBoxResult.No Then
          Exit Sub
        End If
      End If


      Try
        ' On Cancel the current text and title stay unchanged; the dialog keeps the last file name,
        ' so opening it anyway would reload that file over the user's edits.
        If openFileDialog1.ShowDialog() <> DialogResult.OK Then
          Exit Sub
        End If

        NewFileName = openFileDialog1.FileName
        newStream = openFileDialog1.OpenFile()
        newStreamReader = New StreamReader(newStream)

        Data = ""

        ' StreamReader.Read returns -1 only at end of stream, and each other value is one decoded
        ' UTF-16 unit.
        byteread = newStreamReader.Read()
        Do While byteread <> -1
          'Get next byte
          Data = Data & ChrW(byteread)
          byteread = newStreamReader.Read()
        Loop
        textBox_input.Text = Data

        Me.Text = NewFileName
        mbDirty = False
        newStream.Close()

      Catch exp As Exception
        ' A file that cannot be opened or read is reported, and a stream already open is closed.
        If Not newStream Is Nothing Then newStream.Close()
        MsgBox(exp.Message)
      End Try

    End Sub


#Region " To set up Odiya Keymaps "
    Private Sub readOriyaKeymapFile()

      Dim sr As StreamReader
      sr = File.OpenText(System.IO.Directory.GetCurrentDirectory & _
                                      "\keymaps\Oriya.kmap")
      Dim tempArray() As String

      ' Read and display lines from the file until the end 
      ' of the file is reached. 
      Do While sr.Peek() <> -1
        Dim s As String = sr.ReadLine
        If Trim(s) <> "" Then
          ' Only non-blank lines whose trimmed text does not start with // are treated as
          ' mappings.
          If Trim(s).Substring(0, 2) <> "//" Then


            ' Each mapping line is key=value, and only the first two parts of the split are used.
            ' A line with no = throws, and Hashtable.Add throws on a key that is already present,
            ' so each key may appear once.
            tempArray = s.Split("=")
            htItransOriMap.Add(tempArray(0), tempArray(1))

          End If
        End If
      Loop
      sr.Close()

      ' The converter receives this same Hashtable reference, so later changes to htItransOriMap
      ' are seen there too.
      appMgr.m_oClsOri.odiaHashTable = htItransOriMap
    End Sub

    Private Sub readoriyaSpeicalKeys()

      Dim sr As StreamReader
      sr = File.OpenText(System.IO.Directory.GetCurrentDirectory & _
                                      "\keymaps\Oriya_specialKeys.kmp")
      Dim tempArray() As String

      ' Read and display lines from the file until the end 
      ' of the file is reached. 
      Do While sr.Peek() <> -1
        Dim s As String = sr.ReadLine
        If Trim(s) <> "" Then
          If Trim(s).Substring(0, 2) <> "//" Then


            ' The same key=value rules as the main keymap apply here, including one entry per key.
            tempArray = s.Split("=")
            htOriyaSpecialKeyMap.Add(tempArray(0), tempArray(1))

          End If
        End If
        Loop

        sr.Close()

        appMgr.m_oClsOri.odiaSpecialHashTable = htOriyaSpecialKeyMap

    End Sub
#End Region

#Region " Form specific Utilities "
    ' Update With User Settings
    Private Sub UpdateWithUserSettings()
      Me.textBox_input.Font = My.Settings.EnglishFont
      ' A new Font is built from only the stored name, size and style.
      Me.textBox_output.Font = New Font(My.Settings.OdiaFont.Name, My.Settings.OdiaFont.Size, My.Settings.OdiaFont.Style)
      ' The stored setting means show, while the converter flag means remove, hence the Not.
      appMgr.m_oClsOri.removeJuktaKhyara = Not My.Settings.ShowJuktakhyara
      ' Show User the current selection in textBox_input 
      ' which in turn would update textBox_output based on the 
      ' changed preference from user
      Dim sData As String = Me.textBox_input.Text
      ' Clearing first guarantees that the next assignment really changes the text, so TextChanged
      ' fires and the output is rebuilt under the new preferences.
      Me.textBox_input.Text = ""
      Me.textBox_input.Text = sData
    End Sub

#End Region

#Region "Form Controls"

    Private Sub MenuItem_find_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem_find.Click
      ' The user Clicked on Find question
      appMgr.m_frmFind.Show()
    End Sub

    ' To Set the font in which the Odiya text would be displayed
    Private Sub MenuItem_OdiaFont_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem_OdiaFont.Click

      fontDialog1.Font = textBox_output.Font
      ' If the user cancels, fontDialog1.Font still holds the output font assigned above, so the
      ' font is effectively unchanged.
      fontDialog1.ShowDialog()
      Dim sData As String = textBox_output.Text
      ' The text is taken out before the font change and put back after, so it is re-added under
      ' the new font.
      textBox_output.Text = ""
      textBox_output.Font = New Font(fontDialog1.Font.Name, fontDialog1.Font.Size, fontDialog1.Font.Style)

      textBox_output.Text = sData

      'Save the Selected Font As user settings
      My.Settings.OdiaFont = fontDialog1.Font
    End Sub

    Private Sub MenuItem_charHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem_charHelp.Click
      ' At this point the character hash table might have been changed by the user , so just to be shure I set it again
      appMgr.m_charHelp.odiaHashTable = htItransOriMap
      ' Also repopulate the charhelp form in caser of top hashtable table was not populated before the charhelp form opens and something had to be read from the keymap file
      appMgr.m_charHelp.populateTheListBoxes()

      appMgr.m_charHelp.Show()

    End Sub

#End Region

    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
      If mbDirty = True Then
        Dim intentionofUser As MsgBoxResult
        intentionofUser = MsgBox("You have unsaved Data. Do You want to quit ?", MsgBoxStyle.YesNo)
        If intentionofUser = MsgBoxResult.No Then
          ' Cancelling the event keeps the form open with its text intact.
          e.Cancel = True
        End If
      End If
    End Sub


    Private Sub textBox_input_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles textBox_input.KeyDown
      If e.KeyCode = Keys.F6 Then
        ' The pane with focus is the source, and the other pane gets its matching line
        ' highlighted.
        LocateTexts(textBox_input, textBox_output)
      End If

    End Sub

    Private Sub textBox_output_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles textBox_output.KeyDown
      If e.KeyCode = Keys.F6 Then
        LocateTexts(textBox_output, textBox_input)
      End If


    End Sub
    Private Sub textBox_input_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles textBox_input.MouseDown
      If e.Button = Windows.Forms.MouseButtons.Right Then


      End If
    End Sub

    Private Sub textBox_output_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles textBox_output.MouseDown
      If e.Button = Windows.Forms.MouseButtons.Right Then
      End If
    End Sub


    Private Sub textBox_input_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles textBox_input.TextChanged
      Dim sTextIn As String
      Dim sTextOut As String

      Dim temp() As String
      Dim iLoopLimit As Integer
      Dim iLoopVar As Integer
      ' The textInpt variable contains the iTrans text 
      mbDirty = True

      ' we create a copy of the same so that we can show the Indic (Hindi) corresponding unicode characters
      sTextIn = textBox_input.Text
      ' there should not be any white spaces in the beginning
      sTextOut = Trim(appMgr.m_oClsOri.iTransToOdia(sTextIn))
      ' An empty conversion still falls through to the menu and highlight code below.
      If Trim(sTextOut) = "" Then
        Me.textBox_output.Text = ""
        GoTo updateMenusAndHighlight
      End If
      ' The converter output is read as space-separated hex tokens. Replacing 0x with &H lets CInt
      ' parse them, for example "0x41" becomes "&H41", which is 65, giving ChrW(65).
      If sTextOut <> "" Then
        temp = sTextOut.Split(" ")
        iLoopLimit = temp.Length()
        sTextOut = ""
        For iLoopVar = 0 To iLoopLimit - 1
          ' A token that CInt cannot parse throws here, because this part has no Try.
          sTextOut = sTextOut & ChrW(CInt(temp(iLoopVar).Replace("0x", "&H")))
        Next
        Me.textBox_output.Text = sTextOut
      End If
updateMenusAndHighlight:

      ' just to enable copy cut and -paste 
      ' In future we want to diasbale the user from modifying the textbox bue still would like him/her to be 
      ' able to perform cut copy opaste in ctributes in the input texgt box
      If textBox_input.SelectedText = "" Then
        Me.menuItem_cut.Enabled = True
        Me.menuItem_copy.Enabled = True
        Me.menuItem_del.Enabled = True
      Else
        ' Because we want the user to modify these contenets
        ' We intentionally want to prevent the user from doing so
        Me.menuItem_cut.Enabled = False
        Me.menuItem_copy.Enabled = False
        Me.menuItem_del.Enabled = False
      End If
      ' End


      Dim currentline, currentCharIndex As Long
      Dim CurrentCharIndexOnOdiaSide As Long
      Dim iTranslinetxt As String
      ' With a selection, the caret position used for the line lookup is the end of the selection.
      If textBox_input.SelectionLength = 0 Then
        currentCharIndex = textBox_input.SelectionStart
      Else
        currentCharIndex = textBox_input.SelectionStart + textBox_input.SelectionLength
      End If
      ' Every character is reset to black first, so only the current line ends up highlighted and
      ' earlier highlights do not build up.
      Me.textBox_output.SelectAll()
      Me.textBox_output.SelectionColor = Color.Black
      ' The returned value is used as a line index in both panes, so line N of the input is
      ' matched with line N of the output.
      currentline = appMgr.SendMessage(textBox_input.Handle, 201, currentCharIndex, 0)
      ' To try to Show the Text corresponding to the Odiya keying 


      Me.textBox_output.ScrollToCaret()

      ' Pl note That  -2 because of 2 additional extrac lines at the top which contects html and body begin tags 
      appMgr.SendMessage(textBox_output.Handle, 182, 0, currentline - 2)


      ' Scroll the body text box so that the cuurent Page at which the english translation starts
      ' takes up the first line of the body text box

      CurrentCharIndexOnOdiaSide = textBox_output.GetFirstCharIndexFromLine(currentline)
      ' Position the caret at the starting point of the Original Page String and then select the entire english transulation till the system feed (chrw(10))
      Dim lineNumber As Long
      lineNumber = textBox_output.GetLineFromCharIndex(CurrentCharIndexOnOdiaSide)

      Try
        iTranslinetxt = textBox_output.Lines(lineNumber)
        textBox_output.Select(CurrentCharIndexOnOdiaSide, iTranslinetxt.Length)
        textBox_output.SelectionColor = My.Settings.OdiaFontSelectionColor
      Catch ex As Exception

      End Try

    End Sub

#Region "Tool Strip Management"
    Private Sub ToolStripButtonFileOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonFileOpen.Click
      Me.menuItem_open_Click(sender, e)
    End Sub

    Private Sub ToolStripButtonFileSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonFileSave.Click
      Me.menuItem_save_Click(sender, e)
    End Sub

    Private Sub ToolStripButtonSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonSearch.Click
      appMgr.m_frmFind.Show()
    End Sub

    Private Sub ToolStripLabelEnglishFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripLabelEnglishFont.Click
      ' Just call the Menuitem Event Handler
      Me.menuItem_font_Click(sender, e)

    End Sub

    Private Sub ToolStripLabelOdiaFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripLabelOdiaFont.Click
      ' Just call the Menuitem Event Handler
      Me.MenuItem_OdiaFont_Click(sender, e)
    End Sub

    Private Sub ToolStripLabelCharHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripLabelCharHelp.Click
      Me.MenuItem_charHelp_Click(sender, e)
    End Sub
#End Region


#Region "Form Context Menu Events"

    Private Sub cmenuSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmenuSelectAll.Click
      ' select the text in the textbox control 
      Dim ctrl As RichTextBox

      ' Now we can reference ctrl, not the original sender object
      ctrl = TryCast(ContextMenuStripOdia.SourceControl, RichTextBox)

      If Not ctrl Is Nothing Then
        ctrl.Focus()
        ctrl.SelectAll()
        ctrl.Show()
        ctrl.SelectionStart = 0
        ctrl.SelectionLength = Len(ctrl.Text)

      End If

    End Sub

    Private Sub cmenuCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmenuCopy.Click
      ' copy the text to the clipboard 
      Dim ctrl As RichTextBox
      ctrl = TryCast(ContextMenuStripOdia.SourceControl, RichTextBox)
      If Not ctrl Is Nothing Then
        ctrl.Focus()
        ctrl.Copy()
      End If

    End Sub

    Private Sub cmenuLocate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmenuLocate.Click
      Dim ctrl As RichTextBox
      ctrl = TryCast(ContextMenuStripOdia.SourceControl, RichTextBox)
      If Not ctrl Is Nothing Then
        ' This string must match the Name set for the input box in the designer, or every locate
        ' request runs output to input.
        If ctrl.Name = "textBox_input" Then
          LocateTexts(textBox_input, textBox_output)
        Else
          LocateTexts(textBox_output, textBox_input)
        End If

      End If

    End Sub

#End Region

#Region "User Preference"
    Private Sub MenuItem_preferences_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_preferences.Click
      ' When we show the Preference form with ShowDialog() functiomnality 
      ' the code below does not execute until the user closes the form from 
      ' Preference module.
      ' Or in other words close the preference and update the screen with the user settings
      appMgr.m_frmPreference.ShowDialog()
      ' If the user presses ok then we need to refelect the new preference 
      ' settings in this form as active font or even input selection
      If appMgr.m_frmPreference.Cancelled = False Then
        UpdateWithUserSettings()
      End If

    End Sub
#End Region

#Region "Locating Text"
    ''' <summary>
    ''' This utility helps to locate the corresponding Text in the target text box and highlights it
    ''' Also , scrolls the text box up to that portion of text 
    ''' </summary>
    ''' <param name="srcTextBox">The textbox in which the current selection or the caret is</param>
    ''' <param name="targetTextBox">The textbox in which the function would try to locate the appropriate 
    ''' line corresponding to the selected line in the source textbox</param>
    ''' <remarks>mostly to be used in a multi lingual text editor / word pad like application</remarks>
    Private Sub LocateTexts(ByVal srcTextBox As RichTextBox, ByVal targetTextBox As RichTextBox)
      Dim currentline, currentCharIndex As Long
      Dim CurrentCharIndexOnOdiaSide As Long
      Dim iTranslinetxt As String
      If srcTextBox.SelectionLength = 0 Then
        currentCharIndex = srcTextBox.SelectionStart
      Else
        currentCharIndex = srcTextBox.SelectionStart + srcTextBox.SelectionLength
      End If

      currentline = appMgr.SendMessage(srcTextBox.Handle, 201, currentCharIndex, 0)


      ' The target pane is reset to black before one line is highlighted, the same as in
      ' TextChanged.
      targetTextBox.SelectAll()
      targetTextBox.SelectionColor = Color.Black


      targetTextBox.ScrollToCaret()


      '' Scroll the body text box so that the cuurent Page at which the english translation starts
      '' takes up the first line of the body text box
      appMgr.SendMessage(targetTextBox.Handle, 182, 0, currentline - 2)

      ' The same line number is used in both panes, so the highlighted lines only correspond while
      ' the panes stay line-aligned.
      CurrentCharIndexOnOdiaSide = targetTextBox.GetFirstCharIndexFromLine(currentline)
      ' Position the caret at the starting point of the Original Page String and then select the entire english transulation till the system feed (chrw(10))
      Dim lineNumber As Long
      lineNumber = targetTextBox.GetLineFromCharIndex(CurrentCharIndexOnOdiaSide)

      Try
        iTranslinetxt = targetTextBox.Lines(lineNumber)
        targetTextBox.Select(CurrentCharIndexOnOdiaSide, iTranslinetxt.Length)
        targetTextBox.SelectionColor = My.Settings.OdiaFontSelectionColor
      Catch ex As Exception

      End Try


      '' Now locate the text in the still selected text box at the cursor position
      CurrentCharIndexOnOdiaSide = srcTextBox.GetFirstCharIndexFromLine(currentline)
      ' Position the caret at the starting point of the Original Page String and then select the entire english transulation till the system feed (chrw(10))

      lineNumber = srcTextBox.GetLineFromCharIndex(CurrentCharIndexOnOdiaSide)

      ' Typically, the one taken from a iTrand transcribe dump having <PAGE> flags 
      srcTextBox.SelectAll()
      srcTextBox.SelectionColor = Color.Black
      srcTextBox.ScrollToCaret()
      Try
        iTranslinetxt = srcTextBox.Lines(lineNumber)
        srcTextBox.Select(CurrentCharIndexOnOdiaSide, iTranslinetxt.Length)

        srcTextBox.SelectionColor = My.Settings.OdiaFontSelectionColor
      Catch ex As Exception

      End Try

    End Sub
#End Region

#Region "Obsolate Code "


#Region " Page Flagging "
    Private Sub replaceSpecialCharAsUnderscore(ByVal sSpeciaChar As String, ByVal srcTextBox As RichTextBox)
      Dim position As Integer

      Dim oCompare As CompareMethod
      oCompare = CompareMethod.Text
      Try
        ' InStr is 1-based, so a match starting at the third character returns 3, which is index 2
        ' for Select.
        position = InStr(1, srcTextBox.Text, sSpeciaChar, oCompare)
        If position = 0 Then
          Exit Sub
        End If
        While position > 0

          srcTextBox.Select(position - 1, sSpeciaChar.Length)
          If srcTextBox.SelectedText.Length <> 0 Then
            srcTextBox.SelectedText = ""
          End If

          ' After the deletion, SelectionStart sits where the removed text began, so the character
          ' before it is the one that gets underlined.
          position = srcTextBox.SelectionStart - 1

          srcTextBox.Select(position, 1)

          If srcTextBox.SelectedText.Length <> 0 Then
            srcTextBox.Select(position, 1)
            srcTextBox.SelectionFont = New Drawing.Font(srcTextBox.SelectionFont.FontFamily, _
                                        srcTextBox.SelectionFont.Size, FontStyle.Underline)
          End If

          ' Each pass removes one occurrence, so the loop ends once InStr returns 0.
          position = InStr(1, srcTextBox.Text, sSpeciaChar, oCompare)

        End While
      Catch exp As Exception

      End Try
    End Sub

#End Region

#Region "Mouse Inp[ut Passing to Rich Textbox "
    ' SendMouseInput ::
    ' Simulate a  mouse click on the mouse position passed as argument
    ' in the source of control
    Private Sub SendMouseInput(ByVal MouseButton As Integer, _
    ByVal MouseArgs As System.Windows.Forms.MouseEventArgs)
      ' Simualtes A Mouse Input
      Dim tMouse As appMgr.MOUSEINPUT

      ' Setup a MOUSEINPUT structure
      With tMouse
        ' Type is Mouse
        .type = 0
        ' Send the X and Y co-ordinates and raise the appropriate flags
        .dx = MouseArgs.X
        .dy = MouseArgs.Y
        .mouseData = 0
        .dwFlags = MouseButton

        .time = 0

      End With

      ' Now we've set the structure, send the input to the operating system.

      ' One MOUSEINPUT structure is sent, and its size comes from Marshal.SizeOf so that it
      ' matches the marshalled layout.
      appMgr.SendInput(1, tMouse, System.Runtime.InteropServices.Marshal.SizeOf(tMouse))

    End Sub

#End Region

#End Region


#Region " Element Level MenuItems Click Event Handlers "
    ' When the Edit menu items are clicked the user wants to 
    ' Edit the transcription as per the iTrans script. So, we convert 
    ' the character selection back to iTrans script and pass the same 
    ' character as iTanrs script in case of Copy and cut. Necessary Flags 
    ' should also be set

   
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
      ' The whole output pane is drawn in one call at offset (100, 100). HasMorePages is never
      ' set, so the job prints a single page.
      e.Graphics.DrawString(Me.textBox_output.Text, textBox_output.Font, Brushes.Black, 100, 100)

    End Sub
#End Region

  End Class
End Namespace
