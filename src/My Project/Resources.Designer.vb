Namespace My.Resources

    ''' <summary>
    ''' Strongly typed access to the pictures in My Project\Resources.resx.
    ''' </summary>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("DNAint.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property dnaint() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("dnaint"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mcc() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mcc"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
