Imports Validaciones.wsLanbeto
Imports System.Windows.Forms
Imports System.Drawing

Public Class ctrValidador
    Dim ListaControles As New List(Of clsConfigControl)
    Dim ws As New wsLanbeto.wsLanbeTo With {.Url = My.MySettings.Default.Validaciones_wsLanbeto_wsLanbeTo}
    ' Reglas admisibles para cada campo
    Dim Estilos() As clsCampoReestriccion
    Dim CamposCargados As Boolean = False
    Dim _ValidaFinal As Boolean = False
    ''' <summary>
    ''' Sender is the first failing control in ListaControles order.
    ''' </summary>
    Public Event Error_al_Validar(ByVal Sender As Object)
#Region "TipodeValidacion"
    Public Enum TipodeValidacion
        PerderFoco
        PresionarEnter
        Ambas
    End Enum
#End Region
    ''' <summary>
    ''' Indica el modulo desde el cual se obtienen las entidades
    ''' </summary>
    Public WriteOnly Property Modulo() As String
        Set(ByVal value As String)
            ' This calls the remote service synchronously. If the call throws, CamposCargados
            ' stays False and adding controls keeps failing. Setting Modulo again changes the
            ' rules for controls already added, because rules are looked up by Estilo at
            ' validation time.
            Estilos = ws.ObtenerCamposReestricciones(value)
            CamposCargados = True
        End Set
    End Property
    ''' <summary>
    ''' Indica si se validara el control al perder el foco o al apretar la tecla Enter. 
    ''' Utilizar la propiedad Validar_al_Final en true para que no realice ninguna validacion hasta que se llame al metodo
    ''' ValidarTodo()
    ''' </summary>
    Public Property Validar_al_Final() As Boolean
        Get
            Return _ValidaFinal
        End Get
        Set(ByVal value As Boolean)
            _ValidaFinal = value
        End Set
    End Property
    ''' <summary>
    ''' Almacena el estado del objeto. Si existe al menos un error retornara True
    ''' </summary>
    ''' <returns>True si existe al menos un error de validación</returns>
    Public ReadOnly Property HayErrores() As Boolean
        Get
            ' This reflects only the ConError flags as last set, and text_GotFocus clears a flag
            ' when its field is entered.
            For Each c As clsConfigControl In ListaControles
                If c.ConError Then Return True
            Next
            Return False
        End Get
    End Property
    ''' <summary>
    ''' Borra los mensajes de error y restaura el color del texto
    ''' </summary>
    Sub LimpiarValidaciones()
        For Each c As clsConfigControl In ListaControles
            c.ConError = False
            c.Control.BackColor = Color.White
            c.Control.ForeColor = Color.Black
            c.ControlError.Clear()
            ' Each entry gets a new ErrorProvider, so markers set before this call cannot
            ' reappear. Colours are reset to white and black even where AlertadeColor is False.
            c.ControlError.Dispose()
            c.Controlerror = New ErrorProvider
        Next
    End Sub
    ''' <summary>
    ''' Quita el control del conjunto a validar
    ''' </summary>
    Public Sub QuitaControl_a_Validar(ByRef txt As TextBox)
        ' Each RemoveHandler detaches one registration and does nothing when none is attached. A
        ' control added twice therefore keeps one set of handlers after a single removal.
        RemoveHandler txt.GotFocus, AddressOf text_GotFocus
        RemoveHandler txt.KeyPress, AddressOf text_KeyPress
        RemoveHandler txt.LostFocus, AddressOf text_LostFocus
        RemoveHandler txt.KeyDown, AddressOf text_KeyDown
        Dim confi = New clsConfigControl
        ' If the control was never added, confi stays a new instance without an ErrorProvider.
        ' Clear then throws and the exception is swallowed, and Remove finds nothing, so only the
        ' RemoveHandler lines take effect.
        For Each c As clsConfigControl In ListaControles
            If c.Control.name = txt.Name Then
                confi = c
                Exit For
            End If
        Next
        Try
            confi.ControlError.Clear()
            confi.ControlError.Dispose()
            confi.Controlerror = New ErrorProvider
        Catch ex As Exception

        End Try

        ListaControles.Remove(confi)
    End Sub
    ''' <summary>
    ''' Quita el control del conjunto a validar
    ''' </summary>
    Public Sub QuitaControl_a_Validar(ByRef cmb As ComboBox)
        RemoveHandler cmb.GotFocus, AddressOf text_GotFocus
        RemoveHandler cmb.KeyPress, AddressOf text_KeyPress
        RemoveHandler cmb.LostFocus, AddressOf text_LostFocus
        RemoveHandler cmb.KeyDown, AddressOf text_KeyDown
        Dim confi = New clsConfigControl
        For Each c As clsConfigControl In ListaControles
            If c.Control.name = cmb.Name Then
                confi = c
                Exit For
            End If
        Next
        Try
            confi.ControlError.Clear()
            confi.ControlError.Dispose()
            confi.Controlerror = New ErrorProvider
        Catch ex As Exception

        End Try


        ListaControles.Remove(confi)
    End Sub
    ''' <summary>
    ''' Agrega el control al conjunto a validar
    ''' </summary>
    ''' <param name="txt">Control a validar</param>
    ''' <param name="Estilo">Estilo de validación</param>
    ''' <param name="ValidarAl">Indica cuando validar el control</param>
    ''' <param name="MensajeExplicito">Usa un ErrorProvider para mostrar el mensaje</param>
    ''' <param name="AlertadeColor">Si se establece cambia el color del control cuando hay un error</param>
    ''' <param name="PermiteLetras">Si se establece en False no permite ingresar letras en el control</param>
    ''' <param name="SoloMayusculas">Si se establece en True convierte todos los caracteres iguales o superiores a A a mayusculas</param>
    ''' <param name="PermiteNumeros">Si se etableces en False no permite como ingresar numeros en el control</param>
    ''' <param name="PermiteTeclasdeControl">Permite teclas de control, teclas extendidas como F1 F2 etc. Es recomendado dejar la configuracion por defecto a true</param>
    Public Sub AgregarControl_a_Validar(ByRef txt As TextBox, ByVal Estilo As String, Optional ByVal ValidarAl As TipodeValidacion = TipodeValidacion.PerderFoco, Optional ByVal MensajeExplicito As Boolean = True, Optional ByVal AlertadeColor As Boolean = True, Optional ByVal PermiteLetras As Boolean = True, Optional ByVal SoloMayusculas As Boolean = False, Optional ByVal SoloMinusculas As Boolean = False, Optional ByVal PermiteNumeros As Boolean = True, Optional ByVal PermiteTeclasdeControl As Boolean = True, Optional ByVal PermitePuntuacion As Boolean = True)
        ' Rules come from Modulo, so it must be set before any control is added.
        If CamposCargados Then
            Dim confi As New clsConfigControl
            Dim Perror As New ErrorProvider
            With confi
                .Estilo = Estilo
                .PermiteLetras = PermiteLetras
                .SoloMayusculas = SoloMayusculas
                .SoloMinusculas = SoloMinusculas
                .PermiteNumeros = PermiteNumeros
                .PermiteTeclasdeControls = PermiteTeclasdeControl
                .PermitePuntuacion = PermitePuntuacion
                .MensajeExplicito = MensajeExplicito
                .AlertadeColor = AlertadeColor
                .Controlerror = Perror
                .ConError = False
            End With
            AddHandler txt.GotFocus, AddressOf text_GotFocus
            AddHandler txt.KeyPress, AddressOf text_KeyPress
            If ValidarAl = TipodeValidacion.PerderFoco Or ValidarAl = TipodeValidacion.Ambas Then
                AddHandler txt.LostFocus, AddressOf text_LostFocus
            End If
            If ValidarAl = TipodeValidacion.PresionarEnter Or ValidarAl = TipodeValidacion.Ambas Then
                AddHandler txt.KeyDown, AddressOf text_KeyDown
            End If
            txt.BackColor = Color.White
            txt.ForeColor = Color.Black
            confi.Control = txt
            ' There is no duplicate check. Adding the same control again attaches every handler a
            ' second time and appends a second entry that name lookups never reach.
            ListaControles.Add(confi)
        Else
            Throw New Exception("Necesita indicar el modulo primero para realizar las validaciones, use la propiedad Modulo")
        End If
    End Sub
    ''' <summary>
    ''' Agrega el control al conjunto a validar
    ''' </summary>
    ''' <param name="cmb">Control a validar</param>
    ''' <param name="Estilo">Estilo de validación</param>
    ''' <param name="ValidarAl">Indica cuando validar el control</param>
    ''' <param name="MensajeExplicito">Usa un ErrorProvider para mostrar el mensaje</param>
    ''' <param name="AlertadeColor">Si se establece cambia el color del control cuando hay un error</param>
    ''' <param name="PermiteLetras">Si se establece en False no permite ingresar letras en el control</param>
    ''' <param name="SoloMayusculas">Si se establece en True convierte todos los caracteres iguales o superiores a A a mayusculas</param>
    ''' <param name="PermiteNumeros">Si se etableces en False no permite como ingresar numeros en el control</param>
    ''' <param name="PermiteTeclasdeControl">Permite teclas de control, teclas extendidas como F1 F2 etc. Es recomendado dejar la configuracion por defecto a true</param>
    Public Sub AgregarControl_a_Validar(ByRef cmb As ComboBox, ByVal Estilo As String, Optional ByVal ValidarAl As TipodeValidacion = TipodeValidacion.PerderFoco, Optional ByVal MensajeExplicito As Boolean = True, Optional ByVal AlertadeColor As Boolean = True, Optional ByVal PermiteLetras As Boolean = True, Optional ByVal SoloMayusculas As Boolean = False, Optional ByVal SoloMinusculas As Boolean = False, Optional ByVal PermiteNumeros As Boolean = True, Optional ByVal PermiteTeclasdeControl As Boolean = True, Optional ByVal PermitePuntuacion As Boolean = True)
        If CamposCargados Then
            Dim confi As New clsConfigControl
            Dim Perror As New ErrorProvider
            With confi
                .Control = cmb
                .Estilo = Estilo
                .PermiteLetras = PermiteLetras
                .SoloMayusculas = SoloMayusculas
                .SoloMinusculas = SoloMinusculas
                .PermiteNumeros = PermiteNumeros
                .PermiteTeclasdeControls = PermiteTeclasdeControl
                .PermitePuntuacion = PermitePuntuacion
                .MensajeExplicito = MensajeExplicito
                .AlertadeColor = AlertadeColor
                .Controlerror = Perror
                .ConError = False
            End With
            AddHandler cmb.GotFocus, AddressOf text_GotFocus
            AddHandler cmb.KeyPress, AddressOf text_KeyPress
            If ValidarAl = TipodeValidacion.PerderFoco Or ValidarAl = TipodeValidacion.Ambas Then
                AddHandler cmb.LostFocus, AddressOf text_LostFocus
            End If
            If ValidarAl = TipodeValidacion.PresionarEnter Or ValidarAl = TipodeValidacion.Ambas Then
                AddHandler cmb.KeyDown, AddressOf text_KeyDown
            End If
            cmb.BackColor = Color.White
            cmb.ForeColor = Color.Black
            confi.Control = cmb
            ListaControles.Add(confi)
        Else
            Throw New Exception("Necesita indicar el modulo primero para realizar las validaciones, use la propiedad Modulo")
        End If
    End Sub
#Region "Eventos de control"
    Private Sub text_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim confi As clsConfigControl = obtenerconfig(sender)
        ' Entering a field clears its error flag and marker, so HayErrores stops counting it until
        ' it is validated again. A green success colour stays as it is, because only failed fields
        ' are reset here.
        If confi.ConError Then
            confi.ConError = False
            sender.BackColor = Color.White
            sender.ForeColor = Color.Black
            confi.ControlError.Clear()
        End If
    End Sub
    Private Sub text_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Validar_al_Final is read on every event, so changing it later also silences controls
        ' already registered. Their handlers stay attached.
        If Not Validar_al_Final Then
            ' KeyData includes modifier keys, so only a bare Enter validates here. Shift+Enter or
            ' Ctrl+Enter does not.
            If e.KeyData = Keys.Enter Then
                Dim confi As clsConfigControl = obtenerconfig(sender)
                Dim resultado As clsResultado = clsValidacion.Validar(confi.Control.Text, ObtenerValidaciones(confi.Estilo))
                If resultado.ConError Then
                    confi.ConError = True
                    If confi.MensajeExplicito Then
                        confi.ControlError.SetError(sender, resultado.MensajeError)
                    End If
                    If confi.AlertadeColor Then
                        sender.BackColor = Color.Firebrick
                        sender.ForeColor = Color.White
                    End If
                    ' The text is replaced with resultado.Valor whether or not validation failed.
                    sender.text = resultado.Valor
                Else
                    If confi.AlertadeColor Then
                        sender.BackColor = Color.ForestGreen
                        sender.ForeColor = Color.White
                    End If
                    confi.ControlError.Clear()
                    sender.text = resultado.Valor
                End If
                ' Sending Tab moves focus to the next control. With TipodeValidacion.Ambas this
                ' also fires text_LostFocus, so the value just written back is validated a second
                ' time.
                SendKeys.Send("{TAB}")
            End If
        End If
    End Sub
    Private Sub text_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim confi As clsConfigControl = obtenerconfig(sender)
        ' Case is converted before the checks below, so the filters see the converted character.
        ' This handler is attached whatever ValidarAl or Validar_al_Final say.
        If confi.SoloMayusculas Then
            e.KeyChar = e.KeyChar.ToString.ToUpper
        End If
        ' This runs after the upper-case step, so when both SoloMayusculas and SoloMinusculas are
        ' True the character ends up lower case.
        If confi.SoloMinusculas Then
            e.KeyChar = e.KeyChar.ToString.ToLower
        End If
        If (Char.IsLetter(e.KeyChar) And confi.PermiteLetras) Then
            e.Handled = False
        ElseIf (Char.IsNumber(e.KeyChar)) And confi.PermiteNumeros Then
            e.Handled = False
        ElseIf Char.IsPunctuation(e.KeyChar) And confi.PermitePuntuacion Then
            e.Handled = False
        ElseIf (Char.IsWhiteSpace(e.KeyChar) Or Char.IsSymbol(e.KeyChar) Or Char.IsControl(e.KeyChar) Or Char.IsSeparator(e.KeyChar)) And confi.PermiteTeclasdeControls Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub text_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not Validar_al_Final Then
            Dim confi As clsConfigControl = obtenerconfig(sender)
            Dim resultado As clsResultado = clsValidacion.Validar(confi.Control.Text, ObtenerValidaciones(confi.Estilo))
            If resultado.ConError Then
                confi.ConError = True
                If confi.MensajeExplicito Then
                    confi.ControlError.SetError(sender, resultado.MensajeError)
                End If
                If confi.AlertadeColor Then
                    sender.BackColor = Color.Firebrick
                    sender.ForeColor = Color.White
                End If
                sender.text = resultado.Valor
            Else
                If confi.AlertadeColor Then
                    sender.BackColor = Color.ForestGreen
                    sender.ForeColor = Color.White
                End If
                sender.text = resultado.Valor
            End If
        End If
    End Sub
#End Region
#Region "ValidarTodo"
    ''' <summary>
    ''' Valida todos los controles agregados establecidos previamente en false con la propiedad Validar_al_Final
    ''' </summary>
    Sub ValidarTodo()
        If Validar_al_Final Then
            For Each c As clsConfigControl In ListaControles
                With c
                    Dim resultado As clsResultado = clsValidacion.Validar(.Control.Text, ObtenerValidaciones(.Estilo))
                    If resultado.ConError Then
                        .ConError = True
                        If .MensajeExplicito Then
                            .ControlError.SetError(c.Control, resultado.MensajeError)
                        End If
                        If .AlertadeColor Then
                            c.Control.BackColor = Color.Firebrick
                            c.Control.ForeColor = Color.White
                        End If
                        c.Control.text = resultado.Valor
                    Else
                        .ConError = False
                        If .AlertadeColor Then
                            c.Control.BackColor = Color.ForestGreen
                            c.Control.ForeColor = Color.White
                        End If
                        .ControlError.Clear()
                        c.Control.text = resultado.Valor
                    End If
                End With
            Next
            ' A separate pass runs after every control has been marked. The event is raised once,
            ' for the earliest-added control that failed, and not at all when none failed.
            For Each c As clsConfigControl In ListaControles
                If c.ConError Then
                    RaiseEvent Error_al_Validar(c.Control)
                    Exit For
                End If
            Next
        Else
            Throw New Exception("Para utilizar este metodo debe tener la propiedad Validar_al_Final en true")
        End If
    End Sub
#End Region
#Region "Funciones Auxiliares"
    ''' <summary>
    ''' Retorna el estilo correspondiente a la validacion indicada.
    ''' </summary>
    ''' <param name="Estilo">Campo del cual obtener las validaciones</param>
    Private Function ObtenerValidaciones(ByVal Estilo As String) As clsCampoReestriccion
        ' An Estilo with no matching Campo yields an empty clsCampoReestriccion rather than an
        ' error. Estilos is searched again on every validation.
        Dim estiloaux As New clsCampoReestriccion
        For Each campo As clsCampoReestriccion In Estilos
            If campo.Campo = Estilo Then
                estiloaux = campo
                Exit For
            End If
        Next
        Return estiloaux
    End Function
    ''' <summary>
    ''' Retorna el clsConfigControl asociado al objeto
    ''' </summary>
    ''' <param name="Sender">El objeto a buscar su configuracion</param>
    Private Function ObtenerConfig(ByVal Sender As Object) As clsConfigControl
        Dim ConfiguracionSender As New clsConfigControl
        For Each c As clsConfigControl In ListaControles
            ' Entries are matched by Name, so two registered controls with the same Name both
            ' resolve to the first entry. When nothing matches, a new clsConfigControl is returned
            ' with every flag False and no Control or ControlError, so text_KeyPress then rejects
            ' every key.
            If c.Control.name = Sender.name Then
                ConfiguracionSender = c
                Exit For
            End If
        Next
        Return ConfiguracionSender
    End Function
#End Region
End Class
Public Class clsConfigControl
    ''' <summary>
    ''' Control is typed as Object so TextBox and ComboBox share one entry type. Its members are
    ''' reached by late binding, which needs Option Strict Off.
    ''' </summary>
    Public Property Control() As Object
    Public Property Estilo() As String
    Public Property PermiteLetras() As Boolean
    Public Property SoloMayusculas() As Boolean
    Public Property SoloMinusculas() As Boolean
    Public Property PermiteNumeros() As Boolean
    Public Property PermiteTeclasdeControls() As Boolean
    Public Property PermitePuntuacion() As Boolean
    Public Property MensajeExplicito() As Boolean
    Public Property AlertadeColor() As Boolean
    ''' <summary>
    ''' Si es true, el valor del control es incorrecto
    ''' </summary>
    Public Property ConError() As Boolean
    Public Property ControlError() As System.Windows.Forms.ErrorProvider
End Class
