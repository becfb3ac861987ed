Namespace My.Resources

    ''' <summary>The resources of My/Resources.resx.</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("RenvaTra.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property _0101() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_0101"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
