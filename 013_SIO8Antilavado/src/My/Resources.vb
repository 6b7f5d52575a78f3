Namespace My.Resources

    ''' <summary>Las imágenes del programa: sus archivos no están en el repositorio, cada una es un cuadro en blanco.</summary>
    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module Resources

        Friend ReadOnly Property _3d_design_32 As Bitmap
            Get
                Return New Bitmap(32, 32)
            End Get
        End Property
        Friend ReadOnly Property report As Bitmap
            Get
                Return New Bitmap(32, 32)
            End Get
        End Property
        Friend ReadOnly Property report1 As Bitmap
            Get
                Return New Bitmap(32, 32)
            End Get
        End Property
        Friend ReadOnly Property zoom As Bitmap
            Get
                Return New Bitmap(24, 24)
            End Get
        End Property
    End Module
End Namespace
