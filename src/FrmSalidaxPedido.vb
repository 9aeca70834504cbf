Imports System.Data.SqlClient

''' <summary>
''' Lists the authorized part requests of the OT in LblOT that are still pending and issues them
''' onto the slip open in FrmGuiaDespacho (lblid, from its warehouse), as "Despacho Interno" does.
''' </summary>
Public Class FrmSalidaxPedido
    Dim cls As New clsBd
    ''' <summary>
    ''' loc_id of the warehouse named in FrmGuiaDespacho.almacen, set in Load. It is 0 when that
    ''' name matches no Almacen row, which blocks BtnEntregar.
    ''' </summary>
    Dim alm_id As Long

    Private Sub FrmSalidaxPedido_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LblAlmacen.Text = "" & FrmGuiaDespacho.almacen
        Using cn As New SqlConnection(cadenasql)
            Dim cmd As New SqlCommand("Select loc_id From Locales Where loc_tipoArea like 'Almacen%' And loc_nombre=@alm", cn)
            cmd.Parameters.AddWithValue("@alm", LblAlmacen.Text)
            cn.Open()
            alm_id = Val("" & cmd.ExecuteScalar())
        End Using
        verPedidos()
    End Sub

    Private Sub verPedidos()
        Dim da As New SqlDataAdapter("Select sol_id, art_id, Codigo, Repuesto, AreaTaller, area_id, CantSol, CantEntrega, PendxEntregar, EstadoSol, EstadoCompra From V_OTSolRptos " &
            "Where OT=@ot And FamiliaArt<>'Servicios' And (EstadoSol like 'Autorizado%' Or EstadoSol='ENTREGADO_PARCIAL') And PendxEntregar>0 Order by Repuesto", cadenasql)
        da.SelectCommand.Parameters.AddWithValue("@ot", Val(LblOT.Text))
        Dim dt As New DataTable
        da.Fill(dt)
        DgvPedidos.DataSource = dt
        ' An empty grid may raise no SelectionChanged, so the stock, price and quantity boxes are
        ' cleared here directly.
        If dt.Rows.Count = 0 Then mostrarSaldo()
    End Sub

    ''' <summary>
    ''' Shows the stock and price of the selected article in this warehouse from V_SaldosArticulo,
    ''' and proposes the whole pending quantity for delivery.
    ''' </summary>
    Private Sub mostrarSaldo() Handles DgvPedidos.SelectionChanged
        LblStock.Text = ""
        LblPrecio.Text = ""
        TxtCantidad.Text = ""
        If DgvPedidos.CurrentRow Is Nothing Then Exit Sub
        Dim da As New SqlDataAdapter("Select Stock, Precio From V_SaldosArticulo Where Almacen=@alm And art_id=@art", cadenasql)
        da.SelectCommand.Parameters.AddWithValue("@alm", LblAlmacen.Text)
        da.SelectCommand.Parameters.AddWithValue("@art", DgvPedidos.CurrentRow.Cells("art_id").Value)
        Dim dt As New DataTable
        da.Fill(dt)
        If dt.Rows.Count > 0 Then
            LblStock.Text = dt.Rows(0)("Stock")
            LblPrecio.Text = dt.Rows(0)("Precio")
        Else
            ' No saldo row means no stock here; the 0 price is later replaced by the last purchase
            ' price.
            LblStock.Text = "0"
            LblPrecio.Text = "0"
        End If
        TxtCantidad.Text = DgvPedidos.CurrentRow.Cells("PendxEntregar").Value
    End Sub

    Private Sub BtnEntregar_Click(sender As Object, e As EventArgs) Handles BtnEntregar.Click
        Dim slip As Long = Val(FrmGuiaDespacho.lblid.Text)
        ' The slip must already be saved in FrmGuiaDespacho, since its id is written into both
        ' Inventario and the request.
        If slip = 0 Or alm_id = 0 Then
            MsgBox("Guarde primero la guia de salida con su almacen", MsgBoxStyle.Critical, "E R R O R")
            Exit Sub
        End If
        If DgvPedidos.CurrentRow Is Nothing Then
            MsgBox("Seleccione un repuesto de la lista", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim fila As DataGridViewRow = DgvPedidos.CurrentRow
        Dim cant As Double = Val(TxtCantidad.Text)
        Dim pendiente As Double = CDbl(fila.Cells("PendxEntregar").Value)
        ' With 5 pending, 0 or 6 are rejected and 1 to 5 are accepted.
        If cant <= 0 Or cant > pendiente Then
            MsgBox("La cantidad debe ser mayor a cero y no mayor al saldo pendiente por entregar", MsgBoxStyle.Critical, "E R R O R")
            Exit Sub
        End If
        ' Compared against the stock shown for the row, which was read when the row was selected.
        If cant > Val(LblStock.Text) Then
            MsgBox("No hay stock suficiente en el almacen", MsgBoxStyle.Critical, "E R R O R")
            Exit Sub
        End If

        Using cn As New SqlConnection(cadenasql)
            cn.Open()
            Dim cmd As New SqlCommand("Select bus_id From T_BUSES Where bus_nro=@unidad", cn)
            cmd.Parameters.AddWithValue("@unidad", LblUnidad.Text)
            ' The issue is charged to the bus of LblUnidad. Leaving the Using block by Exit Sub
            ' still closes the connection.
            Dim bus As Long = Val("" & cmd.ExecuteScalar())
            If bus = 0 Then
                MsgBox("Unidad no Tiene centro de Costo Asignar", MsgBoxStyle.Information, "Falta Centro de Costo")
                Exit Sub
            End If

            Dim precio As Double = Val(LblPrecio.Text)
            ' With no price in the warehouse saldo, the price of the article's most recent
            ' Inventario entry is used; if both are 0 the issue stops.
            If precio = 0 Then
                cmd.Parameters.Clear()
                cmd.CommandText = "Select top 1 inv_precio From Inventario Where inv_art_id=@art Order by inv_fecha desc"
                cmd.Parameters.AddWithValue("@art", fila.Cells("art_id").Value)
                precio = Val("" & cmd.ExecuteScalar())
            End If
            If precio = 0 Then
                MsgBox("El Precio de compra esta en Cero, Ingrese la compra primero", MsgBoxStyle.Critical, "E R R O R")
                Exit Sub
            End If

            cmd.Parameters.Clear()
            ' Records the stock movement for the slip at today's date, with the area of the
            ' request and the bus found above.
            cmd.CommandText = "spInventario_Insert @alm, @slip, @fecha, 2, @art, @cant, @precio, @area, @bus"
            cmd.Parameters.AddWithValue("@alm", alm_id)
            cmd.Parameters.AddWithValue("@slip", slip)
            cmd.Parameters.AddWithValue("@fecha", Format(Now.Date, "yyyyMMdd"))
            cmd.Parameters.AddWithValue("@art", fila.Cells("art_id").Value)
            cmd.Parameters.AddWithValue("@cant", cant)
            cmd.Parameters.AddWithValue("@precio", precio)
            cmd.Parameters.AddWithValue("@area", fila.Cells("area_id").Value)
            cmd.Parameters.AddWithValue("@bus", bus)
            cmd.ExecuteNonQuery()

            ' As in "Despacho Interno": fully delivered requests are closed as attended from stock;
            ' a partial delivery leaves the rest pending.
            cmd.Parameters.Clear()
            cmd.CommandText = "Update OTSOLRPTOS Set sol_docEntrega_id=@slip, sol_cantidad_entregada=sol_cantidad_entregada+@cant, " &
                "sol_estado=@estado, sol_estadoCompra=@estcompra, sol_fecha_entrega=@fecha Where sol_id=@sol"
            cmd.Parameters.AddWithValue("@slip", slip)
            cmd.Parameters.AddWithValue("@cant", cant)
            ' The check above keeps cant from exceeding pendiente, so this is true only for an
            ' exact match: 5 of 5 closes the request, while 3 of 5 marks it partial and leaves the
            ' other 2 pending.
            If cant >= pendiente Then
                cmd.Parameters.AddWithValue("@estado", "ENTREGADO")
                cmd.Parameters.AddWithValue("@estcompra", "Atendido d/Stock")
            Else
                cmd.Parameters.AddWithValue("@estado", "ENTREGADO_PARCIAL")
                cmd.Parameters.AddWithValue("@estcompra", "PREPEDIDO")
            End If
            cmd.Parameters.AddWithValue("@fecha", Format(Now.Date, "yyyyMMdd"))
            cmd.Parameters.AddWithValue("@sol", fila.Cells("sol_id").Value)
            cmd.ExecuteNonQuery()
        End Using

        ' The open slip and this list are both reloaded so the delivered quantity shows in each.
        FrmGuiaDespacho.verDatos()
        verPedidos()
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Close()
    End Sub
End Class
