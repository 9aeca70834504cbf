Imports System.Drawing
Imports System.IO
Imports System.Reflection
Imports System.Threading.Tasks
Imports RaldeLin

''' <summary>
''' Staff: employees (Procesos › Recursos Humanos › Registro de Personal, its tabs and renewable
''' documents) and the system users (Utiles › Control de Usuarios).
''' </summary>
<Collection("Programa")>
Public Class PersonalTests

    ''' <summary>
    ''' Shared flag that makes Listas seed the lookup tables only once for the life of the test
    ''' class. It is set only after every insert has run, so if one insert throws, the next call
    ''' seeds all of them again.
    ''' </summary>
    Private Shared listasHechas As Boolean
    ''' <summary>
    ''' Counter that NuevoEmpleado adds to each document number, so two employees created in the
    ''' same second still get different documents.
    ''' </summary>
    Private Shared unico As Integer

    ' --- data the employee form reads (a fresh install has none of these lists) ---

    Private Shared Sub Lista(tabla As String, id As String, nombre As String, ParamArray valores() As String)
        ' Each value gets its own row. The new id is the table's current maximum plus one (1 on an
        ' empty table), and the name is bound as @p0, so calling this again adds duplicate names
        ' under new ids.
        For Each v As String In valores
            ' The table and column names are joined into the SQL text itself; only the name value
            ' is passed as a parameter.
            Ejecutar("insert into " & tabla & " (" & id & ", " & nombre & ") select isnull(max(" & id & "),0)+1, @p0 from " & tabla, v)
        Next
    End Sub

    ''' <summary>
    ''' Seeds every list the employee and user forms fill their combos from, plus one employee to
    ''' choose as a boss. The tests pick these exact texts with Elegir, so renaming a value here
    ''' breaks those tests.
    ''' </summary>
    Private Shared Sub Listas()
        ' Guarded by listasHechas, so repeated calls from each test do not pile up duplicate list
        ' rows.
        If listasHechas Then Return
        Lista("TPDOCIDENT", "tpdoc_id", "tpdoc_nombre", "DNI", "Carnet de Extranjeria")
        Lista("T_CARGOS", "carg_id", "carg_nombre", "Conductor", "Jefe de Personal")
        Lista("MODLaboral", "modlab_id", "modlab_nombre", "Plazo Fijo")
        Lista("CCostos", "cc_id", "cc_nombre", "Flota Norte")
        Lista("ESTRUCTPAGOS", "estrucpag_id", "estrucpag_nombre", "Mensual")
        Lista("SITLaboral", "sitlab_id", "sitlab_nombre", "En Planilla")
        Lista("CLASESERVICIO", "classerv_id", "classerv_nombre", "Interprovincial")
        Lista("GRPEmpresarial", "grpemp_id", "grpemp_nombre", "Grupo Norte")
        Lista("Bancos", "ban_id", "ban_nombre", "Banco Uno", "Banco Dos")
        Lista("MotivoSalidaPersonal", "mot_id", "mot_nombre", "Renuncia")
        Lista("DocRenovable", "doc_id", "doc_nombre", "Licencia de Conducir", "Examen Medico")
        Ejecutar("insert into Afps (afp_id, afp_nombre, afp_sistema) select isnull(max(afp_id),0)+1, 'Prima', 'AFP' from Afps")
        ' The commission row is tied to the highest AFP id named 'Prima', which is the row
        ' inserted just above, so the form can list 'Mixta' under that AFP.
        Ejecutar("insert into AfpComisiones (afpcomi_id, afpcomi_afp_id, afpcomi_nombre) select isnull(max(afpcomi_id),0)+1, (select max(afp_id) from Afps where afp_nombre='Prima'), 'Mixta' from AfpComisiones")
        ' Each entry packs code|department|province|district. For example, "12|Junin|Huancayo|El
        ' Tambo" becomes 12, "Junin", "Huancayo", "El Tambo". Miraflores and Surco share
        ' Lima/Lima, so the province and district combos have more than one choice there.
        For Each u In {"15|Lima|Lima|Miraflores", "15|Lima|Lima|Surco", "12|Junin|Huancayo|El Tambo"}
            Dim p() As String = u.Split("|"c)
            ' The leading code is converted with CInt before binding, so it is stored as a number
            ' and not as text.
            Ejecutar("insert into Ubigeo (ubigeo_id, ubigeo_Dep, ubigeo_Departamento, ubigeo_Provincia, ubigeo_Distrito) select isnull(max(ubigeo_id),0)+1, @p0, @p1, @p2, @p3 from Ubigeo", CInt(p(0)), p(1), p(2), p(3))
        Next
        ' This employee is "Jefe Induccion", charged as "Jefe de Personal".
        ' GuardarInduccionIngresoYCese picks him as "Jefe, Induccion", and GuardarDatosLaborales
        ' picks "Jefe de Personal" as the immediate boss. His cargo lookup needs T_CARGOS, which
        ' is why he is added after the lists.
        NuevoEmpleado("Jefe", "Induccion", "Activo", "Jefe de Personal")
        listasHechas = True
    End Sub

    ''' <summary>An employee written straight into the database; returns his id.</summary>
    Private Shared Function NuevoEmpleado(apellidos As String, nombres As String, estado As String, Optional cargo As String = "Conductor") As Integer
        ' The counter goes up before the number is built, so the first employee of a run ends in
        ' 1.
        unico += 1
        ' The document type id and local id are fixed at 1. The cargo id is looked up by name, so
        ' the cargo must already be in T_CARGOS (seeded by Listas) for the column to get a value.
        Ejecutar("insert into T_EMPLEADOS (emp_id, emp_apellidos, emp_nombres, emp_tpdoc_id, emp_documento, emp_carg_id, emp_estado, emp_local_id) " &
                 "select isnull(max(emp_id),0)+1, @p0, @p1, 1, @p2, (select carg_id from T_CARGOS where carg_nombre=@p3), @p4, 1 from T_EMPLEADOS",
                 apellidos, nombres, "7" & Format(Now, "HHmmss") & unico, cargo, estado)
        ' The id is read back as the highest emp_id, which is the row the insert above just
        ' created as max+1.
        Return CInt(Escalar("select max(emp_id) from T_EMPLEADOS"))
    End Function

    ''' <summary>
    ''' Returns a scalar query result as text. The leading "" &amp; forces a String, and a DBNull
    ''' result becomes "" through DBNull's ToString.
    ''' </summary>
    Private Shared Function Valor(sql As String, ParamArray valores() As Object) As String
        Return "" & Escalar(sql, valores).ToString()
    End Function

    ' --- the employee form ---

    Private Shared ReadOnly Property Emp As frmEmpleados
        Get
            ' The VB My.Forms default instance of the employee form. Every helper and test reads
            ' and drives the form through this one property.
            Return RaldeLin.My.MyProject.Forms.frmEmpleados
        End Get
    End Property

    ''' <summary>Logs in and opens Registro de Personal from its menu item, as a fresh form.</summary>
    Private Shared Sub AbrirPersonal()
        ' Lists first, because the form fills its combos from them when it opens and NuevoEmpleado
        ' needs the seeded cargos.
        Listas()
        IngresarAdmin()
        Limpiar()
        ' Any employee form still open from an earlier test is closed first, so the menu click
        ' builds a new one with empty fields and fresh combos.
        Ejecutar(Sub()
                     For Each f In Application.OpenForms.OfType(Of frmEmpleados).ToList()
                         f.Close()
                     Next
                     Principal.RegistroDePersonalToolStripMenuItem.PerformClick()
                 End Sub)
        ' Fails the test right away if the menu item did not show the form.
        Assert.True(Leer(Function() Emp.Visible))
    End Sub

    Private Shared Sub Enter(caja As TextBox)
        ' OnKeyPress is protected on Control, so it is reached through reflection and called as an
        ' instance method on the text box.
        Dim metodo = GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance)
        ' ChrW(13) is the carriage return, so the box's KeyPress handlers run as if the user had
        ' pressed Enter.
        metodo.Invoke(caja, {New KeyPressEventArgs(ChrW(13))})
    End Sub

    ''' <summary>Types in "Buscar por .." and presses Enter; returns the surnames listed.</summary>
    Private Shared Function Buscar(texto As String, Optional porDni As Boolean = False) As List(Of String)
        ' The radio buttons, the text and Enter all run in one Leer call, and the grid is read in
        ' that same call after the search it triggered.
        Return Leer(Function()
                        ' Exactly one of the two options is checked, so the search runs either by
                        ' document or by name and never under a leftover choice.
                        Emp.optdni.Checked = porDni
                        Emp.optnombre.Checked = Not porDni
                        Emp.txtdato.Text = texto
                        Enter(Emp.txtdato)
                        ' Returns the "Apellidos" column of every grid row in display order; an
                        ' empty grid gives an empty list.
                        Return Emp.dgvdatos.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("Apellidos").Value)).ToList()
                    End Function)
    End Function

    ''' <summary>Clicks the grid row of the employee (its id in the first column), then "Modificar".</summary>
    Private Shared Sub Seleccionar(id As Integer)
        Ejecutar(Sub()
                     ' First throws if no row has that emp_id. The employee must already be listed
                     ' by an earlier search such as Buscar or Releer.
                     Dim fila = Emp.dgvdatos.Rows.Cast(Of DataGridViewRow).First(Function(r) CInt(r.Cells("emp_id").Value) = id)
                     ' Putting the current cell in the second column makes that row current; the
                     ' first column holds the id.
                     Emp.dgvdatos.CurrentCell = fila.Cells(1)
                     ' Modificar then loads the current row into the form and, as
                     ' GuardarUbicacionYContacto shows, turns on the other tabs.
                     Emp.btnmodificar.PerformClick()
                 End Sub)
    End Sub

    Private Shared Sub Elegir(combo As ComboBox, texto As String)
        ' Clearing the index first makes the next assignment a real change, so the combo's change
        ' handlers run even when the same item was already selected.
        combo.SelectedIndex = -1
        ' IndexOf returns -1 when the text is not an item. The combo then stays empty and the
        ' Assert below fails with the missing text.
        combo.SelectedIndex = combo.Items.IndexOf(texto)
        Assert.Equal(texto, combo.Text)
    End Sub

    ''' <summary>Presses a button that opens a file dialog and picks the file in it.</summary>
    Private Shared Sub ConArchivo(boton As Func(Of Button), dialogo As Func(Of FileDialog), ruta As String)
        ' The click shows a modal dialog and does not return until the dialog closes, so it runs
        ' on a separate task while this thread waits for the dialog and then fills it.
        Dim clic As Task = Task.Run(Sub() Ejecutar(Sub() boton().PerformClick()))
        Dim tipo As Type = GetType(FileDialog)
        ' Polls until the dialog's internal form, read from a non-public field, exists and is
        ' visible. Before the click reaches the dialog, that field is still Nothing.
        Esperar(Function()
                    Dim f = CType(tipo.GetField("form", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialogo()), Form)
                    Return f IsNot Nothing AndAlso f.Visible
                End Function)
        Ejecutar(Sub()
                     ' The path is typed into the dialog's file name box, and its open button is
                     ' pressed through further non-public fields, just as a user would.
                     CType(tipo.GetField("fileNameComboBox", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialogo()), ComboBox).Text = ruta
                     CType(tipo.GetField("openSaveButton", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialogo()), Button).PerformClick()
                 End Sub)
        ' Once the dialog closes, the click returns and the task ends. The 60-second limit keeps a
        ' stuck dialog from hanging the run, and the Assert fails the test if it did not end.
        clic.Wait(TimeSpan.FromSeconds(60))
        Assert.True(clic.IsCompleted)
    End Sub

    Private Shared Function ImagenPng(ancho As Integer, alto As Integer) As String
        ' Each call writes a new file with a GUID name in a "raldelin-fotos" folder under the temp
        ' path. CreateDirectory does nothing if the folder already exists.
        Dim ruta As String = Path.Combine(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "raldelin-fotos")).FullName, "foto-" & Guid.NewGuid().ToString("N") & ".png")
        ' The bitmap is exactly ancho × alto pixels; the tests check that size after it is stored
        ' and read back.
        Using bmp As New Bitmap(ancho, alto), g As Graphics = Graphics.FromImage(bmp)
            ' A solid fill gives the PNG real pixel data before it is saved.
            g.Clear(Color.SteelBlue)
            bmp.Save(ruta, Imaging.ImageFormat.Png)
        End Using
        Return ruta
    End Function

    ''' <summary>Opens the form with a new employee found, selected and under "Modificar"; returns his id.</summary>
    Private Shared Function EmpleadoEnFicha(apellidos As String) As Integer
        ' The form is opened before the employee is created, because AbrirPersonal seeds the cargo
        ' NuevoEmpleado looks up.
        AbrirPersonal()
        Dim id As Integer = NuevoEmpleado(apellidos, "Pedro", "Activo")
        ' Releer finds the new row by document and selects it under Modificar, which enables the
        ' tabs the callers then use.
        Releer(id)
        Return id
    End Function

    ''' <summary>Finds the employee by his document and selects him again, as a user coming back to him.</summary>
    Private Shared Sub Releer(id As Integer)
        ' The document is unique per employee (see NuevoEmpleado), so the search by document lists
        ' him alone, even though the inactive filter may hide others.
        Buscar(Valor("select emp_documento from T_EMPLEADOS where emp_id=@p0", id), porDni:=True)
        Seleccionar(id)
    End Sub

    ''' <summary>Runs an action that shows a modal dialog of type T, fills the dialog and waits for both to end.</summary>
    Private Shared Sub ConDialogo(Of T As Form)(abrir As Action, llenar As Action(Of T))
        ' As in ConArchivo, the action that opens the modal dialog runs on its own task so this
        ' thread can fill the dialog while it is shown.
        Dim clic As Task = Task.Run(Sub() Ejecutar(abrir))
        ' Also stops waiting if the action ends without ever showing a dialog, for example after
        ' an exception, instead of polling for a form that will not appear.
        Esperar(Function() clic.IsCompleted OrElse Application.OpenForms.OfType(Of T).Any(Function(f) f.Visible))
        ' An exception from the action is rethrown as is, so the test reports the real error and
        ' not the task's wrapper.
        If clic.IsFaulted Then Throw clic.Exception.InnerException
        ' If no T is open at this point, First throws, which fails the test.
        Ejecutar(Sub() llenar(Application.OpenForms.OfType(Of T).First()))
        clic.Wait(TimeSpan.FromSeconds(60))
        Assert.True(clic.IsCompleted)
    End Sub

    ' ===================== jobs =====================

    <Fact>
    Public Sub BuscarEmpleadosPorApellidoYDocumentoConYSinInactivos()
        AbrirPersonal()
        Dim activo As Integer = NuevoEmpleado("Quispe Buscado", "Ana", "Activo")
        NuevoEmpleado("Quispe Buscado", "Luis", "Inactivo")
        ' The name search matches part of the surname. Only the active "Ana" is listed, because
        ' the form leaves out inactive employees until ChkEstado is checked.
        Assert.Equal(1, Buscar("uispe Busc").Count)
        Ejecutar(Sub() Emp.ChkEstado.Checked = True)
        ' With ChkEstado checked, the inactive "Luis" with the same surname is listed as well.
        Assert.Equal(2, Buscar("uispe Busc").Count)
        Dim dni As String = Valor("select emp_documento from T_EMPLEADOS where emp_id=@p0", activo)
        ' The DNI search returns only the surname column, so Ana's document gives the single
        ' surname.
        Assert.Equal({"Quispe Buscado"}, Buscar(dni, porDni:=True))
        ' One character does nothing; an empty box lists every active employee.
        Assert.Equal({"Quispe Buscado"}, Buscar("Q"))
        ' At least the two employees of this test exist; earlier tests and the seeded boss may add
        ' more, so only a lower bound is checked.
        Assert.True(Buscar("").Count >= 2)
        ' Selecting the row fills "Datos Generales".
        Seleccionar(activo)
        Assert.Equal("Ana", Leer(Function() Emp.txtnombre.Text))
        ' The id is shown padded to eight digits; for example, id 42 shows as "00000042".
        Assert.Equal(Format(activo, "00000000"), Leer(Function() Emp.txtID.Text))
        Assert.Equal("Activo", Leer(Function() Emp.cboestado.Text))
        ' The header label starts with the padded id, then "| ", then surname and name joined by a
        ' comma with no space.
        Assert.StartsWith(Format(activo, "00000000") & "| Quispe Buscado,Ana", Leer(Function() Emp.lblempleado.Text))
        Assert.Empty(Mensajes)
    End Sub
    <Fact>
    Public Sub RegistrarUnEmpleadoConFoto()
        AbrirPersonal()
        Dim archivo As String = ImagenPng(40, 50)
        Ejecutar(Sub()
                     Emp.btnnuevo.PerformClick()
                     Emp.txtapellido.Text = "Mamani Nuevo"
                     Emp.txtnombre.Text = "Rosa"
                     Elegir(Emp.cbotpdoc, "DNI")
                     Emp.txtdnrodoc.Text = "40112233"
                     Elegir(Emp.cboestadocivil, "C")
                     Emp.txtnrohijos.Text = "2"
                     Emp.txthijosmenores.Text = "1"
                     Emp.dtfechanac.Value = New Date(1985, 3, 7)
                     Elegir(Emp.cbonacion, "Lima")
                     Elegir(Emp.cbocargo, "Conductor")
                     Elegir(Emp.cbocatego, "AIIIB")
                     Emp.txtnrolicencia.Text = "Q40112233"
                     Emp.txtpuntoslic.Text = "15"
                     Elegir(Emp.cboestado, "Activo")
                     Elegir(Emp.CboLocalasig, "Operaciones")
                 End Sub)
        ConArchivo(Function() Emp.btnfoto, Function() Emp.OpenFileDialog1, archivo)
        Ejecutar(Sub() Emp.btnguardar1.PerformClick())
        Assert.Empty(Mensajes)
        ' The saved row is found by the new document through the V_Empleados view, whose columns
        ' hold names where the table holds ids.
        Dim fila As DataRow = Consultar("select * from V_Empleados where Documento='40112233'").Rows(0)
        Dim id As Integer = CInt(fila("emp_id"))
        ' The form's insert must have produced the highest emp_id, that is, a new row.
        Assert.Equal(CInt(Escalar("select max(emp_id) from T_EMPLEADOS")), id)
        ' The two arrays pair up position by position: each expected text is compared with the
        ' view column at the same place, so both must stay in the same order.
        Assert.Equal({"Mamani Nuevo", "Rosa", "DNI", "C", "2", "1", "Lima", "Conductor", "AIIIB", "Q40112233", "15", "Activo", "Operaciones"},
                     {"Apellidos", "Nombres", "TpDocumento", "estadocivil", "nrohijos", "hijosmenores", "Nacionalidad", "Cargo", "LicenciaCategoria", "Licencia", "puntoslic", "Estado", "NomLocal"}.Select(Function(c) fila(c).ToString()))
        Assert.Equal(New Date(1985, 3, 7), CDate(fila("Fechanac")))
        ' The photo is stored as the bytes of the PNG chosen, and read back from the grid.
        Dim bytes() As Byte = CType(Escalar("select emp_foto from T_EMPLEADOS where emp_id=@p0", id), Byte())
        Using leida As Image = Image.FromStream(New MemoryStream(bytes))
            Assert.Equal(New Size(40, 50), leida.Size)
        End Using
        Assert.Equal(Format(id, "00000000"), Leer(Function() Emp.txtID.Text))
        ' After saving, the grid is left with only the new employee.
        Assert.Equal(1, Leer(Function() Emp.dgvdatos.Rows.Count))
        Seleccionar(id)
        ' Selecting him again loads the stored photo into the picture box at its original size.
        Assert.Equal(New Size(40, 50), Leer(Function() Emp.picFoto.Image.Size))
        Assert.Equal("15", Leer(Function() Emp.txtpuntoslic.Text))
        Assert.Equal("Operaciones", Leer(Function() Emp.CboLocalasig.Text))
        Assert.Empty(Mensajes)
        ' Saved without choosing a photo, a new employee keeps none: the placeholder is not stored.
        Ejecutar(Sub()
                     Emp.btnnuevo.PerformClick()
                     Emp.txtapellido.Text = "Mamani Sin Foto"
                     Emp.txtdnrodoc.Text = "40112234"
                     Emp.btnguardar1.PerformClick()
                 End Sub)
        Assert.Empty(Mensajes)
        ' The second employee is saved without a photo, so the column stays DBNull rather than
        ' holding the placeholder shown in the box.
        Assert.IsType(Of DBNull)(Escalar("select emp_foto from T_EMPLEADOS where emp_documento='40112234'"))
    End Sub

    <Fact>
    Public Sub UnaFotoDeMasDe200KBNoSeCarga()
        AbrirPersonal()
        Dim grande As String = Path.Combine(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "raldelin-fotos")).FullName, "grande-" & Guid.NewGuid().ToString("N") & ".jpg")
        ' New Byte(200 * 1024) {} has an upper bound of 204800, so the file is 204801 bytes, one
        ' byte over 200 KB. A random .jpg name keeps runs from sharing a file.
        File.WriteAllBytes(grande, New Byte(200 * 1024) {})
        Ejecutar(Sub() Emp.btnnuevo.PerformClick())
        ' The picture box image before the choice is kept so it can be checked later.
        Dim antes As Image = Leer(Function() Emp.picFoto.Image)
        ConArchivo(Function() Emp.btnfoto, Function() Emp.OpenFileDialog1, grande)
        Assert.Contains("El tamaño excede los 200 KB, favor ajuste el tamaño de imagen", Mensajes)
        ' Assert.Same checks that it is the very same image object, so the form neither loaded nor
        ' replaced the picture.
        Assert.Same(antes, Leer(Function() Emp.picFoto.Image))
    End Sub

    <Fact>
    Public Sub ModificarLosDatosGeneralesDeUnEmpleado()
        AbrirPersonal()
        Dim id As Integer = NuevoEmpleado("Flores Antes", "Juan", "Activo")
        ' The search lists the new employee so that Seleccionar can find his row.
        Buscar("Flores Antes")
        Seleccionar(id)
        Ejecutar(Sub()
                     Emp.txtapellido.Text = "Flores Despues"
                     Elegir(Emp.cbocargo, "Jefe de Personal")
                     Emp.txtpuntoslic.Text = "80"
                     ' The employee becomes inactive on purpose, so the check at the end shows he
                     ' stays in the grid after saving.
                     Elegir(Emp.cboestado, "Inactivo")
                     Elegir(Emp.CboLocalasig, "Logistica")
                     Emp.btnguardar1.PerformClick()
                 End Sub)
        Assert.Empty(Mensajes)
        Dim fila As DataRow = Consultar("select * from V_Empleados where emp_id=@p0", id).Rows(0)
        Assert.Equal({"Flores Despues", "Juan", "Jefe de Personal", "80", "Inactivo", "Logistica"},
                     {"Apellidos", "Nombres", "Cargo", "puntoslic", "Estado", "NomLocal"}.Select(Function(c) fila(c).ToString()))
        ' Exactly one row with this id: the save updated the employee instead of inserting a copy.
        Assert.Equal(1, CInt(Escalar("select count(*) from T_EMPLEADOS where emp_id=@p0", id)))
        ' The grid now shows the saved row, found by its document even though it is inactive.
        Assert.Equal({"Flores Despues"}, Leer(Function() Emp.dgvdatos.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("Apellidos").Value)).ToList()))
    End Sub

    <Fact>
    Public Sub GuardarUbicacionYContacto()
        AbrirPersonal()
        Dim id As Integer = NuevoEmpleado("Rojas Ubicado", "Pedro", "Activo")
        ' A newly opened form shows only one tab; the other five appear once an employee is
        ' selected under Modificar.
        Assert.Equal(1, Leer(Function() Emp.TabControl1.TabPages.Count))
        Releer(id)
        Assert.Equal(6, Leer(Function() Emp.TabControl1.TabPages.Count))
        Ejecutar(Sub()
                     Emp.TabControl1.SelectedTab = Emp.TabPage2
                     ' The department, then the province, then the district are picked in that
                     ' order. The province and district combos depend on the choice above them in
                     ' the seeded Ubigeo rows, so they may have no items until then.
                     Elegir(Emp.cbodepa, "Lima")
                     Elegir(Emp.cboprov, "Lima")
                     Elegir(Emp.cboDistrito, "Surco")
                     Emp.txtdireccion.Text = "Av. Benavides 123"
                     Emp.txttelefono.Text = "987654321"
                     Emp.txtcorreo.Text = "projas@correo.pe"
                     Emp.btnGuardarDU.PerformClick()
                 End Sub)
        Assert.Empty(Mensajes)
        Dim fila As DataRow = Consultar("select * from V_Empleados where emp_id=@p0", id).Rows(0)
        Assert.Equal({"Av. Benavides 123", "Lima", "Lima", "Surco", "987654321", "projas@correo.pe"},
                     {"dirDomicilio", "Departamento", "Provincia", "Distrito", "Telefonos", "Correo"}.Select(Function(c) fila(c).ToString()))
        ' Selecting him again reloads the saved address into the combos and boxes, not just into
        ' the view.
        Releer(id)
        Assert.Equal("Surco", Leer(Function() Emp.cboDistrito.Text))
        Assert.Equal("Av. Benavides 123", Leer(Function() Emp.txtdireccion.Text))
    End Sub

    <Fact>
    Public Sub UnaUbicacionQueNoExisteNoSeGuarda()
        Dim id As Integer = EmpleadoEnFicha("Rojas Sin Ubicacion")
        Ejecutar(Sub()
                     Emp.TabControl1.SelectedTab = Emp.TabPage2
                     ' Junin is a real department, but the province and district are typed rather
                     ' than picked. Miraflores is seeded under Lima, not Huancayo, so no Ubigeo
                     ' row matches the three.
                     Elegir(Emp.cbodepa, "Junin")
                     Emp.cboprov.Text = "Huancayo"
                     Emp.cboDistrito.Text = "Miraflores"
                     Emp.txtdireccion.Text = "Jr. Real 1"
                     Emp.btnGuardarDU.PerformClick()
                 End Sub)
        ' Distinct lets the same message appear more than once; only one kind of message may be
        ' shown.
        Assert.Equal({"Los datos de ubicacion no son correctas"}, Mensajes.Distinct())
        ' The refused save leaves the address column NULL.
        Assert.True(IsDBNull(Escalar("select emp_direccion from T_EMPLEADOS where emp_id=@p0", id)))
    End Sub

    <Fact>
    Public Sub GuardarInduccionIngresoYCese()
        Dim id As Integer = EmpleadoEnFicha("Rojas Cronologico")
        Ejecutar(Sub()
                     Emp.TabControl1.SelectedTab = Emp.TabPage3
                     ' The VB date literals below read month/day/year, so #2/3/2025# is the same 3
                     ' February 2025 set here.
                     Emp.dtfechaInduc1.Value = New Date(2025, 2, 3)
                     Emp.dtfechaInduc2.Value = New Date(2025, 2, 14)
                     ' The responsable combo lists employees as "surname, name", here the boss
                     ' seeded by Listas.
                     Elegir(Emp.cboresponsable, "Jefe, Induccion")
                     Emp.dtfechaIng.Value = New Date(2025, 2, 17)
                     Emp.dtfechaSal.Value = New Date(2026, 1, 31)
                     Elegir(Emp.cboMotivocese, "Renuncia")
                     Emp.txtMotivo.Text = "Viaja al extranjero"
                     Emp.btnGuardarDC.PerformClick()
                 End Sub)
        Assert.Empty(Mensajes)
        Dim fila As DataRow = Consultar("select * from V_Empleados where emp_id=@p0", id).Rows(0)
        ' Each expected date is paired with the view column at the same position. CDate makes the
        ' comparison by value, whatever type the column comes back as.
        Assert.Equal({#2/3/2025#, #2/14/2025#, #2/17/2025#, #1/31/2026#},
                     {"FechaInducIni", "FechaInducFin", "Fechaing", "FechaSalida"}.Select(Function(c) CDate(fila(c))))
        Assert.Equal({"Jefe, Induccion", "Renuncia", "Viaja al extranjero"},
                     {"respInduccion", "MotivoSalida", "DetalleSalida"}.Select(Function(c) fila(c).ToString()))
        Releer(id)
        Assert.Equal(#2/17/2025#, Leer(Function() Emp.dtfechaIng.Value.Date))
        Assert.Equal("Renuncia", Leer(Function() Emp.cboMotivocese.Text))
    End Sub

    <Fact>
    Public Sub GuardarDatosLaborales()
        Dim id As Integer = EmpleadoEnFicha("Rojas Laboral")
        Ejecutar(Sub()
                     Emp.TabControl1.SelectedTab = Emp.TabPage4
                     ' Immediate bosses are listed by cargo name, so the seeded "Jefe de Personal"
                     ' is chosen here.
                     Elegir(Emp.cboJefeinmediato, "Jefe de Personal")
                     Elegir(Emp.cbomodalidad, "Plazo Fijo")
                     Elegir(Emp.cboCcostos, "Flota Norte")
                     Elegir(Emp.cboEstructuraPago, "Mensual")
                     Elegir(Emp.CboSituacionlab, "En Planilla")
                     Elegir(Emp.cboTipoServ, "Interprovincial")
                     Elegir(Emp.CboEmpresa, "Grupo Norte")
                     ' This button saves only the labour tab; the values come from the lists
                     ' seeded in Listas.
                     Emp.btnGuardarDL.PerformClick()
                 End Sub)
        Assert.Empty(Mensajes)
        Dim fila As DataRow = Consultar("select * from V_Empleados where emp_id=@p0", id).Rows(0)
        Assert.Equal({"Jefe de Personal", "Plazo Fijo", "Flota Norte", "Mensual", "En Planilla", "Interprovincial", "Grupo Norte"},
                     {"jefeInmediato", "Modalidad", "AreaCostos", "EstructPagos", "SitLaboral", "TpServicio", "GrpEmpresa"}.Select(Function(c) fila(c).ToString()))
        Releer(id)
        Assert.Equal("Grupo Norte", Leer(Function() Emp.CboEmpresa.Text))
    End Sub

    <Fact>
    Public Sub GuardarDatosDePlanillaYPension()
        Dim id As Integer = EmpleadoEnFicha("Rojas Planilla")
        Ejecutar(Sub()
                     Emp.TabControl1.SelectedTab = Emp.TabPage5
                     Elegir(Emp.cbobancocta, "Banco Uno")
                     Emp.txtNroCta.Text = "191-0001"
                     Elegir(Emp.cbobancocts, "Banco Dos")
                     Emp.txtNroCts.Text = "200-0002"
                     ' The pension system is chosen before the AFP, and the AFP before the
                     ' commission type, because the Listas seeding links 'Mixta' to the 'Prima'
                     ' AFP.
                     Elegir(Emp.cboSistemaPension, "AFP")
                     Elegir(Emp.cboAfp, "Prima")
                     Elegir(Emp.cboTipoComi, "Mixta")
                     ' Amounts are typed with '.' as the decimal mark; the view must return them
                     ' as the decimals listed below, for example "1.55" as 1.55D.
                     Emp.txtMontocomi.Text = "1.55"
                     Emp.txtcodigoAfp.Text = "CUSPP123"
                     Emp.txtSueldoBasico.Text = "1500.50"
                     Emp.txtSueldoPactado.Text = "1800"
                     Emp.txtMovilidad.Text = "120"
                     Emp.TxtRefrigerio.Text = "90"
                     Emp.txtProductividad.Text = "50"
                     Emp.TxtAdePantado.Text = "300"
                     Emp.btnguardarDP.PerformClick()
                 End Sub)
        Assert.Empty(Mensajes)
        Dim fila As DataRow = Consultar("select * from V_Empleados where emp_id=@p0", id).Rows(0)
        Assert.Equal({"Banco Uno", "191-0001", "Banco Dos", "200-0002", "AFP", "Prima", "Mixta", "CUSPP123"},
                     {"BancoCta", "NroCta", "BancoCts", "NroCts", "SistPensionario", "Afp", "TipoComisionAfp", "CodigoDocAfp"}.Select(Function(c) fila(c).ToString()))
        ' The amounts are compared as Decimal, so 1500.5D matches "1500.50" with the trailing zero
        ' dropped.
        Assert.Equal({1.55D, 1500.5D, 1800D, 120D, 90D, 50D, 300D},
                     {"MontoComisionAfp", "SueldoBasico", "SueldoPactado", "movilidad", "refrigerio", "produccion", "condtrabajo"}.Select(Function(c) CDec(fila(c))))
        Releer(id)
        ' Val always reads '.' as the decimal mark, so the box text "1500.5" or "1500.50" gives
        ' 1500.5 whatever the culture.
        Assert.Equal(1500.5, Val(Leer(Function() Emp.txtSueldoBasico.Text)))
        ' A cleared commission is refused with a message; the stored one stays.
        Ejecutar(Sub()
                     Emp.TabControl1.SelectedTab = Emp.TabPage5
                     ' An empty commission box should be refused; the stored 1.55 is then checked
                     ' to be unchanged.
                     Emp.txtMontocomi.Text = ""
                     Emp.btnguardarDP.PerformClick()
                 End Sub)
        Assert.Contains("El monto de comision no es valido", Mensajes)
        Assert.Equal(1.55D, CDec(Escalar("select emp_montocomiafp from T_EMPLEADOS where emp_id=@p0", id)))
    End Sub

    <Fact>
    Public Sub SeguirDocumentosRenovables()
        Dim id As Integer = EmpleadoEnFicha("Rojas Documentos")
        Ejecutar(Sub() Emp.TabControl1.SelectedTab = Emp.TabPage6)
        ' Each tuple holds the document type, start date, end date and note for one entry of the
        ' dialog.
        For Each d In {("Licencia de Conducir", #1/10/2025#, #1/10/2031#, "Brevete A-IIIB"), ("Examen Medico", #1/5/2024#, #1/5/2025#, "Anual")}
            ' The loop variable is copied into a local so the lambda passed to ConDialogo captures
            ' this iteration's tuple.
            Dim doc = d
            ' Pressing cmdagregar opens frmAgregarcontrolDoc modally. ConDialogo fills it and
            ' presses its add button, which closes it and ends the click.
            ConDialogo(Of frmAgregarcontrolDoc)(Sub() Emp.cmdagregar.PerformClick(),
                                               Sub(f)
                                                   Elegir(f.cbodoc, doc.Item1)
                                                   f.dtfecha1.Value = doc.Item2
                                                   f.dtfecha2.Value = doc.Item3
                                                   f.txtobserva.Text = doc.Item4
                                                   f.btnagregar.PerformClick()
                                               End Sub)
        Next
        Assert.Empty(Mensajes)
        ' Ordered by Documento, so "Examen Medico" comes before "Licencia de Conducir" in the
        ' expected list.
        Dim filas = Consultar("select Documento, FechaInicio, FechaFinal, Observacion, Estado from v_ControlDocumentos where emp_id=@p0 order by Documento", id)
        ' The dates are formatted as dd/MM/yyyy, so #1/5/2024# prints as "05/01/2024". The last
        ' field is the view's Estado: the medical exam that ended in 2025 is "Caducado", and the
        ' licence valid to 2031 is "Vigente".
        Assert.Equal({"Examen Medico|05/01/2024|05/01/2025|Anual|Caducado", "Licencia de Conducir|10/01/2025|10/01/2031|Brevete A-IIIB|Vigente"},
                     filas.Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r(0), Format(r(1), "dd/MM/yyyy"), Format(r(2), "dd/MM/yyyy"), r(3), r(4))))
        ' The dialog refreshed the "Vencimientos" grid; a type in the list filters it, "Ver todos" lists all again.
        Dim documentos = Function() Leer(Function() Emp.datagridDocs.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("TipoDocumento").Value)).OrderBy(Function(x) x).ToList())
        Assert.Equal({"Examen Medico", "Licencia de Conducir"}, documentos())
        ' Choosing one type in the list box filters the grid down to that type.
        Ejecutar(Sub() Emp.listDoc.SelectedItem = "Examen Medico")
        Assert.Equal({"Examen Medico"}, documentos())
        Ejecutar(Sub() Emp.chkvertodos.Checked = True)
        Assert.Equal({"Examen Medico", "Licencia de Conducir"}, documentos())
    End Sub

    ' ===================== users =====================

    Private Shared ReadOnly Property Usu As FrmMantUsuario
        Get
            ' The My.Forms default instance of the user maintenance form, used the same way as
            ' Emp.
            Return RaldeLin.My.MyProject.Forms.FrmMantUsuario
        End Get
    End Property

    ''' <summary>Logs in and opens Utiles › Control de Usuarios from its menu item, as a fresh form.</summary>
    Private Shared Sub AbrirUsuarios()
        ' Listas runs here too, since NuevoEmpleado and the user dialogs rely on the seeded cargos
        ' and employees.
        Listas()
        IngresarAdmin()
        Limpiar()
        Ejecutar(Sub()
                     ' Any user form still open from an earlier test is closed, so the menu click
                     ' gives fresh filters and a freshly loaded grid.
                     For Each f In Application.OpenForms.OfType(Of FrmMantUsuario).ToList()
                         f.Close()
                     Next
                     Principal.ControlDeUsuariosToolStripMenuItem.PerformClick()
                 End Sub)
        Assert.True(Leer(Function() Usu.Visible))
    End Sub

    Private Shared Function UsuariosListados() As List(Of String)
        ' Returns the user names in the grid, sorted so the tests can compare them whatever order
        ' the form uses.
        Return Leer(Function() Usu.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("Usuario").Value)).OrderBy(Function(x) x).ToList())
    End Function

    ''' <summary>A user written straight into the database, for an employee of his own.</summary>
    Private Shared Sub NuevoUsuario(usuario As String, local As String, estado As String)
        ' Each user gets his own new employee, named "Usuario " plus the login name, so the name
        ' filter and the "Empleado" column can find him.
        Dim emp As Integer = NuevoEmpleado("Usuario " & usuario, "Prueba", "Activo")
        ' The employee id and login are bound as @p0 and @p1, the local name is turned into its id
        ' by a subquery, and the status is bound as @p3. The test users get passwords 'clave' and
        ' 'clave2' and level 3, which EditarLaClaveYElNivelDeUnUsuario later reads back from the
        ' edit dialog.
        Ejecutar("exec spUsuario_insert 0, @p0, @p1, 'clave', 'clave2', 'Sistemas', 'Almacen-Lima', 3, (select loc_id from Locales where loc_nombre=@p2), '', @p3", emp, usuario, local, estado)
    End Sub

    <Fact>
    Public Sub ListarYFiltrarLosUsuarios()
        NuevoUsuario("lst_ana", "Gerencia", "Activo")
        NuevoUsuario("lst_beto", "Administracion", "Activo")
        NuevoUsuario("lst_carla", "Gerencia", "Inactivo")
        AbrirUsuarios()
        ' When the form opens, it lists existing users, including admin and the inactive
        ' lst_carla.
        Assert.Contains("admin", UsuariosListados())
        Assert.Contains("lst_carla", UsuariosListados())
        Ejecutar(Sub()
                     Usu.txtUsuario.Text = "lst_"
                     Usu.btnVer.PerformClick()
                 End Sub)
        ' Filtering by the shared prefix "lst_" lists exactly the three users of this test; the
        ' list is sorted by UsuariosListados.
        Assert.Equal({"lst_ana", "lst_beto", "lst_carla"}, UsuariosListados())
        ' A row copied from the list (Ctrl+C) carries no password.
        Dim copiado As String = Leer(Function()
                                         Usu.DataGridView1.CurrentCell = Usu.DataGridView1.Rows(0).Cells("Usuario")
                                         Return CStr(Usu.DataGridView1.GetClipboardContent().GetData(DataFormats.UnicodeText))
                                     End Function)
        Assert.Contains("lst_ana", copiado)
        ' The copied text is split into cells at tabs and line breaks, and no cell may be the
        ' password 'clave'. Splitting stops this from clashing with other cells that merely
        ' contain "clave".
        Assert.DoesNotContain("clave", copiado.Split(ControlChars.Tab, ControlChars.Cr, ControlChars.Lf))
        ' A local chosen in CARGO LOCAL lists the active users of that local, and so does VER.
        Dim deGerencia = Sub()
                             ' Each grid row becomes user|local|status, so a single string shows
                             ' both the local and the status.
                             Dim filas = Leer(Function() Usu.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("Usuario").Value & "|" & r.Cells("loc_Asignado").Value & "|" & r.Cells("Estado").Value).ToList())
                             Assert.Contains("lst_ana|Gerencia|Activo", filas)
                             ' Every listed row must be of Gerencia and active, so lst_beto
                             ' (Administracion) and lst_carla (inactive) must be absent.
                             Assert.All(filas, Sub(f) Assert.EndsWith("|Gerencia|Activo", f))
                         End Sub
        Ejecutar(Sub() Elegir(Usu.cboMantUsuario, "Gerencia"))
        deGerencia()
        ' Clearing the user box and pressing VER must still filter by the local chosen in the
        ' combo.
        Ejecutar(Sub()
                     Usu.txtUsuario.Text = ""
                     Usu.btnVer.PerformClick()
                 End Sub)
        deGerencia()
        ' With both boxes empty VER lists the users again.
        Ejecutar(Sub()
                     ' With the local combo cleared as well, VER falls back to listing all users,
                     ' including inactive ones.
                     Usu.cboMantUsuario.Text = ""
                     Usu.btnVer.PerformClick()
                 End Sub)
        Assert.Contains("admin", UsuariosListados())
        Assert.Contains("lst_carla", UsuariosListados())
        ' The employee's name filters as it is typed.
        Ejecutar(Sub() Usu.TxtEmpleado.Text = "Usuario lst_b")
        Assert.Equal({"lst_beto"}, UsuariosListados())
        ' EDITAR on a list that shows no user opens nothing.
        Ejecutar(Sub()
                     ' No user's employee matches "Usuario lst_z", so the grid is empty when
                     ' EDITAR is pressed.
                     Usu.TxtEmpleado.Text = "Usuario lst_z"
                     Usu.btnEditar.PerformClick()
                 End Sub)
        ' The edit dialog must not have opened, and the next line checks that no message was shown
        ' either.
        Assert.False(Leer(Function() Application.OpenForms.OfType(Of FrmEditarUsuario).Any()))
        Assert.Empty(Mensajes)
    End Sub

    <Fact>
    Public Sub CrearUnUsuarioQueLuegoIngresa()
        NuevoEmpleado("Vargas Usuaria", "Elena", "Activo")
        AbrirUsuarios()
        ConDialogo(Of FrmEditarUsuario)(Sub() Usu.btnNuevo.PerformClick(),
                                        Sub(f)
                                            ' The employee combo lists employees as "surname,
                                            ' name", so the employee created at the start of this
                                            ' test is chosen by that text.
                                            Elegir(f.cboEmpleado, "Vargas Usuaria, Elena")
                                            f.txtUsuario.Text = "evargas"
                                            ' Both passwords are typed twice, once in each box,
                                            ' and the pairs must match for the save to be
                                            ' accepted.
                                            f.txtclaveA.Text = "Clave.Uno1"
                                            f.txtClaveB.Text = "Clave.Uno1"
                                            f.txtClave2a.Text = "Clave.Dos2"
                                            f.txtClave2b.Text = "Clave.Dos2"
                                            Elegir(f.cbopriv_local, "Logistica")
                                            Elegir(f.cbocoperacion, "Almacen-Lima")
                                            ' Level and status are typed straight into the combo
                                            ' text rather than picked with Elegir.
                                            f.cboNivel.Text = "4"
                                            f.cboEstado.Text = "Activo"
                                            Elegir(f.cbolocal, "Operaciones")
                                            f.btnGuardar.PerformClick()
                                        End Sub)
        Assert.Empty(Mensajes)
        Dim fila As DataRow = Consultar("select * from V_Usuarios where Usuario='evargas'").Rows(0)
        ' Each value is paired with the V_Usuarios column at the same position. The view returns
        ' the level as text, "4".
        Assert.Equal({"Vargas Usuaria, Elena", "Clave.Uno1", "Clave.Dos2", "Logistica", "Almacen-Lima", "4", "Operaciones", "Activo"},
                     {"Empleado", "Clave", "Clave2", "Priv_local", "Coperaciones", "Nivel", "loc_Asignado", "Estado"}.Select(Function(c) fila(c).ToString()))
        ' A good save closes the dialog, which ends the modal click ConDialogo was waiting on.
        Assert.False(Leer(Function() Application.OpenForms.OfType(Of FrmEditarUsuario).Any()))
        Assert.Contains("evargas", UsuariosListados())
        ' Logging in as the new user fills the modgen globals from his row: login name, level,
        ' privilege local and employee id.
        Ingresar("evargas", "Clave.Uno1")
        Assert.Equal("evargas", modgen.Xus)
        Assert.Equal(4, modgen.xnivel)
        Assert.Equal("Logistica", modgen.xlocal)
        Assert.Equal(CInt(fila("emp_id")), modgen.emp_id)
        ' Logs back in as admin so that later tests, which expect admin, are not left with this
        ' user.
        IngresarAdmin()
    End Sub

    ''' <summary>Selects the user's row in Control de Usuarios, presses EDITAR, changes the dialog and saves.</summary>
    Private Shared Sub EditarUsuario(usuario As String, cambiar As Action(Of FrmEditarUsuario))
        ' Filtering by the exact login name leaves the user as the first row, which is made
        ' current so EDITAR opens him. A login that is also the start of another user's name could
        ' put someone else first.
        Ejecutar(Sub()
                     Usu.txtUsuario.Text = usuario
                     Usu.btnVer.PerformClick()
                     Usu.DataGridView1.CurrentCell = Usu.DataGridView1.Rows(0).Cells("Usuario")
                 End Sub)
        ConDialogo(Of FrmEditarUsuario)(Sub() Usu.btnEditar.PerformClick(),
                                        Sub(f)
                                            ' The test's changes are applied before Guardar,
                                            ' inside the same fill step, while the dialog is still
                                            ' open.
                                            cambiar(f)
                                            f.btnGuardar.PerformClick()
                                        End Sub)
    End Sub

    <Fact>
    Public Sub EditarLaClaveYElNivelDeUnUsuario()
        NuevoUsuario("edit_luz", "Gerencia", "Activo")
        ' The id is read before editing, so the edit can be checked to keep the same us_id.
        Dim id As Integer = CInt(Escalar("select us_id from T_Privempleado where priv_usuario='edit_luz'"))
        AbrirUsuarios()
        Dim vistos As String = ""
        EditarUsuario("edit_luz", Sub(f)
                                      ' The dialog's loaded values are captured before anything is
                                      ' changed. Booleans and numbers are joined as text, so False
                                      ' and 3 are compared as "False" and "3" below.
                                      vistos = String.Join("|", f.lbl_id.Text, f.cboEmpleado.Text, f.cboEmpleado.Enabled, f.txtclaveA.Text, f.txtClave2a.Text, f.cboNivel.Text, f.cbolocal.Text, f.cboEstado.Text)
                                      f.txtclaveA.Text = "Nueva.Clave9"
                                      f.txtClaveB.Text = "Nueva.Clave9"
                                      f.cboNivel.Text = "9"
                                      Elegir(f.cbolocal, "Logistica")
                                  End Sub)
        ' The edit dialog shows the stored passwords and level 3 from NuevoUsuario, and the
        ' employee combo is disabled, so a user cannot be moved to another employee.
        Assert.Equal(String.Join("|", id, "Usuario edit_luz, Prueba", False, "clave", "clave2", 3, "Gerencia", "Activo"), vistos)
        Assert.Empty(Mensajes)
        Dim fila As DataRow = Consultar("select * from V_Usuarios where us_id=@p0", id).Rows(0)
        ' Only the first password, the level and the local change; the second password "clave2"
        ' and the status keep their old values.
        Assert.Equal({"edit_luz", "Usuario edit_luz, Prueba", "Nueva.Clave9", "clave2", "9", "Logistica", "Activo"},
                     {"Usuario", "Empleado", "Clave", "Clave2", "Nivel", "loc_Asignado", "Estado"}.Select(Function(c) fila(c).ToString()))
        ' Saving from EDITAR updated the user in place; no second row with the same login was
        ' added.
        Assert.Equal(1, CInt(Escalar("select count(*) from T_Privempleado where priv_usuario='edit_luz'")))
        Ingresar("edit_luz", "Nueva.Clave9")
        ' Logging in with the new password gives the new level, 9.
        Assert.Equal(9, modgen.xnivel)
        IngresarAdmin()
    End Sub

    <Fact>
    Public Sub LaClaveAnteriorYUnUsuarioInactivoNoIngresan()
        NuevoUsuario("edit_mar", "Gerencia", "Activo")
        AbrirUsuarios()
        EditarUsuario("edit_mar", Sub(f)
                                      f.txtclaveA.Text = "Otra.Clave7"
                                      f.txtClaveB.Text = "Otra.Clave7"
                                  End Sub)
        ' The old password must now be refused: a message is shown and no user is logged in.
        Ingresar("edit_mar", "clave")
        Assert.Contains("Usuario o clave incorrectos", Mensajes)
        Assert.Equal("", modgen.Xus)
        ' The login form is closed before reopening the user form, so the next AbrirUsuarios
        ' starts from the main window as the other tests do.
        Ejecutar(Sub() RaldeLin.My.MyProject.Forms.FrmLogin.Close())
        AbrirUsuarios()
        EditarUsuario("edit_mar", Sub(f) f.cboEstado.Text = "Inactivo")
        ' The status is read straight from T_Privempleado, confirming the edit saved "Inactivo".
        Assert.Equal("Inactivo", Valor("select priv_estado from T_Privempleado where priv_usuario='edit_mar'"))
        ' Even with the correct current password, an inactive user gets the same refusal message
        ' as a wrong password.
        Ingresar("edit_mar", "Otra.Clave7")
        Assert.Contains("Usuario o clave incorrectos", Mensajes)
        Assert.Equal("", modgen.Xus)
        Ejecutar(Sub() RaldeLin.My.MyProject.Forms.FrmLogin.Close())
        ' Ends logged in as admin, the state the other tests start from.
        IngresarAdmin()
    End Sub
End Class
