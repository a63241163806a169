Option Strict On
Option Explicit On


Namespace My.Resources

    '''<summary>
    '''  Strongly typed access to the images in My/Resources.resx.
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("GetMyKeysBack.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property page_copy() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("page_copy"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property arrow_refresh() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("arrow_refresh"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property obtaza1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("obtaza1"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
