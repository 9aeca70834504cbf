''' <summary>
''' Builds a purchase order from authorized part requests. On load the form fills its lookup combos
''' and the pending-request grid. Choosing a grid row opens grupo1, where a quantity and price are
''' entered and btnEnviar appends a line to ListView1. btnGenerarOC resolves each combo text to its
''' id, saves the header through spCompras_insertOC, wipes the order's DetalleCompra rows and
''' re-inserts one row per ListView1 line. ListView1 columns are read by position everywhere, so the
''' column order set in btnEnviar and verDetalles must stay the same as the indexes used by the save
''' and row handlers.
''' </summary>
Public Class FrmGenerarOC
    ''' <summary>
    ''' Every query and stored-procedure call in the form goes through this one helper instance.
    ''' </summary>
    Dim cls As New clsBd
    ''' <summary>
    ''' Scratch SQL text shared by all handlers; each handler assigns it before use, so it carries
    ''' no meaning from one event to the next.
    ''' </summary>
    Dim cad As String
    ''' <summary>
    ''' Form-level running total shown in LBLMONTO; it is recomputed from the lines on each row
    ''' selection.
    ''' </summary>
    Dim totalMonto As Double
    Private Sub FrmGenerarCotizacion_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim zt, sts As String
        Dim ztr As String
        Dim ztag As String 'centro de costo
        Dim ztuni As String
        Dim ztp As String

        zt = cboareataller.Text
        cad = "select distinct area_nombre from Areastaller"
        cls.LlenarCBO(cboareataller, cad)

        cad = "sELECT pm_nombre FROM PlanMantenimiento Where pm_estado='Activo'"
        cls.LlenarCBO(cbotpm, cad)

        sts = cboAlmacen.Text
        cad = "select distinct Loc_Nombre from Locales where loc_TipoArea like 'Almacen%'"
        cls.LlenarCBO(cboAlmacen, cad)


        ztuni = cboUnidad.Text
        cad = "select distinct bus_nro from T_BUSES"
        cls.LlenarCBO(cboUnidad, cad)


        ztag = cboCentroCosto.Text
        cad = "select cc_nombre from CCostos where cc_estado = 'activo'"
        cls.LlenarCBO(cboCentroCosto, cad)


        ztp = cboProveedor.Text
        cad = "select Distinct prov_nombre from Proveedores where prov_nombre <> ''"
        cls.LlenarCBO(cboProveedor, cad)

        ztr = cboFormaPago.Text
        cad = "select forma_nombre  from FormaPago"
        cls.LlenarCBO(cboFormaPago, cad)

        'CARGAR DE SOLICITUD

        cad = "select sol_id,art_id,OT,Unidad,Repuesto,FechaSol,CantSol,EstadoSol,emp_id,area_id,AreaTaller,EstadoCompra,Empleado from V_OTSolRptos where  (EstadoSol like 'Autorizado%') And   (EstadoCompra = 'PEDIDO_EN_COMPRA' or (EstadoCompra='PREPEDIDO' And FAMILIAART='Servicios'))"
        ' The grid is filled from VerPedidosCompra. Later handlers read its columns sol_id,
        ' art_id, Repuesto, CantSol, Empleado and Unidad by name, so the procedure's result must
        ' keep those column names.
        cls.LLenarGridview(DataGridView1, "execute VerPedidosCompra")

        ' The entry panel stays hidden until a grid row is picked by double-click or Enter.
        grupo1.Visible = False

    End Sub

    ''' <summary>
    ''' Closes the entry panel without adding a line to ListView1.
    ''' </summary>
    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        grupo1.Visible = False
    End Sub

    Private Sub btnGenerarOC_Click(sender As Object, e As EventArgs) Handles btnGenerarOC.Click
        Dim ztoc As Integer
        Dim ztp As String
        Dim ztoc_ccos, ztoc_unid, ztocarea, ztoc_alm As Integer
        Dim zfecha1, zfecha2 As String
        Dim ztipo As Integer
        Dim znumprov As Integer
        Dim znrocoti, ztipomoneda As String
        Dim ztipo_pago As Integer
        Dim zigv As Byte
        Dim zmontoOc As Double
        Dim zobserv As String
        Dim zestado As String
        Dim zorden As Integer
        Dim zxus As Integer
        Dim zpm As Integer

        Dim ozid, itm, ov As Integer
        'verifica si está definibifica la oc
        'Verifica que exista

        If UCase(cboEstado.Text) = "OC-AUTORIZADO" Or UCase(cboEstado.Text) = "COMPRA" Then
            ' The state is upper-cased before comparing, so "oc-autorizado" also blocks changes
            ' once the order is authorized or bought.
            MsgBox("La OC ya feu autorizada no puede realizar cambios", MsgBoxStyle.Critical, "E R R O R")
            Exit Sub
        End If

        ' Val yields 0 for an empty or non-numeric label. The value is only the first argument to
        ' the procedure, and its return value replaces it at the save call.
        ztoc = Val(lbl_oc_id.Text)
        ztp = cboTipoPedido.Text 'clase de oc
        ' Each lookup turns a combo's text into its id, and SqlTexto escapes quotes first. The
        ' checks further down treat a result of 0 as "not found".
        ztoc_ccos = cls.buscarCodigo("select cc_id from CCostos where cc_nombre = '" & SqlTexto(cboCentroCosto.Text) & "'")

        ztoc_unid = cls.buscarCodigo("select bus_id from T_BUSES where bus_nro = '" & SqlTexto(cboUnidad.Text) & "'")
        ztocarea = cls.buscarCodigo("Select area_id From AreasTaller Where area_nombre='" & SqlTexto(cboareataller.Text) & "'")

        ' The warehouse name is matched as a prefix, among the types starting with Almacen as the
        ' combo lists them.
        ztoc_alm = cls.buscarCodigo("select  loc_id from Locales where loc_tipoArea like 'Almacen%' and loc_nombre like '" & SqlTexto(cboAlmacen.Text) & "%'")

        ' The pattern gives eight digits for year, month and day followed by a trailing space, and
        ' it is sent as a quoted string.
        zfecha1 = Format(DtFechaCompraOC.Value, "yyyyMMdd ")
        ' Assigning 0 to this String stores "0", which is sent quoted as '0'.
        zfecha2 = 0
        ztipo = 1 'comentado  el tipo de OC siempre es compra
        ' Like with no wildcard matches the exact name, unless the name itself contains % or _.
        znumprov = cls.buscarCodigo("select prov_id from Proveedores where prov_nombre Like '" & SqlTexto(cboProveedor.Text) & "'")
        znrocoti = txtnrocoti.Text
        ztipomoneda = cboTipoMoneda.Text
        ztipo_pago = cls.buscarCodigo("Select forma_id From FormaPago Where forma_nombre='" & SqlTexto(cboFormaPago.Text) & "'")
        zpm = cls.buscarCodigo("Select pm_id From PlanMantenimiento Where pm_nombre='" & SqlTexto(cbotpm.Text) & "'")
        zigv = 1
        ' The header amount is the price box as it stands; spDTCompras_insert then sets it to the
        ' line total, which is also shown in LBLMONTO.
        zmontoOc = Val(txtPrecio.Text)
        zobserv = txtobserva.Text
        zestado = cboEstado.Text
        zorden = 0

        zxus = xus_id

        '-------------------- Verificar Datos Cargados  --------------------------
        If zpm = 0 Or cboEstado.Text = "" Then
            ' Only the plan, state, unit, provider and cost center are checked. Area, warehouse
            ' and payment-form ids of 0 reach the procedure unchanged.
            MsgBox("Los datos estan incompletos", MsgBoxStyle.OkCancel + MsgBoxStyle.Critical, "E R R O R")
            Exit Sub
        End If

        If ztoc_unid = 0 Then
            MsgBox("El Numero o código de Unidad no es válido", MsgBoxStyle.OkCancel + MsgBoxStyle.Critical, "E R R O R")
            Exit Sub
        End If

        If znumprov = 0 Then
            MsgBox("El Proveedor no existe", MsgBoxStyle.OkCancel + MsgBoxStyle.Critical, "E R R O R")
            Exit Sub
        End If

        If ztoc_ccos = 0 Then
            MsgBox("El Centro de Costos no existe", MsgBoxStyle.OkCancel + MsgBoxStyle.Critical, "E R R O R")
            Exit Sub
        End If

        ' Arguments are positional and must follow spCompras_insertOC's parameter order. Text
        ' values are quoted and escaped; numbers are concatenated bare.
        cad = ztoc & ", " & "'" & SqlTexto(ztp) & "'" & "," & ztoc_ccos & "," & ztoc_unid & ", " & ztocarea & ", " & ztoc_alm & ", " & "'" & zfecha1 & "'" & "," & "'" & zfecha2 & "'" & "," & ztipo & "," & znumprov & "," & "'" & SqlTexto(znrocoti) & "' " & ",'" & SqlTexto(ztipomoneda) & "'" & "," & ztipo_pago & "," & zigv & "," & zmontoOc & "," & "'" & SqlTexto(zobserv) & "'" & "," & "'" & SqlTexto(zestado) & "'" & "," & zorden & "," & zxus & "," & zpm

        ' The value returned by actualizaDato2 is taken as the order id and keys every detail row
        ' written below.
        ztoc = cls.actualizaDato2("spCompras_insertOC " & cad)

        ' Saving rebuilds the detail from ListView1 each time. Any line removed from the list, or
        ' left unloaded, is therefore gone from DetalleCompra after this delete.
        cad = " delete DetalleCompra Where dtc_oc_id=" & ztoc
        cls.actualizaDato(cad)
        '****guardamos el detalle
        Dim langcant, langsolart_id As Long
        ' These hold the values read from each list line. ListView SubItems(0) is the item text,
        ' so SubItems(n) is column n.
        Dim zprecio, zimpotote As Double

        itm = 0
        ozid = 0
        For Each eleme As Object In ListView1.Items
            ' Arguments, in order: order id, column 1 (article id), the item text (version id),
            ' column 4 (price), column 3 (quantity) twice, order id again, and column 5 (request
            ' id).
            langcant = Val(eleme.Text)
            langsolart_id = Val(eleme.subitems(1).Text)
            ' The price text carries the group separator added by btnEnviar's format. It is read
            ' by implicit conversion rather than Val, because Val("1,234.50") stops at the comma
            ' and gives 1.
            zimpotote = eleme.SubItems(3).Text
            zprecio = eleme.SubItems(4).Text
            ov = eleme.SubItems(5).Text

            cad = ztoc & "," & langsolart_id & "," & langcant & "," & zprecio & "," & zimpotote & "," & zimpotote & "," & ztoc & "," & ov
            cls.GuardarDatos("spDTCompras_insert " & cad)


        Next

        'Calcular el monto total
        cad = "Select  sum(dtc_Precio* dtc_cantsol) from DetalleCompra where dtc_oc_id =" & ztoc
        ' The total is recomputed from the stored rows as price times quantity, not taken from the
        ' list's amount column.
        totalMonto = cls.buscarDato(cad)
        LBLMONTO.Text = totalMonto
        ' The order list form is refreshed through its default instance before this form closes.
        FrmOrdenDeCompra.VerDatos()
        Me.Close()

        ' The handler keeps running after Me.Close, so this notice is still shown.
        MsgBox("Puede Imprimir la OC, despues de su Autorización", MsgBoxStyle.Information, "** A T E N C I Ó N **")
    End Sub

    Private Sub btnEnviar_Click(sender As Object, e As EventArgs) Handles btnEnviar.Click
        ' Adds one line for the request loaded into grupo1 by a grid double-click or Enter.
        If txtCantidad.Text = "" Then
            MsgBox("INGRESAR CANTIDAD", MsgBoxStyle.Exclamation, "E R R O R")
            Exit Sub
        End If

        If txtPrecio.Text = "" Then
            MsgBox("INGRESAR PRECIO", MsgBoxStyle.Exclamation, "E R R O R")
            Exit Sub
        End If

        Dim itm, iart As Long
        itm = Val(lblSolitem.Text)
        Dim iti As Long
        iti = Val(lblvers_id.Text)
        iart = Val(lblArt_id.Text)
        Dim zarticulo As String
        zarticulo = lblArticulo.Text
        Dim zcanti, zpre, zmont As Double
        zcanti = Val(txtCantidad.Text)
        zpre = Val(txtPrecio.Text)

        If iti = 0 Then
            ' lblvers_id is 0 when no article version was chosen. An empty box is shown, but the
            ' line is still added.
            MsgBox("")
        End If

        'Preguntar si aplica igv o no
        If chkIgv.Checked = True Then
            ' IGV adds 18% and rounds to 3 decimals. For example, a price of 10 becomes 11.8, and
            ' with quantity 3 the amount is Math.Round(35.4, 2) = 35.4.
            zpre = zpre * 1.18
            zpre = Math.Round(zpre, 3)

        End If
        zmont = Math.Round(zcanti * zpre, 2)

        'Usando la coleccion item de listview


        Dim oIt As New ListViewItem(iti)
        ' The item text is the version id. It is followed by article id, article name, quantity,
        ' price, request id, amount and state, which are columns 1 to 7 as read by btnGenerarOC.
        oIt.SubItems.Add(iart)
        oIt.SubItems.Add(zarticulo)
        oIt.SubItems.Add(zcanti)
        ' Only two decimals are kept in the text. A price of 9.999 with IGV becomes 11.799, is
        ' shown as 11.80, and 11.80 is what gets saved.
        oIt.SubItems.Add(Format(zpre, "##,##0.00"))
        oIt.SubItems.Add(itm)
        oIt.SubItems.Add(Format(zmont, "##,##0.00"))
        oIt.SubItems.Add("Prepedido")

        ListView1.Items.Add(oIt)
        grupo1.Visible = False
        DataGridView1.Focus()
    End Sub

    ''' <summary>
    ''' Reloads ListView1 from V_DTCompras for the order in lbl_oc_id, using the same column
    ''' positions that btnEnviar writes.
    ''' </summary>
    Sub verDetalles()
        Dim ztoc As Long
        ' This is an implicit conversion rather than Val, so the label must already hold a number.
        ztoc = lbl_oc_id.Text

        Dim sQry As String
        sQry = "select vers_id,art_id,Articulo,cantsol,CAST(Precio AS DECIMAL(16,2)) as Precio,DetItem,CONVERT(DECIMAL(10,2),ImporteSol) as importeSol,estadodetalle from V_DTCompras Where NroOC =" & ztoc

        Dim List As New DataTable
        Dim i As Integer
        List = cls.LlenarDT(sQry)

        ListView1.Items.Clear()
        Dim flee As New ListViewItem
        For i = 0 To List.Rows.Count - 1
            flee = ListView1.Items.Add(List(i)(0))
            flee.SubItems.Add(List(i)(1))
            flee.SubItems.Add(List(i)(2))
            flee.SubItems.Add(List(i)(3))
            flee.SubItems.Add(List(i)(4))
            flee.SubItems.Add(List(i)(5))
            flee.SubItems.Add(List(i)(6))
            flee.SubItems.Add(List(i)(7))
        Next
    End Sub

    Private Sub ListView1_DoubleClick(sender As Object, e As EventArgs) Handles ListView1.DoubleClick
        Dim ztoc As Long

        ztoc = Val(lbl_oc_id.Text)
        ' Column 5 is the request id and column 6 the line amount. They are kept in labels for the
        ' updates below.
        lblSolId.Text = ListView1.SelectedItems(0).SubItems(5).Text
        lbldtp_oc.Text = ListView1.SelectedItems(0).SubItems(6).Text
        Dim op = MsgBox("Desea eliminar el item de Detalle Pedido?", MsgBoxStyle.Question + vbYesNo, "ADVERTENCIA")

        If op = vbYes Then
            ' The line leaves the list first, so a later save will not re-insert it.
            ListView1.SelectedItems(0).Remove()

            ' The request is returned to PEDIDO_EN_COMPRA so it appears again among the pending
            ' requests.
            cad = "update OTSOLRPTOS set sol_estado = 'AUTORIZADO_EN_COMPRA',sol_estadoCompra = 'PEDIDO_EN_COMPRA' where sol_id = " & Val(lblSolId.Text) & ""
            cls.actualizaDato2(cad)

            ' The detail row is matched only by item, not by order id.
            cad = "delete from DetalleCompra where dtc_detitem = " & Val(lblSolId.Text) & ""
            cls.actualizaDato2(cad)


            cad = "Select  sum(Precio* cantsol) from V_DTCompras where NroOC =" & ztoc
            Dim dbsmp As Double = cls.buscarDato(cad)
            LBLMONTO.Text = dbsmp

            ' The header amount is rewritten with the recomputed sum. If the order has no lines
            ' left, the sum comes from an empty query.
            cad = "update Compras set Oc_monto = " & dbsmp & " WHERE Oc_id = " & Val(ztoc)
            cls.actualizaDato2(cad)

            ' The grid is reloaded with a plain query on V_OTSolRptos, not with the procedure used
            ' at load.
            cad = "select sol_id,art_id,OT,Unidad,Repuesto,FechaSol,CantSol,EstadoSol,emp_id,area_id,AreaTaller,EstadoCompra,Empleado from V_OTSolRptos where EstadoCompra = 'PEDIDO_EN_COMPRA'"
            cls.LLenarGridview(DataGridView1, cad)

        Else
            Return
        End If

    End Sub

    Private Sub btnProv_Click(sender As Object, e As EventArgs) Handles btnProv.Click
        FrmProveedor.ShowDialog()
        ' Disposing the default instance gives a fresh form on the next open. The combo is then
        ' reloaded so a newly added provider can be chosen.
        FrmProveedor.Dispose()
        cad = "select Distinct prov_nombre from Proveedores where prov_nombre <> ''"
        cls.LlenarCBO(cboProveedor, cad)
    End Sub


    Private Sub btnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
        Dim qry, est As String
        ' The state is read from the database, so editing cboEstado on screen cannot unlock
        ' printing.
        qry = "Select oc_estado From Compras Where oc_id=" & Val(lbl_oc_id.Text)
        est = cls.buscarDatostr(qry)
        If est <> "OC-AUTORIZADO" And est <> "COMPRA" Then
            MsgBox("La OC aun no fue Autorizada", MsgBoxStyle.Critical, " E R R O R")
            Exit Sub
        End If
        ' The id and requester name are set on FrmReporteOC before Show, so they are in place when
        ' the report form opens.
        FrmReporteOC.id = Val(lbl_oc_id.Text)
        FrmReporteOC.lblSolicitica = lblSolicita.Text
        FrmReporteOC.Show()
    End Sub

    Private Sub DataGridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGridView1.KeyDown
        ' Enter opens the panel like a double-click, but it does not reset lblvers_id or load the
        ' article's versions. A version chosen earlier is therefore kept for the new line.
        If e.KeyCode = Keys.Enter Then
            grupo1.Visible = True
            lblSolitem.Text = DataGridView1.Item("sol_id", DataGridView1.CurrentCell.RowIndex).Value
            lblArt_id.Text = DataGridView1.Item("art_id", DataGridView1.CurrentCell.RowIndex).Value
            lblArticulo.Text = DataGridView1.Item("Repuesto", DataGridView1.CurrentCell.RowIndex).Value
            txtCantidad.Text = "" & DataGridView1.Item("CantSol", DataGridView1.CurrentCell.RowIndex).Value
            txtPrecio.Text = ""
            txtPrecio.Focus()

            ' The total is summed from column 6, the formatted amount. LBLMONTO is not updated
            ' here.
            totalMonto = 0
            For Each eleme As ListViewItem In ListView1.Items
                totalMonto += (Convert.ToDouble(eleme.SubItems(6).Text))
            Next
        End If
    End Sub

    Private Sub txtPrecio_TextChanged(sender As Object, e As EventArgs) Handles txtPrecio.TextChanged

    End Sub

    Private Sub txtPrecio_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPrecio.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter in the price box submits the line. The KeyEventArgs is passed on as the
            ' click's EventArgs.
            btnEnviar_Click(sender, e)
        End If
    End Sub

    Private Sub DataGridView1_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView1.DoubleClick
        grupo1.Visible = True
        ' Resetting to 0 makes btnEnviar's version check fire unless a version is picked in
        ' DgvversionArticulo.
        lblvers_id.Text = 0
        lblSolitem.Text = DataGridView1.Item("sol_id", DataGridView1.CurrentCell.RowIndex).Value
        lblArt_id.Text = DataGridView1.Item("art_id", DataGridView1.CurrentCell.RowIndex).Value
        lblArticulo.Text = DataGridView1.Item("Repuesto", DataGridView1.CurrentCell.RowIndex).Value
        lblSolicita.Text = "" & DataGridView1.Item("Empleado", DataGridView1.CurrentCell.RowIndex).Value
        lblCantSolicitada.Text = "" & DataGridView1.Item("CantSol", DataGridView1.CurrentCell.RowIndex).Value
        ' The requested quantity is offered as the default and can be overwritten before Enter.
        txtCantidad.Text = lblCantSolicitada.Text
        txtPrecio.Text = ""
        txtCantidad.Text = lblCantSolicitada.Text
        txtPrecio.Focus()

        totalMonto = 0
        For Each eleme As ListViewItem In ListView1.Items
            totalMonto += (Convert.ToDouble(eleme.SubItems(6).Text))
            ' The label is set inside the loop, so it ends at the full total. When the list is
            ' empty it keeps its previous text.
            LBLMONTO.Text = FormatNumber(totalMonto, 2, , , TriState.True)

        Next


        Dim lart_id As Long
        lart_id = Val(lblArt_id.Text)
        cad = "Select vers_id,NombreVersion From V_VersionArticulo Where art_id=" & lart_id & "  Order by 2"
        ' Loading the versions raises DgvversionArticulo's selection event, which fills lblvers_id
        ' and lblArticulo.
        cls.LLenarGridview(DgvversionArticulo, cad)

    End Sub

    Private Sub btnanularSol_Click(sender As Object, e As EventArgs) Handles btnanularSol.Click
        Dim pq As Object
        pq = MsgBox("Esta seguro de anular el ITEM?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "PRECAUCION")
        If pq = vbYes Then
            Dim sol_id As Long
            Dim art_id As Long
            Dim sQry2 As String
            sol_id = Val(lblSolitem.Text)
            art_id = Val(lblArt_id.Text)
            ' Both states are set to Anulado for the request and article. The grid is not
            ' reloaded, so the row stays visible until the next refresh.
            sQry2 = "UPDATE OTSOLRPTOS SET sol_estado='Anulado',sol_estadoCompra='Anulado' Where  sol_id=" & sol_id & " AND Sol_art_id=" & art_id
            cls.actualizaDato(sQry2)

        End If
    End Sub

    Private Sub btnAtenderStock_Click(sender As Object, e As EventArgs) Handles btnAtenderStock.Click
        Dim pq As Object
        pq = MsgBox("Esta seguro de omitir la compra del repuseto??", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "PRECAUCION")
        If pq = vbYes Then
            Dim sol_id As Long
            Dim art_id As Long
            Dim sQry2 As String
            sol_id = Val(lblSolitem.Text)
            art_id = Val(lblArt_id.Text)
            ' Only the purchase state changes; sol_estado is left as it was.
            sQry2 = "UPDATE OTSOLRPTOS SET sol_estadoCompra='Atendido d/Stock' Where  sol_id=" & sol_id & " AND Sol_art_id=" & art_id
            cls.actualizaDato(sQry2)

        End If
    End Sub

    Private Sub ExportaExcel2()
        ' Copies DataGridView1 into a new Excel worksheet through Office interop and then shows
        ' Excel to the user.
        Dim xlApp As Microsoft.Office.Interop.Excel.Application
        Dim xlWorkBook As Microsoft.Office.Interop.Excel.Workbook
        Dim xlWorkSheet As Microsoft.Office.Interop.Excel.Worksheet
        Dim Contador As Integer
        Dim NumeroDeIndice As Integer

        Try
            'Abrimos una nueva hoja del Excel
            xlApp = New Microsoft.Office.Interop.Excel.Application()
            xlWorkBook = xlApp.Workbooks.Add
            xlWorkSheet = xlWorkBook.Worksheets.Add

            Dim iColumnas As Integer = DataGridView1.ColumnCount
            Dim iFilas As Integer = DataGridView1.RowCount

            Me.Cursor = Cursors.WaitCursor
            'pasamos las cabeceras del datagridview 
            For Contador = 1 To iColumnas

                ' Row 1 holds the column names, in bold.
                xlWorkSheet.Cells(1, Contador) = DataGridView1.Columns(Contador - 1).Name.ToString
                xlWorkSheet.Cells(1, Contador).Font.Bold = 1
                xlWorkSheet.Cells(1, Contador).HorizontalAlignment = 3


            Next

            'pasamos todos lo datos del datagridview al libro de excel
            For x = 0 To iFilas - 1
                ' Data starts at row 2. Each cell gets a thin border, reached as an offset from
                ' A1.
                For y = 0 To iColumnas - 1
                    xlWorkSheet.Cells(x + 2, y + 1) = DataGridView1.Rows(x).Cells(y).Value
                    'Los bordes
                    xlWorkSheet.Range("A1").Offset(x + 1, y).BorderAround(1, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic)

                Next
                NumeroDeIndice = x + 2
            Next


            For i = 1 To iColumnas

                ' Deleting a column shifts later ones left. Column 1 goes first, then sheet column
                ' 9 (originally 10), then column 9 again (originally 11), so source columns 1, 10
                ' and 11 are removed when the grid has that many.
                If i = 1 Or i = 9 Or i = 10 Then

                    'Eliminamos las columnas
                    If i = 10 Then
                        xlWorkSheet.Columns(i - 1).Delete
                    Else

                        xlWorkSheet.Columns(i).Delete

                    End If

                End If

            Next

            ' The scan stops at the first empty cell in column B below the header, checking at
            ' most 10000 rows.
            For i = 1 To 10000

                Dim varTemp As String = xlWorkSheet.Range("B1").Offset(i, 0).Value
                If varTemp = "" Then
                    Exit For
                End If

            Next


            'ajustamos el ancho de las columnas segun contenido
            xlWorkSheet.Columns.AutoFit()

            'mostramos el libro
            xlApp.Application.Visible = True
            ' The interop references are cleared after Excel is made visible, leaving the workbook
            ' open for the user.
            xlWorkSheet = Nothing
            xlWorkBook = Nothing
            xlApp = Nothing
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            ' Any interop failure is reported in a message box instead of propagating.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al exportar a Excel")
        End Try
    End Sub

    Private Sub btnExportar_Click(sender As Object, e As EventArgs) Handles btnExportar.Click
        ExportaExcel2()
    End Sub

    Private Sub VerVersiones(art_id As Long)
        Dim sQry As String
        ' Loads the article's versions with name, quantity and brand, ordered by name.
        sQry = "Select vers_id,vers_nombre as NombreVersion,vers_canti Cantidad,Marca From V_VersionArticulo Where art_id=" & art_id & "  Order by 2"
        cls.LLenarGridview(DgvversionArticulo, sQry)
    End Sub

    Private Sub DgvversionArticulo_SelectionChanged(sender As Object, e As EventArgs) Handles DgvversionArticulo.SelectionChanged


        Try
            ' The selected version's id and name feed the next btnEnviar line. lblArticulo is
            ' replaced by the version name. Errors, such as having no current cell during a
            ' reload, are ignored.
            lblvers_id.Text = DgvversionArticulo.Item(0, DgvversionArticulo.CurrentCell.RowIndex).Value
            lblArticulo.Text = DgvversionArticulo.Item(1, DgvversionArticulo.CurrentCell.RowIndex).Value


        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnmasart_Click(sender As Object, e As EventArgs) Handles btnmasart.Click
        Dim lart_id As Long
        FrmRegistraArticulos.ShowDialog()
        FrmRegistraArticulos.Dispose()

        ' The versions are reloaded after the dialog so that articles registered there appear.
        lart_id = Val(lblArt_id.Text)
        cad = "Select vers_id,NombreVersion From V_VersionArticulo Where art_id=" & lart_id & "  Order by 2"
        cls.LLenarGridview(DgvversionArticulo, cad)
    End Sub

    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
        Dim sQry As String
        Try
            Dim iart As Long

            ' Runs on every grid selection to show when this article was last consumed on the
            ' row's unit.
            iart = DataGridView1.Item("art_id", DataGridView1.CurrentCell.RowIndex).Value
            Dim zuni As String
            zuni = DataGridView1.Item("Unidad", DataGridView1.CurrentCell.RowIndex).Value
            Dim zfecha As String

            ' Only the newest consumption date is read, cast to a date and taken from the top row
            ' of the descending order.
            sQry = "Select top 1 cast(Fecha as date) Fecha from V_Inventario Where TipoInventario='Consumo' and Unidad='" & SqlTexto(zuni) & "' and art_id=" & iart
            sQry = sQry & " Order by 1 desc"
            zfecha = cls.buscarDatostr(sQry)

            ' A result of "0" means no consumption was found and is shown as Nunca. Errors, such
            ' as having no current cell, are ignored.
            If zfecha = "0" Then
                lblUltimoCambio.Text = "Ultimo Cambio: Nunca"
            Else
                lblUltimoCambio.Text = "Ultimo Cambio:" & zfecha
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Function SqlTexto(valor As String) As String
        ' Doubles every single quote so the text can sit inside a quoted SQL literal; for example,
        ' it's becomes it''s.
        Return Replace(valor, "'", "''")
    End Function
End Class
