''' <summary>
''' Estado compartido de MellaLin: los clientes de los servicios, la empresa de la estación activa, las
''' tablas y las selecciones que frmCatalogo deja para las pantallas que lo abren.
''' </summary>
Module ModGlobal

    Public ws As New wsWelridor.Service1
    Public wsFac As New wsFactura.wsFactura With {.Url = My.Settings.MellaLin_wsFactura_wsFactura}
    ''' <summary>La empresa de la estación activa (RFCEmpresa para el portal de documentos).</summary>
    Public empresa As New wsFactura.Empresa

    ' Catálogo: el modo con que se abre y lo que se eligió en él.
    Public formulario_origen As String = ""
    Public zona As Integer
    Public Cliente As String = ""
    Public NombreCliente As String = ""
    Public intDepto As Integer
    Public Filial As String = ""
    Public NombreFilial As String = ""
    Public Sucursal As String = ""
    Public NombreSucursal As String = ""
    Public TipoNota As String = ""
    Public NombreTipoNota As String = ""
    Public serieNota As String = ""
    Public NumeroNota As String = ""

    Public dtClientes As New DataTable
    Public dtFiliales As New DataTable
    Public dtNotas As New DataTable

    Public Sub BuscaClientes(ByVal zona As Integer, ByVal texto As String)
        dtClientes = Tabla({"Numero", "Cliente"})
        For Each c In ws.qryEXCC2020_ConsultaclienteXNombre(zona, texto)
            dtClientes.Rows.Add(c.lngCliente, c.strNombre)
        Next
    End Sub

    ''' <summary>Las filiales (departamento y sucursal) del cliente; intDepto 0 = todas.</summary>
    Public Sub BuscaFilial(ByVal zona As Integer, ByVal Cliente As String, ByVal intDepto As Integer)
        dtFiliales = Tabla({"Depto", "Departamento", "Suc", "Sucursal"})
        For Each f In ws.qryEXCC2020_ConsultaFilial(zona, Cliente, CStr(intDepto), "0")
            dtFiliales.Rows.Add(f.intDepto, f.strDepartamento, f.intArea, f.strArea)
        Next
    End Sub

    Public Sub BuscaTipoNota(ByVal zona As Integer, ByVal intNota As Integer)
        dtNotas = Tabla({"ID", "TipoNota"})
        For Each t In ws.qryEXCC2020_ConsultaTipoNota(zona, intNota)
            dtNotas.Rows.Add(t.intTipoNota, t.strTipoNota)
        Next
    End Sub

    ''' <summary>Las notas de crédito del cliente en la serie; texto = número de nota (vacío = todas).</summary>
    Public Sub BuscaNotas(ByVal zona As Integer, ByVal Cliente As String, ByVal serie As String, ByVal texto As String)
        dtNotas = Tabla({"LF", "NOTA", "Fecha", "Monto"})
        For Each n In ws.qryEXCC2020_ConsultaNotas(zona, Cliente, serie, texto)
            dtNotas.Rows.Add(n.strLetraFolio, n.dblNota, n.datFecha, n.dblMontoNota)
        Next
    End Sub

    Private Function Tabla(ByVal columnas() As String) As DataTable
        Tabla = New DataTable
        For Each c In columnas
            Tabla.Columns.Add(c)
        Next
    End Function

    ''' <summary>La carpeta del XML y PDF de las notas (setting RutaTemporales, relativa al programa); se crea si falta.</summary>
    Public Function CarpetaTemporales() As String
        CarpetaTemporales = IO.Path.Combine(Application.StartupPath, My.Settings.RutaTemporales)
        IO.Directory.CreateDirectory(CarpetaTemporales)
    End Function

    ''' <summary>
    ''' Muestra el documento con el visor del equipo: explorer.exe en Windows; donde no lo hay, xdg-open.
    ''' Sin visor el documento solo queda guardado.
    ''' </summary>
    Public Sub AbrirDocumento(ByVal ruta As String)
        If Environment.OSVersion.Platform = PlatformID.Win32NT Then
            Process.Start("explorer.exe", ruta)
        Else
            Try
                Process.Start("xdg-open", ruta)
            Catch ex As ComponentModel.Win32Exception
            End Try
        End If
    End Sub

    ''' <summary>Las columnas salen del tipo de los elementos del arreglo; un renglón por elemento.</summary>
    Public Function ConvertToDataTable(ByVal array() As Object) As DataTable
        Dim propiedades() As Reflection.PropertyInfo = array.GetType.GetElementType.GetProperties()
        ConvertToDataTable = New DataTable
        For Each Info As Reflection.PropertyInfo In propiedades
            ConvertToDataTable.Columns.Add(Info.Name, Info.PropertyType)
        Next
        For Each Objeto As Object In array
            Dim row As DataRow = ConvertToDataTable.NewRow
            For Each Info As Reflection.PropertyInfo In propiedades
                row(Info.Name) = If(Info.GetValue(Objeto, Nothing), DBNull.Value)
            Next
            ConvertToDataTable.Rows.Add(row)
        Next
    End Function

End Module
