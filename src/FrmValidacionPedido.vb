Imports System.Data.SqlClient

''' <summary>
''' Confirms a purchase made from a supplier without RUC (the order selected in FrmIngAlmacen):
''' records the document that justifies it, takes the goods into the chosen warehouse when the
''' order was not received yet, and marks the order SUSTENTADO.
''' </summary>
Public Class FrmValidacionPedido
    ''' <summary>
    ''' clsBd helper used to fill the combos and to generate Inventario ids.
    ''' </summary>
    Dim cls As New clsBd

    Private Sub FrmValidacionPedido_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' With no selected order the form opens empty; LblCompra stays blank, so BtnConfirma later
        ' exits at oc 0.
        If FrmIngAlmacen.DgvPedidos.CurrentRow Is Nothing Then
            MsgBox("Seleccione una orden de compra", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim fila As DataGridViewRow = FrmIngAlmacen.DgvPedidos.CurrentRow
        LblPedido.Text = "" & fila.Cells("nroped").Value
        LblCompra.Text = "" & fila.Cells("NroCom").Value
        LblProveedor.Text = "" & fila.Cells("Proveedor").Value
        LblRuc.Text = "" & fila.Cells("RucProv").Value
        LblMonto.Text = "" & fila.Cells("Monto").Value
        LblEstado.Text = "" & fila.Cells("Estado").Value

        cls.LlenarCBO(CboDocumento, "Select tipodoc_nombre From TIPODOCUMENTO Order by tipodoc_nombre")
        cls.LlenarCBO(CboAlmacen, "Select Loc_Nombre from Locales Where loc_TipoArea Like 'Almacen%' and loc_estado='Activo' order by 1")
        ' Goods of an order already REGISTRADO are in stock: only the document is missing.
        CboAlmacen.Enabled = (LblEstado.Text = "AUTORIZADO")

        ' Lines of the purchase, keyed by the number in LblCompra. Their estadodetalle decides
        ' below which ones still enter stock.
        Dim da As New SqlDataAdapter("Select dtp_id, cantcomp, Articulo, art_id, Precio, Importe, estadodetalle From v_Dtpedidos Where NroOc=@oc", cadenasql)
        da.SelectCommand.Parameters.AddWithValue("@oc", Val(LblCompra.Text))
        Dim dt As New DataTable
        da.Fill(dt)
        DgvDetPedidos.DataSource = dt
    End Sub

    Private Sub BtnConfirma_Click(sender As Object, e As EventArgs) Handles BtnConfirma.Click
        ' Val of a blank purchase number is 0, so nothing is saved without an order.
        Dim oc As Long = Val(LblCompra.Text)
        If oc = 0 Then Exit Sub
        If CboDocumento.Text = "" Or Trim(TxtDocumento.Text) = "" Then
            MsgBox("FALTAN DATOS: TIPO Y NRO DE DOCUMENTO", MsgBoxStyle.Critical, "FALTA DATOS")
            Exit Sub
        End If
        ' The warehouse is required only when the goods still have to be received, that is, when
        ' the combo is enabled.
        If CboAlmacen.Enabled And CboAlmacen.Text = "" Then
            MsgBox("FALTAN DATOS: ALMACEN DE INGRESO", MsgBoxStyle.Critical, "FALTA DATOS")
            Exit Sub
        End If
        If MsgBox("Confirma la compra " & oc & " con " & CboDocumento.Text & " " & TxtDocumento.Text & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmar Compra") = MsgBoxResult.No Then
            Exit Sub
        End If

        Using cn As New SqlConnection(cadenasql)
            cn.Open()
            Dim cmd As New SqlCommand("Select tipodoc_id From TIPODOCUMENTO Where tipodoc_nombre=@nombre", cn)
            cmd.Parameters.AddWithValue("@nombre", CboDocumento.Text)
            ' A document type with no row gives 0 here, and that 0 is then stored as the type in
            ' ProvisionPagos.
            Dim tipodoc As Long = Val("" & cmd.ExecuteScalar())

            If CboAlmacen.Enabled Then
                cmd.Parameters.Clear()
                cmd.CommandText = "Select loc_id From Locales Where loc_tipoArea like 'Almacen%' And loc_nombre=@alm"
                cmd.Parameters.AddWithValue("@alm", CboAlmacen.Text)
                ' The warehouse id and the order's oc_Cc_id are read once and reused for every
                ' line.
                Dim alm As Long = Val("" & cmd.ExecuteScalar())
                cmd.Parameters.Clear()
                cmd.CommandText = "Select oc_Cc_id From Compras Where oc_id=@oc"
                cmd.Parameters.AddWithValue("@oc", oc)
                Dim cc As Long = Val("" & cmd.ExecuteScalar())

                ' Each line enters the warehouse as in FrmIngGuia: a purchase entry in Inventario,
                ' the warehouse stock, and the line marked REGISTRADO.
                For Each fila As DataGridViewRow In DgvDetPedidos.Rows
                    ' Lines already REGISTRADO are skipped, so none enters stock twice.
                    If "" & fila.Cells("estadodetalle").Value = "REGISTRADO" Then Continue For
                    cmd.Parameters.Clear()
                    ' There is no column list, so the values must follow the column order of
                    ' Inventario. The id is a fresh value from generarCodigo for each line.
                    cmd.CommandText = "Insert Into Inventario Values (@id, @alm, @oc, @fecha, 1, @art, @cant, @precio, @tipodoc, @cc)"
                    cmd.Parameters.AddWithValue("@id", cls.generarCodigo("Select isnull(max(inv_id),0) from Inventario"))
                    cmd.Parameters.AddWithValue("@alm", alm)
                    cmd.Parameters.AddWithValue("@oc", oc)
                    cmd.Parameters.AddWithValue("@fecha", Now.Date)
                    cmd.Parameters.AddWithValue("@art", fila.Cells("art_id").Value)
                    cmd.Parameters.AddWithValue("@cant", fila.Cells("cantcomp").Value)
                    cmd.Parameters.AddWithValue("@precio", fila.Cells("Precio").Value)
                    cmd.Parameters.AddWithValue("@tipodoc", tipodoc)
                    cmd.Parameters.AddWithValue("@cc", cc)
                    cmd.ExecuteNonQuery()

                    ' @art and @alm are still set from the insert, since parameters are cleared
                    ' only after the line is marked. The article gets an ArticuloAlmacen row here
                    ' if it has none.
                    cmd.CommandText = "Select ArtAlm_id from ArticuloAlmacen where ArtAlm_Art_id=@art and ArtAlm_Alm_id=@alm"
                    Dim artalm As Object = cmd.ExecuteScalar()
                    ' ExecuteScalar returns Nothing when no row matches, so spArtAlm_insert
                    ' creates one and its returned value becomes the id.
                    If artalm Is Nothing Then
                        cmd.CommandText = "spArtAlm_insert @art, @alm"
                        artalm = cmd.ExecuteScalar()
                    End If
                    ' spArtAlm_update is passed that row id and the line's purchased quantity,
                    ' still held in @cant.
                    cmd.CommandText = "spArtAlm_update @artalm, @cant"
                    cmd.Parameters.AddWithValue("@artalm", artalm)
                    cmd.ExecuteNonQuery()

                    cmd.Parameters.Clear()
                    ' The line is marked REGISTRADO for this order through spDtPDtC_update.
                    cmd.CommandText = "spDtPDtC_update @dtp, @oc, 'REGISTRADO'"
                    cmd.Parameters.AddWithValue("@dtp", fila.Cells("dtp_id").Value)
                    cmd.Parameters.AddWithValue("@oc", oc)
                    cmd.ExecuteNonQuery()
                Next
            End If

            cmd.Parameters.Clear()
            ' One parameter set serves both updates below.
            cmd.Parameters.AddWithValue("@doc", Trim(TxtDocumento.Text))
            cmd.Parameters.AddWithValue("@tipodoc", tipodoc)
            cmd.Parameters.AddWithValue("@oc", oc)
            ' The order keeps only the document number and becomes SUSTENTADO. The document type
            ' and number also go to the ProvisionPagos row whose origin is this order.
            cmd.CommandText = "Update Compras Set OC_factura=@doc, oc_estado='SUSTENTADO' Where oc_id=@oc"
            cmd.ExecuteNonQuery()
            cmd.CommandText = "Update ProvisionPagos Set prov_tpdoc_id=@tipodoc, prov_nrodoc=@doc Where prov_origen_id=@oc"
            cmd.ExecuteNonQuery()
        End Using

        MsgBox("Compra confirmada", MsgBoxStyle.Information)
        ' Reloads the order list in FrmIngAlmacen before closing.
        FrmIngAlmacen.VerPedido("AUTORIZADO", "REGISTRADO", "REGISTRADO")
        Me.Close()
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Close()
    End Sub
End Class
