Imports System.Reflection
Imports RaldeLin

Namespace AreaAlmacen
''' <summary>Test data and form helpers of the warehouse tests.</summary>
Friend Module Almacen
    ''' <summary>
    ''' Counter shared by every helper in the module; each Nombre call raises it, and Articulo
    ''' reuses its current value for the article code, so an article's code follows the last name
    ''' made.
    ''' </summary>
    Private n As Integer

    ''' <summary>A name no other test uses.</summary>
    Public Function Nombre(prefijo As String) As String
        ' Ticks are 100-nanosecond units, so Ticks \ 10000000 gives whole seconds, Mod 100000
        ' keeps the last five digits, and n is appended with no separator. For example, prefix
        ' "ALM", seconds 43121 and n = 3 give "ALM 431213". The counter keeps names apart within
        ' one run, and the seconds keep them apart from earlier runs against the same database.
        n += 1
        Return prefijo & " " & (Now.Ticks \ 10000000 Mod 100000) & n
    End Function

    ''' <summary>
    ''' Inserts an active article with brand, class and unit 1 and family 1 unless told otherwise;
    ''' its code is "C" plus the counter, so two articles made without a Nombre call in between
    ''' share a code.
    ''' </summary>
    Public Function Articulo(nombre As String, Optional precio As Decimal = 10, Optional fam As Integer = 1) As Integer
        Programa.Ejecutar("INSERT INTO Articulos (art_codigo, art_nombre, art_fam_id, art_mar_id, art_clas_id, art_um_id, art_precio, art_estado) VALUES (@p0, @p1, @p2, 1, 1, 1, @p3, 'Activo')",
                          "C" & n, nombre, fam, precio)
        ' The id is taken back by name, so this relies on the name being unique, as Nombre makes
        ' it; MAX picks the newest row if it is not.
        Return CInt(Escalar("SELECT MAX(art_id) FROM Articulos WHERE art_nombre=@p0", nombre))
    End Function

    ''' <summary>Opening stock of an article in a warehouse (8 = Almacen-Lima).</summary>
    Public Sub Saldo(art As Integer, alm As Integer, cant As Decimal, precio As Decimal)
        ' The stored procedure takes the warehouse before the article, the reverse of this
        ' method's parameter order.
        Programa.Ejecutar("spSaldoInicial @p0, @p1, @p2, @p3", alm, art, cant, precio)
    End Sub

    Public Function Stock(art As Integer, alm As Integer) As Decimal
        ' Prefixing "0" leaves a number's value unchanged ("7" becomes "07", still 7) and makes an
        ' empty text read as 0.
        Return CDec("0" & Escalar("SELECT ArtAlm_stock FROM ArticuloAlmacen WHERE ArtAlm_Art_id=@p0 AND ArtAlm_Alm_id=@p1", art, alm).ToString())
    End Function

    ''' <summary>A bus of a new model; returns bus_id (its number is "A" + id).</summary>
    Public Function Bus(Optional modelo As String = "") As Integer
        ' Next free id: the highest bus_id plus one, or 1 on an empty table; the bus number
        ' becomes "A" plus this id and the plate "AL-" plus it.
        Dim id As Integer = CInt(Escalar("SELECT ISNULL(MAX(bus_id), 0) + 1 FROM T_Buses"))
        ' Model id 0 is stored when no model name is given.
        Dim modId As Integer = 0
        If modelo <> "" Then
            ' Same highest-plus-one rule for a new model row, inserted only when a name is passed
            ' so the test can read it back on the OT form.
            modId = CInt(Escalar("SELECT ISNULL(MAX(mod_id), 0) + 1 FROM ModeloBus"))
            Programa.Ejecutar("INSERT INTO ModeloBus (mod_id, mod_nombre, mod_estado) VALUES (@p0, @p1, 'Activo')", modId, modelo)
        End If
        Programa.Ejecutar("INSERT INTO T_Buses (bus_id, bus_nro, bus_placa, bus_mod_id, bus_estado, bus_fechareg) VALUES (@p0, @p1, @p2, @p3, 'OPERATIVO', @p4)", id, "A" & id, "AL-" & id, modId, Today)
        Return id
    End Function

    ''' <summary>
    ''' Opens an OT of maintenance type 2 for the bus, dated now, in local 5 unless another is
    ''' given; the default state is the one the OT board's "Aperturada" filter lists.
    ''' </summary>
    Public Function OT(bus As Integer, Optional estado As String = "OT Aperturada", Optional taller As Integer = 5) As Integer
        Programa.Ejecutar("INSERT INTO OrdenTrabajo (ot_fechaingreso, ot_tipoMante, ot_bus_id, ot_estado, ot_loc_id) VALUES (@p0, 2, @p1, @p2, @p3)", Now, bus, estado, taller)
        ' The highest OT of the bus is the one just inserted when the bus is new, as each test
        ' makes it.
        Return CInt(Escalar("SELECT MAX(ot_id) FROM OrdenTrabajo WHERE ot_bus_id=@p0", bus))
    End Function

    Public Function Solicitud(ot As Integer, art As Integer, area As Integer, cant As Decimal) As Integer
        ' The request is made already AUTORIZADO, by employee 1, dated now, so it is pending
        ' delivery for the dispatch forms.
        Programa.Ejecutar("INSERT INTO OTSOLRPTOS (sol_ot_id, sol_art_id, sol_area_id, sol_emp_id, sol_cantidad, sol_fecha, sol_estado) VALUES (@p0, @p1, @p2, 1, @p3, @p4, 'AUTORIZADO')", ot, art, area, cant, Now)
        Return CInt(Escalar("SELECT MAX(sol_id) FROM OTSOLRPTOS WHERE sol_ot_id=@p0", ot))
    End Function

    ''' <summary>Starts an action that opens a modal form, and waits until the condition holds.</summary>
    Public Sub Abrir(accion As Action, hasta As Func(Of Boolean))
        ' Makes sure the application is running before its main form is used.
        Programa.Iniciar()
        ' Set on the UI thread and read by the polling condition on the test thread; a failure
        ' ends the wait early instead of leaving it for a form that will never appear.
        Dim fallo As Exception = Nothing
        ' BeginInvoke queues the action and returns at once, so a ShowDialog inside it blocks only
        ' the UI thread's modal loop, not this method, which then waits for the form.
        Principal.BeginInvoke(New MethodInvoker(Sub()
                                                    Try
                                                        accion()
                                                    Catch ex As Exception
                                                        fallo = ex
                                                    End Try
                                                End Sub))
        ' Waits until the action has failed or the caller's condition holds, such as the modal
        ' form being visible.
        Esperar(Function() fallo IsNot Nothing OrElse hasta())
        ' The action's own exception is wrapped, so the test fails with the real cause rather than
        ' a wait on a form that never opened.
        If fallo IsNot Nothing Then Throw New TargetInvocationException(fallo)
    End Sub

    Public Function Visible(Of T As Form)() As T
        ' The last visible form of type T in the order Abiertos lists them, or Nothing when none
        ' is shown; modal forms stay found while they are open.
        Return Abiertos().OfType(Of T)().LastOrDefault(Function(f) f.Visible)
    End Function

    ''' <summary>A key pressed on a control, as the user does.</summary>
    Public Sub Tecla(c As Control, k As Keys)
        ' OnKeyDown is protected, so reflection calls it to run the control's KeyDown handlers
        ' directly, with no focus or message loop; only KeyDown is raised, not KeyPress or KeyUp.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {New KeyEventArgs(k)})
    End Sub

    Public Sub DobleClic(c As Control)
        ' Raises DoubleClick through the protected OnDoubleClick, running the form's double-click
        ' handler on whatever row or item is current or selected.
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Makes the grid row whose column holds the value the current row.</summary>
    Public Sub Elegir(dgv As DataGridView, columna As String, valor As Object)
        For Each r As DataGridViewRow In dgv.Rows
            ' Both sides are compared as strings, so an Integer id matches a cell holding 12 as a
            ' number or as "12"; the first matching row wins.
            If CStr(r.Cells(columna).Value) = CStr(valor) Then
                ' Setting CurrentCell also makes that row CurrentRow, which the forms read in
                ' their button handlers.
                dgv.CurrentCell = r.Cells(columna)
                Return
            End If
        Next
        ' Failing here keeps a test from acting on whatever row was current before.
        Throw New InvalidOperationException("No hay fila con " & columna & "=" & CStr(valor))
    End Sub

    ''' <summary>The autocomplete entry of the text box that starts with the article's name.</summary>
    Public Function Entrada(t As TextBox, nombre As String) As String
        For Each s As String In t.AutoCompleteCustomSource
            ' Matching the name plus "|" keeps "ALM 1" from picking "ALM 12|..." whose text merely
            ' starts with it; the whole entry is returned because the forms parse the part after
            ' the bar.
            If s.StartsWith(nombre & "|") Then Return s
        Next
        Throw New InvalidOperationException("No se ofrece " & nombre)
    End Function

    ''' <summary>Closes what an earlier test left open, the last opened first, so each test starts from the main window.</summary>
    Public Sub CerrarTodo()
        ' Makes sure the application is running, since the first test of a run finds it not yet
        ' started.
        Programa.Iniciar()
        ' At most five passes, each closing one form, so a test leaving more than five forms open
        ' starts with the rest still shown.
        For vez As Integer = 1 To 5
            ' Read afresh on every pass, because closing one form can close or show others;
            ' MDIPrincipal is excluded because it is the main window the tests start from.
            Dim quedan As Boolean = Leer(Function() Abiertos().Any(Function(f) Not TypeOf f Is MDIPrincipal AndAlso f.Visible))
            If Not quedan Then Exit For
            Ejecutar(Sub()
                         ' The last listed form is closed first, so a child form shown over
                         ' another is closed before its owner.
                         Dim f = Abiertos().Where(Function(x) Not TypeOf x Is MDIPrincipal AndAlso x.Visible).LastOrDefault()
                         If f IsNot Nothing Then f.Close()
                     End Sub)
        Next
        ' Limpiar runs after the closing, so anything the closing produced is reset before the
        ' test begins.
        Limpiar()
    End Sub

    Public Sub Cerrar(Of T As Form)()
        Ejecutar(Sub()
                     ' ToList copies the matches first, because each Close removes a form from the
                     ' open forms and would change the sequence while it is being walked.
                     For Each f In Abiertos().OfType(Of T)().ToList()
                         f.Close()
                     Next
                 End Sub)
    End Sub
    ''' <summary>An employee who is a user of the given business area; returns its name as V_Usuarios shows it.</summary>
    Public Function Empleado(area As String, Optional local As String = "Sistemas", Optional usuario As String = "") As String
        ' New employee id is the highest plus one; the surname comes from Nombre so it stays
        ' unique across runs.
        Dim id As Integer = CInt(Escalar("SELECT ISNULL(MAX(emp_id), 0) + 1 FROM T_EMPLEADOS"))
        Dim ape As String = Nombre("TEC")
        ' Employee row in local 5, with first name 'Juan', the name the return value ends with.
        Programa.Ejecutar("INSERT INTO T_EMPLEADOS (emp_id, emp_apellidos, emp_nombres, emp_estado, emp_local_id) VALUES (@p0, @p1, 'Juan', 'Activo', 5)", id, ape)
        ' The privilege row makes the employee a user of the given business area. Its password is
        ' the one the tests log in with, level 3, and its loc_id is looked up from Locales by the
        ' local's name. The user name defaults to "u" plus the id, or takes the caller's name so a
        ' test can log in as it.
        Programa.Ejecutar("INSERT INTO T_Privempleado (emp_id, priv_usuario, priv_clave, priv_clave2, priv_local, priv_coperaciones, priv_nivel, priv_loc_id, priv_areaEmpresarial, priv_estado) VALUES (@p0, @p1, 'clave1', 'clave1', @p2, 'Almacen-Lima', 3, @p3, @p4, 'Activo')",
                          id, If(usuario = "", "u" & id, usuario), local, Escalar("SELECT loc_id FROM Locales WHERE loc_nombre=@p0", local), area)
        ' The "surname, first name" form matches the text the responsible-person list offers.
        Return ape & ", Juan"
    End Function

    ''' <summary>A cell typed in by the user.</summary>
    Public Sub Teclear(dgv As DataGridView, fila As Integer, columna As String, texto As String)
        ' The cell becomes current first, because BeginEdit edits the current cell.
        dgv.CurrentCell = dgv.Rows(fila).Cells(columna)
        ' True selects the cell's whole text, so the assigned text replaces it. The cell must be
        ' editable, since EditingControl exists only while editing is under way.
        dgv.BeginEdit(True)
        dgv.EditingControl.Text = texto
        ' EndEdit commits the text to the cell and raises the grid's end-of-edit events, as
        ' leaving the cell would.
        dgv.EndEdit()
    End Sub

    Public Sub Salir(c As Control)
        ' Raises Leave through the protected OnLeave so handlers that read a field when the user
        ' leaves it run, such as the article lookup on FrmAsignacionArticulos.
        GetType(Control).GetMethod("OnLeave", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub
End Module

''' <summary>
''' xUnit runs the classes of one collection one after another, never in parallel, which these tests
''' need because they all drive one running application and one database.
''' </summary>
<Collection("Programa")>
Public Class AlmacenTests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts with leftover forms closed.
    ''' </summary>
    Public Sub New()
        CerrarTodo()
    End Sub

    ' --- Goods receipt: FrmIngAlmacen → FrmIngGuia ---
    Private Function OrdenAutorizada(ruc As String, ParamArray lineas() As Object) As (ped As Integer, oc As Integer)
        ' A new provider whose document is the given number; the tests show an 11-digit one
        ' allowing warehouse entry and an 8-digit one offering only Rendicion.
        Dim prov As Integer = CInt(Escalar("SELECT ISNULL(MAX(prov_id), 0) + 1 FROM Proveedores"))
        Programa.Ejecutar("INSERT INTO Proveedores (prov_id, prov_nombre, prov_doc) VALUES (@p0, @p1, @p2)", prov, Nombre("PROV"), ruc)
        Dim ped As Integer = CInt(Escalar("SELECT ISNULL(MAX(ped_id), 0) + 1 FROM PedidosTaller"))
        ' The work order header is AUTORIZADO in local 5, dated now.
        Programa.Ejecutar("INSERT INTO PedidosTaller (ped_id, ped_fecha, ped_loc_id, ped_estado) VALUES (@p0, @p1, 5, 'AUTORIZADO')", ped, Now)
        ' The purchase order uses cost center 1 and amount 100, which is why the receipt test
        ' expects inv_cc_id 1.
        Programa.Ejecutar("INSERT INTO Compras (oc_ped_id, oc_Cc_id, oc_fechasol, oc_prov_id, oc_monto, oc_estado) VALUES (@p0, 1, @p1, @p2, 100, 'AUTORIZADO')", ped, Now.Date, prov)
        Dim oc As Integer = CInt(Escalar("SELECT MAX(oc_id) FROM Compras WHERE oc_ped_id=@p0", ped))
        ' lineas come in threes: article, price, quantity. For example (a1, 12.5, 4, a2, 3, 2)
        ' makes a line of 4 a1 at 12.5 and a line of 2 a2 at 3. A count that is not a multiple of
        ' three fails on the last group.
        For i As Integer = 0 To lineas.Length - 1 Step 3
            ' Requested and purchased quantity are both set to the same value, and each line is
            ' tied to the purchase order by dtp_oc.
            Programa.Ejecutar("INSERT INTO DTPEDIDOSTALLER (dtp_ped_id, dtp_art_id, dtp_Precio, dtp_cantsol, dtp_cantcomp, dtp_estado, dtp_oc) VALUES (@p0, @p1, @p2, @p3, @p3, 'AUTORIZADO', @p4)",
                              ped, lineas(i), lineas(i + 1), lineas(i + 2), oc)
        Next
        Return (ped, oc)
    End Function

    <Fact>
    Public Sub IngresoAlmacenRegistraLaGuiaLasLineasMarcadasYElStock()
        IngresarAdmin()
        Dim a1 As Integer = Articulo(Nombre("ALM FILTRO"))
        Dim a2 As Integer = Articulo(Nombre("ALM FAJA"))
        ' Two lines: 4 of a1 at 12.5 and 2 of a2 at 3.
        Dim o = OrdenAutorizada("20123456789", a1, 12.5D, 4D, a2, 3D, 2D)
        Dim f As FrmIngAlmacen = Nothing
        ' FrmIngAlmacen is not modal, so the menu click returns and its default instance can be
        ' filled in the same call.
        Ejecutar(Sub()
                     Principal.RecepcionComprasToolStripMenuItem.PerformClick()
                     f = RaldeLin.My.MyProject.Forms.FrmIngAlmacen
                     f.TxtNPedido.Text = CStr(o.ped)
                     f.BtnBusPedido.PerformClick()
                 End Sub)
        Assert.Equal(1, Leer(Function() f.DgvPedidos.RowCount))
        Assert.Equal(CStr(o.oc), Leer(Function() CStr(f.DgvPedidos.Item("NroCom", 0).Value)))
        ' For a provider with the 11-digit document only the warehouse entry is offered; invoicing
        ' stays disabled.
        Assert.True(Leer(Function() f.BtnIngAlmacen.Visible AndAlso f.BtnIngAlmacen.Enabled AndAlso Not f.BtnIngFacturacion.Enabled))

        Ejecutar(Sub()
                     f.BtnIngAlmacen.PerformClick()
                     Dim g = RaldeLin.My.MyProject.Forms.FrmIngGuia
                     ' These checks run inside the same UI call right after the click, so
                     ' FrmIngGuia is shown non-modally and already filled from the chosen order.
                     Assert.Equal(CStr(o.oc), g.LblCompra.Text)
                     Assert.Equal(CStr(o.ped), g.LblPedido.Text)
                     Assert.Equal(2, g.DgvDetPedidos.RowCount)
                     g.TxtGuia.Text = "G001-77"
                     g.CboAlmacen.Text = "Almacen-Lima"
                     ' Only a1 is checked, so a2 must stay pending after confirming.
                     Elegir(g.DgvDetPedidos, "art_id", a1)
                     g.DgvDetPedidos.CurrentRow.Cells("check").Value = True
                     g.BtnConfirma.PerformClick()
                 End Sub)
        Dim c = Consultar("SELECT oc_estado, oc_guia FROM Compras WHERE oc_id=@p0", o.oc).Rows(0)
        ' Confirming marks the purchase REGISTRADO and stores the guide number typed above.
        Assert.Equal("REGISTRADO", c("oc_estado"))
        Assert.Equal("G001-77", c("oc_guia"))
        ' Goods receipts are inventory type 1 with the purchase order as document; the IN filter
        ' covers both articles, so a row for a2 would show up as a second row.
        Dim inv = Consultar("SELECT inv_alm_id, inv_tipoInv_id, inv_art_id, inv_cantidad, inv_precio, inv_cc_id FROM Inventario WHERE inv_doc_id=@p0 AND inv_tipoInv_id=1 AND inv_art_id IN (@p1, @p2)", o.oc, a1, a2)
        Assert.Equal(1, inv.Rows.Count)
        Assert.Equal(a1, CInt(inv.Rows(0)("inv_art_id")))
        ' Warehouse 8, the one the text "Almacen-Lima" selected.
        Assert.Equal(8, CInt(inv.Rows(0)("inv_alm_id")))
        Assert.Equal(4D, CDec(inv.Rows(0)("inv_cantidad")))
        Assert.Equal(12.5D, CDec(inv.Rows(0)("inv_precio")))
        Assert.Equal(1, CInt(inv.Rows(0)("inv_cc_id")))
        ' The article had no stock before, so the receipt of 4 leaves exactly 4.
        Assert.Equal(4D, Stock(a1, 8))
        Assert.Equal("REGISTRADO", Escalar("SELECT dtp_estado FROM DTPEDIDOSTALLER WHERE dtp_oc=@p0 AND dtp_art_id=@p1", o.oc, a1))
        Assert.Equal("AUTORIZADO", Escalar("SELECT dtp_estado FROM DTPEDIDOSTALLER WHERE dtp_oc=@p0 AND dtp_art_id=@p1", o.oc, a2))
        ' The guide form closes itself after a successful confirmation.
        Assert.False(Leer(Function() Application.OpenForms.OfType(Of FrmIngGuia).Any()))
        Cerrar(Of FrmIngAlmacen)()
    End Sub

    <Fact>
    Public Sub LaRecepcionPideGuiaYAlmacenYUnaOrdenSinRucSoloSeConfirma()
        IngresarAdmin()
        Dim a1 As Integer = Articulo(Nombre("ALM BUJIA"))
        Dim o = OrdenAutorizada("20123456789", a1, 2D, 1D)
        ' Same article, but a provider with an 8-digit document, which the form treats
        ' differently.
        Dim dni = OrdenAutorizada("40123456", a1, 2D, 1D)
        ' Clears what the setup produced, so Mensajes holds only this test's messages.
        Limpiar()
        Dim f As FrmIngAlmacen = Nothing
        Ejecutar(Sub()
                     Principal.RecepcionComprasToolStripMenuItem.PerformClick()
                     f = RaldeLin.My.MyProject.Forms.FrmIngAlmacen
                     f.TxtNPedido.Text = CStr(dni.ped)
                     f.BtnBusPedido.PerformClick()
                 End Sub)
        ' An order from the 8-digit provider offers Rendicion and hides the warehouse entry.
        Assert.True(Leer(Function() f.BtnRendicion.Visible AndAlso Not f.BtnIngAlmacen.Visible))
        Ejecutar(Sub()
                     f.TxtNPedido.Text = CStr(o.ped)
                     f.BtnBusPedido.PerformClick()
                     f.BtnIngAlmacen.PerformClick()
                     Dim g = RaldeLin.My.MyProject.Forms.FrmIngGuia
                     g.CboAlmacen.Text = "Almacen-Lima"
                     ' No guide number is typed, so confirming is refused and the form stays open;
                     ' the test closes it itself.
                     g.BtnConfirma.PerformClick()
                     g.Close()
                 End Sub)
        Assert.Contains("FALTAN DATOS VERIFICAR NRO GUIA 0 ALMACEN", Mensajes)
        ' The refused confirmation leaves the purchase order unchanged.
        Assert.Equal("AUTORIZADO", Escalar("SELECT oc_estado FROM Compras WHERE oc_id=@p0", o.oc))
        Cerrar(Of FrmIngAlmacen)()
    End Sub

    <Fact>
    Public Sub UnaBusquedaSinOrdenesNoAbreElIngreso()
        IngresarAdmin()
        Dim o = OrdenAutorizada("20123456789", Articulo(Nombre("ALM GRASA")), 2D, 1D)
        Ejecutar(Sub()
                     Principal.RecepcionComprasToolStripMenuItem.PerformClick()
                     Dim f = RaldeLin.My.MyProject.Forms.FrmIngAlmacen
                     f.TxtNPedido.Text = CStr(o.ped)
                     f.BtnBusPedido.PerformClick()
                     Assert.True(f.BtnIngAlmacen.Visible)
                     ' A number a thousand above the new order, which this test expects to find no
                     ' order.
                     f.TxtNPedido.Text = CStr(o.ped + 1000)
                     f.BtnBusPedido.PerformClick()
                     Assert.Equal(0, f.DgvPedidos.RowCount)
                     ' With an empty grid, the warehouse entry button must open no guide form.
                     f.BtnIngAlmacen.PerformClick()
                 End Sub)
        Assert.False(Leer(Function() Application.OpenForms.OfType(Of FrmIngGuia).Any()))
        Cerrar(Of FrmIngAlmacen)()
    End Sub

    <Fact>
    Public Sub UnTallerSoloVeLasOrdenesDeSuSede()
        IngresarAdmin()
        Dim a1 As Integer = Articulo(Nombre("ALM SEDE"))
        Dim lima = OrdenAutorizada("20123456789", a1, 2D, 1D)
        Dim lurin = OrdenAutorizada("20123456789", a1, 2D, 1D)
        ' The second order is moved to local 13 so that it belongs to the other workshop.
        Programa.Ejecutar("UPDATE PedidosTaller SET ped_loc_id=13 WHERE ped_id=@p0", lurin.ped)
        ' The order number makes the user name unique across runs.
        Dim usuario As String = "sede" & lurin.ped
        Empleado("Mecanica", "Taller-Lurin", usuario)
        Ingresar(usuario, "clave1")
        Try
            Dim pedidos As List(Of String) = Nothing
            Ejecutar(Sub()
                         Principal.RecepcionComprasToolStripMenuItem.PerformClick()
                         Dim f = RaldeLin.My.MyProject.Forms.FrmIngAlmacen
                         f.BtnVer.PerformClick()
                         ' Reads every listed order number before the form closes.
                         pedidos = f.DgvPedidos.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("nroped").Value)).ToList()
                         f.Close()
                     End Sub)
            Assert.Contains(CStr(lurin.ped), pedidos)
            Assert.DoesNotContain(CStr(lima.ped), pedidos)
        Finally
            ' Logs back in as admin even when an assertion fails, so the next tests of the
            ' collection don't run as this workshop user.
            Ingresar("admin", "Raldelin2026")
        End Try
    End Sub

    ' --- Parts issue slips of an OT: OT board → FrmOTRepuestos → FrmGuiaDespacho ---
    Private Sub AbrirRepuestos(ot As Integer)
        Ejecutar(Sub()
                     ' The OT panel button is clicked only while its text ends with ">>", so a
                     ' second call does not toggle it back.
                     If Principal.btnots.Text.EndsWith(">>") Then Principal.btnots.PerformClick()
                     ' Checking another option first makes the Aperturada check a real change, so
                     ' the list of opened OTs (the default state OT gives) is loaded afresh.
                     Principal.RdBProceso.Checked = True
                     Principal.RdBAperturada.Checked = True
                     Elegir(Principal.DgvOts, "NroOt", ot)
                 End Sub)
        ' FrmOTRepuestos opens modally, so the click goes through Abrir, which waits until the
        ' form is shown.
        Abrir(Sub() Principal.BtnRepuestos.PerformClick(), Function() Visible(Of FrmOTRepuestos)() IsNot Nothing)
    End Sub

    ''' <summary>Opens the OT's spare-parts list and double-clicks one of its slips.</summary>
    Private Sub AbrirGuia(ot As Integer, slip As Integer)
        AbrirRepuestos(ot)
        ' The slip's dispatch form opens modally from within the already modal parts form, so it
        ' needs a second Abrir.
        Abrir(Sub()
                  Dim f = Visible(Of FrmOTRepuestos)()
                  Elegir(f.DgvGuias, "OtArtId", slip)
                  DobleClic(f.DgvGuias)
              End Sub, Function() Visible(Of FrmGuiaDespacho)() IsNot Nothing)
    End Sub

    <Fact>
    Public Sub LaGuiaDeUnaOTDescuentaElStockYUnaLineaSeQuita()
        IngresarAdmin()
        Dim modelo As String = Nombre("MOD")
        Dim b As Integer = Bus(modelo)
        Dim o As Integer = OT(b)
        Dim nom As String = Nombre("ALM PASTILLA")
        Dim a As Integer = Articulo(nom)
        ' A warehouse whose area type only starts with "Almacen", as the warehouse list allows.
        Dim alm As Integer = CInt(Escalar("SELECT MAX(loc_id) + 1 FROM Locales"))
        Dim nomAlm As String = Nombre("Almacen-Guia")
        Programa.Ejecutar("INSERT INTO Locales (loc_id, loc_nombre, loc_TipoArea) VALUES (@p0, @p1, 'Almacen Taller')", alm, nomAlm)
        ' 10 units at price 5 in that warehouse only.
        Saldo(a, alm, 10D, 5D)
        AbrirRepuestos(o)
        Assert.Equal(modelo, Leer(Function() Visible(Of FrmOTRepuestos).lblModelo.Text))
        ' The dispatch form opens modally from the parts form.
        Abrir(Sub() Visible(Of FrmOTRepuestos).BtnAgregar.PerformClick(), Function() Visible(Of FrmGuiaDespacho)() IsNot Nothing)
        Dim slip As Integer = 0
        Ejecutar(Sub()
                     Dim g = Visible(Of FrmGuiaDespacho)()
                     g.cboAlmacen.Text = nomAlm
                     ' Saving the empty header creates the slip, whose id the form shows in lblid.
                     g.BtnGuardar.PerformClick()
                     slip = CInt(g.lblid.Text)
                     ' The article is picked as the user would: full autocomplete entry, then
                     ' Enter.
                     g.txtArticulo.Text = Entrada(g.txtArticulo, nom)
                     Tecla(g.txtArticulo, Keys.Enter)
                     g.TxtCantidad.Text = "3"
                     g.BtnAdd.PerformClick()
                 End Sub)
        ' The new slip belongs to the OT the parts form was opened for.
        Assert.Equal(o, CInt(Escalar("SELECT otart_ot_id FROM OTArticulos WHERE otart_id=@p0", slip)))
        Assert.Equal(1, Leer(Function() Visible(Of FrmOTRepuestos).DgvGuias.RowCount))
        Dim inv = Consultar("SELECT inv_alm_id, inv_cantidad, inv_precio, inv_cc_id FROM Inventario WHERE inv_tipoInv_id=2 AND inv_doc_id=@p0 AND inv_art_id=@p1", slip, a)
        Assert.Equal(1, inv.Rows.Count)
        Assert.Equal(alm, CInt(inv.Rows(0)("inv_alm_id")))
        Assert.Equal(3D, CDec(inv.Rows(0)("inv_cantidad")))
        Assert.Equal(5D, CDec(inv.Rows(0)("inv_precio")))
        ' Issues to an OT are inventory type 2, priced at the stock's price of 5, with the bus as
        ' cost center.
        Assert.Equal(b, CInt(inv.Rows(0)("inv_cc_id")))
        ' 10 in stock minus 3 issued leaves 7.
        Assert.Equal(7D, Stock(a, alm))
        Assert.Equal(1, Leer(Function() Visible(Of FrmGuiaDespacho).DgvArticulos.RowCount))

        ' Answers Yes to the confirmation that removing the line asks.
        Respuestas.Enqueue(DialogResult.Yes)
        Ejecutar(Sub()
                     Dim g = Visible(Of FrmGuiaDespacho)()
                     g.DgvArticulos.CurrentCell = g.DgvArticulos.Rows(0).Cells("inv_id")
                     ' Double-clicking a line of the slip removes its inventory row.
                     DobleClic(g.DgvArticulos)
                 End Sub)
        Assert.Equal(0, CInt(Escalar("SELECT COUNT(*) FROM Inventario WHERE inv_tipoInv_id=2 AND inv_doc_id=@p0", slip)))
        ' The removed issue gives the 3 units back: 7 + 3 = 10.
        Assert.Equal(10D, Stock(a, alm))
        Assert.Equal(0, Leer(Function() Visible(Of FrmGuiaDespacho).DgvArticulos.RowCount))
        Cerrar(Of FrmGuiaDespacho)()
        Cerrar(Of FrmOTRepuestos)()
    End Sub

    <Fact>
    Public Sub UnaGuiaConSalidasNoSeEliminaYUnaVaciaSi()
        IngresarAdmin()
        Dim b As Integer = Bus()
        Dim o As Integer = OT(b)
        Dim a As Integer = Articulo(Nombre("ALM RETEN"))
        Saldo(a, 8, 5D, 2D)
        ' The procedure creates a slip header for the OT in warehouse 8 and returns its id.
        Dim llena As Integer = CInt(Escalar("spOtArticulospeed_insert 0, @p0, @p1, 8, 1, 1, 'con salida'", Now.Date, o))
        ' An issue of the article against the first slip, so that slip has outgoing stock and the
        ' other has none.
        Programa.Ejecutar("spInventario_Insert 8, @p0, @p1, 2, @p2, 1, 2, 3, @p3", llena, Now.Date, a, b)
        Dim vacia As Integer = CInt(Escalar("spOtArticulospeed_insert 0, @p0, @p1, 8, 1, 1, 'vacia'", Now.Date, o))
        Limpiar()
        AbrirRepuestos(o)
        Ejecutar(Sub()
                     Dim f = Visible(Of FrmOTRepuestos)()
                     Assert.Equal(2, f.DgvGuias.RowCount)
                     Elegir(f.DgvGuias, "OtArtId", llena)
                     ' Deleting the slip with an issue must be refused with the message below.
                     f.BtnEliminar.PerformClick()
                 End Sub)
        Assert.Contains("Existen Salidas para este Registro, Verifique", Mensajes)
        ' The empty slip gets a Yes to its delete confirmation.
        Respuestas.Enqueue(DialogResult.Yes)
        Ejecutar(Sub()
                     Dim f = Visible(Of FrmOTRepuestos)()
                     Elegir(f.DgvGuias, "OtArtId", vacia)
                     f.BtnEliminar.PerformClick()
                 End Sub)
        Assert.Equal(0, CInt(Escalar("SELECT COUNT(*) FROM OTArticulos WHERE otart_id=@p0", vacia)))
        Assert.Equal(1, CInt(Escalar("SELECT COUNT(*) FROM OTArticulos WHERE otart_id=@p0", llena)))
        ' Only the slip with an issue is left in the list.
        Assert.Equal(1, Leer(Function() Visible(Of FrmOTRepuestos).DgvGuias.RowCount))
        Cerrar(Of FrmOTRepuestos)()
    End Sub

    <Fact>
    Public Sub UnaGuiaSeReabreYDespachaLosPedidosAutorizadosDeLaOT()
        IngresarAdmin()
        Dim b As Integer = Bus()
        Dim o As Integer = OT(b)
        Dim nom As String = Nombre("ALM ZAPATA")
        Dim a As Integer = Articulo(nom)
        Saldo(a, 8, 10D, 6D)
        ' A pending request of 2 units for area 3 on the OT.
        Dim sol As Integer = Solicitud(o, a, 3, 2D)
        ' An existing slip in warehouse 8 with observation 'reabierta', which the form must
        ' reload.
        Dim slip As Integer = CInt(Escalar("spOtArticulospeed_insert 0, @p0, @p1, 8, 1, 1, 'reabierta'", Now.Date, o))
        AbrirGuia(o, slip)
        Ejecutar(Sub()
                     Dim g = Visible(Of FrmGuiaDespacho)()
                     Assert.Equal(CStr(slip), g.lblid.Text)
                     Assert.Equal("reabierta", g.txtobserva.Text)
                     Assert.Equal("Almacen-Lima", g.almacen)
                     g.cboAlmacen.Text = "Almacen-Lima"
                     ' Saving a reopened slip keeps its id, so no new slip is made.
                     g.BtnGuardar.PerformClick()
                     Assert.Equal(CStr(slip), g.lblid.Text)
                 End Sub)
        ' The pending-requests form opens modally from the dispatch form.
        Abrir(Sub() Visible(Of FrmGuiaDespacho).BtnMostrarPedidos.PerformClick(), Function() Visible(Of FrmSalidaxPedido)() IsNot Nothing)
        Ejecutar(Sub()
                     Dim p = Visible(Of FrmSalidaxPedido)()
                     Assert.Equal(1, p.DgvPedidos.RowCount)
                     ' The offered quantity is the request's full pending quantity of 2.
                     Assert.Equal("2", p.TxtCantidad.Text)
                     p.BtnEntregar.PerformClick()
                     ' The delivered request leaves the pending list.
                     Assert.Equal(0, p.DgvPedidos.RowCount)
                     p.Close()
                 End Sub)
        Dim inv = Consultar("SELECT inv_cantidad, inv_precio, inv_cc_id FROM Inventario WHERE inv_tipoInv_id=2 AND inv_doc_id=@p0 AND inv_art_id=@p1", slip, a).Rows(0)
        Assert.Equal(2D, CDec(inv("inv_cantidad")))
        Assert.Equal(6D, CDec(inv("inv_precio")))
        Assert.Equal(b, CInt(inv("inv_cc_id")))
        ' 10 in stock minus the 2 delivered leaves 8, issued at the stock price of 6.
        Assert.Equal(8D, Stock(a, 8))
        Dim s = Consultar("SELECT sol_estado, sol_cantidad_entregada, sol_docEntrega_id FROM OTSOLRPTOS WHERE sol_id=@p0", sol).Rows(0)
        Assert.Equal("ENTREGADO", s("sol_estado"))
        Assert.Equal(2D, CDec(s("sol_cantidad_entregada")))
        ' The request records the slip it was delivered on.
        Assert.Equal(slip, CInt(s("sol_docEntrega_id")))
        Assert.Equal(1, Leer(Function() Visible(Of FrmGuiaDespacho).DgvArticulos.RowCount))
        Cerrar(Of FrmGuiaDespacho)()
        Cerrar(Of FrmOTRepuestos)()
    End Sub

    <Fact>
    Public Sub UnaGuiaReabiertaPideAlmacenYArticuloYDespachaDelAlmacenElegido()
        IngresarAdmin()
        Dim b As Integer = Bus()
        Dim o As Integer = OT(b)
        Dim nom As String = Nombre("ALM BOMBA")
        Dim a As Integer = Articulo(nom)
        ' Warehouse 8 holds 10 units at 5 and warehouse 30 holds 4 at 9, so the price shows which
        ' one the issue came from.
        Saldo(a, 8, 10D, 5D)
        Saldo(a, 30, 4D, 9D)
        Dim slip As Integer = CInt(Escalar("spOtArticulospeed_insert 0, @p0, @p1, 8, 1, 1, 'otro almacen'", Now.Date, o))
        AbrirGuia(o, slip)
        ' Clears any message produced while opening, so the exact list below comes only from these
        ' clicks.
        Limpiar()
        Ejecutar(Sub()
                     Dim g = Visible(Of FrmGuiaDespacho)()
                     ' Saving a reopened slip before choosing a warehouse gives the first message.
                     g.BtnGuardar.PerformClick()
                     g.cboAlmacen.SelectedIndex = g.cboAlmacen.FindStringExact("Almacen-Central")
                     ' Adding with no article chosen gives the second message.
                     g.BtnAdd.PerformClick()
                     g.txtArticulo.Text = Entrada(g.txtArticulo, nom)
                     Tecla(g.txtArticulo, Keys.Enter)
                     g.TxtCantidad.Text = "1"
                     g.BtnAdd.PerformClick()
                 End Sub)
        ' Exactly these two messages, in this order, and none else.
        Assert.Equal({"Por favor elija el Almacen para la salida de repuestos", "Seleccione el articulo"}, Mensajes.ToArray())
        ' The slip header keeps its warehouse, 8, even though the line came from another.
        Assert.Equal(8, CInt(Escalar("SELECT otart_almO_id FROM OTArticulos WHERE otart_id=@p0", slip)))
        Dim inv = Consultar("SELECT inv_alm_id, inv_precio FROM Inventario WHERE inv_tipoInv_id=2 AND inv_doc_id=@p0", slip).Rows(0)
        Assert.Equal(30, CInt(inv("inv_alm_id")))
        Assert.Equal(9D, CDec(inv("inv_precio")))
        ' The line was issued from warehouse 30 at its price of 9: 4 - 1 leaves 3, and warehouse 8
        ' keeps its 10.
        Assert.Equal(3D, Stock(a, 30))
        Assert.Equal(10D, Stock(a, 8))
        Cerrar(Of FrmGuiaDespacho)()
        Cerrar(Of FrmOTRepuestos)()
    End Sub

    <Fact>
    Public Sub SinOTLaGuiaAuxRechazaLineasYElLocalDelUsuarioNoCambia()
        IngresarAdmin()
        Dim nom As String = Nombre("ALM TUERCA")
        Dim a As Integer = Articulo(nom)
        Saldo(a, 8, 4D, 1D)
        Limpiar()
        Ejecutar(Sub()
                     ' This menu opens the dispatch form with no OT, so a line has no bus for its
                     ' cost center.
                     Principal.AuxToolStripMenuItem.PerformClick()
                     Dim g = RaldeLin.My.MyProject.Forms.FrmGuiaDespacho
                     g.cboAlmacen.Text = "Almacen-Lima"
                     g.BtnGuardar.PerformClick()
                     g.txtArticulo.Text = Entrada(g.txtArticulo, nom)
                     Tecla(g.txtArticulo, Keys.Enter)
                     g.TxtCantidad.Text = "1"
                     g.BtnAdd.PerformClick()
                 End Sub)
        Assert.Contains("Unidad no Tiene centro de Costo Asignar", Mensajes)
        ' The refused line leaves the stock of 4 untouched.
        Assert.Equal(4D, Stock(a, 8))
        ' The logged-in user's local is still the admin's own, so the form did not change it.
        Assert.Equal("Sistemas", modgen.xlocal)
        Cerrar(Of FrmGuiaDespacho)()
    End Sub
    ' --- Internal dispatch: FrmDespachoAlmacen ---
    Private Function Despacho() As FrmDespachoAlmacen
        Dim f As FrmDespachoAlmacen = Nothing
        ' The internal dispatch form is not modal, so the menu click returns it ready to use.
        Ejecutar(Sub()
                     Principal.DespachoInternoToolStripMenuItem.PerformClick()
                     f = RaldeLin.My.MyProject.Forms.FrmDespachoAlmacen
                 End Sub)
        Return f
    End Function

    Private Sub PedirRepuesto(f As FrmDespachoAlmacen, bus As Integer, ot As Integer)
        Ejecutar(Sub()
                     ' FindStringExact selects the workshop by its full text, not the first one
                     ' that merely starts with it.
                     f.CboTaller.SelectedIndex = f.CboTaller.FindStringExact("Taller-Lima")
                     ' Bus numbers are "A" plus the id, as Bus creates them.
                     f.TxtUnidad.Text = "A" & bus
                     f.btnVerOt.PerformClick()
                     Elegir(f.DataGridView1, "Ot", ot)
                     ' Mecanica lists the requests of area 3, the area the tests give Solicitud.
                     f.rbMecanica.Checked = True
                     f.ListArt1.Items(0).Selected = True
                     ' Double-clicking the first pending article loads it and its pending quantity
                     ' into the form.
                     DobleClic(f.ListArt1)
                 End Sub)
    End Sub

    <Fact>
    Public Sub ElDespachoInternoEntregaLoSolicitadoYLoRestantePasaACompras()
        IngresarAdmin()
        Dim b As Integer = Bus()
        Dim o As Integer = OT(b)
        Dim nom As String = Nombre("ALM AMORTIGUADOR")
        Dim a As Integer = Articulo(nom)
        Saldo(a, 8, 10D, 5D)
        ' A request of 4 units; the first delivery gives 3 of them.
        Dim sol As Integer = Solicitud(o, a, 3, 4D)
        Dim tecnico As String = Empleado("Mecanica")
        Dim f = Despacho()
        PedirRepuesto(f, b, o)
        ' The form offers the full pending quantity of 4.
        Assert.Equal("4", Leer(Function() f.txtCantidad.Text))
        Limpiar()
        Ejecutar(Sub()
                     f.txtCantidad.Text = "3"
                     ' 3 units go on the dispatch list before delivery.
                     f.btnEnviar.PerformClick()
                     f.cboResponsableEntrega.SelectedItem = tecnico
                     ' Warehouse 8 is chosen by value, not by text.
                     f.cboAlmacen.SelectedValue = 8
                     f.btnEntrega.PerformClick()
                 End Sub)
        ' The delivery creates a new slip header for the OT; the highest one is it.
        Dim doc As Integer = CInt(Escalar("SELECT MAX(otart_id) FROM OTArticulos WHERE otart_ot_id=@p0", o))
        Assert.Contains("Registro Guardado Numero " & doc, Mensajes)
        Dim cab = Consultar("SELECT otart_area_id, otart_almO_id, otart_estado, otart_tipodoc_id FROM OTArticulos WHERE otart_id=@p0", doc).Rows(0)
        Assert.Equal(3, CInt(cab("otart_area_id")))
        Assert.Equal(8, CInt(cab("otart_almO_id")))
        ' The header records area 3 and warehouse 8 and is saved as delivered.
        Assert.Equal("ENTREGADO", cab("otart_estado"))
        Dim inv = Consultar("SELECT inv_cantidad, inv_precio, inv_cc_id FROM Inventario WHERE inv_tipoInv_id=2 AND inv_doc_id=@p0 AND inv_art_id=@p1", doc, a).Rows(0)
        Assert.Equal(3D, CDec(inv("inv_cantidad")))
        Assert.Equal(5D, CDec(inv("inv_precio")))
        Assert.Equal(b, CInt(inv("inv_cc_id")))
        ' 10 in stock minus 3 delivered leaves 7.
        Assert.Equal(7D, Stock(a, 8))
        Dim s = Consultar("SELECT sol_cantidad_entregada, sol_estado, sol_estadocompra, sol_docEntrega_id FROM OTSOLRPTOS WHERE sol_id=@p0", sol).Rows(0)
        Assert.Equal(3D, CDec(s("sol_cantidad_entregada")))
        ' 3 of the 4 requested are delivered, so the request is partial and the missing unit is
        ' flagged for purchase.
        Assert.Equal("ENTREGADO_PARCIAL", s("sol_estado"))
        Assert.Equal("PREPEDIDO", s("sol_estadocompra"))
        Assert.Equal(doc, CInt(s("sol_docEntrega_id")))
        ' With the dispatch list now empty, Entrega saves no empty document.
        Limpiar()
        Ejecutar(Sub()
                     f.cboResponsableEntrega.SelectedItem = tecnico
                     f.btnEntrega.PerformClick()
                 End Sub)
        Assert.Empty(Mensajes)
        ' No header was added anywhere, since the highest id in the whole table is still this
        ' delivery's.
        Assert.Equal(doc, CInt(Escalar("SELECT MAX(otart_id) FROM OTArticulos")))

        ' The pending unit goes to purchasing.
        Assert.Equal(1, Leer(Function() f.ListArt1.Items.Count))
        Limpiar()
        ' Answers Yes to the confirmation before the request goes to purchasing.
        Respuestas.Enqueue(DialogResult.Yes)
        Ejecutar(Sub()
                     f.ListArt1.Items(0).Selected = True
                     DobleClic(f.ListArt1)
                     f.btnEnviaracompra.PerformClick()
                 End Sub)
        Assert.Contains("Se paso al area de compras ", Mensajes)
        s = Consultar("SELECT sol_estado, sol_estadocompra FROM OTSOLRPTOS WHERE sol_id=@p0", sol).Rows(0)
        Assert.Equal("AUTORIZADO_EN_COMPRA", s("sol_estado"))
        ' The request and its purchase state both move to purchasing.
        Assert.Equal("PEDIDO_EN_COMPRA", s("sol_estadocompra"))

        ' Every delivered part is listed.
        Ejecutar(Sub() f.btnImprimir.PerformClick())
        ' The delivered-parts list shows the article on the slip just made.
        Assert.True(Leer(Function() Visible(Of FrmRepuestoEntregado).DataGridView1.Rows.Cast(Of DataGridViewRow).Any(Function(r) CStr(r.Cells("Repuestos").Value) = nom AndAlso CInt(r.Cells("otart_id").Value) = doc)))
        Cerrar(Of FrmRepuestoEntregado)()
        Cerrar(Of FrmDespachoAlmacen)()

        ' The pending unit, delivered later as offered, completes the request.
        f = Despacho()
        ' Before any OT is listed, Entrega does nothing.
        Ejecutar(Sub() f.btnEntrega.PerformClick())
        PedirRepuesto(f, b, o)
        ' Only the unit still owed is offered: 4 requested minus 3 delivered.
        Assert.Equal("1", Leer(Function() f.txtCantidad.Text))
        Ejecutar(Sub()
                     f.btnEnviar.PerformClick()
                     f.cboResponsableEntrega.SelectedItem = tecnico
                     f.cboAlmacen.SelectedValue = 8
                     f.btnEntrega.PerformClick()
                 End Sub)
        s = Consultar("SELECT sol_cantidad_entregada, sol_estado, sol_estadocompra FROM OTSOLRPTOS WHERE sol_id=@p0", sol).Rows(0)
        Assert.Equal(4D, CDec(s("sol_cantidad_entregada")))
        Assert.Equal("ENTREGADO", s("sol_estado"))
        ' With all 4 delivered, the request is closed as served from stock.
        Assert.Equal("Atendido d/Stock", s("sol_estadocompra"))
        ' 7 minus the last unit leaves 6.
        Assert.Equal(6D, Stock(a, 8))
        Cerrar(Of FrmDespachoAlmacen)()
    End Sub

    <Fact>
    Public Sub ElDespachoRechazaMasDeLoPendienteOSinResponsableYUnTallerSoloVeElSuyo()
        IngresarAdmin()
        Dim b As Integer = Bus()
        Dim o As Integer = OT(b)
        Dim a As Integer = Articulo(Nombre("ALM RADIADOR"))
        Saldo(a, 8, 10D, 5D)
        Dim sol As Integer = Solicitud(o, a, 3, 2D)
        Dim f = Despacho()
        PedirRepuesto(f, b, o)
        Limpiar()
        Ejecutar(Sub()
                     ' 5 exceeds the 2 pending and is refused; 2 is then accepted onto the list.
                     f.txtCantidad.Text = "5"
                     f.btnEnviar.PerformClick()
                     f.txtCantidad.Text = "2"
                     f.btnEnviar.PerformClick()
                     ' Entrega with no responsible person chosen is refused.
                     f.btnEntrega.PerformClick()
                 End Sub)
        Assert.Contains("La cantidad no puede exceder la cantidad pendiente de entrega", Mensajes)
        Assert.Contains("Debe de Seleccionar un resposable de recojo", Mensajes)
        Assert.Equal(0D, CDec(Escalar("SELECT sol_cantidad_entregada FROM OTSOLRPTOS WHERE sol_id=@p0", sol)))
        ' Neither refusal delivered anything, so the request and stock are unchanged.
        Assert.Equal(10D, Stock(a, 8))
        Cerrar(Of FrmDespachoAlmacen)()

        ' The bus id makes the user name unique across runs.
        Dim usuario As String = "lurin" & b
        Empleado("Mecanica", "Taller-Lurin", usuario)
        Ingresar(usuario, "clave1")
        Try
            f = Despacho()
            Assert.Equal("Taller-Lurin", Leer(Function() f.CboTaller.Text))
            ' A workshop user gets their own workshop selected and locked.
            Assert.False(Leer(Function() f.CboTaller.Enabled))
            Cerrar(Of FrmDespachoAlmacen)()
        Finally
            ' Logs back in as admin even on failure, as in the workshop-orders test.
            Ingresar("admin", "Raldelin2026")
        End Try
    End Sub

    ' --- Direct issue to a bus: FrmDespachoAlmacen → Frmdespacho → FrmConsultaDespacho ---
    <Fact>
    Public Sub LaSalidaDirectaAUnaUnidadSeRegistraSeConsultaYSeAnula()
        IngresarAdmin()
        Dim b As Integer = Bus()
        Dim nom As String = Nombre("ALM FOCO")
        Dim a As Integer = Articulo(nom)
        Saldo(a, 8, 6D, 4D)
        ' A warehouse whose area type only starts with "Almacen", as the warehouse list allows.
        Dim alm As Integer = CInt(Escalar("SELECT MAX(loc_id) + 1 FROM Locales"))
        Dim nomAlm As String = Nombre("Almacen-Taller")
        Programa.Ejecutar("INSERT INTO Locales (loc_id, loc_nombre, loc_TipoArea) VALUES (@p0, @p1, 'Almacen Taller')", alm, nomAlm)
        Saldo(a, alm, 5D, 3D)
        Dim f = Despacho()
        ' The direct-issue form opens modally from the dispatch form.
        Abrir(Sub() f.btnInsumos.PerformClick(), Function() Visible(Of Frmdespacho)() IsNot Nothing)
        ' Clears messages from the setup and opening so this part starts clean.
        Limpiar()
        Ejecutar(Sub()
                     Dim d = Visible(Of Frmdespacho)()
                     Elegir(d.dgvBuses, "bus_id", b)
                     d.cboAlmacen.SelectedIndex = d.cboAlmacen.FindStringExact("Almacen-Lima")
                     d.btnArticulos.PerformClick()
                     ' The form parses the text as name, bar, article id, as the autocomplete
                     ' entries are written.
                     d.txtArticulo.Text = nom & "|" & a
                     Tecla(d.txtArticulo, Keys.Enter)
                     ' The price shown is warehouse 8's stock price.
                     Assert.Equal("4", d.txtPrecio.Text)
                     d.txtcantidad.Text = "2"
                     d.txtSerie.Text = "S-1"
                     d.btnRegistrar.PerformClick()
                     Assert.Equal(1, d.ListView1.Items.Count)
                 End Sub)
        Dim inv = Consultar("SELECT inv_id, inv_alm_id, inv_doc_id, inv_cantidad, inv_precio FROM Inventario WHERE inv_tipoInv_id=2 AND inv_cc_id=@p0 AND inv_art_id=@p1", b, a)
        Assert.Equal(1, inv.Rows.Count)
        Assert.Equal(8, CInt(inv.Rows(0)("inv_alm_id")))
        ' A direct issue to a bus has no slip, so its document id is 0 and the bus is the cost
        ' center.
        Assert.Equal(0, CInt(inv.Rows(0)("inv_doc_id")))
        Assert.Equal(2D, CDec(inv.Rows(0)("inv_cantidad")))
        ' 6 in stock minus 2 leaves 4.
        Assert.Equal(4D, Stock(a, 8))

        ' The issue inquiry opens modally from the direct-issue form.
        Abrir(Sub() Visible(Of Frmdespacho).Button1.PerformClick(), Function() Visible(Of FrmConsultaDespacho)() IsNot Nothing)
        Assert.True(Leer(Function() Visible(Of FrmConsultaDespacho).DgvSalidas.Rows.Cast(Of DataGridViewRow).Any(Function(r) CStr(r.Cells("Articulo").Value) = nom AndAlso CStr(r.Cells("Unidad").Value) = "A" & b)))
        Cerrar(Of FrmConsultaDespacho)()

        ' Answers Yes to the annulment's confirmation.
        Respuestas.Enqueue(DialogResult.Yes)
        Ejecutar(Sub()
                     Dim d = Visible(Of Frmdespacho)()
                     d.ListView1.Items(0).Selected = True
                     d.BtnAnular.PerformClick()
                 End Sub)
        ' Annulling removes the inventory row of the issue.
        Assert.Equal(0, CInt(Escalar("SELECT COUNT(*) FROM Inventario WHERE inv_tipoInv_id=2 AND inv_cc_id=@p0 AND inv_art_id=@p1", b, a)))

        ' A fractional quantity from that warehouse, on a machine whose culture writes a decimal comma.
        Ejecutar(Sub()
                     Dim d = Visible(Of Frmdespacho)()
                     ' Changing the warehouse on the open form sets the price for the next issue.
                     d.cboAlmacen.SelectedIndex = d.cboAlmacen.FindStringExact(nomAlm)
                     d.txtArticulo.Text = nom & "|" & a
                     Tecla(d.txtArticulo, Keys.Enter)
                     Assert.Equal("3", d.txtPrecio.Text)
                     ' Typed with a decimal point while the culture below uses a decimal comma, so
                     ' the form must read it as 1.5.
                     d.txtcantidad.Text = "1.5"
                     ' The culture is saved and restored in Finally, because this runs on the
                     ' application's UI thread that every later test shares.
                     Dim cultura = System.Threading.Thread.CurrentThread.CurrentCulture
                     Try
                         System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("es-ES")
                         d.btnRegistrar.PerformClick()
                     Finally
                         System.Threading.Thread.CurrentThread.CurrentCulture = cultura
                     End Try
                 End Sub)
        inv = Consultar("SELECT inv_alm_id, inv_cantidad, inv_precio FROM Inventario WHERE inv_tipoInv_id=2 AND inv_cc_id=@p0 AND inv_art_id=@p1", b, a)
        Assert.Equal(1, inv.Rows.Count)
        Assert.Equal(alm, CInt(inv.Rows(0)("inv_alm_id")))
        Assert.Equal(1.5D, CDec(inv.Rows(0)("inv_cantidad")))
        Assert.Equal(3D, CDec(inv.Rows(0)("inv_precio")))
        ' 5 in stock minus 1.5 leaves 3.5, issued at that warehouse's price of 3.
        Assert.Equal(3.5D, Stock(a, alm))
        Cerrar(Of Frmdespacho)()
        Cerrar(Of FrmDespachoAlmacen)()
    End Sub

    ' --- Stock inquiry and adjustment: FrmInventarioRepuesto → FrmAsignacionArticulos ---
    <Fact>
    Public Sub ElInventarioDeRepuestosSeConsultaYSeAjusta()
        IngresarAdmin()
        Dim nom As String = Nombre("ALM MANGUERA")
        Dim a As Integer = Articulo(nom)
        ' 3 units at 8 in warehouse 30, which the text "Almacen-Central" selects below.
        Saldo(a, 30, 3D, 8D)
        Dim f As FrmInventarioRepuesto = Nothing
        Ejecutar(Sub()
                     Principal.InventarioDeRepuestosToolStripMenuItem.PerformClick()
                     f = RaldeLin.My.MyProject.Forms.FrmInventarioRepuesto
                     f.CboAlmacen.Text = "Almacen-Central"
                     f.txtArticulo.Text = nom
                     f.BtnConsultar.PerformClick()
                 End Sub)
        Assert.Equal(1, Leer(Function() f.DgvDatos.RowCount))
        ' The grid shows the opening stock of 3.
        Assert.Equal(3D, Leer(Function() CDec(f.DgvDatos.Rows(0).Cells("Stock").Value)))

        Limpiar()
        ' Two Yes answers: the first makes the adjustment an entry (the title below shows it), the
        ' second answers the save's confirmation.
        Respuestas.Enqueue(DialogResult.Yes)
        Respuestas.Enqueue(DialogResult.Yes)
        Ejecutar(Sub()
                     f.btnAjustarinventario.PerformClick()
                     Dim g = RaldeLin.My.MyProject.Forms.FrmAsignacionArticulos
                     Assert.Equal("INGRESO DE EXISTENCIAS", g.lbtitulo.Text)
                     Assert.Equal("Almacen-Central", g.LblAlmacen.Text)
                     g.TxtArticulo.Text = nom & "|" & a
                     ' Leaving the article field makes the form read the article from its text.
                     Salir(g.TxtArticulo)
                     g.TxtCantidad.Text = "5"
                     g.TxtPrecio.Text = "9"
                     g.BtnGuardar.PerformClick()
                     g.Close()
                 End Sub)
        Assert.Contains("Registro guardado", Mensajes)
        ' The entry of 5 added to the 3 in stock gives 8.
        Assert.Equal(8D, Stock(a, 30))
        ' The inventory grid is refreshed after the adjustment.
        Assert.Equal(8D, Leer(Function() CDec(f.DgvDatos.Rows(0).Cells("Stock").Value)))
        ' Stock entries from an adjustment are inventory type 1, like goods receipts.
        Assert.Equal(1, CInt(Escalar("SELECT COUNT(*) FROM Inventario WHERE inv_tipoInv_id=1 AND inv_art_id=@p0 AND inv_alm_id=30 AND inv_cantidad=5", a)))

        ' A removal can't take more than the stock.
        Limpiar()
        ' No makes this adjustment a removal.
        Respuestas.Enqueue(DialogResult.No)
        Ejecutar(Sub()
                     f.btnAjustarinventario.PerformClick()
                     Dim g = RaldeLin.My.MyProject.Forms.FrmAsignacionArticulos
                     Assert.Equal("SALIDA DE EXISTENCIAS", g.lbtitulo.Text)
                     g.TxtArticulo.Text = nom & "|" & a
                     Salir(g.TxtArticulo)
                     ' 9 is more than the 8 in stock, so saving is refused.
                     g.TxtCantidad.Text = "9"
                     g.BtnGuardar.PerformClick()
                     g.Close()
                 End Sub)
        Assert.Contains("La cantidad no puede ser mayor al stock actual", Mensajes)
        ' The refused removal leaves the stock at 8.
        Assert.Equal(8D, Stock(a, 30))
        Cerrar(Of FrmInventarioRepuesto)()
    End Sub
End Class
End Namespace
