Imports Microsoft.Reporting.WinForms
Partial Public Class VentaDiaria
    Inherits System.Windows.Forms.Form

    Private Sub txtRedondo2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRedondo2.KeyPress
        ' A typed dot is turned into a comma first, so the comma rule below lets it through;
        ' moving this after that rule would reject it.
        If e.KeyChar.ToString() = "." Then
            e.KeyChar = ","c
        End If

        'acepta solo numeros, la coma y borrar (retroceso)
        e.Handled = Not IsNumeric(e.KeyChar) And Not Char.IsControl(e.KeyChar)

        'permite escribir coma
        If e.KeyChar = ","c Then
            ' This runs after the digit filter and overrides it, so a comma is accepted even
            ' though it is not a digit.
            e.Handled = False
        End If

        'permite enter
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = False
        End If
    End Sub

    Private Sub TextBox18_Click(ByVal sender As Object, ByVal e As EventArgs)
        TextBox18.SelectAll()
        TextBox18.Select()
    End Sub

    Private Sub TextBox3_Click(ByVal sender As Object, ByVal e As EventArgs)
        TextBox3.SelectAll()
        TextBox3.Select()
    End Sub

    Private Sub TextBox4_Click(ByVal sender As Object, ByVal e As EventArgs)
        TextBox4.SelectAll()
        TextBox4.Select()
    End Sub

    Private Sub TextBox20_Click(ByVal sender As Object, ByVal e As EventArgs)
        TextBox20.SelectAll()
        TextBox20.Select()
    End Sub

    ''' <summary>
    ''' Select all the text so the next keystroke overwrites the whole amount, then give the box
    ''' focus.
    ''' </summary>
    Private Sub txtRedondo1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles txtRedondo1.Click
        txtRedondo1.SelectAll()
        txtRedondo1.Select()
    End Sub

    Private Sub txtRedondo2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles txtRedondo2.Click
        txtRedondo2.SelectAll()
        txtRedondo2.Select()
    End Sub


End Class
