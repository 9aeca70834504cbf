Imports RaldeLin

Namespace AreaCompras
''' <summary>Receptions of authorized OCs, their processing into stock, the supplier invoice and the OC detail query.</summary>
<Collection("Programa")>
Public Class ComprasRecepcionTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a fresh instance of the class for each test, so this constructor runs before
    ''' every test in the class. It logs in as the admin and then calls Limpiar, so Mensajes and
    ''' Respuestas start each test from the same state.
    ''' </summary>
    Public Sub New()
        IngresarAdmin()
        Limpiar()
    End Sub

    ''' <summary>
    ''' Runs after every test, whether it passed or failed, so a form a test left open does not
    ''' carry over into the next test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CerrarTodo()
    End Sub

    ' An authorized OC of one line (2 units at 12.50) for a new bus.
    Private Function OCAutorizada(ByRef art As Integer, Optional tipo As String = "Compra") As Integer
        ' Nuevo supplies the suffix that keeps this bus, and the article and supplier named after
        ' it, apart from rows made by earlier tests. The "V" prefix separates these buses from
        ' those of the other test classes.
        Dim bus = "V" & Nuevo()
        CrearOT(bus)
        art = CrearArticulo("Manguera " & bus)
        ' The OC gets a single line of article art, 2 units and 12.50, plus a trailing 0. Later
        ' tests rely on these figures: an amount of 25.00, a reception of 2 at 12.50, and a stock
        ' of 2.
        Dim oc = CrearOC(bus, CrearProveedor("Mangueras " & bus), "OC-AUTORIZADO", {art, 2, 12.5D, 0})
        ' CrearOC leaves the OC in state OC-AUTORIZADO, and this step adds the authorization date
        ' and the order type. Passing "Servicio" here lets a test check a service OC, whose
        ' reception updates no stock.
        Ejecutar("update Compras set oc_fechaautoriza=@p0, oc_tipopedido=@p1 where oc_id=@p2", Now.Date, tipo, oc)
        Return oc
    End Function

    ''' <summary>
    ''' Opens the reception list filtered on warehouse 8. VerOC and the processing test both reuse
    ''' the returned form.
    ''' </summary>
    Private Function AbrirRecepciones() As FrmVerRecepcionOC
        Ejecutar(Sub() Principal.RecepcionDeGuiasToolStripMenuItem.PerformClick())
        Dim v = Forma(Of FrmVerRecepcionOC)()
        Ejecutar(Sub()
                     ' The warehouse is set before Consultar, so the query lists only warehouse 8.
                     ' That is the warehouse the seeded receptions and the stock checks use.
                     v.CboAlmacen.SelectedValue = 8
                     v.btnConsultar.PerformClick()
                 End Sub)
        Return v
    End Function

    Private Function VerOC(oc As Integer) As frmOCRecepcion
        Dim v = AbrirRecepciones()
        ' The Agregar click is started with Lanzar, and the new reception form is then fetched
        ' with Forma. VerOC gets that form ready to receive lines.
        Lanzar(Sub() v.BtnAgregar.PerformClick())
        Dim r = Forma(Of frmOCRecepcion)()
        Ejecutar(Sub()
                     ' The OC is chosen in the combo before BtnVerOC, so its authorized lines load
                     ' into dgvArticulosOC.
                     r.cmbOrdenCompra.SelectedValue = oc
                     r.BtnVerOC.PerformClick()
                 End Sub)
        Return r
    End Function

    <Fact>
    Public Sub SeRecibeParteDeUnaOCAutorizada()
        Dim art As Integer
        Dim oc = OCAutorizada(art)
        Dim r = VerOC(oc)
        ' The suggested warehouse label is read back from the OC just loaded and must show
        ' "Almacen-Lima".
        Assert.Equal("Almacen-Lima", Leer(Function() r.lbAlmacensugerido.Text))
        ' The OC was built with one line, so exactly one row is expected here.
        Assert.Equal(1, Leer(Function() Filas(r.dgvArticulosOC)))
        Ejecutar(Sub()
                     ' Ticking Seleccionar and pressing Enviar copies the ticked OC line into
                     ' dgvarticulorecepcion, which is the grid the save reads.
                     r.dgvArticulosOC.Rows(0).Cells("Seleccionar").Value = True
                     r.BtnEnviar.PerformClick()
                 End Sub)
        Assert.Contains("Artículos seleccionados transferidos correctamente.", Mensajes)
        Ejecutar(Sub()
                     ' Only 1 of the 2 ordered units is received. The stored detail must keep 1,
                     ' not the ordered 2.
                     r.dgvarticulorecepcion.Rows(0).Cells("Cant_Recibida").Value = 1D
                     r.TxtSerie.Text = "G001"
                     r.TxtDocumento.Text = "4567"
                     r.TxtNroventa.Text = "12"
                     r.cmbAlmacen.SelectedValue = 8
                     r.txtObservacion.Text = "Llego la mitad"
                     r.btnGuardar.PerformClick()
                 End Sub)
        ' The save closes the form. The test waits for it to hide before querying, so the rows are
        ' already written when it reads them.
        Esperar(Function() Not r.Visible)
        ' ocr_id is selected as column 5 only so that the detail row of this reception can be
        ' found next.
        Dim c = Consultar("select ocr_alm_id, ocr_doc_serie, ocr_doc_numero, ocr_notaventa, ocr_procesado, ocr_id from OCRecepcion where ocr_oc_id=@p0", oc).Rows(0)
        ' ocr_procesado stays False, because saving a reception does not process it into stock;
        ' that happens later from the list. Warehouse, series, number and sales note come back as
        ' strings exactly as they were typed.
        Assert.Equal({"8", "G001", "4567", "12", "False"}, {CStr(c(0)), CStr(c(1)), CStr(c(2)), CStr(c(3)), CStr(c(4))})
        Dim d = Consultar("select ocrd_art_id, ocrd_cantrecibida, ocrd_precio from OCRecepcionDetalle where ocrd_ocr_id=@p0", c(5)).Rows(0)
        Assert.Equal(art, CInt(d(0)))
        Assert.Equal(1D, CDec(d(1)))
        Assert.Equal(12.5D, CDec(d(2)))                        ' the price keeps its cents
    End Sub

    <Fact>
    Public Sub LasRecepcionesSeProcesanAlStockSeDetallanYSeExportan()
        Dim art, art2 As Integer
        Dim oc = OCAutorizada(art)
        ' A second authorized OC of type "Servicio" is built next to the purchase one, so the same
        ' processing can be compared on both.
        Dim servicio = OCAutorizada(art2, "Servicio")
        For Each o In {oc, servicio}
            ' The receptions are inserted directly, without using the form: warehouse 8, user 1,
            ' document G002-77, left unprocessed.
            Ejecutar("insert into OCRecepcion (ocr_oc_id, ocr_fecha, ocr_alm_id, ocr_us_id, ocr_doc_serie, ocr_doc_numero) values (@p0, @p1, 8, 1, 'G002', '77')", o, Now.Date)
            ' max(ocr_id) ties the detail to the header inserted on the line before. This is sound
            ' only because tests run one at a time against the one database. Each reception
            ' receives 2 units at 12.5 of its own OC's article.
            Ejecutar("insert into OCRecepcionDetalle (ocrd_ocr_id, ocrd_art_id, ocrd_cantrecibida, ocrd_precio, ocrd_dtc_id) select max(ocr_id), @p0, 2, 12.5, 0 from OCRecepcion", If(o = oc, art, art2))
        Next
        ' Each OC has exactly one reception, so Escalar returns that single ocr_id.
        Dim ocr = CInt(Escalar("select ocr_id from OCRecepcion where ocr_oc_id=@p0", oc))
        Dim v = AbrirRecepciones()
        ' Yes is queued before every click, so the confirmation that processing raises is
        ' answered. The row must be chosen with Elegir first, because the cell event is built from
        ' CurrentCell.RowIndex and the "Accion" column index.
        Dim procesar = Sub(id As Integer)
                           Respuestas.Enqueue(DialogResult.Yes)
                           Ejecutar(Sub()
                                        Elegir(v.DataGridView1, "OCR_id", id)
                                        ' Raising OnCellContentClick directly stands in for a
                                        ' click on the action cell of the chosen row.
                                        Evento(v.DataGridView1, "OnCellContentClick", New DataGridViewCellEventArgs(v.DataGridView1.Columns("Accion").Index, v.DataGridView1.CurrentCell.RowIndex))
                                    End Sub)
                       End Sub
        procesar(ocr)
        ' The reception is marked processed under the logged-in user's id. The count must be 1 for
        ' exactly this ocr_id.
        Assert.Equal(1, CInt(Escalar("select count(*) from OCRecepcion where ocr_id=@p0 and ocr_procesado=1 and ocr_usuarioProceso=@p1", ocr, modgen.xus_id)))
        Dim inv = Consultar("select inv_alm_id, inv_tipoInv_id, inv_cantidad, inv_precio from Inventario where inv_doc_id=@p0 and inv_art_id=@p1", oc, art).Rows(0)
        ' Warehouse 8 matches the reception's ocr_alm_id. Inventory type 1 is the type this
        ' processing writes, and both are checked together.
        Assert.Equal({8, 1}, {CInt(inv(0)), CInt(inv(1))})
        ' The reception's 2 units at 12.5 reach Inventario unchanged, so the cents survive the
        ' move into stock.
        Assert.Equal({2D, 12.5D}, {CDec(inv(2)), CDec(inv(3))})
        ' The article is new, so its stock in warehouse 8 is exactly the 2 units just processed.
        Assert.Equal(2D, CDec(Escalar("select ArtAlm_stock from ArticuloAlmacen where ArtAlm_Art_id=@p0 and ArtAlm_Alm_id=8", art)))
        ' The grid row of this reception must now read "Procesado" in its EstadoRecepcion column.
        Assert.Equal("Procesado", Leer(Function() CStr(v.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(f) CInt(f.Cells("OCR_id").Value) = ocr).Cells("EstadoRecepcion").Value)))

        ' A service reception is only marked processed; a processed one is refused.
        Dim ocrServicio = CInt(Escalar("select ocr_id from OCRecepcion where ocr_oc_id=@p0", servicio))
        ' Processing the service reception goes through the same click and the same Yes answer as
        ' the purchase one.
        procesar(ocrServicio)
        Assert.Equal(1, CInt(Escalar("select count(*) from OCRecepcion where ocr_id=@p0 and ocr_procesado=1", ocrServicio)))
        ' A service OC writes no Inventario rows at all; only the processed flag changes.
        Assert.Equal(0, CInt(Escalar("select count(*) from Inventario where inv_doc_id=@p0", servicio)))
        ' Limpiar empties Mensajes first, so the Contains below can only match the message from
        ' the second attempt.
        Limpiar()
        procesar(ocr)
        Assert.Contains("Este registro ya fue procesado.", Mensajes)
        ' Inventario still holds one row for the OC, so processing it a second time added no
        ' stock.
        Assert.Equal(1, CInt(Escalar("select count(*) from Inventario where inv_doc_id=@p0", oc)))

        ' Double-click shows the received articles; Exportar writes the list.
        Ejecutar(Sub()
                     ' The reception is chosen again, because the double-click shows the detail of
                     ' the current row.
                     Elegir(v.DataGridView1, "OCR_id", ocr)
                     Evento(v.DataGridView1, "OnDoubleClick", EventArgs.Empty)
                 End Sub)
        ' Frame1 becomes visible and holds the one received article of this reception.
        Assert.True(Leer(Function() v.Frame1.Visible))
        Assert.Equal(1, Leer(Function() Filas(v.DgvORdetalles)))
        ' Libros counts the workbooks before the export, so the check that follows sees exactly
        ' one new workbook.
        Dim antes = Libros()
        Ejecutar(Sub() v.btnExportar.PerformClick())
        Assert.Equal(antes + 1, Libros())
        Dim libro = UltimoLibro()
        ' The title and the supplier name prefix prove the exported workbook holds the reception
        ' list.
        Assert.Contains("Registro de Recepciones", libro)
        Assert.Contains("Mangueras ", libro)
    End Sub

    <Fact>
    Public Sub SeRegistraLaFacturaDeUnaOCDesdeLaLista()
        Dim art As Integer
        Dim oc = OCAutorizada(art)
        ' The new cost centre takes max(cc_id)+1 and a name carrying the OC id, so the name the
        ' combo shows is unique to this test.
        Ejecutar("insert into CCostos (cc_id, cc_nombre, cc_estado) select max(cc_id)+1, @p0, 'Activo' from CCostos", "Flota " & oc)
        ' The OC is pointed at that cost centre, which the invoice form must then bring into
        ' cboCentroCosto.
        Ejecutar("update Compras set oc_Cc_id=(select cc_id from CCostos where cc_nombre=@p0) where oc_id=@p1", "Flota " & oc, oc)
        Ejecutar(Sub() Principal.BtnOrdenes.PerformClick())
        Dim o = Forma(Of FrmOrdenDeCompra)()
        Ejecutar(Sub()
                     ' The "Autorizada" list is loaded before the OC is picked. btnFacturar then
                     ' opens FrmNuevoCompra for the chosen row.
                     o.btnAutorizada.PerformClick()
                     Elegir(o.DataGridView1, "oc_id", oc)
                     o.btnFacturar.PerformClick()
                 End Sub)
        Dim n = Forma(Of FrmNuevoCompra)()
        Assert.Equal("Flota " & oc, Leer(Function() n.cboCentroCosto.Text))
        Assert.Equal(1, Leer(Function() n.ListView1.Items.Count))
        ' The one line of 2 × 12.50 gives an amount of 25. Val reads the text so the check does
        ' not depend on its formatting.
        Assert.Equal(25.0, Val(Leer(Function() n.txtMonto.Text)))
        ' Dropping the shown line takes its amount off the total.
        Respuestas.Enqueue(DialogResult.Yes)
        ' The line is selected and double-clicked with Yes already queued. Removing it takes the
        ' amount from 25 to 0.
        Ejecutar(Sub()
                     n.ListView1.Items(0).Selected = True
                     Evento(n.ListView1, "OnDoubleClick", EventArgs.Empty)
                 End Sub)
        Assert.Equal(0.0, Val(Leer(Function() n.txtMonto.Text)))
        ' All the invoice fields are filled in one UI call before Guardar, so no validation
        ' message is expected.
        Ejecutar(Sub()
                     n.DtFechaCompra.Value = Now.Date
                     n.cboTipoDoc.Text = "Factura"
                     n.txtSerieFactura.Text = "F001"
                     n.txtNroFactura.Text = "889"
                     n.txtNroGuia.Text = "G-55"
                     n.cboTipomoneda.Text = "Soles"
                     n.btnGuardar.PerformClick()
                 End Sub)
        Assert.Contains("Registros de Compra Actualizada Correctamente", Mensajes)
        Dim c = Consultar("select oc_estado, oc_tipodoc_id, oc_docserie, oc_doccorrelativo, oc_guia, oc_fechacompra from Compras where oc_id=@p0", oc).Rows(0)
        ' The saved state is COMPRA and tipodoc 1 for "Factura". Series, number and guide are
        ' stored as they were typed.
        Assert.Equal({"COMPRA", "1", "F001", "889", "G-55"}, {CStr(c(0)), CStr(c(1)), CStr(c(2)), CStr(c(3)), CStr(c(4))})
        Assert.Equal(Now.Date, CDate(c(5)).Date)
        ' A successful save closes the invoice form.
        Assert.False(Leer(Function() n.Visible))
    End Sub

    <Fact>
    Public Sub LaFacturaExigeFechaValidaTipoDeCambioYAvisaSiYaEsCompra()
        Dim art As Integer
        Dim oc = OCAutorizada(art)
        ' The request date is set two days back, so that a purchase date three days back falls
        ' before it.
        Ejecutar("update Compras set oc_fechasol=@p0 where oc_id=@p1", Now.Date.AddDays(-2), oc)
        Ejecutar(Sub() Principal.RegistrarComrprasToolStripMenuItem.PerformClick())
        Dim n = Forma(Of FrmNuevoCompra)()
        Ejecutar(Sub()
                     ' The OC is loaded by its number through the search button; the form is not
                     ' reached from the OC list.
                     n.txtCorrelativoOC.Text = CStr(oc)
                     n.btnbuscarOC.PerformClick()
                     n.cboTipoDoc.Text = "Factura"
                     ' Three saves run in one call, and each one is refused for its own reason, in
                     ' order. First, three days back is before the request date.
                     n.DtFechaCompra.Value = Now.Date.AddDays(-3)
                     n.btnGuardar.PerformClick()
                     ' Tomorrow is after today, so the second save gets the "mayor a la Fecha
                     ' Actual" message.
                     n.DtFechaCompra.Value = Now.Date.AddDays(1)
                     n.btnGuardar.PerformClick()
                     n.DtFechaCompra.Value = Now.Date
                     ' Dollars with an empty exchange rate triggers the third refusal. The message
                     ' array must equal exactly these three messages, in this order.
                     n.cboTipomoneda.Text = "Dolares"
                     n.txtTC.Text = ""
                     n.btnGuardar.PerformClick()
                 End Sub)
        Assert.Equal({"La Fecha de compra no puede ser menor a la Fecha Solicitada", "La Fecha de compra no puede ser mayor a la Fecha Actual", "Debe indicar el valor de tipo de cambio"}, Mensajes.ToArray())
        ' After the three refused saves, the OC keeps its state OC-AUTORIZADO.
        Assert.Equal("OC-AUTORIZADO", Escalar("select oc_estado from Compras where oc_id=@p0", oc))

        ' Searching an OC already registered asks before loading its invoice for a change.
        Ejecutar("update Compras set oc_estado='COMPRA', oc_fechacompra=@p0, oc_tipodoc_id=2, oc_docserie='B001', oc_doccorrelativo='55', oc_guia='G1', OC_tc=0 where oc_id=@p1", Now.Date, oc)
        ' Clears the three messages above, so Contains only checks what the next search reports.
        Limpiar()
        ' Yes accepts the offer to modify an OC that is already a purchase. Its saved invoice then
        ' loads into the form.
        Respuestas.Enqueue(DialogResult.Yes)
        Ejecutar(Sub() n.btnbuscarOC.PerformClick())
        Assert.Contains("La ORDEN DE COMPRA ya fue registrado como compra, desea modificarla ?", Mensajes)
        Assert.Equal("B001", Leer(Function() n.txtSerieFactura.Text))
        ' The stored tipodoc 2 shows as "Boleta", just as "Factura" saved as 1 in the previous
        ' test.
        Assert.Equal("Boleta", Leer(Function() n.cboTipoDoc.Text))
    End Sub

    <Fact>
    Public Sub LaConsultaDeOCFiltraPorFechasProveedorYEstadoYSeExporta()
        Dim art As Integer
        Dim oc = OCAutorizada(art)
        ' The supplier name is taken from the V_Compras view, so it matches the text the query
        ' form will compare against.
        Dim prov = CStr(Escalar("select Proveedor from V_Compras where oc_id=@p0", oc))
        Dim provId = CInt(Escalar("select oc_prov_id from Compras where oc_id=@p0", oc))
        Ejecutar(Sub() Principal.ComprasToolStripMenuItem.PerformClick())
        Dim q = Forma(Of FrmConsultaOCDetalles)()
        Ejecutar(Sub()
                     q.DtFechaInicio.Value = Now.Date.AddDays(-5)
                     q.DTFechaFin.Value = Now.Date
                     q.TxtProveedor.Text = prov & "|" & provId
                     ' Filtering on OC-AUTORIZADO together with the last five days must find this
                     ' test's new OC alone.
                     q.Cboestado.Text = "OC-AUTORIZADO"
                     q.btnConsultar.PerformClick()
                 End Sub)
        Assert.Equal(1, Leer(Function() Filas(q.DataGridView1)))
        ' The NroOC column shows the oc_id of the row that was found.
        Assert.Equal(CStr(oc), Leer(Function() CStr(q.DataGridView1.Rows(0).Cells("NroOC").Value)))
        Dim antes = Libros()
        Ejecutar(Sub() q.btnExportar.PerformClick())
        Assert.Equal(antes + 1, Libros())
        Assert.Contains("Manguera ", UltimoLibro())

        ' Another state finds nothing; a range over 30 days and a supplier typed without its id are refused.
        Ejecutar(Sub()
                     ' With the same dates and supplier but another state, the query returns no
                     ' rows.
                     q.Cboestado.Text = "OC-Anulada"
                     q.btnConsultar.PerformClick()
                 End Sub)
        Assert.Equal(0, Leer(Function() Filas(q.DataGridView1)))
        Ejecutar(Sub()
                     ' Forty days back is more than the allowed 30-day span, so the query is
                     ' refused.
                     q.DtFechaInicio.Value = Now.Date.AddDays(-40)
                     q.btnConsultar.PerformClick()
                     ' The start date is reset to today, so the next refusal comes only from the
                     ' supplier text.
                     q.DtFechaInicio.Value = Now.Date
                     q.TxtProveedor.Text = prov
                     q.btnConsultar.PerformClick()
                 End Sub)
        ' Exactly the two messages, in this order, show that each bad input stopped its own query.
        Assert.Equal({"El rango de fechas no puede exceder los 30 días.", "Se seleccionó mal el Proveedor. Debe tener el formato: ID | Nombre"}, Mensajes.ToArray())
    End Sub

    <Fact>
    Public Sub UnaRecepcionFallidaQuedaAbiertaYSeGuardaConLaOCDeSusItems()
        Dim art, art2 As Integer
        Dim oc = OCAutorizada(art)
        ' A second authorized OC exists only so it can be picked in the combo before the save.
        Dim otra = OCAutorizada(art2)
        Dim r = VerOC(oc)
        Ejecutar(Sub()
                     r.dgvArticulosOC.Rows(0).Cells("Seleccionar").Value = True
                     r.BtnEnviar.PerformClick()
                 End Sub)
        ' A quantity that is no number is reported and the form keeps its rows to correct it.
        Ejecutar(Sub()
                     ' The text "dos" is not a number, so the save fails. The form must report the
                     ' error rather than close.
                     r.dgvarticulorecepcion.Rows(0).Cells("Cant_Recibida").Value = "dos"
                     r.btnGuardar.PerformClick()
                 End Sub)
        Assert.Contains(Mensajes, Function(m) m.StartsWith("Error al guardar la recepción"))
        ' The form stays open and keeps its one reception row, so the user can correct the
        ' quantity.
        Assert.True(Leer(Function() r.Visible))
        Assert.Equal(1, Leer(Function() Filas(r.dgvarticulorecepcion)))
        ' Another order picked in the combo before saving doesn't take the receipt of these items.
        Ejecutar(Sub()
                     r.dgvarticulorecepcion.Rows(0).Cells("Cant_Recibida").Value = 2D
                     ' The combo is switched to the other OC after the items were sent. The save
                     ' must still attach the reception to the OC the items came from.
                     r.cmbOrdenCompra.SelectedValue = otra
                     r.btnGuardar.PerformClick()
                 End Sub)
        Esperar(Function() Not r.Visible)
        ' One reception is stored for the original OC and none for the one picked last.
        Assert.Equal(1, CInt(Escalar("select count(*) from OCRecepcion where ocr_oc_id=@p0", oc)))
        Assert.Equal(0, CInt(Escalar("select count(*) from OCRecepcion where ocr_oc_id=@p0", otra)))
    End Sub
End Class

''' <summary>Old flow: workshop requests (PedidosTaller) with their lines, states and the state report.</summary>
<Collection("Programa")>
Public Class ComprasPedidosTallerTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit runs this before each test. The admin login and Limpiar give every request test the
    ''' same starting point.
    ''' </summary>
    Public Sub New()
        IngresarAdmin()
        Limpiar()
    End Sub

    ''' <summary>
    ''' Closes every form after each test, including any form still open after a failed assert.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CerrarTodo()
    End Sub

    ' A bus with its corporate cost centre, an open OT and a mechanic who may request.
    Private Function Unidad(ByRef ot As Integer, ByRef solicita As String, ByRef ccosto As String) As String
        ' n serves as both the employee id and the name suffix, so it must be a number that no
        ' other employee row uses.
        Dim n = Nuevo()
        Dim bus = "W" & n
        ' CrearOT returns the work order id, which reaches the caller through ot and is typed into
        ' TxtOT later.
        ot = CrearOT(bus)
        ccosto = "Cliente " & n
        ' The bus is linked to a new client cost centre by looking up bus_id from its number. The
        ' request form then shows that centre's name.
        Ejecutar("insert into CCBUS (ccbus_cc_id, ccbus_bus_id, ccbus_FechaIng) select @p0, bus_id, @p1 from T_Buses where bus_nro=@p2", CrearCentroCliente(ccosto), Now.Date, bus)
        ' Position 1 is inserted only when it is missing. Each call can then insert employees with
        ' emp_carg_id 1 without a duplicate key.
        If CInt(Escalar("select count(*) from T_CARGOS where carg_id=1")) = 0 Then Ejecutar("insert into T_CARGOS (carg_id, carg_nombre) values (1, 'MECANICO')")
        ' The employee is active, works at local 5, and has surname "Mecanico"+n and first name
        ' "Taller".
        Ejecutar("insert into T_EMPLEADOS (emp_id, emp_apellidos, emp_nombres, emp_estado, emp_local_id, emp_carg_id) values (@p0, @p1, 'Taller', 'ACTIVO', 5, 1)", n, "Mecanico" & n)
        ' This is "surname, first name", the text CboSolicita is set to in order to pick this
        ' employee.
        solicita = "Mecanico" & n & ", Taller"
        Return bus
    End Function

    Private Function AbrirPedidos() As FrmRegPedidos
        Ejecutar(Sub() Principal.RegistroPedidosToolStripMenuItem.PerformClick())
        Return Forma(Of FrmRegPedidos)()
    End Function

    Private Function CrearPedido(bus As String, estado As String, Optional ot As Integer = 0) As Integer
        ' The next ped_id is max+1, and isnull makes it 1 when the table is empty. The id is
        ' returned so tests can find the request.
        Dim id = CInt(Escalar("select isnull(max(ped_id),0)+1 from PedidosTaller"))
        ' The procedure's arguments are positional: id, OT, a date one day back, the bus found by
        ' number, and fixed local, user and type values. The state goes last, so callers choose
        ' PREPEDIDO, PEDIDO or SOLICITA.
        Ejecutar("exec sppedidostaller_insert @p0, @p1, @p2, 1, (select bus_id from T_Buses where bus_nro=@p3), 5, 1, 'Sistemas', 'admin', 'Compra', 'Anterior', @p4", id, ot, Now.AddDays(-1), bus, estado)
        Return id
    End Function

    <Fact>
    Public Sub SeRegistraUnPedidoDelTallerYQuedaSeleccionado()
        Dim ot As Integer, solicita As String = "", ccosto As String = ""
        ' The request for another bus adds rows to the list, so the test can show that the saved
        ' request, not the row picked before, ends up selected.
        Dim otro = "X" & Nuevo()
        CrearOT(otro)
        Dim bus = Unidad(ot, solicita, ccosto)
        CrearPedido(otro, "PREPEDIDO")
        CrearPedido(otro, "PREPEDIDO")
        Dim f = AbrirPedidos()
        Ejecutar(Sub()
                     f.BtnSolicita.PerformClick()
                     f.DgvPedidos.CurrentCell = f.DgvPedidos.Rows(1).Cells(0)
                     f.BtnNuevo.PerformClick()
                     f.CboUnidad.SelectedIndex = f.CboUnidad.FindStringExact(bus)
                 End Sub)
        ' Choosing the bus fills the plate as "PL-" plus the bus number, and fills the cost centre
        ' with its client centre.
        Assert.Equal("PL-" & bus, Leer(Function() f.CboPlaca.Text))
        Assert.Equal(ccosto, Leer(Function() f.CboCostos.Text))
        Ejecutar(Sub()
                     f.TxtOT.Text = CStr(ot)
                     f.CboCOperaciones.Text = "Taller-Lima"
                     f.CboSolicita.Text = solicita
                     f.TxtObservacion.Text = "Frenos delanteros"
                     f.BtnGuarda.PerformClick()
                 End Sub)
        ' The request just saved has the highest ped_id, because tests run one at a time.
        Dim id = CInt(Escalar("select max(ped_id) from PedidosTaller"))
        Dim p = Consultar("select ped_estado, ped_ot_id, ped_observacion, ped_loc_id, ped_emp_id, Ped_cc_id from PedidosTaller where ped_id=@p0", id).Rows(0)
        Assert.Equal({"PREPEDIDO", CStr(ot), "Frenos delanteros", "5"}, {CStr(p(0)), CStr(p(1)), CStr(p(2)), CStr(p(3))})
        ' Ped_cc_id must hold the ccclicorp_id that v_CcostoCliCorp gives for this bus's client
        ' centre.
        Assert.Equal(CInt(Escalar("select ccclicorp_id from v_CcostoCliCorp where clicorp_nombre=@p0", ccosto)), CInt(p(5)))
        ' The header shows the request just saved, with its observation.
        Assert.Equal(CStr(id), Leer(Function() f.TxtId.Text))
        Assert.Equal("Frenos delanteros", Leer(Function() f.TxtObservacion.Text))

        ' Without an observation nothing is saved.
        Ejecutar(Sub()
                     ' The same fields are entered again but TxtObservacion is left out, so the
                     ' save must stop with "Datos Incompletos".
                     f.BtnNuevo.PerformClick()
                     f.CboUnidad.SelectedIndex = f.CboUnidad.FindStringExact(bus)
                     f.TxtOT.Text = CStr(ot)
                     f.CboCOperaciones.Text = "Taller-Lima"
                     f.CboSolicita.Text = solicita
                     f.BtnGuarda.PerformClick()
                 End Sub)
        Assert.Contains("Datos Incompletos", Mensajes)
        ' The highest ped_id is unchanged, so the refused save inserted no request.
        Assert.Equal(id, CInt(Escalar("select max(ped_id) from PedidosTaller")))
    End Sub

    <Fact>
    Public Sub LasLineasDelPedidoSeAgreganEditanConfirmanYBorranYSeCargaElKit()
        Dim ot As Integer, solicita As String = "", ccosto As String = ""
        Dim bus = Unidad(ot, solicita, ccosto)
        Dim id = CrearPedido(bus, "PREPEDIDO", ot)
        Dim art = CrearArticulo("Zapata " & bus)
        Dim kit = CrearArticulo("Filtro kit " & bus)
        ' A model of its own, so kits other tests give model 1 stay out.
        Dim modelo = CInt(Escalar("select isnull(max(mod_id),0)+1 from ModeloBus"))
        Ejecutar("insert into ModeloBus (mod_id, mod_nombre) values (@p0, @p1)", modelo, "Modelo " & bus)
        Ejecutar("update T_Buses set bus_mod_id=@p0 where bus_nro=@p1", modelo, bus)
        ' The kit line sets 3 as its quantity. "Cargar" must copy that 3 into the request line.
        Ejecutar("insert into ModeloArticulo (modart_mod_id, modart_art_id, modart_pm_id, modart_cantidad) values (@p0, @p1, 1, 3)", modelo, kit)
        Dim f = AbrirPedidos()
        Ejecutar(Sub()
                     f.BtnSolicita.PerformClick()
                     Elegir(f.DgvPedidos, "nrocompra", id)
                     ' Modifica switches the chosen request to editing, so "<<" (BtnAdd) adds
                     ' lines to it.
                     f.BtnModifica.PerformClick()
                     f.TxtCodigo.Text = CStr(art)
                     f.TxtCantidad.Text = "4"
                     f.TxtPrecio.Text = "15.5"
                     f.TxtDetItem.Text = "eje delantero"
                     f.BtnAdd.PerformClick()
                 End Sub)
        Dim linea = CInt(Escalar("select dtp_id from DTPedidostaller where dtp_ped_id=@p0 and dtp_art_id=@p1", id, art))
        ' The price 15.5 is stored with its decimal part.
        Assert.Equal(15.5D, CDec(Escalar("select dtp_Precio from DTPedidostaller where dtp_id=@p0", linea)))
        ' Click the line, change the quantity, "<<" again: the same line is updated.
        Ejecutar(Sub()
                     ' Clicking the line loads it into the entry fields. The next "<<" then
                     ' updates that line with quantity 6 rather than adding a second one.
                     Elegir(f.DgvDetPedidos, "id", linea)
                     Evento(f.DgvDetPedidos, "OnClick", EventArgs.Empty)
                     f.TxtCantidad.Text = "6"
                     f.BtnAdd.PerformClick()
                 End Sub)
        Assert.Equal(6D, CDec(Escalar("select dtp_cantsol from DTPedidostaller where dtp_id=@p0", linea)))
        ' The request still has a single line after the edit.
        Assert.Equal(1, CInt(Escalar("select count(*) from DTPedidostaller where dtp_ped_id=@p0", id)))

        ' Model + plan "Cargar" adds the kit.
        Ejecutar(Sub()
                     ' The drop-down event is raised before FindStringExact, as happens when a
                     ' user opens the list.
                     Evento(f.CboMant, "OnDropDown", EventArgs.Empty)
                     f.CboMant.SelectedIndex = f.CboMant.FindStringExact("M")
                     f.BtnCargar.PerformClick()
                 End Sub)
        ' The kit article arrives with quantity 3 from ModeloArticulo. The grid now shows two
        ' lines: the brake shoe and the kit.
        Assert.Equal(3D, CDec(Escalar("select dtp_cantsol from DTPedidostaller where dtp_ped_id=@p0 and dtp_art_id=@p1", id, kit)))
        Assert.Equal(2, Leer(Function() Filas(f.DgvDetPedidos)))

        ' The "X" column toggles the clicked line Pedido <-> Solicita; other columns change nothing.
        Dim clic = Sub(columna As String)
                       Ejecutar(Sub()
                                    Elegir(f.DgvDetPedidos, "id", linea)
                                    Evento(f.DgvDetPedidos, "OnCellClick", New DataGridViewCellEventArgs(f.DgvDetPedidos.Columns(columna).Index, f.DgvDetPedidos.CurrentCell.RowIndex))
                                End Sub)
                   End Sub
        ' The first click on "confirm" turns Pedido into Solicita.
        clic("confirm")
        Assert.Equal("Solicita", Escalar("select dtp_estado from DTPedidostaller where dtp_id=@p0", linea))
        ' A click on the "articulo" column leaves the state where it was.
        clic("articulo")
        Assert.Equal("Solicita", Escalar("select dtp_estado from DTPedidostaller where dtp_id=@p0", linea))
        ' A second click on "confirm" switches the line back to Pedido.
        clic("confirm")
        Assert.Equal("Pedido", Escalar("select dtp_estado from DTPedidostaller where dtp_id=@p0", linea))
        ' Double-click deletes that line only.
        Ejecutar(Sub()
                     ' Double-clicking the line deletes it from DTPedidostaller.
                     Elegir(f.DgvDetPedidos, "id", linea)
                     Evento(f.DgvDetPedidos, "OnDoubleClick", EventArgs.Empty)
                 End Sub)
        ' Only the kit line is left, so the double-click deleted the one line and nothing else.
        Assert.Equal({kit}, Consultar("select dtp_art_id from DTPedidostaller where dtp_ped_id=@p0", id).Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))).ToArray())
    End Sub

    <Fact>
    Public Sub ElPedidoPasaPorSusEstadosSeAnulaYSeRestaura()
        Dim ot As Integer, solicita As String = "", ccosto As String = ""
        Dim bus = Unidad(ot, solicita, ccosto)
        Dim id = CrearPedido(bus, "PREPEDIDO", ot)
        ' The second request gets no lines. It exists to test the send refusal, the annulment and
        ' the restore.
        Dim vacio = CrearPedido(bus, "PREPEDIDO", ot)
        ' The "Servicio" family is inserted only when it does not exist yet, with max(fam_id)+1,
        ' so repeated runs find a single row for it.
        Ejecutar("insert into FamiliaArt (fam_id, fam_nombre, fam_clas_id) select max(fam_id)+1, 'Servicio', 1 from FamiliaArt where not exists (select 1 from FamiliaArt where fam_nombre='Servicio')")
        Dim serv = CrearArticulo("Rectificado " & bus, CInt(Escalar("select fam_id from FamiliaArt where fam_nombre='Servicio'")))
        ' A line of 80 is added for the service article, so the first request has something to
        ' send.
        Ejecutar("exec spDtpedidos2_insert @p0, @p1, 80, 1, 0, ''", id, serv)
        Dim f = AbrirPedidos()
        ' The state, the type and the importance are joined into one string, such as
        ' "PEDIDO/Servicio/3", so each step needs one assert.
        Dim estado = Function(p As Integer) CStr(Escalar("select ped_estado + '/' + ped_tipopedido + '/' + cast(ped_importancia as varchar) from PedidosTaller where ped_id=@p0", p))
        ' "PrePedido" list, priority Alto, "Enviar Pedido".
        Ejecutar(Sub()
                     f.BtnSolicita.PerformClick()
                     Elegir(f.DgvPedidos, "nrocompra", id)
                     f.OptAlto.PerformClick()
                     ' The request is chosen again after the priority click, before the request is
                     ' sent.
                     Elegir(f.DgvPedidos, "nrocompra", id)
                     f.BtnEnvPedido.PerformClick()
                 End Sub)
        ' Sending turns PREPEDIDO into PEDIDO. Priority Alto is stored as importance 3.
        Assert.Equal("PEDIDO/Servicio/3", estado(id))
        ' A request with no lines can't be sent.
        Ejecutar(Sub()
                     Elegir(f.DgvPedidos, "nrocompra", vacio)
                     f.BtnEnvPedido.PerformClick()
                 End Sub)
        ' The messages are joined, because "Verificar Pedido" may be only part of a longer text.
        Assert.Contains("Verificar Pedido", String.Join("|", Mensajes))
        Assert.Equal("PREPEDIDO/Compra/1", estado(vacio))

        ' Double-click cancels it; "Anulados" lists it; double-click there restores it.
        Respuestas.Enqueue(DialogResult.Yes)
        ' With Yes queued, double-clicking a PREPEDIDO request annuls it, and its type and
        ' importance stay as they were.
        Ejecutar(Sub()
                     Elegir(f.DgvPedidos, "nrocompra", vacio)
                     Evento(f.DgvPedidos, "OnDoubleClick", EventArgs.Empty)
                 End Sub)
        Assert.Equal("ANULADO/Compra/1", estado(vacio))
        Respuestas.Enqueue(DialogResult.Yes)
        ' In the "Anulados" list the same double-click, answered Yes, restores the request as
        ' PEDIDO, not PREPEDIDO.
        Ejecutar(Sub()
                     f.BtnAnulado.PerformClick()
                     Elegir(f.DgvPedidos, "nrocompra", vacio)
                     Evento(f.DgvPedidos, "OnDoubleClick", EventArgs.Empty)
                 End Sub)
        Assert.Equal("PEDIDO/Compra/1", estado(vacio))

        ' "Pedido" lists both; a request in process can't be cancelled; only Operaciones/Administracion approve.
        Limpiar()
        ' A SOLICITA request is made to test the approval step.
        Dim sol = CrearPedido(bus, "SOLICITA", ot)
        Ejecutar(Sub()
                     ' In the "Pedido" list, double-clicking a request that is already in process
                     ' is refused with the first message.
                     f.BtnPedido.PerformClick()
                     Elegir(f.DgvPedidos, "nrocompra", id)
                     Evento(f.DgvPedidos, "OnDoubleClick", EventArgs.Empty)
                     f.BtnRequiere.PerformClick()
                     Elegir(f.DgvPedidos, "nrocompra", sol)
                     f.BtnAprobar.PerformClick()
                 End Sub)
        ' The admin user gets the second message, because approval is kept for Operaciones or
        ' Administracion.
        Assert.Equal({"Este Pedido Pedido Ya Se Encuentra en Proceso!", "No tienes Autorizacion para Este Proceso"}, Mensajes.ToArray())
        Assert.Equal("SOLICITA/Compra/1", estado(sol))
    End Sub

    <Fact>
    Public Sub UnaSedeConPagosSinRegistrarNoAbreNuevosPedidos()
        Dim bus = "Y" & Nuevo()
        CrearOT(bus)
        Dim prov = CrearProveedor("Pagados " & bus)
        For i = 1 To 2
            ' Two purchases are inserted, with payments CANCELADO and paid ten days ago at
            ' Taller-Lima. They make up the "2 pendientes" reported below.
            Ejecutar("insert into Compras (oc_fechasol, oc_prov_id, oc_monto, oc_estado, Oc_estadopago, Oc_FechaAbono, Oc_localsol) values (@p0, @p1, 10, 'AUTORIZADO', 'CANCELADO', @p2, 'Taller-Lima')", Now.AddDays(-20), prov, Now.Date.AddDays(-10))
        Next
        ' A Taller-Lima employee is created and logged in. The pending-payment check runs for that
        ' session, not for the admin.
        Dim emp = CrearEmpleado("Asistente" & bus, "MECANICA", "y" & bus, "Taller-Lima", 2)
        Ingresar("u" & emp, "y" & bus)
        Try
            ' The warning shown when the form opens is answered No. It must be the first message
            ' and name the 2 unregistered payments.
            Respuestas.Enqueue(DialogResult.No)
            Dim f = AbrirPedidos()
            Assert.Contains("Tienes 2 pendientes de registrar", Mensajes.First())
            ' Clears the opening warning, so Single can demand exactly one message from Nuevo.
            Limpiar()
            Respuestas.Enqueue(DialogResult.No)
            ' With payments still pending, Nuevo is refused and GrpDatos stays disabled.
            Ejecutar(Sub() f.BtnNuevo.PerformClick())
            Assert.Contains("No puedes continuar hasta registralos", Mensajes.Single())
            Assert.False(Leer(Function() f.GrpDatos.Enabled))
            ' Forms are closed while the employee's session is still active. Finally then restores
            ' the admin login, so the next test's constructor finds the session it expects even
            ' when an assert failed.
            CerrarTodo()
        Finally
            IngresarAdmin()
        End Try
    End Sub

    <Fact>
    Public Sub ElReporteDeEstadoDePedidosSeExporta()
        Dim ot As Integer, solicita As String = "", ccosto As String = ""
        Dim bus = Unidad(ot, solicita, ccosto)
        Dim id = CrearPedido(bus, "PEDIDO", ot)
        Dim art = CrearArticulo("Amortiguador " & bus)
        ' The line is a quantity of 2 of the new article. The exported report must then contain
        ' its name.
        Ejecutar("exec spDtpedidos2_insert @p0, @p1, 10, 2, 0, ''", id, art)
        Dim f = AbrirPedidos()
        Dim antes = Libros()
        Ejecutar(Sub()
                     f.BtnRepPedido.PerformClick()
                     f.DtpDesde.Value = Now.Date.AddDays(-3)
                     f.DtpHasta.Value = Now.Date
                     ' Both "all" boxes are ticked, so the report covers every sede and plate
                     ' within the three-day range.
                     f.ChkTodos.Checked = True
                     f.ChkBuses.Checked = True
                     f.BtnExpRep.PerformClick()
                 End Sub)
        ' Exactly one new workbook holds the request's article.
        Assert.Equal(antes + 1, Libros())
        Assert.Contains("Amortiguador " & bus, UltimoLibro())
        ' A range with no requests says so and writes nothing.
        Ejecutar(Sub()
                     f.BtnRepPedido.PerformClick()
                     ' A one-day range five years back holds no requests. The export shows a
                     ' message and writes no workbook.
                     f.DtpDesde.Value = Now.Date.AddYears(-5)
                     f.DtpHasta.Value = Now.Date.AddYears(-5)
                     f.BtnExpRep.PerformClick()
                 End Sub)
        Assert.Contains("No se encuentran coincidencias", Mensajes)
        ' The workbook count stays at antes + 1, so the empty range wrote nothing.
        Assert.Equal(antes + 1, Libros())
    End Sub

    <Fact>
    Public Sub ElPedidoDeUnaUnidadDeClienteMuestraSuCentroDeCostoYSeModifica()
        Dim ot As Integer, solicita As String = "", ccosto As String = ""
        Dim bus = Unidad(ot, solicita, ccosto)
        Dim id = CrearPedido(bus, "PREPEDIDO", ot)
        ' The request gets the client centre directly in the database. The list must show its name
        ' in the CCostos column.
        Ejecutar("update PedidosTaller set Ped_cc_id=(select ccclicorp_id from v_CcostoCliCorp where clicorp_nombre=@p0) where ped_id=@p1", ccosto, id)
        Dim f = AbrirPedidos()
        Ejecutar(Sub()
                     f.BtnSolicita.PerformClick()
                     Elegir(f.DgvPedidos, "nrocompra", id)
                 End Sub)
        Assert.Equal(ccosto, Leer(Function() CStr(f.DgvPedidos.CurrentRow.Cells("CCostos").Value)))
        Ejecutar(Sub()
                     ' Modifying only the observation of a request that has a client centre must
                     ' pass validation and save.
                     f.BtnModifica.PerformClick()
                     f.TxtObservacion.Text = "Cambio de zapatas"
                     f.BtnGuarda.PerformClick()
                 End Sub)
        Assert.DoesNotContain("Datos Incompletos", Mensajes)
        Assert.Equal("Cambio de zapatas", Escalar("select ped_observacion from PedidosTaller where ped_id=@p0", id))
    End Sub

    <Fact>
    Public Sub ElReporteDeEstadoListaLosTalleres()
        Dim f = AbrirPedidos()
        Ejecutar(Sub()
                     f.BtnRepPedido.PerformClick()
                     ' Ticking and then unticking "all" re-enables the sede combo, which then
                     ' shows its first entry, Taller-Lima.
                     f.ChkTodos.Checked = True
                     f.ChkTodos.Checked = False
                 End Sub)
        Assert.Equal("Taller-Lima", Leer(Function() f.CboRepSede.Text))
    End Sub

    <Fact>
    Public Sub ElReporteDeEstadoGuardaLaSedeYLaPlacaElegidas()
        ' Two more buses give the plate combo entries beyond its first one, so its last entry is a
        ' different plate.
        CrearOT("Q" & Nuevo())
        CrearOT("Q" & Nuevo())
        Dim f = AbrirPedidos()
        ' Picking a sede and a plate unchecks "all" and keeps the one picked.
        Ejecutar(Sub()
                     f.BtnRepPedido.PerformClick()
                     ' The last sede is Taller-PtePiedra. Picking a sede and a plate must untick
                     ' both "all" boxes.
                     f.CboRepSede.SelectedIndex = f.CboRepSede.Items.Count - 1
                     f.CboRPlaca.SelectedIndex = f.CboRPlaca.Items.Count - 1
                 End Sub)
        Assert.Equal("Taller-PtePiedra", Leer(Function() f.CboRepSede.Text))
        Assert.Equal(Leer(Function() CStr(f.CboRPlaca.Items(f.CboRPlaca.Items.Count - 1))), Leer(Function() f.CboRPlaca.Text))
        Assert.False(Leer(Function() f.ChkTodos.Checked OrElse f.ChkBuses.Checked))
        ' Checking "all" again keeps it checked; unchecking it shows the first sede and plate.
        Ejecutar(Sub()
                     ' Ticking both boxes again must keep them ticked, even though the combos
                     ' already hold a choice.
                     f.ChkTodos.Checked = True
                     f.ChkBuses.Checked = True
                 End Sub)
        Assert.True(Leer(Function() f.ChkTodos.Checked AndAlso f.ChkBuses.Checked))
        Ejecutar(Sub()
                     ' Unticking brings both combos back to their first entries.
                     f.ChkTodos.Checked = False
                     f.ChkBuses.Checked = False
                 End Sub)
        Assert.Equal("Taller-Lima", Leer(Function() f.CboRepSede.Text))
        Assert.Equal(Leer(Function() CStr(f.CboRPlaca.Items(0))), Leer(Function() f.CboRPlaca.Text))
    End Sub
End Class

''' <summary>Old flow: the OC console that authorizes, annuls and recovers the OCs of workshop requests.</summary>
<Collection("Programa")>
Public Class ComprasConsultaOCTests
    Implements IDisposable

    ''' <summary>
    ''' Runs before each console test. It logs in as the admin, who may authorize and annul, and
    ''' clears the queued messages and answers.
    ''' </summary>
    Public Sub New()
        IngresarAdmin()
        Limpiar()
    End Sub

    ''' <summary>
    ''' Closes the console and any other open form after each test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CerrarTodo()
    End Sub

    ''' <summary>A request of the OT's bus waiting in state OC, with a client cost centre; returns ped_id.</summary>
    Private Function PedidoEnOC(ot As Integer, bus As String, motivo As String) As Integer
        ' Same max+1 pattern as the other request helpers, so isnull gives 1 on an empty table.
        Dim ped = CInt(Escalar("select isnull(max(ped_id),0)+1 from PedidosTaller"))
        ' The parameters are used out of order. @p4 is the new client cost centre, @p3 the bus
        ' number, and @p5 the motive, which becomes the request's reason. The request starts in
        ' state OC.
        Ejecutar("exec sppedidostaller_insert @p0, @p1, @p2, @p4, (select bus_id from T_Buses where bus_nro=@p3), 5, 1, 'Sistemas', 'admin', 'Compra', @p5, 'OC'", ped, ot, Now.AddDays(-1), bus, CrearCentroCliente("Cliente " & bus), motivo)
        Return ped
    End Function

    ''' <summary>An OC of the request for the amount, with its pending payment due on vence; returns oc_id.</summary>
    Private Function OCConProvision(ped As Integer, bus As String, prov As Integer, monto As Decimal, vence As Date) As Integer
        ' The OC uses cost centre 1, currency SOLES, cash payment and the given amount, in state
        ' OC.
        Ejecutar("insert into Compras (oc_ped_id, oc_bus_id, oc_Cc_id, oc_fechasol, oc_prov_id, oc_tipomoneda, oc_forma_id, Oc_dtformapago, oc_monto, oc_estado) select @p0, bus_id, 1, @p1, @p2, 'SOLES', 1, 'Contado', @p4, 'OC' from T_Buses where bus_nro=@p3", ped, Now.AddDays(-1), prov, bus, monto)
        ' max(oc_id) is the OC inserted just above, because tests run one at a time.
        Dim oc = CInt(Escalar("select max(oc_id) from Compras"))
        ' The payment row is inserted by position. @p1, the oc_id, goes in the last column, which
        ' is prov_origen_id, the column the estados queries join on. @p3 is the due date, @p4 the
        ' amount, and both states are PENDIENTE.
        Ejecutar("insert into ProvisionPagos values ((select max(prov_id)+1 from ProvisionPagos), @p0, 0, 'P', @p2, 0, 0, '', @p3, 'SOLES', @p4, 'PENDIENTE', 0, '', 'PENDIENTE', 1, 'Contado', @p1)", Now.Date, oc, prov, vence, monto)
        Return oc
    End Function

    ''' <summary>Chooses the request and its OC, presses the button and accepts with the notes.</summary>
    Private Sub ConNotas(f As FrmConsultaOC, boton As Button, ped As Integer, oc As Integer, notas As String)
        ' The request is chosen before its OC, because DgvCompras lists the OCs of the current
        ' request. The action button is pressed before the notes are typed, and Aceptar applies
        ' the action.
        Ejecutar(Sub()
                     Elegir(f.DgvPedidos, "ped_id", ped)
                     Elegir(f.DgvCompras, "oc_id", oc)
                     boton.PerformClick()
                     f.TxtNotasAdmin.Text = notas
                     f.BtnAceptar.PerformClick()
                 End Sub)
    End Sub

    <Fact>
    Public Sub LaConsolaAutorizaAnulaYRecuperaLaOCDeUnPedido()
        Dim bus = "C" & Nuevo()
        Dim ot = CrearOT(bus)
        Dim art = CrearArticulo("Compresor " & bus)
        Dim prov = CrearProveedor("Aire Bus " & bus)
        Dim ped = PedidoEnOC(ot, bus, "Compresor")
        Dim oc = OCConProvision(ped, bus, prov, 150.5D, Now.Date)
        ' The request line points to the OC through dtp_oc. This gives the four-table join in
        ' estados one row per OC.
        Ejecutar("insert into DTPEDIDOSTALLER (dtp_ped_id, dtp_art_id, dtp_Precio, dtp_cantsol, dtp_cantcomp, dtp_estado, dtp_oc) values (@p0, @p1, 150.5, 1, 1, 'OC', @p2)", ped, art, oc)
        ' The states of the OC, the request, the line and the payment are joined into one string,
        ' so one assert covers the state change of all four.
        Dim estados = Function() CStr(Escalar("select c.oc_estado + '/' + p.ped_estado + '/' + d.dtp_estado + '/' + v.prov_estado from Compras c, PedidosTaller p, DTPEDIDOSTALLER d, ProvisionPagos v where c.oc_id=@p0 and p.ped_id=c.oc_ped_id and d.dtp_oc=c.oc_id and v.prov_origen_id=c.oc_id", oc))

        Lanzar(Sub() Principal.ConsultaDeOCToolStripMenuItem.PerformClick())
        Dim f = Forma(Of FrmConsultaOC)()
        ' Pending list: the request, its OC and lines; authorize with a note.
        Ejecutar(Sub() Elegir(f.DgvPedidos, "ped_id", ped))
        ' Choosing the request loads its OT label, its single OC and its single line.
        Assert.Equal("OT: " & ot, Leer(Function() f.LblOT.Text))
        Assert.Equal(1, Leer(Function() Filas(f.DgvCompras)))
        Assert.Equal(1, Leer(Function() Filas(f.DgvDetPedidos)))
        ConNotas(f, f.BtnAutorizar, ped, oc, "Aprobado gerencia")
        ' Authorizing moves all four records to AUTORIZADO at once.
        Assert.Equal("AUTORIZADO/AUTORIZADO/AUTORIZADO/AUTORIZADO", estados())
        Dim c = Consultar("select oc_locallog, OC_empautoriza_id, oc_fechaautoriza, OC_CORRELATIVO from Compras where oc_id=@p0", oc).Rows(0)
        ' The admin note is stored in oc_locallog. The authorizing user and today's date are saved
        ' with it.
        Assert.Equal("Aprobado gerencia", c(0))
        Assert.Equal(modgen.xus_id, CInt(c(1)))
        Assert.Equal(Now.Date, CDate(c(2)).Date)
        Assert.Equal(oc, CInt(c(3)))                                        ' the OC keeps its own number
        Assert.EndsWith(".50", Leer(Function() f.LblImporteSH.Text))        ' the day's total keeps its cents

        ' "Autorizadas" lists it; annulled (confirmed) it moves to "Anuladas", where it is recovered.
        Ejecutar(Sub() f.BtnAutorizadas.PerformClick())
        Respuestas.Enqueue(DialogResult.Yes)
        ' In the "Autorizadas" list, BtnAnular with Yes moves all four records to "ANULADO OC".
        ConNotas(f, f.BtnAnular, ped, oc, "Proveedor sin stock")
        Assert.Equal("ANULADO OC/ANULADO OC/ANULADO OC/ANULADO OC", estados())
        Ejecutar(Sub() f.BtnAnuladas.PerformClick())
        Respuestas.Enqueue(DialogResult.Yes)
        ' In the "Anuladas" list the same button recovers the OC, and all four states go back to
        ' OC.
        ConNotas(f, f.BtnAnular, ped, oc, "Recuperada")
        Assert.Equal("OC/OC/OC/OC", estados())
    End Sub

    <Fact>
    Public Sub VariasOCsSeAutorizanJuntasYSeVenElDetalleLosProgramadosYElCombustible()
        Dim bus = "F" & Nuevo()
        Dim ot = CrearOT(bus)
        Dim prov = CrearProveedor("Lubricantes " & bus)
        ' A fuel row for this bus is inserted ten days back and priced at 15 per unit for 50
        ' units. The fuel view then lists the bus's plate.
        Ejecutar("insert into Petroleo (pet_fecha, pet_prov_id, pet_tipodoc_id, pet_bus_id, pet_cantidad, pet_precio, pet_us_id, pet_loc_id, pet_cc_id) select @p0, @p1, 1, bus_id, 50, 15, 1, 5, 1 from T_Buses where bus_nro=@p2", Now.AddDays(-10), prov, bus)
        Dim ped = PedidoEnOC(ot, bus, "Aceites")
        Dim ocs As New List(Of Integer)
        ' The two OCs of 40 each fall due today and in seven days. They test the day's detail and
        ' the programmed list.
        For Each vence In {Now.Date, Now.Date.AddDays(7)}
            ocs.Add(OCConProvision(ped, bus, prov, 40, vence))
        Next
        Lanzar(Sub() Principal.ConsultaDeOCToolStripMenuItem.PerformClick())
        Dim f = Forma(Of FrmConsultaOC)()
        ' The fuel button caption is read before it is clicked, once the console has opened with
        ' the fuel row in place.
        Assert.Equal("Combustible Incompletos", Leer(Function() f.BtnCombustible.Text))
        Dim antes = Libros()
        Ejecutar(Sub()
                     ' The fuel list is shown and then exported. The workbook must contain the bus
                     ' plate.
                     f.BtnCombustible.PerformClick()
                     f.BtnExport.PerformClick()
                 End Sub)
        Assert.Equal(antes + 1, Libros())
        Assert.Contains("PL-" & bus, UltimoLibro())

        ' Authorizing a request with two OCs asks "Una"/"Todos"; "Todos" authorizes both.
        Ejecutar(Sub()
                     Elegir(f.DgvPedidos, "ped_id", ped)
                     f.BtnAutorizar.PerformClick()
                     f.TxtNotasAdmin.Text = "Ambas"
                     f.BtnAceptar.PerformClick()
                 End Sub)
        Assert.Equal(2, CInt(Escalar("select count(*) from Compras where oc_ped_id=@p0 and oc_estado='OC'", ped)))
        Ejecutar(Sub() f.BtnTodos.PerformClick())
        Assert.Equal(2, CInt(Escalar("select count(*) from Compras where oc_ped_id=@p0 and oc_estado='AUTORIZADO' and oc_locallog='Ambas'", ped)))
        ' Each OC keeps its own oc_id as its number. Ordering by oc_id matches the order in which
        ' ocs was filled.
        Assert.Equal(ocs, Consultar("select OC_CORRELATIVO from Compras where oc_ped_id=@p0 order by oc_id", ped).Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))).ToList())
        ' The request turns AUTORIZADO once its OCs are.
        Assert.Equal("AUTORIZADO", Escalar("select ped_estado from PedidosTaller where ped_id=@p0", ped))

        ' The day's detail lists the OC due today; "PP" the one programmed for later.
        Ejecutar(Sub() f.BtnVerDetalle.PerformClick())
        ' The OC due today, ocs(0), appears in the day's detail.
        Assert.Contains(ocs(0), Leer(Function() f.DgvDetalle.Rows.Cast(Of DataGridViewRow).Select(Function(r) CInt(r.Cells("oc_iddet").Value)).ToList()))
        Ejecutar(Sub() f.BtnPP.PerformClick())
        ' The OC due in seven days appears under "PP", with that due date.
        Assert.Contains(Now.Date.AddDays(7), Leer(Function() f.DgvProgramados.Rows.Cast(Of DataGridViewRow).Select(Function(r) CDate(r.Cells(0).Value).Date).ToList()))
    End Sub

    <Fact>
    Public Sub UnaDeDosOCsSeAutorizaSolaYLaOtraSeAnulaYRecuperaSinTocarLaPrimera()
        Dim bus = "K" & Nuevo()
        Dim ot = CrearOT(bus)
        Dim art = CrearArticulo("Zapata " & bus)
        Dim prov = CrearProveedor("Frenos " & bus)
        Dim ped = PedidoEnOC(ot, bus, "Frenos")
        Dim ocs As New List(Of Integer)
        ' Amounts of 800 and 700 give two OCs, each with its own line and its own payment.
        ' Together they make the request's 1,500.00.
        For Each monto In {800, 700}
            ocs.Add(OCConProvision(ped, bus, prov, monto, Now.Date))
            Ejecutar("insert into DTPEDIDOSTALLER (dtp_ped_id, dtp_art_id, dtp_Precio, dtp_cantsol, dtp_cantcomp, dtp_estado, dtp_oc) values (@p0, @p1, @p2, 1, 1, 'OC', @p3)", ped, art, monto, ocs.Last())
        Next
        ' One string per OC, ordered by oc_id, so the first element is always ocs(0).
        Dim estados = Function() Consultar("select c.oc_estado + '/' + d.dtp_estado + '/' + v.prov_estado from Compras c, DTPEDIDOSTALLER d, ProvisionPagos v where c.oc_ped_id=@p0 and d.dtp_oc=c.oc_id and v.prov_origen_id=c.oc_id order by c.oc_id", ped).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray()
        Lanzar(Sub() Principal.ConsultaDeOCToolStripMenuItem.PerformClick())
        Dim f = Forma(Of FrmConsultaOC)()
        ' "Una" authorizes only the chosen OC, with its own number; the request keeps the 1,500.00 of both.
        ConNotas(f, f.BtnAutorizar, ped, ocs(0), "Frenos")
        ' "Una" authorizes only ocs(0). The other OC stays OC, and its payment stays PENDIENTE.
        Ejecutar(Sub() f.BtnUna.PerformClick())
        Assert.Equal({"AUTORIZADO/AUTORIZADO/AUTORIZADO", "OC/OC/PENDIENTE"}, estados())
        Assert.Equal(ocs(0), CInt(Escalar("select OC_CORRELATIVO from Compras where oc_id=@p0", ocs(0))))
        ' The request amount stays at 800 + 700 = 1500, even though only one OC was authorized.
        Assert.Equal(1500D, CDec(Escalar("select PED_MONTO from PedidosTaller where ped_id=@p0", ped)))
        ' Annulling and recovering the other OC leaves the authorized one, its lines and its payment alone.
        Respuestas.Enqueue(DialogResult.Yes)
        ' Annulling ocs(1) changes only its own OC, line and payment. The first string stays
        ' AUTORIZADO.
        ConNotas(f, f.BtnAnular, ped, ocs(1), "Frenos")
        Assert.Equal({"AUTORIZADO/AUTORIZADO/AUTORIZADO", "ANULADO OC/ANULADO OC/ANULADO OC"}, estados())
        Ejecutar(Sub() f.BtnAnuladas.PerformClick())
        Respuestas.Enqueue(DialogResult.Yes)
        ' Recovering ocs(1) from "Anuladas" brings back state OC for its OC, line and payment
        ' only.
        ConNotas(f, f.BtnAnular, ped, ocs(1), "Frenos")
        Assert.Equal({"AUTORIZADO/AUTORIZADO/AUTORIZADO", "OC/OC/OC"}, estados())
    End Sub

    <Fact>
    Public Sub SoloAlgunasSedesAutorizanOAnulan()
        Dim bus = "D" & Nuevo()
        Dim ot = CrearOT(bus)
        Dim ped = PedidoEnOC(ot, bus, "Puerta")
        ' This OC is left without a payment row, because only the refusals are checked.
        Ejecutar("insert into Compras (oc_ped_id, oc_bus_id, oc_Cc_id, oc_fechasol, oc_prov_id, oc_tipomoneda, oc_forma_id, Oc_dtformapago, oc_monto, oc_estado) select @p0, bus_id, 1, @p1, @p2, 'SOLES', 1, 'Contado', 90, 'OC' from T_Buses where bus_nro=@p3", ped, Now.AddDays(-1), CrearProveedor("Puertas " & bus), bus)
        Dim oc = CInt(Escalar("select max(oc_id) from Compras"))
        ' A Taller-Lima employee is created and logged in as the user whom both actions must
        ' refuse.
        Dim emp = CrearEmpleado("Jefe" & bus, "MECANICA", "j" & bus, "Taller-Lima", 5)
        Ingresar("u" & emp, "j" & bus)
        Try
            Lanzar(Sub() Principal.ConsultaDeOCToolStripMenuItem.PerformClick())
            Dim f = Forma(Of FrmConsultaOC)()
            Ejecutar(Sub()
                         Elegir(f.DgvPedidos, "ped_id", ped)
                         Elegir(f.DgvCompras, "oc_id", oc)
                         ' Authorize and annul are each tried once with Aceptar. Each one must
                         ' produce its own refusal, in this order.
                         f.BtnAutorizar.PerformClick()
                         f.BtnAceptar.PerformClick()
                         f.BtnAnular.PerformClick()
                         f.BtnAceptar.PerformClick()
                     End Sub)
            Assert.Equal({"USUARIO NO PERMITIDO PARA AUTORIZAR OC", "USUARIO NO PERMITIDO PARA ANULAR OC"}, Mensajes.ToArray())
            ' After both refusals the OC is still in state OC.
            Assert.Equal("OC", Escalar("select oc_estado from Compras where oc_id=@p0", oc))
            ' Forms are closed while the employee is still logged in, and Finally logs the admin
            ' back in.
            CerrarTodo()
        Finally
            IngresarAdmin()
        End Try
    End Sub
End Class

''' <summary>The purchasing helper forms: supplier master, article search, request status view.</summary>
<Collection("Programa")>
Public Class ComprasMaestrosTests
    Implements IDisposable

    ''' <summary>
    ''' Runs before each test in this class, with the admin login and empty message and answer
    ''' queues.
    ''' </summary>
    Public Sub New()
        IngresarAdmin()
        Limpiar()
    End Sub

    ''' <summary>
    ''' Closes every form after each test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CerrarTodo()
    End Sub

    <Fact>
    Public Sub SeRegistraUnProveedorYLaOCLoOfrece()
        ' The supplier name is unique to this run, so the duplicate check below refuses this
        ' test's own supplier.
        Dim nombre = "Importadora " & Nuevo()
        Lanzar(Sub() Principal.ProveedoresMenuItem.PerformClick())
        Dim p = Forma(Of FrmProveedor)()
        Ejecutar(Sub()
                     p.BtnNuevo.PerformClick()
                     p.TxtNombre.Text = nombre
                     p.TxtRuc.Text = "20555666777"
                     p.BtnGuardar.PerformClick()
                 End Sub)
        Assert.Contains("Registro guardado", Mensajes)
        ' The RUC is stored as prov_doc, and the new supplier starts Activo.
        Assert.Equal("20555666777/Activo", Escalar("select prov_doc + '/' + prov_estado from Proveedores where prov_nombre=@p0", nombre))
        ' The same name again, or none, is refused.
        Limpiar()
        Ejecutar(Sub()
                     p.BtnNuevo.PerformClick()
                     p.TxtNombre.Text = nombre
                     p.BtnGuardar.PerformClick()
                     ' After the duplicate refusal, saving with an empty name gives the second
                     ' message.
                     p.TxtNombre.Text = ""
                     p.BtnGuardar.PerformClick()
                 End Sub)
        Assert.Equal({"Ya existe un proveedor con ese nombre o RUC", "Ingrese la razon social del proveedor (sin el caracter |)"}, Mensajes.ToArray())
        ' The master is closed so that the copy opened from the OC screen is found with Abiertos.
        Cerrar(p)

        ' From a new OC, "..." opens the master; the supplier list is re-read on return.
        Dim otro = "Distribuidora " & Nuevo()
        Ejecutar(Sub() Principal.BtnOrdenes.PerformClick())
        Dim o = Forma(Of FrmOrdenDeCompra)()
        ' Nueva OC is started with Lanzar, and FrmGenerarOC is then fetched with Forma.
        Lanzar(Sub() o.btnNuevaOC.PerformClick())
        Dim g = Forma(Of FrmGenerarOC)()
        Lanzar(Sub() g.btnProv.PerformClick())
        ' The test waits until the master opened by "..." is visible before taking it from
        ' Abiertos.
        Esperar(Function() Abiertos().OfType(Of FrmProveedor).Any(Function(f) f.Visible))
        p = Leer(Function() Abiertos().OfType(Of FrmProveedor).First())
        Ejecutar(Sub()
                     p.BtnNuevo.PerformClick()
                     p.TxtNombre.Text = otro
                     p.BtnGuardar.PerformClick()
                     ' Closing the master returns to FrmGenerarOC, which must read the supplier
                     ' list again. The wait below succeeds only once the new name is in
                     ' cboProveedor.
                     p.Close()
                 End Sub)
        Esperar(Function() g.cboProveedor.Items.Contains(otro))
    End Sub

    <Fact>
    Public Sub ElArticuloSeBuscaParaElPedidoYSeVeElEstadoDelPedido()
        Dim bus = "B" & Nuevo()
        Dim ot = CrearOT(bus)
        ' The price 45.5 must come back from the search as the text "45.5".
        Dim art = CrearArticulo("Retrovisor " & bus, precio:=45.5D)
        Dim ped = CInt(Escalar("select isnull(max(ped_id),0)+1 from PedidosTaller"))
        Ejecutar("exec sppedidostaller_insert @p0, @p1, @p2, 1, (select bus_id from T_Buses where bus_nro=@p3), 5, 1, 'Sistemas', 'admin', 'Compra', 'Espejos', 'PREPEDIDO'", ped, ot, Now, bus)
        Ejecutar("exec spDtpedidos2_insert @p0, @p1, 45.5, 2, 0, ''", ped, art)
        ' The OC amount is 91, that is 45.5 × 2 from the request line, and the status view lists
        ' this OC against the request.
        Ejecutar("insert into Compras (oc_ped_id, oc_fechasol, oc_prov_id, oc_monto, oc_estado) values (@p0, @p1, @p2, 91, 'OC')", ped, Now, CrearProveedor("Espejos " & bus))
        Ejecutar(Sub() Principal.RegistroPedidosToolStripMenuItem.PerformClick())
        Dim f = Forma(Of FrmRegPedidos)()
        ' Double-click on the article code opens the search; double-click on a row brings it back.
        Ejecutar(Sub()
                     f.BtnSolicita.PerformClick()
                     Elegir(f.DgvPedidos, "nrocompra", ped)
                     f.BtnModifica.PerformClick()
                     ' Double-clicking the code box opens FrmBuscaArticulos.
                     Evento(f.TxtCodigo, "OnDoubleClick", EventArgs.Empty)
                 End Sub)
        Dim b = Forma(Of FrmBuscaArticulos)()
        Ejecutar(Sub()
                     b.TxtBuscar.Text = "Retrovisor " & bus
                     ' Searching the full article name leaves its row current. The double-click
                     ' returns code, name and price, and closes the search.
                     Evento(b.DataGridView1, "OnDoubleClick", EventArgs.Empty)
                 End Sub)
        Esperar(Function() Not b.Visible)
        Assert.Equal({CStr(art), "Retrovisor " & bus, "45.5"}, Leer(Function() {f.TxtCodigo.Text, f.TxtArticulos.Text, f.TxtPrecio.Text}))

        ' "Ver Pedidos..." shows the request with its OC and lines.
        Ejecutar(Sub() f.BtnPedidos.PerformClick())
        Dim v = Forma(Of FrmEstadoOrden)()
        Ejecutar(Sub()
                     ' The status view is filled by request number. It must show one request in
                     ' PREPEDIDO, with one OC and one line.
                     v.TxtPedido.Text = CStr(ped)
                     v.BtnVer.PerformClick()
                 End Sub)
        Assert.Equal(1, Leer(Function() Filas(v.DgvPedidos)))
        Assert.Equal("PREPEDIDO", Leer(Function() CStr(v.DgvPedidos.Rows(0).Cells("Estado").Value)))
        Assert.Equal(1, Leer(Function() Filas(v.DgvCompras)))
        Assert.Equal(1, Leer(Function() Filas(v.DgvDetalle)))
    End Sub

    <Fact>
    Public Sub UnaCompraSinRucSeConfirmaConSuDocumento()
        Dim bus = "Z" & Nuevo()
        Dim ot = CrearOT(bus)
        Dim art = CrearArticulo("Pintura " & bus)
        ' The supplier is inserted directly with a five-digit document, unlike the eleven-digit
        ' RUC typed in the supplier master test.
        Dim prov = CInt(Escalar("select isnull(max(prov_id),0)+1 from Proveedores"))
        Ejecutar("insert into Proveedores (prov_id, prov_nombre, prov_doc) values (@p0, @p1, '10443')", prov, "Ferreteria " & bus)
        Dim ped = CInt(Escalar("select isnull(max(ped_id),0)+1 from PedidosTaller"))
        ' The request starts as AUTORIZADO, matching the OC and the line inserted below, which
        ' this form confirms.
        Ejecutar("exec sppedidostaller_insert @p0, @p1, @p2, 1, (select bus_id from T_Buses where bus_nro=@p3), 5, 1, 'Sistemas', 'admin', 'Compra', 'Pintura', 'AUTORIZADO'", ped, ot, Now, bus)
        Ejecutar("insert into Compras (oc_ped_id, oc_Cc_id, oc_fechasol, oc_prov_id, oc_monto, oc_estado) values (@p0, 1, @p1, @p2, 60, 'AUTORIZADO')", ped, Now.AddDays(-1), prov)
        Dim oc = CInt(Escalar("select max(oc_id) from Compras"))
        ' The line of 3 units at 20 matches the OC's 60, and points to the OC through dtp_oc.
        Ejecutar("insert into DTPEDIDOSTALLER (dtp_ped_id, dtp_art_id, dtp_Precio, dtp_cantsol, dtp_cantcomp, dtp_estado, dtp_oc) values (@p0, @p1, 20, 3, 3, 'AUTORIZADO', @p2)", ped, art, oc)
        Ejecutar(Sub()
                     Principal.RegFacturasToolStripMenuItem.PerformClick()
                     ' The warehouse form is reached through its My.Forms default instance, in the
                     ' same UI call as the menu click. Its list is loaded with BtnVer before the
                     ' OC is chosen.
                     RaldeLin.My.MyProject.Forms.FrmIngAlmacen.BtnVer.PerformClick()
                     Elegir(RaldeLin.My.MyProject.Forms.FrmIngAlmacen.DgvPedidos, "NroCom", oc)
                     RaldeLin.My.MyProject.Forms.FrmIngAlmacen.BtnRendicion.PerformClick()
                 End Sub)
        Dim v = Forma(Of FrmValidacionPedido)()
        Assert.Equal("Ferreteria " & bus, Leer(Function() v.LblProveedor.Text))
        ' Both the document and (for goods not yet received) the warehouse are required.
        Ejecutar(Sub() v.BtnConfirma.PerformClick())
        Assert.Contains("FALTAN DATOS: TIPO Y NRO DE DOCUMENTO", Mensajes)
        ' Yes answers the confirmation question, so the purchase goes through once the document
        ' and warehouse are filled.
        Respuestas.Enqueue(DialogResult.Yes)
        Ejecutar(Sub()
                     v.CboDocumento.Text = "Boleta"
                     v.TxtDocumento.Text = "B-12"
                     v.CboAlmacen.Text = "Almacen-Lima"
                     v.BtnConfirma.PerformClick()
                 End Sub)
        Assert.Contains("Compra confirmada", Mensajes)
        ' The OC becomes SUSTENTADO and stores the document number "B-12" in OC_factura.
        Assert.Equal("SUSTENTADO/B-12", Escalar("select oc_estado + '/' + OC_factura from Compras where oc_id=@p0", oc))
        ' The confirmation puts the line's 3 units into inventory type 1. The stock in warehouse 8
        ' becomes 3, because the article is new.
        Assert.Equal(3D, CDec(Escalar("select inv_cantidad from Inventario where inv_doc_id=@p0 and inv_art_id=@p1 and inv_tipoInv_id=1", oc, art)))
        Assert.Equal(3D, CDec(Escalar("select ArtAlm_stock from ArticuloAlmacen where ArtAlm_Art_id=@p0 and ArtAlm_Alm_id=8", art)))
        ' The request line, matched by its OC, is marked REGISTRADO.
        Assert.Equal("REGISTRADO", Escalar("select dtp_estado from DTPEDIDOSTALLER where dtp_oc=@p0", oc))
    End Sub
End Class
End Namespace
