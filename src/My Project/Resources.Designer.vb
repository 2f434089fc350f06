Namespace My.Resources

    ''' <summary>
    ''' The project's pictures, read from lockhotspot.Resources (My Project/Resources.resx).
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleName()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("lockhotspot.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property bart() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bart"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property anmm() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("anmm"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
