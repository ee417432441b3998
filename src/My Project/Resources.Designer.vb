Option Strict On
Option Explicit On

Namespace My.Resources

    'The program's own images (My Project\Resources.resx).
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("GomicalEx.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property mini_gomical() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mini_gomical"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
