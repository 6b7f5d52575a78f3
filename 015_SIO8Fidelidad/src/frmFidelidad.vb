' Builds the module's main window on a shared template form. At startup it loads or creates an XML
' configuration, reads the user's permission rows and registers twelve user controls as options,
' wiring their events only when the matching permission is granted. Choosing an option raises
' OpcionSeleccionada, which calls one EstadoInicio method to rebuild the toolbar and reset that
' control. Boton_Click then dispatches each button by option index and caption. The shared
' Variable field is set before a save or query so that Imprime, the common print handler, knows
' which option to return to before showing the preview.
Imports RG.Controls
Imports SIO8Fidelidad.wsFidelidad
Imports System
Imports System.IO
Imports System.Data
Imports System.Drawing
Public Class frmFidelidad
    Inherits SIO8Plantillas.frmPrincipal

#Region " Declaraciones "
    ''' <summary>
    ''' The configuration file sits next to the executable, so each installation keeps its own
    ''' settings.
    ''' </summary>
    Private RutaXml As String = System.IO.Path.Combine(Application.StartupPath, "cfgSIO8Fidelidad.xml")
    ''' <summary>
    ''' Every control is created with the form and lives as long as it does; WithEvents is what lets
    ''' Cliente_Editar below attach through a Handles clause.
    ''' </summary>
    Private WithEvents Saldo As New usrSaldo
    Private WithEvents Canjes As New usrCanjes
    Private WithEvents NuevoCanje As New usrNuevoCanje
    Private WithEvents Cliente As New usrClientes
    Private WithEvents NuevoCliente As New usrEditaCliente
    Private WithEvents Compras As New usrCompras
    Private WithEvents NuevaCompra As New usrNuevaCompra
    Private WithEvents Transferencia As New usrTransferencias
    Private WithEvents ConsultaTransferencia As New usrConsultaTransferencia
    Private WithEvents Promociones As New usrPromociones
    Private WithEvents ConsultaPromociones As New usrConsultaPromociones
    Private WithEvents ExistenciaMinima As New usrExistenciaMinima
    ''' <summary>
    ''' Records which action was last started so Imprime can decide where to navigate. Only 0, 2, 7,
    ''' 8 and 9 have a branch there; any other value (1, 10, 11, 99999 and so on) just prints and
    ''' leaves the current option showing.
    ''' </summary>
    Private Variable As Integer
#End Region
#Region " Metodos Heredados"

    ''' <summary>
    ''' Posicion is the index of the option currently shown, and BotonTexto is the caption added by
    ''' the matching EstadoInicio method. A caption that has no Case here does nothing.
    ''' </summary>
    Private Sub frmPrincipal_Boton_Click(Posicion As Integer, BotonTexto As String) Handles Me.Boton_Click
        Select Case Posicion
            Case 0
                Select Case BotonTexto
                    Case "Cancelar"
                        Saldo.Inicio()
                End Select
            Case 1
                Select Case BotonTexto
                    Case "Consultar" : Canjes.Consulta()
                    Case "Nuevo" : SeleccionaOpcion(2) : NuevoCanje.Inicio()
                End Select
            Case 2
                Select Case BotonTexto
                    ' Setting Variable to 0 before saving means that, if the save raises Imprime,
                    ' the form goes back to the Canjes list and restarts it before the preview.
                    Case "Guardar" : Variable = 0 : NuevoCanje.GuardarCanje(Usuario)
                    Case "Cancelar" : SeleccionaOpcion(1) : Canjes.Inicio()
                End Select
            Case 3
                Select Case BotonTexto
                    Case "Consultar" : Variable = 1 : Cliente.Consulta()
                    Case "Cancelar" : Cliente.Inicio() : Cliente.Cancelar()
                End Select
            Case 4
                Select Case BotonTexto
                    Case "Guardar" : NuevoCliente.GuardarCliente()
                    Case "Cancelar" : SeleccionaOpcion(3) : Cliente.Inicio()
                End Select
            ' Options 5 and 6 are a pair: 5 enters a new purchase and 6 lists purchases. Each
            ' one's buttons switch to the other and call that control's Inicio. Both set Variable
            ' to 2, so a print from either returns to option 6.
            Case 6
                Variable = 2
                Select Case BotonTexto
                    Case "Consultar" : Compras.Consultar()
                    Case "Cerrar" : SeleccionaOpcion(5) : NuevaCompra.Inicio()
                End Select
            Case 5
                Variable = 2
                Select Case BotonTexto
                    Case "Consultar" : SeleccionaOpcion(6) : Compras.Inicio()
                    ' 99999 matches no branch in Imprime, so a print raised by this save stays on
                    ' the new-purchase view.
                    Case "Guardar" : Variable = 99999 : NuevaCompra.Guardar()
                End Select
            Case 7
                Select Case BotonTexto
                    ' Switching to option 8 shows only its buttons, because EstadoInicio8 does not
                    ' initialise the control; ConsultaTransferencia.Inicio is therefore called
                    ' here.
                    Case "Consultar" : SeleccionaOpcion(8) : ConsultaTransferencia.Inicio()
                    Case "Guardar" : Variable = 7 : Transferencia.Guardar()
                End Select
            Case 8
                Select Case BotonTexto
                    Case "Consultar" : Variable = 99999 : ConsultaTransferencia.Consultar()
                    Case "Cerrar" : SeleccionaOpcion(7) : Transferencia.Inicio()
                End Select
            Case 9
                Variable = 9
                Select Case BotonTexto
                    Case "Consultar" : SeleccionaOpcion(10) : ConsultaPromociones.Inicio()

                    Case "Guardar" : Promociones.Guardar()
                End Select
            Case 10
                Select Case BotonTexto
                    Case "Consultar" : Variable = 10 : ConsultaPromociones.Consultar()
                    Case "Cerrar" : SeleccionaOpcion(9) : Promociones.Inicio()
                End Select
            Case 11
                ' This value is overwritten by 11 when Consultar is pressed. Neither value has a
                ' branch in Imprime, so prints from this option never navigate.
                Variable = 987
                Select Case BotonTexto
                    Case "Consultar" : Variable = 11 : ExistenciaMinima.Consultar()
                    Case "Revision" : ExistenciaMinima.Guardar()
                End Select
        End Select
    End Sub

    Private Sub frmPrincipal_ErrorVersion() Handles Me.ErrorVersion
        Me.Close()
    End Sub

    Private Sub frmPrincipal_Inicio() Handles Me.Inicio
        ' Any exception here ends setup with its message, so options after the failing step are not
        ' added.
        Try
            Me.Icono = My.Resources.testimonials_32
            Me.Titulo = "Fidelidad"

            ValidaServicio()

            ' Configuration errors are swallowed so startup continues. If the file is missing,
            ' defaults are written and then read back. If writing fails, Config keeps the
            ' in-memory defaults.
            Try
                If System.IO.File.Exists(RutaXml) = True Then
                    Config = ObtieneConfiguracion(Of Configuracion)(RutaXml)
                Else
                    Config.Paths = New clsPaths
                    Config.Paths.PathReportes = "C:\GalnodorSystem\Reportes\"
                    If GuardarConfiguracion(Of Configuracion)(RutaXml, Config) = True Then
                        Config = ObtieneConfiguracion(Of Configuracion)(RutaXml)
                    End If
                End If
            Catch ex As Exception
            End Try

            ' The login is prefixed with a fixed domain name before the web-service lookup. This
            ' runs after ValidaServicio, so a failed service check stops here without querying.
            IDUsuario = ws.ObtenerUsuario(("GALNODOR\" & Usuario))

            Saldo.Name = "Saldos"
            Saldo.Text = "Saldo"

            Canjes.Name = "Canjes"
            Canjes.Text = "Canje"

            NuevoCanje.Name = "Nuevo"
            NuevoCanje.Text = "NuevoCanje"

            Cliente.Name = "Clientes"
            Cliente.Text = "Cliente"

            NuevoCliente.Name = "Edita"
            NuevoCliente.Text = "EditaCliente"

            Compras.Name = "Compras"
            Compras.Text = "Compras"

            NuevaCompra.Name = "+Compra"
            NuevaCompra.Text = "Compra"

            Transferencia.Name = "Traspasos"
            Transferencia.Text = "Traspasos"

            ConsultaTransferencia.Name = "B.Trapasos"
            ConsultaTransferencia.Text = "B.Trapasos"

            Promociones.Name = "Promociones"
            Promociones.Text = "Promociones"

            ConsultaPromociones.Name = "B. Promos"
            ConsultaPromociones.Text = "B. Promos"

            ExistenciaMinima.Name = "ReOrden"
            ExistenciaMinima.Text = "Inventarios-Ajustes"

            ' Each permission row whose Descripcion matches one of eight captions can only set its
            ' flag to True. A False row never clears a flag, so with duplicate rows any True one
            ' wins. Rows with other descriptions are ignored.
            For Each Espacio As Object In Permisos_Usuario.Rows
                Select Case Espacio("Descripcion")
                    Case "Consulta Saldo"
                        If Espacio("Valor") = True Then
                            Permiso1 = True
                        End If
                    Case "Consulta Canje"
                        If Espacio("Valor") = True Then
                            Permiso2 = True
                        End If
                    Case "Realiza Canje"
                        If Espacio("Valor") = True Then
                            Permiso3 = True
                        End If
                    Case "Clientes"
                        If Espacio("Valor") = True Then
                            Permiso4 = True
                        End If
                    Case "Compras"
                        If Espacio("Valor") = True Then
                            Permiso5 = True
                        End If
                    Case "Traspasos"
                        If Espacio("Valor") = True Then
                            Permiso6 = True
                        End If
                    Case "Promociones"
                        If Espacio("Valor") = True Then
                            Permiso7 = True
                        End If
                    Case "ReOrden"
                        If Espacio("Valor") = True Then
                            Permiso8 = True
                        End If
                End Select

            Next

            ' Every control is added in both branches and always in the same order, so the indexes
            ' used by Boton_Click and OpcionSeleccionada stay fixed: 0 Saldo through 11
            ' ExistenciaMinima, with NuevaCompra at 5 and Compras at 6. Without the permission, a
            ' control is added with no images and its events are not wired.
            If Permiso1 = True Then
                Me.AgregarOpcion(Saldo, True, "", My.Resources.animation1, My.Resources.animation, True)
                ' Saldo and, with Permiso3, NuevoCanje both subscribe to the same serial-port
                ' event, so each received reading reaches both handlers.
                AddHandler RS232.DatoRecibido, AddressOf Saldo.RS232_DatoRecibido
            Else
                Me.AgregarOpcion(Saldo, False, "", Nothing, Nothing, False)
            End If

            If Permiso2 = True Then
                Me.AgregarOpcion(Canjes, False, "", My.Resources.e_commerce21, My.Resources.e_commerce2, True)
                AddHandler Canjes.Imprime, AddressOf Imprime
            Else
                Me.AgregarOpcion(Canjes, False, "", Nothing, Nothing, False)
            End If

            If Permiso3 = True Then
                Me.AgregarOpcion(NuevoCanje, False, "", Nothing, Nothing, False)
                AddHandler NuevoCanje.Mensaje, AddressOf MuestraMensaje
                AddHandler NuevoCanje.Imprime, AddressOf Imprime
                AddHandler RS232.DatoRecibido, AddressOf NuevoCanje.RS232_DatoRecibido
            Else
                Me.AgregarOpcion(NuevoCanje, False, "", Nothing, Nothing, False)
            End If

            If Permiso4 = True Then
                Me.AgregarOpcion(Cliente, False, "", My.Resources.credit_card21, My.Resources.credit_card2, True)

                AddHandler Cliente.Mensaje, AddressOf MuestraMensaje
                Me.AgregarOpcion(NuevoCliente, False, "", Nothing, Nothing, False)

                AddHandler NuevoCliente.Mensaje, AddressOf MuestraMensaje
                ' When NuevoCliente raises Termino, the form returns to the client search at index
                ' 3.
                AddHandler NuevoCliente.Termino, AddressOf Termino
            Else
                Me.AgregarOpcion(Cliente, False, "", Nothing, Nothing, False)
                Me.AgregarOpcion(NuevoCliente, False, "", Nothing, Nothing, False)
            End If

            If Permiso5 = True Then
                Me.AgregarOpcion(NuevaCompra, False, "", My.Resources.shoping_cart1, My.Resources.shoping_cart, True)
                Me.AgregarOpcion(Compras, False, "", Nothing, Nothing, False)
                AddHandler NuevaCompra.Mensaje, AddressOf MuestraMensaje
                AddHandler Compras.Mensaje, AddressOf MuestraMensaje
                AddHandler Compras.Imprime, AddressOf Imprime
                AddHandler NuevaCompra.Imprime, AddressOf Imprime
            Else
                Me.AgregarOpcion(NuevaCompra, False, "", Nothing, Nothing, False)
                Me.AgregarOpcion(Compras, False, "", Nothing, Nothing, False)
            End If

            If Permiso6 = True Then
                Me.AgregarOpcion(Transferencia, False, "", My.Resources.competitors1, My.Resources.competitors, True)
                AddHandler Transferencia.Mensaje, AddressOf MuestraMensaje
                AddHandler Transferencia.Imprime, AddressOf Imprime
                Me.AgregarOpcion(ConsultaTransferencia, False, "", Nothing, Nothing, False)
                AddHandler ConsultaTransferencia.Mensaje, AddressOf MuestraMensaje
                AddHandler ConsultaTransferencia.Imprime, AddressOf Imprime
            Else
                Me.AgregarOpcion(Transferencia, False, "", Nothing, Nothing, False)
                Me.AgregarOpcion(ConsultaTransferencia, False, "", Nothing, Nothing, False)
            End If


            If Permiso7 = True Then
                Me.AgregarOpcion(Promociones, False, "", My.Resources.best_product1, My.Resources.best_product, True)
                AddHandler Promociones.Mensaje, AddressOf MuestraMensaje
                AddHandler Promociones.Imprime, AddressOf Imprime
                Me.AgregarOpcion(ConsultaPromociones, False, "", Nothing, Nothing, False)
                AddHandler ConsultaPromociones.Mensaje, AddressOf MuestraMensaje
                AddHandler ConsultaPromociones.Imprime, AddressOf Imprime
            Else
                Me.AgregarOpcion(Promociones, False, "", Nothing, Nothing, False)
                Me.AgregarOpcion(ConsultaPromociones, False, "", Nothing, Nothing, False)
            End If


            If Permiso8 = True Then
                Me.AgregarOpcion(ExistenciaMinima, False, "", My.Resources.task1, My.Resources.task, True)
                AddHandler ExistenciaMinima.Mensaje, AddressOf MuestraMensaje
                AddHandler ExistenciaMinima.Imprime, AddressOf Imprime
            Else
                Me.AgregarOpcion(ExistenciaMinima, False, "", Nothing, Nothing, False)
            End If


            ' Startup ends on option 0, so its buttons and Saldo's reset run even if no option was
            ' chosen yet.
            EstadoInicio1()

        Catch ex As Exception
            MuestraMensaje(ex.Message)
        End Try
    End Sub
    Private Sub Termino()
        SeleccionaOpcion(3)
    End Sub
    ''' <summary>
    ''' Acts as the shared handler for every control's Mensaje event and for the startup catch, so
    ''' all messages reach the base form's Mensaje.
    ''' </summary>
    Private Sub MuestraMensaje(ByVal texto As String)
        Me.Mensaje(texto)
    End Sub

    ''' <summary>
    ''' Navigation happens before printing, so the preview opens over the option chosen here. For
    ''' example, a canje save sets Variable to 0, which selects option 1 and restarts Canjes before
    ''' Imprimir runs. Variable 7 selects the transfers option and restarts Transferencia, while 2,
    ''' 8 and 9 only switch options.
    ''' </summary>
    Private Sub Imprime(datos As DataTable, Ruta As String)
        If Variable = 0 Then
            SeleccionaOpcion(1)
            Canjes.Inicio()
        End If
        If Variable = 2 Then
            SeleccionaOpcion(6)
        End If
        If Variable = 7 Then
            SeleccionaOpcion(7)
            Transferencia.Inicio()
        End If
        If Variable = 8 Then
            SeleccionaOpcion(8)
        End If
        If Variable = 9 Then
            SeleccionaOpcion(9)
        End If
        ' Every print in this form goes through this one call with the same print type and the
        ' same fixed size and margin values, so changing them affects every report.
        Imprimir(datos, Ruta, TipoImpresion.Vista, "", "", 27.94, 21.59, 0.762, 0.762, 0.977, 0.977)
    End Sub

    ''' <summary>
    ''' These values are assigned before IniciarAplicacion runs, and nothing in this form changes
    ''' them afterwards.
    ''' </summary>
    Private Sub frmPrincipal_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Modulo = "Fidelidad"
        Version = "2014.11.22"
        ModoDebug = False
        IniciarAplicacion()
    End Sub

    ''' <summary>
    ''' Each index maps to one EstadoInicio method. Index 6 maps to EstadoInicio66, because index 5
    ''' uses EstadoInicio6.
    ''' </summary>
    Private Sub frmPrincipal_OpcionSeleccionada(idx As Integer, Texto As String) Handles Me.OpcionSeleccionada
        Select Case idx
            Case 0
                EstadoInicio1()
            Case 1
                EstadoInicio2()
            Case 2
                EstadoInicio3()
            Case 3
                EstadoInicio4()
            Case 4
                EstadoInicio5()
            Case 5
                EstadoInicio6()
            Case 6
                EstadoInicio66()
            Case 7
                EstadoInicio7()
            Case 8
                EstadoInicio8()
            Case 9
                EstadoInicio9()
            Case 10
                EstadoInicio10()
            Case 11
                EstadoInicio11()
        End Select
    End Sub

#End Region

#Region " Metodos Personalizados "
    ''' <summary>
    ''' Each EstadoInicio method first clears the toolbar, then adds the captions that Boton_Click
    ''' expects for that index, and usually resets the control. A caption added here without a Case
    ''' in Boton_Click would do nothing.
    ''' </summary>
    Public Sub EstadoInicio1()
        QuitarBotones()
        AgregarBoton("Cancelar", My.Resources.close, Nothing)
        Saldo.Inicio()
    End Sub
    Public Sub EstadoInicio2()
        QuitarBotones()
        AgregarBoton("Consultar", My.Resources.zoom__2_, Nothing)
        AgregarBoton("Nuevo", My.Resources.document, Nothing)
        Canjes.Inicio()
    End Sub
    Public Sub EstadoInicio3()
        QuitarBotones()
        AgregarBoton("Cancelar", My.Resources.close, Nothing)
        AgregarBoton("Guardar", My.Resources.save__2_, Nothing)
        NuevoCanje.Inicio()
    End Sub
    Public Sub EstadoInicio4()
        QuitarBotones()
        AgregarBoton("Cancelar", My.Resources.close, Nothing)
        AgregarBoton("Consultar", My.Resources.zoom__2_, Nothing)
        Cliente.Inicio()
    End Sub
    Public Sub EstadoInicio5()
        QuitarBotones()
        AgregarBoton("Cancelar", My.Resources.close, Nothing)
        AgregarBoton("Guardar", My.Resources.save__2_, Nothing)
        NuevoCliente.Inicio()
    End Sub

    Public Sub EstadoInicio6()
        QuitarBotones()
        AgregarBoton("Consultar", Nothing, Nothing)
        AgregarBoton("Guardar", Nothing, Nothing)
        NuevaCompra.Inicio()
    End Sub

    Public Sub EstadoInicio66()
        QuitarBotones()
        AgregarBoton("Cerrar", Nothing, Nothing)
        AgregarBoton("Consultar", Nothing, Nothing)
        Compras.Inicio()
    End Sub
    ''' <summary>
    ''' The Guardar button for transfers depends on Permiso5, the flag set by the Compras permission
    ''' row, not on Permiso6.
    ''' </summary>
    Public Sub EstadoInicio7()
        QuitarBotones()
        AgregarBoton("Consultar", Nothing, Nothing)
        If Permiso5 = True Then
            AgregarBoton("Guardar", Nothing, Nothing)
        End If

        Transferencia.Inicio()
    End Sub
    ''' <summary>
    ''' No control is reset here; ConsultaTransferencia is initialised by the Consultar button of
    ''' option 7. EstadoInicio10 follows the same pattern for ConsultaPromociones.
    ''' </summary>
    Public Sub EstadoInicio8()
        QuitarBotones()
        AgregarBoton("Cerrar", Nothing, Nothing)
        AgregarBoton("Consultar", Nothing, Nothing)
    End Sub
    Public Sub EstadoInicio9()
        QuitarBotones()
        AgregarBoton("Consultar", Nothing, Nothing)
        AgregarBoton("Guardar", Nothing, Nothing)

        Promociones.Inicio()
    End Sub
    Public Sub EstadoInicio10()
        QuitarBotones()
        AgregarBoton("Cerrar", Nothing, Nothing)
        AgregarBoton("Consultar", Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Only a Revision button can be added, and only with Permiso5. Without it, option 11 shows no
    ''' buttons, so its Consultar case in Boton_Click cannot be reached from this toolbar.
    ''' </summary>
    Public Sub EstadoInicio11()
        QuitarBotones()
        If Permiso5 = True Then
            AgregarBoton("Revision", Nothing, Nothing)
        End If

        ExistenciaMinima.Inicio()
    End Sub

    ''' <summary>
    ''' The form switches to option 4 first and assigns the client afterwards. If switching runs
    ''' NuevoCliente.Inicio through OpcionSeleccionada, that reset happens before the client is set
    ''' rather than clearing it.
    ''' </summary>
    Private Sub Cliente_Editar(ByVal Cliente As SIO8Fidelidad.wsFidelidad.clsCliente) Handles Cliente.Editar
        SeleccionaOpcion(4)
        NuevoCliente.Cliente = Cliente
    End Sub
#End Region

End Class
