Namespace Global.Tools

    ''' <summary>
    ''' The server probe of the start-up (frmFacturasE Load): the first host that answers becomes the
    ''' address of the web service.
    ''' </summary>
    Public Module Tools

        ''' <summary>
        ''' Points ws at "http://" &amp; host &amp; ruta for each host in turn and keeps the first whose
        ''' service answers EstaActivo. False when none answers (ws then keeps the last address tried).
        ''' </summary>
        Public Function ValidaServicios(ByVal ws As wsFactura.wsFactura, ByVal ruta As String, ByVal servidores As String()) As Boolean
            For Each servidor As String In servidores
                If servidor.Trim = "" Then Continue For
                ws.Url = "http://" & servidor.Trim & ruta
                Try
                    If ws.EstaActivo() Then Return True
                Catch ex As Exception
                End Try
            Next
            Return False
        End Function

    End Module

End Namespace
