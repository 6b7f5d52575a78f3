''' <summary>
''' Lists ID and description rows in a grid and splits an amount (Monto) among them by percentage or
''' by quantity. For each row it derives commission, IVA, subtotal and total, then sums them into
''' colored labels. The rows live in dtClientes, which is bound to dgValores, while the six money
''' columns exist only in the grid and are added after binding. Every cell change stores that row's
''' ID and raises CambioValor, and CalculaValor, given those event args, recomputes the row and the
''' totals. Monto and Comision are only read during calculation, so they must be set before rows are
''' edited.
''' </summary>
Public Class ctrGridAdv
#Region "Propiedades"
    Public Property Titulo As String
        Get
            Return GroupBox2.Text
        End Get
        Set(value As String)
            GroupBox2.Text = value
        End Set
    End Property
    ''' <summary>
    ''' Only stored; rows already computed keep their values until Porcentaje or Cantidad is edited
    ''' again.
    ''' </summary>
    Public WriteOnly Property Comision As Double
        Set(value As Double)
            _Comision = value
        End Set
    End Property
    Public WriteOnly Property Monto As Decimal
        Set(value As Decimal)
            _Monto = value
        End Set
    End Property
    Private _Monto As Decimal
    Private _Comision As Double
    ''' <summary>
    ''' Set when CalculaValor starts writing a row, so that a call caused by its own write to the
    ''' other editable column can be recognized and skipped.
    ''' </summary>
    Private Editando As Boolean
    Private _Id As Integer
    ''' <summary>
    ''' Holds the ID of the row whose cell changed last, set in dg_CellValueChanged.
    ''' </summary>
    Public ReadOnly Property ID As Integer
        Get
            Return _Id
        End Get
    End Property
    Public ReadOnly Property IndexSeleccionado As Object
        Get
            ' -1 when no cell is selected, as ctrGrid answers for an empty grid.
            If dgValores.SelectedCells.Count = 0 Then Return -1
            Return dgValores.SelectedCells(0).RowIndex
        End Get
    End Property


#End Region

#Region "Funciones"
    ''' <summary>
    ''' Calcula Valor de dicha celda
    ''' </summary>
    ''' <param name="e">Index de la Celda actualizada</param>
    ''' <remarks></remarks>
    Public Sub CalculaValor(ByVal e As DataGridViewCellEventArgs)
        Try
            ' Only Porcentaje and Cantidad are handled; writes to the read-only computed columns
            ' also raise CambioValor but match no case here.
            Select Case dgValores.Columns(e.ColumnIndex).Name
                Case "Porcentaje"
                    ' A call arriving while Editando is True only clears the flag. If no such call
                    ' follows this method's own write, the flag stays True and the next user edit
                    ' of either column is skipped the same way.
                    If Editando Then
                        Editando = False
                    Else
                        Editando = True
                        With dgValores.Rows(e.RowIndex)
                            ' With Monto 1000, Comision 10 and 25 entered: Cantidad 250, Comision
                            ' 25, IVA (250-25)*0.16 = 36, SubTotal 250-25-36 = 189, Total
                            ' 25+189+36 = 250, so Total always comes back to Cantidad.
                            .Cells("Cantidad").Value = (_Monto * .Cells(e.ColumnIndex).Value) / 100
                            .Cells("Comision").Value = (_Comision * .Cells("Cantidad").Value) / 100
                            .Cells("IVA").Value = (.Cells("Cantidad").Value - .Cells("Comision").Value) * 0.16
                            .Cells("SubTotal").Value = .Cells("Cantidad").Value - .Cells("Comision").Value - .Cells("IVA").Value
                            .Cells("Total").Value = .Cells("Comision").Value + .Cells("SubTotal").Value + .Cells("IVA").Value
                        End With
                        SumaTotales()
                    End If
                Case "Cantidad"
                    If Editando Then
                        Editando = False
                    Else
                        Editando = True
                        With dgValores.Rows(e.RowIndex)
                            ' The reverse path: with Monto 1000, a Cantidad of 250 gives
                            ' Porcentaje 25, and the remaining cells follow the same formulas as
                            ' the Porcentaje case.
                            .Cells("Porcentaje").Value = (100 * dgValores.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) / _Monto
                            .Cells("Comision").Value = (_Comision * .Cells("Cantidad").Value) / 100
                            .Cells("IVA").Value = (.Cells("Cantidad").Value - .Cells("Comision").Value) * 0.16
                            .Cells("SubTotal").Value = .Cells("Cantidad").Value - .Cells("Comision").Value - .Cells("IVA").Value
                            .Cells("Total").Value = .Cells("Comision").Value + .Cells("SubTotal").Value + .Cells("IVA").Value
                        End With
                        SumaTotales()
                    End If

            End Select
        Catch ex As Exception
            ' Any failure, such as a non-numeric cell, ends the calculation with the flag cleared;
            ' cells written before the failure keep their new values.
            Editando = False
        End Try

    End Sub

    Private Sub dg_CellValueChanged(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgValores.CellValueChanged
        ' Runs for every changed cell, including those written by CalculaValor, so ID ends up as
        ' the row touched last.
        _Id = dgValores.Rows(e.RowIndex).Cells("ID").Value
        RaiseEvent CambioValor(e)
    End Sub
    Private Sub SumaTotales()
        Dim Porcentaje, Cantidad, Comision, SubTotal, IVA As Double
        Dim Total As Double
        With dgValores
            ' Adds up every grid row with late-bound addition over the cell values.
            For Each Fila As DataGridViewRow In .Rows
                With Fila
                    Porcentaje = Porcentaje + .Cells("Porcentaje").Value
                    Cantidad = Cantidad + .Cells("Cantidad").Value
                    Comision = Comision + .Cells("Comision").Value
                    SubTotal = SubTotal + .Cells("SubTotal").Value
                    IVA = IVA + .Cells("IVA").Value
                    Total = Total + .Cells("Total").Value
                End With
            Next
        End With
        With Me
            ' The labels show the raw Double sums, not the column formats, and Porcentaje gets no
            ' "$ " prefix.
            .lblPorcentaje.Text = Porcentaje
            .lblCantidad.Text = "$ " & Cantidad
            .lblComision.Text = "$ " & Comision
            .lblSubTotal.Text = "$ " & SubTotal
            .lblIVA.Text = "$ " & IVA
            .lblTotal.Text = "$ " & Total
            ' These comparisons are made at two decimals, so 3 rows of 33.33% sum to 99.99 and stay
            ' red.
            If Math.Round(Cantidad, 2) <> Math.Round(_Monto, 2) Then
                .lblCantidad.ForeColor = Color.Red
            Else
                .lblCantidad.ForeColor = Color.FromArgb(0, 193, 63)
            End If
            If Math.Round(Porcentaje, 2) <> 100 Then
                .lblPorcentaje.ForeColor = Color.Red
            Else
                .lblPorcentaje.ForeColor = Color.FromArgb(0, 193, 63)
            End If
            ' Because each row's Total equals its Cantidad, this label normally turns red or green
            ' together with lblCantidad.
            If Math.Round(Total, 2) <> Math.Round(_Monto, 2) Then
                .lblTotal.ForeColor = Color.Red
            Else
                .lblTotal.ForeColor = Color.FromArgb(0, 193, 63)
            End If
        End With

    End Sub
    Public Sub Agregar(ByVal ID As Integer, ByVal Descripcion As String)
        ' Values go in by position, matching the ID then Descripcion order set in Inicio.
        Dim Rows As DataRow = dtClientes.NewRow
        Rows(0) = ID
        Rows(1) = Descripcion
        dtClientes.Rows.Add(Rows)
        dgValores.Refresh()
    End Sub
    Private Sub Inicio()
        With dtClientes.Columns
            .Add("ID")
            .Add("Descripcion")
        End With
        ' Binding must come before Columnas, which looks up the generated ID and Descripcion
        ' columns by name.
        dgValores.DataSource = dtClientes
        Columnas()
    End Sub
    Public Sub Quitar(ByVal Indx As Integer)
        ' Indx is a dtClientes row index. The totals are recomputed here, as in Limpiar.
        dtClientes.Rows.RemoveAt(Indx)
        dgValores.Refresh()
        SumaTotales()
    End Sub
    Public Sub Limpiar()
        dtClientes.Rows.Clear()
        dgValores.Refresh()
        ' After a clear every sum is 0, so lblPorcentaje turns red, and the amount labels turn red
        ' unless Monto rounds to 0.
        SumaTotales()
    End Sub
    Private Sub Columnas()
        With dgValores
            .Columns.Add("Porcentaje", "Porcentaje")
            .Columns.Add("Cantidad", "Cantidad")
            .Columns.Add("Comision", "Comision")
            .Columns.Add("SubTotal", "SubTotal")
            .Columns.Add("IVA", "IVA")
            .Columns.Add("Total", "Total")

            ' Porcentaje and Cantidad stay editable; they are the only columns CalculaValor reacts
            ' to.
            .Columns("ID").ReadOnly = True
            .Columns("Descripcion").ReadOnly = True
            .Columns("Comision").ReadOnly = True
            .Columns("SubTotal").ReadOnly = True
            .Columns("IVA").ReadOnly = True
            .Columns("Total").ReadOnly = True


            .Columns("Descripcion").AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns("ID").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns("Descripcion").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns("Porcentaje").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns("Porcentaje").DefaultCellStyle.Format = "##0.##"
            ' These formats apply to numeric cell values, such as those CalculaValor writes.
            .Columns("Cantidad").DefaultCellStyle.Format = "$ #########0.00"
            .Columns("Comision").DefaultCellStyle.Format = "$ #########0.00"
            .Columns("SubTotal").DefaultCellStyle.Format = "$ #########0.00"
            .Columns("IVA").DefaultCellStyle.Format = "$ #########0.00"
            .Columns("Total").DefaultCellStyle.Format = "$ #########0.00"

        End With
    End Sub
#End Region

#Region "propiedades"

    Private Sub ctrGridAdv_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

    End Sub
    Public ReadOnly Property DataSource As DataTable
        Get
            ' Each read builds a new table from the grid, so changes made to the returned table
            ' never reach the grid or dtClientes.
            Return Datos()
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Holds only ID and Descripcion; the computed columns exist only in the grid, which is why
    ''' Datos reads them back from the grid rows.
    ''' </summary>
    Private dtClientes As New DataTable
    Private Function Datos() As DataTable
        ' Columns added by name alone have the String type, so every value is stored as text.
        Dim Data As New DataTable
        With Data
            .Columns.Add("ID")
            .Columns.Add("Descripcion")
            .Columns.Add("Porcentaje")
            .Columns.Add("Cantidad")
            .Columns.Add("Comision")
            .Columns.Add("SubTotal")
            .Columns.Add("IVA")
            .Columns.Add("Total")
        End With
        Dim rw As DataRow
        Dim Fila As DataGridViewRow
        For Each Fila In dgValores.Rows
            rw = Data.NewRow
            With Fila
                rw(0) = .Cells("ID").Value
                rw(1) = .Cells("Descripcion").Value
                rw(2) = .Cells("Porcentaje").Value
                rw(3) = .Cells("Cantidad").Value
                rw(4) = .Cells("Comision").Value
                rw(5) = .Cells("SubTotal").Value
                rw(6) = .Cells("IVA").Value
                rw(7) = .Cells("Total").Value


            End With
            Data.Rows.Add(rw)
        Next

        Return Data
    End Function
    Public Sub New()
        InitializeComponent()
        ' Inicio uses dgValores, which InitializeComponent creates, so this order is required.
        Inicio()
    End Sub
#Region "Eventos para crear"
    ''' <summary>
    ''' Passes the grid's cell args unchanged so a handler can hand them to CalculaValor.
    ''' </summary>
    Public Event CambioValor(e As System.Windows.Forms.DataGridViewCellEventArgs)
    Public Event AgregarDato()
    ''' <summary>
    ''' The buttons only raise AgregarDato and QuitarDato; adding or removing rows is left to
    ''' handlers, which can use Agregar and Quitar.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        RaiseEvent AgregarDato()
    End Sub
    Public Event QuitarDato()
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        RaiseEvent QuitarDato()
    End Sub
#End Region

End Class
