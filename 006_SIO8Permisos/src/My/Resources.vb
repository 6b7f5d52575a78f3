Namespace My.Resources

    ''' <summary>
    ''' The module's images. The original pictures are not in the repository, so each name gives a
    ''' blank (transparent) placeholder.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module Resources

        Private Function Blanco(Optional lado As Integer = 32) As Bitmap
            Return New Bitmap(lado, lado)
        End Function

        Friend ReadOnly Property Security32 As Bitmap
            Get
                Return Blanco()
            End Get
        End Property
        Friend ReadOnly Property home As Bitmap
            Get
                Return Blanco()
            End Get
        End Property
        Friend ReadOnly Property home1 As Bitmap
            Get
                Return Blanco()
            End Get
        End Property
        Friend ReadOnly Property world As Bitmap
            Get
                Return Blanco()
            End Get
        End Property
        Friend ReadOnly Property world1 As Bitmap
            Get
                Return Blanco()
            End Get
        End Property
        Friend ReadOnly Property technical_hammer As Bitmap
            Get
                Return Blanco()
            End Get
        End Property
        Friend ReadOnly Property technical_hammer1 As Bitmap
            Get
                Return Blanco()
            End Get
        End Property
        Friend ReadOnly Property gear As Bitmap
            Get
                Return Blanco()
            End Get
        End Property
        Friend ReadOnly Property gear1 As Bitmap
            Get
                Return Blanco()
            End Get
        End Property
        Friend ReadOnly Property delete__2_ As Bitmap
            Get
                Return Blanco()
            End Get
        End Property
        Friend ReadOnly Property save__2_ As Bitmap
            Get
                Return Blanco()
            End Get
        End Property

    End Module

End Namespace
