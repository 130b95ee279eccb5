Option Strict On
Option Explicit On


Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class for the images of the menu items, read from Resources.resx.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("ObvaVan.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property about() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("about"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _exit() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("exit"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gear() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gear"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
