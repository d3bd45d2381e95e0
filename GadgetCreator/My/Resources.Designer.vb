Option Strict On
Option Explicit On


Namespace My.Resources

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("GadgetCreator.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        ' Preview of the "Aero Black" menu style in SettingsForm.
        Friend ReadOnly Property aeroblack() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("aeroblack"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        ' Preview of the "Microsoft Office" menu style in SettingsForm.
        Friend ReadOnly Property msoffice() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("msoffice"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        ' Preview of the "Visual Studio" menu style in SettingsForm.
        Friend ReadOnly Property vs() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("vs"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
