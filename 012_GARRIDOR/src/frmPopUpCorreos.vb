''' <summary>
''' Pop-up dialog that shows a one-column grid of email addresses for editing: a caller fills it
''' through Razones, shows it modally, and on OK reads the non-empty entries back through Correos.
''' The menu bar offers only Accept and Cancel, which set the dialog result and close the form.
''' </summary>
Public Class frmPopUpCorreos
    Private Sub frmPopUpDomicilio_Load(sender As Object, e As EventArgs) Handles Me.Load
        With CtrBarraMenus1
            .ColorFondo = RG.Controls.ModGeneral.Fondo.FONDO_4
            .ColorLtras = RG.Controls.ModGeneral.ColorLetras.LETRA_4
            .Icono = My.Resources.invoice
            .Titulo = "Datos"
            .BotonMas = False
            .BotonConsultar = False
            .BotonEditar = False
            .BotonNuevo = False
            .BotonGuardar = False
            .BotonCancelar = True
            .BotonAceptar = True
            .HomeVisible = False
            .ImprimirVisible = False
            .MinimizarVisible = False
            .CerrarVisible = False
        End With
    End Sub

    Public ReadOnly Property Correos As List(Of String)
        Get
            Dim listaCorreos As New List(Of String)
            For Each row As DataGridViewRow In DataGridView1.Rows
                ' Unset cells are skipped as well, since VB compares Nothing as equal to an empty
                ' string.
                If row.Cells(0).Value <> "" Then listaCorreos.Add(row.Cells(0).Value)
            Next
            Return listaCorreos
        End Get
    End Property

    Public WriteOnly Property Razones As List(Of String)
        Set(value As List(Of String))
            ' Rows are appended, not replaced, so setting this twice lists both sets.
            For Each correo As String In value
                Dim row As New DataGridViewRow
                row.CreateCells(DataGridView1)
                row.Cells(0).Value = correo
                DataGridView1.Rows.Add(row)
            Next
        End Set
    End Property

    Private Sub CtrBarraMenus1_Cancelar() Handles CtrBarraMenus1.Cancelar
        ' Setting DialogResult makes the caller's ShowDialog return Cancel.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub CtrBarraMenus1_Guardar() Handles CtrBarraMenus1.Aceptar
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
