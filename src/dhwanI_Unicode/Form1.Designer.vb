Namespace dhwanI_Unicode
  Partial Class Form1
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
    Private pageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Private colorDialog1 As System.Windows.Forms.ColorDialog
    Private fontDialog1 As System.Windows.Forms.FontDialog
    Private openFileDialog1 As System.Windows.Forms.OpenFileDialog
    Private printDialog1 As System.Windows.Forms.PrintDialog
    Private saveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Private statusBar1 As System.Windows.Forms.StatusBar
    Private menuItem4 As System.Windows.Forms.MenuItem
    Private menuItem3 As System.Windows.Forms.MenuItem
    Private WithEvents menuItem_aboutpad As System.Windows.Forms.MenuItem
    Private WithEvents menuItem_hlptopics As System.Windows.Forms.MenuItem
    Private WithEvents menuItem_font As System.Windows.Forms.MenuItem
    Private WithEvents menuItem_wordwrap As System.Windows.Forms.MenuItem
    Private WithEvents menuItem_selectAll As System.Windows.Forms.MenuItem
    Private menuItem6 As System.Windows.Forms.MenuItem
    Private menuItem1 As System.Windows.Forms.MenuItem
    Private WithEvents menuItem_del As System.Windows.Forms.MenuItem
    Private WithEvents menuItem_paste As System.Windows.Forms.MenuItem
    Private WithEvents menuItem_copy As System.Windows.Forms.MenuItem
    Private WithEvents menuItem_cut As System.Windows.Forms.MenuItem
    Private WithEvents menuItem_undo As System.Windows.Forms.MenuItem
    Private menuItem13 As System.Windows.Forms.MenuItem
    Private WithEvents menuItem_exit As System.Windows.Forms.MenuItem
    Private WithEvents menuItem_print As System.Windows.Forms.MenuItem
    Private WithEvents menuItem_pagesetup As System.Windows.Forms.MenuItem
    Private WithEvents menuItem_saveas As System.Windows.Forms.MenuItem
    Private WithEvents menuItem_save As System.Windows.Forms.MenuItem
    Private WithEvents menuItem_open As System.Windows.Forms.MenuItem
    Private WithEvents menuitem_new As System.Windows.Forms.MenuItem
    Private menuItem_help As System.Windows.Forms.MenuItem
    Private menuItem_format As System.Windows.Forms.MenuItem
    Private menuItem_edit As System.Windows.Forms.MenuItem
    Private menuItem_file As System.Windows.Forms.MenuItem
    Private mainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButtonFileOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonFileSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonSearch As System.Windows.Forms.ToolStripButton
    Friend WithEvents textBox_input As System.Windows.Forms.RichTextBox
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents textBox_output As System.Windows.Forms.RichTextBox
    Friend WithEvents ToolStripLabelEnglishFont As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabelOdiaFont As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabelCharHelp As System.Windows.Forms.ToolStripLabel

#Region "Form Controls"
    ' Contains all the menu items on the main menu bar
    ' File Save Edit etc
    Friend WithEvents ContextMenuStripOdia As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmenuSelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmenuCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_preferences As System.Windows.Forms.MenuItem
    Friend WithEvents cmenuLocate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
#End Region

    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem_find As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem_OdiaFont As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem_charHelp As System.Windows.Forms.MenuItem

    Private Sub InitializeComponent()
      Me.components = New System.ComponentModel.Container
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
      Me.pageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
      Me.menuItem_print = New System.Windows.Forms.MenuItem
      Me.menuItem_pagesetup = New System.Windows.Forms.MenuItem
      Me.colorDialog1 = New System.Windows.Forms.ColorDialog
      Me.menuItem_wordwrap = New System.Windows.Forms.MenuItem
      Me.menuItem_paste = New System.Windows.Forms.MenuItem
      Me.menuItem_saveas = New System.Windows.Forms.MenuItem
      Me.menuItem_help = New System.Windows.Forms.MenuItem
      Me.menuItem_hlptopics = New System.Windows.Forms.MenuItem
      Me.menuItem3 = New System.Windows.Forms.MenuItem
      Me.menuItem_aboutpad = New System.Windows.Forms.MenuItem
      Me.MenuItem_charHelp = New System.Windows.Forms.MenuItem
      Me.menuItem_file = New System.Windows.Forms.MenuItem
      Me.menuitem_new = New System.Windows.Forms.MenuItem
      Me.menuItem_open = New System.Windows.Forms.MenuItem
      Me.menuItem_save = New System.Windows.Forms.MenuItem
      Me.menuItem4 = New System.Windows.Forms.MenuItem
      Me.menuItem13 = New System.Windows.Forms.MenuItem
      Me.menuItem_exit = New System.Windows.Forms.MenuItem
      Me.menuItem_cut = New System.Windows.Forms.MenuItem
      Me.menuItem_selectAll = New System.Windows.Forms.MenuItem
      Me.mainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
      Me.menuItem_edit = New System.Windows.Forms.MenuItem
      Me.menuItem_undo = New System.Windows.Forms.MenuItem
      Me.menuItem1 = New System.Windows.Forms.MenuItem
      Me.menuItem_copy = New System.Windows.Forms.MenuItem
      Me.menuItem_del = New System.Windows.Forms.MenuItem
      Me.MenuItem2 = New System.Windows.Forms.MenuItem
      Me.MenuItem_find = New System.Windows.Forms.MenuItem
      Me.menuItem6 = New System.Windows.Forms.MenuItem
      Me.menuItem_format = New System.Windows.Forms.MenuItem
      Me.menuItem_font = New System.Windows.Forms.MenuItem
      Me.MenuItem_OdiaFont = New System.Windows.Forms.MenuItem
      Me.MenuItem_preferences = New System.Windows.Forms.MenuItem
      Me.statusBar1 = New System.Windows.Forms.StatusBar
      Me.fontDialog1 = New System.Windows.Forms.FontDialog
      Me.openFileDialog1 = New System.Windows.Forms.OpenFileDialog
      Me.saveFileDialog1 = New System.Windows.Forms.SaveFileDialog
      Me.printDialog1 = New System.Windows.Forms.PrintDialog
      Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
      Me.ToolStripButtonFileOpen = New System.Windows.Forms.ToolStripButton
      Me.ToolStripButtonFileSave = New System.Windows.Forms.ToolStripButton
      Me.ToolStripButtonSearch = New System.Windows.Forms.ToolStripButton
      Me.ToolStripLabelEnglishFont = New System.Windows.Forms.ToolStripLabel
      Me.ToolStripLabelOdiaFont = New System.Windows.Forms.ToolStripLabel
      Me.ToolStripLabelCharHelp = New System.Windows.Forms.ToolStripLabel
      Me.textBox_input = New System.Windows.Forms.RichTextBox
      Me.ContextMenuStripOdia = New System.Windows.Forms.ContextMenuStrip(Me.components)
      Me.cmenuSelectAll = New System.Windows.Forms.ToolStripMenuItem
      Me.cmenuCopy = New System.Windows.Forms.ToolStripMenuItem
      Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
      Me.cmenuLocate = New System.Windows.Forms.ToolStripMenuItem
      Me.Splitter1 = New System.Windows.Forms.Splitter
      Me.textBox_output = New System.Windows.Forms.RichTextBox
      Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
      Me.ToolStrip1.SuspendLayout()
      Me.ContextMenuStripOdia.SuspendLayout()
      Me.SuspendLayout()
      '
      'menuItem_print
      '
      Me.menuItem_print.Index = 6
      resources.ApplyResources(Me.menuItem_print, "menuItem_print")
      '
      'menuItem_pagesetup
      '
      Me.menuItem_pagesetup.Index = 5
      resources.ApplyResources(Me.menuItem_pagesetup, "menuItem_pagesetup")
      '
      'menuItem_wordwrap
      '
      Me.menuItem_wordwrap.Index = 0
      resources.ApplyResources(Me.menuItem_wordwrap, "menuItem_wordwrap")
      '
      'menuItem_paste
      '
      Me.menuItem_paste.Index = 4
      resources.ApplyResources(Me.menuItem_paste, "menuItem_paste")
      '
      'menuItem_saveas
      '
      Me.menuItem_saveas.Index = 3
      resources.ApplyResources(Me.menuItem_saveas, "menuItem_saveas")
      '
      'menuItem_help
      '
      Me.menuItem_help.Index = 4
      Me.menuItem_help.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItem_hlptopics, Me.menuItem3, Me.menuItem_aboutpad, Me.MenuItem_charHelp})
      resources.ApplyResources(Me.menuItem_help, "menuItem_help")
      '
      'menuItem_hlptopics
      '
      resources.ApplyResources(Me.menuItem_hlptopics, "menuItem_hlptopics")
      Me.menuItem_hlptopics.Index = 0
      '
      'menuItem3
      '
      Me.menuItem3.Index = 1
      resources.ApplyResources(Me.menuItem3, "menuItem3")
      '
      'menuItem_aboutpad
      '
      Me.menuItem_aboutpad.Index = 2
      resources.ApplyResources(Me.menuItem_aboutpad, "menuItem_aboutpad")
      '
      'MenuItem_charHelp
      '
      Me.MenuItem_charHelp.Index = 3
      resources.ApplyResources(Me.MenuItem_charHelp, "MenuItem_charHelp")
      '
      'menuItem_file
      '
      Me.menuItem_file.Index = 0
      Me.menuItem_file.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuitem_new, Me.menuItem_open, Me.menuItem_save, Me.menuItem_saveas, Me.menuItem4, Me.menuItem_pagesetup, Me.menuItem_print, Me.menuItem13, Me.menuItem_exit})
      resources.ApplyResources(Me.menuItem_file, "menuItem_file")
      '
      'menuitem_new
      '
      Me.menuitem_new.Index = 0
      resources.ApplyResources(Me.menuitem_new, "menuitem_new")
      '
      'menuItem_open
      '
      Me.menuItem_open.Index = 1
      resources.ApplyResources(Me.menuItem_open, "menuItem_open")
      '
      'menuItem_save
      '
      Me.menuItem_save.Index = 2
      resources.ApplyResources(Me.menuItem_save, "menuItem_save")
      '
      'menuItem4
      '
      Me.menuItem4.Index = 4
      resources.ApplyResources(Me.menuItem4, "menuItem4")
      '
      'menuItem13
      '
      Me.menuItem13.Index = 7
      resources.ApplyResources(Me.menuItem13, "menuItem13")
      '
      'menuItem_exit
      '
      Me.menuItem_exit.Index = 8
      resources.ApplyResources(Me.menuItem_exit, "menuItem_exit")
      '
      'menuItem_cut
      '
      Me.menuItem_cut.Index = 2
      resources.ApplyResources(Me.menuItem_cut, "menuItem_cut")
      '
      'menuItem_selectAll
      '
      Me.menuItem_selectAll.Index = 9
      resources.ApplyResources(Me.menuItem_selectAll, "menuItem_selectAll")
      '
      'mainMenu1
      '
      Me.mainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItem_file, Me.menuItem_edit, Me.menuItem_format, Me.MenuItem_preferences, Me.menuItem_help})
      '
      'menuItem_edit
      '
      Me.menuItem_edit.Index = 1
      Me.menuItem_edit.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItem_undo, Me.menuItem1, Me.menuItem_cut, Me.menuItem_copy, Me.menuItem_paste, Me.menuItem_del, Me.MenuItem2, Me.MenuItem_find, Me.menuItem6, Me.menuItem_selectAll})
      resources.ApplyResources(Me.menuItem_edit, "menuItem_edit")
      '
      'menuItem_undo
      '
      Me.menuItem_undo.Index = 0
      resources.ApplyResources(Me.menuItem_undo, "menuItem_undo")
      '
      'menuItem1
      '
      Me.menuItem1.Index = 1
      resources.ApplyResources(Me.menuItem1, "menuItem1")
      '
      'menuItem_copy
      '
      Me.menuItem_copy.Index = 3
      resources.ApplyResources(Me.menuItem_copy, "menuItem_copy")
      '
      'menuItem_del
      '
      Me.menuItem_del.Index = 5
      resources.ApplyResources(Me.menuItem_del, "menuItem_del")
      '
      'MenuItem2
      '
      Me.MenuItem2.Index = 6
      resources.ApplyResources(Me.MenuItem2, "MenuItem2")
      '
      'MenuItem_find
      '
      Me.MenuItem_find.Index = 7
      resources.ApplyResources(Me.MenuItem_find, "MenuItem_find")
      '
      'menuItem6
      '
      Me.menuItem6.Index = 8
      resources.ApplyResources(Me.menuItem6, "menuItem6")
      '
      'menuItem_format
      '
      Me.menuItem_format.Index = 2
      Me.menuItem_format.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItem_wordwrap, Me.menuItem_font, Me.MenuItem_OdiaFont})
      resources.ApplyResources(Me.menuItem_format, "menuItem_format")
      '
      'menuItem_font
      '
      Me.menuItem_font.Index = 1
      resources.ApplyResources(Me.menuItem_font, "menuItem_font")
      '
      'MenuItem_OdiaFont
      '
      Me.MenuItem_OdiaFont.Index = 2
      resources.ApplyResources(Me.MenuItem_OdiaFont, "MenuItem_OdiaFont")
      '
      'MenuItem_preferences
      '
      Me.MenuItem_preferences.Index = 3
      resources.ApplyResources(Me.MenuItem_preferences, "MenuItem_preferences")
      '
      'statusBar1
      '
      resources.ApplyResources(Me.statusBar1, "statusBar1")
      Me.statusBar1.Name = "statusBar1"
      '
      'saveFileDialog1
      '
      Me.saveFileDialog1.FileName = "doc1"
      '
      'ToolStrip1
      '
      Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonFileOpen, Me.ToolStripButtonFileSave, Me.ToolStripButtonSearch, Me.ToolStripLabelEnglishFont, Me.ToolStripLabelOdiaFont, Me.ToolStripLabelCharHelp})
      resources.ApplyResources(Me.ToolStrip1, "ToolStrip1")
      Me.ToolStrip1.Name = "ToolStrip1"
      '
      'ToolStripButtonFileOpen
      '
      Me.ToolStripButtonFileOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
      resources.ApplyResources(Me.ToolStripButtonFileOpen, "ToolStripButtonFileOpen")
      Me.ToolStripButtonFileOpen.Name = "ToolStripButtonFileOpen"
      '
      'ToolStripButtonFileSave
      '
      Me.ToolStripButtonFileSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
      resources.ApplyResources(Me.ToolStripButtonFileSave, "ToolStripButtonFileSave")
      Me.ToolStripButtonFileSave.Name = "ToolStripButtonFileSave"
      '
      'ToolStripButtonSearch
      '
      Me.ToolStripButtonSearch.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
      resources.ApplyResources(Me.ToolStripButtonSearch, "ToolStripButtonSearch")
      Me.ToolStripButtonSearch.Name = "ToolStripButtonSearch"
      '
      'ToolStripLabelEnglishFont
      '
      resources.ApplyResources(Me.ToolStripLabelEnglishFont, "ToolStripLabelEnglishFont")
      Me.ToolStripLabelEnglishFont.Name = "ToolStripLabelEnglishFont"
      '
      'ToolStripLabelOdiaFont
      '
      resources.ApplyResources(Me.ToolStripLabelOdiaFont, "ToolStripLabelOdiaFont")
      Me.ToolStripLabelOdiaFont.Name = "ToolStripLabelOdiaFont"
      '
      'ToolStripLabelCharHelp
      '
      resources.ApplyResources(Me.ToolStripLabelCharHelp, "ToolStripLabelCharHelp")
      Me.ToolStripLabelCharHelp.Name = "ToolStripLabelCharHelp"
      '
      'textBox_input
      '
      Me.textBox_input.ContextMenuStrip = Me.ContextMenuStripOdia
      resources.ApplyResources(Me.textBox_input, "textBox_input")
      Me.textBox_input.Name = "textBox_input"
      '
      'ContextMenuStripOdia
      '
      Me.ContextMenuStripOdia.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmenuSelectAll, Me.cmenuCopy, Me.ToolStripSeparator1, Me.cmenuLocate})
      Me.ContextMenuStripOdia.Name = "ContextMenuStripOdia"
      Me.ContextMenuStripOdia.ShowImageMargin = False
      resources.ApplyResources(Me.ContextMenuStripOdia, "ContextMenuStripOdia")
      '
      'cmenuSelectAll
      '
      Me.cmenuSelectAll.Name = "cmenuSelectAll"
      resources.ApplyResources(Me.cmenuSelectAll, "cmenuSelectAll")
      '
      'cmenuCopy
      '
      Me.cmenuCopy.Name = "cmenuCopy"
      resources.ApplyResources(Me.cmenuCopy, "cmenuCopy")
      '
      'ToolStripSeparator1
      '
      Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
      resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
      '
      'cmenuLocate
      '
      Me.cmenuLocate.AutoToolTip = True
      Me.cmenuLocate.Name = "cmenuLocate"
      resources.ApplyResources(Me.cmenuLocate, "cmenuLocate")
      '
      'Splitter1
      '
      resources.ApplyResources(Me.Splitter1, "Splitter1")
      Me.Splitter1.Name = "Splitter1"
      Me.Splitter1.TabStop = False
      '
      'textBox_output
      '
      Me.textBox_output.ContextMenuStrip = Me.ContextMenuStripOdia
      resources.ApplyResources(Me.textBox_output, "textBox_output")
      Me.textBox_output.Name = "textBox_output"
      '
      'Form1
      '
      resources.ApplyResources(Me, "$this")
      Me.ContextMenuStrip = Me.ContextMenuStripOdia
      Me.Controls.Add(Me.textBox_output)
      Me.Controls.Add(Me.Splitter1)
      Me.Controls.Add(Me.textBox_input)
      Me.Controls.Add(Me.ToolStrip1)
      Me.Controls.Add(Me.statusBar1)
      Me.Menu = Me.mainMenu1
      Me.Name = "Form1"
      Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
      Me.ToolStrip1.ResumeLayout(False)
      Me.ToolStrip1.PerformLayout()
      Me.ContextMenuStripOdia.ResumeLayout(False)
      Me.ResumeLayout(False)
      Me.PerformLayout()

    End Sub

#End Region
  End Class

End Namespace
