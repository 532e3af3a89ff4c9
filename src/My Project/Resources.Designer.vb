Namespace My.Resources
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("CalcAR.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property clipboard() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("clipboard"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property desktop() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("desktop"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property help() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("help"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
