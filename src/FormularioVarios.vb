Imports System.Data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormularioVarios
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base form release its handle even when disposing the components
        ' throws.
        Try
            ' When disposing is False the call comes from the finalizer, and other managed objects
            ' must not be touched then.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These fields are set by InitializeComponent, so they stay Nothing until the constructor has
    ''' called it.
    ''' </summary>
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Button2 As Button
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents TextBox15 As TextBox
    Friend WithEvents TextBox14 As TextBox
    Friend WithEvents TextBox10 As TextBox
    Friend WithEvents TextBox11 As TextBox
    Friend WithEvents TextBox12 As TextBox
    Friend WithEvents TextBox13 As TextBox
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents Label15 As Label
    Friend WithEvents btnFactura As Button
    Friend WithEvents RadioButton2 As RadioButton
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents btnCancelar As Button
    Friend WithEvents btnPresupuesto As Button
    Friend WithEvents DataGridView3 As DataGridView
    Friend WithEvents btnCerrar As Button
    Friend WithEvents DataGridView2 As DataGridView
    Friend WithEvents btnCtaCte As Button
    Friend WithEvents Label31 As Label
    Friend WithEvents TextBox8 As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents btnReImprimir As Button
    Friend WithEvents btnEliminar As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents TextBox9 As TextBox
    Friend WithEvents TextBox16 As TextBox
    Friend WithEvents Button5 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents TextBox17 As TextBox
    Friend WithEvents btnCtaCteSIN As Button
    Friend WithEvents TextBox18 As TextBox
    Friend WithEvents btnVentaDiaria As Button
    Friend WithEvents TextBox19 As TextBox
    Friend WithEvents btnPagar As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Label19 As Label
    Friend WithEvents TextBox20 As TextBox
    Friend WithEvents Button7 As Button

    Private l As LoginClass

    ''' <summary>
    ''' The Jet 4.0 OLE DB provider exists only for 32-bit processes, so these connections need an
    ''' x86 build. Each database file has its own connection, and creating one does not open it.
    ''' </summary>
    Private conexart As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=\\Servidor\VET.NET\Bases\Articulos.mdb;Jet OLEDB:Database Password=<DB_PASSWORD>")
    Private conexcli As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=\\Servidor\VET.NET\Bases\Clientes.mdb;Jet OLEDB:Database Password=<DB_PASSWORD>")
    ''' <summary>
    ''' Every form instance gets its own connection objects, because these are instance fields and
    ''' not Shared.
    ''' </summary>
    Private conexvar As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=\\Servidor\VET.NET\Bases\Varios.mdb;Jet OLEDB:Database Password=<DB_PASSWORD>")
    Private conexhis1 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=\\Servidor\VET.NET\Bases\Historial1.mdb;Jet OLEDB:Database Password=<DB_PASSWORD>")
    Private conexcaja As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=\\Servidor\VET.NET\Bases\CajaDiaria.mdb;Jet OLEDB:Database Password=<DB_PASSWORD>")

    ''' <summary>
    ''' The field initializers above run before this body, so the connection objects already exist
    ''' when the controls are built.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
