Option Strict On
Option Explicit On


Namespace My

    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
        Private Shared addedHandler As Boolean

        Private Shared addedHandlerLockObject As New Object

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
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

        ' The page that a new gadget starts from.
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("<html>" & vbCrLf & "<head>" & vbCrLf & "<meta http-equiv=""Content-Type"" content=""text/html; charset=windows-1251"">" & vbCrLf & "<title>Gadget</title>" & vbCrLf & "</head>" & vbCrLf & "<body>" & vbCrLf & "</body>" & vbCrLf & "</html>")>
        Public Property htmlsyntax() As String
            Get
                Return CType(Me("htmlsyntax"), String)
            End Get
            Set(value As String)
                Me("htmlsyntax") = value
            End Set
        End Property

        ' "Microsoft Office", "Aero Black" or "Visual Studio".
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("Microsoft Office")>
        Public Property style() As String
            Get
                Return CType(Me("style"), String)
            End Get
            Set(value As String)
                Me("style") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property professional() As Boolean
            Get
                Return CType(Me("professional"), Boolean)
            End Get
            Set(value As Boolean)
                Me("professional") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public Property linenumbers() As Boolean
            Get
                Return CType(Me("linenumbers"), Boolean)
            End Get
            Set(value As Boolean)
                Me("linenumbers") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property webpage() As Boolean
            Get
                Return CType(Me("webpage"), Boolean)
            End Get
            Set(value As Boolean)
                Me("webpage") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>
        Friend ReadOnly Property Settings() As Global.GadgetCreator.My.MySettings
            Get
                Return Global.GadgetCreator.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
