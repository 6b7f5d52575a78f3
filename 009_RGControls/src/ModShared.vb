''' <summary>
''' Popups shown over a dimmed backdrop (frmFondo).
''' </summary>
Public Module ModShared

    ''' <summary>
    ''' The backdrop of the last popup. It stays shown after the popup closes, so the caller can
    ''' finish its work behind it, and the caller disposes it (frmPlantilla.fondo).
    ''' </summary>
    Public ReadOnly Property FondoPopUp As frmFondo

    ''' <summary>
    ''' Dims the screen with a new frmFondo and shows frm as a dialog over it. With QuitarFondo the
    ''' backdrop is disposed here as soon as the dialog closes.
    ''' </summary>
    Public Function MostrarPopUp(ByVal frm As Form, ByVal QuitarFondo As Boolean) As DialogResult
        _FondoPopUp = New frmFondo
        _FondoPopUp.ShowInTaskbar = False
        _FondoPopUp.WindowState = FormWindowState.Maximized
        _FondoPopUp.Show()
        MostrarPopUp = frm.ShowDialog(_FondoPopUp)
        If QuitarFondo Then _FondoPopUp.Dispose()
    End Function

End Module
