Imports System.Reflection
Imports RaldeLin

Namespace AreaCompras
''' <summary>Data and form helpers shared by the purchasing tests.</summary>
Public Module Compras
    ''' <summary>
    ''' Counter behind Nuevo; it only grows during a run, so each call gives a value no earlier call
    ''' in the same run has returned.
    ''' </summary>
    Private siguiente As Integer = 0

    ''' <summary>A number no other purchasing test has used in this run.</summary>
    Public Function Nuevo() As Integer
        siguiente += 1
        ' The first call returns 701, the second 702, and so on; tests add these numbers to bus
        ' numbers, article codes and employee keys so that rows from earlier tests never collide.
        Return 700 + siguiente
    End Function

    ''' <summary>Runs the action on the UI thread without waiting: for buttons that open a modal dialog.</summary>
    Public Sub Lanzar(accion As Action)
        Programa.Iniciar()
        ' BeginInvoke posts the action and returns at once, so a button that shows a dialog with
        ' ShowDialog does not block the test thread, which can then find the dialog with Forma and
        ' drive it.
        Principal.BeginInvoke(New MethodInvoker(Sub() accion()))
    End Sub

    ''' <summary>Waits until a visible form of that type is open and returns it.</summary>
    Public Function Forma(Of T As Form)() As T
        ' Waits first, because a form opened through Lanzar may not be shown yet when this is
        ' called.
        Esperar(Function() Abiertos().OfType(Of T).Any(Function(f) f.Visible))
        ' Reads the first visible form of the type; hidden instances left from earlier use are
        ' skipped, as in the wait above.
        Return Leer(Function() Abiertos().OfType(Of T).First(Function(f) f.Visible))
    End Function

    ''' <summary>Raises a control's protected event method, as the user's double-click or cell click does.</summary>
    Public Sub Evento(control As Control, metodo As String, args As EventArgs)
        Dim m As MethodInfo = Nothing
        Dim t As Type = control.GetType()
        Do While m Is Nothing AndAlso t IsNot Nothing
            ' DeclaredOnly matches only a method that the exact type declares, so a protected
            ' handler such as OnKeyDown that is inherited from a base class is found by climbing
            ' BaseType until some class declares it.
            m = t.GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.DeclaredOnly)
            t = t.BaseType
        Loop
        ' If no type in the chain declares the name, m is still Nothing here and the call throws a
        ' NullReferenceException; the method takes the single event-args argument that the
        ' protected On… methods expect.
        m.Invoke(control, New Object() {args})
    End Sub

    ''' <summary>Makes the row whose column holds the value the grid's current row.</summary>
    Public Sub Elegir(dgv As DataGridView, columna As String, valor As Object)
        For Each fila As DataGridViewRow In dgv.Rows
            ' Both sides go through CStr, so an Integer id such as 712 matches a cell holding 712
            ' whatever the cell's type; the placeholder new row is skipped.
            If Not fila.IsNewRow AndAlso CStr(fila.Cells(columna).Value) = CStr(valor) Then
                ' Setting CurrentCell moves the current row, which the later double-click or
                ' button reads as the selected row.
                dgv.CurrentCell = fila.Cells(columna)
                Return
            End If
        Next
        ' Fails with the column and value when no row matches, so a test stops where the expected
        ' row is missing instead of acting on the wrong row.
        Throw New InvalidOperationException("No hay fila con " & columna & "=" & CStr(valor))
    End Sub

    Public Function Filas(dgv As DataGridView) As Integer
        ' Counts data rows only; the empty new-row placeholder that an editable grid shows at the
        ' end is excluded, so an empty grid gives 0.
        Return dgv.Rows.Cast(Of DataGridViewRow).Count(Function(f) Not f.IsNewRow)
    End Function

    ''' <summary>A bus (with model) and an OT of it opened today; returns the OT id.</summary>
    Public Function CrearOT(busNro As String, Optional estado As String = "OT Aperturada", Optional dias As Integer = 0) As Integer
        ' Reuses the bus if the number is already registered; a missing bus makes the scalar come
        ' back empty, and CInt turns that into 0.
        Dim busId = CInt(Escalar("select bus_id from T_Buses where bus_nro=@p0", busNro))
        If busId = 0 Then
            ' Model 1 is created only once, because every bus made here points at bus_mod_id 1.
            If CInt(Escalar("select count(*) from ModeloBus where mod_id=1")) = 0 Then
                Ejecutar("insert into ModeloBus (mod_id, mod_nombre) values (1, 'Modelo Compras')")
            End If
            ' The new bus id is one more than the current maximum, or 1 on an empty table, because
            ' of the isnull.
            busId = CInt(Escalar("select isnull(max(bus_id),0)+1 from T_Buses"))
            Ejecutar("insert into T_Buses (bus_id, bus_nro, bus_placa, bus_mod_id, bus_estado, bus_fechareg) values (@p0, @p1, @p2, 1, 'OPERATIVO', @p3)", busId, busNro, "PL-" & busNro, Today)
        End If
        ' The entry date is moved back by dias, so CrearOT(nro, "OT En Proceso", 3) gives an OT
        ' entered three days before one made with the default 0.
        Ejecutar("insert into OrdenTrabajo (ot_fechaingreso, ot_tipoMante, ot_bus_id, ot_estado, ot_loc_id) values (@p0, 2, @p1, @p2, 5)", Now.AddDays(-dias), busId, estado)
        ' The highest ot_id is taken as the OT just inserted; the test creates its rows one at a
        ' time, so that holds here.
        Return CInt(Escalar("select max(ot_id) from OrdenTrabajo"))
    End Function

    Public Function CrearArticulo(nombre As String, Optional familia As Integer = 1, Optional precio As Decimal = 0) As Integer
        ' The article code is "C" plus a fresh Nuevo number, so each article gets a different code
        ' even when two tests pass the same name.
        Ejecutar("insert into Articulos (art_codigo, art_nombre, art_fam_id, art_precio, art_estado) values (@p0, @p1, @p2, @p3, 'Activo')", "C" & Nuevo(), nombre, familia, precio)
        Return CInt(Escalar("select max(art_id) from Articulos"))
    End Function

    ''' <summary>A corporate client's cost centre, the kind a request of any bus but bus_id 1 stores; returns its id.</summary>
    Public Function CrearCentroCliente(nombre As String) As Integer
        ' One Nuevo value serves as both the client id and its cost-centre id; the second insert
        ' passes @p0 twice for that reason.
        Dim id = Nuevo()
        Ejecutar("insert into ClienteCorporativo (clicorp_id, clicorp_nombre) values (@p0, @p1)", id, nombre)
        Ejecutar("insert into CcostoCliCorp (ccclicorp_id, ccclicorp_clicorp_id, ccclicorp_loc_id) values (@p0, @p0, 5)", id)
        Return id
    End Function

    ''' <summary>A workshop employee of the area (priv_areaEmpresarial) with the given request key.</summary>
    Public Function CrearEmpleado(apellido As String, area As String, clave As String, Optional local As String = "Taller-Lima", Optional nivel As Integer = 1) As Integer
        ' The same Nuevo value becomes the employee id and, with a "u" in front, the login user.
        Dim id = Nuevo()
        Ejecutar("insert into T_EMPLEADOS (emp_id, emp_apellidos, emp_nombres, emp_estado, emp_local_id) values (@p0, @p1, 'Prueba', 'Activo', 5)", id, apellido)
        ' The request key is written to both key columns; the area string (for example "MECANICA")
        ' is what the request screen checks the key against, and nivel defaults to 1.
        Ejecutar("insert into T_Privempleado (emp_id, priv_usuario, priv_clave, priv_clave2, priv_local, priv_nivel, priv_loc_id, priv_areaEmpresarial, priv_estado) values (@p0, @p1, @p2, @p2, @p3, @p4, 5, @p5, 'Activo')", id, "u" & id, clave, local, nivel, area)
        Return id
    End Function

    ''' <summary>A spare-part request of an OT, written as the request screen writes it, in the given states.</summary>
    Public Function CrearSolicitud(ot As Integer, art As Integer, estado As String, Optional estadoCompra As String = "PREPEDIDO", Optional cantidad As Decimal = 2) As Integer
        ' The stored procedure creates the row the way the request screen does, with quantity
        ' cantidad; the states are then overwritten, so a test can start a request directly in
        ' VALIDADO, AUTORIZADO or any other state.
        Ejecutar("exec spSolRepuestos_insert @p0, @p1, 3, 1, @p2", ot, art, cantidad)
        Dim id = CInt(Escalar("select max(sol_id) from OTSOLRPTOS"))
        ' Both states are set together; the default estadoCompra of PREPEDIDO matches requests
        ' that have not yet reached purchasing.
        Ejecutar("update OTSOLRPTOS set sol_estado=@p0, sol_estadocompra=@p1 where sol_id=@p2", estado, estadoCompra, id)
        Return id
    End Function

    Public Function EstadoSol(sol As Integer) As String
        ' Returns "estado/estadocompra", for example "VALIDADO/PREPEDIDO"; an empty purchasing
        ' state gives "VALIDADO/", thanks to the isnull.
        Return CStr(Escalar("select sol_estado + '/' + isnull(sol_estadocompra,'') from OTSOLRPTOS where sol_id=@p0", sol))
    End Function

    Public Sub Cerrar(f As Form)
        ' The close goes through Ejecutar like the other form actions, so any close prompt or
        ' FormClosing handler runs as it does when the user closes the form.
        Ejecutar(Sub() f.Close())
    End Sub

    ''' <summary>A supplier, as the supplier master saves it.</summary>
    Public Function CrearProveedor(nombre As String) As Integer
        ' Takes max+1 as the new id, or 1 on an empty table.
        Dim id = CInt(Escalar("select isnull(max(prov_id),0)+1 from Proveedores"))
        ' The document number is 20100000000 plus the id, so supplier 4 gets "20100000004" and
        ' every supplier gets a different document.
        Ejecutar("insert into Proveedores (prov_id, prov_nombre, prov_doc, prov_estado) values (@p0, @p1, @p2, 'Activo')", id, nombre, CStr(20100000000L + id))
        Return id
    End Function

    ''' <summary>A new-flow OC of the bus in the given state with one line per (article, quantity, price, request).</summary>
    Public Function CrearOC(bus As String, prov As Integer, estado As String, ParamArray lineas()() As Object) As Integer
        ' The header is tied to the bus by its number through a subquery; the cost centre, area 3,
        ' warehouse 8, quotation and payment form are fixed values, and only the state, supplier
        ' and request date vary.
        Ejecutar("insert into Compras (oc_tipopedido, oc_Cc_id, oc_bus_id, oc_area_id, Oc_locAlm_id, oc_fechasol, oc_prov_id, oc_nrocotiza, oc_tipomoneda, oc_forma_id, oc_estado, oc_pm_id) " &
                 "values ('Compra', 1, (select bus_id from T_Buses where bus_nro=@p0), 3, 8, @p1, @p2, 'COT-1', 'Soles', 1, @p3, 1)", bus, Now.Date, prov, estado)
        Dim oc = CInt(Escalar("select max(oc_id) from Compras"))
        For Each l In lineas
            ' Each line array is (article, quantity, price, request): l(1) goes to the two @p3
            ' positions and l(2) to @p2, and the OC id fills both @p0 positions; a request id of
            ' 0, as one test passes, gives a line that is tied to no request.
            Ejecutar("exec spDTCompras_insert @p0, @p1, 0, @p2, @p3, @p3, @p0, @p4", oc, l(0), l(2), l(1), l(3))
        Next
        Return oc
    End Function

    ''' <summary>All the text of the newest workbook the program wrote (cells and shared strings).</summary>
    Public Function UltimoLibro() As String
        Dim carpeta = Environment.GetEnvironmentVariable("RALDELIN_EXCEL")
        ' The folder comes from RALDELIN_EXCEL; the file with the latest LastWriteTimeUtc counts
        ' as the newest, and Last throws if the folder holds no .xlsx file.
        Dim archivo = New IO.DirectoryInfo(carpeta).GetFiles("*.xlsx").OrderBy(Function(f) f.LastWriteTimeUtc).Last()
        Using zip As New IO.Compression.ZipArchive(archivo.OpenRead())
            ' An .xlsx file is a zip package whose sheets and shared strings are XML entries, so
            ' joining every .xml entry gives text in which a test can look for a cell value such
            ' as an article name.
            Return String.Join(vbLf, zip.Entries.Where(Function(x) x.FullName.EndsWith(".xml")).Select(Function(x) New IO.StreamReader(x.Open()).ReadToEnd()))
        End Using
    End Function

    Public Function Libros() As Integer
        Dim carpeta = Environment.GetEnvironmentVariable("RALDELIN_EXCEL")
        ' A missing folder counts as 0, so a test that takes the count before the first export
        ' still sees the count go from 0 to 1.
        Return If(IO.Directory.Exists(carpeta), IO.Directory.GetFiles(carpeta, "*.xlsx").Length, 0)
    End Function

    ''' <summary>The first control of that name under the parent, at any depth.</summary>
    Public Function Control(Of T As Control)(padre As Control, nombre As String) As T
        ' Find with True searches nested containers too; First throws if nothing has the name, and
        ' CType fails if the control is not of type T.
        Return CType(padre.Controls.Find(nombre, True).First(), T)
    End Function

    ''' <summary>Closes every form a test left open (answering Yes to close prompts), so the next starts clean.</summary>
    Public Sub CerrarTodo()
        ' At most three passes; each pass reads the open forms again, so forms that appear while
        ' others close are handled in a later pass, and the loop ends early once none is left.
        For vez As Integer = 1 To 3
            ' The MDI main window stays open, hidden forms are ignored, and message-box forms are
            ' left out of the list.
            Dim abiertas = Leer(Function() Abiertos().Where(Function(f) Not TypeOf f Is MDIPrincipal AndAlso f.Visible AndAlso f.GetType().Name <> "MessageBoxForm").ToList())
            If abiertas.Count = 0 Then Exit For
            For Each f In abiertas
                ' One Yes is queued for each form before it closes, so a confirmation prompt
                ' raised on close is answered instead of blocking the test.
                Respuestas.Enqueue(DialogResult.Yes)
                Try
                    ' An exception while closing one form is swallowed, so the remaining forms are
                    ' still closed and the next test can start.
                    Ejecutar(Sub() f.Close())
                Catch ex As Exception
                End Try
            Next
        Next
        Limpiar()
        ' The program has no logout: the test leaves it as a fresh start shows it (buttons of the
        ' logged-in user hidden, no user), so tests that expect that state don't depend on the order.
        Ejecutar(Sub()
                     ' These six MDI buttons are the ones hidden here to give the not-logged-in
                     ' look.
                     For Each b As Control In {Principal.btnots, Principal.BtnValidar, Principal.BtnOrdenes, Principal.btnDespacho, Principal.BtnAlertas, Principal.BtnVerAdicionales}
                         b.Visible = False
                     Next
                     ' Clearing Xus leaves no user, as at a fresh start.
                     modgen.Xus = ""
                 End Sub)
    End Sub
End Module

''' <summary>New flow: spare-part requests of an OT, their validation and authorization.</summary>
<Collection("Programa")>
Public Class ComprasSolicitudesTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts logged in as the
    ''' administrator; the Programa collection keeps these tests from running in parallel with the
    ''' others that share the program.
    ''' </summary>
    Public Sub New()
        IngresarAdmin()
        Limpiar()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Runs after each test, even a failed one, closing what it left open.
        CerrarTodo()
    End Sub

    ' Opens "Solicitud Pedidos", picks the area, enters the key and lands on the OT tab.
    Private Function AbrirSolicitud(area As Func(Of FrmSolPedidos, RadioButton), clave As String) As FrmSolPedidos
        ' Launched without waiting, as Lanzar allows for a button whose form must be found while
        ' the click is still running.
        Lanzar(Sub() Principal.btnsolpedidos.PerformClick())
        Dim f = Forma(Of FrmSolPedidos)()
        Ejecutar(Sub()
                     ' The caller picks the area radio button, so one helper serves the four areas
                     ' and the supervisor option.
                     area(f).Checked = True
                     f.TXTCODIGO.Text = clave
                     f.Btnsiguiente.PerformClick()
                 End Sub)
        Return f
    End Function

    ''' <summary>
    ''' Requests a part for an OT from the Mecánica area, checks the quantity rule, then checks that
    ''' Quitar deletes only NUEVO requests.
    ''' </summary>
    <Fact>
    Public Sub UnAreaSolicitaRepuestosParaUnaOTYQuitaUnoNuevo()
        ' A fresh bus number, so the bus has only the OT made here.
        Dim ot = CrearOT("P" & Nuevo())
        Dim bus = CStr(Escalar("select Bus from V_Ot where NroOt=@p0", ot))
        Dim art = CrearArticulo("Filtro de aceite PX" & ot)
        Dim emp = CrearEmpleado("Mecanico" & ot, "MECANICA", "m" & ot)
        Dim f = AbrirSolicitud(Function(x) x.rbMecanica, "m" & ot)
        ' Typing the bus number fills the OT grid; exactly one row is expected because this bus
        ' has a single OT.
        Ejecutar(Sub() f.txtNBus.Text = bus)
        Assert.Equal(1, Leer(Function() Filas(f.DgvOTs)))
        Assert.Equal("MECANICA", Leer(Function() f.lblarea.Text))

        Lanzar(Sub() f.btnAgregarRepuesto.PerformClick())
        Dim r = Forma(Of FrmRegRepuestosOT)()
        Ejecutar(Sub()
                     r.txtRepuesto.Text = "Filtro de aceite PX" & ot
                     ' The double-click on the article grid picks the article that the search text
                     ' found.
                     Evento(r.DgvArticulos, "OnDoubleClick", EventArgs.Empty)
                     r.txtCantidadArticulo.Text = "3"
                     r.btnRegArticulo.PerformClick()
                 End Sub)
        Assert.True(Leer(Function() r.Visible))           ' the dialog stays open for more parts
        ' A quantity of 0 entered with Enter is refused.
        Ejecutar(Sub()
                     Evento(r.DgvArticulos, "OnDoubleClick", EventArgs.Empty)
                     r.txtCantidadArticulo.Text = "0"
                     ' The Enter key goes through the protected OnKeyDown, as a real key press
                     ' would.
                     Evento(r.txtCantidadArticulo, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                 End Sub)
        Assert.Contains("Ingrese un número válido en Cantidad", Mensajes)
        ' Still one request: the earlier quantity 3 was saved and the 0 was not.
        Assert.Equal(1, CInt(Escalar("select count(*) from OTSOLRPTOS where sol_ot_id=@p0", ot)))
        Cerrar(r)
        Dim fila = Consultar("select sol_art_id, sol_area_id, sol_emp_id, sol_cantidad, sol_estado from OTSOLRPTOS where sol_ot_id=@p0", ot).Rows(0)
        ' The request keeps the article, area 3 (the id that MECANICA maps to, as the supervisor
        ' test also expects) and the employee whose key opened the screen.
        Assert.Equal({art, 3, emp}, {CInt(fila(0)), CInt(fila(1)), CInt(fila(2))})
        Assert.Equal(3D, CDec(fila(3)))
        Assert.Equal("NUEVO", fila(4))
        Esperar(Function() Filas(f.DgvRepuestosOTs) = 1)

        ' "Quitar" deletes a request only while it is NUEVO.
        Respuestas.Enqueue(DialogResult.Yes)
        ' The queued Yes answers the delete confirmation.
        Ejecutar(Sub() f.btnQuitarRepuesto.PerformClick())
        Assert.Equal(0, CInt(Escalar("select count(*) from OTSOLRPTOS where sol_ot_id=@p0", ot)))
        Assert.Equal(0, Leer(Function() Filas(f.DgvRepuestosOTs)))
        Dim validada = CrearSolicitud(ot, art, "VALIDADO")
        ' The grid is reloaded with area 3 so that the new VALIDADO request becomes the row that
        ' Quitar acts on.
        Ejecutar(Sub() f.ListarRepuestosOT(ot, 3))
        Respuestas.Enqueue(DialogResult.Yes)
        Ejecutar(Sub() f.btnQuitarRepuesto.PerformClick())
        ' The Yes was answered, yet the request keeps both states because it is no longer NUEVO.
        Assert.Equal("VALIDADO/PREPEDIDO", EstadoSol(validada))

        ' "Cerrar Sesión" hides the OT tab again, so the next user must enter a key.
        Ejecutar(Sub() f.btncerrar.PerformClick())
        ' After logging out, the OT tab is gone from the tab control, not just hidden.
        Assert.False(Leer(Function() f.TabControl1.TabPages.Contains(f.tabactividades)))
        Cerrar(f)
    End Sub

    <Fact>
    Public Sub LaClaveDelAreaYElAreaDelSupervisorSonObligatorias()
        ' Checks that a key of another area is refused and that the supervisor must pick an area
        ' first.
        Dim ot = CrearOT("Q" & Nuevo())
        Dim bus = CStr(Escalar("select Bus from V_Ot where NroOt=@p0", ot))
        CrearEmpleado("Pintor" & ot, "PINTURA", "p" & ot)
        ' A key of another area is refused and the OT tab stays closed.
        Dim f = AbrirSolicitud(Function(x) x.rbMecanica, "p" & ot)
        Assert.Contains("Empleado no Registrado o Clave incorrecta", Mensajes)
        ' Index 0 means the screen stayed on its first tab.
        Assert.Equal(0, Leer(Function() f.TabControl1.SelectedIndex))
        Cerrar(f)

        ' The supervisor (central key) must choose one of the four areas before adding a part.
        Limpiar()
        ' The supervisor option uses the central key, not an employee key.
        f = AbrirSolicitud(Function(x) x.optSupervisor, "Raldelin2026")
        Ejecutar(Sub() f.txtNBus.Text = bus)
        Ejecutar(Sub() f.btnAgregarRepuesto.PerformClick())
        Assert.Contains("Elija una de las 4 areas para asignar el repuesto ", Mensajes)
        Ejecutar(Sub()
                     f.optMeca.Checked = True
                     ' Setting the same text again would raise no TextChanged, so the box is
                     ' cleared and refilled to make the OT list load again now that an area is
                     ' chosen.
                     f.txtNBus.Text = ""
                     f.txtNBus.Text = bus
                 End Sub)
        Lanzar(Sub() f.btnAgregarRepuesto.PerformClick())
        Dim r = Forma(Of FrmRegRepuestosOT)()
        ' Mecánica chosen through the supervisor option gives area id 3 on the part dialog.
        Assert.Equal(3, Leer(Function() r.Area_Id))
        Cerrar(r)

        ' A bus with no open OT leaves the list empty.
        Ejecutar(Sub() f.txtNBus.Text = "ZZ" & ot)
        Assert.Equal(0, Leer(Function() Filas(f.DgvOTs)))
        Cerrar(f)
    End Sub

    <Fact>
    Public Sub SeAgreganYQuitanActividadesDeLaOT()
        ' Adds an activity to an OT through the search dialog, then removes it.
        Dim ot = CrearOT("A" & Nuevo())
        Dim bus = CStr(Escalar("select Bus from V_Ot where NroOt=@p0", ot))
        ' An activity concept for area 3 with maintenance type MC, named after the OT so that
        ' Elegir finds only this row.
        Ejecutar("insert into Conceptos (concepto_nombre, concepto_area_id, concepto_tipoman) values (@p0, 3, 'MC')", "Cambiar faja " & ot)
        CrearEmpleado("Mecanico" & ot, "MECANICA", "a" & ot)
        Dim f = AbrirSolicitud(Function(x) x.rbMecanica, "a" & ot)
        Ejecutar(Sub() f.txtNBus.Text = bus)
        Lanzar(Sub() f.btnAgregarActividad.PerformClick())
        Dim b = Forma(Of FrmBuscarActividad)()
        Ejecutar(Sub()
                     b.CboPlan.Text = "MCP"
                     b.BtnLlenarActividad.PerformClick()
                     Elegir(b.DgvActividades, "Actividad", "Cambiar faja " & ot)
                     b.BtnAgregar.PerformClick()
                 End Sub)
        ' Adding closes the search dialog, so the test waits for it to hide before checking the
        ' database.
        Esperar(Function() Not b.Visible)
        Assert.Equal("Cambiar faja " & ot, CStr(Escalar("select Actividad from V_OTActividades where OT=@p0", ot)))
        Assert.Equal(1, Leer(Function() Filas(f.DgvActividadesOTs)))

        Respuestas.Enqueue(DialogResult.Yes)
        ' The queued Yes confirms the removal; the table and the grid must both be empty
        ' afterwards.
        Ejecutar(Sub() f.btnQuitarActividad.PerformClick())
        Assert.Equal(0, CInt(Escalar("select count(*) from OTActividades where act_ot_id=@p0", ot)))
        Assert.Equal(0, Leer(Function() Filas(f.DgvActividadesOTs)))
        Cerrar(f)
    End Sub

    <Fact>
    Public Sub LosPedidosPendientesDeUnaOTAnteriorPasanALaActual()
        Dim nro = "M" & Nuevo()
        ' Two OTs of the same bus: the earlier one is in process and dated three days back, the
        ' current one is new.
        Dim anterior = CrearOT(nro, "OT En Proceso", 3)
        Dim actual = CrearOT(nro)
        Dim art = CrearArticulo("Foco " & actual)
        ' Only the AUTORIZADO request of the earlier OT is pending; the ENTREGADO one must stay
        ' where it is.
        Dim pendiente = CrearSolicitud(anterior, art, "AUTORIZADO")
        Dim entregada = CrearSolicitud(anterior, art, "ENTREGADO")
        CrearSolicitud(actual, art, "NUEVO")
        CrearEmpleado("Electrico" & actual, "ELECTRICIDAD", "e" & actual)
        Dim f = AbrirSolicitud(Function(x) x.rbElectrica, "e" & actual)
        Ejecutar(Sub()
                     f.txtNBus.Text = nro
                     ' The current OT is chosen first, because the transfer screen takes it as the
                     ' target (checked on LbOT below).
                     Elegir(f.DgvOTs, "NroOt", actual)
                 End Sub)
        Lanzar(Sub() f.btnVerPedidosAnteriores.PerformClick())
        Dim t = Forma(Of FrmtrasladoPedidosOT)()
        Assert.Equal(CStr(actual), Leer(Function() t.LbOT.Text))
        Ejecutar(Sub() Elegir(t.DgvOts, "NroOt", anterior))
        ' The earlier OT lists one article: the pending request, not the delivered one.
        Assert.Equal(1, Leer(Function() Filas(t.DgvArticulos)))

        ' The current OT itself can't be the source.
        Ejecutar(Sub() Elegir(t.DgvOts, "NroOt", actual))
        Ejecutar(Sub() t.BtnMoverpedidos.PerformClick())
        Assert.Contains("La OT selecciona es la misma que la OT Actual,no se pudo mover", Mensajes)

        Ejecutar(Sub() Elegir(t.DgvOts, "NroOt", anterior))
        Respuestas.Enqueue(DialogResult.Yes)
        ' With the earlier OT chosen and Yes queued, the move runs.
        Ejecutar(Sub() t.BtnMoverpedidos.PerformClick())
        Assert.Contains("Se hizo el cambio de OT a los pedidos", Mensajes)
        ' The pending request now belongs to the current OT, while the delivered one stays on the
        ' earlier OT.
        Assert.Equal(actual, CInt(Escalar("select sol_ot_id from OTSOLRPTOS where sol_id=@p0", pendiente)))
        Assert.Equal(anterior, CInt(Escalar("select sol_ot_id from OTSOLRPTOS where sol_id=@p0", entregada)))
        Cerrar(t)
        Cerrar(f)
    End Sub

    ' Opens "Validar/Autorizar" from the MDI button and picks the OT's unit row.
    Private Function AbrirValidacion(Optional ot As Integer = 0) As FrmautorizarPedido
        ' The OT parameter defaults to 0, meaning the caller picks no unit row.
        Ejecutar(Sub() Principal.BtnValidar.PerformClick())
        Dim f = Forma(Of FrmautorizarPedido)()
        If ot > 0 Then Ejecutar(Sub() Elegir(f.DataGridView1, "NroOT", ot))
        Return f
    End Function

    <Fact>
    Public Sub SeValidanYAutorizanLosPedidosDeUnaOT()
        ' Bus T001 is a fixed number, unlike the fresh numbers elsewhere, because the
        ' authorization step below relies on this unit.
        Dim ot = CrearOT("T001")
        Dim art = CrearArticulo("Pastilla freno " & ot)
        Dim a = CrearSolicitud(ot, art, "NUEVO")
        Dim b = CrearSolicitud(ot, art, "NUEVO")
        Dim f = AbrirValidacion(ot)
        ' Two NUEVO requests of this OT are listed for validation.
        Assert.Equal(2, Leer(Function() Filas(f.DgvDatos)))
        ' Double-click the second request and reject it; validate the first alone.
        Ejecutar(Sub()
                     Elegir(f.DgvDatos, "sol_id", b)
                     Evento(f.DgvDatos, "OnDoubleClick", EventArgs.Empty)
                     f.btnrechazar.PerformClick()
                     Elegir(f.DgvDatos, "sol_id", a)
                     Evento(f.DgvDatos, "OnDoubleClick", EventArgs.Empty)
                     ' Only the request chosen last is marked for validation; the save button then
                     ' writes both decisions.
                     f.btnValidarsolouno.PerformClick()
                     f.btnvalidarUpdate.PerformClick()
                 End Sub)
        Assert.Contains("Registro Actualizado con exito", Mensajes)
        Assert.Equal("VALIDADO/PREPEDIDO", EstadoSol(a))
        Assert.Equal("RECHAZADO/PREPEDIDO", EstadoSol(b))

        ' Authorization lists the VALIDADO requests; unit T001 also goes to purchasing.
        Ejecutar(Sub()
                     ' Switching to authorization reloads the units, so the OT row is picked
                     ' again.
                     f.btnAutorizar.PerformClick()
                     Elegir(f.DataGridView1, "NroOT", ot)
                 End Sub)
        Assert.Equal("Sistemas", modgen.xlocal)
        ' Only the validated request is listed; the rejected one is not.
        Assert.Equal(1, Leer(Function() Filas(f.DgvDatos)))
        Ejecutar(Sub()
                     Evento(f.DgvDatos, "OnDoubleClick", EventArgs.Empty)
                     f.btnAutorizartodo.PerformClick()
                     f.btnvalidarUpdate.PerformClick()
                 End Sub)
        ' Authorizing sets both states: AUTORIZADO, and PEDIDO_EN_COMPRA for purchasing.
        Assert.Equal("AUTORIZADO/PEDIDO_EN_COMPRA", EstadoSol(a))

        ' "Validación" switches back to the NUEVO requests of the units that have them.
        Dim c = CrearSolicitud(ot, art, "NUEVO")
        Ejecutar(Sub() f.btnValidar.PerformClick())
        Ejecutar(Sub() Elegir(f.DataGridView1, "NroOT", ot))
        ' The only NUEVO request of the OT is now c, so it fills the first row.
        Assert.Equal(CStr(c), Leer(Function() CStr(f.DgvDatos.Item("sol_id", 0).Value)))
        Ejecutar(Sub()
                     Evento(f.DgvDatos, "OnDoubleClick", EventArgs.Empty)
                     f.btnRechazartodos.PerformClick()
                     f.btnvalidarUpdate.PerformClick()
                 End Sub)
        Assert.Equal("RECHAZADO/PREPEDIDO", EstadoSol(c))
        Cerrar(f)
    End Sub

    <Fact>
    Public Sub ValidacionPulsadaOtraVezRecargaSinError()
        ' Pressing Validación on a freshly opened screen, before any mode switch, must reload
        ' without an error message.
        Dim ot = CrearOT("T001")
        Dim sol = CrearSolicitud(ot, CrearArticulo("Faro " & ot), "NUEVO")
        Dim f = AbrirValidacion()
        Ejecutar(Sub()
                     f.btnValidar.PerformClick()
                     Elegir(f.DataGridView1, "NroOT", ot)
                 End Sub)
        Assert.DoesNotContain(Mensajes, Function(m) m.Contains("NullReferenceException"))
        Assert.Equal(CStr(sol), Leer(Function() CStr(f.DgvDatos.Item("sol_id", 0).Value)))
        Cerrar(f)
    End Sub

    <Fact>
    Public Sub ElHistoricoCambiaElEstadoDeUnPedidoEnPrepedido()
        Dim ot = CrearOT("T002")
        Dim art = CrearArticulo("Bateria " & ot)
        Dim prepedido = CrearSolicitud(ot, art, "VALIDADO")
        Dim enCompra = CrearSolicitud(ot, art, "AUTORIZADO", "PEDIDO_EN_COMPRA")
        ' A concluded OT of the same bus, whose NUEVO request is the one that must not open.
        Dim concluida = CrearOT("T002", "OT Concluida")
        Dim cerrada = CrearSolicitud(concluida, art, "NUEVO")
        ' A unit that sorts before "Todos" in the descending list leaves "Todos" first, unfiltered.
        CrearSolicitud(CrearOT("U" & Nuevo()), art, "NUEVO")
        Dim f = AbrirValidacion()
        ' The history form opens from the validation screen.
        Ejecutar(Sub() f.btnVerTodos.PerformClick())
        Dim h = Forma(Of FrmActualizacionEstadoPedidos)()
        Ejecutar(Sub() Elegir(h.DataGridViewTodosPedidos, "sol_id", prepedido))
        ' Double-click, ESTADO PROXIMO = AUTORIZADO, Aceptar.
        Ejecutar(Sub()
                     Evento(h.DataGridViewTodosPedidos, "OnDoubleClick", EventArgs.Empty)
                     h.CboTipoEstado.Text = "AUTORIZADO"
                 End Sub)
        Respuestas.Enqueue(DialogResult.Yes)
        ' The queued Yes confirms the change; a VALIDADO request moved to AUTORIZADO also goes
        ' into purchasing.
        Ejecutar(Sub() h.btnAceptar.PerformClick())
        Assert.Contains("EL REGISTRO SELECCIONADO ACTUALIZO SU ESTADO CORRECTAMENTE.", Mensajes)
        Assert.Equal("AUTORIZADO/PEDIDO_EN_COMPRA", EstadoSol(prepedido))

        ' A request already in purchasing keeps its state.
        Limpiar()
        Ejecutar(Sub()
                     Elegir(h.DataGridViewTodosPedidos, "sol_id", enCompra)
                     Evento(h.DataGridViewTodosPedidos, "OnDoubleClick", EventArgs.Empty)
                     h.CboTipoEstado.Text = "ANULADO"
                 End Sub)
        Respuestas.Enqueue(DialogResult.Yes)
        Ejecutar(Sub()
                     h.btnAceptar.PerformClick()
                     ' Cancel is pressed after the refusal so that the edit group is closed before
                     ' the next request is chosen.
                     h.btnCancelar.PerformClick()
                 End Sub)
        Assert.Contains("EL PEDIDO YA SE ENCUENTRA EN PROCESO DE COMPRA ", Mensajes)
        ' The ANULADO choice did not change the request.
        Assert.Equal("AUTORIZADO/PEDIDO_EN_COMPRA", EstadoSol(enCompra))

        ' A request of a concluded OT can't be opened.
        Limpiar()
        Ejecutar(Sub()
                     ' The state filter is set to NUEVO so that the concluded OT's request appears
                     ' in the grid.
                     h.cboEstado.SelectedIndex = h.cboEstado.FindStringExact("NUEVO")
                     Elegir(h.DataGridViewTodosPedidos, "sol_id", cerrada)
                     Evento(h.DataGridViewTodosPedidos, "OnDoubleClick", EventArgs.Empty)
                 End Sub)
        Assert.Contains("No se puede actualizar porque la OT esta Concluida", Mensajes)
        ' The edit group stays hidden, so no state can be chosen for that request.
        Assert.False(Leer(Function() h.grupoActTodos.Visible))

        ' The Yes answers the prompt that closing the history form raises.
        Respuestas.Enqueue(DialogResult.Yes)
        Cerrar(h)
        Cerrar(f)
    End Sub
End Class

''' <summary>New flow: purchase orders made from the requests in purchasing, their authorization and print.</summary>
<Collection("Programa")>
Public Class ComprasOrdenesTests
    Implements IDisposable

    ''' <summary>
    ''' A new instance per test, logged in as the administrator.
    ''' </summary>
    Public Sub New()
        IngresarAdmin()
        Limpiar()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CerrarTodo()
    End Sub

    Private Function AbrirOrdenes() As FrmOrdenDeCompra
        Ejecutar(Sub() Principal.BtnOrdenes.PerformClick())
        Return Forma(Of FrmOrdenDeCompra)()
    End Function

    ' Double-clicks the request in the pending list and adds it with that quantity and price.
    Private Sub AgregarLinea(g As FrmGenerarOC, sol As Integer, cantidad As String, precio As String, Optional sinIgv As Boolean = False)
        Ejecutar(Sub()
                     Elegir(g.DataGridView1, "sol_id", sol)
                     Evento(g.DataGridView1, "OnDoubleClick", EventArgs.Empty)
                     g.txtCantidad.Text = cantidad
                     g.txtPrecio.Text = precio
                     g.chkIgv.Checked = sinIgv
                     g.btnEnviar.PerformClick()
                 End Sub)
    End Sub

    <Fact>
    Public Sub SeGeneraUnaOCConLosPedidosEnCompra()
        ' Generates an OC from two requests in purchasing and checks the header, the amount and
        ' the lines.
        Dim ot = CrearOT("G" & Nuevo())
        Dim bus = CStr(Escalar("select Bus from V_Ot where NroOt=@p0", ot))
        Dim art1 = CrearArticulo("Disco embrague " & ot)
        Dim art2 = CrearArticulo("Plato presion " & ot)
        Dim sol1 = CrearSolicitud(ot, art1, "AUTORIZADO", "PEDIDO_EN_COMPRA")
        ' The second request has quantity 1 instead of the default 2.
        Dim sol2 = CrearSolicitud(ot, art2, "AUTORIZADO", "PEDIDO_EN_COMPRA", 1)
        Dim prov = "Repuestos Lima " & ot
        CrearProveedor(prov)
        ' A warehouse whose area type only starts with "Almacen", as the warehouse list allows.
        Dim alm = CInt(Escalar("select max(loc_id) + 1 from Locales"))
        Ejecutar("insert into Locales (loc_id, loc_nombre, loc_TipoArea) values (@p0, @p1, 'Almacen Taller')", alm, "Almacen-G" & ot)
        Dim o = AbrirOrdenes()
        Lanzar(Sub() o.btnNuevaOC.PerformClick())
        Dim g = Forma(Of FrmGenerarOC)()
        AgregarLinea(g, sol1, "2", "50", sinIgv:=True)          ' 50 without IGV = 59.00
        AgregarLinea(g, sol2, "1", "100")
        ' The requester label shows the logged-in administrator.
        Assert.Equal("Administrador, Sistema", Leer(Function() g.lblSolicita.Text))
        Ejecutar(Sub()
                     g.cboTipoPedido.Text = "Compra"
                     g.cboCentroCosto.Text = "ObteniaPasajes"
                     g.cboUnidad.Text = bus
                     g.cboareataller.Text = "Mecanica"
                     g.cboAlmacen.Text = "Almacen-G" & ot
                     g.cboProveedor.Text = prov
                     g.txtnrocoti.Text = "COT-" & ot
                     g.cboTipoMoneda.Text = "Soles"
                     g.cboFormaPago.Text = "Contado"
                     g.cbotpm.Text = "C1"
                     g.cboEstado.Text = "OC-Nueva"
                     g.txtobserva.Text = "Embrague completo"
                     g.btnGenerarOC.PerformClick()
                 End Sub)
        Assert.Contains("Puede Imprimir la OC, despues de su Autorización", Mensajes)
        Dim oc = CInt(Escalar("select max(oc_id) from Compras"))
        Dim c = Consultar("select oc_estado, oc_monto, oc_prov_id, oc_nrocotiza, Oc_locAlm_id from Compras where oc_id=@p0", oc).Rows(0)
        ' The state combo held "OC-Nueva", yet the row is stored in upper case.
        Assert.Equal("OC-NUEVA", c(0))
        Assert.Equal(alm, CInt(c(4)))
        Assert.Equal(218D, CDec(c(1)))                             ' 2 x 59 + 1 x 100
        Assert.Equal("COT-" & ot, c(3))
        ' Each line's dtc_detitem holds the request id, so ordering by it gives sol1 before sol2.
        Assert.Equal({sol1, sol2}, Consultar("select dtc_detitem from DetalleCompra where dtc_oc_id=@p0 order by dtc_detitem", oc).Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))).ToArray())
        ' The stored unit price already includes IGV: 50 entered without IGV is saved as 59.
        Assert.Equal(59D, CDec(Escalar("select dtc_Precio from DetalleCompra where dtc_detitem=@p0", sol1)))
        ' The list of new OCs shows it.
        Ejecutar(Sub() Elegir(o.DataGridView1, "oc_id", oc))
    End Sub

    <Fact>
    Public Sub SeEditaUnaOCYSeQuitaUnaLinea()
        ' Edits an OC made with CrearOC, removes one line, and checks that an authorized OC can't
        ' be saved.
        Dim ot = CrearOT("E" & Nuevo())
        Dim bus = CStr(Escalar("select Bus from V_Ot where NroOt=@p0", ot))
        Dim art = CrearArticulo("Radiador " & ot)
        Dim sol1 = CrearSolicitud(ot, art, "AUTORIZADO", "PEDIDO_EN_COMPRA")
        Dim sol2 = CrearSolicitud(ot, art, "AUTORIZADO", "PEDIDO_EN_COMPRA")
        Dim prov = CrearProveedor("Frio Bus " & ot)
        ' Two lines: 2 at 40 and 1 at 30, the second tied to sol2.
        Dim oc = CrearOC(bus, prov, "OC-NUEVA", {art, 2, 40, sol1}, {art, 1, 30, sol2})
        Dim o = AbrirOrdenes()
        ' An empty list has no OC to edit: no edit form opens.
        Ejecutar(Sub()
                     ' A one-day range five years back leaves the invoiced list empty, so Editar
                     ' has no row to open.
                     o.DtFechaInicio.Value = Now.Date.AddYears(-5)
                     o.DtFechaFinal.Value = Now.Date.AddYears(-5)
                     o.btnFacturadas.PerformClick()
                     o.btnEditar.PerformClick()
                 End Sub)
        Assert.False(Leer(Function() Abiertos().Any(Function(f) TypeOf f Is FrmGenerarOC AndAlso f.Visible)))
        Ejecutar(Sub()
                     ' Consultar reloads the list so that the OC can be chosen.
                     o.btnConsultar.PerformClick()
                     Elegir(o.DataGridView1, "oc_id", oc)
                     o.btnEditar.PerformClick()
                 End Sub)
        Dim g = Forma(Of FrmGenerarOC)()
        Assert.Equal(2, Leer(Function() g.ListView1.Items.Count))
        Ejecutar(Sub() g.cbotpm.Text = "M")
        ' Double-click the second line and confirm: the request goes back to purchasing.
        Respuestas.Enqueue(DialogResult.Yes)
        Ejecutar(Sub()
                     g.ListView1.Items(1).Selected = True
                     Evento(g.ListView1, "OnDoubleClick", EventArgs.Empty)
                 End Sub)
        ' Removing the line puts its request back in purchasing as AUTORIZADO_EN_COMPRA.
        Assert.Equal("AUTORIZADO_EN_COMPRA/PEDIDO_EN_COMPRA", EstadoSol(sol2))
        ' Without the 1 x 30 line, the amount is 2 x 40 = 80, both stored and shown.
        Assert.Equal(80D, CDec(Escalar("select oc_monto from Compras where oc_id=@p0", oc)))
        Assert.Equal("80", Leer(Function() g.LBLMONTO.Text))
        ' Re-saving keeps the header and rewrites the remaining line.
        Ejecutar(Sub() g.btnGenerarOC.PerformClick())
        Assert.Equal(1, CInt(Escalar("select count(*) from DetalleCompra where dtc_oc_id=@p0", oc)))
        Assert.Equal(80D, CDec(Escalar("select oc_monto from Compras where oc_id=@p0", oc)))
        ' Only one OC has an id at or above this one, so saving again wrote no second header.
        Assert.Equal(1, CInt(Escalar("select count(*) from Compras where oc_id>=@p0", oc)))

        ' An authorized OC can't be saved again.
        Limpiar()
        ' The state is set directly so that the OC appears in the authorized list.
        Ejecutar("update Compras set oc_estado='OC-AUTORIZADO' where oc_id=@p0", oc)
        Ejecutar(Sub()
                     o.btnAutorizada.PerformClick()
                     Elegir(o.DataGridView1, "oc_id", oc)
                     o.btnEditar.PerformClick()
                 End Sub)
        g = Forma(Of FrmGenerarOC)()
        Ejecutar(Sub() g.btnGenerarOC.PerformClick())
        Assert.Contains("La OC ya feu autorizada no puede realizar cambios", Mensajes)
        ' The refused save left the one remaining line as it was.
        Assert.Equal(1, CInt(Escalar("select count(*) from DetalleCompra where dtc_oc_id=@p0", oc)))
    End Sub

    <Fact>
    Public Sub UnPedidoSeAnulaOSeAtiendeDeStockYLaListaSeExporta()
        ' Exports the pending list, annuls one request and serves the other from stock.
        Dim ot = CrearOT("S" & Nuevo())
        Dim art = CrearArticulo("Faro " & ot)
        Dim anular = CrearSolicitud(ot, art, "AUTORIZADO", "PEDIDO_EN_COMPRA")
        Dim stock = CrearSolicitud(ot, art, "AUTORIZADO", "PEDIDO_EN_COMPRA")
        Dim o = AbrirOrdenes()
        Lanzar(Sub() o.btnNuevaOC.PerformClick())
        Dim g = Forma(Of FrmGenerarOC)()
        Dim antes = Libros()
        Ejecutar(Sub() g.btnExportar.PerformClick())
        ' The export writes exactly one new workbook into the RALDELIN_EXCEL folder.
        Assert.Equal(antes + 1, Libros())
        Assert.Contains("Faro " & ot, UltimoLibro())

        Respuestas.Enqueue(DialogResult.Yes)
        Ejecutar(Sub()
                     Elegir(g.DataGridView1, "sol_id", anular)
                     Evento(g.DataGridView1, "OnDoubleClick", EventArgs.Empty)
                     g.btnanularSol.PerformClick()
                 End Sub)
        ' Annulling sets both states to Anulado.
        Assert.Equal("Anulado/Anulado", EstadoSol(anular))
        Respuestas.Enqueue(DialogResult.Yes)
        Ejecutar(Sub()
                     Elegir(g.DataGridView1, "sol_id", stock)
                     Evento(g.DataGridView1, "OnDoubleClick", EventArgs.Empty)
                     g.btnAtenderStock.PerformClick()
                 End Sub)
        ' Serving from stock changes only the purchasing state, to "Atendido d/Stock".
        Assert.Equal("AUTORIZADO/Atendido d/Stock", EstadoSol(stock))
    End Sub

    <Fact>
    Public Sub SeAutorizaUnaOCYSeImprime()
        ' Authorizes an OC, prints it, then sends it back and checks that printing is refused.
        Dim ot = CrearOT("R" & Nuevo())
        Dim bus = CStr(Escalar("select Bus from V_Ot where NroOt=@p0", ot))
        Dim art = CrearArticulo("Alternador " & ot)
        Dim sol = CrearSolicitud(ot, art, "AUTORIZADO", "PEDIDO_EN_COMPRA")
        Dim prov = CrearProveedor("Electro Bus " & ot)
        ' One line: quantity 1 at 118, which is 100 plus 18 of IGV and matches the printed
        ' parameters below.
        Dim oc = CrearOC(bus, prov, "OC-NUEVA", {art, 1, 118, sol})
        Ejecutar(Sub() Principal.MenuItemCajaIng.PerformClick())
        Dim a = Forma(Of FrmAutorizacionOC)()
        Ejecutar(Sub()
                     Elegir(a.DataGridView1, "oc_id", oc)
                     ' The click on column 8 of the chosen row opens the OC detail group.
                     Evento(a.DataGridView1, "OnCellContentClick", New DataGridViewCellEventArgs(8, a.DataGridView1.CurrentCell.RowIndex))
                 End Sub)
        Assert.True(Leer(Function() a.GroupBox1.Visible))
        Assert.Equal("Electro Bus " & ot, Leer(Function() a.lblProveedor.Text))
        Assert.Equal(1, Leer(Function() Filas(a.DataGridView2)))
        Ejecutar(Sub() a.btnAutorizar.PerformClick())
        Assert.Equal("OC-AUTORIZADO", Escalar("select oc_estado from Compras where oc_id=@p0", oc))
        Ejecutar(Sub()
                     ' The authorized list reloads and must contain the OC.
                     a.btnAutorizado.PerformClick()
                     Elegir(a.DataGridView1, "oc_id", oc)
                 End Sub)

        ' The authorized OC prints from the edit screen: lines, parameters and the amount in words.
        Dim o = AbrirOrdenes()
        Ejecutar(Sub()
                     o.btnAutorizada.PerformClick()
                     Elegir(o.DataGridView1, "oc_id", oc)
                     o.btnEditar.PerformClick()
                 End Sub)
        Dim g = Forma(Of FrmGenerarOC)()
        Ejecutar(Sub() g.btnImprimir.PerformClick())
        Dim r = Forma(Of FrmReporteOC)()
        Dim parametros = Leer(Function() Control(Of FlowLayoutPanel)(r, "Parametros").Controls.Cast(Of Control).Select(Function(x) x.Text).ToList())
        ' The report receives 16 parameters in all.
        Assert.Equal(16, parametros.Count)
        Assert.Contains("parProv: Electro Bus " & ot, parametros)
        Assert.Contains("parSubtotal: 100", parametros)
        Assert.Contains("parigv: 18", parametros)
        ' The 118 total is printed in words with the cents as 00/100.
        Assert.Contains("parLetras: CIENTO DIECIOCHO CON 00/100", parametros)
        Assert.Contains("psolicita: " & Leer(Function() g.lblSolicita.Text), parametros)
        Assert.Equal(1, Leer(Function() Filas(Control(Of DataGridView)(r, "DataSet1"))))
        Cerrar(r)

        ' Sent back, it is new again and can't be printed.
        Ejecutar(Sub() a.btnRechazar.PerformClick())
        Assert.Equal("OC-NUEVA", Escalar("select oc_estado from Compras where oc_id=@p0", oc))
        Limpiar()
        ' The edit form is still open on the OC; now that the OC is back to new, printing is
        ' refused.
        Ejecutar(Sub() g.btnImprimir.PerformClick())
        Assert.Contains("La OC aun no fue Autorizada", Mensajes)
    End Sub

    <Fact>
    Public Sub LasOCSeListanPorEstadoYSoloAlgunosNivelesAutorizan()
        ' Checks which OCs each state button lists, and that a level-1 user opens neither OC
        ' screen.
        Dim bus = "L" & Nuevo()
        CrearOT(bus)
        Dim art = CrearArticulo("Llanta " & bus)
        Dim prov = CrearProveedor("Llantas " & bus)
        ' Request id 0 ties these lines to no request.
        Dim nueva = CrearOC(bus, prov, "OC-NUEVA", {art, 1, 10, 0})
        Dim autorizada = CrearOC(bus, prov, "OC-AUTORIZADO", {art, 1, 10, 0})
        Dim comprada = CrearOC(bus, prov, "COMPRA", {art, 1, 10, 0})
        ' The COMPRA OC gets today's purchase date; the invoiced list below is expected to show
        ' it.
        Ejecutar("update Compras set oc_fechacompra=@p0 where oc_id=@p1", Now.Date, comprada)
        Dim o = AbrirOrdenes()
        Dim lista = Function() Leer(Function() o.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(f) CInt(f.Cells("oc_id").Value)).ToList())
        Ejecutar(Sub() o.btnConsultar.PerformClick())
        Assert.Contains(nueva, lista())
        Assert.DoesNotContain(autorizada, lista())
        Ejecutar(Sub() o.btnAutorizada.PerformClick())
        ' OCs made here have ids at or above nueva, so the filter drops OCs left by earlier tests.
        Assert.Equal({autorizada}, lista().Where(Function(x) x >= nueva).ToArray())
        Ejecutar(Sub() o.btnFacturadas.PerformClick())
        Assert.Equal({comprada}, lista().Where(Function(x) x >= nueva).ToArray())
        ' Forms are closed before changing user, so no form stays open with administrator rights.
        CerrarTodo()

        ' A level-1 user opens neither the OC list nor the OC authorization.
        Dim emp = CrearEmpleado("Auxiliar" & bus, "MECANICA", "x" & bus)
        ' The user is "u" plus the employee id, with the default level 1.
        Ingresar("u" & emp, "x" & bus)
        Try
            Ejecutar(Sub()
                         Principal.MenuItemCajaIng.PerformClick()
                         Principal.BtnOrdenes.PerformClick()
                     End Sub)
            Assert.False(Leer(Function() Abiertos().Any(Function(f) TypeOf f Is FrmAutorizacionOC OrElse TypeOf f Is FrmOrdenDeCompra)))
        Finally
            ' The administrator login is restored even if an assertion fails, so the next test
            ' starts as expected.
            IngresarAdmin()
        End Try
    End Sub
End Class
End Namespace
