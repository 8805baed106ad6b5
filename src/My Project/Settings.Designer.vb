Option Strict On
Option Explicit On

Namespace My

  ''' <summary>
  ''' User options that HashForm reads when it loads and writes when it closes
  ''' </summary>
  <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
  Partial Friend NotInheritable Class MySettings
    Inherits Global.System.Configuration.ApplicationSettingsBase

    Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Shared Sub AutoSaveSettings(sender As Global.System.Object, e As Global.System.EventArgs)
      If My.Application.SaveMySettingsOnExit Then
        My.Settings.Save()
      End If
    End Sub
#End If
#End Region

    Public Shared ReadOnly Property [Default]() As MySettings
      Get
#If _MyType = "WindowsForms" Then
        If Not addedHandler Then
          SyncLock addedHandlerLockObject
            If Not addedHandler Then
              AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
              addedHandler = True
            End If
          End SyncLock
        End If
#End If
        Return defaultInstance
      End Get
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("0")> _
    Public Property HashType() As Integer
      Get
        Return CType(Me("HashType"), Integer)
      End Get
      Set(value As Integer)
        Me("HashType") = value
      End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("0")> _
    Public Property OutputType() As Integer
      Get
        Return CType(Me("OutputType"), Integer)
      End Get
      Set(value As Integer)
        Me("OutputType") = value
      End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("False")> _
    Public Property AddTop() As Boolean
      Get
        Return CType(Me("AddTop"), Boolean)
      End Get
      Set(value As Boolean)
        Me("AddTop") = value
      End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("True")> _
    Public Property Uppercase() As Boolean
      Get
        Return CType(Me("Uppercase"), Boolean)
      End Get
      Set(value As Boolean)
        Me("Uppercase") = value
      End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("True")> _
    Public Property IgnoreBlankLines() As Boolean
      Get
        Return CType(Me("IgnoreBlankLines"), Boolean)
      End Get
      Set(value As Boolean)
        Me("IgnoreBlankLines") = value
      End Set
    End Property

  End Class

  <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
   Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
  Friend Module MySettingsProperty

    <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
    Friend ReadOnly Property Settings() As Global.My.MySettings
      Get
        Return Global.My.MySettings.Default
      End Get
    End Property

  End Module

End Namespace
