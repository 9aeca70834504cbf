Imports RaldeLin

''' <summary>The OT board of MDIPrincipal and the work order form (FrmGeneraOT).</summary>
<Collection("Programa")>
Public Class TableroTests

    Private Function Ots() As List(Of String)
        Return Leer(Function() Columna(Principal.DgvOts, "NroOT"))
    End Function

    <Fact>
    Public Sub LosEstadosListanSusOTsYLosContadores()
        Dim u = NuevaUnidad()
        Dim abierta = NuevaOT(u, "OT Aperturada", dias:=20)
        Dim proceso = NuevaOT(u, "OT En Proceso")
        Dim concluida = NuevaOT(u, "OT Concluida")
        Dim anulada = NuevaOT(u, "OT Anulada")
        Tablero()
        ' The default list (Activated): open and in-process OTs.
        Ejecutar(Sub() Principal.RdBAperturada.Checked = True)
        Ejecutar(Sub() Evento(Principal, "OnActivated", EventArgs.Empty))
        Assert.Contains(CStr(abierta), Ots())
        Assert.Contains(CStr(proceso), Ots())
        Assert.DoesNotContain(CStr(concluida), Ots())

        Ejecutar(Sub() Principal.RdBProceso.PerformClick())
        Assert.Contains(CStr(proceso), Ots())
        Assert.DoesNotContain(CStr(abierta), Ots())
        Assert.Equal("OT En Proceso", Leer(Function() Principal.GroupTaller2.Text))
        Ejecutar(Sub() Principal.RdBConcluidas.PerformClick())
        Assert.Equal({CStr(concluida)}, Ots().Where(Function(o) o = CStr(concluida)).ToArray())
        Assert.Equal("OT Concluidas", Leer(Function() Principal.GroupTaller2.Text))
        Ejecutar(Sub() Principal.RdBAnuladas.PerformClick())
        Assert.Contains(CStr(anulada), Ots())
        Ejecutar(Sub() Principal.RdBAperturada.PerformClick())
        Assert.Contains(CStr(abierta), Ots())
        Assert.DoesNotContain(CStr(proceso), Ots())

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
        Assert.Equal("", CStr(Escalar("SELECT ot_diagnostico FROM OrdenTrabajo WHERE ot_id=@p0", ot)))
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
        Dim t = Marca()
        Ejecutar(Sub()
                     Principal.BtnVer.PerformClick()
                     Principal.Button2.PerformClick()
                 End Sub)
        Dim libro = Exportado(t)
        Assert.Contains("NroOT", libro)
        Assert.Contains("Revisar luces " & u.Nro, libro)
    End Sub

    Private Function NuevoFormOT(Optional menu As Boolean = False) As FrmGeneraOT
        Personal()
        Tablero()
        Limpiar()
        Ejecutar(Sub()
                     If menu Then Principal.RegistrarOTsMenuItem.PerformClick() Else Principal.btnAperturarOT.PerformClick()
                 End Sub)
        Return Esperado(Of FrmGeneraOT)()
    End Function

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
        Ejecutar(Sub()
                     Llenar(f, u)
                     Assert.Equal(u.Placa, f.CboPlaca.Text)
                     f.ChkResponsables.Checked = True
                     f.CboMecanico2.Text = Mecanico2
                     f.BtnAgregar.PerformClick()
                     f.BtnGuarda.PerformClick()
                     f.BtnGuardar.PerformClick()
                 End Sub)
        Dim ot = CInt(Escalar("SELECT MAX(ot_id) FROM OrdenTrabajo WHERE ot_bus_id=@p0", u.Id))
        Assert.Equal(CStr(ot), Leer(Function() f.TxtIDOT.Text))
        Dim fila = Consultar("SELECT ot_estado, ot_km, ot_loc_id, ot_emp_id, ot_emp_id2, ot_Comentario FROM OrdenTrabajo WHERE ot_id=@p0", ot).Rows(0)
        Assert.Equal("OT Aperturada", fila(0))
        Assert.Equal(120500, CInt(fila(1)))
        Assert.Equal(5, CInt(fila(2)))
        Assert.Equal(901, CInt(fila(3)))
        Assert.Equal(902, CInt(fila(4)))
        Assert.Equal(1, CInt(Escalar("SELECT COUNT(*) FROM Alertas WHERE alert_otid=@p0 AND alert_bus_id=@p1 AND alert_tipoman_id=1", ot, u.Id)))
        Assert.True(CInt(Escalar("SELECT COUNT(*) FROM MonitorMante WHERE mmant_bus_id=@p0", u.Id)) > 0)
        Assert.Equal(903, CInt(Escalar("SELECT resp_emp_id FROM MasResponsables WHERE resp_ot_id=@p0", ot)))
        Ejecutar(Sub() f.Close())
    End Sub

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
                     f.DtAperturaOt.Value = Now.AddMinutes(-5)
                     f.CboTaller.Text = "Taller-Marte"
                     f.BtnGuardar.PerformClick()
                 End Sub)
        Assert.Contains("El Nombre del taller es inválido o no existe, no se guardo la OT", Mensajes)
        Assert.Equal(0, CInt(Escalar("SELECT COUNT(*) FROM OrdenTrabajo WHERE ot_bus_id=@p0", u.Id)))
        NuevaOT(u, "OT Aperturada")
        Limpiar()
        Ejecutar(Sub()
                     f.CboTaller.Text = "Taller-Lima"
                     f.BtnGuardar.PerformClick()
                 End Sub)
        Assert.Contains(Mensajes, Function(m) m.StartsWith("Existen (1) OTs Aperturadas para esta Unidad"))
        Assert.Equal(1, CInt(Escalar("SELECT COUNT(*) FROM OrdenTrabajo WHERE ot_bus_id=@p0", u.Id)))
        Ejecutar(Sub() f.Close())
    End Sub

    ''' <summary>Opens "Editar OT" (modal) for the OT, runs the steps on it and closes it.</summary>
    Private Sub EditarOT(ot As Integer, pasos As Action(Of FrmGeneraOT))
        Tablero()
        Ejecutar(Sub()
                     Principal.BtnVer.PerformClick()
                     Elegir(Principal.DgvOts, "NroOT", ot)
                 End Sub)
        Limpiar()
        Dim listo = SinEsperar(Sub() Principal.btnEditarOT.PerformClick())
        Dim f = Esperado(Of FrmGeneraOT)()
        Ejecutar(Sub() pasos(f))
        Ejecutar(Sub() f.BtnCerrar.PerformClick())
        Esperar(listo)
    End Sub

    <Fact>
    Public Sub EditarOTCambiaElEstadoYConcluyeConHistorico()
        Dim u = NuevaUnidad()
        Dim ot = NuevaOT(u, "OT Aperturada", km:=80000)
        Dim c = NuevoConcepto("Filtro de aire " & u.Nro)
        Dim act = NuevaActividad(ot, c, "PROGRAMADO", pm:=1)
        EditarOT(ot, Sub(f)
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
                         f.CboEstado.Text = "OT Concluida"
                         Assert.Equal("OT En Proceso", f.CboEstado.Text)
                         f.BtnGuardar.PerformClick()
                     End Sub)
        Assert.Contains("Aun no puede Finalizar la OT tiene pendiente Actividades", Mensajes)
        Assert.Equal("OT En Proceso", Escalar("SELECT ot_estado FROM OrdenTrabajo WHERE ot_id=@p0", ot))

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
        Dim listo = SinEsperar(Sub() Principal.BtnRepuestos.PerformClick())
        Dim f = Esperado(Of FrmOTRepuestos)()
        Assert.Equal(CStr(ot), Leer(Function() f.LblOT.Text))
        Assert.Equal(u.Nro, Leer(Function() f.LblUnidad.Text))
        Assert.Contains(u.Modelo, Leer(Function() f.lblModelo.Text))
        Ejecutar(Sub() f.Close())
        Esperar(listo)
    End Sub
End Class
