Imports System.Reflection

' Shared by the tests: keys pressed on a screen, the answer to a MsgBox, and what a checkout's payment boxes take.
Module Pantalla

    ' A key pressed on a control: its KeyDown runs as it does for a user.
    Sub Tecla(control As Control, tecla As Keys)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, {New KeyEventArgs(tecla)})
    End Sub

    ' A key let go on a control: its KeyUp runs.
    Sub Soltar(control As Control, tecla As Keys)
        GetType(Control).GetMethod("OnKeyUp", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, {New KeyEventArgs(tecla)})
    End Sub

    ' A key pressed through the screen's own handler, called by its name.
    Sub Tecla(formulario As Form, manejador As String, tecla As Keys)
        formulario.GetType().GetMethod(manejador, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(formulario, {Nothing, New KeyEventArgs(tecla)})
    End Sub

    ' The text typed into a control, then Enter.
    Sub Escribir(control As Control, texto As String)
        control.Text = texto
        Tecla(control, Keys.Enter)
    End Sub

    ' Answers the next MsgBox titled titulo: a WinForms timer ticks inside the box's own modal loop.
    Sub Contestar(titulo As String, respuesta As DialogResult)
        Dim reloj As New Timer With {.Interval = 100}
        AddHandler reloj.Tick, Sub()
                                   For Each dialogo In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Text = titulo).ToList()
                                       reloj.Dispose()
                                       dialogo.DialogResult = respuesta
                                   Next
                               End Sub
        reloj.Start()
    End Sub

    ' In a checkout, a lone comma and two commas count as 0, and a box emptied with Backspace takes the digit typed
    ' next instead of putting it before a 0.
    Sub ComaSolaYPagoBorrado(coma As TextBox, pago As TextBox, dosComas As TextBox, importe As Label)
        coma.Text = ","
        pago.Text = "20"
        dosComas.Text = "1,,5"
        Assert.Equal("20,00", importe.Text)
        pago.Text = ""
        pago.SelectedText = "5"
        Assert.Equal("5", pago.Text)
        Assert.Equal("5,00", importe.Text)
    End Sub
End Module
