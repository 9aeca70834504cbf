Imports System.IO
Imports System.IO.Compression
Imports System.Reflection
Imports RaldeLin

''' <summary>
''' Data and driving helpers of the workshop tests: units, staff, activities and OTs made in the
''' database, modal forms opened without blocking the test, events raised as a user raises them and
''' exported workbooks read back.
''' </summary>
Public Module TallerApoyo
    Private secuencia As Integer

    Public Class Unidad
        Public Id As Integer, Nro As String, Placa As String, Modelo As String, ModId As Integer
    End Class

    Public Function Siguiente() As Integer
        secuencia += 1
        Return 900 + secuencia
    End Function

    ''' <summary>An OPERATIVO bus of a model of its own.</summary>
    Public Function NuevaUnidad() As Unidad
        Dim n As Integer = Siguiente()
        Dim u As New Unidad With {.Id = n, .Nro = "U" & n, .Placa = "P-" & n, .Modelo = "MOD" & n, .ModId = n}
        Ejecutar("INSERT INTO ModeloBus (mod_id, mod_nombre) VALUES (@p0, @p1)", u.ModId, u.Modelo)
        Ejecutar("INSERT INTO T_Buses (bus_id, bus_nro, bus_placa, bus_mod_id, bus_estado) VALUES (@p0, @p1, @p2, @p3, 'OPERATIVO')", u.Id, u.Nro, u.Placa, u.ModId)
        Return u
    End Function

    Public Const Conductor As String = "Ruiz, Juan"
    Public Const Mecanico As String = "Vega, Luis"
    Public Const Mecanico2 As String = "Soto, Ana"

    ''' <summary>A driver and two mechanics (ids 901-903), made once.</summary>
    Public Sub Personal()
        If CInt(Escalar("SELECT COUNT(*) FROM T_CARGOS WHERE carg_id = 901")) > 0 Then Return
        Ejecutar("INSERT INTO T_CARGOS (carg_id, carg_nombre) VALUES (901, 'CONDUCTOR')")
        Ejecutar("INSERT INTO T_CARGOS (carg_id, carg_nombre) VALUES (902, 'MECANICO')")
        Ejecutar("INSERT INTO T_EMPLEADOS (emp_id, emp_apellidos, emp_nombres, emp_carg_id, emp_estado) VALUES (901, 'Ruiz', 'Juan', 901, 'Activo')")
        Ejecutar("INSERT INTO T_EMPLEADOS (emp_id, emp_apellidos, emp_nombres, emp_carg_id, emp_estado) VALUES (902, 'Vega', 'Luis', 902, 'Activo')")
        Ejecutar("INSERT INTO T_EMPLEADOS (emp_id, emp_apellidos, emp_nombres, emp_carg_id, emp_estado) VALUES (903, 'Soto', 'Ana', 902, 'Activo')")
    End Sub

    ''' <summary>An OT of the unit in Taller-Lima (loc 5), made in the database; returns its number.</summary>
    Public Function NuevaOT(u As Unidad, estado As String, Optional tipo As Integer = 1, Optional comentario As String = "", Optional dias As Integer = 0, Optional km As Integer = 50000) As Integer
        Personal()
        Ejecutar("INSERT INTO OrdenTrabajo (ot_fechaingreso, ot_tipoMante, ot_bus_id, ot_emp_id, ot_emp_id2, ot_Comentario, ot_diagnostico, ot_usuario, ot_estado, ot_km, ot_loc_id, ot_inversion) " &
                 "VALUES (@p0, @p1, @p2, 901, 902, @p3, '', 'admin', @p4, @p5, 5, 0)", Now.AddDays(-dias).AddHours(-1), tipo, u.Id, comentario, estado, km)
        Return CInt(Escalar("SELECT MAX(ot_id) FROM OrdenTrabajo"))
    End Function

    ''' <summary>An activity of the catalogue (Conceptos); returns its id.</summary>
    Public Function NuevoConcepto(nombre As String, Optional tipoman As String = "MP", Optional sistema As Integer = 2, Optional minutos As Integer = 30) As Integer
        Ejecutar("INSERT INTO Conceptos (concepto_nombre, concepto_area_id, concepto_sist_id, concepto_estado, concepto_tiempoejec, concepto_tipoman) VALUES (@p0, 3, @p1, 'Activo', @p2, @p3)", nombre, sistema, minutos, tipoman)
        Return CInt(Escalar("SELECT MAX(concepto_id) FROM Conceptos"))
    End Function

    Public Sub NuevoPlan(u As Unidad, concepto As Integer, pm As Integer, kmMaximo As Integer, kmAlarma As Integer)
        Ejecutar("INSERT INTO PlanManteModelo (pmm_mod_id, pmm_concepto_id, pmm_pm_id, pmm_km_maximo, pmm_km_alarma, pmm_alerta_dias) VALUES (@p0, @p1, @p2, @p3, @p4, 0)", u.ModId, concepto, pm, kmMaximo, kmAlarma)
    End Sub

    ''' <summary>An activity of an OT in the given state; returns its Act_id.</summary>
    Public Function NuevaActividad(ot As Integer, concepto As Integer, estado As String, Optional pm As Integer = 1) As Integer
        Ejecutar("INSERT INTO OTActividades (act_ot_id, act_pm_id, act_concepto_id, act_sem_id, act_fechainicio, act_fechatermino, act_observacion, act_estado, act_estadotiempo, act_tiempoEjec) " &
                 "VALUES (@p0, @p1, @p2, 1, @p3, '19000101', '', @p4, 'SinInicio', 0)", ot, pm, concepto, Now.Date, estado)
        Return CInt(Escalar("SELECT MAX(act_id) FROM OTActividades"))
    End Function

    Public Sub Lectura(u As Unidad, km As Integer, Optional dias As Integer = 0)
        Ejecutar("INSERT INTO CONTROLKM (ckm_bus_id, ckm_fecha, ckm_km, ckm_us_id) VALUES (@p0, @p1, @p2, 1)", u.Id, Now.Date.AddDays(-dias), km)
    End Sub

    ' --- driving the program ---

    ''' <summary>Logs in as admin and shows the OT board.</summary>
    Public Sub Tablero()
        IngresarAdmin()
        Ejecutar(Sub()
                     If Principal.btnots.Text.EndsWith(">>") Then Principal.btnots.PerformClick()
                 End Sub)
    End Sub

    Public Function Abierto(Of T As Form)() As T
        Return Leer(Function() Abiertos().OfType(Of T).LastOrDefault(Function(f) f.Visible))
    End Function

    ''' <summary>Waits for a visible form of the type and returns it.</summary>
    Public Function Esperado(Of T As Form)() As T
        Esperar(Function() Abiertos().OfType(Of T).Any(Function(f) f.Visible))
        Return Abierto(Of T)()
    End Function

    ''' <summary>
    ''' Starts an action that opens a modal form (ShowDialog) and returns at once: the test then
    ''' drives the dialog through Ejecutar, which runs inside its message loop. The result tells
    ''' when the action has returned.
    ''' </summary>
    Public Function SinEsperar(accion As Action) As Func(Of Boolean)
        Dim hecho As Boolean = False
        Principal.BeginInvoke(New MethodInvoker(Sub()
                                                    Try
                                                        accion()
                                                    Catch ex As Exception
                                                    End Try
                                                    hecho = True
                                                End Sub))
        Return Function() hecho
    End Function

    ''' <summary>Closes the open forms of these types (a dialog left open would keep the run from ending).</summary>
    Public Sub Cerrar(ParamArray tipos As Type())
        Ejecutar(Sub()
                     For Each f In Abiertos().Where(Function(x) tipos.Contains(x.GetType()))
                         f.Close()
                     Next
                 End Sub)
    End Sub

    ''' <summary>Raises a control's event as Windows raises it (OnKeyDown, OnDoubleClick...).</summary>
    Public Sub Evento(control As Control, metodo As String, args As EventArgs)
        Dim m As MethodInfo = control.GetType().GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, New Type() {args.GetType()}, Nothing)
        m.Invoke(control, New Object() {args})
    End Sub

    Public Sub Enter(caja As TextBox)
        Evento(caja, "OnKeyDown", New KeyEventArgs(Keys.Enter))
    End Sub

    ''' <summary>Makes the row whose column holds the value the grid's current row.</summary>
    Public Sub Elegir(grilla As DataGridView, columna As String, valor As Object)
        For Each fila As DataGridViewRow In grilla.Rows
            If CStr(fila.Cells(columna).Value) = CStr(valor) Then
                grilla.CurrentCell = fila.Cells(columna)
                fila.Selected = True
                Return
            End If
        Next
        Throw New InvalidOperationException("Sin fila " & columna & "=" & CStr(valor))
    End Sub

    Public Function Columna(grilla As DataGridView, nombre As String) As List(Of String)
        Return grilla.Rows.Cast(Of DataGridViewRow).Select(Function(f) CStr("" & f.Cells(nombre).Value.ToString())).ToList()
    End Function

    ''' <summary>Text (cells and sheet names) of the workbooks exported since the given time.</summary>
    Public Function Exportado(desde As Date) As String
        Dim carpeta As String = Environment.GetEnvironmentVariable("RALDELIN_EXCEL")
        Esperar(Function() Directory.Exists(carpeta) AndAlso New DirectoryInfo(carpeta).GetFiles("*.xlsx").Any(Function(f) f.LastWriteTime >= desde))
        Dim sb As New Text.StringBuilder
        For Each archivo In New DirectoryInfo(carpeta).GetFiles("*.xlsx").Where(Function(f) f.LastWriteTime >= desde)
            Using zip As ZipArchive = ZipFile.OpenRead(archivo.FullName)
                For Each parte In zip.Entries.Where(Function(x) x.FullName.StartsWith("xl/"))
                    Using r As New StreamReader(parte.Open())
                        sb.Append(r.ReadToEnd())
                    End Using
                Next
            End Using
        Next
        Return sb.ToString()
    End Function

    Public Function Marca() As Date
        Return Now
    End Function
End Module
