' Main MDI window handlers: menu items and buttons open other forms, either as shared default
' instances, as new MDI children, or as modal dialogs that are disposed afterwards. A work-order
' panel centres on the DgvOts grid, which VEROTS refills from V_Ot queries chosen by the state
' radio buttons or buttons, refreshing the alert counter on BtnAlertas each time. The selected
' grid row feeds the edit, parts and activity forms by copying its cell values into their labels
' before they are shown. Double-clicking a row opens a diagnosis panel that locks both taller
' groups until BtnActualizar saves or BtnCancelar closes it. Some entries open only for certain
' xnivel or xnivel2 values or for certain empresa values.
Partial Public Class MDIPrincipal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Refills DgvOts from the given SELECT through clsBd.LLenarGridview, tries to keep the
    ''' previously current row index selected, and then recounts alerts. Any exception from the
    ''' refill or the count is swallowed, but ContadorOrdenes still runs because it sits after the
    ''' Try block.
    ''' </summary>
    Private Sub VEROTS(ByVal cad As String)
        Dim vBd As New clsBd
        Dim vFila As Long, nroot As Integer
        Try
            ' The current row index is read before the refill because the refill replaces the
            ' rows. An empty grid is simply filled, with no selection to restore.
            If DgvOts.Rows.Count > 0 Then
                vFila = DgvOts.CurrentRow.Index
                vBd.LLenarGridview(DgvOts, cad)
                ' The old index is reapplied only if it still fits the new result. For example, if
                ' row 7 was current and the new query returns 5 rows, the index check fails and
                ' the grid keeps whatever selection the refill left.
                If vFila < DgvOts.Rows.Count Then
                    DgvOts.Rows(vFila).Selected = True
                    ' Setting CurrentCell as well as Selected moves the grid's current row, so
                    ' later reads of DgvOts.CurrentRow see the restored row.
                    DgvOts.CurrentCell = DgvOts.Rows(vFila).Cells(0)
                End If
            Else
                vBd.LLenarGridview(DgvOts, cad)
            End If

            ' The cad parameter is reused for a second query that counts the V_AlertasKM rows with
            ' valorsemaforo above 1.
            cad = "SELECT  count(bus_id) FROM V_AlertasKM  where valorsemaforo > 1"
            ' Val turns the returned text into a number; text that does not start with a number
            ' gives 0.
            nroot = Val(vBd.buscarDato(cad))
            BtnAlertas.Text = "Control Mantenimiento Alertas:(" & nroot & ")"
            ' The button turns red only when the count is above 1, for example 2 or more. Nothing
            ' in this file sets the colour back, so it stays red on later refreshes.
            If nroot > 1 Then BtnAlertas.BackColor = Color.Red

        Catch ex As Exception

        End Try

        ContadorOrdenes()
    End Sub
    ''' <summary>
    ''' Hides the work-order toggle, validation, purchase order, dispatch, alert and extras buttons
    ''' at startup. Nothing in this file makes them visible again.
    ''' </summary>
    Private Sub apargarbotones()
        btnots.Visible = False
        BtnValidar.Visible = False
        BtnOrdenes.Visible = False
        btnDespacho.Visible = False
        BtnAlertas.Visible = False

        BtnVerAdicionales.Visible = False
    End Sub
    ''' <summary>
    ''' Hides the buttons and runs ActualizarTC before the splash dialog, which blocks until it is
    ''' closed. Only after that are the menu items enabled for particular empresa values.
    ''' </summary>
    Private Sub MDIPrincipal_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        apargarbotones()
        ActualizarTC()

        Splash1.ShowDialog()

        ' UCase makes the comparison case-insensitive, so the stored empresa matches whatever its
        ' capitalisation.
        If UCase(empresa) = "TELNEREL" Or UCase(empresa) = "PRIRENIX" Or UCase(empresa) = "ALROREX" Then

            RegistroDePersonalToolStripMenuItem.Enabled = True
        End If

        If UCase(empresa) = "GALTELIN AUTOMOTRIZ" Or UCase(empresa) = "TURISMO OBTENIA" Then

            AsistenciaToolStripMenuItem.Enabled = True
        End If

    End Sub

    Private Sub ComponentesDeUnidadToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ComponentesDeUnidadToolStripMenuItem.Click
        FrmRegUnidades.Show()
    End Sub
    Private Sub RegistroDePedidosToolStripMenuItem_Click(sender As Object, e As EventArgs)
        FrmRegPedidos.Show()
    End Sub
    Private Sub ControlD2Menu_Click(sender As Object, e As EventArgs)
        FrmRptCombustible.Show()
    End Sub
    Private Sub ArticulosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ArticulosToolStripMenuItem.Click
        ' ShowDialog on the default instance blocks until the form closes. Disposing it afterwards
        ' makes the next click get a freshly built default instance instead of the closed one.
        FrmRegistraArticulos.ShowDialog()
        FrmRegistraArticulos.Dispose()
    End Sub
    Private Sub ProveedoresMenuItem_Click(sender As Object, e As EventArgs) Handles ProveedoresMenuItem.Click
        FrmProveedor.ShowDialog()
        FrmProveedor.Dispose()
    End Sub
    Private Sub ConsultaDeOCToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConsultaDeOCToolStripMenuItem.Click
        FrmConsultaOC.ShowDialog()
        FrmConsultaOC.Dispose()
    End Sub
    Private Sub IngresoProductosToolStripMenuItem_Click(sender As Object, e As EventArgs)
        FrmIngAlmacen.Show()
    End Sub
    Private Sub MenuItemCajaIng_Click(sender As Object, e As EventArgs) Handles MenuItemCajaIng.Click
        ' Only levels 5, 9 and 10 open the authorization form. Any other level makes the click do
        ' nothing, with no message.
        If xnivel = 5 Or xnivel = 9 Or xnivel = 10 Then
            Dim frm As New FrmAutorizacionOC
            ' Each click builds a new instance placed inside this MDI window, so several copies
            ' can be open at once.
            frm.MdiParent = Me
            frm.Show()
        End If

    End Sub
    Private Sub RegFacturasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RegFacturasToolStripMenuItem.Click
        ' The same default FrmIngAlmacen serves invoice registration here and purchase reception
        ' in RecepcionComprasToolStripMenuItem_Click_1. Which of its two buttons is visible
        ' selects the mode, and showing an already open instance just brings it forward with the
        ' buttons switched.
        FrmIngAlmacen.BtnIngAlmacen.Visible = False
        FrmIngAlmacen.BtnIngFacturacion.Visible = True
        FrmIngAlmacen.Show()
    End Sub
    Private Sub CentrosDeCostosMenuItem_Click(sender As Object, e As EventArgs) Handles CentrosDeCostosMenuItem.Click
        FrmCCosto.Show()
    End Sub
    Private Sub EmpleadosToolStripMenuItem_Click(sender As Object, e As EventArgs)
        frmEmpleados.Show()
    End Sub
    Private Sub RegistrarOTsMenuItem_Click(sender As Object, e As EventArgs) Handles RegistrarOTsMenuItem.Click

        ' A new FrmGeneraOT built with 0 and given ot_id 0 is used for a new order.
        ' btnEditarOT_Click passes a real order number instead.
        Dim frm As New FrmGeneraOT(0)
        frm.ot_id = 0
        frm.Show()

    End Sub
    Private Sub ProvicionDePagosMenuItem_Click(sender As Object, e As EventArgs) Handles ProvicionDePagosMenuItem.Click
        ' Only levels 5 and 10 open the payment form; other users get no response.
        If xnivel = 5 Or xnivel = 10 Then
            FrmRegPagos.Show()
        End If
    End Sub
    Private Sub btnAperturarOT_Click(sender As Object, e As EventArgs) Handles btnAperturarOT.Click
        Dim frm As New FrmGeneraOT(0)
        frm.ot_id = 0
        frm.Show()
    End Sub
    Private Sub RegistroPedidosToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles RegistroPedidosToolStripMenuItem.Click
        FrmRegPedidos.Show()
    End Sub
    Private Sub btnEditarOT_Click(sender As Object, e As EventArgs) Handles btnEditarOT.Click
        Dim mot As Long
        Try
            ' Cell 0 holds NroOt in the grid queries of this file. Without a current row, or with
            ' an empty cell, the read throws and the outer Try swallows it, so the click does
            ' nothing.
            mot = DgvOts.CurrentRow.Cells(0).Value

            If mot = 0 Then
                MsgBox("Seleccione una Orden de Trabajo para EDITAR", MsgBoxStyle.Question, "Mensaje")
            Else
                Try
                    ' The inner Try reports errors from building or showing the order form in a
                    ' message box, unlike read errors on the grid, which pass silently.
                    Dim frm As New FrmGeneraOT(mot) : frm.ShowDialog()
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al abrir la Orden de Trabajo")
                End Try

            End If
        Catch ex As Exception

        End Try

    End Sub
    Private Sub UnidadesMenuItem_Click(sender As Object, e As EventArgs) Handles UnidadesMenuItem.Click
        frmconsultaUnidad.Show()
    End Sub
    Private Sub btnots_Click(sender As Object, e As EventArgs) Handles btnots.Click
        ' The button text itself stores the toggle state: text ending in ">>" means the groups are
        ' hidden, and each click shows or hides both groups and flips the arrow.
        If Microsoft.VisualBasic.Right(btnots.Text, 2) = ">>" Then
            Grouptaller1.Visible = True
            GroupTaller2.Visible = True
            btnots.Text = "<<Taller"
        Else
            Grouptaller1.Visible = False
            GroupTaller2.Visible = False
            btnots.Text = "Taller>>"
        End If

    End Sub
    Private Sub TrasladoDeRepuestosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TrasladoDeRepuestosToolStripMenuItem.Click
        FrmGuiaTraslado.Show()
    End Sub
    Private Sub RecepcionComprasToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles RecepcionComprasToolStripMenuItem.Click
        FrmIngAlmacen.BtnIngAlmacen.Visible = True
        FrmIngAlmacen.BtnIngFacturacion.Visible = False
        FrmIngAlmacen.Show()
    End Sub
    Private Sub mnuconsultaope_Click(sender As Object, e As EventArgs) Handles mnuconsultaope.Click
        Dim frm As New FrmConsultas : frm.MdiParent = Me : frm.Show()
    End Sub
    Private Sub OdometroToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OdometroToolStripMenuItem.Click
        FrmRegistroKM.Show()
    End Sub
    Private Sub RegistroCombustibleToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RegistroCombustibleToolStripMenuItem.Click
        Dim frm As New FrmRegCombustible
        frm.MdiParent = Me
        frm.Show()
    End Sub
    Private Sub UtilesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UtilesToolStripMenuItem.Click
        If xnivel = 5 Or xnivel = 10 Then
            FrmUtiles.Show()
        End If
    End Sub
    Private Sub ListadoActividadesSRLToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ListadoActividadesSRLToolStripMenuItem.Click
        frmConceptos.Show()
    End Sub
    Private Sub ProgramacionPlanMantenimientoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ProgramacionPlanMantenimientoToolStripMenuItem.Click
        Dim frm As New FrmPlanMante
        frm.MdiParent = Me
        frm.Show()
    End Sub
    Private Sub AuxToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AuxToolStripMenuItem.Click
        FrmGuiaDespacho.Show()
    End Sub
    Private Sub BtnRepuestos_Click(sender As Object, e As EventArgs) Handles BtnRepuestos.Click
        Dim mot As Long
        Dim bus As String
        Dim unidadid As Integer
        Try
            ' The positional indexes rely on the SELECT column order used to fill the grid: NroOt
            ' is 0, bus_id is 3 and Bus is 4. Reordering the columns in those queries would feed
            ' the wrong values here.
            mot = DgvOts.CurrentRow.Cells(0).Value
            bus = DgvOts.CurrentRow.Cells(4).Value
            unidadid = DgvOts.CurrentRow.Cells(3).Value


            ' The values reach FrmOTRepuestos through its default instance's controls and field
            ' before the modal ShowDialog. The form is disposed afterwards, so the next call
            ' starts from a new instance.
            FrmOTRepuestos.LblOT.Text = mot
            FrmOTRepuestos.LblUnidad.Text = bus
            FrmOTRepuestos.unidadid = unidadid
            ' Concatenating the cell value with an empty string gives text even when the Modelo
            ' cell is empty.
            FrmOTRepuestos.lblModelo.Text = "" & DgvOts.CurrentRow.Cells("Modelo").Value
            FrmOTRepuestos.ShowDialog()
            FrmOTRepuestos.Dispose()
        Catch ex As Exception

        End Try

    End Sub
    Private Sub PasteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PasteToolStripMenuItem.Click
    End Sub
    Private Sub GenerarLetrasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GenerarLetrasToolStripMenuItem.Click
        Dim frm As New FrmFacLetras
        frm.MdiParent = Me
        frm.Show()

    End Sub
    Private Sub DetalleDeLetraToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Dim frm As New FrmFacLetras
        frm.MdiParent = Me
        frm.Show()
    End Sub
    Private Sub ValidarDocumentosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ValidarDocumentosToolStripMenuItem.Click
        Dim frm As New FrmBuscarFacturas
        frm.MdiParent = Me
        frm.Show()
    End Sub
    Private Sub ClientesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClientesToolStripMenuItem.Click
        Dim frm As New FrmClienteSubcontrata
        frm.MdiParent = Me
        frm.Show()
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs)
        FrmValidacionPedido.Show()
    End Sub
    Private Sub DespachoInternoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DespachoInternoToolStripMenuItem.Click
        FrmDespachoAlmacen.Show()

    End Sub
    Private Sub DevolucionesVueltosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DevolucionesVueltosToolStripMenuItem.Click
        Dim frm As New FrmDevolucion
        frm.MdiParent = Me
        frm.Show()
    End Sub
    Private Sub btnactividad_Click(sender As Object, e As EventArgs) Handles btnactividad.Click
        Dim mot As Long
        Dim bus As String
        Dim modelo As String
        Dim placa As String
        Dim unidadid As Integer

        Try
            ' The cells are read by column name, unlike BtnRepuestos_Click, so this handler does
            ' not depend on column order.
            mot = DgvOts.CurrentRow.Cells("NroOt").Value
            bus = DgvOts.CurrentRow.Cells("Unidad").Value
            modelo = "" & DgvOts.CurrentRow.Cells("Modelo").Value
            placa = "" & DgvOts.CurrentRow.Cells("Placa").Value
            unidadid = DgvOts.CurrentRow.Cells("bus_id").Value

            FrmOTActividad.lblot.Text = mot
            FrmOTActividad.lblbusid.Text = unidadid

            ' The bus id is also written into the default FrmBuscarActividad instance before
            ' FrmOTActividad is opened modally.
            FrmBuscarActividad.lblbusid.Text = unidadid
            FrmOTActividad.lblunidad.Text = bus
            FrmOTActividad.lblmodelo.Text = modelo
            FrmOTActividad.Lblplaca.Text = placa
            FrmOTActividad.ShowDialog()
            FrmOTActividad.Dispose()
        Catch ex As Exception

        End Try

    End Sub
    Private Sub ConceptosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConceptosToolStripMenuItem.Click
        Dim frm As New frmConceptos
        frm.MdiParent = Me
        frm.Show()

    End Sub
    Private Sub MultiConsultasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MultiConsultasToolStripMenuItem.Click
        Dim frm As New FrmConsultas
        frm.MdiParent = Me
        frm.Show()
    End Sub
    Private Sub ControlD2Menu_Click_1(sender As Object, e As EventArgs) Handles ControlD2Menu.Click
        FrmRptCombustible.Show()
    End Sub
    Private Sub BtnOrdenes_Click(sender As Object, e As EventArgs) Handles BtnOrdenes.Click
        ' Only levels 5 and 10 open the purchase order form.
        If xnivel = 5 Or xnivel = 10 Then
            FrmOrdenDeCompra.Show()
        End If
    End Sub
    Private Sub TxtPlaca_TextChanged(sender As Object, e As EventArgs) Handles TxtPlaca.TextChanged

    End Sub
    Private Sub ControlMMToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ControlMMToolStripMenuItem.Click
        FrmControlMante.Show()
    End Sub
    Private Sub BtnAlertas_Click(sender As Object, e As EventArgs) Handles BtnAlertas.Click
        FrmFrecuenciaMantenimiento.Show()
    End Sub
    Private Sub HistoricoDeUnidadToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HistoricoDeUnidadToolStripMenuItem.Click
        Dim frm As New frmHistoricoBus
        frm.MdiParent = Me
        frm.Show()
    End Sub
    Private Sub BtnVer_Click(sender As Object, e As EventArgs) Handles BtnVer.Click
        Dim placa As String, cad As String
        placa = TxtPlaca.Text
        ' Orders in state 'OT Aperturada' or 'OT En Proceso' are listed. TxtPlaca does not filter this query.
        cad = "Select  NroOt,FechaIng,TipoMan,bus_id,Bus,Placa,Comentario,Diagnostico,Modelo,Km,taller,estado From V_Ot Where Estado='OT Aperturada' Or  Estado='OT En Proceso' ORDER BY NroOt"
        VEROTS(cad)
    End Sub
    Private Sub BtnActualizar_Click(sender As Object, e As EventArgs) Handles BtnActualizar.Click
        Dim vBd As New clsBd
        Dim diagnostico As String
        Dim mot As Long
        Dim sentencia As String
        diagnostico = TxtDiagnostico.Text
        ' The grid indexer takes the column name first and then the row index, so this reads NroOT
        ' from the current row.
        mot = DgvOts("NroOT", DgvOts.CurrentCell.RowIndex).Value
        ' Doubling single quotes keeps an apostrophe in the diagnosis from ending the SQL string
        ' literal. The order number is numeric and is appended as is.
        sentencia = "UPDATE OrdenTrabajo set ot_diagnostico='" & Replace(diagnostico, "'", "''") & "' where ot_id=" & mot
        vBd.actualizaDato(sentencia)
        TxtDiagnostico.Text = ""
        ' Calls the Activated handler directly after the update, then clears the panel and unlocks
        ' the groups that the double-click disabled.
        Call MDIPrincipal_Activated(sender, e)
        GrpDiagnostico.Visible = False
        Grouptaller1.Enabled = True
        GroupTaller2.Enabled = True
        GrpDiagnostico.Visible = False
    End Sub
    Private Sub DgvOts_DoubleClick(sender As Object, e As EventArgs) Handles DgvOts.DoubleClick
        Try
            ' Loads the current row's diagnosis into the edit box. If that read throws, the catch
            ' skips the rest, so the groups stay enabled and the panel stays hidden.
            TxtDiagnostico.Text = DgvOts("Diagnostico", DgvOts.CurrentCell.RowIndex).Value
            ' Both taller groups are disabled while the panel is open, so the grid row cannot
            ' change before BtnActualizar reads NroOT from the current cell.
            Grouptaller1.Enabled = False
            GroupTaller2.Enabled = False
            ' The panel is always moved to the same fixed point in the form before it is shown.
            GrpDiagnostico.Location = New System.Drawing.Point(500, 130)
            GrpDiagnostico.Visible = True

        Catch ex As Exception

        End Try
    End Sub
    Private Sub BtnCancelar_Click(sender As Object, e As EventArgs) Handles BtnCancelar.Click
        ' Cancel only unlocks the groups and hides the panel; the text already in TxtDiagnostico
        ' is not saved.
        Grouptaller1.Enabled = True
        GroupTaller2.Enabled = True
        GrpDiagnostico.Visible = False
    End Sub
    Private Sub ModelosDeUnidadToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ModelosDeUnidadToolStripMenuItem.Click
        FrmModelo.Show()
    End Sub
    Private Sub ParámetrosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ParámetrosToolStripMenuItem.Click
        FrmParametros.Show()
    End Sub
    Private Sub ProgramarMantenimientoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ProgramarMantenimientoToolStripMenuItem.Click
        Dim frm As New FrmProgMant
        frm.MdiParent = Me
        frm.Show()
    End Sub
    Private Sub CONSULTAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CONSULTAToolStripMenuItem.Click
        FrmControlPlan.Show()
    End Sub
    Private Sub HistoricoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HistoricoToolStripMenuItem.Click
        Dim frm As New frmHistoricoBus
        frm.MdiParent = Me
        frm.Show()
    End Sub
    Private Sub CrearInventarioToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CrearInventarioToolStripMenuItem.Click
        inventario2020.Show()
    End Sub
    Private Sub AlmacenesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AlmacenesToolStripMenuItem.Click
        PARAMETROS_IC.Show()
    End Sub
    Private Sub InventarioDeRepuestosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InventarioDeRepuestosToolStripMenuItem.Click
        FrmInventarioRepuesto.Show()
    End Sub
    Private Sub ConsultaDeArticulosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConsultaDeArticulosToolStripMenuItem.Click
        FrmConsultaArticulos.Show()
    End Sub
    Private Sub FamiliaDeArticuloToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FamiliaDeArticuloToolStripMenuItem.Click
        FrmFamArt.ShowDialog()
        FrmFamArt.Dispose()
    End Sub
    Private Sub ResumenAdicionalesToolStripMenuItem_Click(sender As Object, e As EventArgs)
        ' Only xnivel2 equal to 3 opens the summary; other values make the click do nothing.
        If xnivel2 = 3 Then
            Dim frm As New FrmResAdicionales
            frm.MdiParent = Me
            frm.Show()
        End If
    End Sub
    ''' <summary>
    ''' One handler serves both the button and the alerts menu item, and both show the default
    ''' FrmFrecuenciaMantenimiento.
    ''' </summary>
    Private Sub BtnVerAdicionales_Click(sender As Object, e As EventArgs) Handles BtnVerAdicionales.Click, CtrlAlertasToolStripMenuItem.Click
        FrmFrecuenciaMantenimiento.Show()
    End Sub
    Private Sub ImportarKMsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImportarKMsToolStripMenuItem.Click
        FrmRegistroKM.Show()
    End Sub
    Private Sub BtnAlertaPrev_Click(sender As Object, e As EventArgs) Handles BtnAlertaPrev.Click
        Dim frm As New FrmAlertaProgramada
        frm.MdiParent = Me
        frm.Show()
    End Sub
    Private Sub MarcasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MarcasToolStripMenuItem.Click
        FrmMarca.Show()
    End Sub
    Private Sub ClasesDeArticuloToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClasesDeArticuloToolStripMenuItem.Click
        FrmClaseArticulos.Show()
    End Sub
    Private Sub RegistroDePersonalToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RegistroDePersonalToolStripMenuItem.Click
        frmEmpleados.Show()
    End Sub
    Private Sub ActividadesPendientesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ActividadesPendientesToolStripMenuItem.Click
        Dim frm As New FrmActividadPendiente
        frm.MdiParent = Me
        frm.Show()
    End Sub
    Private Sub ControlDeHerramientasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ControlDeHerramientasToolStripMenuItem.Click
        FrmMovHerramientas.Show()
    End Sub
    Private Sub DashboardToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Dim frm As New FrmDashboard
        frm.MdiParent = Me
        frm.Show()
    End Sub
    Private Sub RelacionModeloArticuloToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RelacionModeloArticuloToolStripMenuItem.Click
        Dim frm As New FrmModeloArticulo
        frm.MdiParent = Me
        frm.Show()
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim frm As New FrmControlKM
        frm.MdiParent = Me
        frm.Show()

    End Sub
    Private Sub BtnOTSinActividad_Click(sender As Object, e As EventArgs) Handles BtnOTSinActividad.Click
        Dim sent As String
        Dim estado As String
        ' The state is one of two fixed literals: concluded when RdBConcluidas is checked,
        ' otherwise aperturada, whichever other radio is set.
        If RdBConcluidas.Checked Then
            estado = "OT Concluida"
        Else
            estado = "OT Aperturada"
        End If
        If RdBPreventiva.Checked Then
            ' NOT IN over the distinct ot values of v_OTActividades keeps only orders with no
            ' activity rows. "order by 1 desc" sorts by the first column, NroOt, newest number
            ' first. The else branch takes every TipoMan other than Preventivo.
            sent = "Select  NroOt,FechaIng,TipoMan,bus_id,Bus,Placa,Comentario,Diagnostico,Modelo,Km,taller,estado  From V_Ot where NroOT not in  (Select distinct(ot) From v_OTActividades) and tipoman ='Preventivo' and Estado='" & estado & "' order by 1 desc"
        Else
            sent = "Select  NroOt,FechaIng,TipoMan,bus_id,Bus,Placa,Comentario,Diagnostico,Modelo,Km,taller,estado  From V_Ot where NroOT not in  (Select distinct(ot) From v_OTActividades) and tipoman <>'Preventivo' and Estado='" & estado & "' Order by 1 desc"
        End If

        ' The group caption is changed before the reload so the grid is labelled as the
        ' no-activity list. The radio handlers put their own captions back.
        GroupTaller2.Text = "Lista de Ordenes de Trabajo SIN ACTIVIDADES"
        VEROTS(sent)
    End Sub
    Private Sub ExportaExcel()
        ' The Excel application is created before the Try so that the Catch can hand it to
        ' CerrarExcelOculto when the export fails.
        Dim xlib_app As New Microsoft.Office.Interop.Excel.Application
        Try
            Dim xlib_libros As Microsoft.Office.Interop.Excel.Workbook = xlib_app.Workbooks.Add()
            Dim xlib_hoja As Microsoft.Office.Interop.Excel.Worksheet = xlib_libros.Worksheets.Add

            Dim Cantcol, CantFila, i, j As Integer

            Cantcol = DgvOts.ColumnCount
            CantFila = DgvOts.RowCount

            Me.Cursor = Cursors.WaitCursor

            ' Excel cells are 1-based while grid columns are 0-based, hence i - 1. The header row
            ' takes each column's Name, not its header text.
            For i = 1 To Cantcol
                xlib_hoja.Cells(1, i) = DgvOts.Columns(i - 1).Name.ToString()
                xlib_hoja.Cells(1, i).Font.Bold = 1
                xlib_hoja.Cells(1, i).HorizontalAlignment = 3
            Next

            For j = 0 To CantFila - 1
                For k = 0 To Cantcol - 1
                    ' Grid row j goes to sheet row j + 2, below the header. Offset(j + 1, k) from
                    ' A1 addresses that same cell: for j = 0 and k = 0 both mean A2, which gets a
                    ' thin automatic-colour border.
                    xlib_hoja.Cells(j + 2, k + 1) = DgvOts.Rows(j).Cells(k).Value
                    xlib_hoja.Range("A1").Offset(j + 1, k).BorderAround2(1, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic)
                Next
            Next
            For i = 1 To 10000
                Dim cellvalue As [String] = xlib_hoja.Range("E1").Offset(i, 0).Value
                If cellvalue = "" Then Exit For
                xlib_hoja.Range("H1").Offset(i, 0).NumberFormat = "_(* #,##0_);_(* (#,##0);_(* ""-""??_);_(@_)"

                xlib_hoja.Range("I1").Offset(i, 0).NumberFormat = "_(* #,##0_);_(* (#,##0);_(* ""-""??_);_(@_)"
                xlib_hoja.Range("J1").Offset(i, 0).NumberFormat = "_(* #,##0_);_(* (#,##0);_(* ""-""??_);_(@_)"
            Next

            xlib_hoja.Columns.AutoFit()
            ' Excel is made visible and left open for the user. Clearing the local references does
            ' not close it.
            xlib_app.Application.Visible = True
            xlib_hoja = Nothing
            xlib_libros = Nothing
            xlib_app = Nothing

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            ' The cursor is reset first so that a failure does not leave the wait cursor on.
            Me.Cursor = Cursors.Default
            CerrarExcelOculto(xlib_app)
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al exportar a Excel")
        End Try
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ExportaExcel()
    End Sub
    Private Sub btnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click

    End Sub
    ''' <summary>
    ''' The four state radio handlers share one pattern: when their radio is checked they build a
    ''' V_Ot query for one state, change the group caption and reload through VEROTS.
    ''' </summary>
    Private Sub RdBConcluidas_CheckedChanged(sender As Object, e As EventArgs) Handles RdBConcluidas.CheckedChanged
        Dim cad As String = ""
        If RdBConcluidas.Checked Then
            ' When xloc_id is 0 the handler leaves before any query runs, so the grid is not
            ' reloaded.
            If xloc_id = 0 Then
                Exit Sub
            End If
            cad = "Select  NroOt,FechaIng,TipoMan,bus_id,Bus,Placa,Comentario,Diagnostico,Modelo,Km,taller,estado From V_Ot Where estado='OT Concluida' ORDER BY NroOt"
            GroupTaller2.Text = "OT Concluidas"
        End If
        Call VEROTS(cad)
    End Sub
    Private Sub RdBAnuladas_CheckedChanged(sender As Object, e As EventArgs) Handles RdBAnuladas.CheckedChanged
        Dim cad As String = ""
        If RdBAnuladas.Checked Then

            If xloc_id = 0 Then
                Exit Sub
            End If

            cad = "Select  NroOt,FechaIng,TipoMan,bus_id,Bus,Placa,Comentario,Diagnostico,Modelo,Km,taller,estado From V_Ot Where Estado='OT Anulada'  ORDER BY NroOt"
            GroupTaller2.Text = "OT Anulada"
        End If
        Call VEROTS(cad)
    End Sub
    ''' <summary>
    ''' Despite its name, this handler is wired to RdBProceso and lists orders in process.
    ''' </summary>
    Private Sub RdBProgramadas_CheckedChanged(sender As Object, e As EventArgs) Handles RdBProceso.CheckedChanged
        Dim cad As String = ""
        If RdBProceso.Checked Then
            If xloc_id = 0 Then
                Exit Sub
            End If
            cad = "Select  NroOt,FechaIng,TipoMan,bus_id,Bus,Placa,Comentario,Diagnostico,Modelo,Km,taller,estado From V_Ot Where estado='OT En Proceso'  ORDER BY NroOt"
            GroupTaller2.Text = "OT En Proceso"
        End If
        Call VEROTS(cad)
    End Sub
    ''' <summary>
    ''' Despite its name, this handler is wired to RdBAperturada and lists only orders in the
    ''' aperturada state.
    ''' </summary>
    Private Sub RdBTodas_CheckedChanged(sender As Object, e As EventArgs) Handles RdBAperturada.CheckedChanged
        Dim cad As String = ""
        If RdBAperturada.Checked Then
            If xloc_id = 0 Then
                Exit Sub
            End If
            cad = "Select  NroOt,FechaIng,TipoMan,bus_id,Bus,Placa,Comentario,Diagnostico,Modelo,Km,taller,estado From V_Ot Where estado='OT Aperturada'  ORDER BY NroOt"
            GroupTaller2.Text = "Lista de Ordenes Trabajo"
        End If
        Call VEROTS(cad)
    End Sub

End Class
