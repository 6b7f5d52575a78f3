' 001 Security's ctrPermisos against the wsLanbeTo stand-in (running on 127.0.0.1:5080).
Imports Security

Public Class SecurityTests

    <Fact>
    Public Sub Consulta_trae_permisos_y_version_minima_del_modulo()
        Dim p As New ctrPermisos
        p.Consulta("SIO8Antilavado", "admin")

        Assert.Empty(p.Errores)
        ' VerificaPermiso matches names exactly: a name in another case or an unknown name is
        ' refused, the same as a permission the user lacks.
        Assert.True(p.VerificaPermiso("Reporte_Antilavado"))
        Assert.False(p.VerificaPermiso("Exportar"))
        Assert.False(p.VerificaPermiso("reporte_antilavado"))  ' case-sensitive
        Assert.False(p.VerificaPermiso("NoExiste"))

        ' minimum 2.0.5
        Assert.True(p.VerificaVersion(2, 0, 5))
        Assert.True(p.VerificaVersion(2, 1, 0))
        Assert.True(p.VerificaVersion(3, 0, 0))
        ' 2.0.4 is one patch below the minimum and 1.9.9 has a lower major, so both fail.
        Assert.False(p.VerificaVersion(2, 0, 4))
        Assert.False(p.VerificaVersion(1, 9, 9))
    End Sub

End Class
