Imports System.IO
Imports System.IO.Compression
Imports System.Drawing
Imports System.Reflection
Imports System.Xml.Linq
Imports RaldeLin


''' <summary>
''' Tyres: the board (Reportes › Control llantas) with registration, mounting, rotation,
''' dismounting and history, and the tread depth form (Reportes › Profundidad de llantas).
''' </summary>
<Collection("Programa")>
Public Class LlantasTests

    ' The program's default form instances (they belong to the UI thread).
    Private Shared ReadOnly Property Frm As RaldeLin.My.MyProject.MyForms
        Get
            ' Returns the program's My.Forms collection, so every Frm.X below is the same default
            ' instance that the menu items open and fill. Tests read and drive that instance
            ' rather than creating their own forms, which is why stale instances have to be
            ' disposed before each board is opened.
            Return RaldeLin.My.MyProject.Forms
        End Get
    End Property

    ' --- data of each test, written straight to the database ---
    Private Shared Function NuevoBus(nro As String, Optional estado As String = "Activo") As Integer
        ' Test buses take ids above 7000. ISNULL gives 7000 when no such bus exists yet, so the
        ' first one gets 7001, and later ones get MAX+1 (7001 then 7002). The bus_id>7000 filter
        ' keeps buses with lower ids from moving this numbering.
        Dim id As Integer = CInt(Escalar("SELECT ISNULL(MAX(bus_id),7000)+1 FROM T_Buses WHERE bus_id>7000"))
        ' The plate is "P" followed by the number, so LLV1 gets PLLV1, and the registration date
        ' is today. State defaults to Activo; the first test passes Inactivo to check that such a
        ' bus is left out of the unit list.
        Programa.Ejecutar("INSERT INTO T_Buses (bus_id, bus_nro, bus_placa, bus_estado, bus_fechareg) VALUES (@p0,@p1,@p2,@p3,@p4)", id, nro, "P" & nro, estado, Today)
        Return id
    End Function

    ''' <summary>
    ''' Condition defaults to 3, which is what registering a new tyre writes and what the mounting
    ''' combo offers. Mounting later sets 4, and a warehouse dismount sets 1. The tests pass 2 only
    ''' to create a tyre the mounting combo must not list.
    ''' </summary>
    Private Shared Function NuevaLlanta(codigo As String, Optional condicion As Integer = 3) As Integer
        Programa.Ejecutar("INSERT INTO llantas (ll_codigo, ll_modelo, ll_condicion_id) VALUES (@p0,'M',@p1)", codigo, condicion)
        ' The id is read back by the tyre's code, so each test must use a code that no other row
        ' in llantas already has.
        Return CInt(Escalar("SELECT ll_id FROM llantas WHERE ll_codigo=@p0", codigo))
    End Function

    ''' <summary>
    ''' Writes a mounting the same way the board's mount does: condition 4, user admin, a yyyymmdd
    ''' date that defaults to 20260105, and state Ultimo for the current movement. Passing Anterior
    ''' records an earlier movement that history shows but the board does not. The tyre's own
    ''' condition is then set to 4, matching what a real mount leaves (see
    ''' MontarUnaLlantaEnUnaPosicionVacia).
    ''' </summary>
    Private Shared Sub Montada(bus As Integer, llanta As Integer, posicion As Integer, Optional fecha As String = "20260105", Optional estado As String = "Ultimo")
        Programa.Ejecutar("INSERT INTO MontajeLLanta (mon_bus_id, mon_ll_id, mon_posicion, mon_fecha, mon_condi_id, mon_usuario, mon_estado) VALUES (@p0,@p1,@p2,@p3,4,'admin',@p4)",
                          bus, llanta, posicion, fecha, estado)
        Programa.Ejecutar("UPDATE llantas SET ll_condicion_id=4 WHERE ll_id=@p0", llanta)
    End Sub

    ''' <summary>
    ''' Reads the tyre's current movement and asserts there is exactly one, so every caller also
    ''' checks that a rotation or dismount did not leave a second Ultimo row. Columns come back as 0
    ''' bus, 1 position, 2 condition, 3 user.
    ''' </summary>
    Private Shared Function Actual(llanta As Integer) As DataRow
        Dim dt = Consultar("SELECT mon_bus_id, mon_posicion, mon_condi_id, mon_usuario FROM MontajeLLanta WHERE mon_ll_id=@p0 AND mon_estado='Ultimo'", llanta)
        Assert.Equal(1, dt.Rows.Count)
        Return dt.Rows(0)
    End Function

    ' --- the board, opened afresh from its menu item ---
    Private Shared Function Tablero(Optional unidad As String = Nothing) As FrmControlLlantas
        ' Every board test starts as admin, and Limpiar clears Mensajes first, so later asserts on
        ' Mensajes see only what this test caused.
        IngresarAdmin()
        Limpiar()
        Ejecutar(Sub()
                     ' Disposing every open tyre or depth form makes the menu click build a new
                     ' default instance. Without this, a unit chosen or a board left disabled by
                     ' an earlier test would carry over.
                     For Each f As Form In Abiertos()
                         If f.Name.Contains("Llanta") OrElse f.Name.Contains("Profundidad") Then f.Dispose()
                     Next
                     Principal.ControlLlantasToolStripMenuItem.PerformClick()
                     If unidad IsNot Nothing Then
                         ' Choosing a unit on its own hides the board, as the first test checks.
                         ' Button1 is the search that fills and shows it, so both steps are needed
                         ' to reach a populated board.
                         Frm.FrmControlLlantas.cboUnidad.SelectedItem = unidad
                         Frm.FrmControlLlantas.Button1.PerformClick()
                     End If
                 End Sub)
        Return Leer(Function() Frm.FrmControlLlantas)
    End Function

    ' A user's drag: press on the tyre, move it so its corner lands on destino, release.
    Private Shared Sub Arrastrar(boton As Button, destino As Point)
        ' The press and every move use coordinates relative to the button. Moving by destino minus
        ' the start location therefore puts the button's corner on destino. Example: a button at
        ' (100,50) and destino (30,40) give a move point of (20+30-100, 20+40-50) = (-50,10),
        ' which is 70 pixels left and 10 pixels down from the press point.
        Dim origen As Point = boton.Location
        Raton(boton, "OnMouseDown", 20, 20)
        Raton(boton, "OnMouseMove", 20, 20)
        Raton(boton, "OnMouseMove", 20 + destino.X - origen.X, 20 + destino.Y - origen.Y)
        Raton(boton, "OnMouseUp", 20 + destino.X - origen.X, 20 + destino.Y - origen.Y)
    End Sub

    Private Shared Sub Raton(c As Control, evento As String, x As Integer, y As Integer)
        ' OnMouseHover takes plain EventArgs. The other handlers get a single left-button click at
        ' (x,y) in the control's own coordinates.
        Dim args As EventArgs = If(evento = "OnMouseHover", EventArgs.Empty, New MouseEventArgs(MouseButtons.Left, 1, x, y, 0))
        ' The On* raisers are protected, so reflection calls them on the Control type. This fires
        ' the control's event handlers as real input would.
        GetType(Control).GetMethod(evento, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {args})
    End Sub

    Private Shared Function Dentro(margen As Control) As Point
        ' A point 6 pixels right of and 7 pixels below the box's top-left corner. A tyre dropped
        ' there has its corner inside the margin box, which is what the board checks when it
        ' decides the target position.
        Return New Point(margen.Left + 6, margen.Top + 7)
    End Function

    Private Shared Sub CeldaGrid(grid As DataGridView, fila As Integer, columna As String, Optional doble As Boolean = False)
        ' The current cell and the selected row are set before the event is raised, so handlers
        ' that read the current or selected row see this one. Then OnCellClick, or
        ' OnCellDoubleClick when doble is True, runs with this column's index.
        grid.CurrentCell = grid.Rows(fila).Cells(columna)
        grid.Rows(fila).Selected = True
        Dim args As New DataGridViewCellEventArgs(grid.Columns(columna).Index, fila)
        GetType(DataGridView).GetMethod(If(doble, "OnCellDoubleClick", "OnCellClick"), BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {args})
    End Sub

    ' Cells of the first sheet of the newest exported workbook: "B2" -> text.
    Private Shared Function UltimoLibro() As Dictionary(Of String, String)
        ' The export folder comes from RALDELIN_EXCEL, and the most recently written .xlsx is
        ' taken as the export just made. Last throws InvalidOperationException when the folder
        ' holds no workbook.
        Dim carpeta As String = Environment.GetEnvironmentVariable("RALDELIN_EXCEL")
        Dim archivo As String = New DirectoryInfo(carpeta).GetFiles("*.xlsx").OrderBy(Function(a) a.LastWriteTimeUtc).Last().FullName
        Dim celdas As New Dictionary(Of String, String)
        ' An .xlsx file is a zip package, and the first sheet is at xl/worksheets/sheet1.xml. Each
        ' c element's r attribute is its reference (such as B2), and its text is the concatenation
        ' of its t and v descendants.
        Using zip = ZipFile.OpenRead(archivo), s = zip.GetEntry("xl/worksheets/sheet1.xml").Open()
            For Each c In XDocument.Load(s).Descendants().Where(Function(x) x.Name.LocalName = "c")
                celdas(c.Attribute("r").Value) = String.Concat(c.Descendants().Where(Function(x) x.Name.LocalName = "t" OrElse x.Name.LocalName = "v").Select(Function(x) x.Value))
            Next
        End Using
        Return celdas
    End Function

    ' ===================== jobs =====================

    <Fact>
    Public Sub ElTableroMuestraLasLlantasDeLaUnidadBuscada()
        ' LLV1 gets a tyre at position 3, LLV2 stays empty, and LLV3 is inactive and must not
        ' appear among the units.
        Dim bus = NuevoBus("LLV1")
        NuevoBus("LLV2")
        NuevoBus("LLV3", "Inactivo")
        Dim ll = NuevaLlanta("V1-A")
        Montada(bus, ll, 3)
        Dim t = Tablero("LLV1")
        ' Each position N has a pair of controls. PicN shows a mounted tyre, captioned with its
        ' ll_id, and AddN shows an empty slot. Exactly one of the two is visible.
        Assert.True(Leer(Function() t.Pic3.Visible AndAlso t.Pic3.Text = CStr(ll) AndAlso Not t.Add3.Visible))
        Assert.True(Leer(Function() t.Add1.Visible AndAlso t.Add9.Visible AndAlso Not t.Pic1.Visible))
        Assert.True(Leer(Function() t.btnAlmacen.Visible AndAlso t.btnDesuso.Visible))
        Assert.False(Leer(Function() t.cboUnidad.Items.Contains("LLV3")))
        ' Another bus hides the board until Buscar.
        Ejecutar(Sub() t.cboUnidad.SelectedItem = "LLV2")
        ' Changing the unit hides the tyre buttons, the empty-slot buttons and the Almacen button
        ' until the next search.
        Assert.False(Leer(Function() t.Pic3.Visible OrElse t.Add1.Visible OrElse t.btnAlmacen.Visible))
        Ejecutar(Sub() t.Button1.PerformClick())
        ' LLV2 has no tyres, so position 3 now offers AddN instead of the tyre shown for LLV1.
        Assert.True(Leer(Function() t.Add3.Visible AndAlso Not t.Pic3.Visible))
    End Sub

    <Fact>
    Public Sub RegistrarUnaLlantaNueva()
        Dim t = Tablero()
        Ejecutar(Sub() t.btnNuevo.PerformClick())
        ' The expected code is MAX(ll_id)+1 at the moment the registration form opens. For
        ' example, with a highest id of 41 the label shows 42, and after one save it shows 43.
        Dim siguiente As Integer = CInt(Escalar("SELECT ISNULL(MAX(ll_id),0)+1 FROM llantas"))
        ' While a child form is open the board is disabled. Closing the child re-enables it, as
        ' the last line of this test checks.
        Assert.False(Leer(Function() t.Enabled))
        Ejecutar(Sub()
                     Dim f = Frm.FrmNuevasLlantas
                     Assert.Equal(CStr(siguiente), f.lblCodigo.Text)
                     f.txtCodigo.Text = "N-100"
                     f.cboMarca.SelectedItem = "Generico"
                     f.txtModelo.Text = "XZE"
                     f.txtSerie.Text = "S-77"
                     ' ToString uses the current culture's decimal separator, so the text is
                     ' written the same way the form parses it under that culture.
                     f.txtAnchoBanda.Text = (295.5).ToString()
                     f.txtDiametroLlanta.Text = "80"
                     f.txtDiametroAro.Text = (22.5).ToString()
                     f.txtKM.Text = "1200"
                     f.txtObservacion.Text = "Compra"
                     f.DTFecha.Value = New Date(2026, 3, 15)
                     ' After a save the form stays open for the next tyre: the code label moves on
                     ' by one and the code box is cleared.
                     f.btnGuardar.PerformClick()
                     Assert.Equal(CStr(siguiente + 1), f.lblCodigo.Text)
                     Assert.Equal("", f.txtCodigo.Text)
                 End Sub)
        Assert.Contains("REGISTRO GUARDADO CORRECTAMENTE", Mensajes)
        ' The join with Marcas checks the brand by its name. The row must also hold estado Nueva,
        ' condition 3 and piso 1, none of which the user typed.
        Dim r = Consultar("SELECT l.ll_id, m.mar_nombre, l.ll_modelo, l.ll_serie, l.ll_ancho_banda, l.ll_diametro_aro, l.ll_km, l.ll_fecha, l.ll_estado, l.ll_condicion_id, l.ll_piso_id, l.ll_observacion " &
                          "FROM llantas l INNER JOIN Marcas m ON m.mar_id=l.ll_mar_id WHERE l.ll_codigo='N-100'").Rows(0)
        Assert.Equal(siguiente, CInt(r(0)))
        Assert.Equal({"Generico", "XZE", "S-77"}, {CStr(r(1)), CStr(r(2)), CStr(r(3))})
        Assert.Equal({295.5, 22.5, 1200}, {CDbl(r(4)), CDbl(r(5)), CDbl(r(6))})
        Assert.Equal(New Date(2026, 3, 15), CDate(r(7)).Date)
        Assert.Equal({"Nueva", "3", "1", "Compra"}, {CStr(r(8)), CStr(r(9)), CStr(r(10)), CStr(r(11))})
        Ejecutar(Sub() Frm.FrmNuevasLlantas.btnCerrar.PerformClick())
        Assert.True(Leer(Function() t.Enabled))
    End Sub

    <Fact>
    Public Sub MontarUnaLlantaEnUnaPosicionVacia()
        Dim bus = NuevoBus("LLM1")
        Dim ll = NuevaLlanta("M1-A", 3)
        NuevaLlanta("M1-X", 2)
        Dim t = Tablero("LLM1")
        ' AddN opens the mounting form for position N, and the board stays disabled until that
        ' form closes.
        Ejecutar(Sub() t.Add5.PerformClick())
        Assert.False(Leer(Function() t.Enabled))
        Ejecutar(Sub()
                     Dim f = Frm.FrmMontajeLlantaBusesvb
                     ' LabelActual shows the target position, and lblTipoMov shows the kind of
                     ' movement.
                     Assert.Equal({"LLM1", "5", "Montada"}, {f.LabelUnidad.Text, f.LabelActual.Text, f.lblTipoMov.Text})
                     Assert.Contains("M1-A", f.cboLlanta.Items.Cast(Of Object).Select(Function(o) CStr(o)))
                     ' M1-X was created with condition 2 and must not be offered, while M1-A with
                     ' condition 3 is offered. The dismount test shows that condition 1 is offered
                     ' as well.
                     Assert.DoesNotContain("M1-X", f.cboLlanta.Items.Cast(Of Object).Select(Function(o) CStr(o)))
                     f.cboLlanta.SelectedItem = "M1-A"
                     f.btnAgregar.PerformClick()
                 End Sub)
        Assert.Contains(Mensajes, Function(m) m.StartsWith("Se registro correctamente el montaje"))
        Dim r = Actual(ll)
        ' Mounting writes bus, position 5, condition 4 and user admin in the Ultimo row, and also
        ' sets the tyre's own condition to 4.
        Assert.Equal({bus, 5, 4}, {CInt(r(0)), CInt(r(1)), CInt(r(2))})
        Assert.Equal("admin", CStr(r(3)))
        Assert.Equal(4, CInt(Escalar("SELECT ll_condicion_id FROM llantas WHERE ll_id=@p0", ll)))
        Assert.True(Leer(Function() t.Enabled AndAlso t.Pic5.Visible AndAlso t.Pic5.Text = CStr(ll) AndAlso Not t.Add5.Visible))
    End Sub

    <Fact>
    Public Sub RotarUnaLlantaAUnaPosicionLibre()
        Dim bus = NuevoBus("LLR1")
        Dim ll = NuevaLlanta("R1-A")
        Montada(bus, ll, 3)
        Dim t = Tablero("LLR1")
        ' Rotation mode shows a margin box over each free position and hides that position's Add
        ' button.
        Ejecutar(Sub() t.btnHabilitarRotacion.PerformClick())
        Assert.True(Leer(Function() t.margen1.Visible AndAlso Not t.Add1.Visible))
        ' Dropping Pic3 inside margin1 asks to move the tyre from position 3 to position 1, which
        ' opens the position change form.
        Ejecutar(Sub() Arrastrar(t.Pic3, Dentro(t.margen1)))
        Assert.False(Leer(Function() t.Enabled))
        Ejecutar(Sub()
                     Dim f = Frm.FrmCambiarPosicionLlanta
                     Assert.Equal({"LLR1", "R1-A", "3", "1"}, {f.LabelUnidad.Text, f.LabelIDLLANTA.Text, f.LabelActual.Text, f.LabelNueva.Text})
                     ' The Yes answer is queued before Aceptar because the confirmation is asked
                     ' during that click.
                     Respuestas.Enqueue(DialogResult.Yes)
                     f.btnAceptar.PerformClick()
                 End Sub)
        Assert.Contains("SE MODIFICO CORRECTAMENTE EL REGISTRO", Mensajes)
        Dim r = Actual(ll)
        ' A rotation leaves one Ultimo row at the new position and keeps the condition at 4.
        Assert.Equal({bus, 1, 4}, {CInt(r(0)), CInt(r(1)), CInt(r(2))})
        ' The old movement is kept as Anterior at position 3, so history still has the earlier
        ' placement.
        Assert.Equal(1, CInt(Escalar("SELECT COUNT(*) FROM MontajeLLanta WHERE mon_ll_id=@p0 AND mon_posicion=3 AND mon_estado='Anterior'", ll)))
        Assert.True(Leer(Function() t.Enabled AndAlso t.Pic1.Visible AndAlso t.Pic1.Text = CStr(ll) AndAlso Not t.Pic3.Visible AndAlso t.Add3.Visible))
    End Sub

    <Fact>
    Public Sub DesmontarUnaLlantaAlAlmacen()
        Dim bus = NuevoBus("LLD1")
        Dim ll = NuevaLlanta("D1-A")
        Montada(bus, ll, 4)
        Dim t = Tablero("LLD1")
        Ejecutar(Sub()
                     ' Dropping the tyre on btnAlmacen does not open anything by itself. The hover
                     ' over the button opens the state form. ElDesmontajeExigeArrastrarYConfirmar
                     ' shows that a hover with no drag first is refused.
                     Arrastrar(t.Pic4, t.btnAlmacen.Location)
                     Raton(t.btnAlmacen, "OnMouseHover", 0, 0)
                 End Sub)
        Assert.False(Leer(Function() t.Enabled))
        Ejecutar(Sub()
                     Dim f = Frm.FrmModificarEstadoLlanta
                     Assert.Equal({"LLD1", "D1-A", "4", "ALMACEN"}, {f.LabelUnidad.Text, f.LabelIDLLANTA.Text, f.LabelActual.Text, f.LabelEstado.Text})
                     f.DTFecha.Value = New Date(2026, 4, 2)
                     Respuestas.Enqueue(DialogResult.Yes)
                     f.btnAceptar.PerformClick()
                 End Sub)
        Assert.Contains("SE MODIFICO CORRECTAMENTE EL ESTADO DE LA LLANTA", Mensajes)
        Dim r = Actual(ll)
        ' A warehouse dismount keeps the bus and position in the Ultimo row but writes condition
        ' 1, and the row's date is the one chosen in DTFecha.
        Assert.Equal({bus, 4, 1}, {CInt(r(0)), CInt(r(1)), CInt(r(2))})
        Assert.Equal(New Date(2026, 4, 2), CDate(Escalar("SELECT mon_fecha FROM MontajeLLanta WHERE mon_ll_id=@p0 AND mon_estado='Ultimo'", ll)).Date)
        Assert.Equal(1, CInt(Escalar("SELECT ll_condicion_id FROM llantas WHERE ll_id=@p0", ll)))
        Assert.True(Leer(Function() t.Enabled AndAlso Not t.Pic4.Visible AndAlso t.Add4.Visible))
        ' Back in the warehouse, it is offered for mounting again.
        Ejecutar(Sub() t.Add4.PerformClick())
        ' Back at condition 1 the tyre is listed again for mounting, at the same position it left.
        Assert.True(Leer(Function() Frm.FrmMontajeLlantaBusesvb.cboLlanta.Items.Contains("D1-A")))
        Ejecutar(Sub() Frm.FrmMontajeLlantaBusesvb.Close())
    End Sub

    <Fact>
    Public Sub ElHistoricoMuestraYExportaLosMovimientos()
        Dim bus = NuevoBus("LLH1")
        Dim antes = NuevaLlanta("H1-A")
        Dim despues = NuevaLlanta("H1-B")
        ' H1-A was at position 6 until H1-B replaced it. The Anterior row is the older movement.
        Montada(bus, antes, 6, "20260105", "Anterior")
        Montada(bus, despues, 6, "20260201")
        Dim t = Tablero("LLH1")
        Ejecutar(Sub() t.btnHistorico.PerformClick())
        Assert.False(Leer(Function() t.Enabled))
        Dim filas = Leer(Function() Frm.FrmDatosHistoricoLlantas.DataGridView1.Rows.Cast(Of DataGridViewRow).
                             Where(Function(f) CStr(f.Cells("Unidad").Value) = "LLH1").
                             Select(Function(f) CStr(f.Cells("CodigoDes").Value) & ">" & CStr(f.Cells("Codigo").Value)).ToList())
        ' Each grid row is shown as dismounted code > mounted code. The first mounting of H1-A
        ' dismounted nothing, which gives ">H1-A", and the replacement gives "H1-A>H1-B".
        Assert.Equal({">H1-A", "H1-A>H1-B"}, filas)
        Ejecutar(Sub() Frm.FrmDatosHistoricoLlantas.btnExportar.PerformClick())
        Dim libro = UltimoLibro()
        ' In the export, the header cell is at B2, the group titles are in row 4 (DESMONTAJE at D,
        ' MONTAJE at J), and the column names are in row 5.
        Assert.Equal({"Transportes Ejemplo", "DESMONTAJE", "MONTAJE", "Fecha", "CodigoDes", "Codigo"},
                     {libro("B2"), libro("D4"), libro("J4"), libro("A5"), libro("D5"), libro("J5")})
        ' k.Substring(1) is the row number, so for key J7 the check reads D7. The assert passes if
        ' some row pairs H1-B under MONTAJE with H1-A under DESMONTAJE.
        Assert.Contains(libro.Keys, Function(k) k.StartsWith("J") AndAlso libro(k) = "H1-B" AndAlso libro("D" & k.Substring(1)) = "H1-A")
        Ejecutar(Sub() Frm.FrmDatosHistoricoLlantas.btnCerrar.PerformClick())
        Assert.True(Leer(Function() t.Enabled))
    End Sub

    ''' <summary>
    ''' Does the same as Tablero for the depth form, except that a unit is always chosen and
    ''' searched, because that form shows nothing before a search.
    ''' </summary>
    Private Shared Function Profundidad(unidad As String) As FrmControlProfundidadLlantas
        IngresarAdmin()
        Limpiar()
        Ejecutar(Sub()
                     For Each f As Form In Abiertos()
                         If f.Name.Contains("Llanta") OrElse f.Name.Contains("Profundidad") Then f.Dispose()
                     Next
                     Principal.ProfundidadLlantasToolStripMenuItem.PerformClick()
                     Frm.FrmControlProfundidadLlantas.cboUnidad.SelectedItem = unidad
                     Frm.FrmControlProfundidadLlantas.btnBuscar.PerformClick()
                 End Sub)
        Return Leer(Function() Frm.FrmControlProfundidadLlantas)
    End Function

    Private Shared Function Lectura(bus As Integer, ll As Integer, fecha As String, m As Double) As Integer
        ' Writes one reading with all four measures equal to m, then returns the highest prof_id,
        ' taken as the row just written.
        Programa.Ejecutar("INSERT INTO ProfundidadLlanta (prof_bus_id, prof_ll_id, prof_fecha, prof_m1, prof_m2, prof_m3, prof_m4) VALUES (@p0,@p1,@p2,@p3,@p3,@p3,@p3)", bus, ll, fecha, m)
        Return CInt(Escalar("SELECT MAX(prof_id) FROM ProfundidadLlanta"))
    End Function

    <Fact>
    Public Sub VerLaProfundidadDeLasLlantasDeUnaUnidad()
        Dim bus = NuevoBus("LLP1")
        Dim ll = NuevaLlanta("P1-A")
        Montada(bus, ll, 2)
        Lectura(bus, ll, "20260301", 10)
        Lectura(bus, ll, "20260601", 8.5)
        Dim p = Profundidad("LLP1")
        ' Before a tyre is clicked, only Posicion and Llanta are shown among the grid's columns.
        Assert.Equal({"Posicion", "Llanta"}, Leer(Function() p.DataGridViewProfundidad.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).Select(Function(c) c.Name).ToArray()))
        Assert.Equal("P1-A", Leer(Function() CStr(p.DataGridViewProfundidad.Rows(0).Cells("Llanta").Value)))
        Ejecutar(Sub() CeldaGrid(p.DataGridViewProfundidad, 0, "Llanta"))
        ' The history lists readings newest first: the June reading of 8.5 comes before the March
        ' reading of 10.
        Assert.Equal({8.5, 10}, Leer(Function() p.DataGridViewHistorial.Rows.Cast(Of DataGridViewRow).Select(Function(f) CDbl(f.Cells("m1").Value)).ToArray()))
        ' prof_id is carried in the history grid but kept hidden.
        Assert.False(Leer(Function() p.DataGridViewHistorial.Columns("prof_id").Visible))
    End Sub

    <Fact>
    Public Sub CorregirLaUltimaLecturaDeProfundidad()
        Dim bus = NuevoBus("LLE1")
        Dim ll = NuevaLlanta("E1-A")
        Montada(bus, ll, 1)
        Lectura(bus, ll, "20260301", 10)
        ' The id of the newest reading is kept so the test can check that only this reading
        ' changes.
        Dim ultima = Lectura(bus, ll, "20260601", 9)
        Dim p = Profundidad("LLE1")
        Ejecutar(Sub()
                     CeldaGrid(p.DataGridViewProfundidad, 0, "Llanta")
                     ' History row 0 is the newest reading. Double-clicking it opens the editor
                     ' and disables the depth form.
                     CeldaGrid(p.DataGridViewHistorial, 0, "Fecha", True)
                 End Sub)
        Assert.False(Leer(Function() p.Enabled))
        Ejecutar(Sub()
                     Dim g = Frm.FrmEditarProfundidad.DataGridViewProfundidadEditar
                     g.Rows(0).Cells("m1").Value = 7.5
                     g.Rows(0).Cells("m2").Value = 7.25
                     g.Rows(0).Cells("m3").Value = 7
                     g.Rows(0).Cells("m4").Value = 6.5
                     Respuestas.Enqueue(DialogResult.Yes)
                     Frm.FrmEditarProfundidad.btnEditar.PerformClick()
                 End Sub)
        Assert.Contains("Edición correcta.", Mensajes)
        Dim r = Consultar("SELECT prof_m1, prof_m2, prof_m3, prof_m4 FROM ProfundidadLlanta WHERE prof_id=@p0", ultima).Rows(0)
        Assert.Equal({7.5, 7.25, 7, 6.5}, {CDbl(r(0)), CDbl(r(1)), CDbl(r(2)), CDbl(r(3))})
        ' The only earlier reading of this tyre still holds 10, so the edit touched just the
        ' newest one.
        Assert.Equal(10, CDbl(Escalar("SELECT prof_m1 FROM ProfundidadLlanta WHERE prof_id<@p0 AND prof_ll_id=@p1", ultima, ll)))
        ' After the edit the depth grid is reloaded and shows the newest m1, 7.5.
        Assert.True(Leer(Function() p.Enabled AndAlso p.DataGridViewProfundidad.Rows.Count = 1 AndAlso CDbl(p.DataGridViewProfundidad.Rows(0).Cells("m1").Value) = 7.5))
    End Sub

    <Fact>
    Public Sub AgregarUnaLecturaDeProfundidades()
        Dim bus = NuevoBus("LLA1")
        Dim ll1 = NuevaLlanta("A1-A")
        Dim ll2 = NuevaLlanta("A1-B")
        Montada(bus, ll1, 1)
        Montada(bus, ll2, 2)
        Dim p = Profundidad("LLA1")
        Ejecutar(Sub() p.btnAgregar.PerformClick())
        Assert.False(Leer(Function() p.Enabled))
        Ejecutar(Sub()
                     Dim f = Frm.FrmAgregarProfundidadLlantas
                     Dim g = f.DataGridViewProfundidadAgregar
                     ' When adding readings, the four measure columns are shown next to position
                     ' and tyre.
                     Assert.Equal({"Posicion", "Llanta", "m1", "m2", "m3", "m4"}, g.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).Select(Function(c) c.Name).ToArray())
                     For fila As Integer = 0 To 1
                         For m As Integer = 1 To 4
                             ' Row r, measure m gets 12 - r - m/4, with / giving a Double. Row 0
                             ' runs from 11.75 (m1) to 11 (m4), and row 1 from 10.75 to 10. These
                             ' are the four values checked after saving.
                             g.Rows(fila).Cells("m" & m).Value = 12 - fila - m / 4
                         Next
                     Next
                     f.DTFecha.Value = New Date(2026, 7, 1)
                     Respuestas.Enqueue(DialogResult.Yes)
                     f.btnGuardar.PerformClick()
                 End Sub)
        Assert.Contains("Profundidades registradas.", Mensajes)
        ' Rows are ordered by tyre id, so row 0 is the tyre at position 1 and row 1 the tyre at
        ' position 2.
        Dim dt = Consultar("SELECT prof_ll_id, prof_fecha, prof_m1, prof_m4 FROM ProfundidadLlanta WHERE prof_bus_id=@p0 ORDER BY prof_ll_id", bus)
        Assert.Equal(2, dt.Rows.Count)
        Assert.Equal({ll1, ll2}, {CInt(dt.Rows(0)(0)), CInt(dt.Rows(1)(0))})
        Assert.Equal(New Date(2026, 7, 1), CDate(dt.Rows(0)(1)).Date)
        Assert.Equal({11.75, 11, 10.75, 10}, {CDbl(dt.Rows(0)(2)), CDbl(dt.Rows(0)(3)), CDbl(dt.Rows(1)(2)), CDbl(dt.Rows(1)(3))})
        ' The reloaded grid shows the new reading of the second tyre, whose m1 is 10.75.
        Assert.True(Leer(Function() p.Enabled AndAlso CDbl(p.DataGridViewProfundidad.Rows(1).Cells("m1").Value) = 10.75))
    End Sub

    ' ===================== rules and error paths =====================

    <Fact>
    Public Sub ElRegistroExigeTodosLosCamposYMedidasNumericas()
        Dim t = Tablero()
        Ejecutar(Sub() t.btnNuevo.PerformClick())
        Dim antes = CInt(Escalar("SELECT COUNT(*) FROM llantas"))
        Ejecutar(Sub()
                     Dim f = Frm.FrmNuevasLlantas
                     f.txtCodigo.Text = "N-ERR"
                     f.txtModelo.Text = "X"
                     f.txtSerie.Text = "S"
                     f.txtAnchoBanda.Text = "10"
                     f.txtDiametroLlanta.Text = "10"
                     f.txtDiametroAro.Text = "10"
                     f.txtKM.Text = "10"
                     ' This first save has no Observacion and gets the blank fields message. The
                     ' second save fills it but puts text in KM and gets the numeric message.
                     f.btnGuardar.PerformClick()
                     f.txtObservacion.Text = "Obs"
                     f.txtKM.Text = "diez"
                     f.btnGuardar.PerformClick()
                 End Sub)
        ' Mensajes must hold exactly these two messages, in this order, and the llantas row count
        ' must not change.
        Assert.Equal({"DEBE COMPLETAR TODOS LOS CAMPOS EN BLANCO", "LAS MEDIDAS Y LOS KM DEBEN SER NUMERICOS"}, Mensajes)
        Assert.Equal(antes, CInt(Escalar("SELECT COUNT(*) FROM llantas")))
        Ejecutar(Sub() Frm.FrmNuevasLlantas.Close())
        Assert.True(Leer(Function() t.Enabled))
    End Sub

    <Fact>
    Public Sub LaRotacionRechazaUnBusSinLlantasYUnaPosicionOcupada()
        Dim bus = NuevoBus("LLR2")
        NuevoBus("LLR3")
        Dim ll1 = NuevaLlanta("R2-A")
        Dim ll2 = NuevaLlanta("R2-B")
        Montada(bus, ll1, 3)
        Montada(bus, ll2, 2)
        Dim t = Tablero("LLR3")
        Ejecutar(Sub() t.btnHabilitarRotacion.PerformClick())
        ' LLR3 has no tyres, so rotation mode is refused and no margin box appears.
        Assert.Contains(Mensajes, Function(m) m.StartsWith("El bus seleccionado no tiene ninguna llanta montada"))
        Assert.False(Leer(Function() t.margen1.Visible))
        Limpiar()
        ' Pic3's place before any drag is its home, which both the refused drop and the reset must
        ' restore.
        Dim casa As Point = Leer(Function() t.Pic3.Location)
        Ejecutar(Sub()
                     t.cboUnidad.SelectedItem = "LLR2"
                     t.Button1.PerformClick()
                     t.btnHabilitarRotacion.PerformClick()
                     ' Position 2 holds R2-B, so dropping R2-A into margin2 must be refused.
                     Arrastrar(t.Pic3, Dentro(t.margen2))
                 End Sub)
        Assert.Contains(Mensajes, Function(m) m.StartsWith("La llanta que desea posicionar no puede ocupar ese espacio"))
        ' After the refusal the tyre snaps back home and the board is enabled again.
        Assert.True(Leer(Function() t.Enabled AndAlso t.Pic3.Location = casa))
        ' The database still has R2-A at position 3.
        Assert.Equal(3, CInt(Actual(ll1)(1)))
        ' "Resetear Posicion" brings a tyre left outside any box back home.
        Ejecutar(Sub()
                     ' A point taken as outside every margin box, so the tyre is left stranded
                     ' until Resetear brings it home.
                     Arrastrar(t.Pic3, New Point(560, 300))
                     t.btnresetear.PerformClick()
                 End Sub)
        Assert.True(Leer(Function() t.Pic3.Location = casa AndAlso t.Enabled))
    End Sub

    <Fact>
    Public Sub ElDesmontajeExigeArrastrarYConfirmar()
        Dim bus = NuevoBus("LLD2")
        Dim ll = NuevaLlanta("D2-A")
        Montada(bus, ll, 7)
        Dim t = Tablero("LLD2")
        ' A hover over Desuso without a dragged tyre gives only this message and opens no state
        ' form.
        Ejecutar(Sub() Raton(t.btnDesuso, "OnMouseHover", 0, 0))
        Assert.Equal({"DEBE ARRASTRAR UNA LLANTA PARA PODER MODIFICAR SU ESTADO"}, Mensajes)
        Assert.False(Leer(Function() Abiertos().OfType(Of FrmModificarEstadoLlanta).Any()))
        Limpiar()
        Ejecutar(Sub()
                     Arrastrar(t.Pic7, t.btnDesuso.Location)
                     Raton(t.btnDesuso, "OnMouseHover", 0, 0)
                     ' The Desuso target shows the state text DESHUSO, spelled as the form spells
                     ' it.
                     Assert.Equal("DESHUSO", Frm.FrmModificarEstadoLlanta.LabelEstado.Text)
                     ' Answering No keeps the state form open with the verify message, and the
                     ' tyre stays at condition 4.
                     Respuestas.Enqueue(DialogResult.No)
                     Frm.FrmModificarEstadoLlanta.btnAceptar.PerformClick()
                 End Sub)
        Assert.Contains("VERIFIQUE LA INFORMACION Y VUELVA A REALIZAR LA OPERACION", Mensajes)
        Assert.Equal(4, CInt(Actual(ll)(2)))
        Ejecutar(Sub() Frm.FrmModificarEstadoLlanta.Close())
        Assert.True(Leer(Function() t.Enabled AndAlso t.Pic7.Visible))
    End Sub

    <Fact>
    Public Sub ElHistoricoFiltraPorFechas()
        Dim bus = NuevoBus("LLH2")
        ' H2-A (June, replaced) and H2-B (August) belong to LLH2. A June mounting on LLH3 checks
        ' that the unit filter holds while dates change.
        Montada(bus, NuevaLlanta("H2-A"), 8, "20250610", "Anterior")
        Montada(bus, NuevaLlanta("H2-B"), 8, "20250820")
        Montada(NuevoBus("LLH3"), NuevaLlanta("H3-A"), 8, "20250615")
        ' The board is opened with no unit, so the history starts with every unit's movements.
        Dim t = Tablero()
        Ejecutar(Sub() t.btnHistorico.PerformClick())
        ' codigos re-reads the grid on each call, so it reflects whatever filter is applied at
        ' that moment.
        Dim codigos = Function() Leer(Function() Frm.FrmDatosHistoricoLlantas.DataGridView1.Rows.Cast(Of DataGridViewRow).
                                          Where(Function(f) CStr(f.Cells("Unidad").Value) = "LLH2").Select(Function(f) CStr(f.Cells("Codigo").Value)).ToArray())
        Assert.Equal({"H2-A", "H2-B"}, codigos())
        Ejecutar(Sub()
                     ' A date change re-filters without any button. The June range keeps H2-A and
                     ' drops the August H2-B.
                     Frm.FrmDatosHistoricoLlantas.DTFechaInicio.Value = New Date(2025, 6, 1)
                     Frm.FrmDatosHistoricoLlantas.DTFechaFin.Value = New Date(2025, 6, 30)
                 End Sub)
        Assert.Equal({"H2-A"}, codigos())
        ' With a unit chosen, a date change keeps that unit.
        Ejecutar(Sub()
                     Frm.FrmDatosHistoricoLlantas.cboUnidad.SelectedItem = "LLH2"
                     Frm.FrmDatosHistoricoLlantas.DTFechaInicio.Value = New Date(2025, 6, 2)
                 End Sub)
        ' Once a unit is chosen, a later date change still keeps only that unit's rows.
        Assert.Equal({"LLH2"}, Leer(Function() Frm.FrmDatosHistoricoLlantas.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(f) CStr(f.Cells("Unidad").Value)).Distinct().ToArray()))
        Ejecutar(Sub() Frm.FrmDatosHistoricoLlantas.Close())
        Assert.True(Leer(Function() t.Enabled))
    End Sub

    <Fact>
    Public Sub LaProfundidadAvisaSinLlantasOSinHistorialYSoloEditaLaUltima()
        NuevoBus("LLP2")
        Dim p = Profundidad("LLP2")
        ' A unit with no tyres gives this message and disables Agregar.
        Assert.Contains("No tiene llantas montadas en esta unidad", Mensajes)
        Assert.False(Leer(Function() p.btnAgregar.Enabled))
        Dim bus = NuevoBus("LLP3")
        Dim sinLectura = NuevaLlanta("P3-A")
        Dim conLecturas = NuevaLlanta("P3-B")
        Montada(bus, sinLectura, 1)
        Montada(bus, conLecturas, 2)
        Lectura(bus, conLecturas, "20260101", 11)
        Lectura(bus, conLecturas, "20260201", 10)
        p = Profundidad("LLP3")
        ' Row 0 is P3-A at position 1, which has no readings, so the history reports that it is
        ' empty.
        Ejecutar(Sub() CeldaGrid(p.DataGridViewProfundidad, 0, "Llanta"))
        Assert.Contains("No tiene historial de profundidad de llantas", Mensajes)
        Ejecutar(Sub()
                     CeldaGrid(p.DataGridViewProfundidad, 1, "Llanta")
                     ' History row 1 is the older January reading. Double-clicking it opens no
                     ' editor and leaves the form enabled, because only the newest reading can be
                     ' edited.
                     CeldaGrid(p.DataGridViewHistorial, 1, "Fecha", True)
                 End Sub)
        Assert.True(Leer(Function() p.Enabled AndAlso Not Abiertos().OfType(Of FrmEditarProfundidad).Any()))
    End Sub
End Class
