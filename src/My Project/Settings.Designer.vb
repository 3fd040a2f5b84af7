Namespace My

  ' The user settings that Form1 reads and writes. They are saved on exit (see
  ' Application.Designer.vb) through the shutdown handler below.
  Partial Friend NotInheritable Class MySettings
    Inherits Global.System.Configuration.ApplicationSettingsBase

    Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

    Private Shared addedHandler As Boolean
    Private Shared addedHandlerLockObject As New Object

    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
      If My.Application.SaveMySettingsOnExit Then
        ' Mono writes a setting that still holds its default as an empty value, which loads back
        ' as an empty Color; assigning each value to itself makes it write the value.
        For Each value As Global.System.Configuration.SettingsPropertyValue In My.Settings.PropertyValues
          value.PropertyValue = value.PropertyValue
        Next
        My.Settings.Save()
      End If
    End Sub

    Public Shared ReadOnly Property [Default]() As MySettings
      Get
        If Not addedHandler Then
          SyncLock addedHandlerLockObject
            If Not addedHandler Then
              AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
              addedHandler = True
            End If
          End SyncLock
        End If
        Return defaultInstance
      End Get
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("Microsoft Sans Serif, 12pt")> _
    Public Property EnglishFont() As Global.System.Drawing.Font
      Get
        Return CType(Me("EnglishFont"), Global.System.Drawing.Font)
      End Get
      Set(ByVal value As Global.System.Drawing.Font)
        Me("EnglishFont") = value
      End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("Lohit Odia, 14pt")> _
    Public Property OdiaFont() As Global.System.Drawing.Font
      Get
        Return CType(Me("OdiaFont"), Global.System.Drawing.Font)
      End Get
      Set(ByVal value As Global.System.Drawing.Font)
        Me("OdiaFont") = value
      End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("True")> _
    Public Property ShowJuktakhyara() As Boolean
      Get
        Return CType(Me("ShowJuktakhyara"), Boolean)
      End Get
      Set(ByVal value As Boolean)
        Me("ShowJuktakhyara") = value
      End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("Blue")> _
    Public Property OdiaFontSelectionColor() As Global.System.Drawing.Color
      Get
        Return CType(Me("OdiaFontSelectionColor"), Global.System.Drawing.Color)
      End Get
      Set(ByVal value As Global.System.Drawing.Color)
        Me("OdiaFontSelectionColor") = value
      End Set
    End Property
  End Class

  <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
  Friend Module MySettingsProperty

    Friend ReadOnly Property Settings() As Global.dhwanI_Unicode.My.MySettings
      Get
        Return Global.dhwanI_Unicode.My.MySettings.Default
      End Get
    End Property
  End Module
End Namespace
