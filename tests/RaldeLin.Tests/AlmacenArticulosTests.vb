Imports System.IO
Imports System.IO.Compression
Imports System.Reflection
Imports RaldeLin

Namespace AreaAlmacen
''' <summary>Article catalogue, its side catalogues, kits, tools and the administration utilities.</summary>
<Collection("Programa")>
Public Class AlmacenArticulosTests

    ''' <summary>
    ''' xUnit builds a new instance of the class for every Fact, so CerrarTodo runs before each
    ''' test. Each test then logs in on its own, mostly with IngresarAdmin.
    ''' </summary>
    Public Sub New()
        CerrarTodo()
    End Sub

    ''' <summary>
    ''' The article form is reached only through the main menu. Abrir clicks the item and waits
    ''' until a visible FrmRegistraArticulos exists, and Leer then returns that instance for the
    ''' test to drive.
    ''' </summary>
    Private Function Articulos() As FrmRegistraArticulos
        Abrir(Sub() Principal.ArticulosToolStripMenuItem.PerformClick(), Function() Visible(Of FrmRegistraArticulos)() IsNot Nothing)
        Return Leer(Function() Visible(Of FrmRegistraArticulos)())
    End Function

    ''' <summary>A control of a form reached by name (the designer's fields are Friend).</summary>
    Private Shared Function Control(Of T)(f As Form, nombre As String) As T
        ' VB turns designer WithEvents fields into properties, which is why this looks up a
        ' property rather than a field. IgnoreCase lets "BtnNuevo" match a control declared as
        ' "btnNuevo". An unknown name gives Nothing from GetProperty, so GetValue throws and the
        ' test fails at that point.
        Return CType(f.GetType().GetProperty(nombre, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase).GetValue(f), T)
    End Function

    Private Shared Sub DesplegarCombo(c As ComboBox)
        ' OnDropDown is protected, so reflection is the only way to raise the DropDown event
        ' without a real mouse click. Any handler that fills the list on drop-down then runs
        ' before the caller searches the items with FindStringExact.
        GetType(ComboBox).GetMethod("OnDropDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>The text of every cell of the first sheet of the newest workbook written since the given time.</summary>
    Private Shared Function Libro(desde As Date) As String
        ' The folder comes from the RALDELIN_EXCEL environment variable. If it is not set,
        ' DirectoryInfo gets Nothing and the test stops here.
        Dim carpeta As String = Environment.GetEnvironmentVariable("RALDELIN_EXCEL")
        ' The one-second allowance keeps a workbook whose timestamp rounds just below desde. The
        ' newest matching file is the one read. When no workbook qualifies, Last throws, which
        ' fails the calling test.
        Dim archivo = New DirectoryInfo(carpeta).GetFiles("*.xlsx").Where(Function(x) x.LastWriteTime >= desde.AddSeconds(-1)).OrderBy(Function(x) x.LastWriteTime).Last()
        ' An .xlsx file is a zip of XML parts. Every entry under xl/ is appended as raw XML, so
        ' the text of a cell, whether held in shared strings or inline, appears somewhere in the
        ' result. Callers check it with Contains instead of parsing cells. Text that XML escapes
        ' would not match literally.
        Using zip As New ZipArchive(File.OpenRead(archivo.FullName))
            Dim texto As New Text.StringBuilder
            For Each e In zip.Entries.Where(Function(x) x.FullName.StartsWith("xl/"))
                Using r As New StreamReader(e.Open())
                    texto.Append(r.ReadToEnd())
                End Using
            Next
            Return texto.ToString()
        End Using
    End Function

    <Fact>
    Public Sub UnArticuloSeCreaEnCadaAlmacenSeBuscaYSeModifica()
        IngresarAdmin()
        Dim f = Articulos()
        ' Substring(10) drops the first ten characters of the space-free name, so the name must
        ' have at least ten of them. The K prefix and the remaining characters make a code unique
        ' to this run.
        Dim nom As String = Nombre("ALM CORREA")
        Dim cod As String = "K" & nom.Replace(" ", "").Substring(10)
        ' Nuevo is clicked before the fields are filled and Guardar last, because the save reads
        ' whatever the boxes hold at that moment.
        Ejecutar(Sub()
                     f.btnnuevo.PerformClick()
                     f.txtcodigo.Text = cod
                     f.txtnombre.Text = nom
                     f.cbofamilia.Text = "Repuestos"
                     f.cbounidadmed.Text = "UND"
                     f.cboSistema.Text = "Sist. de Frenos"
                     f.cboestado.Text = "Activo"
                     f.txtstockmin.Text = "2"
                     f.btnguardar.PerformClick()
                 End Sub)
        ' The join with Marcas makes the query return no row unless the saved article got a brand.
        ' The form never sets one, so the brand must come from a default, checked below as
        ' Generico.
        Dim art = Consultar("SELECT art_id, art_codigo, art_fam_id, art_um_id, art_sist_id, art_clas_id, art_stockmin, art_estado, m.mar_nombre FROM Articulos a INNER JOIN Marcas m ON m.mar_id=a.art_mar_id WHERE art_nombre=@p0", nom)
        Assert.Equal(1, art.Rows.Count)
        Dim id As Integer = CInt(art.Rows(0)("art_id"))
        Assert.Equal(cod, art.Rows(0)("art_codigo"))
        ' The ids expected here match the texts typed above: family Repuestos is 1, unit UND is 1,
        ' and Sist. de Frenos is 3. The class, which the test never chose, must come out as 1.
        Assert.Equal(1, CInt(art.Rows(0)("art_fam_id")))
        Assert.Equal(1, CInt(art.Rows(0)("art_um_id")))
        Assert.Equal(3, CInt(art.Rows(0)("art_sist_id")))
        Assert.Equal(1, CInt(art.Rows(0)("art_clas_id")))
        Assert.Equal(2D, CDec(art.Rows(0)("art_stockmin")))
        Assert.Equal("Generico", art.Rows(0)("mar_nombre"))
        ' Saving a new article must create one ArticuloAlmacen row with zero stock for every
        ' active local whose area is Almacen. The two counts are compared rather than a fixed
        ' number.
        Assert.Equal(CInt(Escalar("SELECT COUNT(*) FROM Locales WHERE loc_TipoArea='Almacen' AND loc_estado='Activo'")),
                     CInt(Escalar("SELECT COUNT(*) FROM ArticuloAlmacen WHERE ArtAlm_Art_id=@p0 AND ArtAlm_stock=0", id)))
        ' After the save, the new article must be the first row of the form's grid.
        Assert.Equal(CStr(id), Leer(Function() CStr(f.DataGridView1.Item("art_id", 0).Value)))

        ' Found by code, then modified.
        Ejecutar(Sub()
                     ' The name filter is emptied so that only the code typed next narrows the
                     ' search. Pressing Enter in txtcod runs it, and a unique code must leave
                     ' exactly one row.
                     f.txtdato.Text = ""
                     f.txtcod.Text = cod
                     Tecla(f.txtcod, Keys.Enter)
                     Assert.Equal(1, f.DataGridView1.RowCount)
                     ' Selecting the row must load the article into the edit boxes, which the name
                     ' check confirms before Modificar and Guardar update the same art_id.
                     Elegir(f.DataGridView1, "art_id", id)
                     Assert.Equal(nom, f.txtnombre.Text)
                     f.btnmodificar.PerformClick()
                     f.txtnombre.Text = nom & " X"
                     f.txtstockmin.Text = "5"
                     f.btnguardar.PerformClick()
                 End Sub)
        Dim m = Consultar("SELECT art_nombre, art_stockmin FROM Articulos WHERE art_id=@p0", id).Rows(0)
        Assert.Equal(nom & " X", m("art_nombre"))
        Assert.Equal(5D, CDec(m("art_stockmin")))
        Cerrar(Of FrmRegistraArticulos)()
    End Sub

    <Fact>
    Public Sub UnArticuloNuevoTomaSuFamiliaAunqueAntesSeVieraUnServicio()
        IngresarAdmin()
        ' MAX(fam_id) + 1 gives a family id no existing row uses. The family is named SERVICIO and
        ' carries a fam_tiposerv value, and it is created directly in the database.
        Dim fam As Integer = CInt(Escalar("SELECT MAX(fam_id) + 1 FROM FamiliaArt"))
        Programa.Ejecutar("INSERT INTO FamiliaArt (fam_id, fam_nombre, fam_clas_id, fam_destino, fam_tiposerv, fam_monto, fam_porcentaje) VALUES (@p0, 'SERVICIO', 1, 'RD', @p1, 0, 0)", fam, Nombre("MANO OBRA"))
        Dim servicio As String = Nombre("ALM SERVICIO")
        Dim s As Integer = Articulo(servicio, 10D, fam)
        Dim nom As String = Nombre("ALM PERNO")
        Dim f = Articulos()
        Ejecutar(Sub()
                     f.txtdato.Text = servicio
                     ' Viewing the service article first leaves SERVICIO in cbofamilia. The new
                     ' article saved next, typed as Repuestos, must still get family 1 and not
                     ' keep the family of the row seen before.
                     Elegir(f.DataGridView1, "art_id", s)
                     Assert.Equal("SERVICIO", f.cbofamilia.Text)
                     f.btnnuevo.PerformClick()
                     f.txtcodigo.Text = "K" & nom.Replace(" ", "").Substring(10)
                     f.txtnombre.Text = nom
                     f.cbofamilia.Text = "Repuestos"
                     f.cbounidadmed.Text = "UND"
                     f.btnguardar.PerformClick()
                 End Sub)
        Assert.Equal(1, CInt(Escalar("SELECT art_fam_id FROM Articulos WHERE art_nombre=@p0", nom)))
        Cerrar(Of FrmRegistraArticulos)()
        ' Other tests add a 'Servicio' family only where none exists, so this one goes again.
        Programa.Ejecutar("DELETE FROM Articulos WHERE art_id=@p0", s)
        Programa.Ejecutar("DELETE FROM FamiliaArt WHERE fam_id=@p0", fam)
    End Sub

    <Fact>
    Public Sub LasVersionesYElSaldoInicialDeUnArticulo()
        IngresarAdmin()
        Dim nom As String = Nombre("ALM DISCO")
        Dim a As Integer = Articulo(nom)
        Dim f = Articulos()
        ' Respuestas gets a single Yes, consumed by the one confirmation the steps below are
        ' expected to ask.
        Limpiar()
        Respuestas.Enqueue(DialogResult.Yes)
        Ejecutar(Sub()
                     f.txtdato.Text = nom
                     Elegir(f.DataGridView1, "art_id", a)
                     f.btnmodificar.PerformClick()
                     f.btnverVersion.PerformClick()
                     ' Before any version is added, the grid already lists one row, which the
                     ' query below shows to be the article's own name.
                     Assert.Equal(1, f.DgvversionArticulo.RowCount)
                     f.btnnuevaversion.PerformClick()
                     f.txtnombreversion.Text = nom & " BOSCH"
                     f.txtcantidad.Text = "2"
                     f.cbomarca.Text = "Generico"
                     f.btnAgregarversion.PerformClick()
                 End Sub)
        ' Ordering by vers_id puts the original version first and the one just added second.
        Dim v = Consultar("SELECT NombreVersion, Cantidad, Marca FROM V_VersionArticulo WHERE art_id=@p0 ORDER BY vers_id", a)
        Assert.Equal(2, v.Rows.Count)
        Assert.Equal(nom, v.Rows(0)("NombreVersion"))
        Assert.Equal(nom & " BOSCH", v.Rows(1)("NombreVersion"))
        Assert.Equal(2D, CDec(v.Rows(1)("Cantidad")))
        Assert.Equal("Generico", v.Rows(1)("Marca"))
        Assert.Equal(2, Leer(Function() f.DgvversionArticulo.RowCount))

        ' Opening stock goes only to a warehouse without a balance, and needs quantity and price.
        Ejecutar(Sub()
                     f.btnVerExistencias.PerformClick()
                     ' Warehouse 30 starts with no balance. The first Agregarinv has a quantity
                     ' but no price, so it must show the zero-value message. The second, with
                     ' price 7.5, stores 6 units at 7.5.
                     Elegir(f.dgvSaldosArticulo, "alm_id", 30)
                     f.txtcantstock.Text = "6"
                     f.btnAgregarinv.PerformClick()
                     f.txtprecioUnit.Text = "7.5"
                     f.btnAgregarinv.PerformClick()
                 End Sub)
        Assert.Contains("No puede estan en cero la cantidad o el precio,corregir", Mensajes)
        Assert.Equal(6D, Stock(a, 30))
        Assert.Equal(7.5D, CDec(Escalar("SELECT sald_precio FROM SaldoArticulo WHERE sald_art_id=@p0 AND sald_alm_id=30", a)))
        Ejecutar(Sub()
                     Elegir(f.dgvSaldosArticulo, "alm_id", 30)
                     ' Once the balance exists, the row's Status reads ConSaldo. A further add of
                     ' 9 at price 1 must be refused, leaving the stock at 6.
                     Assert.Equal("ConSaldo", CStr(f.dgvSaldosArticulo.CurrentRow.Cells("Status").Value))
                     f.txtcantstock.Text = "9"
                     f.txtprecioUnit.Text = "1"
                     f.btnAgregarinv.PerformClick()
                 End Sub)
        Assert.Equal(6D, Stock(a, 30))
        Cerrar(Of FrmRegistraArticulos)()
    End Sub

    <Fact>
    Public Sub LosCatalogosDelArticuloSeAmplianDesdeSusBotones()
        IngresarAdmin()
        Dim f = Articulos()
        Ejecutar(Sub() f.btnnuevo.PerformClick())
        ' Buttons and combos are wrapped in Func so each control is read from the form when the
        ' case runs, not when the list is built.
        Dim casos As New List(Of (boton As Func(Of Button), dialogo As String, combo As Func(Of ComboBox), tabla As String, campo As String))
        casos.Add((Function() f.btncolor, "FrmClaseArticulos", Function() f.cboclase, "ClasesArt", "clas_nombre"))
        casos.Add((Function() f.btnunidadmed, "FrmUnidadMedida", Function() f.cbounidadmed, "UnidadMedida", "um_nombre"))
        casos.Add((Function() f.btnpresentacion, "frmPresentacion", Function() f.cbopresentacion, "Presentacion", "pres_nombre"))
        For Each c In casos
            ' The first four letters of the table tag each name: CLAS, UNID and PRES.
            Dim nom As String = Nombre("ALM " & c.tabla.Substring(0, 4).ToUpper())
            ' Each dialog is found by its type name among the open forms and counts only while
            ' visible. The same lambda serves both to wait for it to open and to wait for it to
            ' close.
            Dim dialogo As Func(Of Form) = Function() Abiertos().FirstOrDefault(Function(x) x.GetType().Name = c.dialogo AndAlso x.Visible)
            Abrir(Sub() c.boton().PerformClick(), Function() dialogo() IsNot Nothing)
            Ejecutar(Sub()
                         Dim d As Form = dialogo()
                         Control(Of Button)(d, "BtnNuevo").PerformClick()
                         Control(Of TextBox)(d, "TxtNombre").Text = nom
                         Control(Of Button)(d, "BtnGuardar").PerformClick()
                         d.Close()
                     End Sub)
            ' The database and the combo are checked only after the dialog has closed, because
            ' closing it is what should bring the new entry back into the article form.
            Esperar(Function() dialogo() Is Nothing)
            Assert.Equal(1, CInt(Escalar("SELECT COUNT(*) FROM " & c.tabla & " WHERE " & c.campo & "=@p0", nom)))
            ' The combo must list the new name without the article form being reopened. The table
            ' name is the assertion message, so a failure shows which catalogue broke.
            Assert.True(Leer(Function() c.combo().Items.Contains(nom)), c.tabla)
        Next
        Cerrar(Of FrmRegistraArticulos)()

        ' Brands also from Ingresos > Marcas.
        Dim marca As String = Nombre("ALM MARCA")
        Ejecutar(Sub()
                     Principal.MarcasToolStripMenuItem.PerformClick()
                     ' My.MyProject.Forms returns the default instance of FrmMarca, and that
                     ' instance is the one driven after the menu click.
                     Dim m = RaldeLin.My.MyProject.Forms.FrmMarca
                     m.BtnNuevo.PerformClick()
                     m.TxtNombre.Text = marca
                     m.BtnGuardar.PerformClick()
                     m.Close()
                 End Sub)
        Assert.Equal(1, CInt(Escalar("SELECT COUNT(*) FROM Marcas WHERE mar_nombre=@p0", marca)))
    End Sub

    <Fact>
    Public Sub UnaFamiliaSeCreaYSeModificaDesdeElMenu()
        IngresarAdmin()
        Abrir(Sub() Principal.FamiliaDeArticuloToolStripMenuItem.PerformClick(), Function() Visible(Of FrmFamArt)() IsNot Nothing)
        Dim nom As String = Nombre("ALM FAM")
        ' The id is read before the save, so the new family must take exactly MAX(fam_id) + 1.
        Dim siguiente As Integer = CInt(Escalar("SELECT MAX(fam_id) + 1 FROM FamiliaArt"))
        Ejecutar(Sub()
                     Dim f = Visible(Of FrmFamArt)()
                     ' The list is filtered to "Rep" first. Nuevo must still leave the name box
                     ' empty rather than filled from the filtered rows.
                     f.txtdato.Text = "Rep"
                     f.BtnNuevo.PerformClick()
                     Assert.Equal("", f.TxtNomFamilia.Text)
                     f.TxtNomFamilia.Text = nom
                     f.CboClasArticulo.Text = "Herramienta"
                     f.rbdRR.Checked = True
                     f.BtnGuardar.PerformClick()
                 End Sub)
        Dim fam = Consultar("SELECT fam_id, fam_clas_id, fam_destino FROM FamiliaArt WHERE fam_nombre=@p0", nom)
        Assert.Equal(1, fam.Rows.Count)
        Assert.Equal(siguiente, CInt(fam.Rows(0)("fam_id")))
        ' Class Herramienta is stored as 2. The rbdRR button gives destination RR, and Trim allows
        ' for padding in the stored value.
        Assert.Equal(2, CInt(fam.Rows(0)("fam_clas_id")))
        Assert.Equal("RR", CStr(fam.Rows(0)("fam_destino")).Trim())
        Ejecutar(Sub()
                     Dim f = Visible(Of FrmFamArt)()
                     ' Filtering by the new name must leave one row. Modifica then edits that
                     ' family, so the second query can find it by the id saved earlier.
                     f.txtdato.Text = nom
                     Assert.Equal(1, f.DataGridView1.RowCount)
                     f.BtnModifica.PerformClick()
                     f.TxtNomFamilia.Text = nom & " B"
                     f.rbdRD.Checked = True
                     f.BtnGuardar.PerformClick()
                     f.Close()
                 End Sub)
        fam = Consultar("SELECT fam_nombre, fam_destino FROM FamiliaArt WHERE fam_id=@p0", siguiente)
        Assert.Equal(nom & " B", fam.Rows(0)("fam_nombre"))
        Assert.Equal("RD", CStr(fam.Rows(0)("fam_destino")).Trim())
    End Sub

    <Fact>
    Public Sub LaConsultaDeArticulosFiltraYSeExporta()
        IngresarAdmin()
        Dim nom As String = Nombre("ALM CONSULTA")
        Dim a As Integer = Articulo(nom)
        Dim inactivo As Integer = Articulo(nom & " VIEJO")
        Programa.Ejecutar("UPDATE Articulos SET art_estado='Inactivo' WHERE art_id=@p0", inactivo)
        Dim f As FrmConsultaArticulos = Nothing
        Ejecutar(Sub()
                     Principal.ConsultaDeArticulosToolStripMenuItem.PerformClick()
                     f = RaldeLin.My.MyProject.Forms.FrmConsultaArticulos
                     f.CboEstado.Text = "Activo"
                     f.CboFamilia.SelectedIndex = -1
                     f.CboSistema.SelectedIndex = -1
                     f.TxtArticulo.Text = nom
                     f.BtnVer.PerformClick()
                 End Sub)
        ' With state Activo and no family or system selected, the name search must return only the
        ' active article.
        Assert.Equal(1, Leer(Function() f.DataGridView1.RowCount))
        Assert.Equal(nom, Leer(Function() CStr(f.DataGridView1.Rows(0).Cells("Articulo").Value)))
        ' The time is taken before the export so Libro picks the workbook this export writes.
        Dim antes As Date = Now
        Ejecutar(Sub()
                     f.ChkTodos.Checked = True
                     f.BtnVer.PerformClick()
                     Assert.True(f.DataGridView1.RowCount >= 2)
                     f.ChkTodos.Checked = False
                     f.CboFamilia.SelectedIndex = -1
                     f.CboSistema.SelectedIndex = -1
                     f.TxtArticulo.Text = nom
                     f.BtnVer.PerformClick()
                     Assert.Equal(2, f.DataGridView1.RowCount)
                     f.BtnExportar.PerformClick()
                 End Sub)
        Dim hoja As String = Libro(antes)
        ' The sheet must carry the report's title and list the inactive article.
        Assert.Contains("Movimiento de Inventarios", hoja)
        Assert.Contains(nom & " VIEJO", hoja)
        Cerrar(Of FrmConsultaArticulos)()
    End Sub

    <Fact>
    Public Sub UnKitDeModeloYPlanSeArmaSeAjustaYSeQuita()
        IngresarAdmin()
        Dim modelo As String = Nombre("KIT")
        Bus(modelo)
        Dim nom As String = Nombre("ALM KIT ACEITE")
        Dim a As Integer = Articulo(nom)
        Dim f As FrmModeloArticulo = Nothing
        ' Inserting a ModeloArticulo row gives the table content before the count is taken.
        ' Eliminar and Agregar clicked with nothing chosen must leave that count unchanged.
        Programa.Ejecutar("spModeloArticulo_insert 1, 1, 1, 'Activo'")
        Dim total As Integer = CInt(Escalar("SELECT COUNT(*) FROM ModeloArticulo"))
        Limpiar()
        Ejecutar(Sub()
                     Principal.RelacionModeloArticuloToolStripMenuItem.PerformClick()
                     ' The form is an MDI child of Principal. Taking the last one gets the
                     ' instance this click opened.
                     f = Principal.MdiChildren.OfType(Of FrmModeloArticulo).Last()
                     f.BtnElimina.PerformClick()
                     f.BtnAgregar.PerformClick()
                 End Sub)
        Assert.Equal(total, CInt(Escalar("SELECT COUNT(*) FROM ModeloArticulo")))
        Ejecutar(Sub()
                     DesplegarCombo(f.CboMoledo)
                     f.CboMoledo.SelectedIndex = f.CboMoledo.FindStringExact(modelo)
                     DesplegarCombo(f.CboMant)
                     f.CboMant.SelectedIndex = f.CboMant.FindStringExact("C1")
                     ' Text that matches nothing is typed first, so setting the real name
                     ' afterwards changes the filter and refills the article grid.
                     f.TxtArticulo.Text = "ZZZ-NADA"
                     f.TxtArticulo.Text = nom
                     Elegir(f.DgvArticulos, "artid", a)
                     f.BtnAgregar.PerformClick()
                     ' A shorter filter still finds the same article, and adding it again for the
                     ' same model and plan must be refused with the duplicate message. Only one
                     ' link remains.
                     f.TxtArticulo.Text = nom.Substring(0, nom.Length - 1)
                     Elegir(f.DgvArticulos, "artid", a)
                     f.BtnAgregar.PerformClick()
                 End Sub)
        Assert.Contains("Existe el Registro que intentas Ingresar", Mensajes)
        ' The link is looked up with modart_pm_id=2, the id this check expects for plan C1 chosen
        ' above.
        Dim link = Consultar("SELECT modart_id, modart_cantidad, mo.mod_nombre FROM ModeloArticulo ma INNER JOIN ModeloBus mo ON mo.mod_id=ma.modart_mod_id WHERE modart_art_id=@p0 AND modart_pm_id=2", a)
        Assert.Equal(1, link.Rows.Count)
        Assert.Equal(modelo, link.Rows(0)("mod_nombre"))
        Dim id As Integer = CInt(link.Rows(0)("modart_id"))

        Ejecutar(Sub()
                     Assert.Equal(1, f.DgvModeloArticulo.RowCount)
                     ' Typing 4 into the cantidad cell must be written straight to the database,
                     ' with no save button involved.
                     Teclear(f.DgvModeloArticulo, 0, "cantidad", "4")
                 End Sub)
        Assert.Equal(4D, CDec(Escalar("SELECT modart_cantidad FROM ModeloArticulo WHERE modart_id=@p0", id)))
        Ejecutar(Sub()
                     Elegir(f.DgvModeloArticulo, "id", id)
                     f.BtnElimina.PerformClick()
                     f.Close()
                 End Sub)
        Assert.Equal(0, CInt(Escalar("SELECT COUNT(*) FROM ModeloArticulo WHERE modart_id=@p0", id)))
    End Sub
    <Fact>
    Public Sub UnaHerramientaSePrestaSeDevuelveYSeExporta()
        IngresarAdmin()
        ' The family is created with class 2 and destination RR, matching how a Herramienta family
        ' is stored in the family test.
        Dim fam As Integer = CInt(Escalar("SELECT MAX(fam_id) + 1 FROM FamiliaArt"))
        Programa.Ejecutar("INSERT INTO FamiliaArt (fam_id, fam_nombre, fam_clas_id, fam_destino, fam_monto, fam_porcentaje) VALUES (@p0, @p1, 2, 'RR', 0, 0)", fam, Nombre("HERR"))
        Dim nom As String = Nombre("ALM LLAVE")
        Dim a As Integer = Articulo(nom, 30D, fam)
        ' A Mecanico position is added only when none exists. Its id is MAX + 1, with ISNULL
        ' giving 1 on an empty table.
        If CInt(Escalar("SELECT COUNT(*) FROM T_CARGOS WHERE carg_nombre='Mecanico'")) = 0 Then
            Programa.Ejecutar("INSERT INTO T_CARGOS (carg_id, carg_nombre) VALUES ((SELECT ISNULL(MAX(carg_id), 0) + 1 FROM T_CARGOS), 'Mecanico')")
        End If
        Dim mecanico As String = Empleado("Mecanica")
        ' The employee is matched by "apellidos, nombres", the same text FindStringExact looks for
        ' in the responsible combo. Local 5 is the one the loan below must store for Taller-Lima.
        Programa.Ejecutar("UPDATE T_EMPLEADOS SET emp_carg_id=(SELECT MAX(carg_id) FROM T_CARGOS WHERE carg_nombre='Mecanico'), emp_local_id=5 WHERE emp_apellidos + ', ' + emp_nombres=@p0", mecanico)
        Dim f As FrmMovHerramientas = Nothing
        Ejecutar(Sub()
                     Principal.ControlDeHerramientasToolStripMenuItem.PerformClick()
                     f = RaldeLin.My.MyProject.Forms.FrmMovHerramientas
                     f.BtnNuevo.PerformClick()
                     DesplegarCombo(f.CboSede)
                     f.CboSede.SelectedIndex = f.CboSede.FindStringExact("Taller-Lima")
                     DesplegarCombo(f.CboResponsable)
                     f.CboResponsable.SelectedIndex = f.CboResponsable.FindStringExact(mecanico)
                     DesplegarCombo(f.CboHerramientas)
                     f.CboHerramientas.SelectedIndex = f.CboHerramientas.FindStringExact(nom)
                     f.TxtCantidad.Text = "2"
                     f.BtnRegistrar.PerformClick()
                 End Sub)
        Dim mov = Consultar("SELECT mh_id, mh_loc_id, mh_cantidad, mh_fecha FROM MovHerramientas WHERE mh_art_id=@p0", a)
        Assert.Equal(1, mov.Rows.Count)
        Dim id As Integer = CInt(mov.Rows(0)("mh_id"))
        Assert.Equal(5, CInt(mov.Rows(0)("mh_loc_id")))
        Assert.Equal(2, CInt(mov.Rows(0)("mh_cantidad")))
        Assert.Equal(Now.Date, CDate(mov.Rows(0)("mh_fecha")).Date)
        ' A second loan of quantity 1, never returned, is written directly. It later checks that
        ' clicking it clears the return boxes.
        Programa.Ejecutar("INSERT INTO MovHerramientas (mh_emp_id, mh_loc_id, mh_art_id, mh_fecha, mh_cantidad) SELECT emp_id, 5, @p0, @p1, 1 FROM T_EMPLEADOS WHERE emp_apellidos + ', ' + emp_nombres=@p2", a, Now, mecanico)
        Dim otro As Integer = CInt(Escalar("SELECT MAX(mh_id) FROM MovHerramientas WHERE mh_art_id=@p0", a))

        Dim antes As Date = Now
        Ejecutar(Sub()
                     f.ChkVerTodos.Checked = True
                     f.Button1.PerformClick()
                     Assert.True(f.DgvHerramientas.Rows.Cast(Of DataGridViewRow).Any(Function(r) CStr(r.Cells("Herramienta").Value) = nom))
                     Elegir(f.DgvHerramientas, "id", id)
                     ' Selecting the grid row does not load it into the edit boxes. Invoking the
                     ' protected OnClick runs the grid's Click handler, which does, so Devolver
                     ' works on loan id.
                     GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.DgvHerramientas, {EventArgs.Empty})
                     f.BtnDevolver.PerformClick()
                     f.TxtCantDev.Text = "2"
                     f.TxtObserva.Text = "Conforme"
                     ' Returning both units with an observation must also set mh_fechadev. The
                     ' export that follows must include the tool.
                     f.BtnActualiza.PerformClick()
                     f.BtnExporta.PerformClick()
                 End Sub)
        Dim dev = Consultar("SELECT mh_cantdev, mh_observa, mh_fechadev FROM MovHerramientas WHERE mh_id=@p0", id).Rows(0)
        Assert.Equal(2, CInt(dev("mh_cantdev")))
        Assert.Equal("Conforme", dev("mh_observa"))
        Assert.False(IsDBNull(dev("mh_fechadev")))
        Assert.Contains(nom, Libro(antes))

        ' The returned loan loads its return; the next one, still out, loads none.
        Limpiar()
        ' The returned loan reloads its observation. The open loan then shows quantity 1 and empty
        ' return boxes, proving they are cleared and not left from the row before. No message may
        ' appear meanwhile.
        Ejecutar(Sub()
                     Elegir(f.DgvHerramientas, "id", id)
                     GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.DgvHerramientas, {EventArgs.Empty})
                     Assert.Equal("Conforme", f.TxtObserva.Text)
                     Elegir(f.DgvHerramientas, "id", otro)
                     GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.DgvHerramientas, {EventArgs.Empty})
                     Assert.Equal("1", f.TxtCantidad.Text)
                     Assert.Equal("", f.TxtCantDev.Text)
                     Assert.Equal("", f.TxtObserva.Text)
                 End Sub)
        Assert.Empty(Mensajes)
        Cerrar(Of FrmMovHerramientas)()
    End Sub

    ''' <summary>
    ''' This builds an authorized order at local 5 with one authorized purchase order of amount 10
    ''' and one line of price 5 times quantity 2 linked to it. The ped id is MAX + 1, or 1 on an
    ''' empty table. The oc id is read back because Compras assigns it.
    ''' </summary>
    Private Function OrdenConLinea(art As Integer) As (ped As Integer, oc As Integer)
        Dim ped As Integer = CInt(Escalar("SELECT ISNULL(MAX(ped_id), 0) + 1 FROM PedidosTaller"))
        Programa.Ejecutar("INSERT INTO PedidosTaller (ped_id, ped_fecha, ped_loc_id, ped_estado) VALUES (@p0, @p1, 5, 'AUTORIZADO')", ped, Now)
        Programa.Ejecutar("INSERT INTO Compras (oc_ped_id, oc_fechasol, oc_prov_id, oc_monto, oc_estado) VALUES (@p0, @p1, 0, 10, 'AUTORIZADO')", ped, Now.Date)
        Dim oc As Integer = CInt(Escalar("SELECT MAX(oc_id) FROM Compras WHERE oc_ped_id=@p0", ped))
        Programa.Ejecutar("INSERT INTO DTPEDIDOSTALLER (dtp_ped_id, dtp_art_id, dtp_Precio, dtp_cantsol, dtp_cantcomp, dtp_estado, dtp_oc) VALUES (@p0, @p1, 5, 2, 2, 'AUTORIZADO', @p2)", ped, art, oc)
        Return (ped, oc)
    End Function

    <Fact>
    Public Sub LosUtilitariosRecalculanUnaOCYLaDevuelvenAPedido()
        IngresarAdmin()
        Dim a As Integer = Articulo(Nombre("ALM UTIL"))
        Dim o = OrdenConLinea(a)
        Dim f As FrmUtiles = Nothing
        Limpiar()
        Ejecutar(Sub()
                     Principal.UtilesToolStripMenuItem.PerformClick()
                     f = RaldeLin.My.MyProject.Forms.FrmUtiles
                     ' A search for an order far past the new id comes first. The real search that
                     ' follows must still find one order and one line.
                     f.TxtPedido.Text = CStr(o.ped + 100000)
                     f.BtnBuscar.PerformClick()
                     f.TxtPedido.Text = CStr(o.ped)
                     f.BtnBuscar.PerformClick()
                     Assert.Equal(1, f.DgvOCs.RowCount)
                     Assert.Equal(1, f.DgvDtOC.RowCount)
                     Teclear(f.DgvDtOC, 0, "Precio", "20")
                     f.BtnRecalcular.PerformClick()
                 End Sub)
        ' The price edited to 20 becomes the line price, and the recalculation makes the order
        ' amount 20 × 2 = 40.
        Assert.Equal(20D, CDec(Escalar("SELECT dtp_Precio FROM DTPEDIDOSTALLER WHERE dtp_oc=@p0", o.oc)))
        Assert.Equal(40D, CDec(Escalar("SELECT oc_monto FROM Compras WHERE oc_id=@p0", o.oc)))
        Ejecutar(Sub() f.BtnPedido.PerformClick())
        ' Sending the order back must delete the purchase order, set the order to PREPEDIDO and
        ' set its line to Pedido.
        Assert.Contains("PEDIDO HABILITADO", Mensajes)
        Assert.Equal(0, CInt(Escalar("SELECT COUNT(*) FROM Compras WHERE oc_id=@p0", o.oc)))
        Assert.Equal("PREPEDIDO", Escalar("SELECT ped_estado FROM PedidosTaller WHERE ped_id=@p0", o.ped))
        Assert.Equal("Pedido", Escalar("SELECT dtp_estado FROM DTPEDIDOSTALLER WHERE dtp_ped_id=@p0", o.ped))
        Cerrar(Of FrmUtiles)()

        ' Below level 5 the utilities don't open.
        Dim usuario As String = "util" & o.ped
        Empleado("Mecanica", "Taller-Lima", usuario)
        ' The new user is below level 5, so the menu click must open no FrmUtiles. Finally logs
        ' admin back in even when the assertion fails, so later tests keep their session.
        Ingresar(usuario, "clave1")
        Try
            Ejecutar(Sub() Principal.UtilesToolStripMenuItem.PerformClick())
            Assert.Null(Leer(Function() Visible(Of FrmUtiles)()))
        Finally
            Ingresar("admin", "Raldelin2026")
        End Try
    End Sub

    <Fact>
    Public Sub UnaOCDevueltaAPedidoDejaSusLineasSinOC()
        IngresarAdmin()
        Dim o = OrdenConLinea(Articulo(Nombre("ALM UTIL")))
        Dim f As FrmUtiles = Nothing
        Ejecutar(Sub()
                     Principal.UtilesToolStripMenuItem.PerformClick()
                     f = RaldeLin.My.MyProject.Forms.FrmUtiles
                     f.TxtPedido.Text = CStr(o.ped)
                     f.BtnBuscar.PerformClick()
                 End Sub)
        Ejecutar(Sub() f.BtnPedido.PerformClick())
        ' After the order is sent back, a fresh search must list its line among the missing items,
        ' and the line's dtp_oc must now be 0.
        Ejecutar(Sub() f.BtnBuscar.PerformClick())
        Assert.Equal(1, Leer(Function() f.DgvDtPFaltantes.RowCount))
        Assert.Equal(0, CInt(Escalar("SELECT dtp_oc FROM DTPEDIDOSTALLER WHERE dtp_ped_id=@p0", o.ped)))
        Cerrar(Of FrmUtiles)()
    End Sub

    <Fact>
    Public Sub LosUtilitariosPasanUnPedidoYSuOrdenAOC()
        IngresarAdmin()
        Dim o = OrdenConLinea(Articulo(Nombre("ALM UTIL OC")))
        Ejecutar(Sub()
                     Principal.UtilesToolStripMenuItem.PerformClick()
                     Dim f = RaldeLin.My.MyProject.Forms.FrmUtiles
                     f.TxtPedido.Text = CStr(o.ped)
                     f.BtnBuscar.PerformClick()
                     ' Passing to OC must set the order, the purchase order and the line to OC,
                     ' and keep the line linked to the same oc id.
                     f.BtnOc.PerformClick()
                 End Sub)
        Assert.Equal("OC", Escalar("SELECT ped_estado FROM PedidosTaller WHERE ped_id=@p0", o.ped))
        Assert.Equal("OC", Escalar("SELECT oc_estado FROM Compras WHERE oc_id=@p0", o.oc))
        Assert.Equal("OC", Escalar("SELECT dtp_estado FROM DTPEDIDOSTALLER WHERE dtp_ped_id=@p0", o.ped))
        Assert.Equal(o.oc, CInt(Escalar("SELECT dtp_oc FROM DTPEDIDOSTALLER WHERE dtp_ped_id=@p0", o.ped)))
        Cerrar(Of FrmUtiles)()
    End Sub

    <Fact>
    Public Sub UnTrasladoMueveElStockEntreAlmacenes()
        IngresarAdmin()
        Dim nom As String = Nombre("ALM TRASLADO")
        Dim a As Integer = Articulo(nom)
        ' The article starts with 5 units in warehouse 8.
        Saldo(a, 8, 5D, 3D)
        Limpiar()
        Respuestas.Enqueue(DialogResult.Yes)
        Ejecutar(Sub()
                     Principal.TrasladoDeRepuestosToolStripMenuItem.PerformClick()
                     Dim f = RaldeLin.My.MyProject.Forms.FrmGuiaTraslado
                     f.CboOrigen.SelectedIndex = f.CboOrigen.FindStringExact("Almacen-Lima")
                     f.CboDestino.SelectedIndex = f.CboDestino.FindStringExact("Almacen-Central")
                     f.TxtArticulo.Text = Entrada(f.TxtArticulo, nom)
                     f.TxtCantidad.Text = "2"
                     f.BtnAgregar.PerformClick()
                     f.BtnGuardar.PerformClick()
                     f.Close()
                 End Sub)
        ' Moving 2 from Almacen-Lima (8) to Almacen-Central (30) leaves 5 − 2 = 3 in 8 and 2 in
        ' 30.
        Assert.Equal(3D, Stock(a, 8))
        Assert.Equal(2D, Stock(a, 30))
        ' The transfer's document id is the latest type-2 inventory entry from warehouse 8. The
        ' message must show that number, and OTArticulos must hold the same id with origin 8 and
        ' destination 30.
        Dim doc As Integer = CInt(Escalar("SELECT MAX(inv_doc_id) FROM Inventario WHERE inv_art_id=@p0 AND inv_alm_id=8 AND inv_tipoInv_id=2", a))
        Assert.Contains("Registro Guardado Numero " & doc, Mensajes)
        Assert.Equal(1, CInt(Escalar("SELECT COUNT(*) FROM OTArticulos WHERE otart_id=@p0 AND otart_almO_id=8 AND otart_almD_id=30", doc)))
    End Sub

    <Fact>
    Public Sub ElInventarioInicialSeCreaEnBloqueSoloDondeNoHaySaldo()
        IngresarAdmin()
        Dim nom As String = Nombre("ALM INICIAL")
        Dim a As Integer = Articulo(nom)
        Dim b As Integer = Articulo(nom & " B")
        ' Article b already has a balance of 1 in warehouse 30. a has none.
        Saldo(b, 30, 1D, 1D)
        Limpiar()
        Respuestas.Enqueue(DialogResult.Yes)
        Ejecutar(Sub()
                     Principal.CrearInventarioToolStripMenuItem.PerformClick()
                     Dim f = RaldeLin.My.MyProject.Forms.inventario2020
                     f.CboAlmacen.Text = "Almacen-Central"
                     f.BtnVer.PerformClick()
                     f.TxtBuscar.Text = nom
                     ' Both articles are listed and both get 4 at 2.5, yet the save must register
                     ' only a and report b as skipped. That leaves a with 4 and b unchanged at 1.
                     Assert.Equal(2, f.DgvArticulos.RowCount)
                     For i As Integer = 0 To 1
                         Teclear(f.DgvArticulos, i, "Cantidad", "4")
                         Teclear(f.DgvArticulos, i, "Precio", "2.5")
                     Next
                     f.BtnGuardar.PerformClick()
                     f.Close()
                 End Sub)
        Assert.Contains(Mensajes, Function(m) m.Contains("Saldos iniciales registrados: 1") AndAlso m.Contains("Omitidos (ya tienen saldo en el almacen): 1"))
        Assert.Equal(4D, Stock(a, 30))
        Assert.Equal(1D, Stock(b, 30))
    End Sub
End Class
End Namespace
