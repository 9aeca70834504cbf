' Lists workshop purchase requests with their purchase orders, lets permitted users authorize an
' order, and totals authorized payment provisions per day in soles and dollars. A filter button
' sets xprocompra and refills DgvPedidos. Selecting a request fills DgvCompras with a query chosen
' by xprocompra. Selecting an order fills the detail boxes and calls cargardgvdetpedido for its
' lines. Every method builds its SQL in the shared field cad before passing it to cls, so a query
' must be run before cad is reused; Autorizar chains several updates this way and then reloads the
' grids.
Partial Public Class FrmConsultaOC
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds four sums from ProvisionPagos around the DtpFecTotal value. The first sum takes cash
    ''' orders authorized in the day after that moment and due on or before it. The second takes
    ''' orders authorized up to that moment whose due date lies between two bounds that are both the
    ''' picker value, so only provisions due at exactly that timestamp count.
    ''' </summary>
    Private Sub TotalAutorizados()
        ''Importe de Autorizados Pagos Inmediatos SOLES
        cad = "select SUM(PROV_MONTO) from ProvisionPagos  where  prov_origen_id in " &
              "(select oc_id from V_PedidosAutoriza where FechaAutoriza between '" & Format(DtpFecTotal.Value, "yyyyMMdd HH:mm:ss") & "'  and '" & Format(DtpFecTotal.Value.AddDays(1), "yyyyMMdd HH:mm:ss") & "') and PROV_FormaPago ='Contado' and PROV_Tpmoneda='SOLES' and prov_fechavence  <= '" & Format(DtpFecTotal.Value, "yyyyMMdd HH:mm:ss") & "' " &
              " and (prov_estado='AUTORIZADO' OR prov_estado ='CANCELADO') "
        ' The "#,###.00" pattern groups thousands with two decimals, e.g. 1234.5 becomes
        ' "1,234.50", while 0 prints as ".00" because "#" drops a zero integer part.
        Dim importe As Double = cls.buscarDato(cad)
        LblImporteSH.Text = Format(importe, "#,###.00")
        cad = "select SUM(PROV_MONTO) from ProvisionPagos  where  prov_origen_id in (select oc_id from V_PedidosAutoriza where FechaAutoriza <= '" & Format(DtpFecTotal.Value, "yyyyMMdd HH:mm:ss") & "') " &
              " and PROV_Tpmoneda='SOLES'  and prov_fechavence  between '" & Format(DtpFecTotal.Value, "yyyyMMdd HH:mm:ss") & "'  and '" & Format(DtpFecTotal.Value, "yyyyMMdd HH:mm:ss") & "' " &
              " and (prov_estado='AUTORIZADO' OR prov_estado ='CANCELADO') "
        Dim importea As Double = cls.buscarDato(cad)
        LblImporteSA.Text = Format(importea, "#,###.00")
        ' The soles total is the sum of the two labels' underlying values, not of their formatted
        ' text.
        Dim totalimportesoles As Double = importe + importea
        LblTotalSoles.Text = Format(totalimportesoles, "#,###.00")
        ''AUTORIZADOS CON VENCIMIENTO Y CONDICION "HOY" SON COMPRAS AUTORIZADOS POR SU INMEDIATO PAGO
        ''Importe de Autorizados Pagos Inmediatos Dolares
        cad = "select SUM(PROV_MONTO) from ProvisionPagos  where  prov_origen_id in " &
              "(select oc_id from V_PedidosAutoriza where FechaAutoriza between '" & Format(DtpFecTotal.Value, "yyyyMMdd HH:mm:ss") & "'  and '" & Format(DtpFecTotal.Value.AddDays(1), "yyyyMMdd HH:mm:ss") & "') and PROV_FormaPago ='Contado' and PROV_Tpmoneda='DOLAR' and prov_fechavence  <= '" & Format(DtpFecTotal.Value, "yyyyMMdd HH:mm:ss") & "' " &
              " and (prov_estado='AUTORIZADO' OR prov_estado ='CANCELADO') "
        ' importe and importea are reused for the dollar pass, so the soles total must be shown
        ' before this point, as it is.
        importe = cls.buscarDato(cad)
        LblImporteDH.Text = Format(importe, "#,###.00")
        cad = "select SUM(PROV_MONTO) from ProvisionPagos  where  prov_origen_id in (select oc_id from V_PedidosAutoriza where FechaAutoriza <= '" & Format(DtpFecTotal.Value, "yyyyMMdd HH:mm:ss") & "') " &
              " and PROV_Tpmoneda='DOLAR'  and prov_fechavence  between '" & Format(DtpFecTotal.Value, "yyyyMMdd HH:mm:ss") & "'  and '" & Format(DtpFecTotal.Value, "yyyyMMdd HH:mm:ss") & "' " &
              " and (prov_estado='AUTORIZADO' OR prov_estado ='CANCELADO') "
        importea = cls.buscarDato(cad)
        LblImporteDA.Text = Format(importea, "#,###.00")
        Dim totalimportedolar As Double = importe + importea
        LblTotalDolar.Text = Format(totalimportedolar, "#,###.00")
    End Sub

    ''' <summary>
    ''' Fills DgvPedidos with distinct requests in either of two states, keeping only rows with
    ''' positive amount and instalments and non-empty Sede and CCostos, newest request date first.
    ''' The ped_id alias is the column DgvPedidos_SelectionChanged reads.
    ''' </summary>
    Private Sub cargardgvpedido(estado1 As String, estado2 As String)
        cad = "select DISTINCT NroPedido as ped_id,Fechasol,FechaAutoriza,Sede as CCOSTOS,Unidad,Placa,NomTaller,usuarioLog  as Observaciones,Importancia,TPedido,NroCompra,Estado,Ccostos as Cliente " &
              "from v_PedidosAutoriza where Monto > 0 and  NroCuotas > 0 and Sede<>'' and CCostos<>'' and (estado='" & estado1 & "' OR estado='" & estado2 & "') order by fechasol desc"
        cls.LLenarGridview(DgvPedidos, cad)
    End Sub
    ''' <summary>
    ''' Lists, per plate, sede and client, the latest fuel date and the days since it. The WHERE
    ''' filters single rows before grouping, so with inicio=3 and fin=7 a plate fuelled 1 and 5 days
    ''' ago shows 5 days, because the 1-day row is dropped first. The row count goes to
    ''' LblNroUnidades.
    ''' </summary>
    Private Sub vercombustible(inicio As Integer, fin As Integer)
        cad = "Select Placa,FORMAT(max(fecha),'dd/MM/yyyy') AS Fecha,DATEDIFF (DAY, max(fecha) ,SYSDATETIME() )  as Dias,SedeA as Sede,CCostosA as Cliente " &
            "from V_Petroleo  Where DATEDIFF (DAY, fecha ,SYSDATETIME() ) between " & inicio & " and " & fin &
            " group by SedeA,CCostosA,Placa order by dias"
        cls.LLenarGridview(DgvCombustible, cad)
        Dim filas As Integer = DgvCombustible.RowCount
        LblNroUnidades.Text = filas
    End Sub
    ''' <summary>
    ''' Same columns and filters as cargardgvpedido, but REGISTRADO and FACTURADO always match, and
    ''' estado3 matches only when FechaAutoriza is later than 1900-01-01, so only requests that
    ''' carry an authorization date qualify.
    ''' </summary>
    Private Sub cargardgvpedidoauto(estado1 As String, estado2 As String, estado3 As String)
        cad = "select DISTINCT NroPedido as ped_id,Fechasol,FechaAutoriza,Sede as CCOSTOS,Unidad,Placa,NomTaller,usuarioLog  as Observaciones,Importancia,TPedido,NroCompra,Estado,Ccostos as Cliente from v_PedidosAutoriza where " &
      " Monto > 0 and  NroCuotas > 0 and Sede<>'' and CCostos<>'' and (estado='" & estado1 & "' OR estado='" & estado2 & "' OR  estado='REGISTRADO'  OR  estado='FACTURADO'" &
      "  OR ( estado='" & estado3 & "' AND FechaAutoriza > '19000101'))  order by fechasol desc"
        cls.LLenarGridview(DgvPedidos, cad)
    End Sub
    ''' <summary>
    ''' Setting xprocompra to AUTORIZADO makes the request grid's selection handler load orders that
    ''' are authorized, registered or invoiced. Authorizing is disabled in this view.
    ''' </summary>
    Private Sub BtnAutorizadas_Click(sender As Object, e As EventArgs) Handles BtnAutorizadas.Click
        BtnAnular.Text = "Anular OC:::"
        BtnAutorizar.Enabled = False
        BtnAnular.Enabled = True
        BtnVerificarOC.Enabled = True
        anular = True
        xprocompra = "AUTORIZADO"
        cargardgvpedidoauto("AUTORIZADO", "PENDIENTE", "PENDIENTE_OC")
    End Sub
    Private Sub Autorizar()
        ' An order already marked AUTORIZADO is left untouched; only other states go on to the
        ' update steps.
        If DgvCompras.Item("Estado", DgvCompras.CurrentCell.RowIndex).Value = "AUTORIZADO" Then

        Else
            ' This picker value, cut to minutes, is written as the authorization date on both the
            ' order and the request.
            Dim fechavence As String = Format(DTFecOC.Value, "yyyyMMdd HH:mm")
            Dim admautoriza As String = TxtAdministrador.Text
            ' Only the locals SISTEMAS, GERENCIA, ADMINISTRACION and LOGISTICA may authorize.
            ' UCase makes the comparison case-insensitive.
            If UCase(modgen.xlocal) = "SISTEMAS" Or UCase(modgen.xlocal) = "GERENCIA" Or UCase(modgen.xlocal) = "ADMINISTRACION" Or UCase(modgen.xlocal) = "LOGISTICA" Then
                ' The three grids are disabled so the user cannot change the selected request or
                ' order while the updates below run.
                DgvPedidos.Enabled = False
                DgvCompras.Enabled = False
                DgvDetPedidos.Enabled = False
                op = "Cancelar"
                ' With more than one order row, the code only moves PnlAutorizar into view and
                ' writes nothing here.
                If DgvCompras.RowCount > 1 Then
                    PnlAutorizar.Location = New System.Drawing.Point(655, 210)
                Else
                    Dim idcompra As Integer = DgvCompras.CurrentRow.Cells("oc_id").Value
                    Dim forma_pago As String = DgvCompras.CurrentRow.Cells("formapago").Value
                    Dim nroComprobante As String = cls.buscarDatostr("Select Oc_Serie From Compras where oc_id=" & idcompra)
                    Dim xempautoriza As Integer = modgen.xus_id
                    ' The correlative stored on the order is simply its own oc_id.
                    Dim nrocorrelativo As Integer = idcompra
                    ' The update matches both the request number and the order id. Single quotes
                    ' in the administrator name are doubled to keep the SQL literal intact.
                    cad = "UPDATE COMPRAS SET oc_ESTADO='AUTORIZADO',oc_locallog='" & Replace(admautoriza, "'", "''") & "', oc_fechaautoriza='" & fechavence & "', OC_CORRELATIVO=" & nrocorrelativo & ", OC_empautoriza_id=" & xempautoriza & "" & "  WHERE OC_PED_ID=" & Val(TxtNroPedido.Text) & " AND  oc_id=" & idcompra & ""
                    cls.actualizaDato(cad)
                    ' Payment provisions whose origin is this order move to AUTORIZADO as well.
                    ' TotalAutorizados sums these rows.
                    cad = "UPDATE ProvisionPagos set prov_estado='AUTORIZADO' where prov_origen_id IN (SELECT OC_ID  FROM COMPRAS WHERE Oc_Id =" & idcompra & ")"
                    cls.actualizaDato(cad)
                    cad = "UPDATE DTPEDIDOSTALLER SET dtp_estado='AUTORIZADO' where dtp_oc=" & idcompra & ""
                    cls.actualizaDato(cad)
                    op = "Cancelar"
                    cad = "Select Ped_Estado From PedidosTaller Where Ped_id=" & Val(TxtNroPedido.Text)
                    Dim estadoped As String = cls.buscarDatostr(cad)
                    ' A request in PENDIENTE_OC or PENDIENTE becomes PENDIENTE, and one in OC
                    ' becomes AUTORIZADO. In both cases the date and amount are stored.
                    If estadoped = "PENDIENTE_OC" Or estadoped = "PENDIENTE" Then
                        ' Thousands separators are stripped before Val because Val stops at the
                        ' first comma: Val("1,234.50") is 1, while Val("1234.50") is 1234.5.
                        cad = "UPDATE PEDIDOSTALLER SET PED_ESTADO='PENDIENTE', PED_fechaautoriza='" & fechavence & "', PED_MONTO=" & Val(Replace(TxtMontoPedido.Text, ",", "")) & " WHERE PED_ID=" & Val(TxtNroPedido.Text)
                    ElseIf estadoped = "OC" Then
                        cad = "UPDATE PEDIDOSTALLER SET PED_ESTADO='AUTORIZADO', PED_fechaautoriza='" & fechavence & "', PED_MONTO=" & Val(Replace(TxtMontoPedido.Text, ",", "")) & " WHERE PED_ID=" & Val(TxtNroPedido.Text)
                    End If
                    cls.actualizaDato(cad)
                    ' The row index is kept so the selection can be restored after the request
                    ' grid is reloaded.
                    Dim fila As Long = DgvCompras.CurrentRow.Index
                    ' The pending view is reloaded, so the request just handled leaves the list
                    ' once its state changes.
                    cargardgvpedido("OC", "PENDIENTE_OC")
                    ' After the reload the remembered index may no longer exist, so a failure to
                    ' restore the selection is ignored.
                    Try
                        DgvCompras.Rows(fila).Selected = True
                        DgvCompras.CurrentCell = DgvCompras.Rows(fila).Cells(0)
                    Catch ex As Exception

                    End Try
                    cargardgvdetpedido()
                    DgvPedidos.Enabled = True
                    DgvCompras.Enabled = True
                    DgvDetPedidos.Enabled = True
                End If
                If op = "Cancelar" Then
                    Exit Sub
                End If
            Else
                MsgBox("USUARIO NO PERMITIDO PARA AUTORIZAR OC", vbCritical, "MENSAJE DE SEGURIDAD")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Loads the lines of the current order. Price and amount are formatted in SQL with the en-us N
    ''' format, so 1234.5 shows as "1,234.50", then right-aligned.
    ''' </summary>
    Private Sub cargardgvdetpedido()

        Try
            Dim nrooc As Long = DgvCompras.Item("oc_id", DgvCompras.CurrentCell.RowIndex).Value
            cad = "Select cantcomp,Articulo,format(Precio,'N','en-us') as Precio,format(importe,'N','en-us') as importe,DetItem from v_Dtpedidos where NroOc=" & nrooc
            cls.LLenarGridview(DgvDetPedidos, cad)
            DgvDetPedidos.Columns("precio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DgvDetPedidos.Columns("importe").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Catch ex As Exception
            ' With no current order row the first query throws. This query keeps the same columns,
            ' so the alignment lines still find precio and importe.
            cad = "Select cantcomp,Articulo,format(Precio,'N','en-us') as Precio,format(importe,'N','en-us') as importe,DetItem from v_Dtpedidos where NroOc IS NULL"
            cls.LLenarGridview(DgvDetPedidos, cad)
            DgvDetPedidos.Columns("precio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DgvDetPedidos.Columns("importe").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        End Try
    End Sub

    ''' <summary>
    ''' Inserts one provision for the selected request using the first Compras row found for it. No
    ''' matching order makes dt.Rows(0) throw.
    ''' </summary>
    Private Sub actualizaprovisionpagos(monto As Double)
        Dim fechaCont As String = Format(Now.Date, "yyyyMMdd")
        Dim nroPedidoSel As Long = Val(TxtNroPedido.Text)
        ' The origin code is "P-" plus the request number, e.g. request 57 gives "P-57".
        Dim xcodped As String = "P-" & nroPedidoSel
        Dim nrooc As Long
        Dim xprov_id As Long
        Dim xpais_id As Integer = 0
        Dim xforma_pago As String = ""
        Dim xprov_fechaproceso As String = Format(Now.Date, "yyyyMMdd")
        Dim xprov_tpmoneda As String
        Dim xprov_estado As String = "Activo"
        Dim xpolizaid As Integer = 0
        Dim xusuario As String = ""
        Dim dt As New DataTable
        cad = "SELECT oc_id, oc_tipomoneda, oc_prov_id,Oc_dtformapago FROM Compras where oc_ped_id=" & nroPedidoSel
        dt = cls.LlenarDT(cad)
        nrooc = dt.Rows(0).Item(0)
        xprov_tpmoneda = dt.Rows(0).Item(1)
        xprov_id = dt.Rows(0).Item(2)
        xforma_pago = dt.Rows(0).Item(3)
        cad = "Select ISNULL(Max(prov_id),0) from ProvisionPagos"
        Dim prov_id As Long = cls.generarCodigo(cad)
        ' The INSERT has no column list, so the value order must match the ProvisionPagos column
        ' order. Text values have single quotes doubled.
        cad = "INSERT ProvisionPagos vALUES (" & prov_id & " , '" & fechaCont & "' , " & nrooc & " , '" & Replace(xcodped, "'", "''") & "' , " & xprov_id & " , " & xpais_id &
                    " ,'', '" & Replace(xforma_pago, "'", "''") & "' , '" & xprov_fechaproceso & "' , '" & Replace(xprov_tpmoneda, "'", "''") & "' , " & monto & ", '" & Replace(xprov_estado, "'", "''") &
                    "' , " & xpolizaid & " ,'" & Replace(xusuario, "'", "''") & "','PENDIENTE')"
        cls.actualizaDato(cad)
    End Sub

    ''' <summary>
    ''' Colours each order row by the text in its ninth cell (index 8): Normal black, Medio orange,
    ''' Alto red. Any other value keeps the current colour.
    ''' </summary>
    Private Sub pintarimportancia()
        For Each row As DataGridViewRow In DgvCompras.Rows
            If row.Cells(8).Value = "Normal" Then
                row.DefaultCellStyle.ForeColor = Color.Black
            ElseIf row.Cells(8).Value = "Medio" Then
                row.DefaultCellStyle.ForeColor = Color.Orange
            ElseIf row.Cells(8).Value = "Alto" Then
                row.DefaultCellStyle.ForeColor = Color.Red
            End If
        Next
    End Sub

    ''' <summary>
    ''' The pending view: xprocompra PENDIENTE makes the selection handler load only orders in state
    ''' OC, and authorizing is enabled.
    ''' </summary>
    Private Sub BtnPendiente_Click(sender As Object, e As EventArgs) Handles BtnPendiente.Click
        BtnAnular.Text = "Anular OC:::"
        BtnAutorizar.Enabled = True
        BtnAnular.Enabled = True
        BtnVerificarOC.Enabled = True
        anular = True
        xprocompra = "PENDIENTE"
        cargardgvpedido("OC", "PENDIENTE_OC")
    End Sub

    ''' <summary>
    ''' Shows requests in OC, AUTORIZADO, or any state containing PENDIENTE, which covers both
    ''' PENDIENTE and PENDIENTE_OC. xprocompra is not changed, so orders still load with the
    ''' previous view's filter.
    ''' </summary>
    Private Sub BtnTodas_Click(sender As Object, e As EventArgs) Handles BtnTodas.Click
        BtnAnular.Enabled = False
        BtnVerificarOC.Enabled = False
        BtnAutorizar.Enabled = False
        anular = True
        cad = " select DISTINCT NroPedido as ped_id,Fechasol,FechaAutoriza,Sede as CCOSTOS,Unidad,Placa,NomTaller,usuarioLog  as Observaciones,Importancia,TPedido,NroCompra,Estado,Ccostos as Cliente" &
              " from v_PedidosAutoriza where " &
              " Monto > 0 and  NroCuotas > 0 and Sede<>'' and CCostos<>'' and ( estado='OC' OR estado LIKE '%PENDIENTE%' OR estado='AUTORIZADO') order by fechasol desc"
        cls.LLenarGridview(DgvPedidos, cad)
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Refreshes the order grid and request fields for the selected request. Any exception ends the
    ''' handler silently, leaving the fields cleared at the top.
    ''' </summary>
    Private Sub DgvPedidos_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DgvPedidos.SelectionChanged

        Try
            TxtMontoPedido.Text = ""
            LblOT.Text = ""
            TxtDetalleOT.Text = ""
            TxtObservaciones.Text = ""
            Dim nroPedidoSel As Long = DgvPedidos.Item("ped_id", DgvPedidos.CurrentCell.RowIndex).Value
            Dim monto As Double
            Dim nroot As Long = DgvPedidos.Item("nroot", DgvPedidos.CurrentCell.RowIndex).Value
            ' The request amount is the sum of all its orders. FormatNumber with grouping and
            ' parentheses shows -5 as "(5.00)".
            monto = cls.buscarDato("Select sum(oc_monto) from Compras where oc_ped_id=" & nroPedidoSel)
            TxtMontoPedido.Text = FormatNumber(monto, 2, True, True)
            TxtObservaciones.Text = TxtObservaciones.Text + vbNewLine + DgvPedidos.Item("Observaciones", DgvPedidos.CurrentCell.RowIndex).Value
            cad = "Select ot_Comentario from OrdenTrabajo where ot_id=" & nroot
            TxtDetalleOT.Text = cls.buscarDatostr(cad)
            ' REGISTRADO and FACTURADO run the same query as AUTORIZADO. ANULADO looks for state
            ' 'ANULADO OC'. With any other xprocompra, cad keeps its last query.
            Select Case xprocompra
                Case "PENDIENTE"
                    cad = " Select Oc_id,NroOrden , FechaAutoriza,Proveedor, RucProv, FormaPago,Tipomoneda, DTFormapago,Format(monto,'N','en-us') as monto,TPedido,NroPedido,usuariolog,locallog,Estado " &
                " from v_Compras where estado='OC' AND nropedido=" & nroPedidoSel & " order by fechasol desc,2 desc"
                Case "AUTORIZADO"
                    cad = " Select Oc_id,NroOrden , FechaAutoriza,Proveedor, RucProv, FormaPago,Tipomoneda, DTFormapago,Format(monto,'N','en-us') as monto,TPedido,NroPedido,usuariolog,locallog,Estado " &
                " from v_Compras where ( estado='AUTORIZADO' or  estado='REGISTRADO' or estado='FACTURADO') AND nropedido=" & nroPedidoSel & " order by fechasol desc,2 desc"
                Case "REGISTRADO"
                    cad = " Select Oc_id,NroOrden , FechaAutoriza,Proveedor, RucProv, FormaPago,Tipomoneda, DTFormapago,Format(monto,'N','en-us') as monto,TPedido,NroPedido,usuariolog,locallog,Estado " &
                " from v_Compras where ( estado='AUTORIZADO' or  estado='REGISTRADO' or estado='FACTURADO') AND nropedido=" & nroPedidoSel & " order by fechasol desc,2 desc"
                Case "FACTURADO"
                    cad = " Select Oc_id,NroOrden , FechaAutoriza,Proveedor, RucProv, FormaPago,Tipomoneda, DTFormapago,Format(monto,'N','en-us') as monto,TPedido,NroPedido,usuariolog,locallog,Estado " &
                " from v_Compras where ( estado='AUTORIZADO' or  estado='REGISTRADO' or estado='FACTURADO') AND nropedido=" & nroPedidoSel & " order by fechasol desc,2 desc"
                Case "ANULADO"
                    cad = " Select Oc_id,NroOrden , FechaAutoriza,Proveedor, RucProv, FormaPago,Tipomoneda, DTFormapago,Format(monto,'N','en-us') as monto,TPedido,NroPedido,usuariolog,locallog,Estado " &
                " from v_Compras where estado='ANULADO OC' AND nropedido=" & nroPedidoSel & " order by fechasol desc,2 desc"
            End Select
            cls.LLenarGridview(DgvCompras, cad)
            DgvCompras.Columns("monto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            ' This overwrites the observations set above with the order's usuariolog.
            TxtObservaciones.Text = "" & DgvCompras.Item("usuariolog", DgvCompras.CurrentCell.RowIndex).Value
            LblOT.Text = "OT: " & nroot
        Catch ex As Exception
        End Try

    End Sub

    Private Sub DgvCompras_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) _
    Handles DgvCompras.DragEnter

    End Sub

    ''' <summary>
    ''' Copies the selected order into the detail fields. Prefixing with "" turns null cells into
    ''' empty text, and any exception skips every later line.
    ''' </summary>
    Private Sub DgvCompras_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DgvCompras.SelectionChanged

        Try
            TxtNroPedido.Text = DgvCompras.Item("NroPedido", DgvCompras.CurrentCell.RowIndex).Value
            LblNroComp.Text = DgvCompras.Item(0, DgvCompras.CurrentCell.RowIndex).Value
            TxtProveedor.Text = "" & DgvCompras.Item("Proveedor", DgvCompras.CurrentCell.RowIndex).Value
            TxtRuc.Text = "" & DgvCompras.Item("rucprov", DgvCompras.CurrentCell.RowIndex).Value
            TxtCondicion.Text = "" & DgvCompras.Item("DTFormapago", DgvCompras.CurrentCell.RowIndex).Value
            TxtMoneda.Text = "" & DgvCompras.Item("Tipomoneda", DgvCompras.CurrentCell.RowIndex).Value
            ' The grid's monto is the en-us formatted text, e.g. "1,234.50", converted back to
            ' Double. An empty value fails the conversion.
            Dim monto As Double = "" & DgvCompras.Item("monto", DgvCompras.CurrentCell.RowIndex).Value
            TxtMontoOC.Text = FormatNumber(monto, 2, True, True)
            TxtAdministrador.Text = "" & DgvCompras.Item("locallog", DgvCompras.CurrentCell.RowIndex).Value
            ' A null authorization date makes this assignment throw, so the observations and order
            ' lines are not refreshed for that row.
            DtpFecAprov.Value = DgvCompras.Item("FechaAutoriza", DgvCompras.CurrentCell.RowIndex).Value
            TxtObservaciones.Text = "" & DgvCompras.Item("usuariolog", DgvCompras.CurrentCell.RowIndex).Value
            cargardgvdetpedido()
        Catch ex As Exception
        End Try

    End Sub

End Class
