Imports System.Drawing

Namespace My.Resources

    ''' <summary>
    ''' The images the forms name: Form1's banner and the busy image of the buttons, blank placeholders.
    ''' </summary>
    Friend Module Resources

        Friend ReadOnly Property banner As Bitmap = New Bitmap(634, 55)

        Friend ReadOnly Property cargando As Bitmap = New Bitmap(32, 32)

    End Module

End Namespace
