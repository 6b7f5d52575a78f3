''' <summary>
''' A message console form that shows error, alert and information messages. AgregarMensaje sends
''' each message to the grid for its type and also to the combined grid. In the combined grid the
''' row also gets an icon, the status label gets a timestamp, and the message is written through
''' LogsConsola. Each tab title is then refreshed with its grid's row count. The iniciado flag is
''' set on Load and cleared on closing; a user close only hides the form, while Button1 empties
''' every grid after confirmation.
''' </summary>
Public Class frmConsola
    Public Enum TipoMensaje
        Mensaje_Error
        Mensaje_Alerta
        Mensaje_Informacion
    End Enum
    Property iniciado As Boolean
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iniciado = False
    End Sub
    Public Sub AgregarMensaje(ByVal Tipo As TipoMensaje, ByVal Descripcion As String, Optional ByVal Objeto As String = "No Definido", Optional ByVal Procedimiento As String = "No Definido")
        Select Case Tipo
            Case TipoMensaje.Mensaje_Error
                AgregaRegistro(dgErrores, Descripcion, Objeto, Procedimiento)
            ' Cases 1 and 2 match Mensaje_Alerta and Mensaje_Informacion only through the enum's
            ' implicit numbering 0, 1, 2, so reordering the enum members changes which grid
            ' receives a message.
            Case 1
                AgregaRegistro(dgAlertas, Descripcion, Objeto, Procedimiento)
            Case 2
                AgregaRegistro(dgInformacion, Descripcion, Objeto, Procedimiento)
        End Select
        AgregaRegistroGeneral(Tipo, DataGridView1, Descripcion, Objeto, Procedimiento)
        ' Titles are recomputed from the grids after every add and assume tab order Errores,
        ' Alertas, Informacion, General; the General count grows with every message, the others
        ' only with their type.
        TabControl1.TabPages(0).Text = "Errores(" & dgErrores.Rows.Count() & ")"
        TabControl1.TabPages(1).Text = "Alertas(" & dgAlertas.Rows.Count() & ")"
        TabControl1.TabPages(2).Text = "Informacion(" & dgInformacion.Rows.Count() & ")"
        TabControl1.TabPages(3).Text = "General(" & DataGridView1.Rows.Count() & ")"
    End Sub
    Private Sub AgregaRegistro(ByVal Dg As DataGridView, ByVal Descripcion As String, ByVal Objeto As String, ByVal Procedimiento As String)
        Dg.Rows.Add()
        ' The row just added is taken as the last one, and its cells 0 to 3 are filled in the
        ' column order description, object, procedure, time.
        Dim numeroRow As Integer = Dg.Rows.Count - 1
        With (Dg.Rows(numeroRow))
            .Cells(0).Value = Descripcion
            .Cells(1).Value = Objeto
            .Cells(2).Value = Procedimiento
            .Cells(3).Value = Format(Now, "dd/MM/yyyy HH:mm:ss")
        End With
    End Sub
    Private Sub AgregaRegistroGeneral(ByVal Tipo As TipoMensaje, ByVal Dg As DataGridView, ByVal Descripcion As String, ByVal Objeto As String, ByVal Procedimiento As String)
        Dg.Rows.Add()
        Dim numeroRow As Integer = Dg.Rows.Count - 1
        With (Dg.Rows(numeroRow))
            ' Column 0 here holds a resource image for the type, so every text column is one
            ' position further right than in the per-type grids.
            Select Case Tipo
                Case TipoMensaje.Mensaje_Error
                    .Cells(0).Value = My.Resources._Error
                Case TipoMensaje.Mensaje_Alerta
                    .Cells(0).Value = My.Resources.Warning
                Case TipoMensaje.Mensaje_Informacion
                    .Cells(0).Value = My.Resources.Info
            End Select

            .Cells(1).Value = Descripcion
            .Cells(2).Value = Objeto
            .Cells(3).Value = Procedimiento
            .Cells(4).Value = Format(Now, "dd/MM/yyyy HH:mm:ss")
        End With
        lblstatus.Text = "Fecha Ultimo registro: " & Format(Now, "dd/MM/yyyy HH:mm:ss")
        ' The log kind follows the message type, with errors logged as Excepcion.
        Select Case Tipo
            Case TipoMensaje.Mensaje_Error
                Call LogsConsola.Escribe(Descripcion, LogsConsola.TipoLogEnum.Excepcion)

            Case TipoMensaje.Mensaje_Alerta
                Call LogsConsola.Escribe(Descripcion, LogsConsola.TipoLogEnum.Alerta)

            Case TipoMensaje.Mensaje_Informacion
                Call LogsConsola.Escribe(Descripcion, LogsConsola.TipoLogEnum.Informacion)

        End Select
    End Sub

    Private Sub frmConsola_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A close by the user is cancelled, which keeps the form and its rows alive, so showing it
        ' again brings back earlier messages. An application exit or a shutdown closes it.
        iniciado = False
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

    Private Sub frmConsola_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The General tab, index 3, is selected on load because it is the only grid showing every
        ' type.
        iniciado = True
        TabControl1.SelectedIndex = 3
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        If MessageBox.Show("Seguro que desea limpiar la consola?", "Limpia Consola", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ' Runs only on Yes; titles are reset without a count rather than showing zero.
            dgErrores.Rows.Clear()
            dgAlertas.Rows.Clear()
            dgInformacion.Rows.Clear()
            DataGridView1.Rows.Clear()
            TabControl1.TabPages(0).Text = "Errores"
            TabControl1.TabPages(1).Text = "Alertas"
            TabControl1.TabPages(2).Text = "Informacion"
            TabControl1.TabPages(3).Text = "General"
        End If
    End Sub

    ''' <summary>
    ''' Write-only; the value is shown only as the text of Label2.
    ''' </summary>
    Public WriteOnly Property Aplicacion() As String
        Set(ByVal value As String)
            Me.Label2.Text = value
        End Set
    End Property
End Class
