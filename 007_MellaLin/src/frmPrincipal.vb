''' <summary>
''' The form hosts two panels: a collection-policy report at option index 0 and a credit-note editor
''' at index 1. Inicio configures both panels, registers them as options, routes the editor's
''' Mensaje event to the form and shows the report's buttons. Changing option swaps the button set.
''' Boton_Click dispatches first on the option index and then on the exact button caption. Facturar
''' runs a fixed chain of editor steps that stops at the first one returning False.
''' </summary>
Public Class frmPrincipal
    Private Reporte As New Usr_EXCC2130
    ' nota de credito
    Private WithEvents Notas As New usrEXCC2020

    ''' <summary>
    ''' Captions are compared as literal strings, so they must match the text passed to AgregarBoton
    ''' exactly; "Guardar" matches but does nothing.
    ''' </summary>
    Private Sub frmPrincipal_Boton_Click(Posicion As Integer, BotonTexto As String) Handles Me.Boton_Click
        Select Case Posicion
            Case 0
                Select Case BotonTexto
                    Case "Imprimir"
                        ' Printing needs report data, so Procesar must have run first; the report
                        ' path and numeric layout arguments go to Imprimir as they stand.
                        If Reporte.Puedo_imprimir Then
                            Imprimir(Reporte.Datos, "C:/GalnodorSystem/Reportes/rptEXCC2130.rdlc", TipoImpresion.Normal, "", "", 27.94, 21.59, 0.762, 0.762, 0.977, 0.977)
                        Else
                            Mensaje("No hay información, favor de procesar!")
                        End If
                    Case "Guardar"

                    Case "Procesar"
                        ' The query runs only when Validacion_Fechas passes; otherwise the user is
                        ' told the range spans more than one month.
                        If Reporte.Validacion_Fechas Then
                            Reporte.consultar()
                        Else
                            Mensaje("No se puede consultar, mas de un mes!")
                        End If

                End Select
            Case 1
                Select Case BotonTexto
                    Case "Nuevo"
                        ' The editor is reset before a note is extracted, so nothing from the
                        ' previous note carries over.
                        Notas.inicio_EXCC2020()
                        ' si no puede extraer nota salir
                        If Not Notas.Extraer_Nota Then Exit Sub

                    ' The order matters: the header is saved before its details and movements, and
                    ' the document is generated only after those succeed.
                    Case "Facturar"
                        ' si no se puede validar la forma de pago 
                        If Not Notas.Validacion_FormaPago Then Exit Sub
                        ' si no se puede validar la cuenta de pago
                        If Not Notas.Validacion_CuentaPago Then Exit Sub
                        ' validacion que contiene detalle
                        If Not Notas.Validacion_Detalle Then Exit Sub
                        ' validacion si existe la nota
                        If Not Notas.Validacion_ExisteNota Then Exit Sub
                        ' valida la fecha de la nota
                        If Not Notas.Validacion_FechaNota Then Exit Sub
                        ' si no se puede guardar el encabezado
                        If Not Notas.Validacion_GuardaEncabezado Then Exit Sub
                        ' si no se puede guardan los detalles
                        If Not Notas.Validacion_GuardaDetalle Then Exit Sub
                        ' si no se puede generar movimientos
                        If Not Notas.Validacion_GuardaMovimiento Then Exit Sub
                        ' si no se puede generar el documento
                        If Not Notas.Validacion_GeneraDocumento Then Exit Sub
                        ' si no se puede extraer la nota
                        If Not Notas.Extraer_Nota Then Exit Sub
                        ' The letter and folio shown come from the final Extraer_Nota; the editor
                        ' is then reset for the next note.
                        Mensaje("Proceso Existoso!  Documento generado " + Notas.strLetraNota + "-" + CStr(Notas.intFolioNota))
                        Notas.inicio_EXCC2020()
                End Select
        End Select
    End Sub
    Private Sub frmPrincipal_ErrorVersion() Handles Me.ErrorVersion
        Me.Close()
    End Sub
    Private Sub frmPrincipal_Inicio() Handles Me.Inicio
        Titulo = "Welridor"

        Reporte.Name = "EXCC2130"
        Reporte.Text = "Poliza-Cobranza"
        ' carga de estaciones
        Reporte.Estaciones = Me.Estaciones

        Notas.Name = "EXCC2020"
        Notas.Text = "Notas-Credito"
        ' EstacionesCargadas is False while the stations are assigned and set back to True
        ' afterwards.
        Notas.EstacionesCargadas = False
        Notas.Estaciones = Me.Estaciones
        Notas.Usuario = Me.Usuario
        Notas.EstacionesCargadas = True

        ' This order matches the indices used in Boton_Click and OpcionSeleccionada, with Reporte
        ' as 0 and Notas as 1.
        AgregarOpcion(Reporte, False, "", Nothing, Nothing, True)
        AgregarOpcion(Notas, False, "", Nothing, Nothing, True)

        AddHandler Notas.Mensaje, AddressOf muestramensaje

        ' SeleccionaOpcion is followed by estadoinicio1, so the report's buttons are shown at
        ' startup.
        SeleccionaOpcion(0)

        Call estadoinicio1()
    End Sub
    Private Sub frmPrincipal_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Modulo = "Welridor"
        Version = "2014.11.16"
        IniciarAplicacion()
    End Sub
    ''' <summary>
    ''' Each option change clears the buttons and adds that option's set; option 1 also resets the
    ''' editor.
    ''' </summary>
    Private Sub frmPrincipal_OpcionSeleccionada(idx As Integer, Texto As String) Handles MyBase.OpcionSeleccionada
        Select Case idx
            Case 0
                Call estadoinicio1()
            Case 1
                QuitarBotones()
                AgregarBoton("Nuevo", Nothing, Nothing)
                AgregarBoton("Facturar", Nothing, Nothing)
                Notas.inicio_EXCC2020()
        End Select
    End Sub

    Private Sub estadoinicio1()
        QuitarBotones()
        AgregarBoton("Imprimir", Nothing, Nothing)
        AgregarBoton("Procesar", Nothing, Nothing)
    End Sub

    Public Sub muestramensaje(ByVal texto_a_mostrar As String)
        Mensaje(texto_a_mostrar)
    End Sub

    ''' <summary>
    ''' This passes the array to ConvertToDataTable and returns its result unchanged.
    ''' </summary>
    Function convertir_datatable(ByVal array() As Object) As DataTable
        Return ConvertToDataTable(array)
    End Function
End Class
