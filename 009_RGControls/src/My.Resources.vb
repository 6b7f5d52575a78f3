Namespace My.Resources

    ''' <summary>
    ''' The library's images. The original pictures are not in the repository, so each name gives a
    ''' blank (transparent) placeholder of the size it is shown at.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module Resources

        ''' <summary>
        ''' Creates a square bitmap lado pixels per side, 32 when omitted, in the default 32-bit
        ''' ARGB format. Its pixels start fully transparent. For example, Blanco(16) gives a 16×16
        ''' image.
        ''' </summary>
        Private Function Blanco(Optional lado As Integer = 32) As Bitmap
            Return New Bitmap(lado, lado)
        End Function

        ''' <summary>
        ''' Each read of any property here builds a new Bitmap. Two reads never return the same
        ''' object, nothing is cached, and the caller owns and must dispose what it receives.
        ''' </summary>
        Friend ReadOnly Property Lock As Bitmap
            Get
                Return Blanco(16)
            End Get
        End Property
        Friend ReadOnly Property doc_empty As Bitmap
            Get
                Return Blanco()
            End Get
        End Property
        Friend ReadOnly Property windows As Bitmap
            Get
                Return Blanco(16)
            End Get
        End Property
        ''' <summary>
        ''' Both down-arrow names give identical 16-pixel blanks, so they cannot be told apart on
        ''' screen.
        ''' </summary>
        Friend ReadOnly Property br_down As Bitmap
            Get
                Return Blanco(16)
            End Get
        End Property
        Friend ReadOnly Property br_down__2_ As Bitmap
            Get
                Return Blanco(16)
            End Get
        End Property
        Friend ReadOnly Property gear1 As Bitmap
            Get
                Return Blanco(16)
            End Get
        End Property
        Friend ReadOnly Property print1 As Bitmap
            Get
                Return Blanco(16)
            End Get
        End Property
        Friend ReadOnly Property close1 As Bitmap
            Get
                Return Blanco(16)
            End Get
        End Property
        Friend ReadOnly Property pop_up2 As Bitmap
            Get
                Return Blanco(16)
            End Get
        End Property
        Friend ReadOnly Property home2 As Bitmap
            Get
                Return Blanco(16)
            End Get
        End Property
        ''' <summary>
        ''' home is 32 pixels while home2 is 16, so swapping them changes the space the image takes.
        ''' </summary>
        Friend ReadOnly Property home As Bitmap
            Get
                Return Blanco()
            End Get
        End Property
        ''' <summary>
        ''' zoom2, round_plus1 and round_minus1 form the 24-pixel group.
        ''' </summary>
        Friend ReadOnly Property zoom2 As Bitmap
            Get
                Return Blanco(24)
            End Get
        End Property
        Friend ReadOnly Property round_plus1 As Bitmap
            Get
                Return Blanco(24)
            End Get
        End Property
        Friend ReadOnly Property round_minus1 As Bitmap
            Get
                Return Blanco(24)
            End Get
        End Property
        Friend ReadOnly Property delete1 As Bitmap
            Get
                Return Blanco(16)
            End Get
        End Property
        Friend ReadOnly Property arrowhead_left As Bitmap
            Get
                Return Blanco(16)
            End Get
        End Property
        Friend ReadOnly Property arrowhead_right As Bitmap
            Get
                Return Blanco(16)
            End Get
        End Property
        ''' <summary>
        ''' round and round4 are the largest images in this module, 64×64 each.
        ''' </summary>
        Friend ReadOnly Property round As Bitmap
            Get
                Return Blanco(64)
            End Get
        End Property
        Friend ReadOnly Property round4 As Bitmap
            Get
                Return Blanco(64)
            End Get
        End Property
    End Module
End Namespace
