' A base window with a menu bar, a brief message banner and database access through a connection.
' Clicks on CtrBarraMenus1 become window actions: Home, Minimize and Close. Other bar buttons are
' raised again as BotonPresionado. The intForm properties hold the colors, name, user and
' permission flags. The colors must be set before the form loads, because Load copies them into
' the bar only once. RegresaDatable and EjecutaSentencia read the connection on each call and
' build a new RG.Functions helper each time, either SQL or OLE DB, depending on the connection's
' Tipo.
Imports System
Imports System.Data
Imports System.Collections.Generic
Public Class frmPlantilla
    Implements intForm

    ''' <summary>
    ''' The chosen value is passed unchanged to the helper's TipoEjecucion property, so its order
    ''' must match what the helpers expect. By enum defaults, StoreProcedure is 0 and Query is 1.
    ''' </summary>
    Enum TipoEjecucion
        StoreProcedure
        Query
    End Enum

    ''' <summary>
    ''' Carries the name of the bar button that was clicked, so the owner can tell buttons apart.
    ''' </summary>
    Public Event BotonPresionado(ByVal Nombre As String) ' declaro el evento

    Private _Nombre As String
    ''' <summary>
    ''' Read only in frmPlantilla_Load, so setting a color after the form has loaded does not change
    ''' the bar.
    ''' </summary>
    Private _ColorF As ModGeneral.Fondo
    Private _ColorL As ModGeneral.ColorLetras
    ''' <summary>
    ''' This class only stores and returns the permission flags; nothing here reads them.
    ''' </summary>
    Private _PermisoVer As Boolean
    Private _PermisoAgregar As Boolean
    Private _PermisoModificar As Boolean
    Private _PermisoEliminar As Boolean
    Private _PermisoConsultar As Boolean
    Private _Usuario As String
    ''' <summary>
    ''' While this is Nothing, RegresaDatable returns Nothing and EjecutaSentencia does nothing.
    ''' </summary>
    Private _Conexion As clsConexion

    ''' <summary>
    ''' These starting instances are never added to the form; the first Mensaje call disposes the
    ''' panel and replaces both.
    ''' </summary>
    Private panel As New Panel
    Private label As New Label
    Private WithEvents timer As New Timer()

    ''' <summary>
    ''' Each call disposes the previous panel and makes a new panel and label, so the tick disposes
    ''' only the panel from the latest call.
    ''' </summary>
    Public Sub Mensaje(ByVal msg As String)

        ' Disposing the old banner also takes it off the form, so repeated calls never stack
        ' banners.
        panel.Dispose()
        label = New Label
        panel = New Panel
        ' At 2000 ms, the banner is removed about two seconds after the timer is enabled below.
        timer.Interval = 2000

        label.AutoSize = False
        label.Font = New Font("Segoe WP Semibold", 25)
        label.ForeColor = Drawing.Color.Black
        label.Text = msg
        label.Dock = DockStyle.Fill
        label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        panel.BorderStyle = BorderStyle.FixedSingle
        panel.BackColor = Drawing.Color.Beige
        panel.Height = 100
        panel.Dock = DockStyle.Bottom
        panel.Controls.Add(label)
        Me.Controls.Add(panel)
        ' Places the banner above the form's other controls so it is not hidden behind them.
        panel.BringToFront()

        timer.Enabled = True

        ' The message box is modal and waits for the user, so the same text appears both in the
        ' banner and in the dialog.
        MsgBox(msg, MsgBoxStyle.Information, "Reportes")

    End Sub
    ''' <summary>
    ''' Disabling the timer first makes each Mensaje call produce a single tick. The tick disposes
    ''' whichever panel the latest call created.
    ''' </summary>
    Private Sub timer_Tick(sender As Object, e As System.EventArgs) Handles timer.Tick
        timer.Enabled = False
        panel.Dispose()
    End Sub
    ''' <summary>
    ''' Copies the stored colors into the bar and shows all three window buttons.
    ''' </summary>
    Private Sub frmPlantilla_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        With CtrBarraMenus1
            .ColorFondo = _ColorF
            .ColorLtras = _ColorL
            .HomeVisible = True
            .MinimizarVisible = True
            .CerrarVisible = True
        End With
    End Sub
    Public WriteOnly Property Icono() As Image
        Set(value As Image)
            CtrBarraMenus1.Icono = value
        End Set
    End Property
    Private Sub CtrBarraMenus1_ClickBoton(Nombre As String) Handles CtrBarraMenus1.ClickBoton
        RaiseEvent BotonPresionado(Nombre)
    End Sub
    ''' <summary>
    ''' The call on ParentForm is late-bound. If there is no parent form, or the parent has no
    ''' EsconderFormularios, the exception is swallowed and Home has no effect.
    ''' </summary>
    Private Sub CtrBarraMenus1_Home() Handles CtrBarraMenus1.Home
        Try
            CObj(ParentForm).EsconderFormularios()
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' The form is only hidden, not closed, so its state and connection remain and it can be shown
    ''' again.
    ''' </summary>
    Private Sub CtrBarraMenus1_Minimizar() Handles CtrBarraMenus1.Minimizar
        Me.Hide()
    End Sub
    Private Sub CtrBarraMenus1_Cerrar() Handles CtrBarraMenus1.Cerrar
        Me.Close()

    End Sub
    Public Property ColorFondo As ModGeneral.Fondo Implements intForm.ColorFondo
        Get
            Return _ColorF
        End Get
        Set(Valor As ModGeneral.Fondo)
            _ColorF = Valor
        End Set
    End Property
    Public Property ColorLetra As ModGeneral.ColorLetras Implements intForm.ColorLetra
        Get
            Return _ColorL
        End Get
        Set(value As ModGeneral.ColorLetras)
            _ColorL = value
        End Set
    End Property
    ''' <summary>
    ''' Sets the window caption and the bar title together; Titulo below changes only the bar.
    ''' </summary>
    Public WriteOnly Property Nombre As String Implements intForm.Nombre
        Set(Valor As String)
            _Nombre = Valor
            Text = _Nombre
            CtrBarraMenus1.Titulo = _Nombre
        End Set
    End Property
    Public Property PermisoAgregar As Boolean Implements intForm.PermisoAgregar
        Get
            Return _PermisoAgregar
        End Get
        Set(Valor As Boolean)
            _PermisoAgregar = Valor
        End Set
    End Property
    Public Property PermisoConsultar As Boolean Implements intForm.PermisoConsultar
        Get
            Return _PermisoConsultar
        End Get
        Set(Valor As Boolean)
            _PermisoConsultar = Valor
        End Set
    End Property
    Public Property PermisoEliminar As Boolean Implements intForm.PermisoEliminar
        Get
            Return _PermisoEliminar
        End Get
        Set(Valor As Boolean)
            _PermisoEliminar = Valor
        End Set
    End Property
    Public Property PermisoModificar As Boolean Implements intForm.PermisoModificar
        Get
            Return _PermisoModificar
        End Get
        Set(Valor As Boolean)
            _PermisoModificar = Valor
        End Set
    End Property
    Public Property PermisoVer As Boolean Implements intForm.PermisoVer
        Get
            Return _PermisoVer
        End Get
        Set(Valor As Boolean)
            _PermisoVer = Valor
        End Set
    End Property
    Public WriteOnly Property Titulo As String
        Set(ByVal Valor As String)
            CtrBarraMenus1.Titulo = Valor
        End Set
    End Property
    Public Property Usuario As String Implements intForm.Usuario
        Get
            Return _Usuario
        End Get
        Set(ByVal Valor As String)
            _Usuario = Valor
        End Set
    End Property
    ''' <summary>
    ''' The image and font are passed through to the bar as given, including Nothing.
    ''' </summary>
    Public Sub AgregarBoton(ByVal texto As String, Optional ByVal img As Image = Nothing, Optional ByVal fuente As Font = Nothing)
        CtrBarraMenus1.AgregarBoton(texto, img, fuente)
    End Sub
    Public Sub QuitarBotones()
        CtrBarraMenus1.QuitarBotones()
    End Sub
    ''' <summary>
    ''' The backdrop left by ModShared.MostrarPopUp, which the window disposes when it is done. As a
    ''' member of the window it is found before ModGeneral's Fondo enum.
    ''' </summary>
    Protected ReadOnly Property fondo As Form
        Get
            Return ModShared.FondoPopUp
        End Get
    End Property
    ''' <summary>
    ''' Set this before calling the data methods; each call reads its fields again, so changes take
    ''' effect on the next call.
    ''' </summary>
    Public Property Conexion As clsConexion Implements intForm.Conexion
        Get
            Return _Conexion
        End Get
        Set(value As clsConexion)
            _Conexion = value
        End Set
    End Property
    ''' <summary>
    ''' Returns Nothing when there is no connection or its Tipo is not handled. For example, with
    ''' Tipo = Access2007 the method sets up an OLE DB helper with Version "2007", adds the
    ''' parameters, and returns that helper's table.
    ''' </summary>
    Public Function RegresaDatable(ByVal Query As String, ByVal Tipo As TipoEjecucion, Optional Parametros As List(Of clsParametro) = Nothing) As DataTable Implements intForm.RegresaDatable
        Dim TmpDt As New DataTable
        If _Conexion IsNot Nothing Then
            ' Only the SQL, Access2003 and Access2007 types get a helper; the three branches
            ' differ only in the helper class and the Version string.
            Select Case _Conexion.Tipo
                Case clsConexion.Tipos.SQL
                    Dim SQL As New RG.Functions.clsSQL
                    SQL.Servidor = _Conexion.Server
                    SQL.BaseDatos = _Conexion.BaseDatos
                    SQL.Usuario = _Conexion.User
                    SQL.Password = _Conexion.Password
                    SQL.TipoEjecucion = Tipo
                    SQL.Query = Query
                    ' Parameters are added in list order; a Nothing list means the query runs
                    ' without parameters.
                    If Parametros IsNot Nothing Then
                        For Each Par As clsParametro In Parametros
                            SQL.AgregarParametro(Par.Nombre, Par.Tipo, Par.Valor)
                        Next
                    End If
                    TmpDt = SQL.ObtieneDatatable
                Case clsConexion.Tipos.Access2003
                    Dim OleDb As New RG.Functions.clsOLEDB
                    ' The Version string is the only thing that tells the helper which Access
                    ' format to use.
                    OleDb.Version = "2003"
                    OleDb.Servidor = _Conexion.Server
                    OleDb.BaseDatos = _Conexion.BaseDatos
                    OleDb.Usuario = _Conexion.User
                    OleDb.Password = _Conexion.Password
                    OleDb.TipoEjecucion = Tipo
                    OleDb.Query = Query
                    If Parametros IsNot Nothing Then
                        For Each Par As clsParametro In Parametros
                            OleDb.AgregarParametro(Par.Nombre, Par.Tipo, Par.Valor)
                        Next
                    End If
                    TmpDt = OleDb.ObtieneDatatable
                Case clsConexion.Tipos.Access2007
                    Dim OleDb As New RG.Functions.clsOLEDB
                    OleDb.Version = "2007"
                    OleDb.Servidor = _Conexion.Server
                    OleDb.BaseDatos = _Conexion.BaseDatos
                    OleDb.Usuario = _Conexion.User
                    OleDb.Password = _Conexion.Password
                    OleDb.TipoEjecucion = Tipo
                    OleDb.Query = Query
                    If Parametros IsNot Nothing Then
                        For Each Par As clsParametro In Parametros
                            OleDb.AgregarParametro(Par.Nombre, Par.Tipo, Par.Valor)
                        Next
                    End If
                    TmpDt = OleDb.ObtieneDatatable
                Case Else
                    ' An unhandled connection type gives the same Nothing result as having no
                    ' connection at all.
                    TmpDt = Nothing
            End Select
        Else
            TmpDt = Nothing
        End If
        Return TmpDt
    End Function
    ''' <summary>
    ''' Sets up the helpers the same way RegresaDatable does, but returns nothing to the caller. A
    ''' missing connection or an unhandled Tipo has no Case Else, so the call returns without
    ''' running anything.
    ''' </summary>
    Public Sub EjecutaSentencia(ByVal Query As String, ByVal Tipo As TipoEjecucion, Optional Parametros As List(Of clsParametro) = Nothing) Implements intForm.EjecutaSentencia
        If _Conexion IsNot Nothing Then
            Select Case _Conexion.Tipo
                Case clsConexion.Tipos.SQL
                    Dim SQL As New RG.Functions.clsSQL
                    SQL.Servidor = _Conexion.Server
                    SQL.BaseDatos = _Conexion.BaseDatos
                    SQL.Usuario = _Conexion.User
                    SQL.Password = _Conexion.Password
                    SQL.TipoEjecucion = Tipo
                    SQL.Query = Query
                    If Parametros IsNot Nothing Then
                        For Each Par As clsParametro In Parametros
                            SQL.AgregarParametro(Par.Nombre, Par.Tipo, Par.Valor)
                        Next
                    End If
                    SQL.EjecutaSentencia()
                Case clsConexion.Tipos.Access2003
                    Dim OleDb As New RG.Functions.clsOLEDB
                    OleDb.Version = "2003"
                    OleDb.Servidor = _Conexion.Server
                    OleDb.BaseDatos = _Conexion.BaseDatos
                    OleDb.Usuario = _Conexion.User
                    OleDb.Password = _Conexion.Password
                    OleDb.TipoEjecucion = Tipo
                    OleDb.Query = Query
                    If Parametros IsNot Nothing Then
                        For Each Par As clsParametro In Parametros
                            OleDb.AgregarParametro(Par.Nombre, Par.Tipo, Par.Valor)
                        Next
                    End If
                    OleDb.EjecutaSentencia()
                Case clsConexion.Tipos.Access2007
                    Dim OleDb As New RG.Functions.clsOLEDB
                    OleDb.Version = "2007"
                    OleDb.Servidor = _Conexion.Server
                    OleDb.BaseDatos = _Conexion.BaseDatos
                    OleDb.Usuario = _Conexion.User
                    OleDb.Password = _Conexion.Password
                    OleDb.TipoEjecucion = Tipo
                    OleDb.Query = Query
                    ' An empty list adds nothing, the same as passing Nothing.
                    If Parametros IsNot Nothing Then
                        For Each Par As clsParametro In Parametros
                            OleDb.AgregarParametro(Par.Nombre, Par.Tipo, Par.Valor)
                        Next
                    End If
                    ' Runs the statement for the Access 2007 format; any error raised by the
                    ' helper reaches the caller, because this method has no Try.
                    OleDb.EjecutaSentencia()
            End Select
        End If
    End Sub
End Class
