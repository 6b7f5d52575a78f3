Namespace My.Resources

    ''' <summary>
    ''' The program's images. The original pictures are not in the repository, so each name gives a
    ''' blank (transparent) placeholder.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module Resources

        Private Function Blanco(Optional lado As Integer = 32) As Bitmap
            Return New Bitmap(lado, lado)
        End Function

        Friend ReadOnly Property fondo1 As Bitmap
            Get
                Return Blanco(64)
            End Get
        End Property
        Friend ReadOnly Property cross_32 As Bitmap
            Get
                Return Blanco()
            End Get
        End Property
        Friend ReadOnly Property resize_32 As Bitmap
            Get
                Return Blanco()
            End Get
        End Property
        Friend ReadOnly Property password2_32 As Bitmap
            Get
                Return Blanco()
            End Get
        End Property
        Friend ReadOnly Property formula As Bitmap
            Get
                Return Blanco()
            End Get
        End Property
        Friend ReadOnly Property circle_red As Bitmap
            Get
                Return Circulo(Color.Red)
            End Get
        End Property
        Friend ReadOnly Property circle_green As Bitmap
            Get
                Return Circulo(Color.LimeGreen)
            End Get
        End Property
        Friend ReadOnly Property cargando As Bitmap
            Get
                Return Blanco(48)
            End Get
        End Property

        ''' <summary>The status lights are the only images that carry meaning, so they are plain coloured dots.</summary>
        Private Function Circulo(c As Color) As Bitmap
            Dim b = Blanco(24)
            Using g = Graphics.FromImage(b), p As New SolidBrush(c)
                g.FillEllipse(p, 2, 2, 20, 20)
            End Using
            Return b
        End Function
    End Module

End Namespace
