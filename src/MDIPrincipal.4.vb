' Main MDI window code for the work-order dashboard and navigation. ContadorOrdenes fills eight
' status labels with order counts, scoped by the form-level values xlocal and xloc_id. Menu items
' and buttons open other forms, either as fresh MDI children, as default instances or as a modal
' dialog. The plate box filters work orders by status and hands the query to VEROTS. ActualizarTC
' pulls the day's exchange rate from a web service and stores it in TipoCambio once per date, with
' clsBd as the database access for both counters and rates.
Imports System.Net
Imports System.Globalization
Imports Newtonsoft.Json
Partial Public Class MDIPrincipal
    Inherits System.Windows.Forms.Form

#Region "Metodos"

#End Region

    ''' <summary>
    ''' Runs eight COUNT queries and writes them to the dashboard labels. Each "_limite" count only
    ''' includes orders whose ot_fechaingreso is earlier than the server's current time minus 15
    ''' days. For example, an order entered 16 days ago is counted as over the limit, while one
    ''' entered 10 days ago is not.
    ''' </summary>
    Private Sub ContadorOrdenes()

        Dim sSQL As String = ""
        Dim db As New clsBd
        Dim Aperturada As Integer
        Dim Ape_limite As Integer
        Dim enProceso As Integer
        Dim enProceso_limite As Integer
        Dim programada As Integer
        Dim programada_limite As Integer
        Dim Concluida As Integer
        Dim Anuladas As Integer
        ' xlocal is upper-cased before comparing, so "Sistemas" and "SISTEMAS" both match. Users
        ' of these three areas get counts over every location, with no ot_loc_id filter.
        If xlocal.ToUpper = "OPERACIONES" Or xlocal.ToUpper = "SISTEMAS" Or xlocal.ToUpper = "LOGISTICA" Then
            Aperturada = db.buscarDato("Select Count(ot_id) from OrdenTrabajo where ot_estado ='OT Aperturada'")
            Ape_limite = db.buscarDato("Select Count(ot_id) from OrdenTrabajo where ot_estado ='OT Aperturada' and ot_fechaingreso< dateadd(day,-15,getdate())")
            enProceso = db.buscarDato("Select Count(ot_id) from OrdenTrabajo where ot_estado ='OT En Proceso'")
            enProceso_limite = db.buscarDato("Select Count(ot_id) from OrdenTrabajo where ot_estado ='OT En Proceso' and ot_fechaingreso< dateadd(day,-15,getdate())")
            programada = db.buscarDato("Select Count(ot_id) from OrdenTrabajo where ot_estado ='OT Programada'")
            programada_limite = db.buscarDato("Select Count(ot_id) from OrdenTrabajo where ot_estado ='OT Programada' and ot_fechaingreso< dateadd(day,-15,getdate())")
            Concluida = db.buscarDato("Select Count(ot_id) from OrdenTrabajo where ot_estado ='OT Concluida'")
            Anuladas = db.buscarDato("Select Count(ot_id) from OrdenTrabajo where ot_estado ='OT Anulada'")
        Else
            ' Location 2 does not filter on its own id. Its counts cover orders whose ot_loc_id is
            ' any of 5, 13, 30 or 31, so a single order at location 13 adds one to each matching
            ' status count here.
            If xloc_id = 2 Then

                Aperturada = db.buscarDato("Select Count(ot_id) from OrdenTrabajo where ot_estado ='OT Aperturada' and (ot_loc_id=5 or ot_loc_id=13 or ot_loc_id=30 or ot_loc_id=31)")
                Ape_limite = db.buscarDato("Select Count(ot_id) from OrdenTrabajo where ot_estado ='OT Aperturada' and (ot_loc_id=5 or ot_loc_id=13 or ot_loc_id=30 or ot_loc_id=31) and ot_fechaingreso< dateadd(day,-15,getdate())")
                enProceso = db.buscarDato("Select Count(ot_id) from OrdenTrabajo where ot_estado ='OT En Proceso' and (ot_loc_id=5 or ot_loc_id=13 or ot_loc_id=30 or ot_loc_id=31)")
                enProceso_limite = db.buscarDato("Select Count(ot_id) from OrdenTrabajo where ot_estado ='OT En Proceso' and (ot_loc_id=5 or ot_loc_id=13 or ot_loc_id=30 or ot_loc_id=31) and ot_fechaingreso< dateadd(day,-15,getdate())")
                programada = db.buscarDato("Select Count(ot_id) from OrdenTrabajo where ot_estado ='OT Programada' and (ot_loc_id=5 or ot_loc_id=13 or ot_loc_id=30 or ot_loc_id=31)")
                programada_limite = db.buscarDato("Select Count(ot_id) from OrdenTrabajo where ot_estado ='OT Programada' and (ot_loc_id=5 or ot_loc_id=13 or ot_loc_id=30 or ot_loc_id=31) and ot_fechaingreso< dateadd(day,-15,getdate())")
                Concluida = db.buscarDato("Select Count(ot_id) from OrdenTrabajo where ot_estado ='OT Concluida' and (ot_loc_id=5 or ot_loc_id=13 or ot_loc_id=30 or ot_loc_id=31)")
                Anuladas = db.buscarDato("Select Count(ot_id) from OrdenTrabajo where ot_estado ='OT Anulada' and (ot_loc_id=5 or ot_loc_id=13 or ot_loc_id=30 or ot_loc_id=31)")
            Else

                ' Any other location sees only its own orders: xloc_id is concatenated into the
                ' query as a bare number, so for xloc_id 7 the filter reads ot_loc_id=7.
                Aperturada = db.buscarDato("Select Count(ot_id) from OrdenTrabajo where ot_estado ='OT Aperturada' and ot_loc_id=" & xloc_id)
                Ape_limite = db.buscarDato("Select Count(ot_id) from OrdenTrabajo where ot_estado ='OT Aperturada' and ot_loc_id=" & xloc_id & " and ot_fechaingreso< dateadd(day,-15,getdate())")
                enProceso = db.buscarDato("Select Count(ot_id) from OrdenTrabajo where ot_estado ='OT En Proceso' and ot_loc_id=" & xloc_id)
                enProceso_limite = db.buscarDato("Select Count(ot_id) from OrdenTrabajo where ot_estado ='OT En Proceso' and ot_loc_id=" & xloc_id & " and ot_fechaingreso< dateadd(day,-15,getdate())")
                programada = db.buscarDato("Select Count(ot_id) from OrdenTrabajo where ot_estado ='OT Programada' and ot_loc_id=" & xloc_id)
                programada_limite = db.buscarDato("Select Count(ot_id) from OrdenTrabajo where ot_estado ='OT Programada' and ot_loc_id=" & xloc_id & " and ot_fechaingreso< dateadd(day,-15,getdate())")
                Concluida = db.buscarDato("Select Count(ot_id) from OrdenTrabajo where ot_estado ='OT Concluida' and ot_loc_id=" & xloc_id)
                Anuladas = db.buscarDato("Select Count(ot_id) from OrdenTrabajo where ot_estado ='OT Anulada' and ot_loc_id=" & xloc_id)
            End If
        End If
        ' The Integer counts are assigned to Text by implicit conversion, so a status with no
        ' orders shows "0".
        lblaperturada.Text = Aperturada
        lbllimiteapertura.Text = Ape_limite
        lblproceso.Text = enProceso
        lbllimiteproceso.Text = enProceso_limite
        lblprogramada.Text = programada
        lbllimiteprograma.Text = programada_limite
        lblconcluida.Text = Concluida
        lblanulada.Text = Anuladas
    End Sub

    Private Sub ConsultaGeneralToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConsultaGeneralToolStripMenuItem.Click


    End Sub

    ''' <summary>
    ''' A new report instance is created on every click and parented to this window. Repeated clicks
    ''' therefore open separate child windows rather than reusing one.
    ''' </summary>
    Private Sub SalidaRepuestosGeneralToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalidaRepuestosGeneralToolStripMenuItem.Click
        Dim frm As FrmReporteOcEntregado
        frm = New FrmReporteOcEntregado
        frm.MdiParent = Me '<--formulario padre o principal
        frm.Show()
    End Sub

    Private Sub ReporteDeOTsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReporteDeOTsToolStripMenuItem.Click
        Dim frm As FrmConsultaOTS
        frm = New FrmConsultaOTS
        frm.MdiParent = Me
        frm.Show()
    End Sub

    ''' <summary>
    ''' The default instance is shown modally and then disposed. Accessing FrmSolPedidos again after
    ''' Dispose makes VB build a fresh default instance, so each click starts from a clean form.
    ''' </summary>
    Private Sub btnsolpedidos_Click(sender As Object, e As EventArgs) Handles btnsolpedidos.Click
        FrmSolPedidos.ShowDialog()
        FrmSolPedidos.Dispose()
    End Sub

    ''' <summary>
    ''' Only the Enter key triggers the search. The typed plate is matched against the view's bus
    ''' column, not its Placa column.
    ''' </summary>
    Private Sub TxtPlaca_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtPlaca.KeyDown

        If e.KeyCode = Keys.Enter Then
            Dim sSQL As String
            Dim Placa As String = TxtPlaca.Text
            Dim estado As String
            ' The radio buttons are checked in order: Aperturada, Concluidas, then Proceso. When
            ' none of those three is checked, the status falls through to "OT Anulada", so
            ' RdBProceso checked gives "OT En Proceso".
            If RdBAperturada.Checked Then
                estado = "OT Aperturada"
            Else
                If RdBConcluidas.Checked Then
                    estado = "OT Concluida"
                Else
                    If RdBProceso.Checked Then
                        estado = "OT En Proceso"
                    Else
                        estado = "OT Anulada"
                    End If
                End If
            End If

            ' Single quotes in the plate are doubled before concatenation, so a plate typed as
            ' AB'1 becomes 'AB''1' in the WHERE clause. The status comes only from the fixed
            ' strings above.
            sSQL = "Select  NroOt,FechaIng,TipoMan,bus_id,Bus,Placa,Comentario,Diagnostico,Modelo,Km,taller,estado From V_Ot Where bus='" & Placa.Replace("'", "''") & "' and estado = '" & estado & "'"

            VEROTS(sSQL)

        End If
    End Sub

    ''' <summary>
    ''' Opens the default instance with Show, not as an MDI child, so a second click reuses the same
    ''' window. BtnValidar opens this same form.
    ''' </summary>
    Private Sub ValidarAutorizarPedidosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ValidarAutorizarPedidosToolStripMenuItem.Click
        FrmautorizarPedido.Show()
    End Sub

    Private Sub ConsultaDeOTsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConsultaDeOTsToolStripMenuItem.Click
        FrmConsultaOT.Show()
    End Sub

    Private Sub ConsultaDeActividadesXUnidadToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConsultaDeActividadesXUnidadToolStripMenuItem.Click
        FrmOTActividades.Show()
    End Sub

    Private Sub RegistrarComrprasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RegistrarComrprasToolStripMenuItem.Click
        FrmNuevoCompra.Show()
    End Sub

    Private Sub ProyeccionConsumoD2ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ProyeccionConsumoD2ToolStripMenuItem.Click
        FrmReporteD2.Show()
    End Sub

    Private Sub RegistrarConsumoD2XUnidadToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RegistrarConsumoD2XUnidadToolStripMenuItem.Click
        frmControlD2xUnidad.Show()
    End Sub

    Private Sub GenerarOrdenDeCompraToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GenerarOrdenDeCompraToolStripMenuItem.Click
        FrmOrdenDeCompra.Show()
    End Sub

    Private Sub BtnValidar_Click(sender As Object, e As EventArgs) Handles BtnValidar.Click
        FrmautorizarPedido.Show()
    End Sub

    Private Sub btnDespacho_Click(sender As Object, e As EventArgs) Handles btnDespacho.Click
        FrmDespachoAlmacen.Show()
    End Sub

    Private Sub CostoMantenimientoXUnidadToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CostoMantenimientoXUnidadToolStripMenuItem.Click
        FrmGatosBusesReporte.Show()
    End Sub

    Private Sub AbastecimientoDeCombustibleToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AbastecimientoDeCombustibleToolStripMenuItem.Click
        FrmRptCombustible.Show()
    End Sub

    Private Sub ControlLlantasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ControlLlantasToolStripMenuItem.Click
        FrmControlLlantas.Show()
    End Sub

    Private Sub ProfundidadLlantasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ProfundidadLlantasToolStripMenuItem.Click
        FrmControlProfundidadLlantas.Show()
    End Sub

    Private Sub ComprasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ComprasToolStripMenuItem.Click
        FrmConsultaOCDetalles.Show()
    End Sub

    Private Sub RecepcionDeGuiasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RecepcionDeGuiasToolStripMenuItem.Click
        FrmVerRecepcionOC.Show()
    End Sub

    Private Sub GroupTaller2_Enter(sender As Object, e As EventArgs) Handles GroupTaller2.Enter
    End Sub

    Private Sub GroupBox2_Enter(sender As Object, e As EventArgs) Handles GroupBox2.Enter
    End Sub

    Private Sub Grouptaller1_Enter(sender As Object, e As EventArgs) Handles Grouptaller1.Enter
    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
    End Sub

    Private Sub GroupBox1_Enter(sender As Object, e As EventArgs) Handles GroupBox1.Enter
    End Sub

    Private Sub DgvOts_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvOts.CellContentClick
    End Sub

    Private Sub GroupBox3_Enter(sender As Object, e As EventArgs) Handles GroupBox3.Enter
    End Sub

    Private Sub ViewMenu_Click(sender As Object, e As EventArgs) Handles ViewMenu.Click
    End Sub

    Private Sub ToolsMenu_Click(sender As Object, e As EventArgs) Handles ToolsMenu.Click
    End Sub

    Private Sub ControlDeUsuariosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ControlDeUsuariosToolStripMenuItem.Click
        FrmMantUsuario.Show()
    End Sub

    Private Sub SistemasDeUnidadToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SistemasDeUnidadToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' This handler has no Handles clause, so a click only reaches it if the event is wired to it
    ''' by code.
    ''' </summary>
    Private Sub PruebaToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Prueba.Show()
    End Sub

    Private Sub RegistroRecorridoKMToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RegistroRecorridoKMToolStripMenuItem.Click
        FrmRecorridokm.Show()
    End Sub
    ''' <summary>
    ''' Fetches today's buy and sell rates from the configured service and inserts them into
    ''' TipoCambio unless a row for today already exists. The web call and JSON parse happen before
    ''' the existence check, so the service is contacted on every call even when the table already
    ''' has today's rate.
    ''' </summary>
    Private Sub ActualizarTC()
        ' Any exception is swallowed with no message and nothing is inserted. This covers a
        ' network error, invalid JSON, or a missing "compra", "venta" or "fecha" key (Item returns
        ' Nothing and ToString then throws).
        Try
            Dim sSQL As String
            Dim db As New clsBd
            Dim fecha As String
            Dim fecha_api As String
            Dim Compra, Venta As String
            ' The URL uses the dashed yyyy-MM-dd format, while the existence check further down
            ' uses yyyyMMdd for the same local date.
            fecha = Format(Now, "yyyy-MM-dd")
            ' Sets TLS 1.2 for the whole process before the HTTPS download; it stays in effect for
            ' later web requests too.
            ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12


            Dim wc As New System.Net.WebClient()
            ' Builds the request from the TipoCambioServicio setting plus a fixed path and the
            ' date parameter, and downloads the response body as a string.
            Dim TC As String = wc.DownloadString(My.Settings.TipoCambioServicio & "/v1/tipo-cambio-sunat?fecha=" & fecha)
            Dim jtc As Newtonsoft.Json.Linq.JObject
            jtc = Newtonsoft.Json.Linq.JObject.Parse(TC)
            Compra = jtc.Item("compra").ToString
            Venta = jtc.Item("venta").ToString
            fecha_api = jtc.Item("fecha").ToString


            sSQL = "select count(tc_id ) from TipoCambio where tc_fecha='" & Format(Now, "yyyyMMdd") & "'"
            ' A count of one or more means today's rate is already stored. The method then leaves
            ' without showing the message or inserting a duplicate row.
            Dim auxbus As Integer = db.buscarCodigo(sSQL)
            If auxbus >= 1 Then
                Exit Sub
            Else
                ' The rate is shown to the user before the values are validated. A response with
                ' unparsable numbers is still displayed but never saved.
                MsgBox("Tipo de Cambio para hoy: " + fecha_api + vbNewLine +
                       "Compra: " + Compra + vbNewLine +
                       "Venta: " + Venta + vbNewLine, MsgBoxStyle.Information, "Tipo de Cambio")
                Dim nCompra, nVenta As Decimal
                ' Parsing uses the invariant culture, so "3.745" reads as 3.745 whatever the
                ' machine's regional settings are. If either value fails to parse, nothing is
                ' inserted.
                If Not Decimal.TryParse(Compra, NumberStyles.Number, CultureInfo.InvariantCulture, nCompra) OrElse
                   Not Decimal.TryParse(Venta, NumberStyles.Number, CultureInfo.InvariantCulture, nVenta) Then
                    Exit Sub
                End If
                ' The insert lists no columns and relies on TipoCambio's column order being date,
                ' buy, sell. Quotes in the API date are doubled, and both decimals are written
                ' with a dot, so 3.745 stays 3.745 in the SQL text.
                sSQL = "Insert TipoCambio Values('" & fecha_api.Replace("'", "''") & "'," & nCompra.ToString(CultureInfo.InvariantCulture) & "," & nVenta.ToString(CultureInfo.InvariantCulture) & ")"

                db.actualizaDato(sSQL)
            End If


        Catch ex As Exception

        End Try
    End Sub
End Class
