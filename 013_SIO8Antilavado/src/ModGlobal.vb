''' <summary>
''' Estado compartido de SIO8Antilavado: la configuración (cfgSIO8Antilavado.xml) y el cliente del servicio
''' wsAntilavado.
''' </summary>
Module ModGlobal

    Public Config As New Configuracion
    Public ws As New wsAntilavado.wsAntilavado

    ''' <summary>
    ''' Prueba la dirección principal y luego la de respaldo; ws se queda con la que contestó. Si ninguna
    ''' contesta lanza una sola excepción.
    ''' </summary>
    Public Sub ValidaServicio()
        Try
            ws.Url = My.Settings.SIO8Antilavado_wsAntilavado_wsAntilavado
            ws.EstaActivo()
        Catch ex As Exception
            Try
                ws.Url = My.Settings.SIO8Antilavado_wsAntilavado_wsAntilavado_Respaldo
                ws.EstaActivo()
            Catch ex2 As Exception
                Throw New Exception("No se pudo conectar con el servicio web Antilavado")
            End Try
        End Try
        ws.Timeout = 600000
    End Sub

    ''' <summary>Las columnas salen del tipo de los elementos del arreglo; un renglón por elemento.</summary>
    Public Function Convertir_A_Datatable(ByVal array() As Object) As DataTable
        Dim propiedades() As Reflection.PropertyInfo = array.GetType.GetElementType.GetProperties()
        Convertir_A_Datatable = New DataTable
        For Each Info As Reflection.PropertyInfo In propiedades
            Convertir_A_Datatable.Columns.Add(Info.Name, Info.PropertyType)
        Next
        For Each Objeto As Object In array
            Dim row As DataRow = Convertir_A_Datatable.NewRow
            For Each Info As Reflection.PropertyInfo In propiedades
                row(Info.Name) = If(Info.GetValue(Objeto, Nothing), DBNull.Value)
            Next
            Convertir_A_Datatable.Rows.Add(row)
        Next
    End Function

End Module
