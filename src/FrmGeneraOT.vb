' Creates and edits bus work orders (OT) in one form. On load it fills the pick lists, and a
' positive ot_id given to the constructor is then loaded through BtnBusca_Click. BtnNuevo sets
' xnew to True and BtnModificar sets it to False, and each enables the data group. BtnGuardar
' reads xnew to choose a path: a new order goes in through a stored procedure, followed by its
' alert, maintenance and responsible rows; an existing order is updated, and when it is concluded
' its maintenance history is written. estado_ant keeps the order's previous state so that a
' refused change to 'OT Concluida' can be put back.
Imports System.Data.SqlClient

Public Class FrmGeneraOT
    ''' <summary>
    ''' All database access in the form goes through this one instance.
    ''' </summary>
    Dim cls As New clsBd
    ''' <summary>
    ''' Scratch SQL text reused by most handlers; each one overwrites it before use, so its value
    ''' between handlers means nothing.
    ''' </summary>
    Dim cad As String
    ''' <summary>
    ''' BtnGuardar inserts when True and updates when False; it starts False, so saving without
    ''' pressing BtnNuevo takes the update path.
    ''' </summary>
    Dim xnew As Boolean
    ''' <summary>
    ''' Set by the constructor and read by Load; BtnBusca overwrites it with the typed number when
    ''' the button itself is clicked.
    ''' </summary>
    Public ot_id As Long
    Dim Taller As String
    ''' <summary>
    ''' State the order had before editing, set by BtnBusca and BtnModificar and used by
    ''' CboEstado_SelectedValueChanged to undo a refused conclusion.
    ''' </summary>
    Dim estado_ant As String
    ''' <summary>
    ''' An idOT of 0 or less opens the form empty; a positive one is loaded by Load after the lists
    ''' are filled.
    ''' </summary>
    Sub New(ByVal idOT As Long)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        ot_id = idOT
    End Sub
    ''' <summary>
    ''' The combos are filled before the search runs so that CboTaller.FindStringExact can find the
    ''' loaded order's taller in the list.
    ''' </summary>
    Private Sub FrmGeneraOT_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '----------------------  DATOS DE UNIDAD  ------------------------------------
        cad = "select Unidad From v_buses Where  Estado='OPERATIVO' Order  by unidad"
        cls.LlenarCBO(CboUnidad, cad)
        cad = "select Placa From v_buses Where Estado='OPERATIVO' order by placa"
        cls.LlenarCBO(CboPlaca, cad)
        '----------------------  DATOS DE PERSONAL  ------------------------------------
        'se buscan los que son CONDUCTORES EN PLANILLA
        cad = "select Emp_Datos From v_empleados  WHERE emp_estado='Activo' and cargo='CONDUCTOR' order by 1 "
        cls.LlenarCBO(CboConductor, cad)
        'se buscan los MECANICOS
        cad = "select Emp_Datos From v_empleados  WHERE emp_estado='Activo' and (cargo like 'MECANICO%' or cargo like 'PLANNER%')  order by 1 "
        cls.LlenarCBO(CboMecanico, cad)
        ' The same query fills the main mechanic combo and the one used to add extra responsibles.
        cls.LlenarCBO(CboMecanico2, cad)
        '----------------------  DATOS DE TALLERES  ------------------------------------
        'buscan los talleres activos
        cad = "spTalleres"
        ' The taller list comes from a stored procedure name through the LlenarCBO2 variant rather
        ' than from a select.
        cls.LlenarCBO2(CboTaller, cad)
        '----------------------  DATOS DE TIPO DE MANTENIMIENTO  ------------------------------------
        cad = "Select tipoman_nombre From TipoMantenimiento"
        cls.LlenarCBO(CboMantenimiento, cad)
        '----------------------  DATOS DE ESTADOS  ------------------------------------
        cad = "Select proc_Nombre from ProcesosOT "
        ' Every process is listed here; BtnNuevo later narrows the list and BtnModificar reloads
        ' it in full.
        cls.LlenarCBO(CboEstado, cad)
        '----------------------  CIERRE  ------------------------------------
        DtPCierre.Value = CDate("1900/01/01 00:00:00")
        '----------------------  Buscamos datos  ------------------------------------
        ' Id 0 is a new order: there is nothing to search.
        If ot_id > 0 Then BtnBusca_Click(sender, e)
        ' After a search the box shows the requested id; on an empty form it shows 0.
        TxtIDOT.Text = ot_id
    End Sub

    Private Sub CboUnidad_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboUnidad.SelectedIndexChanged
        Dim xval As String
        xval = CboUnidad.Text
        ' Quotes are doubled so a unit number that contains an apostrophe is still compared
        ' literally; CboPlaca's handler does the reverse lookup, and the round trip stops once
        ' both texts agree.
        cad = "select bus_placa from t_buses where bus_nro='" & xval.Replace("'", "''") & "'"
        CboPlaca.Text = cls.buscarDatostr(cad)
    End Sub

    Private Sub CboPlaca_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboPlaca.SelectedIndexChanged
        Dim xval As String
        xval = CboPlaca.Text
        cad = "select bus_nro  from t_buses where bus_placa='" & xval.Replace("'", "''") & "'"
        CboUnidad.Text = cls.buscarDatostr(cad)
    End Sub
    ''' <summary>
    ''' The extra-responsibles grid is not touched here; BtnGuardar clears it after a save.
    ''' </summary>
    Private Sub renewin()
        TxtIDOT.Text = "(Automatico)"
        CboUnidad.Text = ""
        CboPlaca.Text = ""
        DtAperturaOt.Value = Now
        CboMantenimiento.Text = ""
        CboConductor.Text = ""
        CboMecanico.Text = ""
        CboTaller.Text = ""
        TxtKm.Text = ""
        TxtObserv.Text = ""
        DtPCierre.Value = Now()
        CboEstado.Text = ""
    End Sub
    Private Sub BtnNuevo_Click(sender As Object, e As EventArgs) Handles BtnNuevo.Click
        ' The clear runs first, so the taller set next is not wiped.
        renewin()
        CboTaller.Text = xlocal
        ' The state list is cut to the proc_id 1 row, so a new order can only start in that state,
        ' and the same query supplies its text.
        cad = "Select proc_Nombre from ProcesosOT where proc_id=1"
        cls.LlenarCBO(CboEstado, cad)
        CboEstado.Text = cls.buscarDatostr(cad)
        GrpDatOT.Enabled = True
        BtnGuardar.Enabled = True
        BtnModificar.Enabled = False
        xnew = True
        ' This replaces the Now that renewin put in the closing date.
        DtPCierre.Value = CDate("1900/01/01 00:00:00")
        '-------------------------------------------
        If (UCase(xlocal) = "SISTEMAS" Or UCase(xlocal) = "PLANNER") Then
        Else
        End If
    End Sub
    Private Sub BtnGuardar_Click(sender As Object, e As EventArgs) Handles BtnGuardar.Click
        Dim xot_id As Long
        Try
            Dim codUnidad As Integer
            Dim codTipoMante As Integer
            Dim xConductor As Integer
            Dim xMecanico As Integer
            Dim xDiagnostico As String
            Dim xFechaLim As String
            Dim xComentario As String
            Dim xMecanicoAlt As String
            Dim xUsuario As String
            Dim xEstado As String
            Dim xKm As Double
            Dim xCantAct As Integer
            Dim xInversion As Double
            Dim nroOTExistente As Integer
            Dim fapertura As String
            Dim Xtaller As String
            Dim taller_id As Integer

            ' fapertura is not passed anywhere; the insert and the update send DtAperturaOt.Value
            ' as a date.
            fapertura = Format(DtAperturaOt.Value, "yyyyMMdd HH:mm")
            ' A future opening date is refused before any lookup or write.
            If DtAperturaOt.Value > Now() Then
                MsgBox("La fecha de apertura de la OT no puede ser mayor a la fecha actual", MsgBoxStyle.Critical, " E R R O R")
                Exit Sub
            End If

            ' Each name is turned into an id by exact match on the trimmed text. Of these lookups,
            ' only the taller's result is checked further down.
            codTipoMante = cls.buscarCodigo("Select tipoman_id from tipomantenimiento where tipoman_nombre='" & CboMantenimiento.Text.Trim.Replace("'", "''") & "'")
            codUnidad = cls.buscarCodigo("Select bus_id from t_buses where bus_nro='" & CboUnidad.Text.Trim.Replace("'", "''") & "'")
            xConductor = cls.buscarCodigo("select emp_id From v_empleados  WHERE Emp_Datos='" & CboConductor.Text.Trim.Replace("'", "''") & "'")
            xMecanico = cls.buscarCodigo("Select emp_id From v_empleados WHERE Emp_Datos='" & CboMecanico.Text.Trim.Replace("'", "''") & "'")
            ' The closing date becomes text of year, month and day without separators, then hours
            ' and minutes; it is used only as a quoted literal in historicoMantenimiento.
            xFechaLim = Format(DtPCierre.Value, "yyyyMMdd HH:mm")
            xComentario = TxtObserv.Text
            xDiagnostico = ""
            xUsuario = Xus
            xEstado = CboEstado.Text.Trim
            ' Implicit string-to-Double conversion: an empty or non-numeric km throws before
            ' anything is written, and the Catch shows the message.
            xKm = TxtKm.Text

            Xtaller = CboTaller.Text.Trim


            taller_id = cls.buscarCodigo("Select loc_id From locales WHERE Loc_Nombre='" & Xtaller.Replace("'", "''") & "'")
            xInversion = 0
            Dim xnumMecanicos As Long
            xnumMecanicos = DgvMecanicos.RowCount

            ' A taller_id of 0 is treated as a name that is not found, and the check comes before
            ' any write, so nothing is saved.
            If taller_id = 0 Then
                MsgBox("El Nombre del taller es inválido o no existe, no se guardo la OT", MsgBoxStyle.Critical, "E R R O R")
                Exit Sub
            End If
            If xnew = True Then
                ' A unit may have only one order whose state text is 'OT Aperturada'; any existing
                ' one blocks the new order.
                cad = "Select isnull(count(NroOT),0)  as Cantidad from V_ot Where estado='OT Aperturada' And  Bus_id=" & codUnidad
                nroOTExistente = cls.buscarDato(cad)
                If nroOTExistente > 0 Then
                    MsgBox("Existen (" & nroOTExistente & ") OTs Aperturadas para esta Unidad" & vbCrLf & " Por favor Cierre las Ots pendientes", MsgBoxStyle.Critical, "E R R O R")
                    Exit Sub
                End If
                '----GRABACION DE CABECERA DE OT-------
                ' Configurar la lista de parámetros
                Dim parameters As New List(Of SqlParameter) From {
                    New SqlParameter("@ot_fechaIngreso", DtAperturaOt.Value),
                    New SqlParameter("@ot_tipoMante", codTipoMante),
                    New SqlParameter("@ot_bus_id", codUnidad),
                    New SqlParameter("@ot_emp_id", xConductor),
                    New SqlParameter("@ot_emp_id2", xMecanico),
                    New SqlParameter("@ot_Comentario", xComentario),
                    New SqlParameter("@ot_Diagnostico", xDiagnostico),
                    New SqlParameter("@ot_usuario", xUsuario),
                    New SqlParameter("@ot_estado", xEstado),
                    New SqlParameter("@ot_km", xKm),
                    New SqlParameter("@ot_loc_id", taller_id),
                    New SqlParameter("@ot_inversion", xInversion),
                    New SqlParameter("@NuevoID", SqlDbType.Int) With {
                        .Direction = ParameterDirection.Output
                    }
                }

                ' Ejecutar el Stored Procedure
                cls.EjecutarSPOutput("sp_InsertarOrdenTrabajo", parameters)

                ' Obtener el NuevoID del último parámetro
                xot_id = CInt(parameters.Last().Value)
                ' The new id comes back in @NuevoID, the last parameter in the list, once
                ' sp_InsertarOrdenTrabajo has run; the alert, maintenance and responsible rows
                ' below all use it.
                TxtIDOT.Text = xot_id

                '--------------------------------------------------------------
                'INSERTA PROGRAMACION DE ALERTAS DE MANTENIMIENTO
                cad = xot_id & "," & codUnidad & "," & codTipoMante
                ' Arguments are passed positionally as text: order 120, unit 7 and type 2 give
                ' "spAlerta_insert 120,7,2".
                cls.actualizaDato("spAlerta_insert " & cad)
                'INSERTA PROGRAMACION DEL MANTENIMIENTO SE RESETEAN VALORES
                cad = codUnidad
                ' The implicit conversion makes the unit id the only argument of the procedure.
                cls.actualizaDato("spMMante_insert " & cad)
                'REGISTROS DE Responsables
                If xnumMecanicos > 0 Then
                    Dim n As Long
                    For n = 0 To xnumMecanicos - 1
                        ' Column 0 holds the employee id that BtnAgregar put there; each row
                        ' becomes its own insert, so a person added twice is inserted twice.
                        Dim key As String = DgvMecanicos.Rows(n).Cells(0).Value.ToString()
                        Dim resp_id As Integer
                        resp_id = cls.generarCodigo("Select isnull(max(resp_id),0) from MasResponsables")
                        ' With xot_id 120 and key 15, this builds "INSERT INTO masresponsables
                        ' Values(<resp_id>,120,15,0)".
                        cad = "INSERT INTO masresponsables Values(" & resp_id & "," & xot_id & "," & key & ",0)"
                        cls.actualizaDato(cad)
                    Next n
                End If

            Else
                '----ACTUALIZA CABECERA   OT-------
                xot_id = Val(TxtIDOT.Text)
                'verificaremos si su estado permite editar
                Dim xestado_bd As String
                ' The state is read from the database, not from the combo, so changing the combo
                ' cannot reopen a concluded order.
                xestado_bd = cls.buscarDatostr("select ot_estado from ordentrabajo where ot_id=" & xot_id & "")
                ' This check ignores case through UCase.
                If UCase(xestado_bd) = "OT CONCLUIDA" Then
                    MsgBox("La OT ya fue finalizada, no puede hacer cambios", MsgBoxStyle.Critical, "ERROR")
                    Exit Sub
                End If
                If UCase(CboEstado.Text) = "OT CONCLUIDA" Then
                End If
                ' Configurar la lista de parámetros para la actualización
                Dim parameters As New List(Of SqlParameter) From {
                    New SqlParameter("@ot_id", SqlDbType.Int) With {.Value = CInt(xot_id)},
                    New SqlParameter("@ot_fechaIngreso", SqlDbType.DateTime) With {.Value = DtAperturaOt.Value},
                    New SqlParameter("@ot_loc_id", SqlDbType.Int) With {.Value = taller_id},
                    New SqlParameter("@ot_tipoMante", SqlDbType.Int) With {.Value = codTipoMante},
                    New SqlParameter("@ot_bus_id", SqlDbType.Int) With {.Value = codUnidad},
                    New SqlParameter("@ot_emp_id", SqlDbType.Int) With {.Value = xConductor},
                    New SqlParameter("@ot_emp_id2", SqlDbType.Int) With {.Value = xMecanico},
                    New SqlParameter("@ot_Comentario", SqlDbType.VarChar) With {.Value = xComentario},
                    New SqlParameter("@ot_km", SqlDbType.Int) With {.Value = CInt(xKm)},
                    New SqlParameter("@ot_estado", SqlDbType.VarChar) With {.Value = xEstado}
                }

                ' Ejecutar el Stored Procedure
                cls.EjecutarSP("sp_ActualizarOrdenTrabajo", parameters)

                ' This comparison is case-sensitive, unlike the check on the stored state above,
                ' and it runs only after sp_ActualizarOrdenTrabajo.
                If CboEstado.Text = "OT Concluida" Then
                    Dim dt As New System.Data.DataTable
                    Dim valor As Byte = 0
                    Dim fila As Integer
                    ' Only plan rows with pm_id up to 3 are looked at, so each id fits in the Byte
                    ' used below.
                    cad = "select pm_id from PlanMantenimiento where pm_id<=3"
                    dt = cls.LlenarDT(cad)
                    For fila = 0 To dt.Rows.Count - 1
                        valor = dt(fila)(0)
                        cad = "select distinct TipoMant_id from V_OTActividades where TipoMant_id=" & valor & " and OT=" & xot_id & ""
                        Dim xtmp As Byte
                        ' A positive count means the order has activities of this maintenance
                        ' type, so a history row is written for that type.
                        xtmp = cls.buscarDato(cad)
                        If xtmp > 0 Then
                            ' xKm is a Double and the parameter is an Integer; the implicit
                            ' conversion rounds half to even, so 12345.5 becomes 12346.
                            historicoMantenimiento(codUnidad, valor, xFechaLim, xot_id, xKm)
                        End If
                    Next fila
                End If
            End If
            '---  Limpiar
            GrpDatOT.Enabled = False
            ' The group and the save button stay off until BtnNuevo or BtnModificar enables them
            ' again.
            BtnGuardar.Enabled = False

            CboMecanico2.Text = ""
            DgvMecanicos.Rows.Clear()
            ' Unchecking raises ChkResponsables_CheckedChanged, which moves the panel back the
            ' same way as unticking by hand.
            ChkResponsables.Checked = False
            BtnGuardar.Enabled = False

        Catch ex As Exception
            ' Steps that ran before the exception are not undone here; only the message is shown.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The ot_id parameter hides the form field of the same name. Deleting before inserting keeps
    ''' one row per order and type, so concluding order 120 for type 2 a second time replaces its
    ''' row instead of adding one.
    ''' </summary>
    Private Sub historicoMantenimiento(bus_id As Integer, tipoMant_id As Integer, fecha As String, ot_id As Integer, km As Integer)
        'eliminamos todas las filas con el ot_id y el tipomant_id
        'asi no generamos duplicidad de filas al reprocesar una OT eliminada

        cad = "delete HistoricoMant Where his_ot_id=" & ot_id & " And his_tipomant_id=" & tipoMant_id
        cls.actualizaDato(cad)
        ' fecha goes in as quoted text in the yyyyMMdd HH:mm form built by BtnGuardar.
        cad = "insert into historicoMant values(" & bus_id & "," & tipoMant_id & ",'" & fecha & "'," & ot_id & "," & km & ")"
        cls.actualizaDato(cad)
    End Sub

    Private Sub BtnBuscar_Click(sender As Object, e As EventArgs) Handles BtnBuscar.Click
        TxtIDOT.Text = ""
        TxtIDOT.Focus()
        ' The user types the number in TxtIDOT and then presses the BtnBusca button shown here.
        BtnBusca.Visible = True
    End Sub

    ''' <summary>
    ''' Loads the order named by the ot_id field; the Buscar button first takes the number typed in TxtIDOT.
    ''' </summary>
    Public Sub BtnBusca_Click(sender As Object, e As EventArgs) Handles BtnBusca.Click
        ' Load passes the form as sender, so only a real button click reads the box; Val takes the
        ' leading digits, so "45abc" gives 45 and "abc" gives 0.
        If sender Is BtnBusca Then ot_id = Val(TxtIDOT.Text)
        cad = "Select id,NroBus, FApertura, TManten, Conductor, Mecanico, Taller, Km, Comenta, FCierre, Estado From V_OrdenTrabajo WHERE ID=" & ot_id
        Dim dt As New System.Data.DataTable
        dt = cls.LlenarDT(cad)
        If dt.Rows.Count = 0 Then
            MsgBox("No se encontro el Numero de OT, verificar...", MsgBoxStyle.Critical, "Advertencia")
        Else
            Dim tallerExistente As String = dt.Rows(0)("Taller").ToString()
            ' An exact match is needed; if the taller is missing, a warning is shown and the rest
            ' of the order still loads.
            Dim indice As Integer = CboTaller.FindStringExact(tallerExistente)
            If indice >= 0 Then
                CboTaller.SelectedIndex = indice
            Else
                MsgBox("El taller '" & tallerExistente & "' no está en la lista de talleres.", MsgBoxStyle.Exclamation)
            End If
            ' Columns are read by position in the select list; setting the unit also fills the
            ' plate through the unit combo's handler. A DBNull in any of these columns raises an
            ' exception that this method does not catch.
            CboUnidad.Text = dt.Rows(0)(1)
            DtAperturaOt.Value = dt.Rows(0)(2)
            CboMantenimiento.Text = dt.Rows(0)(3)
            CboConductor.Text = dt.Rows(0)(4)
            CboMecanico.Text = dt.Rows(0)(5)
            TxtKm.Text = dt.Rows(0)(7)
            TxtObserv.Text = dt.Rows(0)(8)
            DtPCierre.Value = dt.Rows(0)(9)
            ' estado_ant is set before the state text, so the conclusion check in
            ' CboEstado_SelectedValueChanged sees no change for a stored 'OT Concluida'.
            estado_ant = dt.Rows(0)(10)
            CboEstado.Text = dt.Rows(0)(10)
            BtnModificar.Enabled = True
        End If
    End Sub

    Private Sub BtnModificar_Click(sender As Object, e As EventArgs) Handles BtnModificar.Click
        xnew = False
        Dim cur As String = CboEstado.Text
        ' estado_ant is set before the list reload so that any state event raised by the reload
        ' reverts to the current state; the typed text is then put back.
        estado_ant = cur
        cad = "Select proc_Nombre from ProcesosOT "
        cls.LlenarCBO(CboEstado, cad)
        CboEstado.Text = cur
        BtnBusca.Visible = False
        GrpDatOT.Enabled = True
        BtnGuardar.Enabled = True
        BtnModificar.Enabled = False
        BtnNuevo.Enabled = False
        BtnCancelar.Enabled = True
        ' The closing date stays locked while an existing order is edited.
        DtPCierre.Enabled = False
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Me.Close()
    End Sub

    Private Sub BtnAgregar_Click(sender As Object, e As EventArgs) Handles BtnAgregar.Click
        Dim mecanico As String
        Dim id_mecanico As Integer
        mecanico = CboMecanico2.Text
        id_mecanico = cls.buscarCodigo("Select emp_id From v_empleados WHERE Emp_Datos='" & mecanico.Replace("'", "''") & "'")
        ' Column 0 gets the id and column 1 the name; BtnGuardar reads only column 0.
        DgvMecanicos.Rows.Add(id_mecanico, mecanico)
    End Sub

    Private Sub DgvMecanicos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvMecanicos.CellContentClick

    End Sub

    Private Sub DgvMecanicos_DoubleClick(sender As Object, e As EventArgs) Handles DgvMecanicos.DoubleClick
        ' Guards against a double click when no row is current.
        If DgvMecanicos.CurrentRow Is Nothing Then Exit Sub
        Dim irow As Integer
        irow = DgvMecanicos.CurrentRow.Index
        DgvMecanicos.Rows.Remove(DgvMecanicos.Rows(irow))
    End Sub

    Private Sub BtnGuarda_Click(sender As Object, e As EventArgs) Handles BtnGuarda.Click
        ' Same position that CheckedChanged uses when the box is unticked.
        PnlMasMecanico.Location = New Point(726, 217)
        ChkResponsables.Checked = False
    End Sub

    Private Sub ChkResponsables_CheckedChanged(sender As Object, e As EventArgs) Handles ChkResponsables.CheckedChanged
        ' While the main mechanic is empty, a tick or an untick only shows the message, and the
        ' panel stays where it is.
        If CboMecanico.Text = "" Then
            MsgBox("Registra primero un personal,  luego puedes adicionar", MsgBoxStyle.Information, "Campo Vacio")
        Else
            If ChkResponsables.Checked = True Then
                PnlMasMecanico.Location = New Point(166, 218)
            Else
                PnlMasMecanico.Location = New Point(726, 217)
            End If
        End If
    End Sub

    Private Sub GrpDatOT_Enter(sender As Object, e As EventArgs) Handles GrpDatOT.Enter

    End Sub

    Private Sub CboEstado_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboEstado.SelectedIndexChanged

    End Sub

    Private Sub CboEstado_SelectedValueChanged(sender As Object, e As EventArgs) Handles CboEstado.SelectedValueChanged
        Dim ot_id As Integer
        Dim estado_temp As String
        ' For an unsaved order the text is "(Automatico)", Val returns 0, and the activity check
        ' is skipped. Only a change to 'OT Concluida' is checked; a refused one goes back to the
        ' state the order had.
        ot_id = Val(TxtIDOT.Text)
        estado_temp = estado_ant
        ' The state must actually change to 'OT Concluida' for an order already saved.
        If ot_id > 0 And CboEstado.Text = "OT Concluida" And CboEstado.Text <> estado_ant Then
            Dim cantEstados As Integer
            cad = "Select Count(Distinct Act_Estado)   From OTActividades where Act_ot_id=" & ot_id
            cantEstados = cls.buscarDato(cad)
            ' Conclusion needs exactly one distinct activity state, and it must be FINALIZADO; an
            ' order with no activities counts 0 and is refused, as is one whose activities have
            ' two different states.
            If cantEstados = 1 Then

                cad = "Select Distinct Act_Estado From OTActividades where Act_ot_id=" & ot_id
                Dim estado As String
                estado = cls.buscarDatostr(cad)
                If estado = "FINALIZADO" Then

                Else
                    MsgBox("Aun no puede Finalizar la OT tiene pendiente Actividades", MsgBoxStyle.Information, "OT en Proceso")
                    ' Putting the old text back may raise this handler again, but that text is not
                    ' a new 'OT Concluida', so the check does not repeat.
                    CboEstado.Text = estado_temp
                End If
            Else
                MsgBox("Aun no puede Finalizar la OT tiene pendiente Actividades", MsgBoxStyle.Information, "OT en Proceso")
                CboEstado.Text = estado_temp
            End If
        End If

    End Sub

    Private Sub BtnCancelar_Click(sender As Object, e As EventArgs) Handles BtnCancelar.Click
        ' Only the buttons and the group are reset; typed values, xnew and BtnGuardar keep their
        ' state.
        BtnNuevo.Enabled = True
        BtnModificar.Enabled = False
        BtnCancelar.Enabled = False
        GrpDatOT.Enabled = False
    End Sub

    Private Sub BtnEliminar_Click(sender As Object, e As EventArgs)

    End Sub
End Class
