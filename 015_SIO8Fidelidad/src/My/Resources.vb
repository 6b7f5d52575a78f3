Namespace My.Resources

    ''' <summary>
    ''' Las imágenes del programa. Las originales no están en el repositorio: cada nombre da un
    ''' marcador en blanco (transparente) del tamaño en que se muestra.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module Resources

        ''' <summary>
        ''' lado is used as both width and height. Most icons take the default 32 and the names
        ''' ending in 16 pass 16. Each call creates a new Bitmap, so every property read hands the
        ''' caller a separate object of its own.
        ''' </summary>
        Private Function Blanco(Optional lado As Integer = 32) As Bitmap
            Return New Bitmap(lado, lado)
        End Function
        ''' <summary>
        ''' TarjetaUGOff and TarjetaUGOn return identical blanks, so a control that switches between
        ''' them shows no visible change.
        ''' </summary>
        Friend ReadOnly Property TarjetaUGOff As Bitmap
            Get
                Return Blanco()
            End Get
        End Property
        Friend ReadOnly Property TarjetaUGOn As Bitmap
            Get
                Return Blanco()
            End Get
        End Property
        ''' <summary>
        ''' From add32 through zoom__2_, every property uses the default side, giving 32 by 32
        ''' blanks.
        ''' </summary>
        Friend ReadOnly Property add32 As Bitmap
            Get
                Return Blanco()
            End Get
        End Property
        Friend ReadOnly Property animation As Bitmap
            Get
                Return Blanco()
            End Get
        End Property
        ''' <summary>
        ''' A name with a trailing 1 is a separate property, but it gives the same blank as its base
        ''' name, for example animation and animation1.
        ''' </summary>
        Friend ReadOnly Property animation1 As Bitmap
            Get
                Return Blanco()
            End Get
        End Property
        Friend ReadOnly Property best_product As Bitmap
            Get
                Return Blanco()
            End Get
        End Property
        Friend ReadOnly Property best_product1 As Bitmap
            Get
                Return Blanco()
            End Get
        End Property
        Friend ReadOnly Property cancel32 As Bitmap
            Get
                Return Blanco()
            End Get
        End Property
        Friend ReadOnly Property close As Bitmap
            Get
                Return Blanco()
            End Get
        End Property
        Friend ReadOnly Property competitors As Bitmap
            Get
                Return Blanco()
            End Get
        End Property
        Friend ReadOnly Property competitors1 As Bitmap
            Get
                Return Blanco()
            End Get
        End Property
        Friend ReadOnly Property credit_card2 As Bitmap
            Get
                Return Blanco()
            End Get
        End Property
        Friend ReadOnly Property credit_card21 As Bitmap
            Get
                Return Blanco()
            End Get
        End Property
        Friend ReadOnly Property delete32 As Bitmap
            Get
                Return Blanco()
            End Get
        End Property
        ''' <summary>
        ''' Reading a property twice, as when two controls assign the same image, yields two
        ''' distinct bitmaps, not one shared instance.
        ''' </summary>
        Friend ReadOnly Property document As Bitmap
            Get
                Return Blanco()
            End Get
        End Property
        Friend ReadOnly Property download32 As Bitmap
            Get
                Return Blanco()
            End Get
        End Property
        Friend ReadOnly Property e_commerce2 As Bitmap
            Get
                Return Blanco()
            End Get
        End Property
        Friend ReadOnly Property e_commerce21 As Bitmap
            Get
                Return Blanco()
            End Get
        End Property
        Friend ReadOnly Property edit32 As Bitmap
            Get
                Return Blanco()
            End Get
        End Property
        Friend ReadOnly Property print32 As Bitmap
            Get
                Return Blanco()
            End Get
        End Property
        Friend ReadOnly Property save32 As Bitmap
            Get
                Return Blanco()
            End Get
        End Property
        ''' <summary>
        ''' save__2_ and save32 are separate names, but both produce a 32 by 32 blank.
        ''' </summary>
        Friend ReadOnly Property save__2_ As Bitmap
            Get
                Return Blanco()
            End Get
        End Property
        Friend ReadOnly Property shoping_cart As Bitmap
            Get
                Return Blanco()
            End Get
        End Property
        Friend ReadOnly Property shoping_cart1 As Bitmap
            Get
                Return Blanco()
            End Get
        End Property
        Friend ReadOnly Property task As Bitmap
            Get
                Return Blanco()
            End Get
        End Property
        Friend ReadOnly Property task1 As Bitmap
            Get
                Return Blanco()
            End Get
        End Property
        Friend ReadOnly Property testimonials_32 As Bitmap
            Get
                Return Blanco()
            End Get
        End Property
        ''' <summary>
        ''' zoom__2_ is the last 32-pixel property; the properties after it are 16-pixel.
        ''' </summary>
        Friend ReadOnly Property zoom__2_ As Bitmap
            Get
                Return Blanco()
            End Get
        End Property
        ''' <summary>
        ''' From add16 to the end, Blanco is called with 16, so these images fit small buttons and
        ''' menu entries.
        ''' </summary>
        Friend ReadOnly Property add16 As Bitmap
            Get
                Return Blanco(16)
            End Get
        End Property
        Friend ReadOnly Property cancel16 As Bitmap
            Get
                Return Blanco(16)
            End Get
        End Property
        Friend ReadOnly Property check16 As Bitmap
            Get
                Return Blanco(16)
            End Get
        End Property
        Friend ReadOnly Property copy16 As Bitmap
            Get
                Return Blanco(16)
            End Get
        End Property
        Friend ReadOnly Property delete16 As Bitmap
            Get
                Return Blanco(16)
            End Get
        End Property
        Friend ReadOnly Property download16 As Bitmap
            Get
                Return Blanco(16)
            End Get
        End Property
        Friend ReadOnly Property edit16 As Bitmap
            Get
                Return Blanco(16)
            End Get
        End Property
        Friend ReadOnly Property new16 As Bitmap
            Get
                Return Blanco(16)
            End Get
        End Property
        Friend ReadOnly Property paste16 As Bitmap
            Get
                Return Blanco(16)
            End Get
        End Property
        Friend ReadOnly Property print16 As Bitmap
            Get
                Return Blanco(16)
            End Get
        End Property
        Friend ReadOnly Property properties16 As Bitmap
            Get
                Return Blanco(16)
            End Get
        End Property
        Friend ReadOnly Property refresh16 As Bitmap
            Get
                Return Blanco(16)
            End Get
        End Property
        ''' <summary>
        ''' save16 is the 16-pixel counterpart of save32 and save__2_; only the size differs,
        ''' because every image is blank.
        ''' </summary>
        Friend ReadOnly Property save16 As Bitmap
            Get
                Return Blanco(16)
            End Get
        End Property
    End Module
End Namespace
