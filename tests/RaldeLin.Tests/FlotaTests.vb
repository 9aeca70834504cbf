Imports System.IO
Imports System.IO.Compression
Imports System.Reflection
Imports System.Text.RegularExpressions
Imports RaldeLin

''' <summary>
''' Fleet (issue 11): buses and their catalogues, odometer readings, mileage import, fuel loads,
''' fuel report, maintenance cost per bus and its charts, D2 allotments, driven from MDIPrincipal.
''' </summary>
<Collection("Programa")>
Public Class FlotaTests
    Implements IClassFixture(Of FlotaTests.AlTerminar)

    ''' <summary>
    ''' After the class the program is left as it starts, before anyone logs in (no user, the
    ''' session's buttons hidden), for the tests that look at a fresh start.
    ''' </summary>
    Public Class AlTerminar
        Implements IDisposable
        ''' <summary>
        ''' Runs once, when xUnit disposes the class fixture after the last test of this class.
        ''' Visible child forms are closed first. Then the session buttons are hidden through
        ''' apargarbotones, which is reached by reflection because it is not public. Last, the user
        ''' and local globals are emptied, so a later test that looks at a fresh start sees no user
        ''' and no local.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            Ejecutar(Sub()
                         ' The main form and any login form stay open, and forms that are already
                         ' hidden are left as they are, since only visible ones are closed.
                         For Each f As Form In Abiertos().Where(Function(x) x IsNot Principal AndAlso x.Visible AndAlso TypeOf x IsNot FrmLogin)
                             f.Close()
                         Next
                         GetType(MDIPrincipal).GetMethod("apargarbotones", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Principal, Nothing)
                         modgen.Xus = ""
                         modgen.xus_id = 0
                         modgen.xloc_id = 0
                         modgen.xlocal = ""
                     End Sub)
        End Sub
    End Class

    ''' <summary>
    ''' xUnit builds a new instance for every test, so this runs before each one. It logs in as
    ''' administrator, closes visible child forms other than the main and login forms, and calls
    ''' Limpiar, the same call the tests make before counting Mensajes afresh.
    ''' </summary>
    Public Sub New()
        IngresarAdmin()
        ' Forms a failed test left open would be shown again instead of new ones.
        Ejecutar(Sub()
                     For Each f As Form In Abiertos().Where(Function(x) x IsNot Principal AndAlso x.Visible AndAlso TypeOf x IsNot FrmLogin)
                         f.Close()
                     Next
                 End Sub)
        Limpiar()
    End Sub

    ' ---------------------------------------------------------------- helpers

    Private Shared sufijo As Integer = 0

    ''' <summary>A code no other test uses, e.g. FBQ101 (bus_nro and bus_placa hold 10).</summary>
    Private Shared Function Codigo(prefijo As String) As String
        ' The counter is shared by every prefix and every test, so each call gives a new code:
        ' Codigo("FB") followed by Codigo("PB") returns FBQ101 and then PBQ102. While the counter
        ' stays within its first 899 steps, a two-letter prefix always yields six characters. The
        ' plate tests that split a code at index 3 rely on the Q and the digits coming after the
        ' prefix.
        sufijo += 1
        Return prefijo & "Q" & (100 + sufijo)
    End Function

    ''' <summary>
    ''' Returns the id it chose, which the later inserts into CCBUS, CONTROLKM, Petroleo and
    ''' Inventario use as the bus key. Brand id 1 and model id 0 are fixed, and the state defaults
    ''' to OPERATIVO.
    ''' </summary>
    Private Shared Function NuevoBus(nro As String, placa As String, Optional estado As String = "OPERATIVO") As Integer
        ' Ids above 8000, apart from the ones other tests choose.
        Dim id As Integer = CInt(Escalar("SELECT ISNULL(MAX(bus_id),8000)+1 FROM T_Buses WHERE bus_id>8000"))
        Ejecutar("INSERT INTO T_Buses (bus_id, bus_fechareg, bus_nro, bus_placa, bus_mar_id, bus_mod_id, bus_estado) VALUES (@p0, @p1, @p2, @p3, 1, 0, @p4)",
                 id, Date.Today, nro, placa, estado)
        Return id
    End Function

    ''' <summary>A client's cost centre in the sede Lima (Locales 3, Operaciones); returns ccclicorp_id.</summary>
    Private Shared Function NuevoCentro(nombre As String) As Integer
        ' Both ids are taken as the current maximum plus one and inserted at once, so each call
        ' creates one client with a single cost centre. Only the cost-centre id is returned; CCBUS
        ' rows and the expected pet_cc_id of imported loads point to it.
        Dim cli As Integer = CInt(Escalar("SELECT ISNULL(MAX(clicorp_id),0)+1 FROM ClienteCorporativo"))
        Ejecutar("INSERT INTO ClienteCorporativo (clicorp_id, clicorp_nombre) VALUES (@p0, @p1)", cli, nombre)
        Dim cc As Integer = CInt(Escalar("SELECT ISNULL(MAX(ccclicorp_id),0)+1 FROM CcostoCliCorp"))
        Ejecutar("INSERT INTO CcostoCliCorp (ccclicorp_id, ccclicorp_clicorp_id, ccclicorp_loc_id) VALUES (@p0, @p1, 3)", cc, cli)
        Return cc
    End Function

    ''' <summary>
    ''' The RUC given here is stored in prov_doc. The import test passes the same string as the RUC
    ''' cell of its workbook and expects the load to be saved under this provider's id.
    ''' </summary>
    Private Shared Function NuevoProveedor(nombre As String, ruc As String) As Integer
        Dim id As Integer = CInt(Escalar("SELECT ISNULL(MAX(prov_id),0)+1 FROM Proveedores"))
        Ejecutar("INSERT INTO Proveedores (prov_id, prov_nombre, prov_doc) VALUES (@p0, @p1, @p2)", id, nombre, ruc)
        Return id
    End Function

    ''' <summary>
    ''' Writes one load straight into Petroleo. pet_fecha gets the day alone and pet_hora the full
    ''' time, so a load at today 06:30 is stored as today and as today 06:30. Document type 1,
    ''' number F1, local 1, cost centre 1 and km 0 are fixed, and the user is whoever is logged in.
    ''' </summary>
    Private Shared Sub NuevaCarga(bus As Integer, prov As Integer, fecha As Date, cantidad As Decimal, precio As Decimal)
        Ejecutar("INSERT INTO Petroleo (pet_fecha, pet_prov_id, pet_tipodoc_id, pet_numdoc, pet_bus_id, pet_cantidad, pet_precio, pet_us_id, pet_loc_id, pet_cc_id, pet_km, pet_hora) VALUES (@p0, @p1, 1, 'F1', @p2, @p3, @p4, @p5, 1, 1, 0, @p6)",
                 fecha.Date, prov, bus, cantidad, precio, modgen.xus_id, fecha)
    End Sub

    ''' <summary>
    ''' Waits for a form of type T among the open forms, passing 20 to Esperar as its limit. On a
    ''' timeout, the new exception lists every open form, marks the hidden ones (oculto) and adds
    ''' the messages collected so far, so the failure shows what opened instead. When several forms
    ''' of T are open, the last one listed is returned.
    ''' </summary>
    Private Shared Function Abierto(Of T As Form)() As T
        Try
            Esperar(Function() Abiertos().OfType(Of T)().Any(), 20)
        Catch ex As TimeoutException
            Throw New TimeoutException("Abiertos: " & String.Join(", ", Abiertos().Select(Function(f) f.GetType().Name & If(f.Visible, "", "(oculto)"))) & " | " & String.Join(" / ", Mensajes))
        End Try
        Return Abiertos().OfType(Of T)().Last()
    End Function

    Private Shared Sub Cerrar(f As Form)
        Ejecutar(Sub() f.Close())
    End Sub

    ''' <summary>Raises a control's protected On... method, as the user's click, key or drop-down does.</summary>
    Private Shared Sub Disparar(control As Object, metodo As String, e As EventArgs)
        ' The method is looked up by its name and by the exact runtime type of e. So OnKeyPress
        ' needs a KeyPressEventArgs and OnCellContentClick needs a DataGridViewCellEventArgs. If
        ' the name and type match no method, GetMethod returns Nothing and the Invoke call fails
        ' with a NullReferenceException. NonPublic is needed because the On... methods are
        ' protected and cannot be called directly from outside the control.
        control.GetType().GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(control, {e})
    End Sub

    ''' <summary>Types a text into a grid cell and leaves it, as a user does.</summary>
    Private Shared Sub Teclear(dgv As DataGridView, fila As Integer, col As Integer, texto As String)
        ' Typing in the new row makes it a row of its own.
        If dgv.Rows(fila).IsNewRow Then dgv.Rows.Add()
        ' On a grid that has a new row, the Rows.Add above inserts the added row just above it.
        ' Index fila then names a normal row and the new row moves to fila + 1, which is how a
        ' test can type into row 0 and then into row 1. The current cell is set before the value
        ' is written, so the text lands in the cell a user would have been editing.
        dgv.CurrentCell = dgv(col, fila)
        dgv.CurrentCell.Value = texto
    End Sub

    Private Shared Function Columna(dgv As DataGridView, nombre As String) As List(Of String)
        ' Returns the column's values as text, top to bottom, skipping the new row. ToString is
        ' called on each value before it is joined to "", so every listed row needs a value in
        ' that column. An empty cell throws instead of giving an empty string.
        Return dgv.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) "" & r.Cells(nombre).Value.ToString()).ToList()
    End Function

    Private Shared Function FilaDe(dgv As DataGridView, nombre As String, valor As String) As Integer
        ' Returns the index of the first row whose cell in the column reads valor, compared as
        ' text. A number must therefore be given in the grid's own format, such as Format(20D,
        ' "0.000"). When nothing matches, First throws InvalidOperationException. The scan does
        ' not skip the new row, whose empty value would throw if it were reached.
        Return dgv.Rows.Cast(Of DataGridViewRow).First(Function(r) "" & r.Cells(nombre).Value.ToString() = valor).Index
    End Function

    ''' <summary>Runs the action while answering the file dialog it opens with the file (Nothing = cancel).</summary>
    Private Shared Sub ConArchivo(ruta As String, accion As Action)
        ' hecho and fallo are written on the UI thread and read on the test thread. The action is
        ' posted with BeginInvoke instead of being run and awaited, because the file dialog it
        ' opens is modal and would hold the call until answered. The test thread instead waits
        ' until the dialog form shows.
        Dim hecho As Boolean = False
        Dim fallo As Exception = Nothing
        Principal.BeginInvoke(New MethodInvoker(Sub()
                                                    Try
                                                        accion()
                                                    Catch ex As Exception
                                                        fallo = ex
                                                    End Try
                                                    hecho = True
                                                End Sub))
        ' Waits for a visible form whose type is named DialogForm, the form the file dialog shows
        ' while it is open.
        Esperar(Function() Abiertos().Any(Function(f) f.GetType().Name = "DialogForm" AndAlso f.Visible))
        ' Answered without waiting, so a message box the dialog shows is answered by Esperar instead of blocking the run.
        Principal.BeginInvoke(New MethodInvoker(Sub()
                                               ' This second posted call runs inside the open
                                               ' dialog's message loop. The FileDialog is reached
                                               ' through the DialogForm's private owner field.
                                               ' Typing the path into its private file-name combo
                                               ' box and invoking its open/save handler stands for
                                               ' the user pressing Open. With ruta Nothing, the
                                               ' cancel handler is invoked instead, so the action
                                               ' sees a cancelled dialog.
                                               Dim f As Form = Abiertos().First(Function(x) x.GetType().Name = "DialogForm")
                                               Dim dlg As Object = GetType(CommonDialog).GetNestedType("DialogForm", BindingFlags.NonPublic).GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
                                               Dim tipo As Type = GetType(FileDialog)
                                               If ruta Is Nothing Then
                                                   tipo.GetMethod("OnClickCancelButton", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(dlg, {Nothing, EventArgs.Empty})
                                               Else
                                                   CType(tipo.GetField("fileNameComboBox", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dlg), ComboBox).Text = ruta
                                                   tipo.GetMethod("OnClickOpenSaveButton", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(dlg, {Nothing, EventArgs.Empty})
                                               End If
                                           End Sub))
        ' Waits until the whole action has returned, including what it did with the chosen file
        ' after the dialog closed. An exception raised inside the action is wrapped in
        ' TargetInvocationException and thrown here, on the test thread, so the test fails with
        ' the form's own error.
        Esperar(Function() hecho)
        If fallo IsNot Nothing Then Throw New TargetInvocationException(fallo)
    End Sub

    ''' <summary>Writes a one-sheet workbook (row 1 = headers), every cell as text.</summary>
    Private Shared Function Libro(hoja As String, ParamArray filas As String()()) As String
        ' A folder of their own: the file dialog lists the folder of the name typed into it.
        Dim carpeta As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "raldelin-libros")).FullName
        ' Builds a package of five parts: content types, the root relationship to the workbook, a
        ' workbook with one sheet named hoja, the workbook's relationship to that sheet, and the
        ' sheet itself. Every cell is an inline string, so a number such as 415.5 is stored as
        ' text. hoja is placed in the XML as it is, so it must hold no quote, & or <. A new Guid
        ' in each file name keeps the files of different calls apart.
        Dim ruta As String = Path.Combine(carpeta, "flota-" & Guid.NewGuid().ToString("N") & ".xlsx")
        Dim main As String = "http://schemas.openxmlformats.org/spreadsheetml/2006/main"
        Dim rel As String = "http://schemas.openxmlformats.org/package/2006/relationships"
        Dim datos As New Text.StringBuilder
        For r As Integer = 0 To filas.Length - 1
            datos.Append("<row r=""" & (r + 1) & """>")
            For c As Integer = 0 To filas(r).Length - 1
                ' Column letters come from ChrW(65 + c): c = 0 gives A and c = 2 gives C, so cell
                ' filas(1)(2) becomes C2. Past 26 columns the characters leave A to Z; no workbook
                ' here has more than seven columns. Escape replaces &, <, >, quotes and
                ' apostrophes, so free text can be stored.
                datos.Append("<c r=""" & ChrW(65 + c) & (r + 1) & """ t=""inlineStr""><is><t>" & Security.SecurityElement.Escape(filas(r)(c)) & "</t></is></c>")
            Next
            datos.Append("</row>")
        Next
        ' Disposing the archive writes the zip directory and closes the file stream it was given,
        ' so the file is complete when Using ends and before its path is returned. StreamWriter's
        ' default encoding is UTF-8, which matches the declaration written at the top of each
        ' part.
        Using zip As New ZipArchive(File.Create(ruta), ZipArchiveMode.Create)
            Dim poner = Sub(nombre As String, xml As String)
                            Using w As New StreamWriter(zip.CreateEntry(nombre).Open())
                                w.Write("<?xml version=""1.0"" encoding=""UTF-8""?>" & xml)
                            End Using
                        End Sub
            poner("[Content_Types].xml", "<Types xmlns=""http://schemas.openxmlformats.org/package/2006/content-types""><Default Extension=""rels"" ContentType=""application/vnd.openxmlformats-package.relationships+xml""/><Default Extension=""xml"" ContentType=""application/xml""/></Types>")
            poner("_rels/.rels", "<Relationships xmlns=""" & rel & """><Relationship Id=""rId1"" Type=""http://schemas.openxmlformats.org/officeDocument/2006/relationships/officeDocument"" Target=""xl/workbook.xml""/></Relationships>")
            poner("xl/workbook.xml", "<workbook xmlns=""" & main & """ xmlns:r=""http://schemas.openxmlformats.org/officeDocument/2006/relationships""><sheets><sheet name=""" & hoja & """ sheetId=""1"" r:id=""rId1""/></sheets></workbook>")
            poner("xl/_rels/workbook.xml.rels", "<Relationships xmlns=""" & rel & """><Relationship Id=""rId1"" Type=""http://schemas.openxmlformats.org/officeDocument/2006/relationships/worksheet"" Target=""worksheets/sheet1.xml""/></Relationships>")
            poner("xl/worksheets/sheet1.xml", "<worksheet xmlns=""" & main & """><sheetData>" & datos.ToString() & "</sheetData></worksheet>")
        End Using
        Return ruta
    End Function

    Private Shared Function Libros() As HashSet(Of String)
        ' The folder comes from the RALDELIN_EXCEL environment variable. If the variable is not
        ' set or the folder does not exist, Directory.Exists returns False and the set is empty.
        ' Entries are full paths, so a set taken before an export can be compared with one taken
        ' after it.
        Dim carpeta As String = Environment.GetEnvironmentVariable("RALDELIN_EXCEL")
        If Not Directory.Exists(carpeta) Then Return New HashSet(Of String)
        Return New HashSet(Of String)(Directory.GetFiles(carpeta, "*.xlsx"))
    End Function

    ''' <summary>Runs the export and reads back the cells (e.g. "B2" → text) of the workbook it wrote.</summary>
    Private Shared Function Exportar(accion As Action) As Dictionary(Of String, String)
        ' Lists the export folder before and after the action. Exactly one new .xlsx must appear;
        ' if none or more than one appears, Single throws. A file overwritten in place under an
        ' existing name does not count as new.
        Dim antes As HashSet(Of String) = Libros()
        Ejecutar(accion)
        Dim nuevo As String = Libros().Except(antes).Single()
        Dim celdas As New Dictionary(Of String, String)
        Using zip As ZipArchive = ZipFile.OpenRead(nuevo)
            ' Every part under xl/worksheets/ is read. If there are several sheets, a cell
            ' reference found in a later sheet replaces the same reference from an earlier one in
            ' the dictionary.
            For Each entrada In zip.Entries.Where(Function(e) e.FullName.StartsWith("xl/worksheets/"))
                Dim xml As String
                Using r As New StreamReader(entrada.Open())
                    xml = r.ReadToEnd()
                End Using
                ' The pattern captures each cell's reference and its inner XML. The inner tags are
                ' removed and the entities decoded, so an inline cell B2 holding PBQ105 becomes
                ' the entry B2 → PBQ105. A numeric cell gives its stored text, such as 150.
                For Each m As Match In Regex.Matches(xml, "<c r=""([A-Z]+[0-9]+)""[^>]*>(.*?)</c>")
                    celdas(m.Groups(1).Value) = Net.WebUtility.HtmlDecode(Regex.Replace(m.Groups(2).Value, "<[^>]+>", ""))
                Next
            Next
        End Using
        Return celdas
    End Function

    ' ---------------------------------------------------------------- buses (FrmRegUnidades)

    <Fact>
    Public Sub BuscarUnidadPorCodigoYPlacaLlenaElEditorConSuCentroDeCosto()
        ' Links the new bus to a new client's cost centre through CCBUS, searches by code and
        ' expects the grid to hold that one unit only. Choosing a cell of row 0 loads the editor,
        ' whose plate, cost-centre name and sede come from that link. The second search uses the
        ' first five characters of the plate, for example PBQ10 for PBQ102, which other plates
        ' made in the run share. So it only checks that the unit is among the rows and that every
        ' plate starts with that text.
        Dim unidad As String = Codigo("FB"), placa As String = Codigo("PB")
        Dim bus As Integer = NuevoBus(unidad, placa)
        Dim cc As Integer = NuevoCentro("Cliente " & unidad)
        Ejecutar("INSERT INTO CCBUS (ccbus_cc_id, ccbus_bus_id, ccbus_FechaIng) VALUES (@p0, @p1, @p2)", cc, bus, Date.Today)
        Ejecutar(Sub() Principal.ComponentesDeUnidadToolStripMenuItem.PerformClick())
        Dim f As FrmRegUnidades = Abierto(Of FrmRegUnidades)()
        Ejecutar(Sub()
                     f.RdBCodigo.Checked = True
                     f.TxtBusca.Text = unidad
                 End Sub)
        Assert.Equal({unidad}, Leer(Function() Columna(f.DataGridView1, "Unidad")))
        Ejecutar(Sub() f.DataGridView1.CurrentCell = f.DataGridView1(2, 0))
        Assert.Equal(placa, Leer(Function() f.TxtPlaca.Text))
        Assert.Equal("Cliente " & unidad, Leer(Function() f.TxtCC.Text))
        Assert.Equal("Lima", Leer(Function() f.CboSedes.Text))
        Ejecutar(Sub()
                     f.RdBPlaca.Checked = True
                     f.TxtBusca.Text = placa.Substring(0, 5)
                 End Sub)
        Assert.Contains(unidad, Leer(Function() Columna(f.DataGridView1, "Unidad")))
        Assert.True(Leer(Function() Columna(f.DataGridView1, "Placa").All(Function(p) p.StartsWith(placa.Substring(0, 5)))))
        Cerrar(f)
    End Sub

    ''' <summary>
    ''' siguiente is read before saving, as the maximum bus_id plus one over all buses, and the
    ''' saved row is then read at that id, so the form must number a new bus the same way. The model
    ''' is inserted first because a model name ModeloBus does not hold stops the save. The decimal
    ''' fields 80.5 and 3.25 must come back exact.
    ''' </summary>
    <Fact>
    Public Sub RegistrarUnaUnidadNuevaLaGuardaConElSiguienteId()
        Dim modelo As String = Codigo("Mod")
        Ejecutar("INSERT INTO ModeloBus (mod_id, mod_nombre) VALUES ((SELECT ISNULL(MAX(mod_id),0)+1 FROM ModeloBus), @p0)", modelo)
        Dim unidad As String = Codigo("FN"), placa As String = Codigo("PN")
        Dim siguiente As Integer = CInt(Escalar("SELECT ISNULL(MAX(bus_id),0)+1 FROM T_Buses"))
        Ejecutar(Sub() Principal.ComponentesDeUnidadToolStripMenuItem.PerformClick())
        Dim f As FrmRegUnidades = Abierto(Of FrmRegUnidades)()
        Ejecutar(Sub()
                     f.BtnNuevo.PerformClick()
                     f.TxtCodigo.Text = unidad
                     f.TxtPlaca.Text = placa
                     f.cbomarca.Text = "Generico"
                     f.CboModelo.Text = modelo
                     f.TxtAsientos.Text = "45"
                     f.TxtGalonaje.Text = "80.5"
                     f.TxtRendimiento.Text = "3.25"
                     f.CboServicio.Text = "Turismo"
                     f.CboEstado.Text = "OPERATIVO"
                     f.CboPropietario.Text = "Propio"
                     f.txtPisos.Text = "2"
                     f.BtnGuardar.PerformClick()
                 End Sub)
        Assert.Empty(Mensajes)
        Dim fila As DataRow = Consultar("SELECT * FROM T_Buses WHERE bus_id=@p0", siguiente).Rows(0)
        Assert.Equal(unidad, fila("bus_nro"))
        Assert.Equal(placa, fila("bus_placa"))
        Assert.Equal(80.5D, CDec(fila("bus_galonaje")))
        Assert.Equal(3.25D, CDec(fila("bus_rendimiento")))
        Assert.Equal(45, CInt(fila("bus_asientos")))
        Assert.Equal("OPERATIVO", fila("bus_estado"))
        Assert.Contains(unidad, Leer(Function() Columna(f.DataGridView1, "Unidad")))
        Cerrar(f)
    End Sub

    ''' <summary>
    ''' A model name absent from ModeloBus must stop the save. The message Campos incompletos is
    ''' expected word for word, including its trailing space, and no row with the code may exist.
    ''' </summary>
    <Fact>
    Public Sub UnaUnidadSinMarcaOModeloConocidosNoSeGuarda()
        Dim unidad As String = Codigo("FX")
        Ejecutar(Sub() Principal.ComponentesDeUnidadToolStripMenuItem.PerformClick())
        Dim f As FrmRegUnidades = Abierto(Of FrmRegUnidades)()
        Ejecutar(Sub()
                     f.BtnNuevo.PerformClick()
                     f.TxtCodigo.Text = unidad
                     f.TxtPlaca.Text = unidad
                     f.cbomarca.Text = "Generico"
                     f.CboModelo.Text = "No existe"
                     f.BtnGuardar.PerformClick()
                 End Sub)
        Assert.Contains("Campos incompletos ", Mensajes)
        Assert.Equal(0, CInt(Escalar("SELECT COUNT(*) FROM T_Buses WHERE bus_nro=@p0", unidad)))
        Cerrar(f)
    End Sub

    ''' <summary>
    ''' Before the form opens, the bus gets its own model and a galonaje of 80.5, so the edit must
    ''' keep a value it did not touch. The count of all buses taken beforehand must not change,
    ''' because Guardar after Modificar updates the row instead of inserting one.
    ''' </summary>
    <Fact>
    Public Sub ModificarUnaUnidadActualizaSuFila()
        Dim unidad As String = Codigo("FM")
        Dim bus As Integer = NuevoBus(unidad, Codigo("PM"))
        Ejecutar("INSERT INTO ModeloBus (mod_id, mod_nombre) VALUES ((SELECT ISNULL(MAX(mod_id),0)+1 FROM ModeloBus), @p0)", "Mod" & unidad)
        Ejecutar("UPDATE T_Buses SET bus_mod_id=(SELECT mod_id FROM ModeloBus WHERE mod_nombre=@p0), bus_galonaje=80.5 WHERE bus_id=@p1", "Mod" & unidad, bus)
        Dim total As Integer = CInt(Escalar("SELECT COUNT(*) FROM T_Buses"))
        Ejecutar(Sub() Principal.ComponentesDeUnidadToolStripMenuItem.PerformClick())
        Dim f As FrmRegUnidades = Abierto(Of FrmRegUnidades)()
        Ejecutar(Sub()
                     ' On a system whose decimal separator is a comma.
                     Dim cultura As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
                     ' es-ES uses a comma for decimals. The typed 4.5 must still be stored as 4.5,
                     ' and the untouched 80.5 must survive being shown and saved again. The
                     ' previous culture is put back in Finally, so the thread's later work runs as
                     ' before.
                     Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES")
                     Try
                         f.RdBCodigo.Checked = True
                         f.TxtBusca.Text = unidad
                         f.DataGridView1.CurrentCell = f.DataGridView1(2, 0)
                         f.BtnModificar.PerformClick()
                         f.TxtColor.Text = "Rojo y blanco"
                         f.TxtRendimiento.Text = "4.5"
                         f.BtnGuardar.PerformClick()
                     Finally
                         Threading.Thread.CurrentThread.CurrentCulture = cultura
                     End Try
                 End Sub)
        Assert.Empty(Mensajes)
        Dim fila As DataRow = Consultar("SELECT * FROM T_Buses WHERE bus_id=@p0", bus).Rows(0)
        Assert.Equal("Rojo y blanco", fila("bus_colores"))
        Assert.Equal(4.5D, CDec(fila("bus_rendimiento")))
        Assert.Equal(80.5D, CDec(fila("bus_galonaje")))
        Assert.Equal(unidad, fila("bus_nro"))
        Assert.Equal(total, CInt(Escalar("SELECT COUNT(*) FROM T_Buses")))
        Cerrar(f)
    End Sub

    ''' <summary>
    ''' Column A holds bus_placa in row 1 and one plate per row below it. So the number of A cells,
    ''' minus the header, must equal the row count of V_BusesExport.
    ''' </summary>
    <Fact>
    Public Sub ExportarTodoLlevaLasUnidadesAExcel()
        Dim placa As String = Codigo("PE")
        NuevoBus(Codigo("FE"), placa)
        Ejecutar(Sub() Principal.ComponentesDeUnidadToolStripMenuItem.PerformClick())
        Dim f As FrmRegUnidades = Abierto(Of FrmRegUnidades)()
        Dim celdas = Exportar(Sub() f.BtnExportar.PerformClick())
        Assert.Equal("bus_placa", celdas("A1"))
        Assert.Contains(placa, celdas.Values)
        Assert.Equal(CInt(Escalar("SELECT COUNT(*) FROM V_BusesExport")), celdas.Keys.Where(Function(k) k.StartsWith("A")).Count() - 1)
        Cerrar(f)
    End Sub

    ''' <summary>
    ''' Creates a model, a service and a unit state, each in its own catalogue form that is closed
    ''' right after saving. The model and service rows must be stored as Activo. Pressing Nuevo
    ''' again must reload all three combo boxes, so the new names are listed without reopening
    ''' FrmRegUnidades.
    ''' </summary>
    <Fact>
    Public Sub LosCatalogosDeLaUnidadSeMantienenYNuevoLosRecarga()
        Dim modelo As String = Codigo("Mo"), servicio As String = Codigo("Sv"), estado As String = Codigo("Es")
        Ejecutar(Sub() Principal.ComponentesDeUnidadToolStripMenuItem.PerformClick())
        Dim f As FrmRegUnidades = Abierto(Of FrmRegUnidades)()
        ' The "..." buttons sit in the editor, enabled by Nuevo or Modificar.
        Ejecutar(Sub()
                     f.BtnNuevo.PerformClick()
                     f.BtnModelo.PerformClick()
                 End Sub)
        Dim m As FrmModelo = Abierto(Of FrmModelo)()
        Ejecutar(Sub()
                     m.BtnNuevo.PerformClick()
                     m.TxtNombre.Text = modelo
                     m.BtnGuardar.PerformClick()
                     m.Close()
                 End Sub)
        Ejecutar(Sub() f.BtnServicios.PerformClick())
        Dim s As FrmServicios = Abierto(Of FrmServicios)()
        Ejecutar(Sub()
                     s.BtnNuevo.PerformClick()
                     s.TxtNombre.Text = servicio
                     s.BtnGuardar.PerformClick()
                     s.Close()
                 End Sub)
        ' Button4 opens FrmEstUnidad, which is saved here without a Nuevo step.
        Ejecutar(Sub() f.Button4.PerformClick())
        Dim eu As FrmEstUnidad = Abierto(Of FrmEstUnidad)()
        Ejecutar(Sub()
                     eu.TxtNombre.Text = estado
                     eu.BtnGuardar.PerformClick()
                     eu.Close()
                 End Sub)
        Assert.Equal("Activo", Escalar("SELECT mod_estado FROM ModeloBus WHERE mod_nombre=@p0", modelo))
        Assert.Equal("Activo", Escalar("SELECT claserv_estado FROM CLASESERVICIO WHERE classerv_nombre=@p0", servicio))
        Ejecutar(Sub() f.BtnNuevo.PerformClick())
        Assert.True(Leer(Function() f.CboModelo.Items.Contains(modelo) AndAlso f.CboServicio.Items.Contains(servicio) AndAlso f.CboEstado.Items.Contains(estado)))
        Cerrar(f)
    End Sub

    <Fact>
    Public Sub ToleranciaCeroMuestraLaUnidadSeleccionada()
        Dim unidad As String = Codigo("FT"), placa As String = Codigo("PT")
        NuevoBus(unidad, placa)
        Ejecutar(Sub() Principal.ComponentesDeUnidadToolStripMenuItem.PerformClick())
        Dim f As FrmRegUnidades = Abierto(Of FrmRegUnidades)()
        Ejecutar(Sub()
                     f.RdBCodigo.Checked = True
                     f.TxtBusca.Text = unidad
                     f.DataGridView1.CurrentCell = f.DataGridView1(2, 0)
                 End Sub)
        ' The click is posted with BeginInvoke instead of run through Ejecutar, so the test thread
        ' is not held if the click shows Frmtoleranciacero modally. The test then waits for that
        ' form to be visible and expects its grid to list only the selected bus's plate.
        Principal.BeginInvoke(New MethodInvoker(Sub() f.btntolerancia0.PerformClick()))
        Dim t As Frmtoleranciacero = Abierto(Of Frmtoleranciacero)()
        Esperar(Function() t.Visible)
        Assert.Equal({placa}, Leer(Function() Columna(t.DgvUnidad, "Placa")))
        Cerrar(t)
        Cerrar(f)
    End Sub

    <Fact>
    Public Sub ConsultaDeUnidadesTodosYPorCodigo()
        Dim unidad As String = Codigo("FC")
        NuevoBus(unidad, Codigo("PC"))
        Ejecutar(Sub() Principal.UnidadesMenuItem.PerformClick())
        Dim f As frmconsultaUnidad = Abierto(Of frmconsultaUnidad)()
        Ejecutar(Sub()
                     f.btntodos.PerformClick()
                     f.grupoFiltro.Controls.OfType(Of Button).Single(Function(b) b.Text = "Consultar").PerformClick()
                 End Sub)
        Assert.Equal(CInt(Escalar("SELECT COUNT(*) FROM T_Buses")), Leer(Function() f.dgvUnidad.Rows.Count))
        Ejecutar(Sub()
                     f.btnMenu.PerformClick()
                     f.btnCodigo.PerformClick()
                     f.grupoFiltro.Controls.OfType(Of TextBox).Single().Text = unidad
                     f.grupoFiltro.Controls.OfType(Of Button).Single(Function(b) b.Text = "Mostrar").PerformClick()
                 End Sub)
        Assert.Equal({unidad}, Leer(Function() Columna(f.dgvUnidad, "Unidad")))
        Cerrar(f)
    End Sub

    ' ---------------------------------------------------------------- km readings (FrmControlKM)

    ''' <summary>A bus with two readings, yesterday and today; returns the plate.</summary>
    Private Shared Function BusConLecturas() As String
        ' Adds a reading of 1000 km at 08:00 yesterday and one of 1250 km at 09:00 today, both by
        ' user 1. The later one, 1250, is the previous reading that a new entry for this bus is
        ' compared with.
        Dim placa As String = Codigo("PK")
        Dim bus As Integer = NuevoBus(Codigo("FK"), placa)
        Ejecutar("INSERT INTO CONTROLKM (ckm_bus_id, ckm_fecha, ckm_km, ckm_us_id) VALUES (@p0, @p1, 1000, 1)", bus, Date.Today.AddDays(-1).AddHours(8))
        Ejecutar("INSERT INTO CONTROLKM (ckm_bus_id, ckm_fecha, ckm_km, ckm_us_id) VALUES (@p0, @p1, 1250, 1)", bus, Date.Today.AddHours(9))
        Return placa
    End Function

    Private Shared Function AbrirControlKM(placa As String) As FrmControlKM
        ' Button1 on the main form opens FrmControlKM. OnDropDown is raised before the plate is
        ' chosen, since the plate is looked up among the combo's items right after. If it is not
        ' there, IndexOf gives -1 and nothing is selected.
        Ejecutar(Sub() Principal.Button1.PerformClick())
        Dim f As FrmControlKM = Abierto(Of FrmControlKM)()
        Ejecutar(Sub()
                     Disparar(f.CboPlaca, "OnDropDown", EventArgs.Empty)
                     f.CboPlaca.SelectedIndex = f.CboPlaca.Items.IndexOf(placa)
                     f.BtnBuscar.PerformClick()
                 End Sub)
        Return f
    End Function

    ''' <summary>
    ''' Adds an extra reading for tomorrow; the all-plates query must still show only this plate's
    ''' two readings up to today. The form must open as an MDI child of Principal. Reopened and
    ''' filtered by plate, the readings come oldest first: 1000, then 1250.
    ''' </summary>
    <Fact>
    Public Sub VerKilometrajeTodosYPorPlaca()
        Dim placa As String = BusConLecturas()
        ' A reading of tomorrow with no time part lies past Hasta (today).
        Ejecutar("INSERT INTO CONTROLKM (ckm_bus_id, ckm_fecha, ckm_km, ckm_us_id) VALUES (@p0, @p1, 1300, 1)", CInt(Escalar("SELECT bus_id FROM T_Buses WHERE bus_placa=@p0", placa)), Date.Today.AddDays(1))
        Ejecutar(Sub() Principal.Button1.PerformClick())
        Dim f As FrmControlKM = Abierto(Of FrmControlKM)()
        Assert.True(Leer(Function() f.MdiParent Is Principal))
        Ejecutar(Sub() f.BtnConsulta.PerformClick())
        Assert.Equal(2, Leer(Function() Columna(f.DgvKilometrajes, "Placa").Where(Function(p) p = placa).Count()))
        Cerrar(f)
        f = AbrirControlKM(placa)
        Assert.Equal({placa, placa}, Leer(Function() Columna(f.DgvKilometrajes, "Placa")))
        Assert.Equal({"1000", "1250"}, Leer(Function() Columna(f.DgvKilometrajes, "KM")))
        Cerrar(f)
    End Sub

    ''' <summary>
    ''' Row 1 is today's 1250 reading. After Edita and the new value, BtnElimina is the button
    ''' pressed to commit the edit. The view must then read 1000 and 1300 by date, so only that
    ''' reading changed and none was added or removed.
    ''' </summary>
    <Fact>
    Public Sub EditarKmCorrigeLaLectura()
        Dim placa As String = BusConLecturas()
        Dim f As FrmControlKM = AbrirControlKM(placa)
        Ejecutar(Sub()
                     f.DgvKilometrajes.CurrentCell = f.DgvKilometrajes(0, 1)
                     f.BtnEdita.PerformClick()
                     f.TxtKM.Text = "1300"
                     f.BtnElimina.PerformClick()
                 End Sub)
        Assert.Equal({"1000", "1300"}, Consultar("SELECT Medida FROM V_ControlKM WHERE Placa=@p0 ORDER BY Fecha", placa).Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString()).ToArray())
        Cerrar(f)
    End Sub

    ''' <summary>
    ''' Two buses with readings are made, but only the first is placed under a cost centre of Lima.
    ''' After searching by sede, the plate drop-down is raised again before the plate is picked. The
    ''' second search must end with that plate's two readings.
    ''' </summary>
    <Fact>
    Public Sub ElegirUnaPlacaTrasBuscarPorSedeListaSusLecturas()
        Dim placa As String = BusConLecturas()
        BusConLecturas()
        Dim bus As Integer = CInt(Escalar("SELECT bus_id FROM T_Buses WHERE bus_placa=@p0", placa))
        Ejecutar("INSERT INTO CCBUS (ccbus_cc_id, ccbus_bus_id, ccbus_FechaIng) VALUES (@p0, @p1, @p2)", NuevoCentro("Cliente " & placa), bus, Date.Today.AddDays(-5))
        Ejecutar(Sub() Principal.Button1.PerformClick())
        Dim f As FrmControlKM = Abierto(Of FrmControlKM)()
        Ejecutar(Sub()
                     Disparar(f.CboSede, "OnDropDown", EventArgs.Empty)
                     f.CboSede.SelectedIndex = f.CboSede.Items.IndexOf("Lima")
                     f.BtnBuscar.PerformClick()
                     Disparar(f.CboPlaca, "OnDropDown", EventArgs.Empty)
                     f.CboPlaca.SelectedIndex = f.CboPlaca.Items.IndexOf(placa)
                     f.BtnBuscar.PerformClick()
                 End Sub)
        Assert.Equal({placa, placa}, Leer(Function() Columna(f.DgvKilometrajes, "Placa")))
        Cerrar(f)
    End Sub

    ''' <summary>
    ''' Row 0 is the 1000 reading. The queued No answers the first confirmation and both readings
    ''' stay. The queued Yes answers the second and only 1250 remains. Both confirmations are
    ''' counted in Mensajes, hence the count of 2.
    ''' </summary>
    <Fact>
    Public Sub DobleClicEnUnaLecturaLaEliminaTrasConfirmar()
        Dim placa As String = BusConLecturas()
        Dim f As FrmControlKM = AbrirControlKM(placa)
        Ejecutar(Sub() f.DgvKilometrajes.CurrentCell = f.DgvKilometrajes(0, 0))
        Respuestas.Enqueue(DialogResult.No)
        Ejecutar(Sub() Disparar(f.DgvKilometrajes, "OnDoubleClick", EventArgs.Empty))
        Assert.Equal(2, CInt(Escalar("SELECT COUNT(*) FROM V_ControlKM WHERE Placa=@p0", placa)))
        Respuestas.Enqueue(DialogResult.Yes)
        Ejecutar(Sub() Disparar(f.DgvKilometrajes, "OnDoubleClick", EventArgs.Empty))
        Assert.Equal(2, Mensajes.Count)
        Assert.Equal({"1250"}, Consultar("SELECT Medida FROM V_ControlKM WHERE Placa=@p0", placa).Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString()).ToArray())
        Cerrar(f)
    End Sub

    ''' <summary>
    ''' The export keeps the grid's order, oldest first: the plate goes in column E on rows 2 and 3,
    ''' and the km in column F, so F3 holds today's 1250.
    ''' </summary>
    <Fact>
    Public Sub ExportarKilometrajeLlevaLaGrillaAExcel()
        Dim placa As String = BusConLecturas()
        Dim f As FrmControlKM = AbrirControlKM(placa)
        Dim celdas = Exportar(Sub() f.BtnExport.PerformClick())
        Assert.Equal(placa, celdas("E2"))
        Assert.Equal(placa, celdas("E3"))
        Assert.Equal("1250", celdas("F3"))
        Cerrar(f)
    End Sub

    ' ---------------------------------------------------------------- daily readings (FrmRegistroKM)

    Private Shared Function AbrirRegistroKM() As FrmRegistroKM
        Ejecutar(Sub() Principal.ImportarKMsToolStripMenuItem.PerformClick())
        Return Abierto(Of FrmRegistroKM)()
    End Function

    ''' <summary>
    ''' Typing the plate in column 0 must fill column 2 with the sede (Lima, from the linked cost
    ''' centre), column 3 with the client name and column 4 with the previous reading, 1250. Typing
    ''' 1400 in column 1 saves at once, with no message. The newest CONTROLKM row must carry 1400,
    ''' today's date and the logged-in user, and the plate must appear in DgvRegistados.
    ''' </summary>
    <Fact>
    Public Sub RegistrarKmDelDiaMuestraLaSedeYElAnteriorYGuarda()
        Dim placa As String = BusConLecturas()
        Dim bus As Integer = CInt(Escalar("SELECT bus_id FROM T_Buses WHERE bus_placa=@p0", placa))
        Dim cc As Integer = NuevoCentro("Cliente " & placa)
        Ejecutar("INSERT INTO CCBUS (ccbus_cc_id, ccbus_bus_id, ccbus_FechaIng) VALUES (@p0, @p1, @p2)", cc, bus, Date.Today.AddDays(-5))
        Dim f As FrmRegistroKM = AbrirRegistroKM()
        Ejecutar(Sub() Teclear(f.DgvRegKM, 0, 0, placa))
        Assert.Equal({"Lima", "Cliente " & placa, "1250"}, Leer(Function() {CStr(f.DgvRegKM(2, 0).Value), CStr(f.DgvRegKM(3, 0).Value), CStr(f.DgvRegKM(4, 0).Value)}))
        Ejecutar(Sub() Teclear(f.DgvRegKM, 0, 1, "1400"))
        Assert.Empty(Mensajes)
        Dim fila As DataRow = Consultar("SELECT ckm_km, ckm_fecha, ckm_us_id FROM CONTROLKM WHERE ckm_bus_id=@p0 ORDER BY ckm_id DESC", bus).Rows(0)
        Assert.Equal(1400, CInt(fila(0)))
        Assert.Equal(Date.Today, CDate(fila(1)).Date)
        Assert.Equal(modgen.xus_id, CInt(fila(2)))
        Assert.Contains(placa, Leer(Function() Columna(f.DgvRegistados, "Placa2")))
        Cerrar(f)
    End Sub

    ''' <summary>
    ''' Day 1 of this month is set in the date picker before typing. The stored value must be that
    ''' day plus the current time of day. For example, if the entry starts at 10:20:05, the saved
    ''' value must lie between day 1 at 10:20:04 and day 1 at the time of the check.
    ''' </summary>
    <Fact>
    Public Sub UnaLecturaDeUnDiaDeUnDigitoGuardaLaHoraEnviada()
        Dim placa As String = Codigo("PH")
        Dim bus As Integer = NuevoBus(Codigo("FH"), placa)
        Dim dia As New Date(Date.Today.Year, Date.Today.Month, 1)
        Dim f As FrmRegistroKM = AbrirRegistroKM()
        Dim antes As Date = Now.AddSeconds(-1)
        Ejecutar(Sub()
                     f.DptFecReg.Value = dia
                     Teclear(f.DgvRegKM, 0, 0, placa)
                     Teclear(f.DgvRegKM, 0, 1, "100")
                 End Sub)
        Dim fecha As Date = CDate(Escalar("SELECT ckm_fecha FROM CONTROLKM WHERE ckm_bus_id=@p0", bus))
        Assert.InRange(fecha, dia + antes.TimeOfDay, dia + Now.TimeOfDay)
        Cerrar(f)
    End Sub

    ''' <summary>
    ''' 1250 equals the last reading, and an equal reading is refused just as a lower one is, with
    ''' the message given word for word; the count stays at two. Limpiar empties Mensajes first, so
    ''' Single counts only the message for 1400 km.
    ''' </summary>
    <Fact>
    Public Sub UnKmQueNoSuperaAlAnteriorSeRechaza()
        Dim placa As String = BusConLecturas()
        Dim f As FrmRegistroKM = AbrirRegistroKM()
        Ejecutar(Sub()
                     Teclear(f.DgvRegKM, 0, 0, placa)
                     Teclear(f.DgvRegKM, 0, 1, "1250")
                 End Sub)
        Assert.Contains("Revisar KM es menor que el anterior registrado", Mensajes)
        Assert.Equal(2, CInt(Escalar("SELECT COUNT(*) FROM V_ControlKM WHERE Placa=@p0", placa)))
        ' A reading that is not a number is not saved, and the user is told.
        Limpiar()
        Ejecutar(Sub() Teclear(f.DgvRegKM, 0, 1, "1400 km"))
        Assert.Single(Mensajes)
        Assert.Equal(2, CInt(Escalar("SELECT COUNT(*) FROM V_ControlKM WHERE Placa=@p0", placa)))
        Cerrar(f)
    End Sub

    ''' <summary>
    ''' Row 0 holds the plate whose last reading is 1250, and row 1 holds another bus whose last
    ''' reading is 5000. Typing 1400 in row 0 must be compared with row 0's bus and saved under it;
    ''' compared with 5000, it would be refused. The other bus must keep its single reading.
    ''' </summary>
    <Fact>
    Public Sub UnaLecturaSeComparaYGuardaConLaPlacaDeSuFila()
        Dim placa As String = BusConLecturas()
        Dim otra As String = Codigo("PO")
        Dim bus As Integer = CInt(Escalar("SELECT bus_id FROM T_Buses WHERE bus_placa=@p0", placa))
        Ejecutar("INSERT INTO CONTROLKM (ckm_bus_id, ckm_fecha, ckm_km, ckm_us_id) VALUES (@p0, @p1, 5000, 1)", NuevoBus(Codigo("FO"), otra), Date.Today.AddDays(-1))
        Dim f As FrmRegistroKM = AbrirRegistroKM()
        Ejecutar(Sub()
                     Teclear(f.DgvRegKM, 0, 0, placa)
                     Teclear(f.DgvRegKM, 1, 0, otra)
                     Teclear(f.DgvRegKM, 0, 1, "1400")
                 End Sub)
        Assert.Empty(Mensajes)
        Assert.Equal(1400, CInt(Escalar("SELECT MAX(ckm_km) FROM CONTROLKM WHERE ckm_bus_id=@p0", bus)))
        Assert.Equal(1, CInt(Escalar("SELECT COUNT(*) FROM V_ControlKM WHERE Placa=@p0", otra)))
        Cerrar(f)
    End Sub

    ''' <summary>
    ''' Clicking the sede cell (column 2) and then LstSede picks Lima. Clicking the client cell
    ''' (column 3) and then LstCcosto picks the cost centre. The outcome must be a CCBUS row for the
    ''' bus, holding the chosen cost centre and today's date with no time part, and both names shown
    ''' in the grid row.
    ''' </summary>
    <Fact>
    Public Sub ElegirSedeYClienteAsignaElCentroDeCostoALaUnidad()
        Dim placa As String = Codigo("PS")
        Dim bus As Integer = NuevoBus(Codigo("FS"), placa)
        Dim nombre As String = "Cliente " & placa
        Dim cc As Integer = NuevoCentro(nombre)
        Dim f As FrmRegistroKM = AbrirRegistroKM()
        Ejecutar(Sub()
                     Teclear(f.DgvRegKM, 0, 0, placa)
                     f.DgvRegKM.CurrentCell = f.DgvRegKM(2, 0)
                     Disparar(f.DgvRegKM, "OnCellContentClick", New DataGridViewCellEventArgs(2, 0))
                     f.LstSede.SelectedIndex = f.LstSede.Items.IndexOf("Lima")
                     Disparar(f.LstSede, "OnClick", EventArgs.Empty)
                     f.DgvRegKM.CurrentCell = f.DgvRegKM(3, 0)
                     Disparar(f.DgvRegKM, "OnCellContentClick", New DataGridViewCellEventArgs(3, 0))
                     f.LstCcosto.SelectedIndex = f.LstCcosto.Items.IndexOf(nombre)
                     Disparar(f.LstCcosto, "OnClick", EventArgs.Empty)
                 End Sub)
        Dim fila As DataRow = Consultar("SELECT ccbus_cc_id, ccbus_FechaIng FROM CCBUS WHERE ccbus_bus_id=@p0", bus).Rows(0)
        Assert.Equal(cc, CInt(fila(0)))
        Assert.Equal(Date.Today, CDate(fila(1)))
        Assert.Equal({"Lima", nombre}, Leer(Function() {CStr(f.DgvRegKM(2, 0).Value), CStr(f.DgvRegKM(3, 0).Value)}))
        Cerrar(f)
    End Sub

    ''' <summary>
    ''' The bus's only reading is today's 5000 by the logged-in user, so it appears in
    ''' DgvRegistados. Lowering it to 4900 through Button2 and Button4 must be saved, because
    ''' editing skips the check against the previous reading. The grid must then show the new value.
    ''' </summary>
    <Fact>
    Public Sub EditarUnaLecturaDelDiaLaActualizaSinRevisarElAnterior()
        Dim placa As String = Codigo("PD")
        Dim bus As Integer = NuevoBus(Codigo("FD"), placa)
        Ejecutar("INSERT INTO CONTROLKM (ckm_bus_id, ckm_fecha, ckm_km, ckm_us_id) VALUES (@p0, @p1, 5000, @p2)", bus, Date.Today.AddHours(7), modgen.xus_id)
        Dim f As FrmRegistroKM = AbrirRegistroKM()
        Ejecutar(Sub()
                     f.DgvRegistados.CurrentCell = f.DgvRegistados(0, FilaDe(f.DgvRegistados, "Placa2", placa))
                     f.Button2.PerformClick()
                     f.TxtKMActual.Text = "4900"
                     f.Button4.PerformClick()
                 End Sub)
        Assert.Equal(4900, CInt(Escalar("SELECT ckm_km FROM CONTROLKM WHERE ckm_bus_id=@p0", bus)))
        Assert.Equal("4900", Leer(Function() CStr(f.DgvRegistados("KMActual2", FilaDe(f.DgvRegistados, "Placa2", placa)).Value.ToString())))
        Cerrar(f)
    End Sub

    ''' <summary>
    ''' Column B's header is Placa2. The row holding the plate is taken from its cell key, so a key
    ''' of B5 gives row 5, and column C of that row must read 777.
    ''' </summary>
    <Fact>
    Public Sub ExportarLasLecturasDelDia()
        Dim placa As String = Codigo("PX")
        Dim bus As Integer = NuevoBus(Codigo("FX"), placa)
        Ejecutar("INSERT INTO CONTROLKM (ckm_bus_id, ckm_fecha, ckm_km, ckm_us_id) VALUES (@p0, @p1, 777, @p2)", bus, Date.Today.AddHours(7), modgen.xus_id)
        Dim f As FrmRegistroKM = AbrirRegistroKM()
        Dim celdas = Exportar(Sub() f.Button1.PerformClick())
        Assert.Equal("Placa2", celdas("B1"))
        Dim fila As String = celdas.First(Function(c) c.Value = placa).Key.Substring(1)
        Assert.Equal("777", celdas("C" & fila))
        Cerrar(f)
    End Sub

    ''' <summary>
    ''' The Odometro menu item opens the same FrmRegistroKM, titled Registro de Kilometraje.
    ''' </summary>
    <Fact>
    Public Sub OdometroAbreElRegistroDeKilometraje()
        Ejecutar(Sub() Principal.OdometroToolStripMenuItem.PerformClick())
        Dim f As FrmRegistroKM = Abierto(Of FrmRegistroKM)()
        Assert.Equal("Registro de Kilometraje", Leer(Function() f.Text))
        Cerrar(f)
    End Sub

    ' ---------------------------------------------------------------- mileage import (FrmRecorridokm)

    <Fact>
    Public Sub ImportarRecorridoVerificaYSubeLasFilas()
        ' Loads a two-row workbook through the file dialog, and the grid must show the Fecha text
        ' unchanged. Verificar must mark both rows OK, and uploading must give only the success
        ' message. Read back by date, the second stored row must carry the day-first date, the
        ' decimal 415.5, and the session's local and user.
        Dim placa As String = Codigo("PR")
        NuevoBus(Codigo("FR"), placa)
        Dim ruta As String = Libro("Recorrido", {"Fecha", "Placa", "Recorrido"}, {"10/12/2026", placa, "320"}, {"11/12/2026", placa, "415.5"})
        Ejecutar(Sub() Principal.RegistroRecorridoKMToolStripMenuItem.PerformClick())
        Dim f As FrmRecorridokm = Abierto(Of FrmRecorridokm)()
        ConArchivo(ruta, Sub() f.btnImportar.PerformClick())
        Assert.Equal({"10/12/2026", "11/12/2026"}, Leer(Function() Columna(f.dgvData, "Fecha")))
        Ejecutar(Sub() f.btnVErificar.PerformClick())
        Assert.Equal({"OK", "OK"}, Leer(Function() Columna(f.dgvData, "Estado")))
        Ejecutar(Sub() f.btnsubirdata.PerformClick())
        Assert.Equal({"Los datos se han subido correctamente"}, Mensajes)
        Dim filas = Consultar("SELECT rk_fecha, rk_km, rk_loc_id, rk_us_id FROM RecorridoKm WHERE rk_placa=@p0 ORDER BY rk_fecha", placa)
        Assert.Equal(2, filas.Rows.Count)
        Assert.Equal(New Date(2026, 12, 11), CDate(filas.Rows(1)(0)))
        Assert.Equal(415.5D, CDec(filas.Rows(1)(1)))
        Assert.Equal(modgen.xloc_id, CInt(filas.Rows(1)(2)))
        Assert.Equal(modgen.xus_id, CInt(filas.Rows(1)(3)))
        Cerrar(f)
    End Sub

    <Fact>
    Public Sub UnaPlacaDesconocidaImpideSubirElRecorrido()
        ' One known and one unknown plate. After Verificar, the second row reads Error placa no
        ' encontrada, and the upload must refuse the whole file with its message, so the valid row
        ' is not stored either.
        Dim placa As String = Codigo("PR")
        NuevoBus(Codigo("FR"), placa)
        Dim ruta As String = Libro("Hoja1", {"Fecha", "Placa", "Recorrido"}, {"10/12/2026", placa, "320"}, {"10/12/2026", "NO-0000", "100"})
        Ejecutar(Sub() Principal.RegistroRecorridoKMToolStripMenuItem.PerformClick())
        Dim f As FrmRecorridokm = Abierto(Of FrmRecorridokm)()
        ConArchivo(ruta, Sub() f.btnImportar.PerformClick())
        Ejecutar(Sub()
                     f.btnVErificar.PerformClick()
                     f.btnsubirdata.PerformClick()
                 End Sub)
        Assert.Equal({"OK", "Error placa no encontrada"}, Leer(Function() Columna(f.dgvData, "Estado")))
        Assert.Equal({"Los datos presentan incosistencias no se podra subir"}, Mensajes)
        Assert.Equal(0, CInt(Escalar("SELECT COUNT(*) FROM RecorridoKm WHERE rk_placa=@p0", placa)))
        Cerrar(f)
    End Sub

    ' ---------------------------------------------------------------- fuel (FrmRegCombustible)

    Private Shared Function AbrirCombustible() As FrmRegCombustible
        Ejecutar(Sub() Principal.RegistroCombustibleToolStripMenuItem.PerformClick())
        Return Abierto(Of FrmRegCombustible)()
    End Function

    <Fact>
    Public Sub RegistrarUnaCargaDeCombustibleLaListaConLosTotalesDelDia()
        ' Saves one load through the form. The provider is chosen by name, and Enter in TxtUnidad
        ' fills the plate. Factura and ObteniaPasajes are expected to be stored as ids 1 and 1.
        ' The day totals are recomputed here from Petroleo over today, counting distinct buses and
        ' summing gallons, and must match the form's boxes, with the gallons shown to two decimals
        ' through FormatNumber.
        Dim unidad As String = Codigo("FG"), placa As String = Codigo("PG")
        Dim bus As Integer = NuevoBus(unidad, placa)
        Dim prov As String = "Grifo " & unidad
        NuevoProveedor(prov, "20" & unidad)
        ' Seeing the km readings first leaves the program's number format as it was.
        Ejecutar(Sub() Principal.Button1.PerformClick())
        Cerrar(Abierto(Of FrmControlKM)())
        Dim f As FrmRegCombustible = AbrirCombustible()
        Ejecutar(Sub()
                     f.BtnNuevo.PerformClick()
                     f.CboProveedor.Text = prov
                     f.TxtUnidad.Text = unidad
                     ' Enter is sent as OnKeyPress with character 13, after which TxtPlaca must
                     ' hold the bus's plate, as checked below.
                     Disparar(f.TxtUnidad, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
                     f.TxtCantidad.Text = "12.5"
                     f.TxtPrecio.Text = "15.2"
                     f.TxtKM.Text = "1800"
                     f.BtnModifica.PerformClick()
                     f.CboTipoDoc.Text = "Factura"
                     f.TxtNumDoc.Text = "F001-77"
                     f.CboCCostos.Text = "ObteniaPasajes"
                 End Sub)
        Assert.Equal(placa, Leer(Function() f.TxtPlaca.Text))
        Ejecutar(Sub() f.BtnGuardar.PerformClick())
        Assert.Empty(Mensajes)
        Dim fila As DataRow = Consultar("SELECT * FROM Petroleo WHERE pet_bus_id=@p0", bus).Rows(0)
        Assert.Equal(12.5D, CDec(fila("pet_cantidad")))
        Assert.Equal(15.2D, CDec(fila("pet_precio")))
        Assert.Equal(1800D, CDec(fila("pet_km")))
        Assert.Equal("F001-77", fila("pet_numdoc"))
        Assert.Equal(1, CInt(fila("pet_tipodoc_id")))
        Assert.Equal(modgen.xus_id, CInt(fila("pet_us_id")))
        Assert.Equal(modgen.xloc_id, CInt(fila("pet_loc_id")))
        Assert.Equal(1, CInt(fila("pet_cc_id")))
        Assert.Contains(placa, Leer(Function() Columna(f.DgvConsumos, "Placa")))
        Dim dia = Consultar("SELECT COUNT(DISTINCT pet_bus_id), SUM(pet_cantidad) FROM Petroleo WHERE pet_fecha >= @p0 AND pet_fecha < @p1", Date.Today, Date.Today.AddDays(1)).Rows(0)
        Assert.Equal(CInt(dia(0)).ToString(), Leer(Function() f.TxtTunidades.Text))
        Assert.Equal(FormatNumber(CDec(dia(1)), 2), Leer(Function() f.TxtCantGal.Text))
        ' Saved again, the same load is not inserted twice.
        Ejecutar(Sub()
                     f.DgvConsumos.CurrentCell = f.DgvConsumos("Placa", FilaDe(f.DgvConsumos, "Placa", placa))
                     ' OnCellContentClick is raised with the current cell's own column and row,
                     ' the same arguments a click on that cell gives.
                     Disparar(f.DgvConsumos, "OnCellContentClick", New DataGridViewCellEventArgs(f.DgvConsumos.CurrentCell.ColumnIndex, f.DgvConsumos.CurrentCell.RowIndex))
                     f.BtnGuardar.PerformClick()
                 End Sub)
        Assert.Equal(1, CInt(Escalar("SELECT COUNT(*) FROM Petroleo WHERE pet_bus_id=@p0", bus)))
        Cerrar(f)
    End Sub

    <Fact>
    Public Sub ModificarUnaCargaActualizaLaMismaFila()
        ' The load at 06:30 for 30 gallons is changed to 32.75. Only one row may remain for the
        ' bus, holding 32.75, and its provider and pet_hora must be unchanged, so the update keeps
        ' the fields it did not edit.
        Dim unidad As String = Codigo("FG"), placa As String = Codigo("PG")
        Dim bus As Integer = NuevoBus(unidad, placa)
        Dim prov As Integer = NuevoProveedor("Grifo " & unidad, "20" & unidad)
        NuevaCarga(bus, prov, Date.Today.AddHours(6.5), 30D, 14D)
        Dim f As FrmRegCombustible = AbrirCombustible()
        ' Nuevo pressed first: the row chosen afterwards is still updated, not inserted again.
        Ejecutar(Sub()
                     f.BtnNuevo.PerformClick()
                     f.DgvConsumos.CurrentCell = f.DgvConsumos("Placa", FilaDe(f.DgvConsumos, "Placa", placa))
                     Disparar(f.DgvConsumos, "OnCellContentClick", New DataGridViewCellEventArgs(f.DgvConsumos.CurrentCell.ColumnIndex, f.DgvConsumos.CurrentCell.RowIndex))
                     f.BtnModifica.PerformClick()
                     f.TxtCantidad.Text = "32.75"
                     f.BtnGuardar.PerformClick()
                 End Sub)
        Assert.Empty(Mensajes)
        Assert.Equal({32.75D}, Consultar("SELECT pet_cantidad FROM Petroleo WHERE pet_bus_id=@p0", bus).Rows.Cast(Of DataRow).Select(Function(r) CDec(r(0))).ToArray())
        Assert.Equal(prov, CInt(Escalar("SELECT pet_prov_id FROM Petroleo WHERE pet_bus_id=@p0", bus)))
        Assert.Equal(Date.Today.AddHours(6.5), CDate(Escalar("SELECT pet_hora FROM Petroleo WHERE pet_bus_id=@p0", bus)))
        Cerrar(f)
    End Sub

    <Fact>
    Public Sub DobleClicEliminaLaCargaDeLaFilaActual()
        ' Adds two loads of 10 and 20 gallons; the 20 row is found by its Cantidad text with three
        ' decimals. With Yes queued, the double-click shows the confirmation text and deletes that
        ' row only, leaving the 10.
        Dim unidad As String = Codigo("FG")
        Dim bus As Integer = NuevoBus(unidad, Codigo("PG"))
        Dim prov As Integer = NuevoProveedor("Grifo " & unidad, "20" & unidad)
        NuevaCarga(bus, prov, Date.Today.AddHours(6), 10D, 14D)
        NuevaCarga(bus, prov, Date.Today.AddHours(7), 20D, 14D)
        Dim f As FrmRegCombustible = AbrirCombustible()
        Respuestas.Enqueue(DialogResult.Yes)
        Ejecutar(Sub()
                     f.DgvConsumos.CurrentCell = f.DgvConsumos("Cantidad", FilaDe(f.DgvConsumos, "Cantidad", Format(20D, "0.000")))
                     Disparar(f.DgvConsumos, "OnDoubleClick", EventArgs.Empty)
                 End Sub)
        Assert.Equal({"Está seguro de eliminar el registro?"}, Mensajes)
        Assert.Equal({10D}, Consultar("SELECT pet_cantidad FROM Petroleo WHERE pet_bus_id=@p0", bus).Rows.Cast(Of DataRow).Select(Function(r) CDec(r(0))).ToArray())
        Cerrar(f)
    End Sub

    <Fact>
    Public Sub ConsultarCargasPorPlacaDaSusTotales()
        ' Adds loads two, one and nine days ago: 10 gallons at 15, 20 at 15.5 and 99 at 15.
        ' Between three days ago and today only the first two match, giving one unit, 30.00
        ' gallons and 10 × 15 + 20 × 15.5 = 150 + 310 = 460.00. A user name that no one has
        ' empties the grid. ChkTodosReg with BtnVerReg then lists all three loads, including the
        ' one from nine days ago.
        Dim unidad As String = Codigo("FG"), placa As String = Codigo("PG")
        Dim bus As Integer = NuevoBus(unidad, placa)
        Dim prov As Integer = NuevoProveedor("Grifo " & unidad, "20" & unidad)
        NuevaCarga(bus, prov, Date.Today.AddDays(-2).AddHours(6), 10D, 15D)
        NuevaCarga(bus, prov, Date.Today.AddDays(-1).AddHours(6), 20D, 15.5D)
        NuevaCarga(bus, prov, Date.Today.AddDays(-9).AddHours(6), 99D, 15D)
        Dim f As FrmRegCombustible = AbrirCombustible()
        Ejecutar(Sub()
                     f.BtnConsultar.PerformClick()
                     f.DtpDesde.Value = Date.Today.AddDays(-3)
                     f.DtpHasta.Value = Date.Today
                     f.CboPlaca.Text = placa
                     f.BtnConsulta.PerformClick()
                 End Sub)
        Assert.Equal({placa, placa}, Leer(Function() Columna(f.DgvConsumos, "Placa")))
        Assert.Equal({"1", "30.00", "460.00"}, Leer(Function() {f.TxtTunidades.Text, f.TxtCantGal.Text, f.TxtMontoTotal.Text}))
        ' A user chosen narrows the query to that user's loads.
        Ejecutar(Sub()
                     f.CboUsuario.Text = "otro" & unidad
                     f.BtnConsulta.PerformClick()
                 End Sub)
        Assert.Empty(Leer(Function() Columna(f.DgvConsumos, "Placa")))
        Ejecutar(Sub()
                     f.ChkTodosReg.Checked = True
                     f.BtnVerReg.PerformClick()
                 End Sub)
        Assert.Equal(3, Leer(Function() Columna(f.DgvConsumos, "Placa").Where(Function(p) p = placa).Count()))
        Cerrar(f)
    End Sub

    <Fact>
    Public Sub ExportaLlevaLasCargasConsultadasAExcel()
        ' A single load from yesterday, 10 gallons at 15. The export must carry its plate in E2
        ' and the amount 150 = 10 × 15 in J2, with no third row, so only the consulted load is
        ' written.
        Dim unidad As String = Codigo("FG"), placa As String = Codigo("PG")
        Dim bus As Integer = NuevoBus(unidad, placa)
        NuevaCarga(bus, NuevoProveedor("Grifo " & unidad, "20" & unidad), Date.Today.AddDays(-1).AddHours(6), 10D, 15D)
        Dim f As FrmRegCombustible = AbrirCombustible()
        Ejecutar(Sub()
                     f.BtnConsultar.PerformClick()
                     f.DtpDesde.Value = Date.Today.AddDays(-1)
                     f.CboPlaca.Text = placa
                     f.BtnConsulta.PerformClick()
                 End Sub)
        Dim celdas = Exportar(Sub() f.BtnExporta.PerformClick())
        Assert.Equal(placa, celdas("E2"))
        Assert.Equal("150", celdas("J2"))
        Assert.False(celdas.ContainsKey("E3"))
        Cerrar(f)
    End Sub

    <Fact>
    Public Sub ImportarCargasDeUnLibroLasGuardaComoVales()
        ' The bus is stored with a hyphen after the third character, so PIQ123 becomes PIQ-123.
        ' The workbook gives the plate once without the hyphen and once with it, and both rows
        ' must match the bus. Of the two CCBUS links, the one made three days ago is the latest,
        ' and the stored pet_cc_id must be that cost centre, not centre 1. The saved row carries
        ' document type 5, the Vale number, the Km value and the Fecha with its time.
        Dim unidad As String = Codigo("FI"), placa As String = Codigo("PI")
        Dim sinGuion As String = placa.Substring(0, 3) & "-" & placa.Substring(3)
        Dim bus As Integer = NuevoBus(unidad, sinGuion)
        Dim ruc As String = "20" & unidad
        Dim prov As Integer = NuevoProveedor("Grifo " & unidad, ruc)
        Dim cc As Integer = NuevoCentro("Cliente " & unidad)
        Ejecutar("INSERT INTO CCBUS (ccbus_cc_id, ccbus_bus_id, ccbus_FechaIng) VALUES (1, @p0, @p1)", bus, Date.Today.AddDays(-30))
        Ejecutar("INSERT INTO CCBUS (ccbus_cc_id, ccbus_bus_id, ccbus_FechaIng) VALUES (@p0, @p1, @p2)", cc, bus, Date.Today.AddDays(-3))
        Dim ruta As String = Libro("Vales", {"Fecha", "Placa", "RUC", "Galones", "Precio", "Vale", "Km"},
                                   {"12/12/2026 08:30", placa, ruc, "40.5", "15.1", "V-101", "20500"},
                                   {"13/12/2026 09:15", sinGuion, ruc, "35", "15.3", "V-102", "20900"})
        Dim f As FrmRegCombustible = AbrirCombustible()
        ' Button1 shows PnlImporta, which holds BtnCargarDatos and DgvDatExport; saving the loaded
        ' rows hides it again.
        Ejecutar(Sub() f.Button1.PerformClick())
        ConArchivo(ruta, Sub() f.BtnCargarDatos.PerformClick())
        Assert.Equal(2, Leer(Function() f.DgvDatExport.Rows.Count))
        Ejecutar(Sub() f.BtnGuardarDatos.PerformClick())
        Assert.Equal({"Todos Los Datos Cargados"}, Mensajes)
        Assert.False(Leer(Function() f.PnlImporta.Visible))
        Dim filas = Consultar("SELECT pet_hora, pet_prov_id, pet_tipodoc_id, pet_numdoc, pet_cantidad, pet_precio, pet_us_id, pet_loc_id, pet_cc_id, pet_km FROM Petroleo WHERE pet_bus_id=@p0 ORDER BY pet_hora", bus)
        Assert.Equal(2, filas.Rows.Count)
        Dim r As DataRow = filas.Rows(0)
        Assert.Equal(New Date(2026, 12, 12, 8, 30, 0), CDate(r(0)))
        Assert.Equal(prov, CInt(r(1)))
        Assert.Equal(5, CInt(r(2)))
        Assert.Equal("V-101", r(3))
        Assert.Equal(40.5D, CDec(r(4)))
        Assert.Equal(15.1D, CDec(r(5)))
        Assert.Equal(modgen.xus_id, CInt(r(6)))
        Assert.Equal(modgen.xloc_id, CInt(r(7)))
        Assert.Equal(cc, CInt(r(8)))
        Assert.Equal(20500D, CDec(r(9)))
        Cerrar(f)
    End Sub

    <Fact>
    Public Sub LaImportacionRechazaFilasIncompletasYDatosNoRegistrados()
        ' A hyphen is inserted into the plate at index 3 so it matches the workbook form. The
        ' first file lacks Galones and must be refused with its row number, 1, after the bar. The
        ' second file has an unknown RUC in row 1 and an unknown plate in row 2. Both lists are
        ' reported, the plate followed by ->2 for its row. In the end nothing is stored for the
        ' bus, and Button2 hides the panel.
        Dim unidad As String = Codigo("FI"), placa As String = Codigo("PI").Insert(3, "-")
        Dim bus As Integer = NuevoBus(unidad, placa)
        Dim ruc As String = "20" & unidad
        NuevoProveedor("Grifo " & unidad, ruc)
        Dim f As FrmRegCombustible = AbrirCombustible()
        Ejecutar(Sub() f.Button1.PerformClick())
        ' Cancelled, the file dialog loads nothing.
        ConArchivo(Nothing, Sub() f.BtnCargarDatos.PerformClick())
        Assert.Equal(0, Leer(Function() f.DgvDatExport.Rows.Count))
        ConArchivo(Libro("Hoja1", {"Fecha", "Placa", "RUC", "Galones", "Precio", "Vale", "Km"},
                         {"12/12/2026 08:30", placa, ruc, "", "15.1", "V-1", "1"}), Sub() f.BtnCargarDatos.PerformClick())
        Ejecutar(Sub() f.BtnGuardarDatos.PerformClick())
        Assert.Equal({"Datos incompletos en el registro: |1"}, Mensajes)
        Limpiar()
        ConArchivo(Libro("Hoja1", {"Fecha", "Placa", "RUC", "Galones", "Precio", "Vale", "Km"},
                         {"12/12/2026 08:30", placa, "10999999999", "40", "15.1", "V-1", "1"},
                         {"12/12/2026 08:30", "ZZZ-999", ruc, "40", "15.1", "V-2", "1"}), Sub() f.BtnCargarDatos.PerformClick())
        Ejecutar(Sub() f.BtnGuardarDatos.PerformClick())
        Assert.Equal({"Unidades no Registradas: |ZZZ-999->2", "Proveedores no Registrados: |10999999999"}, Mensajes)
        ' A row whose date is not a date is refused, not skipped with the row after it.
        Limpiar()
        ConArchivo(Libro("Hoja1", {"Fecha", "Placa", "RUC", "Galones", "Precio", "Vale", "Km"},
                         {"sin fecha", placa, ruc, "40", "15.1", "V-1", "1"},
                         {"12/12/2026 08:30", placa, ruc, "40", "15.1", "V-2", "1"}), Sub() f.BtnCargarDatos.PerformClick())
        Ejecutar(Sub() f.BtnGuardarDatos.PerformClick())
        Assert.Equal({"Datos incompletos en el registro: |1"}, Mensajes)
        Ejecutar(Sub() f.Button2.PerformClick())
        Assert.False(Leer(Function() f.PnlImporta.Visible))
        Assert.Equal(0, CInt(Escalar("SELECT COUNT(*) FROM Petroleo WHERE pet_bus_id=@p0", bus)))
        Cerrar(f)
    End Sub

    <Fact>
    Public Sub UnidadesConCargasAntiguasSeSenalanYSeListan()
        ' The first bus last loaded ten days ago. Opening the form must turn BtnCombustible red,
        ' with the text Combustible Incompletos. Its list must give that bus 10 days and its last
        ' load date in dd/MM/yyyy, and must leave out the bus that loaded again today. Button3
        ' hides the list again.
        Dim unidad As String = Codigo("FV"), placa As String = Codigo("PV")
        Dim bus As Integer = NuevoBus(unidad, placa)
        Dim prov As Integer = NuevoProveedor("Grifo " & unidad, "20" & unidad)
        NuevaCarga(bus, prov, Date.Today.AddDays(-10).AddHours(6), 10D, 15D)
        ' A unit that also loaded today is up to date and not listed.
        Dim placaAlDia As String = Codigo("PV")
        Dim alDia As Integer = NuevoBus(Codigo("FV"), placaAlDia)
        NuevaCarga(alDia, prov, Date.Today.AddDays(-10).AddHours(6), 10D, 15D)
        NuevaCarga(alDia, prov, Date.Today.AddHours(6), 10D, 15D)
        Dim f As FrmRegCombustible = AbrirCombustible()
        Assert.Equal("Combustible Incompletos", Leer(Function() f.BtnCombustible.Text))
        Assert.Equal(Drawing.Color.Red, Leer(Function() f.BtnCombustible.BackColor))
        Ejecutar(Sub() f.BtnCombustible.PerformClick())
        Assert.True(Leer(Function() f.GrpCombustible.Visible))
        Dim fila As Integer = Leer(Function() FilaDe(f.DgvCombustible, "Placa", placa))
        Assert.Equal("10", Leer(Function() f.DgvCombustible("Dias", fila).Value.ToString()))
        Assert.Equal(Date.Today.AddDays(-10).ToString("dd/MM/yyyy"), Leer(Function() f.DgvCombustible("Fecha", fila).Value.ToString()))
        Assert.DoesNotContain(placaAlDia, Leer(Function() Columna(f.DgvCombustible, "Placa")))
        Ejecutar(Sub() f.Button3.PerformClick())
        Assert.False(Leer(Function() f.GrpCombustible.Visible))
        Cerrar(f)
    End Sub

    ' ---------------------------------------------------------------- fuel report (FrmRptCombustible)

    <Fact>
    Public Sub ControlD2ConsultaLasCargasDeUnaUnidadYProveedor()
        ' Adds three loads yesterday: 11 gallons for the bus from provider p, 12 for the bus from
        ' p2, and 13 for the other bus from p. Filtering by unit must give that unit's two loads.
        ' Adding the provider leaves only the 11, shown with three decimals. The second menu item
        ' must open the same report form.
        Dim unidad As String = Codigo("FQ"), otra As String = Codigo("FQ")
        Dim bus As Integer = NuevoBus(unidad, Codigo("PQ"))
        Dim bus2 As Integer = NuevoBus(otra, Codigo("PQ"))
        Dim prov As String = "Grifo " & unidad
        Dim p As Integer = NuevoProveedor(prov, "20" & unidad)
        Dim p2 As Integer = NuevoProveedor("Otro " & unidad, "10" & unidad)
        NuevaCarga(bus, p, Date.Today.AddDays(-1).AddHours(6), 11D, 15D)
        NuevaCarga(bus, p2, Date.Today.AddDays(-1).AddHours(7), 12D, 15D)
        NuevaCarga(bus2, p, Date.Today.AddDays(-1).AddHours(8), 13D, 15D)
        Ejecutar(Sub() Principal.ControlD2Menu.PerformClick())
        Dim f As FrmRptCombustible = Abierto(Of FrmRptCombustible)()
        Assert.True(Leer(Function() f.CboBuscaProvedor.Items.Contains(prov) AndAlso f.CboUnidad.Items.Contains(unidad)))
        Ejecutar(Sub()
                     f.DtpDesde.Value = Date.Today.AddDays(-1)
                     f.DtpHasta.Value = Date.Today
                     f.CboUnidad.SelectedIndex = f.CboUnidad.Items.IndexOf(unidad)
                     f.BtnConsulta.PerformClick()
                 End Sub)
        Assert.Equal({unidad, unidad}, Leer(Function() Columna(f.DgvConsumos, "Unidad")))
        Ejecutar(Sub()
                     f.CboBuscaProvedor.SelectedIndex = f.CboBuscaProvedor.Items.IndexOf(prov)
                     f.BtnConsulta.PerformClick()
                 End Sub)
        Assert.Equal({"11.000"}, Leer(Function() Columna(f.DgvConsumos, "Cantidad")))
        Cerrar(f)
        Ejecutar(Sub() Principal.AbastecimientoDeCombustibleToolStripMenuItem.PerformClick())
        Cerrar(Abierto(Of FrmRptCombustible)())
    End Sub

    ' ---------------------------------------------------------------- maintenance cost (FrmGatosBusesReporte)

    Private Shared ReadOnly año As Integer = Date.Today.Year

    ''' <summary>A bus with three consumptions this year: March Mecanica 100.50, March Pintura 40, June Mecanica 200.</summary>
    Private Shared Function BusConGastos() As String
        ' Each consumption is an OTArticulos row in area 3 or 4, plus an Inventario row that
        ' points to it through inv_doc_id and to the bus through inv_cc_id. Its quantity is 1 and
        ' its price is the amount, so each row costs exactly its amount. Each id is the maximum
        ' plus one, read just before its insert.
        Dim unidad As String = Codigo("FW")
        Dim bus As Integer = NuevoBus(unidad, Codigo("PW"))
        Dim gastos = {(New Date(año, 3, 10), 3, 100.5D), (New Date(año, 3, 20), 4, 40D), (New Date(año, 6, 5), 3, 200D)}
        For Each g In gastos
            Dim id As Integer = CInt(Escalar("SELECT ISNULL(MAX(otart_id),0)+1 FROM OTArticulos"))
            Ejecutar("INSERT INTO OTArticulos (otart_id, otart_fecha, otart_ot_id, otart_almO_id, otart_almD_id, otart_area_id) VALUES (@p0, @p1, 0, 8, 8, @p2)", id, g.Item1, g.Item2)
            Dim inv As Integer = CInt(Escalar("SELECT ISNULL(MAX(inv_id),0)+1 FROM Inventario"))
            Ejecutar("INSERT INTO Inventario (inv_id, inv_alm_id, inv_doc_id, inv_fecha, inv_tipoInv_id, inv_art_id, inv_cantidad, inv_precio, inv_tipodoc_id, inv_cc_id) VALUES (@p0, 8, @p1, @p2, 2, 1, 1, @p3, 4, @p4)",
                     inv, id, g.Item1, g.Item3, bus)
        Next
        Return unidad
    End Function

    Private Shared Function AbrirGastos() As FrmGatosBusesReporte
        Ejecutar(Sub() Principal.CostoMantenimientoXUnidadToolStripMenuItem.PerformClick())
        Return Abierto(Of FrmGatosBusesReporte)()
    End Function

    <Fact>
    Public Sub CostoPorUnidadFiltraPorUnidadYFechas()
        Dim unidad As String = BusConGastos()
        Dim f As FrmGatosBusesReporte = AbrirGastos()
        ' The opening total must equal the sum over v_BusGastosUnion, formatted with two decimals.
        ' Choosing the unit must show its three rows and 100.50 + 40 + 200 = 340.50. Moving the
        ' start past the first March item and the end to late June leaves Pintura 40 and Mecanica
        ' 200, in that order, for 240.00.
        Assert.Equal(Format(CDec(Escalar("SELECT SUM([Monto Soles]) FROM v_BusGastosUnion")), "0.00"), Leer(Function() f.LabelMonto.Text))
        Ejecutar(Sub() f.cboUnidad.SelectedIndex = f.cboUnidad.Items.IndexOf(unidad))
        Assert.Equal(3, Leer(Function() f.DataGridView1.Rows.Count))
        Assert.Equal("340.50", Leer(Function() f.LabelMonto.Text))
        Ejecutar(Sub()
                     f.DtFechaInicio.Value = New Date(año, 3, 15)
                     f.DTFechaFin.Value = New Date(año, 6, 30)
                 End Sub)
        Assert.Equal({"Pintura", "Mecanica"}, Leer(Function() Columna(f.DataGridView1, "Area")))
        Assert.Equal("240.00", Leer(Function() f.LabelMonto.Text))
        Cerrar(f)
    End Sub

    <Fact>
    Public Sub GraficoPorMesSumaLosGastosDeCadaMes()
        Dim unidad As String = BusConGastos()
        Dim f As FrmGatosBusesReporte = AbrirGastos()
        ' With the unit and this year chosen, btnReporte must fill twelve monthly points. March
        ' holds 100.5 + 40 = 140.5 at index 2, June holds 200 at index 5, and the twelve add up to
        ' 340.5. Only Chart1 is shown.
        Ejecutar(Sub()
                     f.cboUnidadGrafico.SelectedIndex = f.cboUnidadGrafico.Items.IndexOf(unidad)
                     f.cboAño.SelectedIndex = f.cboAño.Items.IndexOf(año.ToString())
                     f.btnReporte.PerformClick()
                 End Sub)
        Dim puntos = Leer(Function() f.Chart1.Series("Mes del año").Points.Select(Function(p) (p.AxisLabel, p.YValues(0))).ToList())
        Assert.Equal(12, puntos.Count)
        Assert.Equal(("Marzo", 140.5), puntos(2))
        Assert.Equal(("Junio", 200.0), puntos(5))
        Assert.Equal(340.5, puntos.Sum(Function(p) p.Item2))
        Assert.True(Leer(Function() f.Chart1.Visible AndAlso Not f.Chart2.Visible))
        Cerrar(f)
    End Sub

    <Fact>
    Public Sub GraficoPorAreaSumaLosGastosDeCadaArea()
        Dim unidad As String = BusConGastos()
        Dim f As FrmGatosBusesReporte = AbrirGastos()
        ' The area chart has one point per area, named in alphabetical order, with zero for areas
        ' with no spending: Mecanica 100.5 + 200 = 300.5 and Pintura 40. Only Chart2 is shown.
        Ejecutar(Sub()
                     f.cboUnidadGrafico.SelectedIndex = f.cboUnidadGrafico.Items.IndexOf(unidad)
                     f.cboAño.SelectedIndex = f.cboAño.Items.IndexOf(año.ToString())
                     f.btnGenerarArea.PerformClick()
                 End Sub)
        Dim puntos = Leer(Function() f.Chart2.Series("Areas Taller").Points.Select(Function(p) (p.AxisLabel, p.YValues(0))).ToList())
        Assert.Equal({("Carroceria", 0.0), ("Electrica", 0.0), ("Mecanica", 300.5), ("Pintura", 40.0)}, puntos)
        Assert.True(Leer(Function() f.Chart2.Visible AndAlso Not f.Chart1.Visible))
        Cerrar(f)
    End Sub

    <Fact>
    Public Sub ExportarElCostoPoneElTotalBajoLaColumnaMonto()
        Dim unidad As String = BusConGastos()
        Dim f As FrmGatosBusesReporte = AbrirGastos()
        ' With the unit selected, the export puts Monto in F1 and the unit in B4, then the label
        ' Total : S/ and 340.50 below the amounts, in E8 and F8.
        Ejecutar(Sub() f.cboUnidad.SelectedIndex = f.cboUnidad.Items.IndexOf(unidad))
        Dim celdas = Exportar(Sub() f.btnExportar.PerformClick())
        Assert.Equal("Monto", celdas("F1"))
        Assert.Equal(unidad, celdas("B4"))
        Assert.Equal("Total : S/", celdas("E8"))
        Assert.Equal("340.50", celdas("F8"))
        Cerrar(f)
    End Sub

    ' ---------------------------------------------------------------- D2 allotments

    ''' <summary>A route with an active and an inactive allotment; returns (route, bus, active d2_id).</summary>
    Private Shared Function TramoConAsignaciones() As (String, String, Integer)
        ' Adds an active allotment of 10 and an inactive one of 7 for the same bus and route. The
        ' active id is read as MAX(d2_id) right after its insert and before the inactive row is
        ' added, so the table itself assigns d2_id. The tuple returns the route name, the unit
        ' code and that id.
        Dim tramo As String = Codigo("Tramo ")
        Dim unidad As String = Codigo("FZ")
        Dim bus As Integer = NuevoBus(unidad, Codigo("PZ"))
        Dim tram As Integer = CInt(Escalar("SELECT ISNULL(MAX(tram_id),0)+1 FROM TRAMOS"))
        Ejecutar("INSERT INTO TRAMOS (tram_id, tram_nombre) VALUES (@p0, @p1)", tram, tramo)
        Ejecutar("INSERT INTO D2TramoBus (d2_bus_id, d2_tram_id, d2_cantidad, d2_estado) VALUES (@p0, @p1, 10, 'Activo')", bus, tram)
        Dim id As Integer = CInt(Escalar("SELECT MAX(d2_id) FROM D2TramoBus"))
        Ejecutar("INSERT INTO D2TramoBus (d2_bus_id, d2_tram_id, d2_cantidad, d2_estado) VALUES (@p0, @p1, 7, 'Inactivo')", bus, tram)
        Return (tramo, unidad, id)
    End Function

    <Fact>
    Public Sub AsignacionesD2PorTramo()
        ' On opening, the grid lists every D2TramoBus row. Choosing the route in cboDatos must
        ' show only its active allotment, while btnConsultar shows both, the active one first.
        Dim t = TramoConAsignaciones()
        Ejecutar(Sub() Principal.RegistrarConsumoD2XUnidadToolStripMenuItem.PerformClick())
        Dim f As frmControlD2xUnidad = Abierto(Of frmControlD2xUnidad)()
        Assert.Equal(CInt(Escalar("SELECT COUNT(*) FROM D2TramoBus")), Leer(Function() f.DataGridView1.Rows.Count))
        Ejecutar(Sub()
                     Disparar(f.cboDatos, "OnDropDown", EventArgs.Empty)
                     f.cboDatos.SelectedIndex = f.cboDatos.Items.IndexOf(t.Item1)
                 End Sub)
        Assert.Equal({"Activo"}, Leer(Function() Columna(f.DataGridView1, "Estado")))
        Ejecutar(Sub() f.btnConsultar.PerformClick())
        Assert.Equal({"Activo", "Inactivo"}, Leer(Function() Columna(f.DataGridView1, "Estado")))
        Cerrar(f)
    End Sub

    <Fact>
    Public Sub LaListaDeTramosAbreConSusNombres()
        Dim t = TramoConAsignaciones()
        Ejecutar(Sub() Principal.RegistrarConsumoD2XUnidadToolStripMenuItem.PerformClick())
        Dim f As frmControlD2xUnidad = Abierto(Of frmControlD2xUnidad)()
        Assert.Contains(t.Item1, Leer(Function() f.cboDatos.Items.Cast(Of String).ToList()))
        Cerrar(f)
    End Sub

    <Fact>
    Public Sub AgregarYEditarUnaAsignacionD2()
        ' Agregar opens FrmNuevocontrold2unidad empty, with id 0, even though an existing row is
        ' selected, and its state box must lie inside the form. Saving with id 0 inserts, and the
        ' id stays 0, so a second save inserts again; that record, saved without touching the
        ' state box, must still be Activo. btnEditar on the active row then uses the same open
        ' form and changes only that row to 11, leaving four rows for the route: 7, 9, 11 and
        ' 12.5.
        Dim t = TramoConAsignaciones()
        Ejecutar(Sub() Principal.RegistrarConsumoD2XUnidadToolStripMenuItem.PerformClick())
        Dim f As frmControlD2xUnidad = Abierto(Of frmControlD2xUnidad)()
        Dim fila As Integer = Leer(Function() FilaDe(f.DataGridView1, "d2_id", t.Item3.ToString()))
        Ejecutar(Sub()
                     f.DataGridView1.CurrentCell = f.DataGridView1(1, fila)
                     f.btnAgregar.PerformClick()
                 End Sub)
        Dim n As FrmNuevocontrold2unidad = Abierto(Of FrmNuevocontrold2unidad)()
        Assert.Equal({"0", "", ""}, Leer(Function() {n.txtID.Text, n.cboTramo.Text, n.txtCantidad.Text}))
        Assert.True(Leer(Function() n.ClientRectangle.Contains(n.cboEstado.Bounds)))
        Ejecutar(Sub()
                     n.cboTramo.Text = t.Item1
                     n.cboBus.Text = t.Item2
                     n.txtCantidad.Text = "12.5"
                     n.cboEstado.Text = "Activo"
                     n.btnGrabar.PerformClick()
                 End Sub)
        Assert.Equal({7D, 10D, 12.5D}, Consultar("SELECT Cantidad FROM v_d2tramobus WHERE Tramo=@p0 ORDER BY Cantidad", t.Item1).Rows.Cast(Of DataRow).Select(Function(r) CDec(r(0))).ToArray())
        Assert.Equal("0", Leer(Function() n.txtID.Text))
        ' A second record saved without touching the state.
        Ejecutar(Sub()
                     n.cboTramo.Text = t.Item1
                     n.cboBus.Text = t.Item2
                     n.txtCantidad.Text = "9"
                     n.btnGrabar.PerformClick()
                 End Sub)
        Assert.Equal("Activo", Escalar("SELECT Estado FROM v_d2tramobus WHERE Tramo=@p0 AND Cantidad=9", t.Item1))
        fila = Leer(Function() FilaDe(f.DataGridView1, "d2_id", t.Item3.ToString()))
        Ejecutar(Sub()
                     f.DataGridView1.CurrentCell = f.DataGridView1(1, fila)
                     f.btnEditar.PerformClick()
                     n.txtCantidad.Text = "11"
                     n.btnGrabar.PerformClick()
                 End Sub)
        Assert.Equal(11D, CDec(Escalar("SELECT d2_cantidad FROM D2TramoBus WHERE d2_id=@p0", t.Item3)))
        Assert.Equal(4, CInt(Escalar("SELECT COUNT(*) FROM v_d2tramobus WHERE Tramo=@p0", t.Item1)))
        Cerrar(n)
        Cerrar(f)
    End Sub

    <Fact>
    Public Sub ProyeccionD2ComparaLoAsignadoConLoCargado()
        Dim t = TramoConAsignaciones()
        Dim bus As Integer = CInt(Escalar("SELECT bus_id FROM T_Buses WHERE bus_nro=@p0", t.Item2))
        ' A load of 25 gallons today for the route's bus.
        NuevaCarga(bus, NuevoProveedor("Grifo " & t.Item2, "20" & t.Item2), Date.Today.AddHours(5), 25D, 15D)
        Ejecutar(Sub() Principal.ProyeccionConsumoD2ToolStripMenuItem.PerformClick())
        Dim f As FrmReporteD2 = Abierto(Of FrmReporteD2)()
        Ejecutar(Sub()
                     f.DtInicio.Value = Date.Today.AddDays(-2)
                     f.DtFin.Value = Date.Today
                     f.TxtUnidad.Text = t.Item2
                     f.BtnConsultar.PerformClick()
                 End Sub)
        ' Column 0 holds the unit code, so it is replaced by 0 in the array and checked on its
        ' own. The other columns must read 10 for the active allotment (the inactive 7 is left
        ' out), then 30, then the 25 loaded, then 5 = 30 − 25.
        Dim fila = Leer(Function() Enumerable.Range(0, 5).Select(Function(c) CDec(If(c = 0, 0, f.DgvProyeccion(c, 0).Value))).ToArray())
        Assert.Equal({0D, 10D, 30D, 25D, 5D}, fila)
        Assert.Equal(t.Item2, Leer(Function() CStr(f.DgvProyeccion(0, 0).Value)))
        Cerrar(f)
    End Sub
End Class
