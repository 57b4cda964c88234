Option Strict On
Option Explicit On


Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource module for looking up the bitmaps of My/Resources.resx.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("TimeApp.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property AlarmOffIcon() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("AlarmOffIcon"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property arrowup() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("arrowup"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FireAlarmIcon() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FireAlarmIcon"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
