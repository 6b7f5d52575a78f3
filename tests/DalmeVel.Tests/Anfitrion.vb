Imports DalmeVel

' WinForms under Mono: one test at a time. The tests need the stand-in on 127.0.0.1:5080.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' frmFacturasE as the LanbeTo shell opens it: Usuario set, then shown with TopLevel off inside a
''' host window. Answers the modal windows it opens (message boxes, the save pop-up, the address
''' picker, the Polizas forms) through the actions queued in Responder.
''' </summary>
Public Class Anfitrion
    Implements IDisposable

    Public ReadOnly Host As New Form With {.Size = New Drawing.Size(1200, 850)}
    Public ReadOnly Frm As New frmFacturasE
    Public ReadOnly Mensajes As New List(Of String)
    ''' <summary>Run once on the first modal form of type T that opens (by type name).</summary>
    Public ReadOnly Respuestas As New List(Of KeyValuePair(Of String, Action(Of Form)))
    Private WithEvents t As New Timer With {.Interval = 100}

    Public Sub New()
        Frm.Usuario = "admin"
        Frm.TopLevel = False
        Frm.Dock = DockStyle.Fill
        Host.Controls.Add(Frm)
        Host.Show()
        Frm.Show()
        Esperar(300)
        t.Start()
    End Sub

    Public Sub Responder(tipo As String, accion As Action(Of Form))
        Respuestas.Add(New KeyValuePair(Of String, Action(Of Form))(tipo, accion))
    End Sub

    Private Sub t_Tick(sender As Object, e As EventArgs) Handles t.Tick
        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal AndAlso x.Visible).ToList()
            Dim r = Respuestas.FirstOrDefault(Function(x) x.Key = f.GetType().Name)
            If r.Value IsNot Nothing Then
                Respuestas.Remove(r)
                ' Posted, so that a message box the action opens does not stop the timer.
                Host.BeginInvoke(r.Value, f)
            ElseIf f.GetType().Name.Contains("MessageBox") Then
                Mensajes.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.Close()
            End If
        Next
    End Sub

    ''' <summary>A control or field of obj by name (WithEvents fields are properties).</summary>
    Public Shared Function Campo(Of T)(obj As Object, nombre As String) As T
        Const b = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance
        Dim tipo = obj.GetType()
        Do While tipo IsNot Nothing
            Dim p = tipo.GetProperty(nombre, b)
            If p IsNot Nothing Then Return CType(p.GetValue(obj), T)
            Dim f = tipo.GetField(nombre, b)
            If f IsNot Nothing Then Return CType(f.GetValue(obj), T)
            tipo = tipo.BaseType
        Loop
        Throw New MissingMemberException(nombre)
    End Function

    Public Shared Sub Llamar(obj As Object, tipo As Type, metodo As String, ParamArray args As Object())
        tipo.GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(obj, args)
    End Sub

    ''' <summary>A key pressed on a control, through its KeyDown event.</summary>
    Public Shared Sub Tecla(c As Control, k As Keys)
        Llamar(c, GetType(Control), "OnKeyDown", New KeyEventArgs(k))
        Esperar(100)
    End Sub

    ''' <summary>A button of the window's bar (frmPlantilla raises BotonPresionado).</summary>
    Public Sub Boton(nombre As String)
        Llamar(Frm, GetType(RG.Controls.frmPlantilla), "CtrBarraMenus1_ClickBoton", nombre)
        Esperar(300)
    End Sub

    ''' <summary>Types a value into a grid cell as the user does: begin edit, text, end edit.</summary>
    Public Shared Sub Editar(g As DataGridView, fila As Integer, columna As String, valor As String)
        g.CurrentCell = g.Rows(fila).Cells(columna)
        g.BeginEdit(True)
        If TypeOf g.EditingControl Is ComboBox Then
            g.CurrentCell.Value = valor
        Else
            g.EditingControl.Text = valor
        End If
        g.EndEdit()
        Esperar(50)
    End Sub

    Public Shared Sub Esperar(ms As Integer, Optional hasta As Func(Of Boolean) = Nothing)
        Dim fin = Date.Now.AddMilliseconds(ms)
        Do While Date.Now < fin AndAlso (hasta Is Nothing OrElse Not hasta())
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        t.Stop()
        For Each f In Application.OpenForms.OfType(Of RG.Reports.frmViewer).ToList()
            f.Close()
        Next
        Host.Close()
        Host.Dispose()
    End Sub
End Class
