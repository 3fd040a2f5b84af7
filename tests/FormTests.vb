Imports dhwanI_Unicode.dhwanI_Unicode

' The jobs, run through the main window as the program creates it
Public Class FormTests

  ''' <summary>
  ''' These are the seven Unicode Oriya code points expected for ITRANS "namaskAra": na, ma, then
  ''' sa, virama and ka forming one conjunct, then the A sign and ra.
  ''' </summary>
  Private Shared ReadOnly namaskAra As String = ChrW(&HB28) & ChrW(&HB2E) & ChrW(&HB38) & ChrW(&HB4D) & ChrW(&HB15) & ChrW(&HB3E) & ChrW(&HB30)

  ' My.Forms' Form1, shown, with the working folder holding keymaps\
  Private Shared Function MainForm() As Form1
    ' Keymaps are read by relative path here and at the keymap count below, so the working folder
    ' must be the test output folder.
    IO.Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
    ' Every test reuses the same default instance while it is not disposed, so its title and panes
    ' carry over; each test sets the input it needs first.
    Global.dhwanI_Unicode.My.MyProject.Forms.Form1.Show()
    Return Global.dhwanI_Unicode.My.MyProject.Forms.Form1
  End Function

  ' Runs answer at the first idle moment while a modal window of type T is open, so that a
  ' dialog can be read and closed from within the test
  Private Shared Sub WhenOpen(Of T As Form)(ByVal answer As Action(Of T))
    ' Declared before the lambda is assigned so that the lambda can remove itself.
    Dim handler As EventHandler = Nothing
    handler = Sub(sender, e)
                For Each f As Form In Application.OpenForms
                  If TypeOf f Is T AndAlso f.Modal Then
                    ' Unsubscribing before answer runs stops a second firing while the dialog is
                    ' open, and it lets answer register a nested WhenOpen for the next dialog.
                    RemoveHandler Application.Idle, handler
                    answer(CType(f, T))
                    Exit For
                  End If
                Next
              End Sub
    ' This must be registered before the click that opens the dialog, because ShowDialog blocks
    ' until answer closes the dialog, and Idle still fires inside that modal loop.
    AddHandler Application.Idle, handler
  End Sub

  <Fact>
  Public Sub TypingConvertsLineByLine()
    Dim form = MainForm()
    ' Setting Text converts synchronously, so the output can be asserted on the next line.
    form.textBox_input.Text = "namaskAra"
    Assert.Equal(namaskAra, form.textBox_output.Text)
    form.textBox_input.Text = "a"
    Assert.Equal(ChrW(&HB05).ToString(), form.textBox_output.Text)
    ' Each input line gives its own output line.
    form.textBox_input.Text = "namaskAra" & vbLf & "oDiA"
    Assert.Equal({namaskAra, ChrW(&HB13) & ChrW(&HB21) & ChrW(&HB3F) & ChrW(&HB06)}, form.textBox_output.Lines)
  End Sub

  <Fact>
  Public Sub SpecialKeysAreReplacedFirstAndUnmappedCharactersPassThrough()
    Dim form = MainForm()
    ' kaa is kA through the special keys; a consonant alone takes the virama; ? is no key
    form.textBox_input.Text = "kaa k?"
    ' "kaa" becomes ka plus the A sign, the space passes through, the lone k gets the virama, and
    ' "?" is copied as it is.
    Assert.Equal(ChrW(&HB15) & ChrW(&HB3E) & " " & ChrW(&HB15) & ChrW(&HB4D) & "?", form.textBox_output.Text)
  End Sub

  <Fact>
  Public Sub SaveThenOpenGivesTheTextBack()
    Dim form = MainForm()
    Dim path As String = IO.Path.GetTempFileName()
    form.textBox_input.Text = "namaskAra"
    ' A titled document is saved to the path in its title
    form.Text = path
    ' Item 2 of the first menu saves to the title path, and item 0 empties both panes.
    form.Menu.MenuItems(0).MenuItems(2).PerformClick()
    form.Menu.MenuItems(0).MenuItems(0).PerformClick()
    Assert.Equal("", form.textBox_output.Text)
    ' The Open dialog's file name box is the topmost plain ComboBox
    WhenOpen(Of Form)(Sub(dialog)
                        ' The exact-type test leaves out ComboBox subclasses, and the box with the
                        ' smallest Top is taken.
                        dialog.Controls.OfType(Of ComboBox).Where(Function(c) c.GetType() Is GetType(ComboBox)).OrderBy(Function(c) c.Top).First().Text = path
                        dialog.AcceptButton.PerformClick()
                      End Sub)
    form.ToolStripButtonFileOpen.PerformClick()
    Assert.Equal(path, form.Text)
    ' Reading the file back adds a trailing line feed.
    Assert.Equal("namaskAra" & vbLf, form.textBox_input.Text)
    Assert.Equal(namaskAra, form.textBox_output.Lines(0))
    ' Open again, answered Yes to the unsaved-data question and then cancelled, keeps the edits
    form.textBox_input.Text = "oDiA"
    ' The first modal window is the unsaved-data question; once its handler is gone, the inner
    ' WhenOpen catches the Open dialog that Yes leads to.
    WhenOpen(Of Form)(Sub(message)
                        message.Controls.OfType(Of Button).First(Function(b) b.Text = "Yes").PerformClick()
                        WhenOpen(Of Form)(Sub(dialog) dialog.CancelButton.PerformClick())
                      End Sub)
    form.ToolStripButtonFileOpen.PerformClick()
    ' Cancelling that dialog leaves both the input and the title unchanged.
    Assert.Equal("oDiA", form.textBox_input.Text)
    Assert.Equal(path, form.Text)
  End Sub

  <Fact>
  Public Sub PreferenceOkReconvertsAndCancelChangesNothing()
    Dim form = MainForm()
    Dim zwnj As String = ChrW(&H200C)
    form.textBox_input.Text = "namaskAra"
    WhenOpen(Of frmPreference)(Sub(dialog)
                                 ' With the box unchecked, the conversion puts a ZWNJ after each
                                 ' syllable and keeps sa plus virama apart from ka.
                                 dialog.checkBoxShowJuktakhyara.Checked = False
                                 dialog.btnOK.PerformClick()
                               End Sub)
    form.MenuItem_preferences.PerformClick()
    Dim separated As String = ChrW(&HB28) & zwnj & ChrW(&HB2E) & zwnj & ChrW(&HB38) & ChrW(&HB4D) & zwnj & ChrW(&HB15) & ChrW(&HB3E) & zwnj & ChrW(&HB30) & zwnj
    Assert.Equal(separated, form.textBox_output.Text)
    WhenOpen(Of frmPreference)(Sub(dialog)
                                 dialog.checkBoxShowJuktakhyara.Checked = True
                                 ' Cancel leaves Cancelled True and the setting untouched, because
                                 ' only btnOK writes either of them.
                                 dialog.btnCancel.PerformClick()
                               End Sub)
    form.MenuItem_preferences.PerformClick()
    Assert.Equal(separated, form.textBox_output.Text)
    WhenOpen(Of frmPreference)(Sub(dialog)
                                 dialog.checkBoxShowJuktakhyara.Checked = True
                                 dialog.btnOK.PerformClick()
                               End Sub)
    ' Checking the box and pressing OK brings back the joined conjunct.
    form.MenuItem_preferences.PerformClick()
    Assert.Equal(namaskAra, form.textBox_output.Text)
  End Sub

  <Fact>
  Public Sub FindNextSelectsEachOccurrenceInTurn()
    Dim form = MainForm()
    form.textBox_input.Text = "ka kha" & vbLf & "ka"
    ' frmFind searches from the end of the selection, so an empty selection at 0 starts the search
    ' at the beginning.
    form.textBox_input.Select(0, 0)
    form.MenuItem_find.PerformClick()
    appMgr.m_frmFind.txtFind.Text = "ka"
    appMgr.m_frmFind.btnFindNext.PerformClick()
    Assert.Equal(0, form.textBox_input.SelectionStart)
    Assert.Equal(2, form.textBox_input.SelectionLength)
    appMgr.m_frmFind.btnFindNext.PerformClick()
    ' The second search starts at 2. "kha" holds no "ka", so the next match is the one after the
    ' line feed, at 7.
    Assert.Equal(7, form.textBox_input.SelectionStart)
    appMgr.m_frmFind.Close()
  End Sub

  <Fact>
  Public Sub CharacterHelpListsEachKeymapEntryOnce()
    Dim form = MainForm()
    Dim entries As Integer = 0
    ' One entry is counted per non-blank line that does not start with "//".
    For Each line As String In IO.File.ReadAllLines(IO.Path.Combine("keymaps", "Oriya.kmap"))
      If line.Trim() <> "" AndAlso Not line.Trim().StartsWith("//") Then entries += 1
    Next
    form.MenuItem_charHelp.PerformClick()
    ' The help is opened twice, but each list still holds one row per entry, because
    ' populateTheListBoxes clears both lists before filling them.
    form.ToolStripLabelCharHelp.PerformClick()
    Dim help = appMgr.m_charHelp
    Assert.Equal(entries, help.listBoxItrans.Items.Count)
    Assert.Equal(entries, help.listBoxOdia.Items.Count)
    ' The rows line up, so the index of "ka" in the ITRANS list finds its Odia text.
    Assert.Equal(ChrW(&HB15).ToString(), help.listBoxOdia.Items(help.listBoxItrans.Items.IndexOf("ka")))
    help.Close()
  End Sub

  <Fact>
  Public Sub HelpTopicsShowsHowToUseTheProgram()
    Dim form = MainForm()
    Dim text As String = Nothing
    WhenOpen(Of help)(Sub(dialog)
                        text = dialog.textBoxHelp.Text
                        dialog.btnClose.PerformClick()
                      End Sub)
    form.Menu.MenuItems(4).MenuItems(0).PerformClick()
    ' The text is read inside answer, before btnClose dismisses the dialog.
    Assert.Contains("ITRANS", text)
  End Sub

  <Fact>
  Public Sub AboutShowsNameAndVersion()
    Dim form = MainForm()
    Dim text As String = Nothing
    WhenOpen(Of AboutNotepad)(Sub(dialog)
                                text = dialog.labelAbout.Text
                                dialog.btnOK.PerformClick()
                              End Sub)
    form.Menu.MenuItems(4).MenuItems(2).PerformClick()
    Assert.Equal("dhwanIUnicode" & vbCrLf & "Version 1.0.0.0", text)
  End Sub
  <Fact>
  Public Sub ExitWithUnsavedChangesAsksAndNoKeepsTheWindow()
    Dim form = MainForm()
    form.textBox_input.Text = "ka"
    WhenOpen(Of Form)(Sub(dialog) dialog.Controls.OfType(Of Button).First(Function(b) b.Text = "No").PerformClick())
    ' Answering No to the unsaved-data question must keep the window open and the text unchanged.
    form.Menu.MenuItems(0).MenuItems(8).PerformClick()
    Assert.True(form.Visible)
    Assert.Equal("ka", form.textBox_input.Text)
  End Sub

  <Fact>
  Public Sub EditCutAndPasteActOnTheInputPane()
    Dim form = MainForm()
    form.textBox_input.Text = "namaskAra"
    ' The test relies on Edit item 9 selecting everything, so that item 2's cut empties the pane.
    form.Menu.MenuItems(1).MenuItems(9).PerformClick()
    form.Menu.MenuItems(1).MenuItems(2).PerformClick()
    Assert.Equal("", form.textBox_input.Text)
    Assert.Equal("", form.textBox_output.Text)
    ' Item 4 pastes what was cut.
    form.Menu.MenuItems(1).MenuItems(4).PerformClick()
    ' Mono pastes through RTF, which ends the text with a line end
    Assert.Equal("namaskAra", form.textBox_input.Text.TrimEnd())
  End Sub

  <Fact>
  Public Sub WordWrapTogglesBothPanes()
    Dim form = MainForm()
    Dim wrapped As Boolean = form.textBox_input.WordWrap
    form.Menu.MenuItems(2).MenuItems(0).PerformClick()
    Assert.Equal(Not wrapped, form.textBox_input.WordWrap)
    Assert.Equal(Not wrapped, form.textBox_output.WordWrap)
    ' The second toggle restores the starting state for the other tests that share the form.
    form.Menu.MenuItems(2).MenuItems(0).PerformClick()
  End Sub

  ' Opens the context menu on a pane as a right click does, through the pane's WM_CONTEXTMENU
  Private Shared Sub RightClick(ByVal pane As Control)
    ' The protected WndProc is reached by reflection; an lParam of -1 marks a keyboard-style
    ' context request with no mouse position.
    Dim message As Message = Message.Create(pane.Handle, &H7B, pane.Handle, New IntPtr(-1))
    GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(pane, {message})
  End Sub

  <Fact>
  Public Sub ContextMenuActsOnTheClickedPane()
    Dim form = MainForm()
    form.textBox_input.Text = "namaskAra" & vbLf & "oDiA"
    form.textBox_input.Select(12, 0)
    ' Locate from the input pane highlights the caret's line, the second, in the output pane
    RightClick(form.textBox_input)
    form.cmenuLocate.PerformClick()
    Assert.Equal(form.textBox_output.GetFirstCharIndexFromLine(1), form.textBox_output.SelectionStart)
    Assert.Equal(form.textBox_output.Lines(1).Length, form.textBox_output.SelectionLength)
    ' The located line is also coloured with the configured selection colour.
    Assert.Equal(Global.dhwanI_Unicode.My.MySettings.Default.OdiaFontSelectionColor, form.textBox_output.SelectionColor)
    ' Select All from the output pane selects the output pane
    RightClick(form.textBox_output)
    form.cmenuSelectAll.PerformClick()
    ' Select All acts on the pane the menu was opened on, not on the input pane.
    Assert.Equal(form.textBox_output.Text, form.textBox_output.SelectedText)
  End Sub

End Class
