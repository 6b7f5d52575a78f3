' Stands in for the company's wsLanbeTo SOAP service (users, permissions, versions, field rules and
' software updates), at /wsLanbeTo/wsLanbeto.asmx. Written from the calls the parts make; its data is
' loaded from Datos\wsLanbeTo.xml and kept in memory. The data types are 003's (linked in StandIn.vbproj).
Imports System.ServiceModel
Imports System.Xml.Serialization

<ServiceContract(Namespace:="http://tempuri.org/")>
Public Interface IwsLanbeTo
    <OperationContract> Function EstaActivo() As Boolean
    <OperationContract> Function ObtenerPermisosEspeciales(Modulo As String, Usuario As String) As PermisosEspeciales
    <OperationContract> Function ObtenerVersion(Modulo As String) As VersionApp
    <OperationContract> Function GuardaBitacoraVersion(Maquina As String, ips As String, Modulo As String, Version As String) As Boolean
    <OperationContract> Function ObtenerCamposReestricciones(Modulo As String) As clsCampoReestriccion()
    <OperationContract> Function ObtenerRutasActualizaciones() As RutasDescarga()
    <OperationContract> Function ObtenerActualizaciones() As Actualizacion()
    <OperationContract> Function ObtenerActualizacionesV2(Maquina As String) As Actualizacion()
    <OperationContract> Function ObtenerActualizacionesHist(Maquina As String) As Actualizacion()
    <OperationContract> Function ValidaProcesado(MD5 As String, Maquina As String, Tipo As String) As Boolean
    <OperationContract> Sub MarcarProcesando(MD5 As String, Maquina As String, Tipo As String)
    <OperationContract> Sub MarcarDescargado(MD5 As String, Maquina As String, Tipo As String)
    <OperationContract> Sub MarcarInstalado(MD5 As String, Maquina As String, Tipo As String)
    <OperationContract> Sub MarcarError(MD5 As String, Maquina As String, Tipo As String, DescErrores As String)
    <OperationContract> Sub QuitarProcesando(MD5 As String, Maquina As String, Tipo As String)
    <OperationContract> Sub MarcarReinstalar(MD5 As String, Maquina As String, Tipo As String)
    ' Users, modules and special permissions (006 SIO8Permisos)
    <OperationContract> Function BuscarUsuario(Tipo As Integer, Valor As String) As Usuario()
    <OperationContract> Function ObtenerTodosModulosLike(Nombre As String) As Modulos()
    <OperationContract> Function ValidaModulo(Modulo As String) As Boolean
    <OperationContract> Function ObtenerTiposPermisosEspeciales(Modulo As String) As TipoPermisoEspecial()
    <OperationContract> Sub GuardarTiposPermisosEspeciales(Tipos As TipoPermisoEspecial())
    <OperationContract> Sub GuardarPermisosEspeciales(Permisos As PermisosEspeciales)
    ' Sign-in, the user's modules and header (LanbeTo launcher)
    <OperationContract> Function ObtenerLogin(Usuario As String, Password As String) As Usuario
    <OperationContract> Function ObtenerModulos(Usuario As String) As Modulos()
    <OperationContract> Function Datos(Usuario As String) As Dato
End Interface

''' <summary>The contents of Datos\wsLanbeTo.xml: one list per table (add a table here and in the file).</summary>
<XmlRoot("wsLanbeTo", Namespace:="http://tempuri.org/"), XmlType(Namespace:="http://tempuri.org/")>
Public Class DatosLanbeTo
    Public Usuarios As New List(Of Usuario)
    Public ListaModulos As New List(Of Modulos)
    ''' <summary>Which modules (by Nombre) each user (by Usuario) may open.</summary>
    Public ModulosUsuario As New List(Of ModuloUsuario)
    Public TiposPermisosEspeciales As New List(Of TipoPermisoEspecial)
    ''' <summary>One row per module and user.</summary>
    Public ListaPermisosEspeciales As New List(Of PermisosEspeciales)
    Public Versiones As New List(Of VersionModulo)
    Public Reestricciones As New List(Of ReestriccionesModulo)
    Public RutasActualizaciones As New List(Of RutasDescarga)
    ''' <summary>Published updates; Maquina empty means every machine.</summary>
    Public Actualizaciones As New List(Of ActualizacionMaquina)
    ''' <summary>What each machine has done with each update (MD5, Maquina, Tipo).</summary>
    Public Estados As New List(Of EstadoActualizacion)
    Public BitacoraVersiones As New List(Of BitacoraVersion)
End Class

<XmlType(Namespace:="http://tempuri.org/")> Public Class ModuloUsuario
    Public Usuario As String
    Public Modulo As String
End Class

<XmlType(Namespace:="http://tempuri.org/")> Public Class VersionModulo
    Public Modulo As String
    Public Version As VersionApp
End Class

<XmlType(Namespace:="http://tempuri.org/")> Public Class ReestriccionesModulo
    Public Modulo As String
    Public Campos As clsCampoReestriccion()
End Class

<XmlType(Namespace:="http://tempuri.org/")> Public Class ActualizacionMaquina
    Public Maquina As String = ""
    Public Actualizacion As Actualizacion
End Class

<XmlType(Namespace:="http://tempuri.org/")> Public Class EstadoActualizacion
    Public MD5 As String
    Public Maquina As String
    Public Tipo As String
    Public Procesando As Boolean
    Public Descargado As Boolean
    Public Instalado As Boolean
    Public Errores As Boolean
    Public DescErrores As String
End Class

<XmlType(Namespace:="http://tempuri.org/")> Public Class BitacoraVersion
    Public Maquina As String
    Public ips As String
    Public Modulo As String
    Public Version As String
    Public Fecha As Date
End Class

Public Class wsLanbeToStandIn
    Implements IwsLanbeTo

    Private ReadOnly D As DatosLanbeTo
    Private ReadOnly Candado As New Object

    Public Sub New()
        D = Program.CargaDatos(Of DatosLanbeTo)("wsLanbeTo.xml")
        ' A rule's lists are always sent (empty where the file leaves them out).
        For Each r In D.Reestricciones
            For Each c In r.Campos
                If c.Caracteres Is Nothing Then c.Caracteres = New clsCaracteresReestriccion() {}
                If c.Validaciones Is Nothing Then c.Validaciones = New clsValidacionesReestriccion() {}
            Next
        Next
    End Sub

    Public Function EstaActivo() As Boolean Implements IwsLanbeTo.EstaActivo
        Return True
    End Function

    Public Function ObtenerPermisosEspeciales(Modulo As String, Usuario As String) As PermisosEspeciales Implements IwsLanbeTo.ObtenerPermisosEspeciales
        SyncLock Candado
            Dim p = D.ListaPermisosEspeciales.FirstOrDefault(Function(x) x.Modulo = Modulo AndAlso x.Usuario = Usuario)
            If p IsNot Nothing Then Return p
            Return New PermisosEspeciales With {.Modulo = Modulo, .Usuario = Usuario, .Permisos = New TipoPermiso() {}}
        End SyncLock
    End Function

    ''' <summary>The minimum version of the module; 0.0.0 for a module without one.</summary>
    Public Function ObtenerVersion(Modulo As String) As VersionApp Implements IwsLanbeTo.ObtenerVersion
        Dim v = D.Versiones.FirstOrDefault(Function(x) x.Modulo = Modulo)
        Return If(v Is Nothing, New VersionApp(), v.Version)
    End Function

    Public Function GuardaBitacoraVersion(Maquina As String, ips As String, Modulo As String, Version As String) As Boolean Implements IwsLanbeTo.GuardaBitacoraVersion
        SyncLock Candado
            D.BitacoraVersiones.Add(New BitacoraVersion With {.Maquina = Maquina, .ips = ips, .Modulo = Modulo, .Version = Version, .Fecha = Date.Now})
        End SyncLock
        Return True
    End Function

    Public Function ObtenerCamposReestricciones(Modulo As String) As clsCampoReestriccion() Implements IwsLanbeTo.ObtenerCamposReestricciones
        Dim r = D.Reestricciones.FirstOrDefault(Function(x) x.Modulo = Modulo)
        Return If(r Is Nothing, New clsCampoReestriccion() {}, r.Campos)
    End Function

    Public Function ObtenerRutasActualizaciones() As RutasDescarga() Implements IwsLanbeTo.ObtenerRutasActualizaciones
        Return D.RutasActualizaciones.ToArray()
    End Function

    ''' <summary>What the calling machine still has to install. The stand-in listens on 127.0.0.1 only,
    ''' so the caller is this machine.</summary>
    Public Function ObtenerActualizaciones() As Actualizacion() Implements IwsLanbeTo.ObtenerActualizaciones
        Return ObtenerActualizacionesV2(Environment.MachineName)
    End Function

    ''' <summary>What the machine still has to install: neither installed nor failed (MarcarReinstalar
    ''' lists an item again).</summary>
    Public Function ObtenerActualizacionesV2(Maquina As String) As Actualizacion() Implements IwsLanbeTo.ObtenerActualizacionesV2
        SyncLock Candado
            Return DeLaMaquina(Maquina).Where(Function(a) Not a.Instalado AndAlso Not a.Errores).ToArray()
        End SyncLock
    End Function

    ''' <summary>What the machine has processed: installed or failed.</summary>
    Public Function ObtenerActualizacionesHist(Maquina As String) As Actualizacion() Implements IwsLanbeTo.ObtenerActualizacionesHist
        SyncLock Candado
            Return DeLaMaquina(Maquina).Where(Function(a) a.Instalado OrElse a.Errores).ToArray()
        End SyncLock
    End Function

    ''' <summary>True when the update is installed on the machine or being processed there.</summary>
    Public Function ValidaProcesado(MD5 As String, Maquina As String, Tipo As String) As Boolean Implements IwsLanbeTo.ValidaProcesado
        SyncLock Candado
            Dim e = Estado(MD5, Maquina, Tipo, False)
            Return e IsNot Nothing AndAlso (e.Procesando OrElse e.Instalado)
        End SyncLock
    End Function

    Public Sub MarcarProcesando(MD5 As String, Maquina As String, Tipo As String) Implements IwsLanbeTo.MarcarProcesando
        SyncLock Candado
            Estado(MD5, Maquina, Tipo, True).Procesando = True
        End SyncLock
    End Sub

    Public Sub MarcarDescargado(MD5 As String, Maquina As String, Tipo As String) Implements IwsLanbeTo.MarcarDescargado
        SyncLock Candado
            Estado(MD5, Maquina, Tipo, True).Descargado = True
        End SyncLock
    End Sub

    Public Sub MarcarInstalado(MD5 As String, Maquina As String, Tipo As String) Implements IwsLanbeTo.MarcarInstalado
        SyncLock Candado
            Dim e = Estado(MD5, Maquina, Tipo, True)
            e.Instalado = True : e.Procesando = False : e.Errores = False : e.DescErrores = Nothing
        End SyncLock
    End Sub

    Public Sub MarcarError(MD5 As String, Maquina As String, Tipo As String, DescErrores As String) Implements IwsLanbeTo.MarcarError
        SyncLock Candado
            Dim e = Estado(MD5, Maquina, Tipo, True)
            e.Errores = True : e.DescErrores = DescErrores
        End SyncLock
    End Sub

    Public Sub QuitarProcesando(MD5 As String, Maquina As String, Tipo As String) Implements IwsLanbeTo.QuitarProcesando
        SyncLock Candado
            Estado(MD5, Maquina, Tipo, True).Procesando = False
        End SyncLock
    End Sub

    Public Sub MarcarReinstalar(MD5 As String, Maquina As String, Tipo As String) Implements IwsLanbeTo.MarcarReinstalar
        SyncLock Candado
            Dim e = Estado(MD5, Maquina, Tipo, True)
            e.Instalado = False : e.Descargado = False : e.Procesando = False : e.Errores = False : e.DescErrores = Nothing
        End SyncLock
    End Sub

    ' --- Users, modules and special permissions (006 SIO8Permisos) ---

    ''' <summary>Tipo 0: users whose user name or full name contains Valor; any other Tipo: the user named Valor.</summary>
    Public Function BuscarUsuario(Tipo As Integer, Valor As String) As Usuario() Implements IwsLanbeTo.BuscarUsuario
        Dim v = If(Valor, "")
        SyncLock Candado
            If Tipo = 0 Then
                Return D.Usuarios.Where(Function(u) (u.Usuario1 & " " & u.Nombre & " " & u.AppPat & " " & u.AppMat).
                    IndexOf(v, StringComparison.OrdinalIgnoreCase) >= 0).ToArray()
            End If
            Return D.Usuarios.Where(Function(u) String.Equals(u.Usuario1, v, StringComparison.OrdinalIgnoreCase)).ToArray()
        End SyncLock
    End Function

    Public Function ObtenerTodosModulosLike(Nombre As String) As Modulos() Implements IwsLanbeTo.ObtenerTodosModulosLike
        SyncLock Candado
            Return D.ListaModulos.Where(Function(m) m.Nombre.IndexOf(If(Nombre, ""), StringComparison.OrdinalIgnoreCase) >= 0).ToArray()
        End SyncLock
    End Function

    Public Function ValidaModulo(Modulo As String) As Boolean Implements IwsLanbeTo.ValidaModulo
        SyncLock Candado
            Return D.ListaModulos.Any(Function(m) String.Equals(m.Nombre, Modulo, StringComparison.OrdinalIgnoreCase))
        End SyncLock
    End Function

    Public Function ObtenerTiposPermisosEspeciales(Modulo As String) As TipoPermisoEspecial() Implements IwsLanbeTo.ObtenerTiposPermisosEspeciales
        SyncLock Candado
            Return D.TiposPermisosEspeciales.Where(Function(t) t.Modulo = Modulo).ToArray()
        End SyncLock
    End Function

    ''' <summary>The types sent replace the whole catalogue of each module they name.</summary>
    Public Sub GuardarTiposPermisosEspeciales(Tipos As TipoPermisoEspecial()) Implements IwsLanbeTo.GuardarTiposPermisosEspeciales
        Dim lista = If(Tipos, New TipoPermisoEspecial() {})
        SyncLock Candado
            Dim modulos = lista.Select(Function(t) t.Modulo).Distinct().ToList()
            D.TiposPermisosEspeciales.RemoveAll(Function(t) modulos.Contains(t.Modulo))
            D.TiposPermisosEspeciales.AddRange(lista)
        End SyncLock
    End Sub

    ''' <summary>Replaces the user's set in the module; each permission takes its type's Descripcion.</summary>
    Public Sub GuardarPermisosEspeciales(Permisos As PermisosEspeciales) Implements IwsLanbeTo.GuardarPermisosEspeciales
        SyncLock Candado
            D.ListaPermisosEspeciales.RemoveAll(Function(x) x.Modulo = Permisos.Modulo AndAlso x.Usuario = Permisos.Usuario)
            Dim lista = If(Permisos.Permisos, New TipoPermiso() {})
            For Each p In lista
                Dim t = D.TiposPermisosEspeciales.FirstOrDefault(Function(x) x.Modulo = Permisos.Modulo AndAlso x.ID = p.Id)
                If t IsNot Nothing Then p.Descripcion = t.Descripcion
            Next
            Permisos.Permisos = lista
            D.ListaPermisosEspeciales.Add(Permisos)
        End SyncLock
    End Sub

    ' --- Sign-in, the user's modules and header (LanbeTo launcher) ---

    ''' <summary>The active user with that name and password; Nothing refuses the sign-in.</summary>
    Public Function ObtenerLogin(Usuario As String, Password As String) As Usuario Implements IwsLanbeTo.ObtenerLogin
        SyncLock Candado
            Return D.Usuarios.FirstOrDefault(Function(u) u.Usuario1 = Usuario AndAlso u.Password = Password AndAlso u.Activo)
        End SyncLock
    End Function

    ''' <summary>The active modules given to the user in ModulosUsuario, by Orden.</summary>
    Public Function ObtenerModulos(Usuario As String) As Modulos() Implements IwsLanbeTo.ObtenerModulos
        SyncLock Candado
            Dim suyos = D.ModulosUsuario.Where(Function(x) x.Usuario = Usuario).Select(Function(x) x.Modulo).ToList()
            Return D.ListaModulos.Where(Function(m) m.Activo AndAlso suyos.Contains(m.Nombre)).OrderBy(Function(m) m.Orden).ToArray()
        End SyncLock
    End Function

    ''' <summary>The header of the user's shell: full name, user name, mail and photo.</summary>
    Public Function Datos(Usuario As String) As Dato Implements IwsLanbeTo.Datos
        SyncLock Candado
            Dim u = D.Usuarios.FirstOrDefault(Function(x) x.Usuario1 = Usuario)
            If u Is Nothing Then Return Nothing
            Return New Dato With {.Dato1 = u.Nombre & " " & u.AppPat & " " & u.AppMat, .Dato2 = u.Usuario1, .Dato3 = u.Correo, .Imagen = u.Foto}
        End SyncLock
    End Function

    Private Function Estado(MD5 As String, Maquina As String, Tipo As String, Crear As Boolean) As EstadoActualizacion
        Dim e = D.Estados.FirstOrDefault(Function(x) x.MD5 = MD5 AndAlso x.Maquina = Maquina AndAlso x.Tipo = Tipo)
        If e Is Nothing AndAlso Crear Then
            e = New EstadoActualizacion With {.MD5 = MD5, .Maquina = Maquina, .Tipo = Tipo}
            D.Estados.Add(e)
        End If
        Return e
    End Function

    Private Function DeLaMaquina(Maquina As String) As IEnumerable(Of Actualizacion)
        Return D.Actualizaciones.Where(Function(a) a.Maquina = "" OrElse a.Maquina = Maquina).
            Select(Function(a) ConEstado(a.Actualizacion, Maquina)).ToList()
    End Function

    ''' <summary>A copy of the update with the machine's state filled in.</summary>
    Private Function ConEstado(a As Actualizacion, Maquina As String) As Actualizacion
        Dim e = Estado(a.MD5, Maquina, a.Tipo, False)
        Return New Actualizacion With {.Nombre = a.Nombre, .MD5 = a.MD5, .Critico = a.Critico, .Tipo = a.Tipo,
            .RutaLocal = a.RutaLocal, .Descargado = e IsNot Nothing AndAlso e.Descargado,
            .Instalado = e IsNot Nothing AndAlso e.Instalado, .Errores = e IsNot Nothing AndAlso e.Errores,
            .DescErrores = If(e Is Nothing, Nothing, e.DescErrores)}
    End Function

End Class
