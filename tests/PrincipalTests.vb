Imports System.Reflection
Imports Sistema

Public Class PrincipalTests

    <Fact>
    Public Sub ElArranqueCreaPrincipalComoContenedorMdi()
        Dim app As New Sistema.My.MyApplication()
        GetType(Sistema.My.MyApplication).GetMethod("OnCreateMainForm", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(app, Nothing)
        Dim principal As Form = GetType(Sistema.My.MyApplication).GetProperty("MainForm", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(app)
        Assert.IsType(Of Principal)(principal)
        Assert.True(principal.IsMdiContainer)
        For Each boton As ToolStripButton In principal.Controls.OfType(Of ToolStrip)().First().Items.OfType(Of ToolStripButton)()
            Dim antes = principal.MdiChildren.Length
            boton.PerformClick()
            Assert.True(principal.MdiChildren.Length > antes, boton.Name)
        Next
    End Sub
End Class
