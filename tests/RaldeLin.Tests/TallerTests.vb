Imports System.IO
Imports System.IO.Compression
Imports System.Reflection
Imports RaldeLin

''' <summary>The OT board of MDIPrincipal and the work order form (FrmGeneraOT).</summary>
Namespace Taller
''' <summary>
''' Tests of the "Programa" xUnit collection never run in parallel with each other. That matters
''' because they all drive the single RaldeLin instance that Programa starts, and they share its
''' database.
''' </summary>
<Collection("Programa")>
Public Class TableroTests

    ''' <summary>
    ''' Reads the NroOT column of the board's grid on the UI thread, one string per row. Callers
    ''' compare these strings with CStr of the ids returned by NuevaOT.
    ''' </summary>
    Private Function Ots() As List(Of String)
        Return Leer(Function() Columna(Principal.DgvOts, "NroOT"))
    End Function

    <Fact>
    Public Sub LosEstadosListanSusOTsYLosContadores()
        Dim u = NuevaUnidad()
        ' With dias:=20, NuevaOT dates the ingreso 20 days and one hour back. That places this OT
        ' before Now minus 15 days, so it also counts in the lbllimiteapertura label checked
        ' below.
        Dim abierta = NuevaOT(u, "OT Aperturada", dias:=20)
        Dim proceso = NuevaOT(u, "OT En Proceso")
        Dim concluida = NuevaOT(u, "OT Concluida")
        Dim anulada = NuevaOT(u, "OT Anulada")
        Tablero()
        ' The default list (Activated): open and in-process OTs.
        Ejecutar(Sub() Principal.RdBAperturada.Checked = True)
        ' Raises Activated through the protected OnActivated, as Windows would on focus. This
        ' loads the default list of open and in-process OTs with RdBAperturada already checked.
        Ejecutar(Sub() Evento(Principal, "OnActivated", EventArgs.Empty))
        Assert.Contains(CStr(abierta), Ots())
        Assert.Contains(CStr(proceso), Ots())
        Assert.DoesNotContain(CStr(concluida), Ots())

        Ejecutar(Sub() Principal.RdBProceso.PerformClick())
        Assert.Contains(CStr(proceso), Ots())
        Assert.DoesNotContain(CStr(abierta), Ots())
        Assert.Equal("OT En Proceso", Leer(Function() Principal.GroupTaller2.Text))
        Ejecutar(Sub() Principal.RdBConcluidas.PerformClick())
        ' Other tests leave concluded OTs in the database, so the check is narrowed to this OT's
        ' number. It must appear exactly once in the concluded list.
        Assert.Equal({CStr(concluida)}, Ots().Where(Function(o) o = CStr(concluida)).ToArray())
        Assert.Equal("OT Concluidas", Leer(Function() Principal.GroupTaller2.Text))
        Ejecutar(Sub() Principal.RdBAnuladas.PerformClick())
        Assert.Contains(CStr(anulada), Ots())
        Ejecutar(Sub() Principal.RdBAperturada.PerformClick())
        Assert.Contains(CStr(abierta), Ots())
        Assert.DoesNotContain(CStr(proceso), Ots())

        ' Each label is compared with a count taken from the database at that moment, as text. The
        ' checks therefore hold whatever rows earlier tests left behind.
        Assert.Equal(Escalar("SELECT COUNT(*) FROM OrdenTrabajo WHERE ot_estado='OT Aperturada'").ToString(), Leer(Function() Principal.lblaperturada.Text))
        Assert.Equal(Escalar("SELECT COUNT(*) FROM OrdenTrabajo WHERE ot_estado='OT Aperturada' AND ot_fechaingreso < @p0", Now.AddDays(-15)).ToString(), Leer(Function() Principal.lbllimiteapertura.Text))
        Assert.Equal(Escalar("SELECT COUNT(*) FROM OrdenTrabajo WHERE ot_estado='OT Concluida'").ToString(), Leer(Function() Principal.lblconcluida.Text))
        Assert.StartsWith("Control Mantenimiento Alertas:(", Leer(Function() Principal.BtnAlertas.Text))
    End Sub

    <Fact>
    Public Sub VerTodasListaLasAbiertasYEnProceso()
        Dim u = NuevaUnidad()
        Dim abierta = NuevaOT(u, "OT Aperturada")
        Dim proceso = NuevaOT(u, "OT En Proceso")
        Dim concluida = NuevaOT(u, "OT Concluida")
        Tablero()
        ' BtnVer lists open and in-process OTs together, leaving out concluded ones, as the
        ' assertions below expect.
        Ejecutar(Sub() Principal.BtnVer.PerformClick())
        Assert.Contains(CStr(abierta), Ots())
        Assert.Contains(CStr(proceso), Ots())
        Assert.DoesNotContain(CStr(concluida), Ots())
    End Sub

    <Fact>
    Public Sub LaUnidadBuscaSusOTsDelEstadoMarcado()
        Dim u = NuevaUnidad()
        Dim otra = NuevaUnidad()
        Dim concluida = NuevaOT(u, "OT Concluida")
        NuevaOT(u, "OT Aperturada")
        NuevaOT(otra, "OT Concluida")
        Tablero()
        ' RdBConcluidas is clicked first, so the search for the unit typed in TxtPlaca runs
        ' against concluded OTs only. The result must hold just this unit's concluded OT: this
        ' unit's open OT and the other unit's concluded OT stay out.
        Ejecutar(Sub()
                     Principal.RdBConcluidas.PerformClick()
                     Principal.TxtPlaca.Text = u.Nro
                     Enter(Principal.TxtPlaca)
                 End Sub)
        Assert.Equal({CStr(concluida)}, Ots().ToArray())
    End Sub

    <Fact>
    Public Sub OTsSinActividadesPreventivasYCorrectivas()
        Dim u = NuevaUnidad()
        Dim c = NuevoConcepto("Cambio de aceite " & u.Nro)
        ' The assertions show that tipo 1 OTs are listed under RdBPreventiva and tipo 2 OTs under
        ' RdBCorrectiva. Only prevSin lacks both a type mismatch and an activity, since prevCon
        ' gets one through NuevaActividad.
        Dim prevSin = NuevaOT(u, "OT Aperturada", tipo:=1)
        Dim prevCon = NuevaOT(u, "OT Aperturada", tipo:=1)
        NuevaActividad(prevCon, c, "PROGRAMADO")
        Dim corrSin = NuevaOT(u, "OT Aperturada", tipo:=2)
        Tablero()
        Ejecutar(Sub()
                     Principal.RdBAperturada.PerformClick()
                     Principal.RdBPreventiva.Checked = True
                     Principal.BtnOTSinActividad.PerformClick()
                 End Sub)
        Assert.Contains(CStr(prevSin), Ots())
        Assert.DoesNotContain(CStr(prevCon), Ots())
        Assert.DoesNotContain(CStr(corrSin), Ots())
        Assert.Equal("Lista de Ordenes de Trabajo SIN ACTIVIDADES", Leer(Function() Principal.GroupTaller2.Text))
        Ejecutar(Sub()
                     Principal.RdBCorrectiva.Checked = True
                     Principal.BtnOTSinActividad.PerformClick()
                 End Sub)
        Assert.Contains(CStr(corrSin), Ots())
        Assert.DoesNotContain(CStr(prevSin), Ots())
    End Sub

    <Fact>
    Public Sub ElDiagnosticoSeEditaConDobleClicYSeCancela()
        Dim u = NuevaUnidad()
        Dim ot = NuevaOT(u, "OT Aperturada")
        Tablero()
        ' Elegir makes the OT the grid's current row before the double click, which opens the
        ' diagnosis panel for it. The next assertion expects the panel shown and Grouptaller1
        ' disabled while it is open.
        Ejecutar(Sub()
                     Principal.BtnVer.PerformClick()
                     Elegir(Principal.DgvOts, "NroOT", ot)
                     Evento(Principal.DgvOts, "OnDoubleClick", EventArgs.Empty)
                 End Sub)
        Assert.True(Leer(Function() Principal.GrpDiagnostico.Visible AndAlso Not Principal.Grouptaller1.Enabled))
        Ejecutar(Sub()
                     Principal.TxtDiagnostico.Text = "Falla de frenos, no arranca"
                     Principal.BtnCancelar.PerformClick()
                 End Sub)
        ' NuevaOT stores an empty ot_diagnostico. After Cancelar the column must still be empty,
        ' so the typed text was not saved.
        Assert.Equal("", CStr(Escalar("SELECT ot_diagnostico FROM OrdenTrabajo WHERE ot_id=@p0", ot)))
        ' The OT is chosen again and double-clicked a second time. This time Actualizar writes the
        ' diagnosis, hides the panel and enables Grouptaller1 again.
        Ejecutar(Sub()
                     Principal.RdBAperturada.Checked = True
                     Elegir(Principal.DgvOts, "NroOT", ot)
                     Evento(Principal.DgvOts, "OnDoubleClick", EventArgs.Empty)
                     Principal.TxtDiagnostico.Text = "Falla de frenos, no arranca"
                     Principal.BtnActualizar.PerformClick()
                 End Sub)
        Assert.Equal("Falla de frenos, no arranca", CStr(Escalar("SELECT ot_diagnostico FROM OrdenTrabajo WHERE ot_id=@p0", ot)))
        Assert.False(Leer(Function() Principal.GrpDiagnostico.Visible))
        Assert.True(Leer(Function() Principal.Grouptaller1.Enabled))
    End Sub

    <Fact>
    Public Sub ExportarLlevaLaGrillaAExcel()
        Dim u = NuevaUnidad()
        NuevaOT(u, "OT Aperturada", comentario:="Revisar luces " & u.Nro)
        Tablero()
        ' Marca is taken before the export starts, so Exportado reads only workbooks written by
        ' this click. Button2 exports the grid that BtnVer filled, and the header and this OT's
        ' comment must appear in the file.
        Dim t = Marca()
        Ejecutar(Sub()
                     Principal.BtnVer.PerformClick()
                     Principal.Button2.PerformClick()
                 End Sub)
        Dim libro = Exportado(t)
        Assert.Contains("NroOT", libro)
        Assert.Contains("Revisar luces " & u.Nro, libro)
    End Sub

    ''' <summary>
    ''' Personal makes sure the driver and mechanics exist before the form fills its combos. Limpiar
    ''' drops earlier message boxes so the caller can assert that opening the form showed none. Both
    ''' buttons return at once, so Ejecutar finishes and Esperado then waits for the visible
    ''' FrmGeneraOT.
    ''' </summary>
    Private Function NuevoFormOT(Optional menu As Boolean = False) As FrmGeneraOT
        Personal()
        Tablero()
        Limpiar()
        Ejecutar(Sub()
                     If menu Then Principal.RegistrarOTsMenuItem.PerformClick() Else Principal.btnAperturarOT.PerformClick()
                 End Sub)
        Return Esperado(Of FrmGeneraOT)()
    End Function

    ''' <summary>
    ''' Must run on the UI thread, inside Ejecutar. BtnNuevo comes first so the remaining fields are
    ''' set on a fresh OT. Every combo is set by its text, which is why the staff constants match
    ''' the combo items exactly.
    ''' </summary>
    Private Sub Llenar(f As FrmGeneraOT, u As Unidad, Optional taller As String = "Taller-Lima")
        f.BtnNuevo.PerformClick()
        f.CboUnidad.Text = u.Nro
        f.CboMantenimiento.Text = "Preventivo"
        f.CboConductor.Text = Conductor
        f.CboMecanico.Text = Mecanico
        f.CboTaller.Text = taller
        f.TxtKm.Text = "120500"
        f.TxtObserv.Text = "Mantenimiento M " & u.Nro
    End Sub

    <Fact>
    Public Sub AperturarOTGuardaLaOTSusAlertasYMecanicos()
        Dim u = NuevaUnidad()
        Dim f = NuevoFormOT()
        Assert.Empty(Mensajes)
        ' The second mechanic is added through ChkResponsables and BtnAgregar before saving. That
        ' second mechanic ends up in MasResponsables, not in OrdenTrabajo.
        Ejecutar(Sub()
                     Llenar(f, u)
                     Assert.Equal(u.Placa, f.CboPlaca.Text)
                     f.ChkResponsables.Checked = True
                     f.CboMecanico2.Text = Mecanico2
                     f.BtnAgregar.PerformClick()
                     f.BtnGuarda.PerformClick()
                     f.BtnGuardar.PerformClick()
                 End Sub)
        ' The unit was just created, so the highest ot_id for its bus is the OT this form saved.
        ' The form must also show that number in TxtIDOT.
        Dim ot = CInt(Escalar("SELECT MAX(ot_id) FROM OrdenTrabajo WHERE ot_bus_id=@p0", u.Id))
        Assert.Equal(CStr(ot), Leer(Function() f.TxtIDOT.Text))
        ' The expected values trace back to the helpers: loc 5 for Taller-Lima, 901 for the
        ' driver, 902 for the first mechanic, and 120500 as typed in TxtKm. Employee 903, the
        ' second mechanic, is checked in MasResponsables below.
        Dim fila = Consultar("SELECT ot_estado, ot_km, ot_loc_id, ot_emp_id, ot_emp_id2, ot_Comentario FROM OrdenTrabajo WHERE ot_id=@p0", ot).Rows(0)
        Assert.Equal("OT Aperturada", fila(0))
        Assert.Equal(120500, CInt(fila(1)))
        Assert.Equal(5, CInt(fila(2)))
        Assert.Equal(901, CInt(fila(3)))
        Assert.Equal(902, CInt(fila(4)))
        ' Opening a Preventivo OT should leave one alert of tipoman 1 for this OT and unit, plus
        ' at least one MonitorMante row for the bus.
        Assert.Equal(1, CInt(Escalar("SELECT COUNT(*) FROM Alertas WHERE alert_otid=@p0 AND alert_bus_id=@p1 AND alert_tipoman_id=1", ot, u.Id)))
        Assert.True(CInt(Escalar("SELECT COUNT(*) FROM MonitorMante WHERE mmant_bus_id=@p0", u.Id)) > 0)
        Assert.Equal(903, CInt(Escalar("SELECT resp_emp_id FROM MasResponsables WHERE resp_ot_id=@p0", ot)))
        Ejecutar(Sub() f.Close())
    End Sub

    ''' <summary>
    ''' Three rejections are checked against the same open form in turn: a future date, an unknown
    ''' workshop name, and a unit that already has an open OT. In each case no new OT must be
    ''' written for the unit.
    ''' </summary>
    <Fact>
    Public Sub AperturarOTRechazaFechaFuturaTallerInvalidoYOTAbierta()
        Dim u = NuevaUnidad()
        Dim f = NuevoFormOT(menu:=True)
        Ejecutar(Sub()
                     Llenar(f, u)
                     f.DtAperturaOt.Value = Now.AddDays(2)
                     f.BtnGuardar.PerformClick()
                 End Sub)
        Assert.Contains("La fecha de apertura de la OT no puede ser mayor a la fecha actual", Mensajes)
        Ejecutar(Sub()
                     ' Five minutes back passes the date check. The workshop is then set to a name
                     ' no local has, so only the workshop check fails.
                     f.DtAperturaOt.Value = Now.AddMinutes(-5)
                     f.CboTaller.Text = "Taller-Marte"
                     f.BtnGuardar.PerformClick()
                 End Sub)
        Assert.Contains("El Nombre del taller es inválido o no existe, no se guardo la OT", Mensajes)
        Assert.Equal(0, CInt(Escalar("SELECT COUNT(*) FROM OrdenTrabajo WHERE ot_bus_id=@p0", u.Id)))
        ' An open OT is inserted straight into the database. Limpiar clears the earlier messages
        ' so the next assertion only sees what this third attempt shows.
        NuevaOT(u, "OT Aperturada")
        Limpiar()
        Ejecutar(Sub()
                     f.CboTaller.Text = "Taller-Lima"
                     f.BtnGuardar.PerformClick()
                 End Sub)
        Assert.Contains(Mensajes, Function(m) m.StartsWith("Existen (1) OTs Aperturadas para esta Unidad"))
        ' The single OT is the one just inserted, so the form saved nothing on the third attempt.
        Assert.Equal(1, CInt(Escalar("SELECT COUNT(*) FROM OrdenTrabajo WHERE ot_bus_id=@p0", u.Id)))
        Ejecutar(Sub() f.Close())
    End Sub

    ''' <summary>Opens "Editar OT" (modal) for the OT, runs the steps on it and closes it.</summary>
    Private Sub EditarOT(ot As Integer, pasos As Action(Of FrmGeneraOT))
        ' The OT is made the board's current row, and Editar OT opens on it. The caller must pass
        ' an OT that BtnVer lists, meaning an open or in-process one.
        Tablero()
        Ejecutar(Sub()
                     Principal.BtnVer.PerformClick()
                     Elegir(Principal.DgvOts, "NroOT", ot)
                 End Sub)
        Limpiar()
        ' Editar OT opens modally, and its click does not return until the dialog closes.
        ' SinEsperar queues the click instead, and the Ejecutar calls of the steps then run inside
        ' the dialog's own message loop.
        Dim listo = SinEsperar(Sub() Principal.btnEditarOT.PerformClick())
        Dim f = Esperado(Of FrmGeneraOT)()
        Try
            Ejecutar(Sub() pasos(f))
        Finally
            Cerrar(GetType(FrmGeneraOT))
            Esperar(listo)
        End Try
    End Sub

    <Fact>
    Public Sub EditarOTCambiaElEstadoYConcluyeConHistorico()
        Dim u = NuevaUnidad()
        Dim ot = NuevaOT(u, "OT Aperturada", km:=80000)
        Dim c = NuevoConcepto("Filtro de aire " & u.Nro)
        Dim act = NuevaActividad(ot, c, "PROGRAMADO", pm:=1)
        EditarOT(ot, Sub(f)
                         ' The dialog loads the OT's saved unit and driver before BtnModificar
                         ' enables editing.
                         Assert.Equal(u.Nro, f.CboUnidad.Text)
                         Assert.Equal(Conductor, f.CboConductor.Text)
                         f.BtnModificar.PerformClick()
                         Assert.Equal("OT Aperturada", f.CboEstado.Text)
                         f.CboEstado.Text = "OT En Proceso"
                         f.TxtObserv.Text = "Con repuestos"
                         f.BtnGuardar.PerformClick()
                     End Sub)
        Assert.Contains("Operación realizada correctamente.", Mensajes)
        Assert.Equal("OT En Proceso", Escalar("SELECT ot_estado FROM OrdenTrabajo WHERE ot_id=@p0", ot))
        Assert.Equal("Con repuestos", Escalar("SELECT ot_Comentario FROM OrdenTrabajo WHERE ot_id=@p0", ot))

        ' An unfinished activity keeps the OT from concluding.
        EditarOT(ot, Sub(f)
                         f.BtnModificar.PerformClick()
                         Assert.Equal("OT En Proceso", f.CboEstado.Text)
                         ' While the OT still has a PROGRAMADO activity, the form puts the state
                         ' back to OT En Proceso as soon as Concluida is chosen. The save then
                         ' reports the pending activities.
                         f.CboEstado.Text = "OT Concluida"
                         Assert.Equal("OT En Proceso", f.CboEstado.Text)
                         f.BtnGuardar.PerformClick()
                     End Sub)
        Assert.Contains("Aun no puede Finalizar la OT tiene pendiente Actividades", Mensajes)
        Assert.Equal("OT En Proceso", Escalar("SELECT ot_estado FROM OrdenTrabajo WHERE ot_id=@p0", ot))

        ' The activity is finished directly in the database. This lets the third edit conclude the
        ' OT, which must write one HistoricoMant row with the unit, tipo 1 and the OT's km of
        ' 80000.
        Ejecutar("UPDATE OTActividades SET act_estado='FINALIZADO' WHERE act_id=@p0", act)
        EditarOT(ot, Sub(f)
                         f.BtnModificar.PerformClick()
                         f.CboEstado.Text = "OT Concluida"
                         f.BtnGuardar.PerformClick()
                     End Sub)
        Assert.Equal("OT Concluida", Escalar("SELECT ot_estado FROM OrdenTrabajo WHERE ot_id=@p0", ot))
        Dim h = Consultar("SELECT his_bus_id, his_tipoMant_id, his_km FROM HistoricoMant WHERE his_ot_id=@p0", ot)
        Assert.Equal(1, h.Rows.Count)
        Assert.Equal(u.Id, CInt(h.Rows(0)(0)))
        Assert.Equal(1, CInt(h.Rows(0)(1)))
        Assert.Equal(80000, CInt(h.Rows(0)(2)))
    End Sub

    <Fact>
    Public Sub UnaOTConcluidaNoSeEditaYBuscarCargaElNumeroEscrito()
        Dim u = NuevaUnidad()
        Dim ot = NuevaOT(u, "OT Concluida", comentario:="Cerrada")
        Dim otra = NuevaOT(NuevaUnidad(), "OT Aperturada", comentario:="Otra OT")
        ' "Editar OT" lists the open ones; the concluded OT is loaded with "Buscar".
        EditarOT(otra, Sub(f)
                           f.BtnNuevo.PerformClick()
                           f.BtnBuscar.PerformClick()
                           f.TxtIDOT.Text = CStr(ot)
                           f.BtnBusca.PerformClick()
                           Assert.Equal("Cerrada", f.TxtObserv.Text)
                           Assert.Equal(u.Nro, f.CboUnidad.Text)
                           f.BtnModificar.PerformClick()
                           f.TxtObserv.Text = "Cambiada"
                           f.BtnGuardar.PerformClick()
                       End Sub)
        ' Saving a concluded OT is refused with a message, and its comment stays as it was
        ' written.
        Assert.Contains("La OT ya fue finalizada, no puede hacer cambios", Mensajes)
        Assert.Equal("Cerrada", Escalar("SELECT ot_Comentario FROM OrdenTrabajo WHERE ot_id=@p0", ot))
    End Sub

    <Fact>
    Public Sub RepuestosAbreLosValesDeLaOTSeleccionada()
        Dim u = NuevaUnidad()
        Dim ot = NuevaOT(u, "OT Aperturada")
        Tablero()
        Ejecutar(Sub()
                     Principal.BtnVer.PerformClick()
                     Elegir(Principal.DgvOts, "NroOT", ot)
                 End Sub)
        ' FrmOTRepuestos is modal, so it is opened through SinEsperar. Its labels are read with
        ' Leer while the dialog's loop runs. The model label only has to contain the model name.
        Dim listo = SinEsperar(Sub() Principal.BtnRepuestos.PerformClick())
        Dim f = Esperado(Of FrmOTRepuestos)()
        Assert.Equal(CStr(ot), Leer(Function() f.LblOT.Text))
        Assert.Equal(u.Nro, Leer(Function() f.LblUnidad.Text))
        Assert.Contains(u.Modelo, Leer(Function() f.lblModelo.Text))
        Ejecutar(Sub() f.Close())
        Esperar(listo)
    End Sub
End Class

''' <summary>An OT's activities: FrmOTActividad and the forms it opens.</summary>
<Collection("Programa")>
Public Class ActividadesTests

    ''' <summary>Opens "Actividades" (modal) for the OT from the board, runs the steps and closes it.</summary>
    Private Sub ConActividades(ot As Integer, pasos As Action(Of FrmOTActividad))
        ' Unlike EditarOT, pasos runs on the test thread, so each step wraps its own UI work in
        ' Ejecutar or Leer. Waits such as Esperado are only possible from here.
        Tablero()
        Ejecutar(Sub()
                     Principal.BtnVer.PerformClick()
                     Elegir(Principal.DgvOts, "NroOT", ot)
                 End Sub)
        Limpiar()
        Dim listo = SinEsperar(Sub() Principal.btnactividad.PerformClick())
        Dim f = Esperado(Of FrmOTActividad)()
        Try
            pasos(f)
        Finally
            ' Closes any of the forms a step may have opened, including the timer, detail and
            ' search forms, along with the modal activities form. Then it waits for the
            ' btnactividad click to return.
            Cerrar(GetType(FrmCronometroActividad), GetType(FrmOTdetalleAct), GetType(FrmBuscarActividad), GetType(FrmOTActividad))
            Esperar(listo)
        End Try
    End Sub

    ''' <summary>
    ''' Activity names in the grid's current filter, read on the UI thread.
    ''' </summary>
    Private Function Actividades(f As FrmOTActividad) As List(Of String)
        Return Leer(Function() Columna(f.DgvDatos, "Actividad"))
    End Function

    <Fact>
    Public Sub ActividadesMuestraLasDeLaOTPorEstado()
        Dim u = NuevaUnidad()
        Dim ot = NuevaOT(u, "OT En Proceso")
        NuevaActividad(ot, NuevoConcepto("Engrase " & u.Nro), "PROGRAMADO")
        NuevaActividad(ot, NuevoConcepto("Frenos " & u.Nro), "PROCESO")
        NuevaActividad(ot, NuevoConcepto("Luces " & u.Nro), "FINALIZADO")
        ConActividades(ot, Sub(f)
            Assert.Equal(CStr(ot), Leer(Function() f.lblot.Text))
            Assert.Equal(u.Nro, Leer(Function() f.lblunidad.Text))
            Assert.Equal(u.Placa, Leer(Function() f.Lblplaca.Text))
            ' With no filter all three activities show. Each radio button then keeps one state:
            ' Pendiente keeps PROGRAMADO, Proceso keeps PROCESO, and Finalizado keeps FINALIZADO.
            Assert.Equal(3, Actividades(f).Count)
            Ejecutar(Sub() f.RdbPendiente.Checked = True)
            Assert.Equal({"Engrase " & u.Nro}, Actividades(f).ToArray())
            Ejecutar(Sub() f.RdbProceso.Checked = True)
            Assert.Equal({"Frenos " & u.Nro}, Actividades(f).ToArray())
            Ejecutar(Sub() f.RdbFinalizado.Checked = True)
            Assert.Equal({"Luces " & u.Nro}, Actividades(f).ToArray())
            Ejecutar(Sub() f.RdbTodos.Checked = True)
            Assert.Equal(3, Actividades(f).Count)
                       End Sub)
    End Sub

    <Fact>
    Public Sub AgregarPonePlanPreventivoYCorrectivoALaOT()
        Dim u = NuevaUnidad()
        Dim aceite = NuevoConcepto("Aceite motor " & u.Nro)
        Dim filtro = NuevoConcepto("Filtro petroleo " & u.Nro)
        ' Both plan rows belong to the unit's model with pm 1, maximum km 30000 and alarm km
        ' 25000. They are the two activities that plan "M" is expected to list on the second pass.
        NuevoPlan(u, aceite, 1, 30000, 25000)
        NuevoPlan(u, filtro, 1, 30000, 25000)
        Dim correctiva = NuevoConcepto("Soldar chasis " & u.Nro, tipoman:="MC")
        Dim ot = NuevaOT(u, "OT Aperturada", km:=61000)
        ' An alert and a MonitorMante row (sem 1, km 0) are prepared for the OT. Adding plan
        ' activities is expected to fill DetAlerta under that alert and to rewrite that monitor
        ' row.
        Ejecutar("INSERT INTO Alertas (alert_otid, alert_bus_id, alert_tipoman_id) VALUES (@p0, @p1, 1)", ot, u.Id)
        Ejecutar("INSERT INTO MonitorMante (mmant_bus_id, mmant_pm_id, mmant_sem_id, mmant_km) VALUES (@p0, 1, 1, 0)", u.Id)
        ConActividades(ot, Sub(f)
            For vez As Integer = 1 To 2
                ' btnagregar returns at once, so FrmBuscarActividad is not modal. Each pass finds
                ' the newly shown search form through Esperado.
                Ejecutar(Sub() f.btnagregar.PerformClick())
                Dim b = Esperado(Of FrmBuscarActividad)()
                If vez = 2 Then
                    Assert.Contains("M", Leer(Function() b.CboPlan.Items.Cast(Of String).ToList()))
                    Ejecutar(Sub()
                                 b.CboPlan.Text = "M"
                                 b.BtnLlenarActividad.PerformClick()
                                 Assert.Equal(2, b.DgvActividades.Rows.Count)
                                 b.BtnAgregar.PerformClick()
                             End Sub)
                Else
                    Ejecutar(Sub()
                                 ' First pass: with plan "MCP", Agregar is pressed before anything
                                 ' is listed. Then the list is filled, searched for the corrective
                                 ' concept, and only that concept is added.
                                 b.CboPlan.Text = "MCP"
                                 ' Agregar before any activity is listed adds nothing.
                                 b.BtnAgregar.PerformClick()
                                 b.BtnLlenarActividad.PerformClick()
                                 b.TxtBusca.Text = "Soldar chasis " & u.Nro
                                 Elegir(b.DgvActividades, "concepto_id", correctiva)
                                 b.BtnAgregar.PerformClick()
                             End Sub)
                End If
                ' Adding closes the search form. The loop waits until no visible one remains, so
                ' the second pass cannot pick up the closing form.
                Esperar(Function() Not Abiertos().OfType(Of FrmBuscarActividad).Any(Function(x) x.Visible))
            Next
            ' One corrective activity plus two plan activities gives three. All must be stored as
            ' PROGRAMADO and SinInicio.
            Assert.Equal(3, Actividades(f).Count)
            Assert.Contains("Soldar chasis " & u.Nro, Actividades(f))
            Dim filas = Consultar("SELECT act_pm_id, act_estado, act_estadotiempo, act_tiempoEjec FROM OTActividades WHERE act_ot_id=@p0 ORDER BY act_id", ot)
            Assert.Equal(3, filas.Rows.Count)
            Assert.All(filas.Rows.Cast(Of DataRow), Sub(r)
                                                       Assert.Equal("PROGRAMADO", r(1))
                                                       Assert.Equal("SinInicio", r(2))
                                                   End Sub)
            Assert.Equal(4, CInt(filas.Rows(0)(0)))
            ' The preventive plan marks the unit's monitor (sem 4, km of the OT), for the bus of this OT.
            Assert.Equal("4 61000", CStr(Escalar("SELECT CAST(mmant_sem_id AS varchar(5)) + ' ' + CAST(mmant_km AS varchar(10)) FROM MonitorMante WHERE mmant_bus_id=@p0 AND mmant_pm_id=1", u.Id)))
            ' Two detail rows are expected under the OT's alert, one for each of the two plan
            ' activities added.
            Assert.Equal(2, CInt(Escalar("SELECT COUNT(*) FROM DetAlerta d INNER JOIN Alertas a ON a.alert_id=d.detal_alert_id WHERE a.alert_otid=@p0", ot)))
                       End Sub)
    End Sub

    <Fact>
    Public Sub EliminarBorraLasActividadesMarcadasSoloAlConfirmar()
        Dim u = NuevaUnidad()
        Dim ot = NuevaOT(u, "OT En Proceso")
        Dim a1 = NuevaActividad(ot, NuevoConcepto("Pintura " & u.Nro), "PROGRAMADO")
        Dim a2 = NuevaActividad(ot, NuevoConcepto("Tapiz " & u.Nro), "PROGRAMADO")
        ConActividades(ot, Sub(f)
            ' ContestarMensajes answers the confirmation box with the next queued result. No must
            ' leave both activities, and the queued Yes must then delete the marked one.
            Respuestas.Enqueue(DialogResult.No)
            Ejecutar(Sub()
                         Elegir(f.DgvDatos, "Act_id", a1)
                         f.BtnEliminar.PerformClick()
                     End Sub)
            Assert.Equal(2, CInt(Escalar("SELECT COUNT(*) FROM OTActividades WHERE act_ot_id=@p0", ot)))
            Respuestas.Enqueue(DialogResult.Yes)
            Ejecutar(Sub()
                         Elegir(f.DgvDatos, "Act_id", a1)
                         f.BtnEliminar.PerformClick()
                     End Sub)
            Assert.Contains("Actividades eliminadas", Mensajes)
            ' Only the second activity remains in the database, and the grid is reloaded to show
            ' only its name.
            Assert.Equal({a2}, Consultar("SELECT act_id FROM OTActividades WHERE act_ot_id=@p0", ot).Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))).ToArray())
            Assert.Equal({"Tapiz " & u.Nro}, Actividades(f).ToArray())
                       End Sub)
    End Sub

    ''' <summary>Clicks the "Cronómetro" cell of the activity and presses a button of the timer.</summary>
    Private Sub Cronometro(f As FrmOTActividad, act As Integer, boton As Func(Of FrmCronometroActividad, Button), Optional habilitados As String = Nothing)
        ' listo is assigned inside Ejecutar because the row index is known only on the UI thread.
        ' The cell click opens the timer modally, so SinEsperar queues it and this Ejecutar
        ' returns.
        Dim listo As Func(Of Boolean) = Nothing
        Ejecutar(Sub()
                     Elegir(f.DgvDatos, "Act_id", act)
                     Dim fila As Integer = f.DgvDatos.CurrentCell.RowIndex
                     ' Raises CellContentClick on the EstadoT column of the chosen row, as a click
                     ' on that cell's content would.
                     listo = SinEsperar(Sub() Evento(f.DgvDatos, "OnCellContentClick", New DataGridViewCellEventArgs(f.DgvDatos.Columns("EstadoT").Index, fila)))
                 End Sub)
        Dim c = Esperado(Of FrmCronometroActividad)()
        If habilitados IsNot Nothing Then
            ' habilitados lists the Enabled flags of Iniciar, Pause and Stop joined by commas. For
            ' example, "True,False,False" means only Iniciar can be pressed.
            Assert.Equal(habilitados, Leer(Function() String.Join(",", c.btnIniciar.Enabled, c.BtnPause.Enabled, c.BtnStop.Enabled)))
        End If
        Ejecutar(Sub() boton(c).PerformClick())
        ' Waits until the cell click has returned, meaning the timer dialog has closed after the
        ' button press.
        Esperar(listo)
    End Sub

    <Fact>
    Public Sub ElCronometroIniciaPausaYTermina()
        Dim u = NuevaUnidad()
        Dim ot = NuevaOT(u, "OT En Proceso")
        Dim act = NuevaActividad(ot, NuevoConcepto("Alineamiento " & u.Nro), "PROCESO")
        ConActividades(ot, Sub(f)
            Cronometro(f, act, Function(c) c.btnIniciar, "True,False,False")
            Assert.Equal("En Proceso", Escalar("SELECT act_estadotiempo FROM OTActividades WHERE act_id=@p0", act))
            Assert.Equal({"En Proceso"}, Leer(Function() Columna(f.DgvDatos, "EstadoT")).ToArray())
            ' 25 minutes worked: pause adds them.
            Ejecutar("UPDATE OTActividades SET act_fechaCrono=@p0 WHERE act_id=@p1", Now.AddMinutes(-25), act)
            Cronometro(f, act, Function(c) c.BtnPause, "False,True,True")
            Assert.Equal("Pausado 25", Escalar("SELECT act_estadotiempo + ' ' + CAST(act_tiempoEjec AS varchar(10)) FROM OTActividades WHERE act_id=@p0", act))
            Cronometro(f, act, Function(c) c.BtnStop, "True,False,True")
            Assert.Equal("Terminado 25", Escalar("SELECT act_estadotiempo + ' ' + CAST(act_tiempoEjec AS varchar(10)) FROM OTActividades WHERE act_id=@p0", act))
            ' After Stop all three buttons are expected disabled, and Cancelar just closes the
            ' timer.
            Cronometro(f, act, Function(c) c.BtnCancelar, "False,False,False")
                       End Sub)
    End Sub

    <Fact>
    Public Sub ElDetalleGuardaLaActividadYLaFinaliza()
        Dim u = NuevaUnidad()
        Dim ot = NuevaOT(u, "OT En Proceso")
        Dim act = NuevaActividad(ot, NuevoConcepto("Embrague " & u.Nro, minutos:=90), "PROGRAMADO")
        ConActividades(ot, Sub(f)
            Ejecutar(Sub()
                         Elegir(f.DgvDatos, "Act_id", act)
                         ' The double click opens FrmOTdetalleAct without blocking. The form shows
                         ' the activity's id, name, its concept's 90 programmed minutes and its
                         ' state.
                         Evento(f.DgvDatos, "OnDoubleClick", EventArgs.Empty)
                     End Sub)
            Dim d = Esperado(Of FrmOTdetalleAct)()
            Assert.Equal(CStr(act), Leer(Function() d.lblactividad.Text))
            Assert.Equal("Embrague " & u.Nro, Leer(Function() d.txtactividad.Text))
            Assert.Equal("90", Leer(Function() d.TxtProg.Text))
            Assert.Equal("PROGRAMADO", Leer(Function() d.CboEstado.Text))
            Ejecutar(Sub()
                         ' Non-numeric hours are refused with a message and nothing is written.
                         ' The second save stores FINALIZADO, 85 minutes and the observation, and
                         ' the grid row changes to match.
                         d.TxtHoras.Text = "una hora"
                         d.BtnGuardar.PerformClick()
                     End Sub)
            Assert.Contains("El tiempo ejecutado debe ser numerico", Mensajes)
            Assert.Equal("PROGRAMADO", Escalar("SELECT act_estado FROM OTActividades WHERE act_id=@p0", act))
            Ejecutar(Sub()
                         d.CboEstado.Text = "FINALIZADO"
                         d.TxtHoras.Text = "85"
                         d.TxtObserva.Text = "Cambio de disco"
                         d.dtfechafin.Value = Now.Date
                         d.BtnGuardar.PerformClick()
                     End Sub)
            Assert.Equal("FINALIZADO 85 Cambio de disco", Escalar("SELECT act_estado + ' ' + CAST(act_tiempoEjec AS varchar(10)) + ' ' + act_observacion FROM OTActividades WHERE act_id=@p0", act))
            Assert.Equal({"FINALIZADO"}, Leer(Function() Columna(f.DgvDatos, "Estado")).ToArray())
                       End Sub)
    End Sub

    <Fact>
    Public Sub ConsultaDeActividadesFiltraPorUnidadNombreYPlan()
        Dim u = NuevaUnidad()
        Dim ot = NuevaOT(u, "OT En Proceso")
        NuevaActividad(ot, NuevoConcepto("Bomba agua " & u.Nro), "PROGRAMADO", pm:=1)
        NuevaActividad(ot, NuevoConcepto("Radiador " & u.Nro), "PROGRAMADO", pm:=2)
        Tablero()
        Ejecutar(Sub() Principal.ConsultaDeActividadesXUnidadToolStripMenuItem.PerformClick())
        Dim f = Esperado(Of FrmOTActividades)()
        ' Rereads the Nombre_Actividad column each time it is called, so every assertion sees the
        ' grid after the latest search.
        Dim filas = Function() Leer(Function() f.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("Nombre_Actividad").Value)).ToList())
        Ejecutar(Sub()
                     ' The range from yesterday to today covers both activities, whose start date
                     ' NuevaActividad sets to today.
                     f.DtFechaInicio.Value = Now.Date.AddDays(-1)
                     f.DtFechaFinal.Value = Now.Date
                     f.Button1.PerformClick()
                 End Sub)
        Assert.Contains("Radiador " & u.Nro, filas())
        Ejecutar(Sub()
                     f.txtUnidad.Text = u.Nro
                     f.Button1.PerformClick()
                 End Sub)
        Assert.Equal(2, filas().Count)
        Ejecutar(Sub()
                     ' With plan "C1" only the activity inserted with pm 2 is expected to remain.
                     ' Clearing the plan and typing "Bomba" then filters by part of the name.
                     f.cboMant.Text = "C1"
                     f.Button1.PerformClick()
                 End Sub)
        Assert.Equal({"Radiador " & u.Nro}, filas().ToArray())
        Ejecutar(Sub()
                     f.cboMant.Text = ""
                     f.txtNomActividad.Text = "Bomba"
                     f.Button1.PerformClick()
                 End Sub)
        Assert.Equal({"Bomba agua " & u.Nro}, filas().ToArray())
        Ejecutar(Sub() f.Close())
    End Sub
End Class

''' <summary>
''' Data and driving helpers of the workshop tests: units, staff, activities and OTs made in the
''' database, modal forms opened without blocking the test, events raised as a user raises them and
''' exported workbooks read back.
''' </summary>
Public Module TallerApoyo
    ''' <summary>
    ''' Counter for made-up ids, shared by every test in the run. Tests of the collection run one at
    ''' a time, so only one test advances it at once.
    ''' </summary>
    Private secuencia As Integer

    ''' <summary>
    ''' Ids and texts of a bus that NuevaUnidad creates, kept so tests can type them into forms and
    ''' query rows.
    ''' </summary>
    Public Class Unidad
        Public Id As Integer, Nro As String, Placa As String, Modelo As String, ModId As Integer
    End Class

    ''' <summary>
    ''' Gives 901 on the first call, 902 on the next, and so on.
    ''' </summary>
    Public Function Siguiente() As Integer
        secuencia += 1
        Return 900 + secuencia
    End Function

    ''' <summary>An OPERATIVO bus of a model of its own.</summary>
    Public Function NuevaUnidad() As Unidad
        ' One number names everything of the unit. For example, 905 gives bus and model id 905,
        ' "U905", "P-905" and "MOD905".
        Dim n As Integer = Siguiente()
        Dim u As New Unidad With {.Id = n, .Nro = "U" & n, .Placa = "P-" & n, .Modelo = "MOD" & n, .ModId = n}
        ' The model is inserted first because the bus refers to it through bus_mod_id.
        Ejecutar("INSERT INTO ModeloBus (mod_id, mod_nombre) VALUES (@p0, @p1)", u.ModId, u.Modelo)
        Ejecutar("INSERT INTO T_Buses (bus_id, bus_nro, bus_placa, bus_mod_id, bus_estado, bus_fechareg) VALUES (@p0, @p1, @p2, @p3, 'OPERATIVO', @p4)", u.Id, u.Nro, u.Placa, u.ModId, Today)
        Return u
    End Function

    ''' <summary>
    ''' Combo texts for employees 901, 902 and 903, written as surname, comma and given names to
    ''' match the rows that Personal inserts.
    ''' </summary>
    Public Const Conductor As String = "Ruiz, Juan"
    Public Const Mecanico As String = "Vega, Luis"
    Public Const Mecanico2 As String = "Soto, Ana"

    ''' <summary>A driver and two mechanics (ids 901-903), made once.</summary>
    Public Sub Personal()
        ' Only cargo 901 is checked. Once it exists, later calls assume every other row here
        ' already exists and insert nothing.
        If CInt(Escalar("SELECT COUNT(*) FROM T_CARGOS WHERE carg_id = 901")) > 0 Then Return
        Ejecutar("INSERT INTO T_CARGOS (carg_id, carg_nombre) VALUES (901, 'CONDUCTOR')")
        Ejecutar("INSERT INTO T_CARGOS (carg_id, carg_nombre) VALUES (902, 'MECANICO')")
        Ejecutar("INSERT INTO T_EMPLEADOS (emp_id, emp_apellidos, emp_nombres, emp_carg_id, emp_estado) VALUES (901, 'Ruiz', 'Juan', 901, 'Activo')")
        Ejecutar("INSERT INTO T_EMPLEADOS (emp_id, emp_apellidos, emp_nombres, emp_carg_id, emp_estado) VALUES (902, 'Vega', 'Luis', 902, 'Activo')")
        Ejecutar("INSERT INTO T_EMPLEADOS (emp_id, emp_apellidos, emp_nombres, emp_carg_id, emp_estado) VALUES (903, 'Soto', 'Ana', 902, 'Activo')")
    End Sub

    ''' <summary>An OT of the unit in Taller-Lima (loc 5), made in the database; returns its number.</summary>
    Public Function NuevaOT(u As Unidad, estado As String, Optional tipo As Integer = 1, Optional comentario As String = "", Optional dias As Integer = 0, Optional km As Integer = 50000) As Integer
        ' Staff must exist because the OT refers to employees 901 and 902. The ingreso is dated
        ' dias days and one more hour back, so dias 0 still lies in the past.
        Personal()
        Ejecutar("INSERT INTO OrdenTrabajo (ot_fechaingreso, ot_tipoMante, ot_bus_id, ot_emp_id, ot_emp_id2, ot_Comentario, ot_diagnostico, ot_usuario, ot_estado, ot_km, ot_loc_id, ot_inversion) " &
                 "VALUES (@p0, @p1, @p2, 901, 902, @p3, '', 'admin', @p4, @p5, 5, 0)", Now.AddDays(-dias).AddHours(-1), tipo, u.Id, comentario, estado, km)
        ' Reads back the OT just inserted as the highest ot_id.
        Return CInt(Escalar("SELECT MAX(ot_id) FROM OrdenTrabajo"))
    End Function

    ''' <summary>An activity of the catalogue (Conceptos); returns its id.</summary>
    Public Function NuevoConcepto(nombre As String, Optional tipoman As String = "MP", Optional sistema As Integer = 2, Optional minutos As Integer = 30) As Integer
        ' Activities default to preventive ("MP"), area 3, system 2 and 30 programmed minutes. The
        ' detail form shows these minutes as the programmed time.
        Ejecutar("INSERT INTO Conceptos (concepto_nombre, concepto_area_id, concepto_sist_id, concepto_estado, concepto_tiempoejec, concepto_tipoman) VALUES (@p0, 3, @p1, 'Activo', @p2, @p3)", nombre, sistema, minutos, tipoman)
        Return CInt(Escalar("SELECT MAX(concepto_id) FROM Conceptos"))
    End Function

    Public Sub NuevoPlan(u As Unidad, concepto As Integer, pm As Integer, kmMaximo As Integer, kmAlarma As Integer)
        ' Plan rows belong to the model, not the bus, so they apply to every unit of that model.
        ' Alert days are 0.
        Ejecutar("INSERT INTO PlanManteModelo (pmm_mod_id, pmm_concepto_id, pmm_pm_id, pmm_km_maximo, pmm_km_alarma, pmm_alerta_dias) VALUES (@p0, @p1, @p2, @p3, @p4, 0)", u.ModId, concepto, pm, kmMaximo, kmAlarma)
    End Sub

    ''' <summary>An activity of an OT in the given state; returns its Act_id.</summary>
    Public Function NuevaActividad(ot As Integer, concepto As Integer, estado As String, Optional pm As Integer = 1) As Integer
        ' A new activity starts with sem 1, today's start date, state SinInicio and 0 minutes
        ' executed, whatever estado is given.
        Ejecutar("INSERT INTO OTActividades (act_ot_id, act_pm_id, act_concepto_id, act_sem_id, act_fechainicio, act_fechatermino, act_observacion, act_estado, act_estadotiempo, act_tiempoEjec) " &
                 "VALUES (@p0, @p1, @p2, 1, @p3, '19000101', '', @p4, 'SinInicio', 0)", ot, pm, concepto, Now.Date, estado)
        Return CInt(Escalar("SELECT MAX(act_id) FROM OTActividades"))
    End Function

    Public Sub Lectura(u As Unidad, km As Integer, Optional dias As Integer = 0)
        ' Records a km reading for the bus, dated dias days back.
        Ejecutar("INSERT INTO CONTROLKM (ckm_bus_id, ckm_fecha, ckm_km, ckm_us_id) VALUES (@p0, @p1, @p2, 1)", u.Id, Now.Date.AddDays(-dias), km)
    End Sub

    ' --- driving the program ---

    ''' <summary>Logs in as admin and shows the OT board.</summary>
    Public Sub Tablero()
        ' Clicks only when the caption ends in ">>", so calling Tablero again leaves an already
        ' shown board as it is.
        IngresarAdmin()
        Ejecutar(Sub()
                     If Principal.btnots.Text.EndsWith(">>") Then Principal.btnots.PerformClick()
                 End Sub)
    End Sub

    Public Function Abierto(Of T As Form)() As T
        ' Returns the last visible form of that type in Application.OpenForms order, or Nothing
        ' when none is visible.
        Return Leer(Function() Abiertos().OfType(Of T).LastOrDefault(Function(f) f.Visible))
    End Function

    ''' <summary>Waits for a visible form of the type and returns it.</summary>
    Public Function Esperado(Of T As Form)() As T
        ' Esperar polls on the UI thread and answers message boxes meanwhile. It times out after
        ' 60 seconds if the form never shows.
        Esperar(Function() Abiertos().OfType(Of T).Any(Function(f) f.Visible))
        Return Abierto(Of T)()
    End Function

    ''' <summary>
    ''' Starts an action that opens a modal form (ShowDialog) and returns at once: the test then
    ''' drives the dialog through Ejecutar, which runs inside its message loop. The result tells
    ''' when the action has returned.
    ''' </summary>
    Public Function SinEsperar(accion As Action) As Func(Of Boolean)
        ' hecho is captured by both lambdas. The returned function reads it, and Esperar calls
        ' that function on the UI thread.
        Dim hecho As Boolean = False
        Principal.BeginInvoke(New MethodInvoker(Sub()
                                                    ' Exceptions are swallowed so that hecho is set even
                                                    ' when the action fails. A failing click therefore
                                                    ' never leaves Esperar(listo) waiting until its
                                                    ' timeout.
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
        ' Abiertos returns a copied list, so closing forms inside the loop does not change the
        ' sequence being enumerated. Types must match exactly, so derived forms are left open.
        Ejecutar(Sub()
                     For Each f In Abiertos().Where(Function(x) tipos.Contains(x.GetType()))
                         f.Close()
                     Next
                 End Sub)
    End Sub

    ''' <summary>Raises a control's event as Windows raises it (OnKeyDown, OnDoubleClick...).</summary>
    Public Sub Evento(control As Control, metodo As String, args As EventArgs)
        ' Finds the protected On method whose single parameter has the exact type of args. For
        ' example, KeyEventArgs selects OnKeyDown(KeyEventArgs). If no method matches, m is
        ' Nothing and the Invoke call fails.
        Dim m As MethodInfo = control.GetType().GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, New Type() {args.GetType()}, Nothing)
        m.Invoke(control, New Object() {args})
    End Sub

    Public Sub Enter(caja As TextBox)
        ' KeyEventArgs(Keys.Enter) gives KeyCode Enter, as if the user had pressed Enter in the
        ' box.
        Evento(caja, "OnKeyDown", New KeyEventArgs(Keys.Enter))
    End Sub

    ''' <summary>Makes the row whose column holds the value the grid's current row.</summary>
    Public Sub Elegir(grilla As DataGridView, columna As String, valor As Object)
        For Each fila As DataGridViewRow In grilla.Rows
            ' Cells and values are compared as text, so an Integer id matches a cell holding the
            ' same number. Setting CurrentCell also moves the grid's current row, which is what
            ' forms read when a button is pressed.
            If CStr(fila.Cells(columna).Value) = CStr(valor) Then
                grilla.CurrentCell = fila.Cells(columna)
                fila.Selected = True
                Return
            End If
        Next
        ' Fails with the column and value when no row matches, instead of letting the test act on
        ' whatever row is current.
        Throw New InvalidOperationException("Sin fila " & columna & "=" & CStr(valor))
    End Sub

    Public Function Columna(grilla As DataGridView, nombre As String) As List(Of String)
        ' One string per grid row, taken from the named column's value.
        Return grilla.Rows.Cast(Of DataGridViewRow).Select(Function(f) CStr("" & f.Cells(nombre).Value.ToString())).ToList()
    End Function

    ''' <summary>Text (cells and sheet names) of the workbooks exported since the given time.</summary>
    Public Function Exportado(desde As Date) As String
        ' Exports land in the folder named by the RALDELIN_EXCEL environment variable. The wait
        ' lasts until at least one .xlsx there is as new as desde.
        Dim carpeta As String = Environment.GetEnvironmentVariable("RALDELIN_EXCEL")
        Esperar(Function() Directory.Exists(carpeta) AndAlso New DirectoryInfo(carpeta).GetFiles("*.xlsx").Any(Function(f) f.LastWriteTime >= desde))
        Dim sb As New Text.StringBuilder
        For Each archivo In New DirectoryInfo(carpeta).GetFiles("*.xlsx").Where(Function(f) f.LastWriteTime >= desde)
            ' An .xlsx is a zip archive. Every entry under xl/, such as the sheets, shared strings
            ' and workbook, is read as plain text and joined, so Contains can find header and cell
            ' texts.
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

    ''' <summary>The time before an export (a second back: file times may be cut to the second).</summary>
    Public Function Marca() As Date
        ' The time is moved one second back so that a workbook written within the same second
        ' still passes the LastWriteTime >= desde test in Exportado.
        Return Now.AddSeconds(-1)
    End Function
End Module
End Namespace
