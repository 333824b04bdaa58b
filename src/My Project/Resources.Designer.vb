Namespace My.Resources
    ''' <summary>
    ''' The resources of My Project\Resources.resx.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("W7TIP.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property
        ''' <summary>
        ''' The developer's picture in the developer panel.
        ''' </summary>
        Friend ReadOnly Property DeveloperIcon() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DeveloperIcon"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        ''' <summary>
        ''' The Run launcher (Run\), which Pin writes out as "Run-&lt;Name&gt;.exe".
        ''' </summary>
        Friend ReadOnly Property Run() As Byte()
            Get
                Return CType(ResourceManager.GetObject("Run"), Byte())
            End Get
        End Property
    End Module
End Namespace
