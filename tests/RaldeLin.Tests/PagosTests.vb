Imports System.Drawing
Imports System.IO
Imports System.IO.Compression
Imports System.Reflection
Imports System.Xml.Linq
Imports RaldeLin

''' <summary>
''' Payments and administration: provisions (FrmRegPagos), invoice entry of a received order
''' (FrmIngAlmacen → FrmIngFact), the multi-criteria purchase query, invoiced OCs of a supplier,
''' detraction types, sub-contract clients, parts delivered on a day, bills (Generar Letras),
''' returns and cost centres, each driven from MDIPrincipal as a user does.
''' </summary>
<Collection("Programa")>
Public Class PagosTests

    ''' <summary>
    ''' The RUCs of the two test suppliers: 8101 is the usual one, and 8102 is the other supplier
    ''' whose rows cannot be paid together with 8101's.
    ''' </summary>
    Private Const Ruc1 As String = "20181000001"
    Private Const Ruc2 As String = "20181000002"
    ''' <summary>
    ''' Set once the shared rows with fixed ids are in. The field is Shared, so the rows are written
    ''' once for as long as the class stays loaded, and later tests reuse them.
    ''' </summary>
    Private Shared preparado As Boolean

    ' ---------- data ----------

    ''' <summary>Suppliers, account, expense class/type, cost centre and its site, once.</summary>
    Private Shared Sub DatosBase()
        ' Admin login comes before the early return, so every test starts as admin even when the
        ' data is already there. SoloLosNiveles5y10AbrenLaProvisionDePagos logs in as another
        ' user.
        IngresarAdmin()
        If preparado Then Return
        Ejecutar("insert into Proveedores (prov_id, prov_nombre, prov_doc, prov_estado) values (8101, 'PROVEEDOR PAGOS SAC', @p0, 'Activo')", Ruc1)
        Ejecutar("insert into Proveedores (prov_id, prov_nombre, prov_doc, prov_estado) values (8102, 'OTRO PROVEEDOR PAGOS SA', @p0, 'Activo')", Ruc2)
        Ejecutar("insert into Bancos (ban_id, ban_nombre, ban_estado) values (8101, 'BANCO PAGOS', 'Activo')")
        ' A positional insert, so the values follow the table's column order. It links supplier
        ' 8101 to bank 8101, which lets the form fill in the bank when the supplier is chosen.
        Ejecutar("insert into CuentaProveedor values (8101, 8101, 8101, 'Corriente', '0011-8101', 'PROVEEDOR PAGOS SAC', 1)")
        Ejecutar("insert into CLASEGRESO values (8101, 'Gastos Pagos')")
        Ejecutar("insert into TIPOEGRESO values (8101, 'Servicios Pagos', 8101, 'Activo', '4')")
        Ejecutar("insert into CCostos values (8101, 'CC PAGOS', 'Activo')")
        Ejecutar("insert into ClienteCorporativo values (8101, 'CC PAGOS', 'Activo')")
        Ejecutar("insert into CcostoCliCorp values (8101, 8101, 1, 'Activo')")
        Ejecutar("insert into SedeCCostos values (8101, 8101, 1, 'Activo')")
        Ejecutar("insert into T_EMPLEADOS (emp_id, emp_apellidos, emp_nombres, emp_estado) values (8101, 'Caja', 'Pagos', 'Activo')")
        ' Employee 8101 is used by NuevaCompra as both the requester and the authoriser of each
        ' order.
        Ejecutar("insert into T_Privempleado (emp_id, priv_usuario, priv_clave, priv_local, priv_nivel, priv_loc_id) values (8101, 'FINALIZADO', 'x-8101', 'Sistemas', 1, 1)")
        preparado = True
    End Sub

    ''' <summary>A request and its purchase order; returns the OC id.</summary>
    Private Shared Function NuevaCompra(ped As Integer, prov As Integer, estado As String, forma As Integer, monto As Decimal) As Integer
        ' Each request is dated yesterday and already AUTORIZADO, so its order falls inside date
        ' ranges that end today.
        Ejecutar("insert into PedidosTaller (ped_id, ped_fecha, ped_emp_id, ped_local, ped_estado) values (@p0, @p1, 8101, 'Sistemas', 'AUTORIZADO')", ped, Now.AddDays(-1))
        Ejecutar("insert into Compras (oc_ped_id, oc_Cc_id, oc_fechasol, oc_prov_id, oc_forma_id, oc_monto, oc_estado, oc_fechaautoriza, OC_empautoriza_id, Oc_locAlm_id) values (@p0, 8101, @p1, @p2, @p3, @p4, @p5, @p1, 8101, 1)", ped, Now.AddDays(-1), prov, forma, monto, estado)
        ' The new order's id is the highest oc_id, so this relies on no other purchase being
        ' written in between.
        Return CInt(Escalar("select max(oc_id) from Compras"))
    End Function

    Private Shared Sub NuevaProvision(id As Integer, origen As Integer, prov As Integer, moneda As String, monto As Decimal, estpago As String, Optional forma As String = "", Optional vence As Date = Nothing)
        ' A Date parameter left at Nothing is the type's default value and compares equal to
        ' Nothing, so "no due date" becomes today.
        If vence = Nothing Then vence = Today
        ' The values go in the table's column order. @p0 is the id, from which both the code (8111
        ' gives FAC-8111) and the number (F001-8111) are built. @p1 is today's date, @p3 the
        ' supplier, @p4 the due date, @p5 the currency, @p6 the amount, @p7 the payment state, @p8
        ' the form of payment, and the origin @p2 goes last.
        Ejecutar("insert into ProvisionPagos values (@p0, @p1, 8101, 'FAC-' + cast(@p0 as varchar(10)), @p3, 8101, 8101, 'Provision de prueba', @p4, @p5, @p6, 'AUTORIZADO', 1, 'F001-' + cast(@p0 as varchar(10)), @p7, 1, @p8, @p2)",
                 id, Today, origen, prov, vence, moneda, monto, estpago, forma)
    End Sub

    ' ---------- driving the forms ----------

    ''' <summary>Clicks the menu item and returns the open form of that type.</summary>
    Private Shared Function Abrir(Of T As Form)(menu As Func(Of ToolStripItem)) As T
        Ejecutar(Sub() menu().PerformClick())
        ' Taking the last open form of type T gives the instance the click just opened, even if an
        ' older one is still open.
        Return Leer(Function() Abiertos().OfType(Of T)().Last())
    End Function

    ''' <summary>Starts an action that opens a modal dialog, without waiting for it to close.</summary>
    Private Shared Sub Lanzar(accion As Action)
        ' BeginInvoke queues the action on Principal's thread and returns at once. A click that
        ' shows a modal dialog therefore does not hold up the test, and Visible then waits for the
        ' dialog.
        Principal.BeginInvoke(New MethodInvoker(Sub() accion()))
    End Sub

    Private Shared Function Visible(Of T As Form)() As T
        ' Waits until some instance of T is visible, then returns the first visible one. Hidden
        ' instances are skipped.
        Esperar(Function() Abiertos().OfType(Of T)().Any(Function(f) f.Visible))
        Return Leer(Function() Abiertos().OfType(Of T)().First(Function(f) f.Visible))
    End Function

    Private Shared Sub Cerrar(Of T As Form)()
        Ejecutar(Sub()
                     ' ToList takes a snapshot, because closing a form can change the open-forms
                     ' list while the loop walks it.
                     For Each f In Abiertos().OfType(Of T)().ToList()
                         f.Close()
                     Next
                 End Sub)
    End Sub

    ''' <summary>
    ''' A click on a grid cell: the cell becomes current, then CellClick and CellContentClick; a
    ''' check box then turns over.
    ''' </summary>
    Private Shared Sub Clic(dgv As DataGridView, columna As String, fila As Integer)
        Dim args As New DataGridViewCellEventArgs(dgv.Columns(columna).Index, fila)
        ' The cell is made current before the events so that handlers reading CurrentCell see it.
        ' CellClick and then CellContentClick follow, the order of a real click on cell content.
        dgv.CurrentCell = dgv(columna, fila)
        For Each nombre In {"OnCellClick", "OnCellContentClick"}
            GetType(DataGridView).GetMethod(nombre, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(dgv, {args})
        Next
        ' Raising the events does not change a check box's value, so the tick is flipped here,
        ' after the handlers have run.
        If TypeOf dgv.Columns(columna) Is DataGridViewCheckBoxColumn Then dgv(columna, fila).Value = Not CBool(dgv(columna, fila).Value)
    End Sub

    ''' <summary>Picks an item of a combo from its list.</summary>
    Private Shared Sub Elegir(cbo As ComboBox, texto As String)
        ' Clearing the selection first means choosing the item that is already selected still
        ' raises a selection change.
        cbo.SelectedIndex = -1
        cbo.SelectedItem = texto
    End Sub

    Private Shared Sub Teclear(caja As Control, tecla As Char)
        ' Raises KeyPress as if the key had been typed into the box. Chr(13) stands for Enter.
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(caja, {New KeyPressEventArgs(tecla)})
    End Sub

    Private Shared Function Fila(dgv As DataGridView, columna As String, valor As Object) As Integer
        For Each r As DataGridViewRow In dgv.Rows
            ' "" & Value turns a null or DBNull cell into "". Comparing the texts lets the integer
            ' 8114 match the cell text "8114". The result is -1 when no row matches, which the
            ' tests use to show a row has left the list.
            If CStr("" & r.Cells(columna).Value) = CStr(valor) Then Return r.Index
        Next
        Return -1
    End Function

    Private Shared Function Valores(dgv As DataGridView, columna As String) As List(Of String)
        ' The new-row placeholder of an editable grid is skipped, so only real rows are returned.
        Return dgv.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr("" & r.Cells(columna).Value)).ToList()
    End Function

    ''' <summary>Cells (A1 → text) of the sheet holding data in the newest workbook exported since the mark.</summary>
    Private Shared Function LibroNuevo(desde As Date) As Dictionary(Of String, String)
        Dim carpeta As String = Environment.GetEnvironmentVariable("RALDELIN_EXCEL")
        ' Only workbooks written at or after the mark are considered, and the newest of those is
        ' taken. Last throws when nothing has been written since the mark.
        Dim archivo = New DirectoryInfo(carpeta).GetFiles("*.xlsx").Where(Function(f) f.LastWriteTime >= desde).OrderBy(Function(f) f.LastWriteTime).Last()
        Dim mejor As New Dictionary(Of String, String)
        Using zip = ZipFile.OpenRead(archivo.FullName)
            ' Every worksheet is read and the one with the most cells is kept, so the data sheet
            ' is found whatever its place in the workbook. On a tie the earlier sheet stays.
            For Each hoja In zip.Entries.Where(Function(e) e.FullName.StartsWith("xl/worksheets/"))
                Dim celdas As New Dictionary(Of String, String)
                Using s = hoja.Open()
                    For Each c In XDocument.Load(s).Descendants().Where(Function(x) x.Name.LocalName = "c")
                        celdas(c.Attribute("r").Value) = String.Concat(c.Descendants().Where(Function(x) x.Name.LocalName = "t" OrElse x.Name.LocalName = "v").Select(Function(x) x.Value))
                    Next
                End Using
                If celdas.Count > mejor.Count Then mejor = celdas
            Next
        End Using
        Return mejor
    End Function

    Private Shared Function Marca() As Date
        ' Returns a time one second before the call, then waits 1.1 s, so the export that follows
        ' is written about 2.1 s after the mark.
        Dim d As Date = Now.AddSeconds(-1)
        Threading.Thread.Sleep(1100)
        Return d
    End Function

    ' ---------- 1-4: payment provisions ----------

    <Fact>
    Public Sub UnaProvisionNuevaSeGuardaSeListaYSeCorrige()
        DatosBase()
        Limpiar()
        Dim frm = Abrir(Of FrmRegPagos)(Function() Principal.ProvicionDePagosMenuItem)
        Try
            Ejecutar(Sub()
                         ' Nuevo comes first because it clears the form for a new entry before the
                         ' fields are filled.
                         frm.BtnNuevo.PerformClick()
                         Elegir(frm.CboClase, "Gastos Pagos")
                         Elegir(frm.cborubro, "Servicios Pagos")
                         Elegir(frm.CboCCosto, "CC PAGOS")
                         Elegir(frm.CboProvedor, "PROVEEDOR PAGOS SAC")
                         frm.RdbUsd.Checked = True
                         frm.TxtImporte.Text = "250.5"
                         Elegir(frm.CboEstado, "AUTORIZADO")
                         Elegir(frm.CboTDocumento, "Factura")
                         frm.TxtNroDoc.Text = "F001-900"
                         frm.TxtMotivoOc.Text = "Alquiler de grua"
                     End Sub)
            ' Choosing the supplier fills in its RUC and, through its account, the bank.
            Assert.Equal(Ruc1, Leer(Function() frm.TxtRuc.Text))
            Assert.Equal("AUTORIZADO", Leer(Function() frm.CboEstado.Text))
            Assert.Equal("BANCO PAGOS", Leer(Function() frm.CboBanco.Text))
            Ejecutar(Sub() frm.BtnGuardar.PerformClick())
            Dim id As Integer = CInt(Escalar("select max(prov_id) from ProvisionPagos"))
            Dim p = Consultar("select * from ProvisionPagos where prov_id=@p0", id).Rows(0)
            ' The stored code is FAC- followed by the new id.
            Assert.Equal("FAC-" & id, p("prov_codigo"))
            Assert.Equal(8101, CInt(p("prov_cc_id")))
            Assert.Equal(8101, CInt(p("prov_prov_id")))
            Assert.Equal(250.5D, CDec(p("prov_monto")))
            ' A new provision starts as PENDIENTE payment, with the AUTORIZADO state chosen in the
            ' form.
            Assert.Equal("PENDIENTE", p("prov_estpago"))
            Assert.Equal("AUTORIZADO", p("prov_estado"))
            ' The cash view shows it, with its supplier account, and counts the rows.
            Dim r As Integer = Leer(Function() Fila(frm.DgvProvision, "Id", id))
            Assert.True(r >= 0)
            Assert.Equal("BANCO PAGOS", Leer(Function() frm.DgvProvision("Banco", r).Value))
            ' LblRegistros shows the grid's row count.
            Assert.Equal(Leer(Function() frm.DgvProvision.RowCount.ToString()), Leer(Function() frm.LblRegistros.Text))

            ' Correcting: dates, concept and document are written; the amount is not.
            Ejecutar(Sub()
                         Clic(frm.DgvProvision, "Proveedor", r)
                         frm.BtnModificar.PerformClick()
                         frm.TxtNroDoc.Text = "F001-901"
                         frm.TxtMotivoOc.Text = "Alquiler de grua corregido"
                         ' The amount is typed as 999 but the modify save leaves it at 250.5. Only
                         ' the dates, concept and document number are written.
                         frm.TxtImporte.Text = "999"
                         frm.DTVencimiento.Value = Today.AddDays(-2)
                         frm.BtnGuardar.PerformClick()
                     End Sub)
            p = Consultar("select * from ProvisionPagos where prov_id=@p0", id).Rows(0)
            Assert.Equal("F001-901", p("prov_nrodoc"))
            Assert.Equal("Alquiler de grua corregido", p("prov_concepto"))
            Assert.Equal(Today.AddDays(-2), CDate(p("prov_fechavence")))
            Assert.Equal(250.5D, CDec(p("prov_monto")))
        Finally
            Cerrar(Of FrmRegPagos)()
        End Try
    End Sub

    <Fact>
    Public Sub LasVistasDeProvisionesFiltranPorFormaDePagoYEstado()
        DatosBase()
        ' Five provisions cover the forms of payment Letras, Credito and Contado and the states
        ' PENDIENTE, CANCELADO and PROCESO. 8115 is a pending cash provision due in ten days.
        NuevaProvision(8111, 8101, 8101, "SOLES", 10, "PENDIENTE", "Letras")
        NuevaProvision(8112, 8101, 8101, "SOLES", 20, "PENDIENTE", "Credito")
        NuevaProvision(8113, 8101, 8101, "SOLES", 30, "CANCELADO", "Contado")
        NuevaProvision(8114, 8101, 8101, "SOLES", 40, "PROCESO", "Contado")
        NuevaProvision(8115, 8101, 8101, "SOLES", 50, "PENDIENTE", "Contado", Today.AddDays(10))
        Dim frm = Abrir(Of FrmRegPagos)(Function() Principal.ProvicionDePagosMenuItem)
        Try
            ' vista clicks a view button and returns the ids starting with 811, sorted. This keeps
            ' only this test's 8111 to 8115 and leaves out rows from other tests.
            Dim vista = Function(boton As Func(Of Button)) As List(Of String)
                            Return Leer(Function()
                                            boton().PerformClick()
                                            Return Valores(frm.DgvProvision, "Id").Where(Function(v) v.StartsWith("811")).OrderBy(Function(v) v).ToList()
                                        End Function)
                        End Function
            ' Among these, Contado lists only the PROCESO row. The cancelled one and the one due
            ' in ten days are not listed.
            Assert.Equal({"8114"}, vista(Function() frm.BtnContado))
            ' A row in PROCESO is drawn in red.
            Assert.Equal(Color.Red, Leer(Function() frm.DgvProvision.Rows(Fila(frm.DgvProvision, "Id", 8114)).DefaultCellStyle.ForeColor))
            Assert.Equal({"8111"}, vista(Function() frm.BtnLetras))
            Assert.Equal({"8112"}, vista(Function() frm.BtnCreditos))
            Assert.Equal({"8111", "8112", "8113", "8114", "8115"}, vista(Function() frm.BtnTodos))
            Assert.Equal({"8113"}, vista(Function() frm.BtnCancelados))
            Assert.Equal(Leer(Function() frm.DgvProvision.RowCount.ToString()), Leer(Function() frm.LblRegistros.Text))
        Finally
            Cerrar(Of FrmRegPagos)()
        End Try
    End Sub

    <Fact>
    Public Sub CanceladosNoListaLaFilaDeArranque()
        DatosBase()
        Dim frm = Abrir(Of FrmRegPagos)(Function() Principal.ProvicionDePagosMenuItem)
        Try
            Ejecutar(Sub() frm.BtnCancelados.PerformClick())
            ' The Cancelados view has no row with Id 0.
            Assert.Equal(-1, Leer(Function() Fila(frm.DgvProvision, "Id", 0)))
        Finally
            Cerrar(Of FrmRegPagos)()
        End Try
    End Sub

    <Fact>
    Public Sub UnaProvisionNuevaNoTomaNiCancelaLaCompraDeIgualId()
        DatosBase()
        ' A cost centre whose id is also an order's id.
        Dim oc = NuevaCompra(8221, 8101, "FACTURADO", 1, 90)
        Ejecutar("insert into CCostos values (8221, 'CC MANUAL', 'Activo')")
        Ejecutar("insert into ClienteCorporativo values (8221, 'CC MANUAL', 'Activo')")
        Ejecutar("insert into CcostoCliCorp values (@p0, 8221, 1, 'Activo')", oc)
        Dim frm = Abrir(Of FrmRegPagos)(Function() Principal.ProvicionDePagosMenuItem)
        Try
            Ejecutar(Sub()
                         frm.BtnNuevo.PerformClick()
                         Elegir(frm.CboCCosto, "CC MANUAL")
                         Elegir(frm.CboProvedor, "PROVEEDOR PAGOS SAC")
                         frm.TxtImporte.Text = "75"
                         Elegir(frm.CboEstado, "AUTORIZADO")
                         frm.BtnGuardar.PerformClick()
                     End Sub)
            Dim id As Integer = CInt(Escalar("select max(prov_id) from ProvisionPagos"))
            Dim r As Integer = Leer(Function() Fila(frm.DgvProvision, "Id", id))
            ' The provision shows the manual cost centre and NroPed 0, so no order is attached to
            ' it.
            Assert.Equal({"CC MANUAL", "0"}, Leer(Function() {CStr(frm.DgvProvision("Ccostos", r).Value), CStr(frm.DgvProvision("NroPed", r).Value)}))
            Ejecutar(Sub() Clic(frm.DgvProvision, "EstChk", r))
            ' Paying asks two questions, so two Yes answers are queued.
            Respuestas.Enqueue(DialogResult.Yes)
            Respuestas.Enqueue(DialogResult.Yes)
            Ejecutar(Sub() frm.btnpagar.PerformClick())
            Assert.Equal("CANCELADO", Escalar("select prov_estpago from ProvisionPagos where prov_id=@p0", id))
            ' Oc_estadopago stays null: paying the provision did not touch the order with the same
            ' id.
            Assert.Equal(DBNull.Value, Escalar("select Oc_estadopago from Compras where oc_id=@p0", oc))
        Finally
            Cerrar(Of FrmRegPagos)()
        End Try
    End Sub

    <Fact>
    Public Sub PagarMarcaLasProvisionesYSusComprasComoCanceladas()
        DatosBase()
        Dim oc1 = NuevaCompra(8121, 8101, "FACTURADO", 1, 100)
        Dim oc2 = NuevaCompra(8122, 8101, "FACTURADO", 1, 60)
        Dim oc3 = NuevaCompra(8123, 8102, "FACTURADO", 1, 70)
        NuevaProvision(8121, oc1, 8101, "SOLES", 100, "PENDIENTE")
        NuevaProvision(8122, oc2, 8101, "SOLES", 60, "PENDIENTE")
        NuevaProvision(8123, oc3, 8102, "SOLES", 70, "PENDIENTE")
        Limpiar()
        Dim frm = Abrir(Of FrmRegPagos)(Function() Principal.ProvicionDePagosMenuItem)
        Try
            ' Paying with nothing ticked is refused.
            Ejecutar(Sub() frm.btnpagar.PerformClick())
            Assert.Contains("Marque Registro a Cancelar", Mensajes)
            Dim f = Function(id As Integer) Leer(Function() Fila(frm.DgvProvision, "Id", id))
            Dim r1 = f(8121), r2 = f(8122), r3 = f(8123)
            ' Ticking writes PROCESO at once; a click on the row's text does not.
            Ejecutar(Sub() Clic(frm.DgvProvision, "EstChk", r1))
            Assert.True(Leer(Function() CBool(frm.DgvProvision("EstChk", r1).Value)))
            Assert.Equal("PROCESO", Escalar("select prov_estpago from ProvisionPagos where prov_id=8121"))
            Ejecutar(Sub() Clic(frm.DgvProvision, "Proveedor", r2))
            Assert.Equal("PENDIENTE", Escalar("select prov_estpago from ProvisionPagos where prov_id=8122"))
            ' Another supplier's row can't join the ticked ones.
            Limpiar()
            ' The first tick sets supplier 8101 as the reference. A row of supplier 8102 is
            ' refused and left unticked.
            Ejecutar(Sub() Clic(frm.DgvProvision, "EstChk", r3))
            Assert.Contains("REGISTRO NO CUMPLE CON DATOS SIMILARES", Mensajes)
            Assert.False(Leer(Function() CBool(frm.DgvProvision("EstChk", r3).Value)))
            Ejecutar(Sub() Clic(frm.DgvProvision, "EstChk", r2))
            Assert.True(Leer(Function() CBool(frm.DgvProvision("EstChk", r2).Value)))
            Limpiar()
            Respuestas.Enqueue(DialogResult.Yes)
            Respuestas.Enqueue(DialogResult.Yes)
            Ejecutar(Sub() frm.btnpagar.PerformClick())
            ' The message gives the count of ticked rows and their total, 100 + 60 = 160, with the
            ' two spaces as the form writes them.
            Assert.Contains(Mensajes, Function(m) m.Contains("Tiene Selecionado  2 registros") AndAlso m.Contains("Importe Total de  160"))
            Assert.Equal(2, CInt(Escalar("select count(*) from ProvisionPagos where prov_id in (8121, 8122) and prov_estpago='CANCELADO'")))
            Assert.NotEqual("CANCELADO", Escalar("select prov_estpago from ProvisionPagos where prov_id=8123"))
            ' Paying also marks the orders behind the two provisions CANCELADO, while 8102's order
            ' stays null.
            Assert.Equal(2, CInt(Escalar("select count(*) from Compras where oc_id in (@p0, @p1) and Oc_estadopago='CANCELADO'", oc1, oc2)))
            Assert.Equal(DBNull.Value, Escalar("select Oc_estadopago from Compras where oc_id=@p0", oc3))
            ' The paid row is no longer listed after payment.
            Assert.Equal(-1, f(8121))
        Finally
            Cerrar(Of FrmRegPagos)()
        End Try
    End Sub

    <Fact>
    Public Sub TrasUnaMarcaRechazadaYRecargarSePuedeMarcarOtraVez()
        DatosBase()
        NuevaProvision(8124, NuevaCompra(8124, 8101, "FACTURADO", 1, 40), 8101, "SOLES", 40, "PENDIENTE")
        NuevaProvision(8125, NuevaCompra(8125, 8102, "FACTURADO", 1, 50), 8102, "SOLES", 50, "PENDIENTE")
        Dim frm = Abrir(Of FrmRegPagos)(Function() Principal.ProvicionDePagosMenuItem)
        Try
            Dim f = Function(id As Integer) Leer(Function() Fila(frm.DgvProvision, "Id", id))
            Dim r1 = f(8124), r2 = f(8125)
            Ejecutar(Sub() Clic(frm.DgvProvision, "EstChk", r1))
            Ejecutar(Sub() Clic(frm.DgvProvision, "EstChk", r2))
            ' The first tick makes 8101 the reference, so 8125 of supplier 8102 is refused and
            ' stays PENDIENTE.
            Assert.False(Leer(Function() CBool(frm.DgvProvision("EstChk", r2).Value)))
            Assert.Equal("PENDIENTE", Escalar("select prov_estpago from ProvisionPagos where prov_id=8125"))
            ' The reload drops every tick, so the next tick sets a new reference and stays.
            Ejecutar(Sub() frm.BtnContado.PerformClick())
            ' The reload can move rows, so the row index is looked up again before the second try.
            r2 = f(8125)
            Ejecutar(Sub() Clic(frm.DgvProvision, "EstChk", r2))
            Assert.True(Leer(Function() CBool(frm.DgvProvision("EstChk", r2).Value)))
        Finally
            Cerrar(Of FrmRegPagos)()
        End Try
    End Sub

    <Fact>
    Public Sub ExportarProvisionesLlevaLaGrillaAExcel()
        DatosBase()
        NuevaProvision(8131, 8101, 8101, "SOLES", 77.25D, "PENDIENTE", "Contado")
        Dim frm = Abrir(Of FrmRegPagos)(Function() Principal.ProvicionDePagosMenuItem)
        Try
            ' The mark is taken before the export so LibroNuevo picks this workbook and ignores
            ' earlier ones.
            Dim desde = Marca()
            Ejecutar(Sub() frm.btnexportar.PerformClick())
            Dim hoja = LibroNuevo(desde)
            Assert.Equal("TipoPedido", hoja("A1"))
            Assert.Equal("Id", hoja("AG1"))
            Dim filas As Integer = Leer(Function() frm.DgvProvision.RowCount)
            ' Every grid row puts its Id in column AG, so the AG cells below the header count the
            ' rows.
            Assert.Equal(filas, hoja.Keys.Where(Function(k) k.StartsWith("AG") AndAlso k <> "AG1").Count())
            Assert.Contains(hoja, Function(c) c.Key.StartsWith("AG") AndAlso c.Value = "8131")
        Finally
            Cerrar(Of FrmRegPagos)()
        End Try
    End Sub

    <Fact>
    Public Sub SoloLosNiveles5y10AbrenLaProvisionDePagos()
        DatosBase()
        Ejecutar("insert into T_EMPLEADOS (emp_id, emp_apellidos, emp_nombres, emp_estado) values (8102, 'Consulta', 'Pagos', 'Activo')")
        ' A level 3 user, outside the levels 5 and 10 that the test's name says may open the form.
        Ejecutar("insert into T_Privempleado (emp_id, priv_usuario, priv_clave, priv_local, priv_nivel, priv_loc_id) values (8102, 'pagos3', 'clave-3', 'Sistemas', 3, 1)")
        Try
            Ingresar("pagos3", "clave-3")
            ' modgen.xnivel holds the level of the user now logged in.
            Assert.Equal(3, modgen.xnivel)
            Ejecutar(Sub() Principal.ProvicionDePagosMenuItem.PerformClick())
            Assert.False(Leer(Function() Abiertos().OfType(Of FrmRegPagos).Any()))
        Finally
            ' The admin session is restored even if an assert fails, so later tests run as admin.
            IngresarAdmin()
        End Try
    End Sub

    ' ---------- 5: invoice of a received order ----------

    <Fact>
    Public Sub LaFacturaDeUnaOrdenRegistradaSeConfirma()
        DatosBase()
        ' A REGISTRADO order with amount 0. Its total is rebuilt from the lines when the invoice
        ' is confirmed.
        Dim oc = NuevaCompra(8141, 8101, "REGISTRADO", 1, 0)
        Ejecutar("insert into Articulos (art_codigo, art_nombre, art_fam_id) values ('PG-8141', 'FILTRO PAGOS', 1)")
        Dim art = CInt(Escalar("select max(art_id) from Articulos"))
        Ejecutar("insert into Inventario values (8141, 8, @p0, @p1, 1, @p2, 2, 10, 1, 8101)", oc, Today, art)
        Ejecutar("insert into Inventario values (8142, 8, @p0, @p1, 1, @p2, 3, 5, 1, 8101)", oc, Today, art)
        NuevaProvision(8141, oc, 8101, "SOLES", 35, "PENDIENTE")
        Dim alm = Abrir(Of FrmIngAlmacen)(Function() Principal.RegFacturasToolStripMenuItem)
        Try
            Ejecutar(Sub()
                         alm.BtnBuscar.PerformClick()
                         ' Making a cell of the order's row current selects the order, which shows
                         ' and enables the invoice button.
                         alm.DgvPedidos.CurrentCell = alm.DgvPedidos("Proveedor", Fila(alm.DgvPedidos, "NroCom", oc))
                     End Sub)
            Assert.True(Leer(Function() alm.BtnIngFacturacion.Visible AndAlso alm.BtnIngFacturacion.Enabled))
            Ejecutar(Sub() alm.BtnIngFacturacion.PerformClick())
            Dim fac = Visible(Of FrmIngFact)()
            Assert.Equal(oc.ToString(), Leer(Function() fac.LblPedido.Text))
            ' LblPedido shows the order's id and LblPedido2 the request's id.
            Assert.Equal("8141", Leer(Function() fac.LblPedido2.Text))
            Assert.Equal(2, Leer(Function() fac.DgvDetPedidos.RowCount))
            ' A price typed in a cell is saved at once.
            Ejecutar(Sub()
                         Dim r = Fila(fac.DgvDetPedidos, "inv_id", 8141)
                         fac.DgvDetPedidos.CurrentCell = fac.DgvDetPedidos("Precio", r)
                         ' The cell must be current when its value changes, because the price is
                         ' saved as soon as the cell changes.
                         fac.DgvDetPedidos("Precio", r).Value = 12.5
                     End Sub)
            Assert.Equal(12.5D, CDec(Escalar("select inv_precio from Inventario where inv_id=8141")))
            ' A cleared price cell is refused; the invoice is still confirmed and keeps that line's price.
            Limpiar()
            Ejecutar(Sub()
                         Dim r = Fila(fac.DgvDetPedidos, "inv_id", 8142)
                         fac.DgvDetPedidos.CurrentCell = fac.DgvDetPedidos("Precio", r)
                         ' Clearing a price gives the incorrect price message and leaves 5 in the
                         ' database.
                         fac.DgvDetPedidos("Precio", r).Value = DBNull.Value
                     End Sub)
            Assert.Contains("Precio Incorrecto Verifique", Mensajes)
            Ejecutar(Sub()
                         fac.CboDocumento.SelectedItem = "Factura"
                         fac.TxtFactura.Text = "F001-8141"
                         ' Confirming writes the invoice number, the recomputed amount 40 and
                         ' state FACTURADO to the order. It also puts document type 1 and the
                         ' invoice number on its provision.
                         fac.BtnConfirma.PerformClick()
                     End Sub)
            Dim c = Consultar("select OC_factura, oc_monto, oc_estado from Compras where oc_id=@p0", oc).Rows(0)
            Assert.Equal("F001-8141", c("OC_factura"))
            Assert.Equal(40D, CDec(c("oc_monto")))
            Assert.Equal("FACTURADO", c("oc_estado"))
            Assert.Equal(5D, CDec(Escalar("select inv_precio from Inventario where inv_id=8142")))
            Dim p = Consultar("select prov_tpdoc_id, prov_nrodoc from ProvisionPagos where prov_id=8141").Rows(0)
            Assert.Equal(1, CInt(p("prov_tpdoc_id")))
            Assert.Equal("F001-8141", p("prov_nrodoc"))
            ' The invoice window closes and the order list is reloaded without the invoiced order.
            Assert.False(Leer(Function() Abiertos().OfType(Of FrmIngFact).Any(Function(f) f.Visible)))
            Assert.Equal(-1, Leer(Function() Fila(alm.DgvPedidos, "NroCom", oc)))
        Finally
            Cerrar(Of FrmIngFact)()
            Cerrar(Of FrmIngAlmacen)()
        End Try
    End Sub

    <Fact>
    Public Sub UnaDevolucionYUnVueltoRebajanLaCompraYSuProvision()
        DatosBase()
        ' The order amount is 100, and its single line is 4 units at 20.
        Dim oc = NuevaCompra(8151, 8101, "REGISTRADO", 1, 100)
        Ejecutar("insert into Articulos (art_codigo, art_nombre, art_fam_id) values ('PG-8151', 'FAJA PAGOS', 1)")
        Dim art = CInt(Escalar("select max(art_id) from Articulos"))
        Ejecutar("insert into Inventario values (8151, 8, @p0, @p1, 1, @p2, 4, 20, 1, 8101)", oc, Today, art)
        NuevaProvision(8151, oc, 8101, "SOLES", 100, "PENDIENTE")
        ' From the invoice window's DEVOLUCION, the request is passed on.
        Dim alm = Abrir(Of FrmIngAlmacen)(Function() Principal.RegFacturasToolStripMenuItem)
        Try
            Ejecutar(Sub()
                         alm.BtnBuscar.PerformClick()
                         alm.DgvPedidos.CurrentCell = alm.DgvPedidos("Proveedor", Fila(alm.DgvPedidos, "NroCom", oc))
                         alm.BtnIngFacturacion.PerformClick()
                     End Sub)
            Dim fac = Visible(Of FrmIngFact)()
            Ejecutar(Sub() fac.BtnDevolucion.PerformClick())
            Dim dev = Visible(Of FrmDevolucion)()
            Assert.Equal("8151", Leer(Function() dev.TxtPedido.Text))
            Assert.Equal(oc.ToString(), Leer(Function() "" & dev.DgvCompras("oc_id", 0).Value))
            Ejecutar(Sub()
                         dev.OptDevolucion.Checked = True
                         dev.TxtCantidad.Text = "1"
                     End Sub)
            ' Returning 1 unit at price 20 gives a refund of 20.
            Assert.Equal("20", Leer(Function() dev.TxtMonto.Text))
            Respuestas.Enqueue(DialogResult.Yes)
            Ejecutar(Sub() dev.BtnGuardar.PerformClick())
            Assert.Equal(-1D, CDec(Escalar("select inv_cantidad from Inventario where inv_doc_id=@p0 and inv_id<>8151", oc)))
            ' 100 - 20 = 80, written both to the order and to its provision.
            Assert.Equal(80D, CDec(Escalar("select oc_monto from Compras where oc_id=@p0", oc)))
            Assert.Equal(80D, CDec(Escalar("select prov_monto from ProvisionPagos where prov_id=8151")))
            ' Change handed back, from the menu; more than the OC amount is refused.
            Cerrar(Of FrmDevolucion)()
            Dim dev2 = Abrir(Of FrmDevolucion)(Function() Principal.DevolucionesVueltosToolStripMenuItem)
            Limpiar()
            Ejecutar(Sub()
                         dev2.TxtPedido.Text = "8151"
                         dev2.BtnBuscar.PerformClick()
                         dev2.OptVuelto.Checked = True
                         ' 500 is more than the order's 80, so the change is refused.
                         dev2.TxtMonto.Text = "500"
                         dev2.BtnGuardar.PerformClick()
                     End Sub)
            Assert.Contains("El vuelto no puede ser mayor al monto de la OC", Mensajes)
            Respuestas.Enqueue(DialogResult.Yes)
            Ejecutar(Sub()
                         ' 80 - 5.5 = 74.5 on both the order and the provision.
                         dev2.TxtMonto.Text = "5.5"
                         dev2.BtnGuardar.PerformClick()
                     End Sub)
            Assert.Equal(74.5D, CDec(Escalar("select oc_monto from Compras where oc_id=@p0", oc)))
            Assert.Equal(74.5D, CDec(Escalar("select prov_monto from ProvisionPagos where prov_id=8151")))
        Finally
            Cerrar(Of FrmDevolucion)()
            Cerrar(Of FrmIngFact)()
            Cerrar(Of FrmIngAlmacen)()
        End Try
    End Sub

    ' ---------- 6: multi-criteria purchase query ----------

    <Fact>
    Public Sub LaMultiConsultaBuscaYExportaLasCompras()
        DatosBase()
        Ejecutar("insert into Proveedores (prov_id, prov_nombre, prov_doc, prov_estado) values (8103, 'PROVEEDOR CONSULTAS SAC', '20181000003', 'Activo')")
        ' A supplier of its own keeps the query result down to this one order, worth 2 × 59 = 118,
        ' bought with form 1, the cash purchase of the comment below.
        Dim oc = NuevaCompra(8161, 8103, "AUTORIZADO", 1, 118)
        Ejecutar("insert into Articulos (art_codigo, art_nombre, art_fam_id) values ('PG-8161', 'ACEITE PAGOS', 1)")
        Dim art = CInt(Escalar("select max(art_id) from Articulos"))
        Ejecutar("insert into DetalleCompra (dtc_oc_id, dtc_art_id, dtc_Precio, dtc_cantsol, dtc_cantcomp) values (@p0, @p1, 59, 2, 2)", oc, art)
        Dim frm = Abrir(Of FrmConsultas)(Function() Principal.mnuconsultaope)
        Try
            Ejecutar(Sub()
                         frm.DtpInicio.Value = Today.AddDays(-1)
                         frm.DtpFin.Value = Today
                         frm.CboProveedor.SelectedItem = "PROVEEDOR CONSULTAS SAC"
                         frm.BtnBuscar.PerformClick()
                     End Sub)
            Assert.Equal("20181000003", Leer(Function() frm.TxtRuc.Text))
            Assert.Equal({oc.ToString()}, Leer(Function() Valores(frm.DgvConsulta, "NroOrden")))
            Assert.Equal({"ACEITE PAGOS"}, Leer(Function() Valores(frm.DgvCredito, "Articulo")))
            Assert.Equal({"ACEITE PAGOS"}, Leer(Function() Valores(frm.DgvDetConsulta, "Articulo")))
            ' Each export button must write a workbook after the mark that contains the order id
            ' or the article.
            For Each boton In {Function() frm.BtnExporta, Function() frm.BtnExpDet, Function() frm.BtnCredito}
                Dim desde = Marca()
                Ejecutar(Sub() boton().PerformClick())
                Dim hoja = LibroNuevo(desde)
                Assert.Contains(hoja.Values, Function(v) v = oc.ToString() OrElse v = "ACEITE PAGOS")
            Next
            ' Credit only: the cash purchase drops out.
            Ejecutar(Sub()
                         frm.ChkContado.Checked = False
                         frm.ChkCredito.Checked = True
                         frm.BtnBuscar.PerformClick()
                     End Sub)
            Assert.Equal(0, Leer(Function() frm.DgvConsulta.RowCount))
            ' Cash or credit, but only PENDIENTES (credit): the cash purchase still drops out.
            Ejecutar(Sub()
                         frm.ChkContado.Checked = True
                         frm.ChkPendientes.Checked = True
                         frm.BtnBuscar.PerformClick()
                     End Sub)
            Assert.Equal(0, Leer(Function() frm.DgvConsulta.RowCount))
        Finally
            Cerrar(Of FrmConsultas)()
        End Try
    End Sub

    ' ---------- 7: invoiced OCs of a supplier ----------

    <Fact>
    Public Sub ValidarDocumentosListaLasOrdenesFacturadasDelProveedor()
        DatosBase()
        Dim conFactura = NuevaCompra(8171, 8102, "FACTURADO", 1, 50)
        Dim sinFactura = NuevaCompra(8172, 8102, "AUTORIZADO", 1, 60)
        ' Only the FACTURADO order gets an invoice number, so it alone should be listed.
        Ejecutar("update Compras set OC_factura='F002-8171' where oc_id=@p0", conFactura)
        Limpiar()
        Dim frm = Abrir(Of FrmBuscarFacturas)(Function() Principal.ValidarDocumentosToolStripMenuItem)
        Try
            Ejecutar(Sub()
                         frm.TxtRuc.Text = Ruc2
                         ' The RUC lookup runs on Enter in the RUC box.
                         Teclear(frm.TxtRuc, Chr(13))
                     End Sub)
            Assert.Equal("OTRO PROVEEDOR PAGOS SA", Leer(Function() frm.LblRazon.Text))
            Assert.Equal({conFactura.ToString()}, Leer(Function() Valores(frm.DgvFacturados, "NroOrden")))
            ' A known RUC shows no message.
            Assert.Empty(Mensajes)
            ' An unknown RUC is reported, not shown as a supplier.
            Ejecutar(Sub()
                         frm.TxtRuc.Text = "20999999999"
                         Teclear(frm.TxtRuc, Chr(13))
                     End Sub)
            Assert.Contains("Proveedor no Existe", Mensajes)
        Finally
            Cerrar(Of FrmBuscarFacturas)()
        End Try
    End Sub

    ' ---------- 8: detraction types ----------

    <Fact>
    Public Sub LosTiposDeDetraccionSeCreanYModificanDesdeArticulos()
        DatosBase()
        Ejecutar("insert into FamiliaArt (fam_id, fam_nombre, fam_tiposerv, fam_monto, fam_porcentaje) values (8181, 'SERVICIO', 'Mantenimiento Pagos', 700, 12)")
        ' One spelling for the service family, whatever spelling other tests gave it (text compares without case).
        Ejecutar("update FamiliaArt set fam_nombre='SERVICIO' where fam_nombre='SERVICIO'")
        ' Launched with BeginInvoke because the articles form may block its caller. Visible then
        ' waits for it.
        Lanzar(Sub() Principal.ArticulosToolStripMenuItem.PerformClick())
        Dim art = Visible(Of FrmRegistraArticulos)()
        Try
            Ejecutar(Sub() art.cbofamilia.SelectedItem = "SERVICIO")
            Assert.True(Leer(Function() art.BtnDetraccion.Enabled))
            Lanzar(Sub() art.BtnDetraccion.PerformClick())
            Dim det = Visible(Of FrmDetraccion)()
            ' A filter typed before Nuevo does not refill the cleared fields.
            Ejecutar(Sub()
                         det.txtdato.Text = "Mante"
                         det.BtnNuevo.PerformClick()
                     End Sub)
            ' Nuevo clears the fields, and the filter typed before it must not fill them again.
            Assert.Equal("", Leer(Function() det.TxtDetraccion.Text))
            Ejecutar(Sub()
                         det.TxtDetraccion.Text = "Transporte Pagos"
                         det.TxtLimite.Text = "400"
                         det.TxtTasa.Text = "4"
                         det.BtnGuardar.PerformClick()
                     End Sub)
            Dim id As Integer = CInt(Escalar("select fam_id from FamiliaArt where fam_tiposerv='Transporte Pagos'"))
            ' A new type gets the highest id of the other families plus one.
            Assert.Equal(CInt(Escalar("select max(fam_id) from FamiliaArt where fam_id<>@p0", id)) + 1, id)
            Assert.Contains("Transporte Pagos", Leer(Function() Valores(det.DgvDetraccion, "fam_tiposerv")))
            Ejecutar(Sub()
                         det.DgvDetraccion.CurrentCell = det.DgvDetraccion("fam_tiposerv", Fila(det.DgvDetraccion, "fam_id", 8181))
                         det.BtnModifica.PerformClick()
                         det.TxtTasa.Text = "10"
                         det.BtnGuardar.PerformClick()
                     End Sub)
            Assert.Equal(10D, CDec(Escalar("select fam_porcentaje from FamiliaArt where fam_id=8181")))
            ' Both types, the one edited and the one created, belong to the SERVICIO family.
            Assert.Equal(2, CInt(Escalar("select count(*) from FamiliaArt where fam_nombre='SERVICIO' and fam_tiposerv in ('Mantenimiento Pagos', 'Transporte Pagos')")))
            Ejecutar(Sub() det.BtnCerrar.PerformClick())
        Finally
            Cerrar(Of FrmDetraccion)()
            Cerrar(Of FrmRegistraArticulos)()
        End Try
    End Sub

    ' ---------- 9: sub-contract clients ----------

    <Fact>
    Public Sub UnaSubcontrataSeVinculaAEmpresasMaster()
        DatosBase()
        ' Positional inserts of id, name and type. Two master clients and one subcontractor.
        Ejecutar("insert into Cliente values (8191, 'MASTER PAGOS UNO', 'MASTER')")
        Ejecutar("insert into Cliente values (8192, 'MASTER PAGOS DOS', 'MASTER')")
        Ejecutar("insert into Cliente values (8193, 'SUBCONTRATA PAGOS', 'SUBCONTRATA')")
        Dim frm = Abrir(Of FrmClienteSubcontrata)(Function() Principal.ClientesToolStripMenuItem)
        Try
            ' Editar with no link listed yet does nothing.
            Ejecutar(Sub() frm.BtnCCosto.PerformClick())
            Ejecutar(Sub()
                         frm.CboSubContrata.SelectedItem = "SUBCONTRATA PAGOS"
                         frm.CboCliMaster.SelectedItem = "MASTER PAGOS UNO"
                         frm.BtnAgregar.PerformClick()
                     End Sub)
            ' After Agregar, LblIdCli holds the chosen subcontractor's id.
            Assert.Equal("8193", Leer(Function() frm.LblIdCli.Text))
            Assert.Equal(8191, CInt(Escalar("select subc_climaster_id from ClienteSubContrata where subc_clisub_id=8193")))
            Assert.Equal({"MASTER PAGOS UNO"}, Leer(Function() Valores(frm.DgvSubContrata, "ClienteMaster")))
            ' Editar, then Agregar, changes the same link.
            Ejecutar(Sub()
                         frm.DgvSubContrata.CurrentCell = frm.DgvSubContrata(0, 0)
                         frm.BtnCCosto.PerformClick()
                         frm.CboCliMaster.Text = "MASTER PAGOS DOS"
                         frm.BtnAgregar.PerformClick()
                     End Sub)
            ' Editar followed by Agregar updates the existing link rather than adding a second
            ' one.
            Assert.Equal(1, CInt(Escalar("select count(*) from ClienteSubContrata where subc_clisub_id=8193")))
            Assert.Equal(8192, CInt(Escalar("select subc_climaster_id from ClienteSubContrata where subc_clisub_id=8193")))
            Assert.Equal({"MASTER PAGOS DOS"}, Leer(Function() Valores(frm.DgvSubContrata, "ClienteMaster")))
        Finally
            Cerrar(Of FrmClienteSubcontrata)()
        End Try
    End Sub

    ' ---------- 10: parts delivered on a day ----------

    <Fact>
    Public Sub LasSalidasDeRepuestosSeVenPorDia()
        DatosBase()
        Ejecutar("insert into T_Buses (bus_id, bus_nro, bus_placa, bus_estado) values (8201, 'P-820', 'PAG-820', 'OPERATIVO')")
        Ejecutar("insert into OrdenTrabajo (ot_fechaingreso, ot_tipoMante, ot_bus_id, ot_estado, ot_loc_id) values (@p0, 1, 8201, 'OT En Proceso', 5)", Now)
        Dim ot = CInt(Escalar("select max(ot_id) from OrdenTrabajo"))
        Ejecutar("insert into Articulos (art_codigo, art_nombre, art_fam_id) values ('PG-8201', 'ZAPATA PAGOS', 1)")
        Dim art = CInt(Escalar("select max(art_id) from Articulos"))
        Ejecutar("insert into OTArticulos (otart_id, otart_fecha, otart_ot_id, otart_almO_id, otart_almD_id, otart_resp_id) values (8201, @p0, @p1, 8, 8, 8101)", Today, ot)
        Ejecutar("insert into Inventario values (8201, 8, 8201, @p0, 2, @p1, 3, 15, 1, 8201)", Today, art)
        Dim frm = Abrir(Of FrmReporteOcEntregado)(Function() Principal.SalidaRepuestosGeneralToolStripMenuItem)
        Try
            ' The report opens on all units and today's date, so today's issue of the part is
            ' listed.
            Assert.Equal("Todos", Leer(Function() frm.cboUnidad.Text))
            Assert.Contains("ZAPATA PAGOS", Leer(Function() Valores(frm.DataGridView1, "Repuestos")))
            ' Moving the date to yesterday drops today's issue from the report.
            Ejecutar(Sub() frm.DtFecha.Value = Today.AddDays(-1))
            Assert.DoesNotContain("ZAPATA PAGOS", Leer(Function() Valores(frm.DataGridView1, "Repuestos")))
        Finally
            Cerrar(Of FrmReporteOcEntregado)()
        End Try
    End Sub

    ' ---------- Generar Letras and Centro de Costos ----------

    <Fact>
    Public Sub GenerarLetrasPartelaProvisionEnCuotas()
        DatosBase()
        Dim oc = NuevaCompra(8211, 8101, "FACTURADO", 3, 300)
        NuevaProvision(8211, oc, 8101, "SOLES", 300, "PENDIENTE")
        Dim frm = Abrir(Of FrmFacLetras)(Function() Principal.GenerarLetrasToolStripMenuItem)
        Try
            Ejecutar(Sub()
                         frm.TxtBuscar.Text = oc.ToString()
                         frm.BtnBuscar.PerformClick()
                     End Sub)
            ' The order's 300 is shown with two decimals.
            Assert.Equal("300.00", Leer(Function() frm.TxtMonto.Text))
            Ejecutar(Sub()
                         ' Three bills 30 days apart: 300 / 3 = 100 each, numbered 1 to 3, with
                         ' form Letras, each due 30 days after the one before.
                         frm.NudCuotas.Value = 3
                         frm.TxtDias.Text = "30"
                         frm.BtnGenerar.PerformClick()
                     End Sub)
            Assert.Equal(3, Leer(Function() frm.DgvLetras.RowCount))
            Respuestas.Enqueue(DialogResult.Yes)
            Ejecutar(Sub() frm.BtnGuardar.PerformClick())
            Dim letras = Consultar("select prov_NroCuota, prov_monto, prov_FormaPago, prov_fechavence from ProvisionPagos where prov_origen_id=@p0 order by prov_NroCuota", oc)
            Assert.Equal({1, 2, 3}, letras.Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))))
            Assert.All(letras.Rows.Cast(Of DataRow), Sub(r)
                                                         Assert.Equal(100D, CDec(r(1)))
                                                         Assert.Equal("Letras", r(2))
                                                     End Sub)
            Assert.Equal(30, (CDate(letras.Rows(1)(3)) - CDate(letras.Rows(0)(3))).Days)
            ' Once a bill is paid the purchase's bills can't be split again.
            Ejecutar("update ProvisionPagos set prov_estpago='CANCELADO' where prov_origen_id=@p0 and prov_NroCuota=1", oc)
            Limpiar()
            Ejecutar(Sub()
                         frm.BtnGenerar.PerformClick()
                         frm.BtnGuardar.PerformClick()
                     End Sub)
            Assert.Contains("La compra tiene letras pagadas o en proceso de pago, no se puede modificar", Mensajes)
            ' The purchase still has its three bills, so nothing was rewritten.
            Assert.Equal(3, CInt(Escalar("select count(*) from ProvisionPagos where prov_origen_id=@p0", oc)))
        Finally
            Cerrar(Of FrmFacLetras)()
        End Try
    End Sub

    <Fact>
    Public Sub UnCentroDeCostoSeCreaYExigeNombre()
        DatosBase()
        Limpiar()
        Dim frm = Abrir(Of FrmCCosto)(Function() Principal.CentrosDeCostosMenuItem)
        Try
            Ejecutar(Sub()
                         frm.BtnNuevo.PerformClick()
                         ' Saving right after Nuevo, with no name, gives the name message.
                         frm.BtnGuardar.PerformClick()
                     End Sub)
            Assert.Contains("Ingrese el nombre del centro de costo", Mensajes)
            Ejecutar(Sub()
                         frm.TxtNombre.Text = "CC NUEVO PAGOS"
                         frm.BtnGuardar.PerformClick()
                     End Sub)
            ' A new cost centre is stored as Activo and appears in the form's list.
            Assert.Equal("Activo", Escalar("select cc_estado from CCostos where cc_nombre='CC NUEVO PAGOS'"))
            Assert.Contains("CC NUEVO PAGOS", Leer(Function() Valores(frm.DataGridView1, "CCosto")))
        Finally
            Cerrar(Of FrmCCosto)()
        End Try
    End Sub
End Class
