Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("PelneVel.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property r_alert() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("r_alert"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property r_logo() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("r_logo"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property sellavex02() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("sellavex02"), System.Drawing.Icon)
            End Get
        End Property
    End Module
End Namespace
