Imports GARRIDOR

''' <summary>What the GARRIDOR tests share: finding controls and fields, and the window as the shell opens it.</summary>
Friend Module Ayudas

    Friend Function Buscar(Of T As Control)(raiz As Control, Optional cumple As Func(Of T, Boolean) = Nothing) As T
        For Each c As Control In raiz.Controls
            Dim x = TryCast(c, T)
            If x IsNot Nothing AndAlso (cumple Is Nothing OrElse cumple(x)) Then Return x
            Dim y = Buscar(c, cumple)
            If y IsNot Nothing Then Return y
        Next
        Return Nothing
    End Function

    Friend Function Campo(Of T)(obj As Object, nombre As String) As T
        Return CType(obj.GetType().GetField(nombre, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Public).GetValue(obj), T)
    End Function

    ''' <summary>The window as the shell leaves it: user and colours set, loaded and shown.</summary>
    Friend Function Abrir(usuario As String) As frmFacturasE
        Dim frm As New frmFacturasE
        frm.Text = "GARRIDOR"
        frm.ColorFondo = RG.Controls.Fondo.Azul
        frm.ColorLetra = RG.Controls.ColorLetras.Blanco
        frm.Usuario = usuario
        frm.Size = New Size(1280, 800)
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

End Module
