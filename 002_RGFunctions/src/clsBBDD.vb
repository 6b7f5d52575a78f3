' Wraps SQL Server access (clsSQL) and Jet/ACE OLE DB access (clsOLEDB) behind settable connection
' properties, a command text and a parameter list. A caller sets the connection properties,
' TipoEjecucion and Query, optionally adds parameters with AgregarParametro, then calls one
' execute method. Each execute method opens the instance's single connection through Conectar,
' builds a new command and closes the connection through Desconectar. The reader methods are the
' exception: there, closing the returned reader closes the connection. Parameters are kept across
' calls until LimpiarParametros and are attached only in StoreProcedure mode. Caught exceptions
' are passed to x.genera_excepcion with a code and a function label.
Imports System.Data.SqlClient
Imports System.Data.OleDb

Public Class clsSQL
    Implements IDisposable

#Region "Variables"
    Private _Servidor As String
    Private _BaseDatos As String
    Private _Usuario As String
    Private _Pwd As String
    Private _Tipo As TiposEjecucion
    Private x As New FGenerales
    Private _Query As String
    ''' <summary>
    ''' Holds parameters across calls; the same set is sent again on every stored-procedure call
    ''' until LimpiarParametros empties it. Query mode never attaches them.
    ''' </summary>
    Private _Parametros As List(Of SqlParameter)

    ''' <summary>
    ''' One connection object per instance, reused by every call. Calls on one instance must not
    ''' overlap: Conectar closes whatever is open, including the connection behind a reader still
    ''' being read from ObtieneDataReader.
    ''' </summary>
    Dim ConexionSQL As New SqlConnection()
    Dim SQLReader As SqlDataReader
    ''' <summary>
    ''' Kept as a field so the Catch blocks can detach parameters from the last adapter's command
    ''' and Dispose can release it.
    ''' </summary>
    Dim da As SqlDataAdapter


    Public Enum TiposEjecucion
        StoreProcedure = 0
        Query = 1
    End Enum

    ''' <summary>
    ''' Values are local to this class; clsOLEDB.TipoDato is a separate enum with Decision = 3, not
    ''' 4.
    ''' </summary>
    Public Enum TipoDato
        Texto = 0
        Fecha = 1
        Numero = 2
        Numero64 = 3
        Decision = 4
        Bytes = 5
        Decimals = 6
    End Enum

#End Region
    Public Property Servidor As String
        Get
            Return _Servidor
        End Get
        Set(value As String)
            _Servidor = value
        End Set
    End Property

    Public Property BaseDatos As String
        Get
            Return _BaseDatos
        End Get
        Set(value As String)
            _BaseDatos = value
        End Set
    End Property

    Public Property Usuario As String
        Get
            Return _Usuario
        End Get
        Set(value As String)
            _Usuario = value
        End Set
    End Property

    Public Property Password As String
        Get
            Return _Pwd
        End Get
        Set(value As String)
            _Pwd = value
        End Set
    End Property

    ''' <summary>
    ''' Rebuilt on every read from the four fields, so changes take effect at the next Conectar.
    ''' Uses SQL Server login authentication, e.g. Servidor "srv", BaseDatos "db" gives "Data Source
    ''' =srv; Initial Catalog =db; User Id =...".
    ''' </summary>
    Public ReadOnly Property CadenaConexion As String
        Get
            Return "Data Source =" & _Servidor & "; Initial Catalog =" & _BaseDatos & "; User Id =" & _Usuario & "; Password =" & _Pwd
        End Get
    End Property

    Public Property TipoEjecucion As TiposEjecucion
        Get
            Return _Tipo
        End Get
        Set(value As TiposEjecucion)
            _Tipo = value
        End Set
    End Property

    Public Property Query As String
        Get
            Return _Query
        End Get
        Set(value As String)
            _Query = value
        End Set
    End Property

    Public Sub AgregarParametro(ByVal NombreParametro As String, ByVal Tipo As TipoDato, ByVal Valor As Object)
        Dim F As New SqlParameter
        Select Case Tipo
            Case TipoDato.Texto
                F.DbType = DbType.String
            Case TipoDato.Fecha
                F.DbType = DbType.DateTime
            Case TipoDato.Numero
                F.DbType = DbType.Int32
            Case TipoDato.Numero64
                F.DbType = DbType.Int64
            Case TipoDato.Decision
                F.DbType = DbType.Boolean
            ' Bytes and Decimals set SqlDbType directly, because those SQL Server types are set
            ' through the SqlClient-specific property.
            Case TipoDato.Bytes
                F.SqlDbType = SqlDbType.Image
            Case TipoDato.Decimals
                F.SqlDbType = SqlDbType.Decimal
        End Select
        F.Value = Valor
        F.ParameterName = NombreParametro
        _Parametros.Add(F)
    End Sub

    Public Sub LimpiarParametros()
        _Parametros.Clear()
    End Sub

#Region "Conexion y Desconexion"
    Private Sub Conectar()
        ' ConnectionString can only be assigned on a closed connection, so any leftover open state
        ' is closed first.
        If ConexionSQL.State <> ConnectionState.Closed Then
            ConexionSQL.Close()
        End If
        ConexionSQL.ConnectionString = CadenaConexion
        Try
            ConexionSQL.Open()
        Catch ex As Exception
            x.genera_excepcion("007", "Funcion: ConectarSQL", ex.Message)
        End Try
    End Sub
#End Region

#Region "Ejecutar"
    ''' <summary>
    ''' Returns the first result set as a DataTable. RE stays Nothing unless the fill completes, so
    ''' Nothing is returned if genera_excepcion returns rather than throws. TimeOut is in seconds.
    ''' </summary>
    Public Function ObtieneDatatable(Optional TimeOut As Integer = 30) As DataTable
        Conectar()
        Dim F As New DataTable
        Dim RE As DataTable = Nothing
        Try
            Select Case _Tipo

                Case TiposEjecucion.Query
                    Dim command As New SqlClient.SqlCommand(_Query, ConexionSQL)
                    command.CommandType = CommandType.Text
                    command.CommandTimeout = TimeOut

                    ' The adapter executes the command itself on the connection Conectar opened.
                    da = New SqlDataAdapter(command)
                    da.Fill(F)
                    command.Dispose()


                Case TiposEjecucion.StoreProcedure
                    Dim cmdStore As New SqlClient.SqlCommand(_Query, ConexionSQL)
                    cmdStore.CommandType = CommandType.StoredProcedure
                    cmdStore.CommandTimeout = TimeOut

                    For Each O As SqlParameter In _Parametros
                        cmdStore.Parameters.Add(O)
                    Next
                    da = New SqlDataAdapter(cmdStore)
                    da.Fill(F)
                    cmdStore.Parameters.Clear()
                    cmdStore.Dispose()

            End Select
            RE = F
        Catch ex As Exception
            ' A failed fill still detaches the parameters, so the next call can attach them again.
            da?.SelectCommand.Parameters.Clear()
            x.genera_excepcion("022", "Funcion: EjecutarSentencia", ex.Message)
        End Try
        ' Runs after both success and a handled failure, so the shared connection is closed before
        ' the next call.
        Desconectar()

        Return RE
    End Function

    ''' <summary>
    ''' Same flow as ObtieneDatatable, but a DataSet receives one DataTable per result set the query
    ''' or procedure returns.
    ''' </summary>
    Public Function ObtieneDataSet(Optional TimeOut As Integer = 30) As DataSet
        Conectar()
        Dim F As New DataSet
        Dim RE As DataSet = Nothing
        Try
            Select Case _Tipo

                Case TiposEjecucion.Query
                    Dim command As New SqlClient.SqlCommand(_Query, ConexionSQL)
                    command.CommandType = CommandType.Text
                    command.CommandTimeout = TimeOut

                    da = New SqlDataAdapter(command)
                    da.Fill(F)
                    command.Dispose()


                Case TiposEjecucion.StoreProcedure
                    Dim cmdStore As New SqlClient.SqlCommand(_Query, ConexionSQL)
                    cmdStore.CommandType = CommandType.StoredProcedure
                    cmdStore.CommandTimeout = TimeOut

                    For Each O As SqlParameter In _Parametros
                        cmdStore.Parameters.Add(O)
                    Next
                    da = New SqlDataAdapter(cmdStore)
                    da.Fill(F)
                    cmdStore.Parameters.Clear()
                    cmdStore.Dispose()


            End Select

            RE = F

        Catch ex As Exception
            ' Detaches the parameters on failure, as in ObtieneDatatable, so they can be attached
            ' again.
            da?.SelectCommand.Parameters.Clear()
            x.genera_excepcion("022", "Funcion: EjecutarSentencia", ex.Message)
        End Try
        Desconectar()

        Return RE
    End Function

    ''' <summary>
    ''' Returns an open reader that owns the connection, and the caller must close it. No timeout is
    ''' set here, so the command default applies. In Query mode, queued parameters are not sent.
    ''' </summary>
    Public Function ObtieneDataReader() As SqlDataReader
        Conectar()    'Llamada a la subrutina para establecer conexión
        Dim cmd As New SqlCommand
        Dim RE As SqlDataReader

        Select Case _Tipo

            Case TiposEjecucion.Query
                Dim command As New SqlClient.SqlCommand(_Query, ConexionSQL)
                cmd = command

            Case TiposEjecucion.StoreProcedure
                Dim cmdStore As New SqlClient.SqlCommand(_Query, ConexionSQL)
                cmdStore.CommandType = CommandType.StoredProcedure
                For Each O As SqlParameter In _Parametros
                    cmdStore.Parameters.Add(O)
                Next
                cmd = cmdStore

        End Select

        RE = Nothing
        Try
            ' CloseConnection ties the connection's lifetime to the reader, which is why the
            ' success path does not call Desconectar.
            SQLReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            RE = SQLReader
            ' Frees the shared parameter objects for the next command, just as ObtieneDatatable
            ' does.
            cmd.Parameters.Clear()
            cmd.Dispose()
        Catch ex As Exception
            cmd.Parameters.Clear()
            ' On failure no reader exists to close the connection, so it is closed here.
            Desconectar()
            x.genera_excepcion("010", "Funcion: EjecutarSentencia", ex.Message)
        End Try

        Return RE

    End Function

    ''' <summary>
    ''' Runs a command that returns no rows, such as an insert or update. Parameters are attached
    ''' only in StoreProcedure mode.
    ''' </summary>
    Public Sub EjecutaSentencia()
        Conectar()
        Dim cmd As New SqlCommand

        Select Case _Tipo

            Case TiposEjecucion.Query
                Dim command As New SqlClient.SqlCommand(_Query, ConexionSQL)
                cmd = command

            Case TiposEjecucion.StoreProcedure
                Dim cmdStore As New SqlClient.SqlCommand(_Query, ConexionSQL)
                cmdStore.CommandType = CommandType.StoredProcedure
                For Each O As SqlParameter In _Parametros
                    cmdStore.Parameters.Add(O)
                Next
                cmd = cmdStore

        End Select

        Try
            cmd.ExecuteNonQuery()
            cmd.Parameters.Clear()
            cmd.Dispose()
        Catch ex As Exception
            cmd.Parameters.Clear()
            x.genera_excepcion("009", "Funcion: EjecutarSentenciaDirecto", ex.Message)
        End Try
        Desconectar()

    End Sub

    ''' <summary>
    ''' Bulk-inserts every row of data into the table named by Query, not a SQL text. With no column
    ''' mappings set, SqlBulkCopy matches columns by ordinal position, so data's column order must
    ''' match the destination table.
    ''' </summary>
    Public Sub UploadDatatable(data As DataTable)
        Conectar()
        Using bulkCopy As New SqlBulkCopy(ConexionSQL)
            bulkCopy.DestinationTableName = _Query
            Try
                bulkCopy.WriteToServer(data)
            Catch ex As Exception
                x.genera_excepcion("030", "Funcion: UploadDatatable", ex.Message)
            End Try
        End Using
        Desconectar()
    End Sub

    ''' <summary>
    ''' Lists database names on the server with its own short-lived connection, leaving ConexionSQL
    ''' untouched. The list stays empty when the query fails.
    ''' </summary>
    Public Function BaseDatosDelServidor() As List(Of String)
        Dim F As New List(Of String)
        Dim C As New SqlConnection
        C = New SqlConnection(CadenaConexion)
        Try
            Using C
                C.Open()
                Dim Q As String = "select name from sys.databases;"
                Dim Cmd As New SqlCommand(Q, C)
                Dim SR As SqlDataReader
                SR = Cmd.ExecuteReader
                While SR.Read
                    ' Column 0 is the only selected column, name.
                    F.Add(SR.Item(0).ToString)
                End While
                Cmd.Dispose()
                SR.Close()
                C.Close()
            End Using
        Catch ex As Exception
            x.genera_excepcion("007", "Funcion: Lista_Bases_Datos_SQL", ex.Message)
        End Try

        Return F

    End Function


    ''' <summary>
    ''' Closing an already closed SqlConnection does nothing, so this is harmless after a reader has
    ''' closed it.
    ''' </summary>
    Private Sub Desconectar()
        Try
            ConexionSQL.Close()
        Catch ex As Exception
            x.genera_excepcion("008", "Funcion: DesconectarSQL", ex.Message)
        End Try
    End Sub

#End Region

#Region "IDS"
    ''' <summary>
    ''' The list must exist before AgregarParametro or LimpiarParametros runs.
    ''' </summary>
    Public Sub New()
        _Parametros = New List(Of SqlParameter)
        _Parametros.Clear()
    End Sub

    ''' <summary>
    ''' Sets the list to Nothing, so AgregarParametro and the stored-procedure paths fail on this
    ''' instance afterward. Dispose each instance once, at the end of its use.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        _Parametros.Clear()
        _Parametros = Nothing
        ConexionSQL.Dispose()
        If da IsNot Nothing Then
            da.Dispose()
        End If
    End Sub

#End Region

End Class

''' <summary>
''' Same property, parameter and execute flow as clsSQL, but for OLE DB file databases selected by
''' Version. Unlike clsSQL, it has no timeout, DataSet, bulk-copy or disposal members.
''' </summary>
Public Class clsOLEDB

#Region "Variables"
    Private _Servidor As String
    Private _BaseDatos As String
    Private _Usuario As String
    Private _Pwd As String
    Private _Version As String
    Private _Tipo As TiposEjecucion

    Private x As New FGenerales
    Private _Query As String
    Private _Parametros As List(Of OleDbParameter)

#End Region

#Region "Propiedades"

    Public Property Servidor As String
        Get
            Return _Servidor
        End Get
        Set(value As String)
            _Servidor = value
        End Set
    End Property

    Public Property BaseDatos As String
        Get
            Return _BaseDatos
        End Get
        Set(value As String)
            _BaseDatos = value
        End Set
    End Property

    Public Property Usuario As String
        Get
            Return _Usuario
        End Get
        Set(value As String)
            _Usuario = value
        End Set
    End Property

    Public Property Password As String
        Get
            Return _Pwd
        End Get
        Set(value As String)
            _Pwd = value
        End Set
    End Property

    Public Property Version As String
        Get
            Return _Version
        End Get
        Set(value As String)
            _Version = value
        End Set
    End Property

    ''' <summary>
    ''' Picks the provider from Version and the credential form from which values are non-empty. For
    ''' example, Version "2007" with an empty Usuario and a set Password gives ACE 12.0 with "Jet
    ''' OLEDB:Database Password". A set Usuario with an empty Password falls to the no-credential
    ''' branch. Nothing compares equal to "" here, so unset fields count as empty.
    ''' </summary>
    Public ReadOnly Property CadenaConexion As String
        Get
            Select Case Version
                Case "2003"
                    If _Usuario <> "" And _Pwd <> "" Then
                        Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _BaseDatos & ";User Id=" & _Usuario & ";Password=" & _Pwd & ";"
                    ElseIf _Usuario = "" And _Pwd <> "" Then
                        Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _BaseDatos & ";Jet OLEDB:Database Password=" & _Pwd & ";"
                    Else
                        Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _BaseDatos & ";"
                    End If
                Case "2007"
                    If _Usuario <> "" And _Pwd <> "" Then
                        Return "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & _BaseDatos & ";User Id=" & _Usuario & ";Password=" & _Pwd & ";"
                    ElseIf _Usuario = "" And _Pwd <> "" Then
                        Return "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & _BaseDatos & ";Jet OLEDB:Database Password=" & _Pwd & ";"
                    Else
                        Return "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & _BaseDatos & ";Persist Security Info=False;"
                    End If
                ' Any Version other than "2003" or "2007" yields an empty string, and the Open in
                ' Conectar then fails.
                Case Else
                    Return ""
            End Select
        End Get
    End Property

    Public Enum TiposEjecucion
        StoreProcedure = 0
        Query = 1
    End Enum

    Public Property TipoEjecucion As TiposEjecucion
        Get
            Return _Tipo
        End Get
        Set(value As TiposEjecucion)
            _Tipo = value
        End Set
    End Property

    Public Property Query As String
        Get
            Return _Query
        End Get
        Set(value As String)
            _Query = value
        End Set
    End Property

    Public Enum TipoDato
        Texto = 0
        Fecha = 1
        Numero = 2
        Decision = 3
    End Enum
#End Region

#Region "Procedimientos Publicos"
    ''' <summary>
    ''' OleDb binds parameters by position, not by name, so calls must follow the procedure's
    ''' parameter order. Only four types are mapped here, and any other value leaves the type to be
    ''' inferred from Valor.
    ''' </summary>
    Public Sub AgregarParametro(ByVal NombreParametro As String, ByVal Tipo As TipoDato, ByVal Valor As Object)
        Dim F As New OleDbParameter
        Select Case Tipo
            Case TipoDato.Texto
                F.DbType = DbType.String
            Case TipoDato.Fecha
                F.DbType = DbType.DateTime
            Case TipoDato.Numero
                F.DbType = DbType.Int32
            Case TipoDato.Decision
                F.DbType = DbType.Boolean
        End Select
        F.Value = Valor
        F.ParameterName = NombreParametro
        _Parametros.Add(F)
    End Sub

    Public Sub LimpiarParametros()
        _Parametros.Clear()
    End Sub
#End Region

#Region "Conexion y Desconexion"
    Dim ConexionSQL As New OleDbConnection()

    ''' <summary>
    ''' Rebuilds the connection string from the current properties before each open.
    ''' </summary>
    Private Sub Conectar()
        ConexionSQL.ConnectionString = CadenaConexion
        Try
            ConexionSQL.Open()
        Catch ex As Exception
            x.genera_excepcion("007", "Funcion: ConectarOLEDB", ex.Message)
        End Try
    End Sub

#End Region

#Region "Ejecutar"
    Dim da As OleDbDataAdapter
    Public Function ObtieneDatatable() As DataTable
        Conectar()
        Dim F As New DataTable
        Dim RE As DataTable = Nothing
        Try
            Select Case _Tipo

                Case TiposEjecucion.Query
                    ' Query mode builds the adapter straight from the text and connection, so no
                    ' parameters are attached.
                    da = New OleDbDataAdapter(_Query, ConexionSQL)
                    da.Fill(F)


                Case TiposEjecucion.StoreProcedure
                    Dim cmdStore As New OleDbCommand(_Query, ConexionSQL)
                    cmdStore.CommandType = CommandType.StoredProcedure
                    For Each O As OleDbParameter In _Parametros
                        cmdStore.Parameters.Add(O)
                    Next
                    da = New OleDbDataAdapter(cmdStore)
                    da.Fill(F)
                    ' Detaches the parameters so the same OleDbParameter objects can be added to
                    ' the next command.
                    cmdStore.Parameters.Clear()

            End Select
            RE = F
        Catch ex As Exception
            ' On failure, detaches parameters from the last adapter's command so a later call can
            ' attach them again.
            da?.SelectCommand.Parameters.Clear()
            x.genera_excepcion("022", "Funcion: ObtieneDatatable", ex.Message)
        End Try
        Desconectar()
        Return RE
    End Function

    Dim SQLReader As OleDbDataReader

    ''' <summary>
    ''' As in clsSQL, the returned reader owns the connection through CloseConnection, and the
    ''' caller must close it.
    ''' </summary>
    Public Function ObtieneDataReader() As OleDbDataReader
        Conectar()    'Llamada a la subrutina para establecer conexión
        Dim cmd As New OleDbCommand

        Select Case _Tipo

            Case TiposEjecucion.Query
                Dim command As New OleDbCommand(_Query, ConexionSQL)
                cmd = command


            Case TiposEjecucion.StoreProcedure
                Dim cmdStore As New OleDbCommand(_Query, ConexionSQL)
                cmdStore.CommandType = CommandType.StoredProcedure
                For Each O As OleDbParameter In _Parametros
                    cmdStore.Parameters.Add(O)
                Next
                cmd = cmdStore

        End Select

        Dim RE As OleDbDataReader = Nothing

        Try
            SQLReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            RE = SQLReader
            cmd.Parameters.Clear()
        Catch ex As Exception
            cmd.Parameters.Clear()
            ' No reader exists on failure, so the connection is closed here instead.
            Desconectar()
            x.genera_excepcion("010", "Funcion: ObtieneDataReader", ex.Message)
        End Try

        Return RE

    End Function

    ''' <summary>
    ''' Runs a non-query command, sending queued parameters only in StoreProcedure mode, then closes
    ''' the connection.
    ''' </summary>
    Public Sub EjecutaSentencia()
        Conectar()
        Dim cmd As New OleDbCommand

        Select Case _Tipo

            Case TiposEjecucion.Query
                Dim command As New OleDbCommand(_Query, ConexionSQL)
                cmd = command

            Case TiposEjecucion.StoreProcedure
                Dim cmdStore As New OleDbCommand(_Query, ConexionSQL)
                cmdStore.CommandType = CommandType.StoredProcedure
                For Each O As OleDbParameter In _Parametros
                    cmdStore.Parameters.Add(O)
                Next
                cmd = cmdStore

        End Select
        Try
            cmd.ExecuteNonQuery()
            cmd.Parameters.Clear()
        Catch ex As Exception
            cmd.Parameters.Clear()
            x.genera_excepcion("009", "Funcion: EjecutarSentenciaDirecto", ex.Message)
        End Try
        Desconectar()

    End Sub

    Private Sub Desconectar()
        Try
            ConexionSQL.Close()
        Catch ex As Exception
            x.genera_excepcion("008", "Funcion: Desconectar", ex.Message)
        End Try
    End Sub

#End Region

#Region "IDS"
    ''' <summary>
    ''' Creates the parameter list, which AgregarParametro and the execute methods require.
    ''' </summary>
    Public Sub New()
        _Parametros = New List(Of OleDbParameter)
        _Parametros.Clear()
    End Sub

#End Region

End Class
