Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>
    ''' The images in My/Resources.resx: the banners of frmMain (bn1) and frmDalneria (bn2).
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("MetabolicBuster.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property bn1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bn1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bn2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bn2"), System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
