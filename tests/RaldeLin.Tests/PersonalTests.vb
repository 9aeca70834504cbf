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

    Private Shared listasHechas As Boolean
    Private Shared unico As Integer

    ' --- data the employee form reads (a fresh install has none of these lists) ---

    Private Shared Sub Lista(tabla As String, id As String, nombre As String, ParamArray valores() As String)
        For Each v As String In valores
            Ejecutar("insert into " & tabla & " (" & id & ", " & nombre & ") select isnull(max(" & id & "),0)+1, @p0 from " & tabla, v)
        Next
    End Sub

    Private Shared Sub Listas()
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
        Ejecutar("insert into AfpComisiones (afpcomi_id, afpcomi_afp_id, afpcomi_nombre) select isnull(max(afpcomi_id),0)+1, (select max(afp_id) from Afps where afp_nombre='Prima'), 'Mixta' from AfpComisiones")
        For Each u In {"15|Lima|Lima|Miraflores", "15|Lima|Lima|Surco", "12|Junin|Huancayo|El Tambo"}
            Dim p() As String = u.Split("|"c)
            Ejecutar("insert into Ubigeo (ubigeo_id, ubigeo_Dep, ubigeo_Departamento, ubigeo_Provincia, ubigeo_Distrito) select isnull(max(ubigeo_id),0)+1, @p0, @p1, @p2, @p3 from Ubigeo", CInt(p(0)), p(1), p(2), p(3))
        Next
        NuevoEmpleado("Jefe", "Induccion", "Activo", "Jefe de Personal")
        listasHechas = True
    End Sub

    ''' <summary>An employee written straight into the database; returns his id.</summary>
    Private Shared Function NuevoEmpleado(apellidos As String, nombres As String, estado As String, Optional cargo As String = "Conductor") As Integer
        unico += 1
        Ejecutar("insert into T_EMPLEADOS (emp_id, emp_apellidos, emp_nombres, emp_tpdoc_id, emp_documento, emp_carg_id, emp_estado, emp_local_id) " &
                 "select isnull(max(emp_id),0)+1, @p0, @p1, 1, @p2, (select carg_id from T_CARGOS where carg_nombre=@p3), @p4, 1 from T_EMPLEADOS",
                 apellidos, nombres, "7" & Format(Now, "HHmmss") & unico, cargo, estado)
        Return CInt(Escalar("select max(emp_id) from T_EMPLEADOS"))
    End Function

    Private Shared Function Valor(sql As String, ParamArray valores() As Object) As String
        Return "" & Escalar(sql, valores).ToString()
    End Function

    ' --- the employee form ---

    Private Shared ReadOnly Property Emp As frmEmpleados
        Get
            Return RaldeLin.My.MyProject.Forms.frmEmpleados
        End Get
    End Property

    ''' <summary>Logs in and opens Registro de Personal from its menu item, as a fresh form.</summary>
    Private Shared Sub AbrirPersonal()
        Listas()
        IngresarAdmin()
        Limpiar()
        Ejecutar(Sub()
                     For Each f In Application.OpenForms.OfType(Of frmEmpleados).ToList()
                         f.Close()
                     Next
                     Principal.RegistroDePersonalToolStripMenuItem.PerformClick()
                 End Sub)
        Assert.True(Leer(Function() Emp.Visible))
    End Sub

    Private Shared Sub Enter(caja As TextBox)
        Dim metodo = GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance)
        metodo.Invoke(caja, {New KeyPressEventArgs(ChrW(13))})
    End Sub

    ''' <summary>Types in "Buscar por .." and presses Enter; returns the surnames listed.</summary>
    Private Shared Function Buscar(texto As String, Optional porDni As Boolean = False) As List(Of String)
        Return Leer(Function()
                        Emp.optdni.Checked = porDni
                        Emp.optnombre.Checked = Not porDni
                        Emp.txtdato.Text = texto
                        Enter(Emp.txtdato)
                        Return Emp.dgvdatos.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("Apellidos").Value)).ToList()
                    End Function)
    End Function

    ''' <summary>Clicks the grid row of the employee (its id in the first column), then "Modificar".</summary>
    Private Shared Sub Seleccionar(id As Integer)
        Ejecutar(Sub()
                     Dim fila = Emp.dgvdatos.Rows.Cast(Of DataGridViewRow).First(Function(r) CInt(r.Cells("emp_id").Value) = id)
                     Emp.dgvdatos.CurrentCell = fila.Cells(1)
                     Emp.btnmodificar.PerformClick()
                 End Sub)
    End Sub

    Private Shared Sub Elegir(combo As ComboBox, texto As String)
        combo.SelectedIndex = combo.Items.IndexOf(texto)
        Assert.Equal(texto, combo.Text)
    End Sub

    ''' <summary>Presses a button that opens a file dialog and picks the file in it.</summary>
    Private Shared Sub ConArchivo(boton As Func(Of Button), dialogo As Func(Of FileDialog), ruta As String)
        Dim clic As Task = Task.Run(Sub() Ejecutar(Sub() boton().PerformClick()))
        Dim tipo As Type = GetType(FileDialog)
        Esperar(Function()
                    Dim f = CType(tipo.GetField("form", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialogo()), Form)
                    Return f IsNot Nothing AndAlso f.Visible
                End Function)
        Ejecutar(Sub()
                     CType(tipo.GetField("fileNameComboBox", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialogo()), ComboBox).Text = ruta
                     CType(tipo.GetField("openSaveButton", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialogo()), Button).PerformClick()
                 End Sub)
        clic.Wait(TimeSpan.FromSeconds(60))
        Assert.True(clic.IsCompleted)
    End Sub

    Private Shared Function Foto(ancho As Integer, alto As Integer) As String
        Dim ruta As String = Path.Combine(Path.GetTempPath(), "foto-" & Guid.NewGuid().ToString("N") & ".png")
        Using bmp As New Bitmap(ancho, alto), g As Graphics = Graphics.FromImage(bmp)
            g.Clear(Color.SteelBlue)
            bmp.Save(ruta, Imaging.ImageFormat.Png)
        End Using
        Return ruta
    End Function

    ' ===================== jobs =====================

    <Fact>
    Public Sub BuscarEmpleadosPorApellidoYDocumentoConYSinInactivos()
        AbrirPersonal()
        Dim activo As Integer = NuevoEmpleado("Quispe Buscado", "Ana", "Activo")
        NuevoEmpleado("Quispe Buscado", "Luis", "Inactivo")
        Assert.Equal(1, Buscar("uispe Busc").Count)
        Ejecutar(Sub() Emp.ChkEstado.Checked = True)
        Assert.Equal(2, Buscar("uispe Busc").Count)
        Dim dni As String = Valor("select emp_documento from T_EMPLEADOS where emp_id=@p0", activo)
        Assert.Equal({"Quispe Buscado"}, Buscar(dni, porDni:=True))
        ' One character does nothing; an empty box lists every active employee.
        Assert.Equal({"Quispe Buscado"}, Buscar("Q"))
        Assert.True(Buscar("").Count >= 2)
        ' Selecting the row fills "Datos Generales".
        Seleccionar(activo)
        Assert.Equal("Ana", Leer(Function() Emp.txtnombre.Text))
        Assert.Equal(Format(activo, "00000000"), Leer(Function() Emp.txtID.Text))
        Assert.Equal("Activo", Leer(Function() Emp.cboestado.Text))
        Assert.StartsWith(Format(activo, "00000000") & "| Quispe Buscado,Ana", Leer(Function() Emp.lblempleado.Text))
        Assert.Empty(Mensajes)
    End Sub
End Class
