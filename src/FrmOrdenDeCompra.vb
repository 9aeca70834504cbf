' Lists purchase orders from the V_Compras view in DataGridView1 and hands a selected order to
' other forms. On load and from the consult button, the grid shows OC-NUEVA orders, newest first.
' Another button shows OC-AUTORIZADO orders, and a third runs spVerOCRecibidas over the chosen
' dates. Editing and invoicing read values from the selected row by column position, so they
' depend on the column order of the SELECT lists.
Imports System.Data.SqlClient

Public Class FrmOrdenDeCompra
	Private Sub btnNuevaOC_Click(sender As Object, e As EventArgs) Handles btnNuevaOC.Click
		FrmGenerarOC.ShowDialog()
		' Once the modal dialog closes, disposing the default instance makes the next use of
		' FrmGenerarOC create a fresh form.
		FrmGenerarOC.Dispose()
	End Sub

	''' <summary>
	''' Every handler shares one clsBd and reuses cad for its query text.
	''' </summary>
	Dim cls As New clsBd
	Dim cad As String
	Private Sub btnConsultar_Click(sender As Object, e As EventArgs) Handles btnConsultar.Click

		cad = "select oc_id,Fechasol,Proveedor,CCostos,AreaTaller,Unidad,Monto,locAlmacen,Estado,Tipomoneda,FormaPago,Observacion,NroCotiza,CorrelativoOC from V_Compras"
		cad = cad + " Where (Estado='OC-NUEVA') Order by FechaSol desc"
		cls.LLenarGridview(DataGridView1, cad)
	End Sub
	''' <summary>
	''' Runs the same query as btnConsultar so the form opens on new orders.
	''' </summary>
	Sub VerDatos()

		Dim csql As String
		csql = "select oc_id,Fechasol,Proveedor,CCostos,AreaTaller,Unidad,Monto,locAlmacen,Estado,Tipomoneda,FormaPago,Observacion,NroCotiza,CorrelativoOC from V_Compras Where (Estado='OC-NUEVA') order by fechasol desc"
		cls.LLenarGridview(DataGridView1, csql)
	End Sub

	Private Sub FrmCotizacion_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		VerDatos()

	End Sub

	Private Sub btnEditar_Click(sender As Object, e As EventArgs) Handles btnEditar.Click
		If DataGridView1.CurrentCell Is Nothing Then Exit Sub
		' Show is non-modal, so the form is open before its fields are filled below.
		FrmGenerarOC.Show()
		Try
			' Column 0 must stay oc_id.
			Dim nro As Long = Val(DataGridView1.Item(0, DataGridView1.CurrentCell.RowIndex).Value)
			Dim TbDatos As New DataTable
			Dim csql As String
			' Unlike the grid queries, this one adds TPedido as index 14 for cboTipoPedido.
			csql = "select oc_id,Fechasol,Proveedor,CCostos,AreaTaller,Unidad,Monto,locAlmacen,Estado,Tipomoneda,FormaPago,Observacion,NroCotiza,CorrelativoOC,TPedido from V_Compras Where oc_id=" & nro
			TbDatos = cls.LlenarDT(csql)
			' With no matching row, FrmGenerarOC stays open with whatever it loaded itself.
			If TbDatos.Rows.Count > 0 Then
				With FrmGenerarOC
					.lbl_oc_id.Text = TbDatos(0)(0)
					.DtFechaCompraOC.Value = CDate(TbDatos(0)(1))
					.cboProveedor.Text = TbDatos(0)(2)
					.cboCentroCosto.Text = TbDatos(0)(3)
					.cboareataller.Text = TbDatos(0)(4)
					.cboUnidad.Text = TbDatos(0)(5)
					.LBLMONTO.Text = TbDatos(0)(6)
					.cboAlmacen.Text = TbDatos(0)(7)
					.cboEstado.Text = TbDatos(0)(8)
					.cboTipoMoneda.Text = TbDatos(0)(9)
					.cboFormaPago.Text = TbDatos(0)(10)
					.txtobserva.Text = TbDatos(0)(11)
					.txtnrocoti.Text = TbDatos(0)(12)
					.txtNroCorrelativo.Text = TbDatos(0)(13)
					.cboTipoPedido.Text = TbDatos(0)(14)
					.verDetalles()
				End With
			End If
		Catch ex As Exception

		End Try

	End Sub

	Private Sub btnAutorizada_Click(sender As Object, e As EventArgs) Handles btnAutorizada.Click
		cad = "select oc_id,Fechasol,Proveedor,CCostos,AreaTaller,Unidad,Monto,locAlmacen,Estado,Tipomoneda,FormaPago,Observacion,NroCotiza,CorrelativoOC from V_Compras"
		cad = cad + " Where (Estado='OC-AUTORIZADO') Order by FechaSol desc"
		cls.LLenarGridview(DataGridView1, cad)
	End Sub

	Private Sub btnFacturadas_Click(sender As Object, e As EventArgs) Handles btnFacturadas.Click
		Dim fechaInicio, fechaFin As Date
		' Date drops the time part, so both bounds are passed as midnight values.
		fechaInicio = DtFechaInicio.Value.Date
		fechaFin = DtFechaFinal.Value.Date
		Dim parametros As New List(Of SqlParameter)
		parametros.Add(New SqlClient.SqlParameter("@fechaini", fechaInicio))
		parametros.Add(New SqlClient.SqlParameter("@fechafin", fechaFin))
		cls.LLenarGridview2(DataGridView1, "spVerOCRecibidas", parametros)
	End Sub

	Private Sub btnFacturar_Click(sender As Object, e As EventArgs) Handles btnFacturar.Click
		Try
			' Index 13 is CorrelativoOC in this form's SELECT lists.
			Dim NroCorrelativo As String = DataGridView1.Item(13, DataGridView1.CurrentCell.RowIndex).Value
			FrmNuevoCompra.txtCorrelativoOC.Text = NroCorrelativo
			' The search runs after Show, so Load's defaults don't overwrite the order's data.
			FrmNuevoCompra.Show()
			' Calls the other form's handler directly, passing on this click's sender and e.
			FrmNuevoCompra.btnbuscarOC_Click(sender, e)
		Catch ex As Exception

		End Try
	End Sub

	Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

	End Sub
End Class
