' Wraps three data-access routes (SqlClient, ODBC and OLE DB) in one class that keeps a single
' connection per route in fields, so each route must be opened first (ConectarSQL, ConectarODBC,
' ConectarOLEDB), then used for statements, then closed. Helpers build connection strings, list
' SQL Server instances and databases, and read user DSN names and their LogonID from the registry.
' SQL methods catch errors and pass them to x.genera_excepcion with a numeric code, while most
' ODBC and OLE DB methods let exceptions reach the caller. The two crear_*_odbc_sybase methods
' open their own ODBC connection, read a table's column catalog and return SELECT or INSERT text.
Imports System.Data.SqlClient
Imports System.Data.Sql
Imports System.Drawing
Imports System.Windows
Imports System.Windows.Forms
Imports System.DirectoryServices
Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.Xml.XPath
Imports Microsoft.Win32
Imports System.DirectoryServices.ActiveDirectory
Imports System.Security.Principal
Imports System.Data.OleDb
Imports System.Data.Odbc


Public Class FBaseDatos

    Dim x As FGenerales = New FGenerales

#Region " === VARIABLES SQL === "

    ''' <summary>
    ''' Shared by ConectarSQL, EjecutarSentenciaDirectoSQL, the reader overload of
    ''' EjecutarSentenciaSQL and DesconectarSQL, so those calls all act on whichever database
    ''' ConectarSQL last opened.
    ''' </summary>
    Private ConexionSQL As New SqlConnection
    ''' <summary>
    ''' Keeps the reader most recently returned by EjecutarSentenciaSQL; it stays open until the
    ''' caller closes it.
    ''' </summary>
    Private SQLReader As SqlDataReader

    Private Servidores As SqlDataSourceEnumerator
    Private TablaServidores As DataTable

    ''' <summary>
    ''' Each call to the DataTable-returning methods replaces these adapters: da for
    ''' EjecutarSentenciaSQL, da1 for GeneraTablaSQL.
    ''' </summary>
    Private da As SqlDataAdapter
    Private da1 As SqlDataAdapter

#End Region

#Region " === VARIABLES ODBC === "

    Private ConexionODBC As Odbc.OdbcConnection
    Private ODBCAdapter As Odbc.OdbcDataAdapter
    Private ODBCCmd As Odbc.OdbcCommand
    Private ODBCTran As Odbc.OdbcTransaction

#End Region

#Region " === VARIABLES OLEDB === "

    Private ConexionOLEDB As New OleDb.OleDbConnection
    Private OLEDBCmd As New OleDb.OleDbCommand
    Private OLEDBAdapter As OleDb.OleDbDataAdapter

#End Region

#Region " === FUNCIONES Y PROCEDIMIENTOS SQL === "

    Public Function CadenaConexionSQL(Servidor_Instancia As String, BaseDatos As String, Usuario As String, Passwrd As String) As String
        ' Plain concatenation: ("SRV1", "Ventas", "u", "p") gives "Data Source =SRV1; Initial
        ' Catalog =Ventas; User Id =u; Password =p".
        Return "Data Source =" & Servidor_Instancia & "; Initial Catalog =" & BaseDatos & "; User Id =" & Usuario & "; Password =" & Passwrd
    End Function

    ''' <summary>
    ''' Sets the string on the shared connection before opening it; if Open fails the error goes to
    ''' x.genera_excepcion and the connection stays closed.
    ''' </summary>
    Public Sub ConectarSQL(CadenaConexionSQL As String)
        ConexionSQL.ConnectionString = CadenaConexionSQL
        Try
            ConexionSQL.Open()
        Catch ex As Exception
            x.genera_excepcion("007", "Funcion: ConectarSQL", ex.Message)
        End Try
    End Sub

    Public Function Servidores_Instancias_SQL() As List(Of String)
        Servidores = SqlDataSourceEnumerator.Instance

        TablaServidores = New DataTable
        TablaServidores.Clear()
        TablaServidores = Servidores.GetDataSources()

        Dim Lista_Servidores As List(Of String) = New List(Of String)
        ' Each row yields "Server\Instance" for a named instance, for example SRV1 and SQLEXPRESS
        ' give "SRV1\SQLEXPRESS", or just the server name when InstanceName is empty.
        For Each fila As DataRow In TablaServidores.Rows
            If String.IsNullOrEmpty(fila("InstanceName").ToString()) Then
                Lista_Servidores.Add(fila("ServerName").ToString())
            Else
                Lista_Servidores.Add(fila("ServerName") & "\" & fila("InstanceName"))
            End If
        Next
        Return Lista_Servidores
    End Function

    Public Function Lista_Bases_Datos_SQL(Servidor As String, Usuario As String, Passwrd As String) As List(Of String)

        Dim ListaBD As List(Of String)
        ListaBD = New List(Of String)

        Dim Conexion As New SqlConnection
        Dim comando As SqlCommand
        Dim lector As SqlDataReader

        ' Connects to master so that sys.databases can be read without knowing any user database
        ' in advance.
        Conexion = New SqlConnection(CadenaConexionSQL(Servidor, "master", Usuario, Passwrd))

        Try
            ' Using disposes the connection even when the query throws; after an error the list
            ' holds the names read so far, possibly none.
            Using Conexion
                Conexion.Open()
                Dim consulta As String = "select name from sys.databases;"
                comando = New SqlCommand(consulta, Conexion)
                lector = comando.ExecuteReader()
                While lector.Read()
                    ListaBD.Add(lector(0).ToString())
                End While
                Conexion.Close()
            End Using
        Catch ex As Exception
            x.genera_excepcion("007", "Funcion: Lista_Bases_Datos_SQL", ex.Message)
        End Try

        Return ListaBD

    End Function

    Public Sub EjecutarSentenciaDirectoSQL(SentenciaSQL As String)
        ' Runs on the shared connection, so ConectarSQL must have opened it first.
        Dim Comando = New SqlCommand(SentenciaSQL, ConexionSQL)
        Try
            Comando.ExecuteNonQuery()
        Catch ex As Exception
            x.genera_excepcion("009", "Funcion: EjecutarSentenciaDirecto", ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns Nothing if execution fails and x.genera_excepcion returns; otherwise the caller must
    ''' close the reader before running another command on the shared connection.
    ''' </summary>
    Public Function EjecutarSentenciaSQL(SentenciaSQL As String) As SqlDataReader
        Dim Comando = New SqlCommand(SentenciaSQL, ConexionSQL)
        Dim Resultado As SqlDataReader = Nothing
        Try
            SQLReader = Comando.ExecuteReader()
            Resultado = SQLReader
        Catch ex As Exception
            x.genera_excepcion("010", "Funcion: EjecutarSentencia", ex.Message)
        End Try
        Return Resultado
    End Function

    ''' <summary>
    ''' Independent of the shared connection: the adapter opens and closes its own connection from
    ''' CadenaConexion during Fill.
    ''' </summary>
    Public Function EjecutarSentenciaSQL(SentenciaSQL As String, CadenaConexion As String) As DataTable
        Dim dt As DataTable = New DataTable
        Dim Resultado As DataTable = Nothing
        Try
            da = New SqlClient.SqlDataAdapter(SentenciaSQL, CadenaConexion)
            da.Fill(dt)
            Resultado = dt
        Catch ex As Exception
            x.genera_excepcion("022", "Funcion: EjecutarSentencia", ex.Message)
        End Try
        Return Resultado
    End Function

    ''' <summary>
    ''' Same result as the DataTable overload of EjecutarSentenciaSQL, and it reports errors with
    ''' the same code "022", but it keeps its adapter in da1.
    ''' </summary>
    Public Function GeneraTablaSQL(SentenciaSQL As String, CadenaConexion As String) As DataTable
        Dim dt As DataTable = New DataTable
        Dim Resultado As DataTable = Nothing
        Try
            da1 = New SqlClient.SqlDataAdapter(SentenciaSQL, CadenaConexion)
            da1.Fill(dt)
            Resultado = dt
        Catch ex As Exception
            x.genera_excepcion("022", "Funcion: EjecutarSentencia", ex.Message)
        End Try
        Return Resultado
    End Function

    Public Sub Crear_Tabla_Temporal_SQL(Columnas As ArrayList,
                                        Tipos_Columnas_Texto_or_Numeric As ArrayList)

        Dim Definicion_Campos As String = ""

        ' Every column gets a trailing comma: Columnas {A, B} with types {Texto, Num} gives "A
        ' varchar(255),B numeric(18,2)," and so "Create Table Temporal (A varchar(255),B
        ' numeric(18,2),)". Any type other than "Texto" maps to numeric(18,2).
        For l = 0 To Columnas.Count - 1
            If l = 0 Then
                If Tipos_Columnas_Texto_or_Numeric.Item(l) = "Texto" Then
                    Definicion_Campos = Columnas.Item(l) & " " & "varchar(255),"
                Else
                    Definicion_Campos = Columnas.Item(l) & " " & "numeric(18,2),"
                End If
            Else
                If Tipos_Columnas_Texto_or_Numeric.Item(l) = "Texto" Then
                    Definicion_Campos = Definicion_Campos & Columnas.Item(l) & " " & "varchar(255),"
                Else
                    Definicion_Campos = Definicion_Campos & Columnas.Item(l) & " " & "numeric(18,2),"
                End If
            End If
        Next

        Dim CrearTemporal As String = "Create Table Temporal (" & Definicion_Campos & ")"

        ' Drops any existing Temporal table first so the create does not collide with it; an
        ' exception that reaches this level is discarded so a missing table does not stop the
        ' create.
        Try
            Dim LectorBorrar As SqlDataReader = EjecutarSentenciaSQL("drop table temporal")
            ' The reader is closed right away because the shared connection cannot run the next
            ' command while a reader is open on it.
            If LectorBorrar IsNot Nothing Then LectorBorrar.Close()
        Catch ex As Exception
        End Try

        Try
            Dim LectorCrear As SqlDataReader = EjecutarSentenciaSQL(CrearTemporal)
            If LectorCrear IsNot Nothing Then LectorCrear.Close()
        Catch ex As Exception
            x.genera_excepcion("023", "Funcion: Crear_Tabla_Temporal_SQL", ex.Message)
        End Try

    End Sub

    Public Sub DesconectarSQL()
        Try
            ConexionSQL.Close()
        Catch ex As Exception
            x.genera_excepcion("008", "Funcion: DesconectarSQL", ex.Message)
        End Try
    End Sub

#End Region

#Region " === FUNCIONES Y PROCEDIMIENTOS ODBC === "

    Public Function CadenaConexionODBC(ByVal server As String, _
                                       ByVal usuario As String, _
                                       ByVal password As String) As String
        Return "dsn=" & server & ";" & _
               "uid=" & usuario & ";" & _
               "pwd=" & password & ";"
    End Function


    Public Function ProbarConexionODBC(ByVal server As String, _
                                       ByVal usuario As String, _
                                       ByVal password As String) As Boolean
        Try
            ' Returns True only if opening and closing both succeed; any exception gives False
            ' instead of propagating.
            Me.ConectarODBC(Me.CadenaConexionODBC(server, usuario, password))
            Me.DesconectarODBC()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Sub ConectarODBC(ByVal CadenaConexion As String)

        ' Builds a new connection on each call and replaces the field, so later ODBC calls use the
        ' latest one.
        ConexionODBC = New Odbc.OdbcConnection(CadenaConexion)
        With ConexionODBC
            .ConnectionTimeout = 15000000
            .Open()
        End With

    End Sub


    Public Sub IniTranODBC()

        ' Needs an open connection from ConectarODBC; CommitODBC and RollBackODBC in turn need
        ' this call first, because they act on ODBCTran.
        ODBCTran = ConexionODBC.BeginTransaction()

    End Sub

    Public Sub CommitODBC()

        ODBCTran.Commit()

    End Sub

    Public Sub RollBackODBC()

        ODBCTran.Rollback()

    End Sub


    Public Sub DesconectarODBC()

        ConexionODBC.Close()

    End Sub

    Public Function ObtenerDatosODBC(ByVal query As String) As DataTable

        Dim MiDataTable As New DataTable()

        ' Fill uses the shared ODBC connection as it stands, so ConectarODBC must have been
        ' called.
        ODBCAdapter = New Odbc.OdbcDataAdapter(query, ConexionODBC)
        ODBCAdapter.Fill(MiDataTable)

        Return MiDataTable

    End Function

    ''' <summary>
    ''' The reader is returned open; the connection must stay open until the caller has finished
    ''' reading it.
    ''' </summary>
    Public Function ObtenerDatosODBCR(ByVal query As String) As OdbcDataReader
        ODBCCmd = New Odbc.OdbcCommand(query)
        ODBCCmd.Connection = ConexionODBC
        Dim x As OdbcDataReader
        x = ODBCCmd.ExecuteReader()
        Return x
    End Function


    Public Sub EjecutarSentenciaODBC(ByVal query As String)

        ODBCCmd = New Odbc.OdbcCommand(query)
        ODBCCmd.Connection = ConexionODBC
        ODBCCmd.ExecuteNonQuery()

    End Sub

    Public Sub EjecutarSentenciaODBC_Tran(ByVal query As String)

        ' Binds the command to ODBCTran; while a transaction from IniTranODBC is open, use this
        ' rather than EjecutarSentenciaODBC, because ADO.NET requires a command's Transaction to
        ' match the connection's pending transaction.
        ODBCCmd = New Odbc.OdbcCommand(query, ConexionODBC, ODBCTran)
        ODBCCmd.ExecuteNonQuery()

    End Sub

    Public Function crear_select_odbc_sybase(ByVal cadena As String, ByVal tabla As String, ByVal condicion As String) As String

        ' Opens its own connection from cadena, replacing any ODBC connection the class already
        ' held, and closes it before returning.
        Me.ConectarODBC(cadena)

        Dim campos As String = ""
        Dim i As OdbcDataReader
        ' Reads column names in colid order from the system catalog; single quotes in tabla are
        ' doubled inside the object_id literal.
        i = Me.ObtenerDatosODBCR("select x.name,y.name from syscolumns x, systypes y where x.usertype = y.usertype and x.id = object_id('" + Replace(tabla, "'", "''") + "') order by x.colid")

        While i.Read
            campos = campos & i(0) & ","
        End While

        ' With no columns found (for example, an unknown table) campos is empty, Substring(0, -1)
        ' throws ArgumentOutOfRangeException, and the connection is closed before it propagates.
        Try
            campos = campos.Substring(0, campos.Length - 1)
        Catch
            Me.DesconectarODBC()
            Throw
        End Try

        ' Columns id and nombre, tabla "clientes" and condicion "id = 1" give "Select id,nombre
        ' from clientes where id = 1".
        Dim consulta As String = "Select " + campos + " from " + tabla + " where " + condicion

        Me.DesconectarODBC()

        Return consulta

    End Function

    Public Function crear_insert_odbc_sybase(ByVal cadena As String, ByVal tabla As String) As String

        Me.ConectarODBC(cadena)

        Dim campos As String = ""
        Dim i As OdbcDataReader
        i = Me.ObtenerDatosODBCR("select x.name,y.name from syscolumns x, systypes y where x.usertype = y.usertype and x.id = object_id('" + Replace(tabla, "'", "''") + "') order by x.colid")
        Dim values As String = ""

        ' Each column adds a "?name" placeholder; character and date/time types get it wrapped in
        ' double quotes.
        While i.Read
            campos = campos & i(0) & ","
            If i(1) = "text" Or _
               i(1) = "char" Or _
               i(1) = "varchar" Or _
               i(1) = "datetime" Or _
               i(1) = "smalldatetime" Or _
               i(1) = "nchar" Or _
               i(1) = "nvarchar" Or _
               i(1) = "date" Or _
               i(1) = "time" Then
                values = values & """" & "?" & i(0) & """"c & ","
            Else
                values = values & "?" & i(0) & ","
            End If
        End While

        Try
            campos = campos.Substring(0, campos.Length - 1)
            values = values.Substring(0, values.Length - 1)
        Catch
            Me.DesconectarODBC()
            Throw
        End Try

        ' Only the values part is upper-cased: id (int) and nombre (varchar) on clientes give
        ' "Insert into clientes(id,nombre) values (?ID,"?NOMBRE")".
        Dim consulta As String = "Insert into " + tabla + "(" + campos + ")" + " values (" + values.ToUpper + ")"

        Me.DesconectarODBC()

        Return consulta

    End Function

    'Devuelte un arreglo con todas los Nombres de las Conexiones ODBC del Sistema
    Public Function ODBCS() As ArrayList

        Dim Clave As Microsoft.Win32.RegistryKey
        ' Lists the DSN keys under the current user's ODBC.INI registry key.
        Clave = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\ODBC\ODBC.INI")
        Dim subclaves() As String = Clave.GetSubKeyNames
        Clave.Close()

        Dim listaodbc As New ArrayList

        For Each k In subclaves
            listaodbc.Add(k)
        Next

        ' Removes four fixed entries from the list; ArrayList.Remove does nothing when a name is
        ' not present.
        listaodbc.Remove("dBASE Files")
        listaodbc.Remove("Excel Files")
        listaodbc.Remove("MS Access Database")
        listaodbc.Remove("ODBC Data Sources")

        Return listaodbc

    End Function

    ''' <summary>
    ''' Returns the DSN's LogonID value, or "" when the DSN has no such value; odbc is read but
    ''' never changed.
    ''' </summary>
    Public Function ODBCLogonID(ByRef odbc As String) As String

        Dim Clave As Microsoft.Win32.RegistryKey
        Clave = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\ODBC\ODBC.INI\" & odbc)
        Dim subclaves() As String = Clave.GetValueNames

        Dim logonid As String = ""

        For Each k In subclaves
            If k = "LogonID" Then
                logonid = CType(Clave.GetValue("LogonID"), String)
            End If
        Next

        Clave.Close()
        Return logonid

    End Function

#End Region

#Region " === FUNCIONES Y PROCEDIMIENTOS OLEDB === "

    Public Enum Tipos
        FOX = 1
    End Enum

    ''' <summary>
    ''' Only FOX is handled; for example directorio "datos" gives "Provider=vfpoledb;Data
    ''' Source=datos;", and any other value returns "".
    ''' </summary>
    Public Function CadenaConexionOLEDB(ByVal tipo As FBaseDatos.Tipos, _
                                        Optional ByVal directorio As String = "") As String

        Select Case tipo
            Case FBaseDatos.Tipos.FOX
                Return "Provider=vfpoledb;" & "Data Source=" & directorio & ";"
            Case Else
                Return ""
        End Select

    End Function

    Public Sub ConectarOLEDB(ByVal Cadena_Conexion As String)

        ConexionOLEDB.ConnectionString = Cadena_Conexion
        ConexionOLEDB.Open()

    End Sub

    Public Sub EjecutarSentenciaOLEDB(ByVal query As String)

        ' OLEDBCmd is a single shared command, so this method and ObtenerDatosOLEDBR overwrite
        ' each other's CommandText.
        OLEDBCmd.Connection = ConexionOLEDB
        OLEDBCmd.CommandText = query
        OLEDBCmd.ExecuteNonQuery()

    End Sub

    Public Function ObtenerDatosOLEDBR(ByVal query As String) As OleDbDataReader

        OLEDBCmd.Connection = ConexionOLEDB
        OLEDBCmd.CommandText = query
        Dim i As OleDbDataReader
        i = OLEDBCmd.ExecuteReader

        Return i

    End Function

    Public Function ObtenerDatosOLEDB(ByVal query As String) As DataTable

        Dim MiDataTable As New DataTable()

        OLEDBAdapter = New OleDb.OleDbDataAdapter(query, ConexionOLEDB)
        ' The builder attaches to OLEDBAdapter and generates its insert, update and delete
        ' commands from the select, which ActualizarDatosOLEDB later relies on.
        Dim OLEDBBuilder As New OleDb.OleDbCommandBuilder(OLEDBAdapter)
        OLEDBAdapter.Fill(MiDataTable)

        Return MiDataTable

    End Function

    Public Sub ActualizarDatosOLEDB(ByVal datatable As DataTable)

        ' Uses the adapter from the most recent ObtenerDatosOLEDB call, so the table passed in
        ' should come from that call, with the connection still open.
        OLEDBAdapter.Update(datatable)

    End Sub

    Public Sub DesconectarOLEDB()

        ConexionOLEDB.Close()

    End Sub

#End Region

End Class
