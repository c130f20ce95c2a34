Imports System.Reflection
Imports Sistema

' Each button opens its screen as a default instance (My.Forms); they are all closed after, so that the next test's
' screen is a new one that loads from that test's databases.
Public Class PrincipalTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Close()
        Next
    End Sub

    <Fact>
    Public Sub ElArranqueCreaPrincipalComoContenedorMdi()
        Bases.Nuevas()
        Dim app As New Sistema.My.MyApplication()
        GetType(Sistema.My.MyApplication).GetMethod("OnCreateMainForm", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(app, Nothing)
        Dim principal As Form = GetType(Sistema.My.MyApplication).GetProperty("MainForm", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(app)
        Assert.IsType(Of Principal)(principal)
        Assert.True(principal.IsMdiContainer)
        Dim barra = principal.Controls.OfType(Of ToolStrip)().First()
        Dim botones = barra.Items.OfType(Of ToolStripButton)().Cast(Of ToolStripItem)().Concat(
            barra.Items.OfType(Of ToolStripDropDownButton)().SelectMany(Function(d) d.DropDownItems.OfType(Of ToolStripMenuItem)()))
        Assert.NotEmpty(botones)
        For Each boton As ToolStripItem In botones
            Dim antes = principal.MdiChildren.Length
            boton.PerformClick()
            Assert.True(principal.MdiChildren.Length > antes, boton.Name)
        Next
    End Sub
End Class
