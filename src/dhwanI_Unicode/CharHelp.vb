Namespace dhwanI_Unicode
  Public Class CharHelp
    Inherits System.Windows.Forms.Form

    Private mhtItransOriMap As Hashtable

    Public Sub New()
      InitializeComponent()
    End Sub

    Public Property odiaHashTable() As Hashtable
      Get
        Return mhtItransOriMap
      End Get
      Set(ByVal value As Hashtable)
        mhtItransOriMap = value
      End Set
    End Property

    ' Lists every keymap entry in key order: the ITRANS key on the left, the Odia text that its
    ' value gives on the right, row for row
    Public Sub populateTheListBoxes()
      Dim keys As New ArrayList(mhtItransOriMap.Keys)
      Dim sKey As String
      Dim sToken As String
      Dim sOdia As String
      keys.Sort()
      listBoxItrans.Items.Clear()
      listBoxOdia.Items.Clear()
      For Each sKey In keys
        sOdia = ""
        For Each sToken In CStr(mhtItransOriMap(sKey)).Split(" ")
          sOdia = sOdia & ChrW(CInt(sToken.Replace("0x", "&H")))
        Next
        listBoxItrans.Items.Add(sKey)
        listBoxOdia.Items.Add(sOdia)
      Next
      ' One font for both lists keeps their rows the same height
      listBoxItrans.Font = My.Settings.OdiaFont
      listBoxOdia.Font = My.Settings.OdiaFont
    End Sub

    ' A row picked in one list is picked in the other
    Private Sub listBoxItrans_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listBoxItrans.SelectedIndexChanged
      listBoxOdia.SelectedIndex = listBoxItrans.SelectedIndex
      listBoxOdia.TopIndex = listBoxItrans.TopIndex
    End Sub

    Private Sub listBoxOdia_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listBoxOdia.SelectedIndexChanged
      listBoxItrans.SelectedIndex = listBoxOdia.SelectedIndex
      listBoxItrans.TopIndex = listBoxOdia.TopIndex
    End Sub

    ' The window is shared through appMgr, so closing it only hides it for the next Show
    Private Sub CharHelp_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
      If e.CloseReason = CloseReason.UserClosing Then
        e.Cancel = True
        Me.Hide()
      End If
    End Sub
  End Class
End Namespace
