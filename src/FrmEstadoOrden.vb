Imports System.Data.SqlClient

''' <summary>
''' Read-only view of where each workshop request stands, with its purchase orders and lines.
''' </summary>
Public Class FrmEstadoOrden

    Private Sub FrmEstadoOrden_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The default window is the last 30 days as whole dates; for example, opening on the 10th
        ' shows requests from 30 days earlier through the whole of the 10th.
        DtpDesde.Value = Now.Date.AddDays(-30)
        DtpHasta.Value = Now.Date
        CboEstado.SelectedIndex = 0
        verPedidos()
    End Sub

    Private Sub verPedidos()
        Dim cad As String = "Select ped_id, fechasol, Estado, Unidad, Placa, NomTaller, CCostos, EmpSol, TPedido, Monto, Observacion From V_Pedidos "
        ' A positive request number takes precedence: the date range and the state filter are
        ' ignored and only that request is fetched.
        If Val(TxtPedido.Text) > 0 Then
            cad &= "Where ped_id=@ped"
        Else
            ' The upper bound is exclusive and set to the day after Hasta, so requests stamped at
            ' any time on the Hasta day are still included.
            cad &= "Where fechasol>=@desde And fechasol<@hasta"
            If CboEstado.Text <> "Todos" Then cad &= " And Estado=@estado"
        End If
        cad &= " Order by ped_id desc"
        Dim da As New SqlDataAdapter(cad, cadenasql)
        ' All four parameters are added whatever branch built the text, so the query may name any
        ' subset of them.
        da.SelectCommand.Parameters.AddWithValue("@ped", Val(TxtPedido.Text))
        da.SelectCommand.Parameters.AddWithValue("@desde", DtpDesde.Value.Date)
        da.SelectCommand.Parameters.AddWithValue("@hasta", DtpHasta.Value.Date.AddDays(1))
        da.SelectCommand.Parameters.AddWithValue("@estado", CboEstado.Text)
        Dim dt As New DataTable
        da.Fill(dt)
        DgvPedidos.DataSource = dt
        ' With rows, binding the grid raises SelectionChanged, which loads the detail; with no
        ' rows it is called here so the two lower grids are emptied with ped 0.
        If dt.Rows.Count = 0 Then verDetalle()
    End Sub

    Private Sub verDetalle() Handles DgvPedidos.SelectionChanged
        Dim ped As Long = 0
        ' With no current row, or a null cell, ped stays 0, and both queries return nothing.
        If DgvPedidos.CurrentRow IsNot Nothing Then ped = Val("" & DgvPedidos.CurrentRow.Cells("ped_id").Value)

        Dim da As New SqlDataAdapter("Select oc_id, Estado, Proveedor, Tipomoneda, Monto, FechaAutoriza, Factura, Guia From V_Compras Where NroPedido=@ped Order by oc_id", cadenasql)
        da.SelectCommand.Parameters.AddWithValue("@ped", ped)
        Dim dt As New DataTable
        da.Fill(dt)
        DgvCompras.DataSource = dt

        da = New SqlDataAdapter("Select Articulo, cantsol, cantcomp, Precio, Importe, estadodetalle, NroOC, DetItem From V_DTPEdidos Where ped_id=@ped Order by dtp_id", cadenasql)
        da.SelectCommand.Parameters.AddWithValue("@ped", ped)
        Dim dt2 As New DataTable
        da.Fill(dt2)
        DgvDetalle.DataSource = dt2
    End Sub

    Private Sub BtnVer_Click(sender As Object, e As EventArgs) Handles BtnVer.Click
        verPedidos()
    End Sub

    Private Sub TxtPedido_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtPedido.KeyDown
        ' Enter in the number box runs the same search as BtnVer.
        If e.KeyCode = Keys.Enter Then verPedidos()
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Close()
    End Sub
End Class
