Imports System.Data.SqlClient

''' <summary>
''' Records goods returned to the supplier, or change (vuelto) given back, on the purchase orders
''' of a request: the returned goods leave the warehouse (a negative purchase entry in
''' Inventario) and the OC amount and its pending provision go down by the value returned.
''' </summary>
Public Class FrmDevolucion
    Dim cls As New clsBd

    Private Sub FrmDevolucion_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Searches at load only when the caller has already filled TxtPedido.
        If TxtPedido.Text <> "" Then buscar()
    End Sub

    Private Sub buscar()
        Dim da As New SqlDataAdapter("Select oc_id, Proveedor, Factura, Tipomoneda, Monto, Estado From V_Compras Where NroPedido=@ped Order by oc_id", cadenasql)
        ' Val turns a blank or non-numeric request number into 0.
        da.SelectCommand.Parameters.AddWithValue("@ped", Val(TxtPedido.Text))
        Dim dt As New DataTable
        da.Fill(dt)
        DgvCompras.DataSource = dt
        ' With no orders the grid has no current row, so ocSeleccionada gives 0 and verItems
        ' empties the item list.
        If dt.Rows.Count = 0 Then
            verItems()
            MsgBox("El pedido no tiene ordenes de compra", MsgBoxStyle.Information)
        End If
    End Sub

    Private Function ocSeleccionada() As Long
        If DgvCompras.CurrentRow Is Nothing Then Return 0
        ' 0 means no order is selected, and BtnGuardar_Click refuses to save in that case.
        Return Val("" & DgvCompras.CurrentRow.Cells("oc_id").Value)
    End Function

    Private Sub verItems()
        ' Lists the type 1 entries booked against the selected OC; returns saved here are also
        ' type 1 on that OC, with negative quantities, so they appear too.
        Dim da As New SqlDataAdapter("Select inv_id, art_id, Articulo, Cantidad, Precio, Importe, Almacen, Fecha From V_Inventario Where inv_doc_id=@oc And inv_tipoInv_id=1 Order by inv_id", cadenasql)
        da.SelectCommand.Parameters.AddWithValue("@oc", ocSeleccionada())
        Dim dt As New DataTable
        da.Fill(dt)
        DgvItems.DataSource = dt
    End Sub

    Private Sub BtnBuscar_Click(sender As Object, e As EventArgs) Handles BtnBuscar.Click
        buscar()
    End Sub

    Private Sub TxtPedido_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtPedido.KeyDown
        If e.KeyCode = Keys.Enter Then buscar()
    End Sub

    Private Sub DgvCompras_SelectionChanged(sender As Object, e As EventArgs) Handles DgvCompras.SelectionChanged
        verItems()
    End Sub

    Private Sub OptDevolucion_CheckedChanged(sender As Object, e As EventArgs) Handles OptDevolucion.CheckedChanged
        ' Devolucion means a typed quantity and a computed, read-only amount; Vuelto means an
        ' amount typed by hand. Both fields are cleared on each switch.
        TxtCantidad.Enabled = OptDevolucion.Checked
        TxtMonto.ReadOnly = OptDevolucion.Checked
        TxtCantidad.Text = ""
        TxtMonto.Text = ""
    End Sub

    ''' <summary>
    ''' Runs on both quantity edits and item changes, so the amount follows either one, e.g.
    ''' quantity 4 at price 12.5 shows 50.
    ''' </summary>
    Private Sub calcularMonto() Handles TxtCantidad.TextChanged, DgvItems.SelectionChanged
        If OptDevolucion.Checked = False Then Exit Sub
        If DgvItems.CurrentRow Is Nothing Then
            TxtMonto.Text = ""
        Else
            TxtMonto.Text = Math.Round(Val(TxtCantidad.Text) * CDbl(DgvItems.CurrentRow.Cells("Precio").Value), 2)
        End If
    End Sub

    Private Sub BtnGuardar_Click(sender As Object, e As EventArgs) Handles BtnGuardar.Click
        Dim oc As Long = ocSeleccionada()
        Dim monto As Double
        If oc = 0 Then
            MsgBox("Seleccione la orden de compra", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Using cn As New SqlConnection(cadenasql)
            cn.Open()
            Dim cmd As New SqlCommand("", cn)
            If OptDevolucion.Checked Then
                Dim cant As Double = Val(TxtCantidad.Text)
                ' The right side uses only cant, so although Or evaluates both sides, nothing here
                ' reads a missing row.
                If DgvItems.CurrentRow Is Nothing Or cant <= 0 Then
                    MsgBox("Seleccione el articulo e ingrese la cantidad devuelta", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                ' The received line, read by position (inv_id, warehouse, document, date, type,
                ' article, quantity, price, document type, cost centre).
                Dim da As New SqlDataAdapter("Select * From Inventario Where inv_id=@id", cn)
                da.SelectCommand.Parameters.AddWithValue("@id", DgvItems.CurrentRow.Cells("inv_id").Value)
                Dim dt As New DataTable
                da.Fill(dt)
                ' If the line no longer exists, the save ends without a message.
                If dt.Rows.Count = 0 Then Exit Sub
                Dim fila As DataRow = dt.Rows(0)
                ' The limit is the quantity of this single line, e.g. 10 received allows a return
                ' of up to 10.
                If cant > CDbl(fila(6)) Then
                    MsgBox("La cantidad devuelta no puede ser mayor a la recibida", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                ' Values the return at the stored price of the line, e.g. 3 at 12.5 gives 37.5.
                monto = Math.Round(cant * CDbl(fila(7)), 2)
                If MsgBox("Confirma la devolucion de " & cant & " " & DgvItems.CurrentRow.Cells("Articulo").Value & " por " & Format(monto, "#,##0.00") & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Devolucion") = MsgBoxResult.No Then
                    Exit Sub
                End If

                ' Keeps the warehouse, article, price and cost centre of the original line, with 1
                ' in the document-type position.
                cmd.CommandText = "Insert Into Inventario Values (@id, @alm, @doc, @fecha, 1, @art, @cant, @precio, 1, @cc)"
                cmd.Parameters.AddWithValue("@id", cls.generarCodigo("Select isnull(max(inv_id),0) from Inventario"))
                cmd.Parameters.AddWithValue("@alm", fila(1))
                cmd.Parameters.AddWithValue("@doc", oc)
                ' The return is dated today, not on the original receipt date.
                cmd.Parameters.AddWithValue("@fecha", Now.Date)
                cmd.Parameters.AddWithValue("@art", fila(5))
                cmd.Parameters.AddWithValue("@cant", -cant)
                cmd.Parameters.AddWithValue("@precio", fila(7))
                cmd.Parameters.AddWithValue("@cc", fila(9))
                cmd.ExecuteNonQuery()

                ' The lookup reuses the @art and @alm parameters already attached for the insert.
                cmd.CommandText = "Select ArtAlm_id from ArticuloAlmacen where ArtAlm_Art_id=@art and ArtAlm_Alm_id=@alm"
                Dim artalm As Object = cmd.ExecuteScalar()
                ' If the article has no stock row in that warehouse, the stock is left unchanged.
                If artalm IsNot Nothing Then
                    ' The parameters are cleared because @cant is already on the command from the
                    ' insert.
                    cmd.Parameters.Clear()
                    cmd.CommandText = "spArtAlm_update @artalm, @cant"
                    cmd.Parameters.AddWithValue("@artalm", artalm)
                    cmd.Parameters.AddWithValue("@cant", -cant)
                    cmd.ExecuteNonQuery()
                End If
            Else
                ' In Vuelto mode the amount is typed directly and no inventory row is written.
                monto = Val(TxtMonto.Text)
                If monto <= 0 Then
                    MsgBox("Ingrese el monto del vuelto", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                ' CurrentRow exists here because ocSeleccionada returned a non-zero id.
                If monto > CDbl(DgvCompras.CurrentRow.Cells("Monto").Value) Then
                    MsgBox("El vuelto no puede ser mayor al monto de la OC", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                If MsgBox("Confirma el vuelto de " & Format(monto, "#,##0.00") & " en la OC " & oc & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Vuelto") = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If

            ' Both modes end here: the OC total drops by monto, and so does its newest PENDIENTE
            ' provision; with none pending the subquery yields null and no provision changes.
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@monto", monto)
            cmd.Parameters.AddWithValue("@oc", oc)
            cmd.CommandText = "Update Compras Set oc_monto=oc_monto-@monto Where oc_id=@oc"
            cmd.ExecuteNonQuery()
            cmd.CommandText = "Update ProvisionPagos Set prov_monto=prov_monto-@monto Where prov_id=(Select max(prov_id) From ProvisionPagos Where prov_origen_id=@oc And prov_estpago='PENDIENTE')"
            cmd.ExecuteNonQuery()
        End Using

        MsgBox("Registro guardado", MsgBoxStyle.Information)
        TxtCantidad.Text = ""
        TxtMonto.Text = ""
        ' The grid position is remembered because buscar rebinds the grid; the same row is
        ' reselected if it still exists, which also reloads its items.
        Dim pos As Integer = If(DgvCompras.CurrentRow Is Nothing, 0, DgvCompras.CurrentRow.Index)
        buscar()
        If pos < DgvCompras.Rows.Count Then DgvCompras.CurrentCell = DgvCompras.Rows(pos).Cells(0)
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Close()
    End Sub
End Class
