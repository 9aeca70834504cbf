Imports RaldeLin

''' <summary>Workshop queries and reports: OT queries, activity catalogue, plan, unit history.</summary>
Namespace Taller
<Collection("Programa")>
Public Class ConsultasTallerTests

    ''' <summary>
    ''' Collects one column of a grid as text, leaving out the blank new-entry row, so assertions
    ''' compare only the loaded data. Convert.ToString turns a Nothing or DBNull cell into an empty
    ''' string rather than throwing.
    ''' </summary>
    Private Function Valores(grilla As DataGridView, col As String) As List(Of String)
        Return grilla.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) Convert.ToString(r.Cells(col).Value)).ToList()
    End Function

    <Fact>
    Public Sub ConsultaDeOTsConTodosYPorUnidadEstadoYExporta()
        ' Three OTs: an open and a concluded one for the same unit, and a concluded one for a
        ' second unit. The filters are judged by which of them come back.
        Dim u = NuevaUnidad()
        Dim abierta = NuevaOT(u, "OT Aperturada")
        Dim concluida = NuevaOT(u, "OT Concluida")
        Dim ajena = NuevaOT(NuevaUnidad(), "OT Concluida")
        Tablero()
        Ejecutar(Sub() Principal.ConsultaDeOTsToolStripMenuItem.PerformClick())
        Dim f = Esperado(Of FrmConsultaOT)()
        Ejecutar(Sub()
                     ' With the three "all" boxes checked, the test expects both units and both
                     ' states inside a two-day range. So the open OT and the other unit's OT must
                     ' both be listed.
                     f.DtFechaInicio.Value = Now.AddDays(-2)
                     f.DtFechaFinal.Value = Now
                     f.ChkTodos.Checked = True
                     f.ChkUnidades.Checked = True
                     f.Chkestado.Checked = True
                     f.btn_consultar.PerformClick()
                 End Sub)
        Dim todas = Leer(Function() Valores(f.DataGridView1, "NroOt"))
        Assert.Contains(CStr(abierta), todas)
        Assert.Contains(CStr(ajena), todas)
        ' Clearing the three "all" boxes makes the unit, state and local fields count. Unit u plus
        ' "OT Concluida" rules out the open OT, since its state differs, and the other unit's OT,
        ' since its unit differs.
        Ejecutar(Sub()
                     f.ChkUnidades.Checked = False
                     f.txtUnidad.Text = u.Nro
                     f.Chkestado.Checked = False
                     f.cboEstadoOT.Text = "OT Concluida"
                     f.ChkTodos.Checked = False
                     f.cboLocal.Text = "Taller-Lima"
                     f.btn_consultar.PerformClick()
                 End Sub)
        Assert.Equal({CStr(concluida)}, Leer(Function() Valores(f.DataGridView1, "NroOt")).ToArray())
        ' The mark is taken just before the report click, and Exportado(t) is read against it. The
        ' title and unit assertions therefore look at this export only.
        Dim t = Marca()
        Ejecutar(Sub() f.btnReporte.PerformClick())
        Dim libro = Exportado(t)
        Assert.Contains("Registro de Recepciones", libro)
        Assert.Contains(u.Nro, libro)
        Ejecutar(Sub() f.Close())
    End Sub

    <Fact>
    Public Sub ReporteDeOTsConsultaPorOTLimpiaYExporta()
        Dim u = NuevaUnidad()
        Dim ot = NuevaOT(u, "OT En Proceso")
        ' The activity's concept is created with sistema:=1, which the grid must show as "Sistema
        ' De Transmisión" in its Sistema column.
        NuevaActividad(ot, NuevoConcepto("Caja de cambios " & u.Nro, sistema:=1), "PROGRAMADO")
        Tablero()
        Ejecutar(Sub() Principal.ReporteDeOTsToolStripMenuItem.PerformClick())
        Dim f = Esperado(Of FrmConsultaOTS)()
        Ejecutar(Sub()
                     f.TxtOT.Text = CStr(ot)
                     f.BtnConsulta.PerformClick()
                 End Sub)
        Assert.Equal({CStr(ot)}, Leer(Function() Valores(f.DgvConsultasOT, "OT")).ToArray())
        Assert.Equal({"Sistema De Transmisión"}, Leer(Function() Valores(f.DgvConsultasOT, "Sistema")).ToArray())
        Assert.Equal({u.Placa}, Leer(Function() Valores(f.DgvConsultasOT, "Placa")).ToArray())
        Dim t = Marca()
        Ejecutar(Sub() f.BtnExporta.PerformClick())
        Assert.Contains(u.Placa, Exportado(t))
        ' BtnNuevo must empty the OT box. The second query then goes by plate alone and has to
        ' find the same single OT.
        Ejecutar(Sub()
                     f.BtnNuevo.PerformClick()
                     f.TxtPlaca.Text = u.Placa
                     f.BtnConsulta.PerformClick()
                 End Sub)
        Assert.Equal("", Leer(Function() f.TxtOT.Text))
        Assert.Equal({CStr(ot)}, Leer(Function() Valores(f.DgvConsultasOT, "OT")).ToArray())
        Ejecutar(Sub() f.Close())
    End Sub

    <Fact>
    Public Sub ElPlanDeMantenimientoSeCreaModificaYElimina()
        Dim u = NuevaUnidad()
        Dim c = NuevoConcepto("Regular valvulas " & u.Nro)
        Tablero()
        Ejecutar(Sub() Principal.ProgramacionPlanMantenimientoToolStripMenuItem.PerformClick())
        Dim f = Esperado(Of FrmPlanMante)()
        ' The model is typed into the search box before cmdNuevo, and the form fields follow. Plan
        ' "C1" with 60000 km maximum, 55000 km warning and 180 days is saved for the unit's model.
        Ejecutar(Sub()
                     f.cboBuscarMod.Text = u.Modelo
                     f.cmdNuevo.PerformClick()
                     f.cboModelo.Text = u.Modelo
                     f.cboConceptos.Text = "Regular valvulas " & u.Nro
                     f.cboPlan.Text = "C1"
                     f.txtkmsmaximo.Text = "60000"
                     f.txtkmsaviso.Text = "55000"
                     f.txtdias.Text = "180"
                     f.btnGuardar.PerformClick()
                 End Sub)
        ' The plan row is found by the unit's model id, so this expects exactly one
        ' PlanManteModelo row for a fresh model.
        Dim id = CInt(Escalar("SELECT pmm_id FROM PlanManteModelo WHERE pmm_mod_id=@p0", u.ModId))
        ' The row is read back as "plan max warning days". Plan "C1" is stored as pmm_pm_id 2, and
        ' the three numbers are stored as typed.
        Assert.Equal("2 60000 55000 180", Escalar("SELECT CAST(pmm_pm_id AS varchar(5)) + ' ' + CAST(pmm_km_maximo AS varchar(10)) + ' ' + CAST(pmm_km_alarma AS varchar(10)) + ' ' + CAST(pmm_alerta_dias AS varchar(10)) FROM PlanManteModelo WHERE pmm_id=@p0", id))
        Assert.Equal({"Regular valvulas " & u.Nro}, Leer(Function() Valores(f.DgvPlanMante, "Actividad")).ToArray())
        ' Modify keeps the selected row and changes only the maximum, so the same pmm_id must now
        ' hold 65000.
        Ejecutar(Sub()
                     f.btnModificar.PerformClick()
                     f.txtkmsmaximo.Text = "65000"
                     f.btnGuardar.PerformClick()
                 End Sub)
        Assert.Equal(65000, CInt(Escalar("SELECT pmm_km_maximo FROM PlanManteModelo WHERE pmm_id=@p0", id)))
        ' Delete removes the model's only plan row, which leaves a count of zero for that model.
        Ejecutar(Sub() f.BtnDelete.PerformClick())
        Assert.Equal(0, CInt(Escalar("SELECT COUNT(*) FROM PlanManteModelo WHERE pmm_mod_id=@p0", u.ModId)))
        ' "***" opens the catalogue, also while the activity list is open; an activity added there is
        ' in the list once it closes.
        Ejecutar(Sub()
                     Principal.ListadoActividadesSRLToolStripMenuItem.PerformClick()
                     f.cmdNuevo.PerformClick()
                 End Sub)
        ' The click is started without waiting, because the catalogue it opens keeps the click
        ' from returning. Esperar(listo) later waits for it after the catalogue is closed.
        Dim listo = SinEsperar(Sub() f.btnActividad.PerformClick())
        Dim cat = Esperado(Of frmConceptos)()
        ' The new activity is written straight to Conceptos while the catalogue is open. Only a
        ' reload of cboConceptos after the close can make it appear.
        Ejecutar("INSERT INTO Conceptos (concepto_nombre, concepto_estado, concepto_tipoman) VALUES (@p0, 'Activo', 'MP')", "Nueva actividad " & u.Nro)
        Cerrar(GetType(frmConceptos))
        Esperar(listo)
        Assert.Contains("Nueva actividad " & u.Nro, Leer(Function() f.cboConceptos.Items.Cast(Of String).ToList()))
        Ejecutar(Sub() f.Close())
    End Sub

    <Fact>
    Public Sub ControlPlanMuestraPlanYAlarmaDeLaPlaca()
        Dim u = NuevaUnidad()
        ' Plan 1, shown as "M", with a 10000 km maximum and an 8000 km alarm. A 9000 km reading
        ' sits between the two.
        NuevoPlan(u, NuevoConcepto("Cambio aceite " & u.Nro), 1, 10000, 8000)
        Lectura(u, 9000)
        ' A fuel load dated yesterday at 9000 km gives the unit a row whose KM the fuel grid must
        ' show once its plate is chosen.
        Ejecutar("INSERT INTO Petroleo (pet_fecha, pet_prov_id, pet_tipodoc_id, pet_bus_id, pet_cantidad, pet_precio, pet_us_id, pet_km) VALUES (@p0, 0, 1, @p1, 50, 15, 1, 9000)", Now.AddDays(-1), u.Id)
        Tablero()
        Ejecutar(Sub() Principal.CONSULTAToolStripMenuItem.PerformClick())
        Dim f = Esperado(Of FrmControlPlan)()
        ' Choosing the plate row drives the plan, activity and alarm grids. 9000 km passes the
        ' 8000 alarm but not the 10000 maximum, so the plate is in DgvAlarma.
        Ejecutar(Sub() Elegir(f.DgvCombustible, "Placa", u.Placa))
        Assert.Contains("9000", Leer(Function() Valores(f.DgvCombustible, "KM")))
        Assert.Equal({"M"}, Leer(Function() Valores(f.DataGridView1, "PlanM")).ToArray())
        Assert.Equal({"Cambio aceite " & u.Nro}, Leer(Function() Valores(f.DataGridView2, "Actividad")).ToArray())
        Assert.Contains(u.Placa, Leer(Function() Valores(f.DgvAlarma, "Placa")))
        Ejecutar(Sub() f.Close())
    End Sub

    <Fact>
    Public Sub ElCatalogoDeActividadesGuardaYSoloNivel3CreaPreventivas()
        ' Siguiente gives a number that keeps the activity names, the employee id and the user
        ' name apart from earlier runs.
        Dim n = Siguiente()
        Tablero()
        Ejecutar(Sub() Principal.ConceptosToolStripMenuItem.PerformClick())
        Dim f = Esperado(Of frmConceptos)()
        Ejecutar(Sub()
                     f.cmdNuevo.PerformClick()
                     f.txtnombre.Text = "Cambio de zapatas " & n
                     f.cboArea.Text = "Mecanica"
                     f.cboSistema.Text = "Sist. de Frenos"
                     f.CboTMante.Text = "Correctivo"
                     f.cboEstado.Text = "Activo"
                     ' The execution time is in minutes. The label shows it as hh:mm:ss: 90
                     ' minutes is 1 h 30 min, so "01:30:00".
                     f.TxtTmpEjec.Text = "90"
                     Assert.Equal("01:30:00", f.LblHoras.Text)
                     f.btnGuardar.PerformClick()
                 End Sub)
        ' The saved row is read as "area system type minutes state". Mecanica is stored as 3,
        ' "Sist. de Frenos" as 3 and "Correctivo" as MC.
        Assert.Equal("3 3 MC 90 Activo", Escalar("SELECT CAST(concepto_area_id AS varchar(5)) + ' ' + CAST(concepto_sist_id AS varchar(5)) + ' ' + concepto_tipoman + ' ' + CAST(concepto_tiempoejec AS varchar(10)) + ' ' + concepto_estado FROM Conceptos WHERE concepto_nombre=@p0", "Cambio de zapatas " & n))
        Ejecutar(Sub()
                     ' Filtering by name and picking the grid row loads the record into the
                     ' fields, which the system combo confirms before Modify.
                     f.txtdato.Text = "Cambio de zapatas " & n
                     Elegir(f.DataGridView1, "NombreActividad", "Cambio de zapatas " & n)
                     Assert.Equal("Sist. de Frenos", f.cboSistema.Text)
                     f.btnModificar.PerformClick()
                     f.txtnotas.Text = "Delanteras"
                     f.btnGuardar.PerformClick()
                 End Sub)
        Assert.Equal("Delanteras", Escalar("SELECT concepto_notas FROM Conceptos WHERE concepto_nombre=@p0", "Cambio de zapatas " & n))
        Ejecutar(Sub() f.Close())

        ' A level-2 user may not create preventive activities.
        Ejecutar("INSERT INTO T_EMPLEADOS (emp_id, emp_apellidos, emp_nombres, emp_estado, emp_local_id) VALUES (@p0, 'Taller', 'Dos', 'Activo', 5)", n)
        ' A user whose employee and privilege rows give priv_nivel 2 and password clave2, created
        ' directly in the tables.
        Ejecutar("INSERT INTO T_Privempleado (emp_id, priv_usuario, priv_clave, priv_clave2, priv_local, priv_coperaciones, priv_nivel, priv_loc_id, priv_areaEmpresarial, priv_estado) VALUES (@p0, @p1, 'clave2', 'clave2', 'Taller-Lima', 'Almacen-Lima', 2, 5, NULL, 'Activo')", n, "taller" & n)
        Ingresar("taller" & n, "clave2")
        ' The Finally logs the admin back in even when an assertion fails, so later tests in the
        ' collection do not run as the level-2 user.
        Try
            Assert.Equal(2, modgen.xnivel)
            ' Messages are cleared after login, so the check below sees only what the save
            ' produced.
            Limpiar()
            Ejecutar(Sub() Principal.ConceptosToolStripMenuItem.PerformClick())
            f = Esperado(Of frmConceptos)()
            Ejecutar(Sub()
                         f.cmdNuevo.PerformClick()
                         f.txtnombre.Text = "Preventiva " & n
                         f.CboTMante.Text = "Preventivo"
                         f.cboEstado.Text = "Activo"
                         f.btnGuardar.PerformClick()
                     End Sub)
            ' Saving a "Preventivo" activity as level 2 must show the refusal and leave no row
            ' with that name.
            Assert.Contains("Ud. no esta autorizado para crear Actividades Preventivas", Mensajes)
            Assert.Equal(0, CInt(Escalar("SELECT COUNT(*) FROM Conceptos WHERE concepto_nombre=@p0", "Preventiva " & n)))
            Ejecutar(Sub() f.Close())
        Finally
            IngresarAdmin()
        End Try
    End Sub

    <Fact>
    Public Sub HistoricoDeUnidadOTsActividadesHistoricoYExporta()
        Dim u = NuevaUnidad()
        ' This OT carries the comment "Choque lateral" and dias:=3. The test expects the history
        ' and both exports to show the comment, and a range starting yesterday to leave the OT
        ' out.
        Dim ot = NuevaOT(u, "OT Concluida", comentario:="Choque lateral", dias:=3)
        NuevaActividad(ot, NuevoConcepto("Planchado " & u.Nro), "FINALIZADO")
        ' A second unit's OT must not show up in the first unit's list.
        NuevaOT(NuevaUnidad(), "OT Concluida")
        Tablero()
        Ejecutar(Sub() Principal.HistoricoDeUnidadToolStripMenuItem.PerformClick())
        Dim f = Esperado(Of frmHistoricoBus)()
        Ejecutar(Sub()
                     f.txtpadron.Text = u.Nro
                     ' Pressing Enter in the unit box looks the unit up, and the plate box must
                     ' then hold its plate.
                     Enter(f.txtpadron)
                     Assert.Equal(u.Placa, f.txtplaca.Text)
                     f.btnOts.PerformClick()
                 End Sub)
        Assert.Equal({CStr(ot)}, Leer(Function() Valores(f.DataOts, "NroOt")).ToArray())
        Ejecutar(Sub()
                     ' With the date filter on and a range from yesterday to now, the OT is no
                     ' longer listed.
                     f.ChkFecha.Checked = True
                     f.DtFInicio.Value = Now.AddDays(-1)
                     f.DtFFin.Value = Now
                     f.btnOts.PerformClick()
                 End Sub)
        Assert.Empty(Leer(Function() Valores(f.DataOts, "NroOt")))
        Ejecutar(Sub() f.btnMp.PerformClick())
        Assert.Equal({"Planchado " & u.Nro}, Leer(Function() Valores(f.DgvActividad, "Actividad")).ToArray())
        ' Starting the range ten days back lets the history list include the OT's comment and its
        ' finished activity, and makes the history group visible.
        Ejecutar(Sub()
                     f.DtFInicio.Value = Now.AddDays(-10)
                     f.btnHistorico.PerformClick()
                 End Sub)
        Dim lista = Leer(Function() f.ListHistorico.Items.Cast(Of Object).Select(Function(x) CStr(x)).ToList())
        Assert.Contains(lista, Function(l) l.Contains("Choque lateral"))
        Assert.Contains(lista, Function(l) l.Contains("Planchado " & u.Nro))
        Assert.True(Leer(Function() f.grupoHistorico.Visible))
        Dim t = Marca()
        Ejecutar(Sub() f.btnexportarH.PerformClick())
        Dim libro = Exportado(t)
        Assert.Contains("Historico Unidad", libro)
        Assert.Contains("Choque lateral", libro)
        ' Turning the date filter off and querying again brings the OT back, so the OT export
        ' includes its comment.
        Ejecutar(Sub()
                     f.ChkFecha.Checked = False
                     f.btnOts.PerformClick()
                 End Sub)
        t = Marca()
        Ejecutar(Sub() f.BtnExport.PerformClick())
        Assert.Contains("Choque lateral", Exportado(t))
        Ejecutar(Sub() f.Close())
    End Sub
End Class

''' <summary>Km maintenance: the hub, semaphore, history per bus, due dates, predictive alerts, scheduling, parameters.</summary>
<Collection("Programa")>
Public Class MantenimientoTests

    ''' <summary>
    ''' Same grid reader as in ConsultasTallerTests: skips the new-entry row and turns empty cells
    ''' into "".
    ''' </summary>
    Private Function Valores(grilla As DataGridView, col As String) As List(Of String)
        Return grilla.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) Convert.ToString(r.Cells(col).Value)).ToList()
    End Function

    ''' <summary>
    ''' Loads the dashboard and opens the maintenance hub from the alerts button. Each test here
    ''' closes the hub itself.
    ''' </summary>
    Private Function AbrirHub() As FrmFrecuenciaMantenimiento
        Tablero()
        Ejecutar(Sub() Principal.BtnAlertas.PerformClick())
        Return Esperado(Of FrmFrecuenciaMantenimiento)()
    End Function

    <Fact>
    Public Sub ElSemaforoDeKmColoreaPorRecorrido()
        Dim u = NuevaUnidad()
        ' A single reading of 40000 km, which the semaphore shows under each of the three plans.
        Lectura(u, 40000)
        Dim hub = AbrirHub()
        Assert.Contains(u.Nro, Leer(Function() Valores(hub.DgvBuses, "Unidad")))
        Ejecutar(Sub() hub.BtnSemaforo.PerformClick())
        Dim s = Esperado(Of FrmAlertasMantenimiento)()
        ' The hub is disabled while the semaphore form is open and must be enabled again once it
        ' closes.
        Assert.False(Leer(Function() hub.Enabled))
        ' Raising OnActivated makes the semaphore form fill its grid as it does when it gets
        ' focus.
        Ejecutar(Sub() Evento(s, "OnActivated", EventArgs.Empty))
        Dim colores = Leer(Function()
                               Dim fila = s.DataGridViewSemaforo.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("Unidad").Value) = u.Nro)
                               ' Each plan cell is read as "km colour". At 40000 km, M is red, C1
                               ' yellow and C2 green.
                               Return String.Join(",", {"M", "C1", "C2"}.Select(Function(c) fila.Cells(c).Value.ToString() & " " & fila.Cells(c).Style.BackColor.Name))
                           End Function)
        Assert.Equal("40000 Red,40000 Yellow,40000 Green", colores)
        Ejecutar(Sub() s.Close())
        Assert.True(Leer(Function() hub.Enabled))
        Ejecutar(Sub() hub.Close())
    End Sub

    <Fact>
    Public Sub ElHistoricoDelBusMuestraMantenimientosYKmPorMes()
        Dim u = NuevaUnidad()
        Lectura(u, 20000)
        ' Two maintenance records in January of this year: plan 1 (M) on the 20th and plan 2 (C1)
        ' on the 21st, both at 15000 km.
        Ejecutar("INSERT INTO HistoricoMant VALUES (@p0, 1, @p1, 1, 15000)", u.Id, New Date(Now.Year, 1, 20))
        Ejecutar("INSERT INTO HistoricoMant VALUES (@p0, 2, @p1, 1, 15000)", u.Id, New Date(Now.Year, 1, 21))
        ' January this year adds 400 and 350 km (750 in total) and February 500 km, all under the
        ' unit's plate.
        Ejecutar("INSERT INTO RecorridoKm (rk_placa, rk_fecha, rk_km, rk_loc_id, rk_us_id) VALUES (@p0, @p1, 400, 5, 1)", u.Placa, New Date(Now.Year, 1, 10))
        Ejecutar("INSERT INTO RecorridoKm (rk_placa, rk_fecha, rk_km, rk_loc_id, rk_us_id) VALUES (@p0, @p1, 350, 5, 1)", u.Placa, New Date(Now.Year, 1, 11))
        Ejecutar("INSERT INTO RecorridoKm (rk_placa, rk_fecha, rk_km, rk_loc_id, rk_us_id) VALUES (@p0, @p1, 500, 5, 1)", u.Placa, New Date(Now.Year, 2, 11))
        ' Last year: June and August only, so months before them have no kilometres.
        Ejecutar("INSERT INTO RecorridoKm (rk_placa, rk_fecha, rk_km, rk_loc_id, rk_us_id) VALUES (@p0, @p1, 300, 5, 1)", u.Placa, New Date(Now.Year - 1, 6, 5))
        Ejecutar("INSERT INTO RecorridoKm (rk_placa, rk_fecha, rk_km, rk_loc_id, rk_us_id) VALUES (@p0, @p1, 200, 5, 1)", u.Placa, New Date(Now.Year - 1, 8, 5))
        Dim hub = AbrirHub()
        Ejecutar(Sub()
                     Elegir(hub.DgvBuses, "Unidad", u.Nro)
                     hub.BtnHistorico.PerformClick()
                 End Sub)
        Dim h = Esperado(Of FrmHistoricoMantxBus)()
        Assert.Equal("UNIDAD: " & u.Nro, Leer(Function() h.LabelUnidad.Text))
        ' One record each for M and C1 and none for C2, matching the two HistoricoMant rows.
        Assert.Equal(1, Leer(Function() h.DataGridViewM.Rows.Count))
        Assert.Equal(1, Leer(Function() h.DataGridViewC1.Rows.Count))
        Assert.Equal(0, Leer(Function() h.DataGridViewC2.Rows.Count))
        Assert.Contains("Enero", Leer(Function() h.cboMes.Items.Cast(Of Object).Select(Function(x) CStr(x)).ToList()))
        ' Year and month pick where the monthly kilometre list starts.
        Ejecutar(Sub()
                     h.cboAño.Text = CStr(Now.Year)
                     h.cboMes.Text = "Enero"
                 End Sub)
        ' Months come newest first with their summed km: Febrero 500, then Enero 400+350=750.
        Assert.Equal({"Febrero 500", "Enero 750"}, Leer(Function() h.DataGridViewKm.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value.ToString() & " " & CInt(r.Cells(2).Value)).ToArray()))
        ' August of last year starts the list at August, whatever months the kilometres cover.
        Ejecutar(Sub()
                     ' Starting at August of last year lists back to August and keeps out the June
                     ' 300 km.
                     h.cboAño.Text = CStr(Now.Year - 1)
                     h.cboMes.Text = "Agosto"
                 End Sub)
        ' Febrero 500, Enero 750 and then Agosto 200. Months of last year with no readings between
        ' them do not appear.
        Assert.Equal({"Febrero 500", "Enero 750", "Agosto 200"}, Leer(Function() h.DataGridViewKm.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value.ToString() & " " & CInt(r.Cells(2).Value)).ToArray()))
        Ejecutar(Sub() h.Close())
        Assert.True(Leer(Function() hub.Enabled))
        Ejecutar(Sub() hub.Close())
    End Sub

    <Fact>
    Public Sub ElVencimientoPorKmCalculaDiferenciaYSemaforo()
        Dim u = NuevaUnidad()
        ' Plan M with a 30000 km maximum and a 28000 km alarm.
        NuevoPlan(u, NuevoConcepto("Aceite " & u.Nro), 1, 30000, 28000)
        ' A reading ten days back at 100000 km, then 129500 now. The M maintenance five days ago
        ' was recorded at 100000 km.
        Lectura(u, 100000, dias:=10)
        Lectura(u, 129500)
        Ejecutar("INSERT INTO HistoricoMant VALUES (@p0, 1, @p1, 1, 100000)", u.Id, Now.Date.AddDays(-5))
        Tablero()
        ' BtnVerAdicionales opens the same hub as BtnAlertas.
        Ejecutar(Sub() Principal.BtnVerAdicionales.PerformClick())
        Dim hub = Esperado(Of FrmFrecuenciaMantenimiento)()
        Ejecutar(Sub() hub.BtnVencimientos.PerformClick())
        Dim f = Esperado(Of FrmConsultaVencimiento)()
        Ejecutar(Sub()
                     f.cbotipoManprev.Text = "M"
                     f.btnConsultar.PerformClick()
                 End Sub)
        Dim fila = Leer(Function()
                            Dim r = f.dgvDatos.Rows.Cast(Of DataGridViewRow).First(Function(x) CStr(x.Cells("Unidad").Value) = u.Nro)
                            Return String.Join(" ", r.Cells("Km_Maximo").Value, r.Cells("Recorrido").Value, r.Cells("Diferencia").Value, r.Cells("Semaforo").Value)
                        End Function)
        ' Recorrido = 129500 − 100000 = 29500 since the last M, and Diferencia = 30000 − 29500 =
        ' 500. It is past the 28000 alarm but below the maximum, so "Por Vencer".
        Assert.Equal("30000 29500 500 Por Vencer", fila)
        ' The count label must equal the number of grid rows.
        Assert.Equal(Leer(Function() f.dgvDatos.Rows.Count.ToString()), Leer(Function() f.lblcantidad.Text))
        Dim t = Marca()
        Ejecutar(Sub() f.btnExportar.PerformClick())
        Assert.Contains("Por Vencer", Exportado(t))
        Ejecutar(Sub()
                     Elegir(f.dgvDatos, "Unidad", u.Nro)
                     ' A double-click on the unit's row, raised as a cell event on column 0 of the
                     ' current row, must leave the plan type at "M".
                     Evento(f.dgvDatos, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, f.dgvDatos.CurrentCell.RowIndex))
                 End Sub)
        Assert.Equal("M", Leer(Function() f.cbotipoManprev.Text))
        Ejecutar(Sub()
                     f.Close()
                     hub.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub AlertasPredictivasListanLosPlanesEnAlarma()
        Dim u = NuevaUnidad()
        ' Plan 1 (M) with a 10000 maximum and 9000 alarm, and plan 2 with 60000 and 50000. Both
        ' monitor rows start at 20000 km with semaphore 4.
        NuevoPlan(u, NuevoConcepto("Aceite " & u.Nro), 1, 10000, 9000)
        NuevoPlan(u, NuevoConcepto("Frenos " & u.Nro), 2, 60000, 50000)
        Ejecutar("INSERT INTO MonitorMante (mmant_bus_id, mmant_pm_id, mmant_sem_id, mmant_km) VALUES (@p0, 1, 4, 20000), (@p0, 2, 4, 20000)", u.Id)
        ' At 30500 km both plans have 10500 km since 20000. That passes M's 10000 maximum
        ' ("Vencido") but not plan 2's 50000 alarm, so only M is listed.
        Lectura(u, 30500)
        Tablero()
        Ejecutar(Sub() Principal.BtnAlertaPrev.PerformClick())
        Dim f = Esperado(Of FrmAlertaProgramada)()
        Ejecutar(Sub()
                     f.TxtUnidad.Text = u.Nro
                     f.BtnVer.PerformClick()
                 End Sub)
        Assert.Equal({"M 10500 Vencido"}, Leer(Function() f.DgvAlertas.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("PlanM").Value & " " & r.Cells("Recorrido").Value & " " & r.Cells("Semaforo").Value).ToArray()))
        Ejecutar(Sub() f.Close())
    End Sub

    <Fact>
    Public Sub ProgramarMantenimientoCreaUnaOTProgramadaYValidaElKm()
        Dim u = NuevaUnidad()
        Tablero()
        Ejecutar(Sub() Principal.ProgramarMantenimientoToolStripMenuItem.PerformClick())
        Dim f = Esperado(Of FrmProgMant)()
        ' Messages are cleared first, so the check below sees only the km validation.
        Limpiar()
        Ejecutar(Sub()
                     f.CboUnidad.Text = u.Nro
                     f.CboMantenimiento.Text = "Preventivo"
                     f.CboTaller.Text = "Taller-Lurin"
                     ' "doce" is not numeric, so programming must be refused with the km message.
                     f.TxtKm.Text = "doce"
                     f.BtnProgramar.PerformClick()
                 End Sub)
        Assert.Contains("El kilometraje debe ser numerico", Mensajes)
        Ejecutar(Sub()
                     f.TxtKm.Text = "90000"
                     f.TxtAsunto.Text = "Mantenimiento C1"
                     f.DtFecha.Value = Now.AddDays(7)
                     f.BtnProgramar.PerformClick()
                 End Sub)
        ' The saved OT is read as "state local km". Taller-Lurin is stored as local 13, and the OT
        ' is created in state "OT Programada".
        Assert.Equal("OT Programada 13 90000", Escalar("SELECT ot_estado + ' ' + CAST(ot_loc_id AS varchar(5)) + ' ' + CAST(ot_km AS varchar(10)) FROM OrdenTrabajo WHERE ot_bus_id=@p0", u.Id))
        Assert.Contains(u.Nro, Leer(Function() Valores(f.DgvProgramadas, "Bus")))
        Ejecutar(Sub() f.Close())
    End Sub

    <Fact>
    Public Sub ControlMMYActividadesPendientes()
        Dim u = NuevaUnidad()
        ' One monitor row for plan 1 at semaphore 4 and 61000 km, shown back as "M 4 61000".
        Ejecutar("INSERT INTO MonitorMante (mmant_bus_id, mmant_pm_id, mmant_sem_id, mmant_km) VALUES (@p0, 1, 4, 61000)", u.Id)
        Dim ot = NuevaOT(u, "OT En Proceso")
        ' One activity is left PROGRAMADO and one FINALIZADO. The pending list must show only the
        ' first.
        NuevaActividad(ot, NuevoConcepto("Suspension " & u.Nro), "PROGRAMADO")
        NuevaActividad(ot, NuevoConcepto("Direccion " & u.Nro), "FINALIZADO")
        Tablero()
        Ejecutar(Sub() Principal.ControlMMToolStripMenuItem.PerformClick())
        Dim mm = Esperado(Of FrmControlMante)()
        Ejecutar(Sub()
                     mm.CboUnidad.Text = u.Nro
                     mm.BtnVer.PerformClick()
                 End Sub)
        Assert.Equal({"M 4 61000"}, Leer(Function() mm.DgvMonitor.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("PlanM").Value & " " & r.Cells("Semaforo").Value & " " & r.Cells("Km").Value).ToArray()))
        Ejecutar(Sub() mm.Close())
        Ejecutar(Sub() Principal.ActividadesPendientesToolStripMenuItem.PerformClick())
        Dim p = Esperado(Of FrmActividadPendiente)()
        Ejecutar(Sub()
                     p.DtInicio.Value = Now.AddDays(-2)
                     p.TxtUnidad.Text = u.Nro
                     ' Pressing Enter in the unit box runs the pending query for that unit from
                     ' two days back.
                     Enter(p.TxtUnidad)
                 End Sub)
        Assert.Equal({"Suspension " & u.Nro}, Leer(Function() Valores(p.DgvActividades, "Actividad")).ToArray())
        Ejecutar(Sub() p.Close())
    End Sub

    <Fact>
    Public Sub HistoricoListadoDeActividadesYCtrlAlertasAbrenSusFormularios()
        Tablero()
        Ejecutar(Sub() Principal.HistoricoToolStripMenuItem.PerformClick())
        Dim h = Esperado(Of frmHistoricoBus)()
        ' The history form opens as a child of the main window.
        Assert.True(Leer(Function() h.MdiParent Is Principal))
        Ejecutar(Sub() h.Close())
        Ejecutar(Sub() Principal.ListadoActividadesSRLToolStripMenuItem.PerformClick())
        Dim cat = Esperado(Of frmConceptos)()
        Assert.True(Leer(Function() cat.DataGridView1.Rows.Count > 0))
        Ejecutar(Sub() cat.Close())
        Ejecutar(Sub() Principal.CtrlAlertasToolStripMenuItem.PerformClick())
        Dim hub = Esperado(Of FrmFrecuenciaMantenimiento)()
        ' The hub's own close button is what closes it here.
        Ejecutar(Sub() hub.BtnCerrar.PerformClick())
    End Sub

    <Fact>
    Public Sub ParametrosActualizaRemuneracionYComisiones()
        ' Seeding runs only when the rows are missing, so the test can run again on the same
        ' database without key clashes.
        If CInt(Escalar("SELECT COUNT(*) FROM ParametroPlanilla WHERE parpla_id=1")) = 0 Then Ejecutar("INSERT INTO ParametroPlanilla (parpla_id, parpla_valor1) VALUES (1, 1025)")
        If CInt(Escalar("SELECT COUNT(*) FROM ParametroPlanilla WHERE parpla_id=2")) = 0 Then Ejecutar("INSERT INTO ParametroPlanilla (parpla_id, parpla_valor1) VALUES (2, 11000)")
        If CInt(Escalar("SELECT COUNT(*) FROM Afps WHERE afp_id=901")) = 0 Then
            Ejecutar("INSERT INTO Afps (afp_id, afp_nombre, afp_sistema) VALUES (901, 'AFP Prueba', 'SPP')")
            ' Two commission rows for the same AFP: 901 goes in the Mixta grid and 902 in the
            ' Flujo grid.
            Ejecutar("INSERT INTO AfpComisiones (afpcomi_id, afpcomi_afp_id, afpcomi_nombre, afpcomi_Fondo, afpcomi_Comision, afpcomi_Prima) VALUES (901, 901, 'Mixta', 10, 0, 1.37)")
            Ejecutar("INSERT INTO AfpComisiones (afpcomi_id, afpcomi_afp_id, afpcomi_nombre, afpcomi_Fondo, afpcomi_Comision, afpcomi_Prima) VALUES (902, 901, 'Flujo', 10, 1.55, 1.37)")
        End If
        Tablero()
        Ejecutar(Sub() Principal.ParámetrosToolStripMenuItem.PerformClick())
        Dim f = Esperado(Of FrmParametros)()
        ' Messages are cleared, so the count below holds only the confirmation shown for the first
        ' Enter.
        Limpiar()
        ' The queued answer replies No to the save confirmation, so 1200 is not written.
        Respuestas.Enqueue(DialogResult.No)
        Ejecutar(Sub()
                     f.Txtrmv.Text = "1200"
                     Evento(f.Txtrmv, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
                 End Sub)
        Assert.Equal(1, Mensajes.Count)
        Assert.NotEqual(1200D, CDec(Escalar("SELECT parpla_valor1 FROM ParametroPlanilla WHERE parpla_id=1")))
        ' A month-first machine culture still saves today's date (days after the 12th did not convert).
        Respuestas.Enqueue(DialogResult.Yes)
        Respuestas.Enqueue(DialogResult.Yes)
        Ejecutar(Sub()
                     Dim cultura = Threading.Thread.CurrentThread.CurrentCulture
                     ' The culture is switched to en-US for these saves and restored in the
                     ' Finally, so the rest of the run keeps the machine culture.
                     Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
                     Try
                         Evento(f.Txtrmv, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
                         f.Txtrma.Text = "12000"
                         Evento(f.Txtrma, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
                     Finally
                         Threading.Thread.CurrentThread.CurrentCulture = cultura
                     End Try
                 End Sub)
        Assert.Equal(1200D, CDec(Escalar("SELECT parpla_valor1 FROM ParametroPlanilla WHERE parpla_id=1")))
        ' The date of both parameters must be today even under en-US.
        Assert.Equal(Today, CDate(Escalar("SELECT parpla_fecha FROM ParametroPlanilla WHERE parpla_id=1")))
        Assert.Equal(12000D, CDec(Escalar("SELECT parpla_valor1 FROM ParametroPlanilla WHERE parpla_id=2")))
        Assert.Equal(Today, CDate(Escalar("SELECT parpla_fecha FROM ParametroPlanilla WHERE parpla_id=2")))
        Ejecutar(Sub()
                     Dim fila = f.DgvMixta.Rows.Cast(Of DataGridViewRow).First(Function(r) CInt(r.Cells(0).Value) = 901)
                     ' Editing a grid cell is enough to save it. Comisión of 901 becomes 1.47
                     ' while its Prima stays 1.37, and column 4 of the Flujo grid holds the Prima
                     ' of 902.
                     fila.Cells("Comision").Value = 1.47
                     Dim flujo = f.DgvFlujo.Rows.Cast(Of DataGridViewRow).First(Function(r) CInt(r.Cells(0).Value) = 902)
                     flujo.Cells(4).Value = 1.84
                 End Sub)
        Assert.Equal(1.47D, CDec(Escalar("SELECT afpcomi_Comision FROM AfpComisiones WHERE afpcomi_id=901")))
        Assert.Equal(1.37D, CDec(Escalar("SELECT afpcomi_Prima FROM AfpComisiones WHERE afpcomi_id=901")))
        Assert.Equal(1.84D, CDec(Escalar("SELECT afpcomi_Prima FROM AfpComisiones WHERE afpcomi_id=902")))
        Ejecutar(Sub() f.Close())
    End Sub

    <Fact>
    Public Sub ParametrosMuestraElTotalDeLaAfpComoLaSumaGuardada()
        If CInt(Escalar("SELECT COUNT(*) FROM Afps WHERE afp_id=903")) = 0 Then
            Ejecutar("INSERT INTO Afps (afp_id, afp_nombre, afp_sistema) VALUES (903, 'AFP Suma', 'SPP')")
            Ejecutar("INSERT INTO AfpComisiones (afpcomi_id, afpcomi_afp_id, afpcomi_nombre, afpcomi_Fondo, afpcomi_Comision, afpcomi_Prima) VALUES (903, 903, 'Mixta', 10, 1.6, 1.7)")
        End If
        Tablero()
        Ejecutar(Sub() Principal.ParámetrosToolStripMenuItem.PerformClick())
        Dim f = Esperado(Of FrmParametros)()
        ' Total is the sum of the saved Fondo, Comisión and Prima: 10 + 1.6 + 1.7 = 13.3, compared
        ' as a Decimal.
        Assert.Equal(Of Object)(13.3D, Leer(Function() f.DgvMixta.Rows.Cast(Of DataGridViewRow).First(Function(r) CInt(r.Cells(0).Value) = 903).Cells("Total").Value))
        Ejecutar(Sub() f.Close())
    End Sub

    <Fact>
    Public Sub AlmacenesListaLosAlmacenes()
        Tablero()
        Ejecutar(Sub() Principal.AlmacenesToolStripMenuItem.PerformClick())
        Dim f = Esperado(Of PARAMETROS_IC)()
        ' The list must hold the warehouse "Almacen-Lima" and not the workshop "Taller-Lima".
        Assert.Contains("Almacen-Lima", Leer(Function() Valores(f.DgwAlmacenes, "loc_nombre")))
        Assert.DoesNotContain("Taller-Lima", Leer(Function() Valores(f.DgwAlmacenes, "loc_nombre")))
        Ejecutar(Sub() f.Close())
    End Sub
End Class
End Namespace
