Namespace My.Resources

    ''' <summary>
    ''' The images of the project's resources (My Project/Resources.resx).
    ''' </summary>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("My_Calculator.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Salir_Redondo() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Salir_Redondo"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Matematics() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Matematics"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
