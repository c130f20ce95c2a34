Imports System.Reflection

' Shared by the tests: keys pressed on a screen, and the answer to a MsgBox.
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
End Module
