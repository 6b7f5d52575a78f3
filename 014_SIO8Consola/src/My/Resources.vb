Imports System.Drawing

Namespace My.Resources

    ''' <summary>
    ''' The icons of the General tab (error, warning, information): blank 16x16 placeholders.
    ''' </summary>
    Friend Module Resources

        Friend ReadOnly Property _Error As Bitmap = New Bitmap(16, 16)

        Friend ReadOnly Property Warning As Bitmap = New Bitmap(16, 16)

        Friend ReadOnly Property Info As Bitmap = New Bitmap(16, 16)

    End Module

End Namespace
