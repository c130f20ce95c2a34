' Keeps one voucher on screen and moves it between the form and Jet database files through the OLE
' DB provider. When Enter is pressed in TextBox8 with a number, the form is cleared, that row of
' the varios table fills the customer boxes and the item grid, and the customer's balance is read
' from the clientes table. Buttons write the screen back as an account-type voucher, mark it paid,
' save it as a quote, or store the customer's balance. Each data method opens one of the shared
' connection fields, runs one command and closes the connection again. Items move between ten
' numbered column groups in a varios row and the five-column DataGridView2, one grid row per
' group.
Imports System.Data.OleDb
Imports System.Math
Imports Microsoft.Reporting.WinForms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormularioVarios
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block runs the base Dispose even if disposing the designer components
        ' throws.
        Try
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
    ''' Roles as the code below uses them: TextBox8 holds the voucher number, TextBox1 the date,
    ''' TextBox10 to TextBox15 and ComboBox1 the customer fields, Label7 the total, DataGridView2
    ''' the items, TextBox17 the customer balance, TextBox19 and Label16 the stored type and state,
    ''' and TextBox9 and TextBox16 the cuocuotas and cuoimporte columns.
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
    ''' Each connection is a shared field that is opened and closed inside a single method, so it
    ''' must be closed before another method calls Open on it; opening a connection that is already
    ''' open throws.
    ''' </summary>
    Private conexart As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=\\Servidor\VET.NET\Bases\Articulos.mdb;Jet OLEDB:Database Password=<DB_PASSWORD>")
    Private conexcli As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=\\Servidor\VET.NET\Bases\Clientes.mdb;Jet OLEDB:Database Password=<DB_PASSWORD>")
    Private conexvar As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=\\Servidor\VET.NET\Bases\Varios.mdb;Jet OLEDB:Database Password=<DB_PASSWORD>")
    Private conexhis1 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=\\Servidor\VET.NET\Bases\Historial1.mdb;Jet OLEDB:Database Password=<DB_PASSWORD>")
    Private conexcaja As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=\\Servidor\VET.NET\Bases\CajaDiaria.mdb;Jet OLEDB:Database Password=<DB_PASSWORD>")

    Public Sub New()
        InitializeComponent()
    End Sub


    ''' <summary>
    ''' Overwrites the whole varios row whose nro_let equals the padded TextBox8 number with the
    ''' customer boxes, the date, the total, ten item groups and the type "CtaCte". It needs at
    ''' least ten rows in DataGridView2, which btnCtaCte_Click provides. If anything throws,
    ''' including a missing grid row, the connection is closed and an error box is shown in place of
    ''' the success box.
    ''' </summary>
    Function ActualizarCtaCte()

        Try

            conexvar.Open()

            Dim consactcc As String
            ' OLE DB binds parameters by position, not by name, so the AddWithValue calls below
            ' must follow the order in which the placeholders appear in this text.
            consactcc = "UPDATE varios set codcli=@codcli,razonsoc=@razonsoc,cuit=@cuit,tipoiva=@tipoiva,domicilio=@domicilio,ciudad=@ciudad,provincia=@provincia,fecha=@fecha," &
                        "total=@total,neto=@neto,articulo0=@articulo0,descripcion0=@descripcion0,cantidad0=@cantidad0," &
                        "unitario0=@unitario0,total0=@total0,articulo1=@articulo1,descripcion1=@descripcion1,cantidad1=@cantidad1,unitario1=@unitario1,total1=@total1," &
                        "articulo2=@articulo2,descripcion2=@descripcion2,cantidad2=@cantidad2,unitario2=@unitario2,total2=@total2," &
                        "articulo3=@articulo3,descripcion3=@descripcion3,cantidad3=@cantidad3,unitario3=@unitario3,total3=@total3," &
                        "articulo4=@articulo4,descripcion4=@descripcion4,cantidad4=@cantidad4,unitario4=@unitario4,total4=@total4," &
                        "articulo5=@articulo5,descripcion5=@descripcion5,cantidad5=@cantidad5,unitario5=@unitario5,total5=@total5," &
                        "articulo6=@articulo6,descripcion6=@descripcion6,cantidad6=@cantidad6,unitario6=@unitario6,total6=@total6," &
                        "articulo7=@articulo7,descripcion7=@descripcion7,cantidad7=@cantidad7,unitario7=@unitario7,total7=@total7," &
                        "articulo8=@articulo8,descripcion8=@descripcion8,cantidad8=@cantidad8,unitario8=@unitario8,total8=@total8," &
                        "articulo9=@articulo9,descripcion9=@descripcion9,cantidad9=@cantidad9,unitario9=@unitario9,total9=@total9," &
                        "nro_let=@nro_let,tipocomp=@tipocomp WHERE nro_let=@nro_let"
            Dim myCmd As New OleDbCommand(consactcc, conexvar)

            myCmd.Parameters.AddWithValue("@codcli", TextBox10.Text)
            myCmd.Parameters.AddWithValue("@razonsoc", TextBox11.Text)
            myCmd.Parameters.AddWithValue("@cuit", TextBox12.Text)
            myCmd.Parameters.AddWithValue("@tipoiva", ComboBox1.Text)
            myCmd.Parameters.AddWithValue("@domicilio", TextBox13.Text)
            myCmd.Parameters.AddWithValue("@ciudad", TextBox14.Text)
            myCmd.Parameters.AddWithValue("@provincia", TextBox15.Text)
            myCmd.Parameters.AddWithValue("@fecha", TextBox1.Text)
            ' The same Label7 value goes to both total and neto.
            myCmd.Parameters.AddWithValue("@total", Label7.Text)
            myCmd.Parameters.AddWithValue("@neto", Label7.Text)

            ' Row 0 is sent as it stands, without the empty check that rows 1 to 9 get.
            myCmd.Parameters.AddWithValue("@articulo0", DataGridView2.Rows(0).Cells(0).Value)
            myCmd.Parameters.AddWithValue("@descripcion0", DataGridView2.Rows(0).Cells(1).Value)
            myCmd.Parameters.AddWithValue("@cantidad0", DataGridView2.Rows(0).Cells(2).Value)
            myCmd.Parameters.AddWithValue("@unitario0", DataGridView2.Rows(0).Cells(3).Value)
            myCmd.Parameters.AddWithValue("@total0", DataGridView2.Rows(0).Cells(4).Value)

            ' In Visual Basic a cell whose value is Nothing compares equal to "", so the blank
            ' rows that btnCtaCte_Click adds send DBNull for all five columns of that group.
            If DataGridView2.Rows(1).Cells(0).Value <> "" Then
                myCmd.Parameters.AddWithValue("@articulo1", DataGridView2.Rows(1).Cells(0).Value)
                myCmd.Parameters.AddWithValue("@descripcion1", DataGridView2.Rows(1).Cells(1).Value)
                myCmd.Parameters.AddWithValue("@cantidad1", DataGridView2.Rows(1).Cells(2).Value)
                myCmd.Parameters.AddWithValue("@unitario1", DataGridView2.Rows(1).Cells(3).Value)
                myCmd.Parameters.AddWithValue("@total1", DataGridView2.Rows(1).Cells(4).Value)
            Else
                myCmd.Parameters.AddWithValue("@articulo1", DBNull.Value)
                myCmd.Parameters.AddWithValue("@descripcion1", DBNull.Value)
                myCmd.Parameters.AddWithValue("@cantidad1", DBNull.Value)
                myCmd.Parameters.AddWithValue("@unitario1", DBNull.Value)
                myCmd.Parameters.AddWithValue("@total1", DBNull.Value)
            End If

            If DataGridView2.Rows(2).Cells(0).Value <> "" Then
                myCmd.Parameters.AddWithValue("@articulo2", DataGridView2.Rows(2).Cells(0).Value)
                myCmd.Parameters.AddWithValue("@descripcion2", DataGridView2.Rows(2).Cells(1).Value)
                myCmd.Parameters.AddWithValue("@cantidad2", DataGridView2.Rows(2).Cells(2).Value)
                myCmd.Parameters.AddWithValue("@unitario2", DataGridView2.Rows(2).Cells(3).Value)
                myCmd.Parameters.AddWithValue("@total2", DataGridView2.Rows(2).Cells(4).Value)
            Else
                myCmd.Parameters.AddWithValue("@articulo2", DBNull.Value)
                myCmd.Parameters.AddWithValue("@descripcion2", DBNull.Value)
                myCmd.Parameters.AddWithValue("@cantidad2", DBNull.Value)
                myCmd.Parameters.AddWithValue("@unitario2", DBNull.Value)
                myCmd.Parameters.AddWithValue("@total2", DBNull.Value)
            End If

            If DataGridView2.Rows(3).Cells(0).Value <> "" Then
                myCmd.Parameters.AddWithValue("@articulo3", DataGridView2.Rows(3).Cells(0).Value)
                myCmd.Parameters.AddWithValue("@descripcion3", DataGridView2.Rows(3).Cells(1).Value)
                myCmd.Parameters.AddWithValue("@cantidad3", DataGridView2.Rows(3).Cells(2).Value)
                myCmd.Parameters.AddWithValue("@unitario3", DataGridView2.Rows(3).Cells(3).Value)
                myCmd.Parameters.AddWithValue("@total3", DataGridView2.Rows(3).Cells(4).Value)
            Else
                myCmd.Parameters.AddWithValue("@articulo3", DBNull.Value)
                myCmd.Parameters.AddWithValue("@descripcion3", DBNull.Value)
                myCmd.Parameters.AddWithValue("@cantidad3", DBNull.Value)
                myCmd.Parameters.AddWithValue("@unitario3", DBNull.Value)
                myCmd.Parameters.AddWithValue("@total3", DBNull.Value)
            End If

            If DataGridView2.Rows(4).Cells(0).Value <> "" Then
                myCmd.Parameters.AddWithValue("@articulo4", DataGridView2.Rows(4).Cells(0).Value)
                myCmd.Parameters.AddWithValue("@descripcion4", DataGridView2.Rows(4).Cells(1).Value)
                myCmd.Parameters.AddWithValue("@cantidad4", DataGridView2.Rows(4).Cells(2).Value)
                myCmd.Parameters.AddWithValue("@unitario4", DataGridView2.Rows(4).Cells(3).Value)
                myCmd.Parameters.AddWithValue("@total4", DataGridView2.Rows(4).Cells(4).Value)
            Else
                myCmd.Parameters.AddWithValue("@articulo4", DBNull.Value)
                myCmd.Parameters.AddWithValue("@descripcion4", DBNull.Value)
                myCmd.Parameters.AddWithValue("@cantidad4", DBNull.Value)
                myCmd.Parameters.AddWithValue("@unitario4", DBNull.Value)
                myCmd.Parameters.AddWithValue("@total4", DBNull.Value)
            End If

            If DataGridView2.Rows(5).Cells(0).Value <> "" Then
                myCmd.Parameters.AddWithValue("@articulo5", DataGridView2.Rows(5).Cells(0).Value)
                myCmd.Parameters.AddWithValue("@descripcion5", DataGridView2.Rows(5).Cells(1).Value)
                myCmd.Parameters.AddWithValue("@cantidad5", DataGridView2.Rows(5).Cells(2).Value)
                myCmd.Parameters.AddWithValue("@unitario5", DataGridView2.Rows(5).Cells(3).Value)
                myCmd.Parameters.AddWithValue("@total5", DataGridView2.Rows(5).Cells(4).Value)
            Else
                myCmd.Parameters.AddWithValue("@articulo5", DBNull.Value)
                myCmd.Parameters.AddWithValue("@descripcion5", DBNull.Value)
                myCmd.Parameters.AddWithValue("@cantidad5", DBNull.Value)
                myCmd.Parameters.AddWithValue("@unitario5", DBNull.Value)
                myCmd.Parameters.AddWithValue("@total5", DBNull.Value)
            End If

            If DataGridView2.Rows(6).Cells(0).Value <> "" Then
                myCmd.Parameters.AddWithValue("@articulo6", DataGridView2.Rows(6).Cells(0).Value)
                myCmd.Parameters.AddWithValue("@descripcion6", DataGridView2.Rows(6).Cells(1).Value)
                myCmd.Parameters.AddWithValue("@cantidad6", DataGridView2.Rows(6).Cells(2).Value)
                myCmd.Parameters.AddWithValue("@unitario6", DataGridView2.Rows(6).Cells(3).Value)
                myCmd.Parameters.AddWithValue("@total6", DataGridView2.Rows(6).Cells(4).Value)
            Else
                myCmd.Parameters.AddWithValue("@articulo6", DBNull.Value)
                myCmd.Parameters.AddWithValue("@descripcion6", DBNull.Value)
                myCmd.Parameters.AddWithValue("@cantidad6", DBNull.Value)
                myCmd.Parameters.AddWithValue("@unitario6", DBNull.Value)
                myCmd.Parameters.AddWithValue("@total6", DBNull.Value)
            End If

            If DataGridView2.Rows(7).Cells(0).Value <> "" Then
                myCmd.Parameters.AddWithValue("@articulo7", DataGridView2.Rows(7).Cells(0).Value)
                myCmd.Parameters.AddWithValue("@descripcion7", DataGridView2.Rows(7).Cells(1).Value)
                myCmd.Parameters.AddWithValue("@cantidad7", DataGridView2.Rows(7).Cells(2).Value)
                myCmd.Parameters.AddWithValue("@unitario7", DataGridView2.Rows(7).Cells(3).Value)
                myCmd.Parameters.AddWithValue("@total7", DataGridView2.Rows(7).Cells(4).Value)
            Else
                myCmd.Parameters.AddWithValue("@articulo7", DBNull.Value)
                myCmd.Parameters.AddWithValue("@descripcion7", DBNull.Value)
                myCmd.Parameters.AddWithValue("@cantidad7", DBNull.Value)
                myCmd.Parameters.AddWithValue("@unitario7", DBNull.Value)
                myCmd.Parameters.AddWithValue("@total7", DBNull.Value)
            End If

            If DataGridView2.Rows(8).Cells(0).Value <> "" Then
                myCmd.Parameters.AddWithValue("@articulo8", DataGridView2.Rows(8).Cells(0).Value)
                myCmd.Parameters.AddWithValue("@descripcion8", DataGridView2.Rows(8).Cells(1).Value)
                myCmd.Parameters.AddWithValue("@cantidad8", DataGridView2.Rows(8).Cells(2).Value)
                myCmd.Parameters.AddWithValue("@unitario8", DataGridView2.Rows(8).Cells(3).Value)
                myCmd.Parameters.AddWithValue("@total8", DataGridView2.Rows(8).Cells(4).Value)
            Else
                myCmd.Parameters.AddWithValue("@articulo8", DBNull.Value)
                myCmd.Parameters.AddWithValue("@descripcion8", DBNull.Value)
                myCmd.Parameters.AddWithValue("@cantidad8", DBNull.Value)
                myCmd.Parameters.AddWithValue("@unitario8", DBNull.Value)
                myCmd.Parameters.AddWithValue("@total8", DBNull.Value)
            End If

            If DataGridView2.Rows(9).Cells(0).Value <> "" Then
                myCmd.Parameters.AddWithValue("@articulo9", DataGridView2.Rows(9).Cells(0).Value)
                myCmd.Parameters.AddWithValue("@descripcion9", DataGridView2.Rows(9).Cells(1).Value)
                myCmd.Parameters.AddWithValue("@cantidad9", DataGridView2.Rows(9).Cells(2).Value)
                myCmd.Parameters.AddWithValue("@unitario9", DataGridView2.Rows(9).Cells(3).Value)
                myCmd.Parameters.AddWithValue("@total9", DataGridView2.Rows(9).Cells(4).Value)
            Else
                myCmd.Parameters.AddWithValue("@articulo9", DBNull.Value)
                myCmd.Parameters.AddWithValue("@descripcion9", DBNull.Value)
                myCmd.Parameters.AddWithValue("@cantidad9", DBNull.Value)
                myCmd.Parameters.AddWithValue("@unitario9", DBNull.Value)
                myCmd.Parameters.AddWithValue("@total9", DBNull.Value)
            End If

            ' PadLeft puts the number in its stored eight-character form, for example "123"
            ' becomes "00000123", so the WHERE can match it.
            myCmd.Parameters.AddWithValue("@nro_let", TextBox8.Text.PadLeft(8, "0"))
            myCmd.Parameters.AddWithValue("@tipocomp", "CtaCte")

            Dim valor As Integer = myCmd.ExecuteScalar ' Ejecuta la consulta y devuelve la columna cero de la primera fila del resultado (un objeto)
            conexvar.Close()
            MsgBox("CUENTA CORRIENTE ACTUALIZADA CORRECTAMENTE", MsgBoxStyle.Information, "INFO")
        Catch ex As Exception
            conexvar.Close()
            MsgBox("NO SE PUDO ACTUALIZAR LA CUENTA CORRIENTE", MsgBoxStyle.Critical, "ERROR")
        End Try

    End Function

    ''' <summary>
    ''' Loads the varios row whose id matches the number in TextBox8 and copies it into the form,
    ''' then shows GroupBox2 and selects the number box. Rows are appended to DataGridView2, so the
    ''' caller clears the grid first. The connection is opened without a Try, so any exception in
    ''' here leaves the method before Close is reached.
    ''' </summary>
    Function cargoVarios()
        conexvar.Open()
        Dim consulta As String
        Dim dt As DataTable = New DataTable
        Dim dataAdapter As OleDbDataAdapter
        consulta = "SELECT * FROM varios " & "WHERE id LIKE @id "
        dataAdapter = New OleDbDataAdapter(consulta, conexvar)
        ' CLng needs numeric text and drops the padding, for example "00000123" becomes 123.
        dataAdapter.SelectCommand.Parameters.AddWithValue("@id", CLng(TextBox8.Text))
        dataAdapter.Fill(dt)

        ' The table was never added to a DataSet, so this test is true and the block runs. Inside
        ' it, dt.Rows(0) requires at least one matching row.
        If IsNothing(dt.DataSet) Then
            Label16.Text = dt.Rows(0).Item("tipocomp").ToString + "  -  " + dt.Rows(0).Item("estado").ToString
            TextBox19.Text = dt.Rows(0).Item("tipocomp").ToString
            TextBox10.Text = dt.Rows(0).Item("codcli").ToString
            TextBox11.Text = dt.Rows(0).Item("razonsoc").ToString
            TextBox12.Text = dt.Rows(0).Item("cuit").ToString
            TextBox13.Text = dt.Rows(0).Item("domicilio").ToString
            TextBox14.Text = dt.Rows(0).Item("ciudad").ToString
            TextBox15.Text = dt.Rows(0).Item("provincia").ToString
            ComboBox1.Text = dt.Rows(0).Item("tipoiva").ToString
            ' The stored date is shown as day/month/year, the same pattern that
            ' FormularioVarios_Load uses for today's date.
            TextBox1.Text = Format(dt.Rows(0).Item("fecha"), "dd/MM/yyyy")

            Dim c As String
            ' A slot whose article column is null gives "" from ToString and is skipped. Rows are
            ' appended in slot order, so gaps close up: if only slots 0 and 2 hold items, they
            ' become grid rows 0 and 1, and ActualizarCtaCte would later save the second one as
            ' slot 1.
            c = dt.Rows(0).Item("articulo0").ToString()
            If c <> "" Then
                DataGridView2.Rows.Add(dt.Rows(0).Item("articulo0").ToString(),
                                       dt.Rows(0).Item("descripcion0").ToString(),
                                       dt.Rows(0).Item("cantidad0").ToString(),
                                       dt.Rows(0).Item("unitario0").ToString(),
                                       dt.Rows(0).Item("total0").ToString())
            End If
            c = dt.Rows(0).Item("articulo1").ToString()
            If c <> "" Then
                DataGridView2.Rows.Add(dt.Rows(0).Item("articulo1").ToString(),
                                       dt.Rows(0).Item("descripcion1").ToString(),
                                       dt.Rows(0).Item("cantidad1").ToString(),
                                       dt.Rows(0).Item("unitario1").ToString(),
                                       dt.Rows(0).Item("total1").ToString())
            End If
            c = dt.Rows(0).Item("articulo2").ToString()
            If c <> "" Then
                DataGridView2.Rows.Add(dt.Rows(0).Item("articulo2").ToString(),
                                       dt.Rows(0).Item("descripcion2").ToString(),
                                       dt.Rows(0).Item("cantidad2").ToString(),
                                       dt.Rows(0).Item("unitario2").ToString(),
                                       dt.Rows(0).Item("total2").ToString())
            End If
            c = dt.Rows(0).Item("articulo3").ToString()
            If c <> "" Then
                DataGridView2.Rows.Add(dt.Rows(0).Item("articulo3").ToString(),
                                       dt.Rows(0).Item("descripcion3").ToString(),
                                       dt.Rows(0).Item("cantidad3").ToString(),
                                       dt.Rows(0).Item("unitario3").ToString(),
                                       dt.Rows(0).Item("total3").ToString())
            End If
            c = dt.Rows(0).Item("articulo4").ToString()
            If c <> "" Then
                DataGridView2.Rows.Add(dt.Rows(0).Item("articulo4").ToString(),
                                       dt.Rows(0).Item("descripcion4").ToString(),
                                       dt.Rows(0).Item("cantidad4").ToString(),
                                       dt.Rows(0).Item("unitario4").ToString(),
                                       dt.Rows(0).Item("total4").ToString())
            End If
            c = dt.Rows(0).Item("articulo5").ToString()
            If c <> "" Then
                DataGridView2.Rows.Add(dt.Rows(0).Item("articulo5").ToString(),
                                       dt.Rows(0).Item("descripcion5").ToString(),
                                       dt.Rows(0).Item("cantidad5").ToString(),
                                       dt.Rows(0).Item("unitario5").ToString(),
                                       dt.Rows(0).Item("total5").ToString())
            End If
            c = dt.Rows(0).Item("articulo6").ToString()
            If c <> "" Then
                DataGridView2.Rows.Add(dt.Rows(0).Item("articulo6").ToString(),
                                       dt.Rows(0).Item("descripcion6").ToString(),
                                       dt.Rows(0).Item("cantidad6").ToString(),
                                       dt.Rows(0).Item("unitario6").ToString(),
                                       dt.Rows(0).Item("total6").ToString())
            End If
            c = dt.Rows(0).Item("articulo7").ToString()
            If c <> "" Then
                DataGridView2.Rows.Add(dt.Rows(0).Item("articulo7").ToString(),
                                       dt.Rows(0).Item("descripcion7").ToString(),
                                       dt.Rows(0).Item("cantidad7").ToString(),
                                       dt.Rows(0).Item("unitario7").ToString(),
                                       dt.Rows(0).Item("total7").ToString())
            End If
            c = dt.Rows(0).Item("articulo8").ToString()
            If c <> "" Then
                DataGridView2.Rows.Add(dt.Rows(0).Item("articulo8").ToString(),
                                       dt.Rows(0).Item("descripcion8").ToString(),
                                       dt.Rows(0).Item("cantidad8").ToString(),
                                       dt.Rows(0).Item("unitario8").ToString(),
                                       dt.Rows(0).Item("total8").ToString())
            End If
            c = dt.Rows(0).Item("articulo9").ToString()
            If c <> "" Then
                DataGridView2.Rows.Add(dt.Rows(0).Item("articulo9").ToString(),
                                       dt.Rows(0).Item("descripcion9").ToString(),
                                       dt.Rows(0).Item("cantidad9").ToString(),
                                       dt.Rows(0).Item("unitario9").ToString(),
                                       dt.Rows(0).Item("total9").ToString())
            End If

            Label7.Text = dt.Rows(0).Item("total").ToString
            ' The box is overwritten with the stored nro_let, so later updates keyed on TextBox8
            ' use the stored form.
            TextBox8.Text = dt.Rows(0).Item("nro_let").ToString
            TextBox9.Text = dt.Rows(0).Item("cuocuotas").ToString
            TextBox16.Text = dt.Rows(0).Item("cuoimporte").ToString

        End If

        conexvar.Close()
        GroupBox2.Visible = True

        ' Leaves the number selected so the next number typed replaces it.
        TextBox8.Select()
        TextBox8.SelectAll()

    End Function

    ''' <summary>
    ''' Escape sets the shared dondeBuscaCliente value to "Varios" and shows buscaFormularioVarios.
    ''' Enter with a number loads that voucher. Enter on an empty box fills in the next free number
    ''' and moves focus to TextBox2.
    ''' </summary>
    Friend Sub TextBox8_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox8.KeyDown


        If e.KeyCode = Keys.Escape Then
            dondeBuscaCliente = "Varios"
            buscaFormularioVarios.Show()
        End If

        If e.KeyCode = Keys.Enter Then
            If TextBox8.Text <> "" Then
                ' Clearing comes before loading because cargoVarios only appends grid rows and
                ' fills fields. CargarCtaCteCliente runs after it because it reads the customer
                ' code that cargoVarios puts in TextBox10.
                BorrarRenglones()
                BlanquearArt()
                BlanquearCli()
                cargoVarios()
                CargarCtaCteCliente()
                TextBox8.SelectAll()

            Else

                'SACAR ULTIMO N° PARA GUARDAR
                Dim IDcod As String = ""
                ' Same steps as SacarNumeroID, with focus moved to TextBox2 afterwards.
                Dim buscaUltimoID As String = "SELECT MAX(ID)FROM varios"
                conexvar.Open()
                Dim cmdlast As New OleDbCommand(buscaUltimoID, conexvar)
                Dim drlast As OleDbDataReader = cmdlast.ExecuteReader()
                If drlast.Read Then
                    ' The text from MAX(ID) plus 1 is a numeric addition in Visual Basic. For
                    ' example, "41" + 1 gives 42, which is stored as "42" and then padded to
                    ' "00000042".
                    IDcod = drlast.Item(0).ToString() + 1
                End If
                drlast.Close()
                conexvar.Close()
                TextBox8.Text = IDcod.PadLeft(8, "0")
                TextBox2.Select()

            End If


        End If

    End Sub

    ''' <summary>
    ''' Puts the highest ID in varios plus one into TextBox8, padded to eight characters, without
    ''' moving focus. For example, a maximum of 41 gives "00000042".
    ''' </summary>
    Function SacarNumeroID()
        Dim IDcod As String = ""
        Dim buscaUltimoID As String = "SELECT MAX(ID)FROM varios"
        conexvar.Open()
        Dim cmdlast As New OleDbCommand(buscaUltimoID, conexvar)
        Dim drlast As OleDbDataReader = cmdlast.ExecuteReader()
        If drlast.Read Then
            IDcod = drlast.Item(0).ToString() + 1
        End If
        drlast.Close()
        conexvar.Close()
        TextBox8.Text = IDcod.PadLeft(8, "0")
    End Function


    ''' <summary>
    ''' After a confirmation, saves the current voucher as a quote, stores its number in the
    ''' consultas table, opens formPresupuesto as a child of Principal and closes this form. The
    ''' esperePlis form stays visible for all of these steps.
    ''' </summary>
    Private Sub btnPresupuesto_Click(sender As Object, e As EventArgs) Handles btnPresupuesto.Click

        ' DefaultButton2 makes No the default, so pressing Enter on the box does not create the
        ' quote.
        If MsgBox("Generar el Presupuesto a Nombre de: " + TextBox11.Text + " por un Importe de $ " + Label7.Text, MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Presupuesto") = MsgBoxResult.Yes Then
            esperePlis.Show()
            ' The number must be set before either save, because both key on TextBox8.
            If TextBox8.Text = "" Then
                SacarNumeroID()
            End If
            'SI ESTA VACIO EL NRO DE PRESUPUESTO LE OTORGO UNO, SI YA TIENE UN NUMERO LO GUARDO EN LA TABLA
            GuardarPresupuesto()
            ' The number is written before formPresupuesto is shown.
            GuardarNumeroPresupuesto()

            formPresupuesto.MdiParent = Principal
            formPresupuesto.Show()
            ' The handler keeps running after Close, so the wait form is still closed on the next
            ' line.
            Me.Close()
            esperePlis.Close()
        End If

    End Sub

    ''' <summary>
    ''' Opens formPresupuesto for the number in TextBox8 without confirming and without saving the
    ''' voucher. Only the number is stored first.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        esperePlis.Show()
        GuardarNumeroPresupuesto()
        formPresupuesto.MdiParent = Principal
        formPresupuesto.Show()
        Me.Close()
        esperePlis.Close()

    End Sub

    ''' <summary>
    ''' Writes TextBox8 into the nro1 column of consultas. If the update throws, a message is shown.
    ''' </summary>
    Function GuardarNumeroPresupuesto()

        Try
            conexvar.Open()
            Dim consSqlactnro1 As String
            ' There is no WHERE clause, so every row of consultas gets the same nro1.
            consSqlactnro1 = "UPDATE consultas set nro1=@nro1"
            Dim myCmd As New OleDbCommand(consSqlactnro1, conexvar)
            myCmd.Parameters.AddWithValue("@nro1", TextBox8.Text)
            Dim valor As Integer = myCmd.ExecuteScalar ' Ejecuta la consulta y devuelve la columna cero de la primera fila del resultado (un objeto)
            conexvar.Close()
        Catch ex As Exception
            MsgBox("NO SE PUDO GUARDAR EL NUMERO DE PRESUPUESTO")
        End Try

    End Function


    ''' <summary>
    ''' Marks the varios row with the number in TextBox8 as "pagado" and records the date from
    ''' TextBox1 and the current time.
    ''' </summary>
    Function GuardarPagado()

        Try
            conexvar.Open()
            Dim consSqlact As String
            consSqlact = "UPDATE varios set estado=@estado,fechap=@fechap,horap=@horap WHERE nro_let=@nro_let"
            Dim myCmd As New OleDbCommand(consSqlact, conexvar)
            myCmd.Parameters.AddWithValue("@estado", "pagado")
            myCmd.Parameters.AddWithValue("@fechap", TextBox1.Text)
            ' HH gives a 24-hour clock, for example 15:07:09.
            myCmd.Parameters.AddWithValue("@horap", DateTime.Now.ToString("HH:mm:ss"))
            ' The number is used as typed, without PadLeft, so it matches only when TextBox8
            ' already holds the stored eight-character form, as it does after cargoVarios or
            ' SacarNumeroID.
            myCmd.Parameters.AddWithValue("@nro_let", TextBox8.Text)

            Dim valor As Integer = myCmd.ExecuteScalar ' Ejecuta la consulta y devuelve la columna cero de la primera fila del resultado (un objeto)
            conexvar.Close()
        Catch ex As Exception
            MsgBox("NO SE PUDO GUARDAR EL PAGO DE LA CUENTA CORRIENTE")
        End Try


    End Function

    ''' <summary>
    ''' Stores the text of TextBox17 as the saldo of the client whose code is in TextBox10.
    ''' TextBox17 is the box that CargarCtaCteCliente fills, so any edit made to it is what gets
    ''' saved.
    ''' </summary>
    Function GuardarCtaCteCliente()
        Try
            conexcli.Open()

            'ACTUALIZO EL CLIENTE CON LA CUENTA CORRIENTE CARGADA 
            Dim consulta As String = ""
            consulta = "UPDATE clientes SET cod_client = @cod_client ,saldo = @saldo WHERE cod_client = @cod_client"
            Dim cmd As OleDbCommand
            cmd = New OleDbCommand(consulta, conexcli)
            cmd.Parameters.AddWithValue("@cod_client", TextBox10.Text)

            cmd.Parameters.AddWithValue("@saldo", TextBox17.Text)
            cmd.ExecuteNonQuery()
            conexcli.Close()
        Catch ex As Exception
            MsgBox("NO SE PUDO GUARDAR LA CUENTA CORRIENTE EN EL CLIENTE")
        End Try

    End Function

    ''' <summary>
    ''' The screen opens empty, dated today, with the number box focused for a voucher number.
    ''' </summary>
    Private Sub FormularioVarios_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Centers the form horizontally over Principal, 20 pixels from the top. For example, a
        ' Principal 1200 wide and a form 800 wide give x = 200.
        Me.Location = New Point((Principal.Width - Me.Width) / 2, 20)
        TextBox1.Text = Date.Now.ToString("dd/MM/yyyy")
        DataGridView2.Font = New Font("Microsoft Sans Serif", 10)
        ' Cells 0 to 4 are the five columns of an item slot, as cargoVarios and ActualizarCtaCte use them.
        DataGridView2.Columns.Add("Articulo", "Articulo")
        ' The columns are created here in code, so the grid has exactly these five. Any later
        ' change to their order has to be matched in cargoVarios and ActualizarCtaCte.
        DataGridView2.Columns.Add("Descripcion", "Descripcion")
        DataGridView2.Columns.Add("Cantidad", "Cantidad")
        DataGridView2.Columns.Add("Unitario", "Unitario")
        DataGridView2.Columns.Add("Total", "Total")
        ' The widths add up to 733 pixels.
        DataGridView2.Columns(0).Width = 83
        DataGridView2.Columns(1).Width = 290
        DataGridView2.Columns(2).Width = 120
        DataGridView2.Columns(3).Width = 120
        DataGridView2.Columns(4).Width = 120
        TextBox8.Select()
    End Sub

    Private Sub btnCtaCte_Click(sender As Object, e As EventArgs) Handles btnCtaCte.Click
        ' ActualizarCtaCte reads rows 0 to 9, so blank rows fill the grid up to ten first.
        While DataGridView2.Rows.Count < 10
            ' Rows already present are kept. For example, a voucher loaded with three items gets
            ' seven blank rows here.
            DataGridView2.Rows.Add()
        End While
        ActualizarCtaCte()
    End Sub

    Private Sub btnPagar_Click(sender As Object, e As EventArgs) Handles btnPagar.Click
        ' Uses whatever number and date are on screen, with no confirmation.
        GuardarPagado()
    End Sub

    Private Sub btnCtaCteSIN_Click(sender As Object, e As EventArgs) Handles btnCtaCteSIN.Click
        GuardarCtaCteCliente()
    End Sub

    ''' <summary>
    ''' These helpers return Nothing as Object because they are Functions with no declared type.
    ''' Callers ignore the result.
    ''' </summary>
    Function BorrarRenglones()
        DataGridView2.Rows.Clear()
        Return Nothing
    End Function

    Function BlanquearArt()
        TextBox2.Text = ""
        TextBox3.Text = ""
        TextBox4.Text = ""
        TextBox5.Text = ""
        TextBox6.Text = ""
        TextBox7.Text = ""
        ' Label7 is the total, so it is cleared together with the item boxes before a voucher
        ' loads.
        Label7.Text = ""
        Return Nothing
    End Function

    ''' <summary>
    ''' TextBox17, TextBox9 and TextBox16 are not cleared here; loading a voucher overwrites them
    ''' instead.
    ''' </summary>
    Function BlanquearCli()
        TextBox10.Text = ""
        TextBox11.Text = ""
        TextBox12.Text = ""
        TextBox13.Text = ""
        TextBox14.Text = ""
        TextBox15.Text = ""
        ComboBox1.Text = ""
        Return Nothing
    End Function

    ''' <summary>
    ''' Shows in TextBox17 the balance stored for the customer of the voucher, the one GuardarCtaCteCliente
    ''' writes; a customer not found leaves it empty.
    ''' </summary>
    Function CargarCtaCteCliente()
        conexcli.Open()
        ' The ? placeholder is bound by position, so the parameter name passed below is only a
        ' label.
        Dim cmd As New OleDbCommand("SELECT saldo FROM clientes WHERE cod_client = ?", conexcli)
        cmd.Parameters.AddWithValue("@cod_client", TextBox10.Text)
        ' Convert.ToString turns both Nothing (no row) and DBNull (no balance) into an empty
        ' string.
        TextBox17.Text = Convert.ToString(cmd.ExecuteScalar())
        conexcli.Close()
        Return Nothing
    End Function

    ''' <summary>
    ''' Saves the voucher in TextBox8 as a quote: its customer, its date and the type "Presup".
    ''' The items are the stored ones, since the grid only shows them.
    ''' </summary>
    Function GuardarPresupuesto()
        Try
            conexvar.Open()
            ' Ten ? placeholders are bound by position to the ten values added below, in the same
            ' order. Item columns, the total and the state are not part of this update.
            Dim consulta As String = "UPDATE varios set codcli=?,razonsoc=?,cuit=?,tipoiva=?,domicilio=?,ciudad=?,provincia=?,fecha=?,tipocomp=? WHERE nro_let=?"
            Dim myCmd As New OleDbCommand(consulta, conexvar)
            myCmd.Parameters.AddWithValue("@codcli", TextBox10.Text)
            myCmd.Parameters.AddWithValue("@razonsoc", TextBox11.Text)
            myCmd.Parameters.AddWithValue("@cuit", TextBox12.Text)
            myCmd.Parameters.AddWithValue("@tipoiva", ComboBox1.Text)
            myCmd.Parameters.AddWithValue("@domicilio", TextBox13.Text)
            myCmd.Parameters.AddWithValue("@ciudad", TextBox14.Text)
            myCmd.Parameters.AddWithValue("@provincia", TextBox15.Text)
            myCmd.Parameters.AddWithValue("@fecha", TextBox1.Text)
            myCmd.Parameters.AddWithValue("@tipocomp", "Presup")
            ' Padding gives the stored form, for example "42" becomes "00000042". On failure the
            ' connection is closed before the message is shown.
            myCmd.Parameters.AddWithValue("@nro_let", TextBox8.Text.PadLeft(8, "0"))
            myCmd.ExecuteNonQuery()
            conexvar.Close()
        Catch ex As Exception
            conexvar.Close()
            MsgBox("NO SE PUDO GUARDAR EL PRESUPUESTO", MsgBoxStyle.Critical, "ERROR")
        End Try
        Return Nothing
    End Function

End Class
