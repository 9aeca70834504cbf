Imports Microsoft.Reporting.WinForms
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ToolBar
Imports Microsoft.Office.Interop

Partial Public Class FrmConsultaOC
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Toggles an order between annulled and active; the global anular flag picks the direction
    ''' (True annuls, False recovers). Only users whose xlocal, upper-cased, is SISTEMAS, GERENCIA
    ''' or ADMINISTRACION may proceed. Both branches write the same four tables in the same order
    ''' (COMPRAS, PEDIDOSTALLER, ProvisionPagos, DTPEDIDOSTALLER) and differ only in the state
    ''' string written.
    ''' </summary>
    Private Sub Anulacion()

        ' The order id comes from the grid's current row, so a row must be selected before
        ' BtnAceptar dispatches here.
        Dim xidoc As Integer = DgvCompras.CurrentRow.Cells("oc_id").Value
        ' Single quotes are doubled so the notes text can sit inside the quoted SQL literals
        ' below, e.g. O'Brien becomes O''Brien.
        Dim xadmin As String = Replace(TxtAdministrador.Text, "'", "''")

        If anular = True Then
            Dim formatoFecha As String = Format(DTFecOC.Value, "yyyyMMdd HH:mm")

            If UCase(xlocal) = "SISTEMAS" Or UCase(xlocal) = "GERENCIA" Or UCase(xlocal) = "ADMINISTRACION" Then
                Dim resp As MsgBoxResult

                resp = MsgBox("CONFIRME LA ANULACION  DE LA OC", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "MENSAJE DE AUTORIZACION")
                If resp = MsgBoxResult.No Then
                    Exit Sub
                End If

                ' The request amount strips thousands separators before Val, e.g. "1,250.50"
                ' becomes "1250.50" and Val gives 1250.5; text Val cannot read yields 0, as does
                ' an empty TxtNroPedido for PED_ID.
                cad = "UPDATE COMPRAS SET oc_ESTADO='ANULADO OC',oc_locallog='" & xadmin & "', oc_fechaautoriza='" & formatoFecha & "' WHERE OC_ID=" & xidoc
                cls.actualizaDato(cad)
                cad = "UPDATE PEDIDOSTALLER SET PED_ESTADO='ANULADO OC', PED_fechaautoriza='" & formatoFecha & "', PED_MONTO=" & Val(Replace(TxtMontoPedido.Text, ",", "")) & " WHERE PED_ID=" & Val(TxtNroPedido.Text)
                cls.actualizaDato(cad)
                ' The subquery returns xidoc only when a COMPRAS row with that id exists, so this
                ' matches provisions whose prov_origen_id equals the order id.
                cad = "UPDATE ProvisionPagos set prov_estado='ANULADO OC' where prov_origen_id IN (SELECT OC_ID  FROM COMPRAS WHERE Oc_Id =" & xidoc & ")"
                cls.actualizaDato(cad)
                cad = "UPDATE DTPEDIDOSTALLER SET dtp_estado='ANULADO OC' where dtp_oc=" & xidoc
                cls.actualizaDato(cad)

                Try
                    Dim xpos As Long
                    ' The row index is captured before cargardgvpedido runs so the same position
                    ' can be reselected afterwards; if the reloaded grid has fewer rows,
                    ' Rows(xpos) throws and the Catch discards it, leaving selection wherever the
                    ' reload put it.
                    xpos = DgvCompras.CurrentRow.Index
                    cargardgvpedido("OC", "PENDIENTE_OC")
                    DgvCompras.Rows(xpos).Selected = True
                    DgvCompras.CurrentCell = DgvCompras.Rows(xpos).Cells(0)
                Catch ex As Exception
                    ' ABSORBER ERROR 
                End Try
                cargardgvdetpedido()
            Else
                MsgBox("USUARIO NO PERMITIDO PARA ANULAR OC", MsgBoxStyle.Critical, "MENSAJE DE SEGURIDAD")
            End If
        Else
            ' Recovery branch, reached after BtnAnuladas_Click has set anular to False; it
            ' restores state 'OC' in every table the annul branch touched.
            Dim formatoFecha As String = Format(DTFecOC.Value, "yyyyMMdd HH:mm")
            If UCase(xlocal) = "SISTEMAS" Or UCase(xlocal) = "GERENCIA" Or UCase(xlocal) = "ADMINISTRACION" Then
                Dim resp As MsgBoxResult

                resp = MsgBox("CONFIRME LA RECUPERACION  DE LA OC ANULADA", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "MENSAJE DE AUTORIZACION")
                If resp = MsgBoxResult.No Then
                    Exit Sub
                End If

                cad = "UPDATE COMPRAS SET oc_ESTADO='OC',oc_locallog='" & xadmin & "', oc_fechaautoriza='" & formatoFecha & "' WHERE OC_ID=" & xidoc
                cls.actualizaDato(cad)
                cad = "UPDATE PEDIDOSTALLER SET PED_ESTADO='OC', PED_fechaautoriza='" & formatoFecha & "', PED_MONTO=" & Val(Replace(TxtMontoPedido.Text, ",", "")) & " WHERE PED_ID=" & Val(TxtNroPedido.Text)
                cls.actualizaDato(cad)
                cad = "UPDATE ProvisionPagos set prov_estado='OC' where prov_origen_id IN (SELECT OC_ID  FROM COMPRAS WHERE Oc_Id =" & xidoc & ")"
                cls.actualizaDato(cad)
                cad = "UPDATE DTPEDIDOSTALLER SET dtp_estado='OC' where dtp_oc=" & xidoc
                cls.actualizaDato(cad)

                Try
                    Dim xpos As Long
                    xpos = DgvCompras.CurrentRow.Index
                    cargardgvpedido("OC", "PENDIENTE_OC")
                    DgvCompras.Rows(xpos).Selected = True
                    DgvCompras.CurrentCell = DgvCompras.Rows(xpos).Cells(0)
                Catch ex As Exception
                    ' ABSORBER ERROR 
                End Try

                ' After a recovery the button and flag return to annul mode, so the next BtnAnular
                ' press annuls again; the grid is then reloaded with the pending filter.
                BtnAnular.Text = "Anular OC:::"
                anular = True
                cargardgvpedido("OC", "PENDIENTE_OC")
            Else
                MsgBox("USUARIO NO PERMITIDO PARA RECUPERAR OC", MsgBoxStyle.Critical, "MENSAJE DE SEGURIDAD")
            End If
        End If


    End Sub

    ''' <summary>
    ''' Switches the screen to viewing annulled orders: authorizing is disabled, anular becomes
    ''' False so Anulacion takes its recovery branch, and the grid is loaded with the 'ANULADO OC'
    ''' filter.
    ''' </summary>
    Private Sub BtnAnuladas_Click(sender As Object, e As EventArgs) Handles BtnAnuladas.Click
        BtnAnular.Text = "Recuperar OC:::"
        BtnAutorizar.Enabled = False
        BtnAnular.Enabled = True
        BtnVerificarOC.Enabled = True
        anular = False
        xprocompra = "ANULADO"
        cargardgvpedido("ANULADO OC", "ANULADO OC")
    End Sub

    ''' <summary>
    ''' Records the administrator notes on the current order without changing its state; orders
    ''' whose Estado cell reads AUTORIZADO are left untouched.
    ''' </summary>
    Private Sub Verificar()
        Dim xidoc As Integer = DgvCompras.CurrentRow.Cells("oc_id").Value

        If DgvCompras("Estado", DgvCompras.CurrentCell.RowIndex).Value = "AUTORIZADO" Then
            Exit Sub
        End If
        Dim xadmin As String = Replace(TxtAdministrador.Text, "'", "''")

        cad = "UPDATE COMPRAS SET oc_locallog='" & xadmin & "' WHERE OC_ID=" & xidoc
        cls.actualizaDato(cad)

        cargardgvpedido("OC", "PENDIENTE_OC")
    End Sub

    Private Sub BtnAceptar_Click(sender As Object, e As EventArgs) Handles BtnAceptar.Click
        ' The notes are copied into TxtAdministrador first because Autorizar, Verificar and
        ' Anulacion read that box, not the notes box.
        TxtAdministrador.Text = TxtNotasAdmin.Text
        ' xproceso is set by whichever of the three action buttons opened the notes panel; if it
        ' holds another value nothing runs, but the panel is still hidden and the notes cleared.
        Select Case xproceso
            Case "AUTORIZAR"
                Autorizar()
                TotalAutorizados()
            Case "VERIFICAR"
                Verificar()
            Case "ANULAR"
                Anulacion()
        End Select
        TxtNotasAdmin.Text = ""
        PnlNotas.Visible = False

    End Sub

    Private Sub BtnAutorizar_Click(sender As Object, e As EventArgs) Handles BtnAutorizar.Click
        ' Only records the pending action and shows the notes panel; the work happens when
        ' BtnAceptar is pressed.
        xproceso = "AUTORIZAR"
        PnlNotas.Visible = True
    End Sub

    Private Sub BtnVerificarOC_Click(sender As Object, e As EventArgs) Handles BtnVerificarOC.Click
        xproceso = "VERIFICAR"
        PnlNotas.Visible = True
    End Sub

    Private Sub BtnAnular_Click(sender As Object, e As EventArgs) Handles BtnAnular.Click
        xproceso = "ANULAR"
        PnlNotas.Visible = True
    End Sub

    Private Sub BtnCancelar_Click(sender As Object, e As EventArgs) Handles BtnCancelar.Click
        TxtNotasAdmin.Text = ""
        PnlNotas.Visible = False
    End Sub

    Private Sub BtnCombustible_Click(sender As Object, e As EventArgs) Handles BtnCombustible.Click
        ' Moves the fuel group into view; Button3_Click_1 parks it back at x=1230 and hides it.
        GrpCombustible.Location = New Point(855, 40)
        GrpCombustible.Visible = True
    End Sub

    Private Sub Button3_Click_1(sender As Object, e As EventArgs) Handles Button3.Click
        GrpCombustible.Location = New Point(1230, 5)
        GrpCombustible.Visible = False
    End Sub

    Private Sub BtnVer_Click_1(sender As Object, e As EventArgs) Handles BtnVer.Click
        ' Uses the same 4 and 365 day bounds that the export query below applies.
        vercombustible(4, 365)
    End Sub

    Private Sub BtnExport_Click(sender As Object, e As EventArgs) Handles BtnExport.Click
        ' Groups fuel records by cost center and plate, keeping only rows between 4 and 365 days
        ' old, inclusive. The filter applies before MAX, so a plate fueled 2 and 10 days ago shows
        ' the 10-day record with Dias_Transc 10. Rows are sorted by days elapsed, most recent
        ' first.
        cad = "  Select Ccostos,Placa,FORMAT(max(fecha),'dd/MM/yyyy') AS Fecha_Abast,DATEDIFF (DAY, max(fecha) ,SYSDATETIME() )  as Dias_Transc,MAX(KM) AS KM from V_Petroleo  Where DATEDIFF (DAY, fecha ,SYSDATETIME() ) between 4 and 365 group by CCOSTOS,Placa order by Dias_Transc"
        cls.LLenarGridview(Me.DgvExpPet, cad)
        ' The export reads DgvExpPet, so the grid must be filled before this call.
        ExportaExcel()
    End Sub

    ''' <summary>
    ''' Copies DgvExpPet into a new sheet of a new Excel instance: column names go in row 1, and
    ''' grid row ii goes to sheet row ii+2, because Excel is 1-based and row 1 holds headers.
    ''' </summary>
    Private Sub ExportaExcel()
        Dim libro As Excel.Application
        Dim libros_trabajo As Excel.Workbook
        Dim hoja_trabajo As Excel.Worksheet
        Dim j As Integer
        libro = New Excel.Application
        Try
            'AGREGAMOS UN LIBRO DE EXCEL
            libros_trabajo = libro.Workbooks().Add

            'AGREGAMOS UNA HOJA DE EXCEL
            hoja_trabajo = libros_trabajo.Worksheets.Add()

            'CREAMOS LOS ENCABEZADOS DE LA TABLAS
            'DECLARAMOS UN VALOR PARA COLUMAS Y OTRO PARA FILAS DEL DATAGRID
            Dim NCol As Integer = Me.DgvExpPet.ColumnCount
            ' RowCount counts every row the grid holds, and each one is written to the sheet.
            Dim NRow As Integer = Me.DgvExpPet.RowCount

            'RECORREMOS TODAS LAS FILAS, Y POR CADA FILA TODAS LAS COLUMNAS
            'E IRA GUARDANDO EL VALOR CORRESPONDIENTE SEGUN LA POSICION QUE ocupen,
            'EJEMPLO(0,0)(0,1)(0,3)

            '-----------ESTA PARTE ES PARA OBTENER EN NOMBRE DE LAS COLUMNAS-------------------
            Dim i As Integer
            ' The wait cursor is set only once the workbook exists; both exit paths restore the
            ' default cursor.
            Me.Cursor = Cursors.WaitCursor
            For i = 1 To NCol
                'EL PRIMER FOR ES PARA OBTENER LOS ENCABEZADOS DE TODAS LAS COLUMNAS
                hoja_trabajo.Cells(1, i) = Me.DgvExpPet.Columns(i - 1).Name.ToString
                'BUSCAMOS EL ENCABEZADO LO PONEMOS EN NEGRITA Y LO CENTRAMOS
                hoja_trabajo.Cells(1, i).Font.Bold = 1
                hoja_trabajo.Cells(1, i).HorizontalAlignment = 3
            Next

            For ii As Integer = 0 To NRow - 1
                For j = 0 To NCol - 1
                    hoja_trabajo.Cells(ii + 2, j + 1) = Me.DgvExpPet.Rows(ii).Cells(j).Value
                    ' Offsetting A1 by (ii+1, j) addresses the same cell written on the line
                    ' above, so each data cell gets its own thin border.
                    hoja_trabajo.Range("A1").Offset(ii + 1, j).BorderAround2(1, Excel.XlBorderWeight.xlThin, Excel.XlColorIndex.xlColorIndexAutomatic)
                Next
            Next

            For i = 1 To 10000
                Dim text As String = hoja_trabajo.Range("N1").Offset(i, 0).Value
                If text = "" Then
                    Exit For
                End If
            Next

            ' para ajustar al ancho de las celdas al ancho necesario del texto
            hoja_trabajo.Columns.AutoFit()
            'CON ESTO LE DECIMOS QUE NOS MUESTRE EL LIBRO DE EXCEL
            libro.Application.Visible = True

            ' Dropping the references leaves the workbook open and visible for the user, as set on
            ' the line above.
            hoja_trabajo = Nothing
            libros_trabajo = Nothing
            libro = Nothing
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ' On failure the Excel instance is handed to CerrarExcelOculto before the message is
            ' shown.
            CerrarExcelOculto(libro)
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al exportar a Excel")
        End Try
    End Sub


    Private Sub DtpFecTotal_ValueChanged(sender As Object, e As EventArgs) Handles DtpFecTotal.ValueChanged
        ' The totals are recomputed each time the date changes, so they always follow DtpFecTotal.
        TotalAutorizados()
    End Sub

    Private Sub BtnVerDetalle_Click(sender As Object, e As EventArgs) Handles BtnVerDetalle.Click
        ' The action buttons stay disabled while the detail panel is open; BtnCerrar2_Click
        ' enables them again.
        BtnAutorizar.Enabled = False
        BtnAnular.Enabled = False
        BtnVerificarOC.Enabled = False
        PnlDetalle.Visible = True

        ' Lists orders in AUTORIZADO, SUSTENTADO, REGISTRADO or FACTURADO state whose id is in a
        ' union of two provision sets. The first set holds Contado provisions of orders authorized
        ' in the 24 hours starting at the picker value, due on or before that value. The second
        ' set holds AUTORIZADO or CANCELADO provisions of orders authorized on or before the
        ' value; both ends of their BETWEEN are the same timestamp, so it matches only due dates
        ' equal to that exact value.
        cad = "SELECT NroPedido, Fechasol, Proveedor, CCostos, Placa, Monto, Tipomoneda, Oc_id, FechaAutoriza " &
            "FROM dbo.V_PedidosAutoriza WHERE (Oc_id IN (SELECT prov_origen_id FROM dbo.ProvisionPagos " &
            "WHERE (prov_origen_id IN (SELECT Oc_id FROM dbo.V_PedidosAutoriza WHERE (FechaAutoriza BETWEEN '" & Format(DtpFecTotal.Value, "yyyyMMdd HH:mm:ss") & "' AND '" & Format(DtpFecTotal.Value.AddDays(1), "yyyyMMdd HH:mm:ss") & "'))) AND (prov_FormaPago = 'Contado') AND (prov_fechavence <= '" & Format(DtpFecTotal.Value, "yyyyMMdd HH:mm:ss") & "') " &
            "UNION select prov_origen_id from ProvisionPagos  where  prov_origen_id in (select oc_id from V_PedidosAutoriza where FechaAutoriza <= '" & Format(DtpFecTotal.Value, "yyyyMMdd HH:mm:ss") & "') " &
            " and prov_fechavence  between '" & Format(DtpFecTotal.Value, "yyyyMMdd HH:mm:ss") & "'  and '" & Format(DtpFecTotal.Value, "yyyyMMdd HH:mm:ss") & "' " &
            " and (prov_estado='AUTORIZADO' OR prov_estado ='CANCELADO'))) AND (Estado = 'AUTORIZADO' OR Estado = 'SUSTENTADO' OR Estado = 'REGISTRADO' OR Estado = 'FACTURADO')"
        cls.LLenarGridview(Me.DgvDetalle, cad)
    End Sub

    Private Sub BtnCerrar2_Click(sender As Object, e As EventArgs) Handles BtnCerrar2.Click
        BtnAutorizar.Enabled = True
        BtnAnular.Enabled = True
        BtnVerificarOC.Enabled = True
        cargardgvpedido("OC", "PENDIENTE_OC")

        PnlDetalle.Visible = False
    End Sub

    Private Sub DgvDetalle_SelectionChanged(sender As Object, e As EventArgs) Handles DgvDetalle.SelectionChanged
        Try

            ' Fields are cleared first so that, if anything below throws, they stay blank rather
            ' than showing the previous request.
            TxtMontoPedido.Text = ""
            LblOT.Text = ""
            TxtDetalleOT.Text = ""
            TxtObservaciones.Text = ""

            Dim xidpedido As Long

            xidpedido = DgvDetalle("nropedidodet", DgvDetalle.CurrentCell.RowIndex).Value

            Dim xmonto As Double

            ' Sums every order amount of the selected request, whatever its state. FormatNumber
            ' then gives two decimals, a leading zero and digit grouping, e.g. 1250.5 becomes
            ' "1,250.50" under a comma-grouping culture.
            xmonto = cls.buscarDato("Select sum(oc_monto) from Compras where oc_ped_id=" & xidpedido)
            TxtMontoPedido.Text = FormatNumber(xmonto, 2, TriState.True, TriState.True, TriState.UseDefault)

            ' Orders are sorted by request date, newest first, then by the second selected column,
            ' NroOrden, descending.
            cad = " Select Oc_id,NroOrden , FechaAutoriza,Proveedor, RucProv, FormaPago,Tipomoneda, DTFormapago,Format(monto,'N','en-us') as monto,TPedido,NroPedido,usuariolog,locallog,Estado  from v_Compras where  (estado='AUTORIZADO' OR  estado='FACTURADO' OR  estado='SUSTENTADO' ) AND nropedido=" & xidpedido & " order by fechasol desc,2 desc"
            cls.LLenarGridview(Me.DgvCompras, cad)

            DgvCompras.Columns("monto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            ' Prefixing "" turns a null cell value into an empty string before it reaches the text
            ' box.
            TxtObservaciones.Text = "" & DgvCompras("usuariolog", DgvCompras.CurrentCell.RowIndex).Value

        Catch ex As Exception
            'ABSORBER ERROR
        End Try
    End Sub

    Private Sub BtnPP_Click(sender As Object, e As EventArgs) Handles BtnPP.Click
        BtnAutorizar.Enabled = False
        BtnAnular.Enabled = False
        BtnVerificarOC.Enabled = False
        PnlDetPP.Visible = True
        ' Sums provision amounts due strictly after the picker value, one row per due date and
        ' currency, counting only AUTORIZADO or CANCELADO provisions.
        cad = "Select prov_fechavence,prov_tpmoneda,sum(prov_monto) as monto From ProvisionPagos where prov_fechavence > '" & Format(DtpFecTotal.Value, "yyyyMMdd HH:mm:ss") & "' and (prov_estado='AUTORIZADO' or prov_estado='CANCELADO') group by prov_fechavence,prov_tpmoneda"
        cls.LLenarGridview(Me.DgvProgramados, cad)

    End Sub

    Private Sub BtnCerrar3_Click(sender As Object, e As EventArgs) Handles BtnCerrar3.Click
        BtnAutorizar.Enabled = True
        BtnAnular.Enabled = True
        BtnVerificarOC.Enabled = True
        cargardgvpedido("OC", "PENDIENTE_OC")
        PnlDetPP.Visible = False
    End Sub


    Private Sub DgvDetPedidos_SelectionChanged(sender As Object, e As EventArgs) Handles DgvDetPedidos.SelectionChanged
        ' The guard covers grid reloads, which can raise SelectionChanged while no cell is
        ' current.
        If DgvDetPedidos.CurrentCell Is Nothing Then Exit Sub
        TxtDetItem.Text = DgvDetPedidos("detitem", DgvDetPedidos.CurrentCell.RowIndex).Value
    End Sub

    ''' <summary>
    ''' Authorizes every order listed in DgvCompras, then sets the request state from its previous
    ''' value.
    ''' </summary>
    Private Sub BtnTodos_Click(sender As Object, e As EventArgs) Handles BtnTodos.Click
        Dim formatoFecha As String = Format(DTFecOC.Value, "yyyyMMdd HH:mm")
        Dim xadmin As String = Replace(TxtAdministrador.Text, "'", "''")

        For Each fila As DataGridViewRow In DgvCompras.Rows
            Dim idoc As Long = fila.Cells("oc_id").Value
            Dim xformapago As String = fila.Cells("formapago").Value
            Dim serie As String = cls.buscarDatostr("Select Oc_Serie From Compras where oc_id=" & idoc)
            Dim cajachica As Integer = xus_id

            ' The correlative number is the order id itself, and the authorizing employee is
            ' xus_id.
            Dim correlativo As Integer = idoc
            ' Only this COMPRAS update is also limited to the request in TxtNroPedido; the two
            ' updates after it key on the order id alone.
            cad = "UPDATE COMPRAS SET oc_ESTADO='AUTORIZADO',oc_locallog='" & xadmin & "', oc_fechaautoriza='" & formatoFecha & "', OC_CORRELATIVO=" & correlativo & ", OC_empautoriza_id=" & cajachica & "  WHERE OC_PED_ID=" & Val(TxtNroPedido.Text) & " AND  oc_id=" & idoc
            cls.actualizaDato(cad)

            cad = "UPDATE ProvisionPagos set prov_estado='AUTORIZADO' where prov_origen_id IN (SELECT OC_ID  FROM COMPRAS WHERE Oc_Id =" & idoc & ")"
            cls.actualizaDato(cad)

            cad = "UPDATE DTPEDIDOSTALLER SET dtp_estado='AUTORIZADO' where dtp_oc=" & idoc
            cls.actualizaDato(cad)

        Next

        cad = "Select Ped_Estado From PedidosTaller Where Ped_id=" & Val(TxtNroPedido.Text)
        Dim estado As String = cls.buscarDatostr(cad)
        ' The request state is mapped: PENDIENTE_OC or PENDIENTE becomes PENDIENTE, and OC becomes
        ' AUTORIZADO; the request amount is rewritten in both cases.
        If estado = "PENDIENTE_OC" Or estado = "PENDIENTE" Then
            cad = "UPDATE PEDIDOSTALLER SET PED_ESTADO='PENDIENTE', PED_fechaautoriza='" & formatoFecha & "', PED_MONTO=" & Val(Replace(TxtMontoPedido.Text, ",", "")) & " WHERE PED_ID=" & Val(TxtNroPedido.Text)
        ElseIf estado = "OC" Then
            cad = "UPDATE PEDIDOSTALLER SET PED_ESTADO='AUTORIZADO', PED_fechaautoriza='" & formatoFecha & "', PED_MONTO=" & Val(Replace(TxtMontoPedido.Text, ",", "")) & " WHERE PED_ID=" & Val(TxtNroPedido.Text)
        End If

        cls.actualizaDato(cad)

        Dim xpos As Long
        xpos = DgvCompras.CurrentRow.Index
        cargardgvpedido("OC", "PENDIENTE_OC")
        Try
            DgvCompras.Rows(xpos).Selected = True
            DgvCompras.CurrentCell = DgvCompras.Rows(xpos).Cells(0)
        Catch ex As Exception

        End Try
        ' Parks the authorize panel at x=1230, the same x used to park GrpCombustible, and
        ' re-enables the three grids.
        PnlAutorizar.Location = New Point(1230, 380)

        cargardgvdetpedido()
        DgvPedidos.Enabled = True
        DgvCompras.Enabled = True
        DgvDetPedidos.Enabled = True
    End Sub

    ''' <summary>
    ''' Does the same as BtnTodos_Click for the current row only, with the same request-state
    ''' mapping afterwards.
    ''' </summary>
    Private Sub BtnUna_Click(sender As Object, e As EventArgs) Handles BtnUna.Click
        Dim formatoFecha As String = Format(DTFecOC.Value, "yyyyMMdd HH:mm")
        Dim xadmin As String = Replace(TxtAdministrador.Text, "'", "''")

        Dim idoc As Long = DgvCompras.CurrentRow.Cells("oc_id").Value
        Dim xformapago As String = DgvCompras.CurrentRow.Cells("formapago").Value
        Dim serie As String = cls.buscarDatostr("Select Oc_Serie From Compras where oc_id=" & idoc)
        Dim cajachica As Integer = xus_id

        Dim correlativo As Integer = idoc
        cad = "UPDATE COMPRAS SET oc_ESTADO='AUTORIZADO',oc_locallog='" & xadmin & "', oc_fechaautoriza='" & formatoFecha & "', OC_CORRELATIVO=" & correlativo & ", OC_empautoriza_id=" & cajachica & "  WHERE OC_PED_ID=" & Val(TxtNroPedido.Text) & " AND  oc_id=" & idoc
        cls.actualizaDato(cad)

        cad = "UPDATE ProvisionPagos set prov_estado='AUTORIZADO' where prov_origen_id IN (SELECT OC_ID  FROM COMPRAS WHERE Oc_Id =" & idoc & ")"
        cls.actualizaDato(cad)

        cad = "UPDATE DTPEDIDOSTALLER SET dtp_estado='AUTORIZADO' where dtp_oc=" & idoc
        cls.actualizaDato(cad)

        ' Sets the global op to "Cancelar" before the request state is read.
        op = "Cancelar"
        cad = "Select Ped_Estado From PedidosTaller Where Ped_id=" & Val(TxtNroPedido.Text)
        Dim estado As String = cls.buscarDatostr(cad)
        If estado = "PENDIENTE_OC" Or estado = "PENDIENTE" Then
            cad = "UPDATE PEDIDOSTALLER SET PED_ESTADO='PENDIENTE', PED_fechaautoriza='" & formatoFecha & "', PED_MONTO=" & Val(Replace(TxtMontoPedido.Text, ",", "")) & " WHERE PED_ID=" & Val(TxtNroPedido.Text)
        ElseIf estado = "OC" Then
            cad = "UPDATE PEDIDOSTALLER SET PED_ESTADO='AUTORIZADO', PED_fechaautoriza='" & formatoFecha & "', PED_MONTO=" & Val(Replace(TxtMontoPedido.Text, ",", "")) & " WHERE PED_ID=" & Val(TxtNroPedido.Text)
        End If

        cls.actualizaDato(cad)


        Dim xpos As Long
        xpos = DgvCompras.CurrentRow.Index
        cargardgvpedido("OC", "PENDIENTE_OC")
        Try
            DgvCompras.Rows(xpos).Selected = True
            DgvCompras.CurrentCell = DgvCompras.Rows(xpos).Cells(0)
        Catch ex As Exception

        End Try
        PnlAutorizar.Location = New Point(1230, 380)

        cargardgvdetpedido()
        DgvPedidos.Enabled = True
        DgvCompras.Enabled = True
        DgvDetPedidos.Enabled = True

    End Sub

    Private Sub DgvPedidos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvPedidos.CellContentClick

    End Sub
End Class
