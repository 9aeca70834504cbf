Imports System.Data.SqlClient

''' <summary>
''' Article search-and-pick dialog. xfrom names the caller: "PEDIDOS" writes the pick into
''' FrmRegPedidos, "DESPACHO" into FrmGuiaDespacho (stock of its warehouse).
''' </summary>
Public Class FrmBuscaArticulos
    ''' <summary>
    ''' Set by the caller before the form is shown; any value other than "DESPACHO" takes the
    ''' FrmRegPedidos path.
    ''' </summary>
    Public xfrom As String

    Private Sub FrmBuscaArticulos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        buscar()
    End Sub

    Private Sub buscar()
        Dim da As SqlDataAdapter
        ' Dispatch mode lists only the balances of FrmGuiaDespacho's warehouse, with stock and
        ' price.
        If xfrom = "DESPACHO" Then
            da = New SqlDataAdapter("Select art_id, Articulo, Stock, Precio From V_SaldosArticulo Where Almacen=@almacen And Articulo like @dato Order by Articulo", cadenasql)
            ' A Nothing warehouse is passed as an empty string rather than as a null parameter.
            da.SelectCommand.Parameters.AddWithValue("@almacen", If(FrmGuiaDespacho.almacen, ""))
        Else
            ' The other mode lists at most 100 active articles, with their code and purchase
            ' price.
            da = New SqlDataAdapter("Select top 100 art_id, Codigo, Articulo, PrecioCompra, Stock From V_Articulos Where Estado='Activo' And Articulo like @dato Order by Articulo", cadenasql)
        End If
        ' The text matches anywhere in the name, and an empty box matches every article.
        da.SelectCommand.Parameters.AddWithValue("@dato", "%" & TxtBuscar.Text & "%")
        Dim dt As New DataTable
        da.Fill(dt)
        DataGridView1.DataSource = dt
    End Sub

    Private Sub elegir()
        If DataGridView1.CurrentRow Is Nothing Then
            MsgBox("Seleccione un articulo de la lista", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim fila As DataGridViewRow = DataGridView1.CurrentRow
        If xfrom = "DESPACHO" Then
            ' Each branch reads only the columns its own query returns: Precio exists only in
            ' dispatch mode and PrecioCompra only in the other.
            FrmGuiaDespacho.Txtart_id.Text = fila.Cells("art_id").Value
            FrmGuiaDespacho.txtArticulo.Text = fila.Cells("Articulo").Value
            FrmGuiaDespacho.txtstock.Text = fila.Cells("Stock").Value
            FrmGuiaDespacho.txtcosto.Text = fila.Cells("Precio").Value
            FrmGuiaDespacho.TxtCantidad.Focus()
        Else
            FrmRegPedidos.TxtCodigo.Text = CLng(fila.Cells("art_id").Value)
            FrmRegPedidos.TxtArticulos.Text = fila.Cells("Articulo").Value
            FrmRegPedidos.TxtPrecio.Text = CDbl(fila.Cells("PrecioCompra").Value)
            FrmRegPedidos.TxtCantidad.Focus()
        End If
        Close()
    End Sub

    ''' <summary>
    ''' Re-queries on every keystroke, so the list follows the text as it is typed.
    ''' </summary>
    Private Sub TxtBuscar_TextChanged(sender As Object, e As EventArgs) Handles TxtBuscar.TextChanged
        buscar()
    End Sub

    Private Sub TxtBuscar_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtBuscar.KeyDown
        ' The down arrow moves focus to the grid, so a row can be picked with the keyboard alone.
        If e.KeyCode = Keys.Down Then DataGridView1.Focus()
    End Sub

    Private Sub DataGridView1_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView1.DoubleClick
        ' Picked after the grid has finished handling the double-click, since picking closes the form.
        BeginInvoke(New MethodInvoker(AddressOf elegir))
    End Sub

    Private Sub DataGridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGridView1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Marking the key handled keeps the grid from also processing Enter before the current
            ' row is picked.
            e.Handled = True
            elegir()
        End If
    End Sub

    Private Sub BtnAceptar_Click(sender As Object, e As EventArgs) Handles BtnAceptar.Click
        elegir()
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Close()
    End Sub
End Class
