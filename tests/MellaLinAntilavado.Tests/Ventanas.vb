' WinForms under Mono: one test at a time. The tests need the stand-in server on 127.0.0.1:5080.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Finding controls by type or name, and answering the modal windows a click opens.</summary>
Public Module Ventanas

    Public Function Buscar(Of T As Control)(raiz As Control, Optional cumple As Func(Of T, Boolean) = Nothing) As T
        For Each c As Control In raiz.Controls
            Dim x = TryCast(c, T)
            If x IsNot Nothing AndAlso (cumple Is Nothing OrElse cumple(x)) Then Return x
            Dim y = Buscar(c, cumple)
            If y IsNot Nothing Then Return y
        Next
        Return Nothing
    End Function

    Public Function Control(Of T As Control)(raiz As Control, nombre As String) As T
        Return CType(raiz.Controls.Find(nombre, True).Single(), T)
    End Function

    Public Sub Boton(frm As Control, texto As String)
        Buscar(Of Button)(frm, Function(b) b.Text = texto AndAlso b.Visible).PerformClick()
    End Sub

    ''' <summary>
    ''' Runs accion; every modal window it opens is handed to atender (by a timer) and then closed. Message boxes
    ''' are closed after their text is kept. Returns the texts of the message boxes.
    ''' </summary>
    Public Function Atendiendo(accion As Action, Optional atender As Action(Of Form) = Nothing) As List(Of String)
        Dim mensajes As New List(Of String)
        Dim vistos As New HashSet(Of Form)
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   For Each f In Application.OpenForms.Cast(Of Form).ToList()
                                       If Not f.Modal OrElse Not f.Visible OrElse vistos.Contains(f) Then Continue For
                                       vistos.Add(f)
                                       If f.GetType.Name = "MessageBoxForm" Then
                                           mensajes.Add(CStr(f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                                       ElseIf atender IsNot Nothing Then
                                           atender(f)
                                       End If
                                       If Not f.IsDisposed AndAlso f.Visible Then f.Close()
                                   Next
                               End Sub
            t.Start()
            accion()
            Application.DoEvents()
        End Using
        Return mensajes
    End Function

    ''' <summary>Calls a private member of an object (a handler the user would fire by a click or a key).</summary>
    Public Function Privado(objeto As Object, nombre As String, ParamArray args() As Object) As Object
        Return objeto.GetType.GetMethod(nombre, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(objeto, args)
    End Function

End Module
