' Runs the order-registration form's interactive handlers. Selecting an order fills the header
' fields and reloads its detail and purchase grids, and the detail grid lets a line switch state
' or be deleted. Other handlers change priority, look up open work orders by plate, keep bus
' number and plate in step, and export a filtered report to Excel. Every handler writes its SQL
' into the shared cad variable before passing it to a cls method. The state filter last chosen is
' kept in xestado, and the priority handlers reuse it to reload the list.
Imports System.Data.OleDb
Imports RaldeLin.modgen
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports Microsoft.VisualBasic
Imports System.Data.SqlClient
Partial Public Class FrmRegPedidos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Selecting an order row sets the edit groups back to read-only, clears the item entry boxes,
    ''' and copies the row into the header controls. It then reloads the detail and purchase grids
    ''' and repaints the priority colours. Any failure shows the full exception text.
    ''' </summary>
    Private Sub DgvPedidos_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DgvPedidos.SelectionChanged
        ' Exits when the grid has no current cell, such as while it is being reloaded or emptied.
        If DgvPedidos.CurrentCell Is Nothing Then Exit Sub
        Try
            BtnModifica.Enabled = True
            BtnNuevo.Enabled = True
            BtnCerrar.Enabled = True
            GrpDatos.Enabled = False
            TxtObservacion.Enabled = False
            GrpImportancia.Enabled = False
            GrpModArt.Enabled = False
            GrpDetPedido.Enabled = False
            TxtCodigo.Text = ""
            TxtArticulos.Text = ""
            TxtCantidad.Text = ""
            TxtPrecio.Text = ""
            TxtDetItem.Text = ""
            ' Columns are read by position: 0 is the order id, 1 the date, 2 to 6 the cost centre,
            ' unit, plate, area and requester; the observation by name. Reordering the grid columns
            ' breaks this mapping.
            TxtId.Text = DgvPedidos(0, DgvPedidos.CurrentCell.RowIndex).Value
            TxtOT.Text = DgvPedidos.Item("ot", DgvPedidos.CurrentCell.RowIndex).Value
            DtFecPedido.Value = DgvPedidos(1, DgvPedidos.CurrentCell.RowIndex).Value
            CboCostos.Text = DgvPedidos(2, DgvPedidos.CurrentCell.RowIndex).Value
            CboUnidad.Text = DgvPedidos(3, DgvPedidos.CurrentCell.RowIndex).Value
            CboPlaca.Text = DgvPedidos(4, DgvPedidos.CurrentCell.RowIndex).Value
            CboCOperaciones.Text = DgvPedidos(5, DgvPedidos.CurrentCell.RowIndex).Value
            CboSolicita.Text = DgvPedidos(6, DgvPedidos.CurrentCell.RowIndex).Value
            TxtObservacion.Text = DgvPedidos.Item("Observacion", DgvPedidos.CurrentCell.RowIndex).Value
            Dim lblimport As String = DgvPedidos(10, DgvPedidos.CurrentCell.RowIndex).Value
            BtnModifica.Enabled = True
            cargardgvdetpedido()
            cargardgvcompras()
            ' Repaints every row, not only the selected one, so the colours are reapplied after
            ' each reload.
            pintarimportancia()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Clicking the "confirm" column switches a detail line between Solicita and Pedido, then
    ''' reloads the grid. Users with xnivel 1 cannot change state.
    ''' </summary>
    Private Sub DgvDetPedidos_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvDetPedidos.CellClick
        If xnivel = 1 Then Exit Sub
        Dim xcolumn As String = DgvDetPedidos.Columns(e.ColumnIndex).Name
        Dim xid As String
        ' The id is read before the column check, so a click in any column needs a current row.
        xid = DgvDetPedidos.Item("id", DgvDetPedidos.CurrentCell.RowIndex).Value
        If xcolumn <> "confirm" Then Exit Sub
        If xcolumn = "confirm" Then
            Dim estado As String
            estado = DgvDetPedidos.Item("estadodetalle", DgvDetPedidos.CurrentCell.RowIndex).Value
            If estado = "Solicita" Then cad = "UPDATE DTPedidostaller  set dtp_estado='Pedido' WHERE DTP_ID=" & xid
            If estado = "Pedido" Then cad = "UPDATE DTPedidostaller  set dtp_estado='Solicita' WHERE DTP_ID=" & xid
        End If
        Try
            With DgvDetPedidos
                ' The scroll offset and row index are saved before the reload, because
                ' cargardgvdetpedido rebuilds the rows. Restoring both keeps the user's place. If
                ' the row no longer exists after the reload, the exception is swallowed.
                Dim j As Integer = .FirstDisplayedScrollingRowIndex
                Dim var_row As Long = DgvDetPedidos.CurrentRow.Index
                Call cls.actualizaDato(cad)
                cargardgvdetpedido()
                DgvDetPedidos.Rows(var_row).Selected = True
                DgvDetPedidos.CurrentCell = DgvDetPedidos.Rows(var_row).Cells(0)
                .FirstDisplayedScrollingRowIndex = j
            End With

        Catch ex As Exception
        End Try
    End Sub

    Private Sub DgvDetPedidos_DoubleClick(sender As Object, e As EventArgs) Handles DgvDetPedidos.DoubleClick
        Dim ddd As Long
        ddd = DgvDetPedidos.Item("id", DgvDetPedidos.CurrentCell.RowIndex).Value
        ' The state condition limits deletion to Pedido, Cotizacion and Solicita lines. For a line
        ' in any other state, no row matches and the grid simply reloads unchanged.
        cad = "DELETE dtpedidostaller  where  (dtp_estado='Pedido' or dtp_estado='Cotizacion' or dtp_estado='Solicita') and dTP_id=" & ddd
        Call cls.actualizaDato(cad)
        cargardgvdetpedido()
        renewdtped()
    End Sub

    ''' <summary>
    ''' Priority is stored as a number: these three handlers write 1 for Bajo, 2 for Medio and 3 for
    ''' Alto. The update runs outside the Try, so a database error reaches the caller.
    ''' </summary>
    Private Sub OptMedio_Click(sender As Object, e As EventArgs) Handles OptMedio.Click
        Dim idp As Long
        idp = DgvPedidos(0, DgvPedidos.CurrentCell.RowIndex).Value
        cad = "UPDATE pedidostaller set ped_importancia=2 where ped_id=" & idp
        Call cls.actualizaDato(cad)
        Try
            ' The list is reloaded with the state filter last picked, and the same row position is
            ' reselected. If the reload changes the row order, a different order ends up selected.
            Dim var_row As Long = DgvPedidos.CurrentRow.Index
            Call cargardata1(xestado)
            DgvPedidos.Rows(var_row).Selected = True
            DgvPedidos.CurrentCell = DgvPedidos.Rows(var_row).Cells(0)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same flow as OptMedio_Click, but sets priority 1.
    ''' </summary>
    Private Sub OptBajo_Click(sender As Object, e As EventArgs) Handles OptBajo.Click
        Dim idp As Long
        idp = DgvPedidos(0, DgvPedidos.CurrentCell.RowIndex).Value
        cad = "UPDATE pedidostaller set ped_importancia=1 where ped_id=" & idp
        Call cls.actualizaDato(cad)
        Try
            Dim var_row As Long = DgvPedidos.CurrentRow.Index
            Call cargardata1(xestado)
            DgvPedidos.Rows(var_row).Selected = True
            DgvPedidos.CurrentCell = DgvPedidos.Rows(var_row).Cells(0)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same flow as OptMedio_Click, but sets priority 3.
    ''' </summary>
    Private Sub OptAlto_Click(sender As Object, e As EventArgs) Handles OptAlto.Click
        Dim idp As Long
        idp = DgvPedidos(0, DgvPedidos.CurrentCell.RowIndex).Value
        cad = "UPDATE pedidostaller set ped_importancia=3 where ped_id=" & idp
        Call cls.actualizaDato(cad)
        Try
            Dim var_row As Long = DgvPedidos.CurrentRow.Index
            Call cargardata1(xestado)
            DgvPedidos.Rows(var_row).Selected = True
            DgvPedidos.CurrentCell = DgvPedidos.Rows(var_row).Cells(0)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Colours each order row: the fore colour comes from its priority text and the back colour
    ''' from whether its type is Servicio.
    ''' </summary>
    Private Sub pintarimportancia()
        ' Column 8 holds the priority text and TPedido the type. Rows with any other priority
        ' text keep their previous fore colour, while the back colour is always reset.
        For Each fila As DataGridViewRow In DgvPedidos.Rows
            If fila.Cells(8).Value = "Normal" Then
                fila.DefaultCellStyle.ForeColor = Color.Black
            ElseIf fila.Cells(8).Value = "Medio" Then
                fila.DefaultCellStyle.ForeColor = Color.ForestGreen
            ElseIf fila.Cells(8).Value = "Alto" Then
                fila.DefaultCellStyle.ForeColor = Color.Red
            End If
            If fila.Cells("TPedido").Value = "Servicio" Then
                fila.DefaultCellStyle.BackColor = Color.LightCyan
            Else
                fila.DefaultCellStyle.BackColor = Color.White
            End If
        Next
    End Sub
    ''' <summary>
    ''' Only resets the entry controls through renewin and renewdtped. No database statement is
    ''' issued here.
    ''' </summary>
    Private Sub BtnElimina_Click(sender As Object, e As EventArgs) Handles BtnElimina.Click
        renewin()
        renewdtped()
    End Sub
    Private Sub BtnPedidos_Click(sender As Object, e As EventArgs) Handles BtnPedidos.Click
        FrmEstadoOrden.Show()
    End Sub

    ''' <summary>
    ''' Pressing Enter in the OT box opens the lookup panel and lists open work orders for the
    ''' current plate. With an empty plate, nothing happens.
    ''' </summary>
    Private Sub TxtOT_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtOT.KeyPress
        If e.KeyChar = ChrW(13) Then
            Dim placa As String
            placa = CboPlaca.Text
            If placa = "" Then Exit Sub
            PanelOT.Visible = True
            ' In every branch, LstOTLoc is reloaded with the id=0 query. These three locals see
            ' open orders for the plate from every workshop.
            If xlocal = "Sistemas" Or xlocal = "Operaciones" Or xlocal = "Logistica" Then
                cad = "SELECT  cast(ID as Varchar) +' | '+NROBUS+' | '+Placa FROM V_ORDENTRABAJO Where id=0"
                Call cls.LlenarListView(LstOTLoc, cad)

                cad = "  SELECT  cast(ID as Varchar) +' | '+NROBUS+' | '+Placa FROM V_ORDENTRABAJO where Placa='" & Replace(placa, "'", "''") & "'and Estado Like 'OT Aperturada%' ORDER BY ID DESC"
                Call cls.LlenarListView(LstOTs, cad)
            Else
                ' A local whose name starts with "Taller" sees only its own workshop's orders.
                If Strings.Left(xlocal, 6) = "Taller" Then
                    cad = "SELECT  cast(ID as Varchar) +' | '+NROBUS+' | '+Placa FROM V_ORDENTRABAJO Where id=0"
                    Call cls.LlenarListView(LstOTLoc, cad)
                    ' When xloc_id is 2, the list also includes Taller-Lurin and Taller-PtePiedra
                    ' and adds a fourth field. Substring(Taller,8,9) drops the 7-character
                    ' "Taller-" prefix, so "Taller-Lurin" becomes "Lurin". LstOTs_KeyPress reads
                    ' that field.
                    If xloc_id = 2 Then
                        cad = "  SELECT  cast(ID as Varchar) +' | '+NROBUS+' | '+Placa+' | '+Substring(Taller,8,9) FROM V_ORDENTRABAJO where Placa='" & Replace(placa, "'", "''") & "'and (Estado Like 'OT Aperturada%'  AND (Taller ='" & xlocal & "' OR Taller='Taller-Lurin' OR Taller='Taller-PtePiedra')) ORDER BY ID DESC"

                    Else
                        cad = "  SELECT  cast(ID as Varchar) +' | '+NROBUS+' | '+Placa FROM V_ORDENTRABAJO where Placa='" & Replace(placa, "'", "''") & "'and (Estado Like 'OT Aperturada%'  AND Taller ='" & xlocal & "') ORDER BY ID DESC"
                    End If
                    Call cls.LlenarListView(LstOTs, cad)
                Else
                    ' Other locals get no new LstOTs query, so that list keeps whatever it last
                    ' held.
                    cad = "SELECT  cast(ID as Varchar) +' | '+NROBUS+' | '+Placa FROM V_ORDENTRABAJO Where id=0"
                    Call cls.LlenarListView(LstOTLoc, cad)
                End If
            End If
            LstOTs.Focus()
        End If
    End Sub
    Private Sub LstOTLoc_KeyPress(sender As Object, e As KeyPressEventArgs) Handles LstOTLoc.KeyPress
        Dim Indice As Integer
        Dim Fila As String
        ' Takes the first "|" field of the selected row as the order id. If several rows are
        ' selected, the last one wins. If none is selected, TxtOT is unchanged, but verdatos still
        ' runs.
        For Each Indice In LstOTLoc.SelectedIndices
            Fila = LstOTLoc.Items(Indice).Text
            Dim separado() As String = Fila.Split("|")
            TxtOT.Text = separado(0).Trim
        Next
        verdatos()
        LstOTLoc.Items.Clear()
        PanelOT.Visible = False
        CboSolicita.Focus()

    End Sub
    ''' <summary>
    ''' Works like LstOTLoc_KeyPress, but also derives the operations area and the cost-centre rule
    ''' from the chosen order.
    ''' </summary>
    Private Sub LstOTs_KeyPress(sender As Object, e As KeyPressEventArgs) Handles LstOTs.KeyPress
        Dim Indice As Integer
        Dim Fila As String
        For Each Indice In LstOTs.SelectedIndices
            Fila = LstOTs.Items(Indice).Text
            Dim separado() As String = Fila.Split("|")
            TxtOT.Text = separado(0).Trim
            ' Rows listed without the fourth workshop field throw on separado(3). That exception
            ' is swallowed, so CboCOperaciones keeps its value.
            Try
                Dim loc As String
                loc = separado(3).Trim
                If loc = "Lima" Then CboCOperaciones.Text = "Taller-Lima"
                If loc = "Lurin" Then CboCOperaciones.Text = "Taller-Lurin"
                If loc = "PtePiedra" Then CboCOperaciones.Text = "Taller-PtePiedra"
            Catch ex As Exception

            End Try

        Next
        verdatos()
        ' Runs after TxtOT is set, because ObtenerCC decides from that id whether the cost centre
        ' is editable.
        ObtenerCC()
        LstOTs.Items.Clear()
        PanelOT.Visible = False
        CboSolicita.Focus()
    End Sub
    ''' <summary>
    ''' Copies the id, unit and plate from the first three fields of the selected order. Unlike the
    ''' key handler, it leaves the operations area and cost-centre combo alone.
    ''' </summary>
    Private Sub BntOk_Click(sender As Object, e As EventArgs) Handles BntOk.Click
        Dim Indice As Integer
        Dim Fila As String
        For Each Indice In LstOTs.SelectedIndices
            Fila = LstOTs.Items(Indice).Text
            Dim separado() As String = Fila.Split("|")
            CboPlaca.Text = separado(2).Trim
            CboUnidad.Text = separado(1).Trim
            TxtOT.Text = separado(0).Trim
        Next
        verdatos()
        LstOTs.Items.Clear()
        PanelOT.Visible = False
        CboSolicita.Focus()
    End Sub
    Private Sub CboCOperaciones_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboCOperaciones.SelectedIndexChanged
        CboSolicita.Focus()
    End Sub
    Private Sub CboSolicita_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboSolicita.SelectedIndexChanged
        BtnGuarda.Focus()
    End Sub
    ''' <summary>
    ''' Counts authorised, fully paid purchases for a site whose payment date lies from fecini to
    ''' ndias days before today, both ends inclusive. For example, with ndias 15 the range ends at
    ''' today minus 15 days. fecini goes into the SQL as text, so it must be in a format the server
    ''' parses.
    ''' </summary>
    Function Vencidos(sede As String, ndias As Integer, fecini As String) As Integer
        cad = "select count(oc_id) from compras where oc_estado='AUTORIZADO' AND Oc_estadopago ='CANCELADO' and ( Oc_FechaAbono Between '" & Replace(fecini, "'", "''") & "' and DATEADD(DAY,-" & ndias & ",CONVERT (date, GETDATE()))  ) and  Oc_localsol ='" & Replace(sede, "'", "''") & "'"
        Dim vencido As Integer = cls.buscarDato(cad)
        Return vencido
    End Function
    ''' <summary>
    ''' Lists the same rows that Vencidos counts, then shows the panel at a fixed position.
    ''' </summary>
    Private Sub MostrarVencidos(sede As String, ndias As Integer, fecini As String)
        cad = "select Oc_Ped_id as Pedido,Oc_monto as  Importe,Oc_tipomoneda as Moneda ,Format(Oc_FechaAbono,'dd/MM/yyyy') as Cancelado from compras where oc_estado='AUTORIZADO' AND Oc_estadopago ='CANCELADO' and ( Oc_FechaAbono Between '" & Replace(fecini, "'", "''") & "' and DATEADD(DAY,-" & ndias & ",CONVERT (date, GETDATE())) and Oc_Localsol='" & Replace(sede, "'", "''") & "')"
        Call cls.LLenarGridview(DgvPendientes, cad)
        PnlPendientes.Location = New System.Drawing.Point(416, 182)
        PnlPendientes.Visible = True
    End Sub
    ''' <summary>
    ''' An order id of 0 means no work order. Empty or non-numeric text counts as 0, because Val
    ''' returns 0. In that case the user picks the cost centre from active entries matching the part
    ''' of xlocal after the hyphen; for example, "Taller-Lurin" searches for '%Lurin%'.
    ''' </summary>
    Private Sub ObtenerCC()
        Dim idot As Integer = CInt(Val(TxtOT.Text))
        If idot = 0 Then
            CboCostos.Enabled = True
            Try
                Dim x() As String = xlocal.Split("-")
                Dim suc As String
                suc = x(1).Trim
                cad = "Select cc_nombre from CCostos where cc_estado='Activo' and cc_nombre like '%" & Replace(suc, "'", "''") & "%'"
            Catch ex As Exception
                cad = "Select cc_nombre from CCostos where cc_estado='Activo' and cc_nombre like '%Administra%' OR cc_nombre like '%Taller%' and cc_estado='Activo'"
            End Try
            Call cls.LlenarCBO(CboCostos, cad)
        Else
            ' With a real work order, the combo is locked and keeps its current text.
            CboCostos.Enabled = False
        End If
    End Sub

    Private Sub CboUnidad_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboUnidad.SelectedIndexChanged
        Dim bus As String
        bus = CboUnidad.Text
        Dim ix As String
        ' The query returns "plate|model id" as one string, which is split to fill the plate and
        ' the model label.
        cad = "Select bus_placa+'|'+cast(bus_mod_id as varchar) from T_Buses where bus_nro='" & Replace(bus, "'", "''") & "'"
        ix = cls.buscarDatostr(cad)
        Dim y() As String = ix.Split("|")
        CboPlaca.Text = y(0).Trim
        LblIdMod.Text = y(1).Trim
        ' Val turns the id text into a number for the lookup; empty text becomes 0.
        cad = "select mod_nombre From ModeloBus where mod_id=" & Val(y(1).Trim)
        LblModelo.Text = cls.buscarDatostr(cad)
        CboMoledo.Text = LblModelo.Text
        verdatos()
    End Sub
    ''' <summary>
    ''' Mirror of CboUnidad_SelectedIndexChanged: the plate looks up the bus number and model.
    ''' </summary>
    Private Sub CboPlaca_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboPlaca.SelectedIndexChanged
        Dim bus As String
        bus = CboPlaca.Text
        Dim ix As String
        cad = "Select bus_nro+'|'+cast(bus_mod_id as varchar) from T_Buses where bus_placa='" & Replace(bus, "'", "''") & "'"
        ix = cls.buscarDatostr(cad)
        Dim y() As String = ix.Split("|")
        CboUnidad.Text = y(0).Trim
        LblIdMod.Text = y(1).Trim
        cad = "select mod_nombre From ModeloBus where mod_id=" & Val(y(1).Trim)
        LblModelo.Text = cls.buscarDatostr(cad)
        CboMoledo.Text = LblModelo.Text
        verdatos()
    End Sub
    Private Sub BtnExpRep_Click(sender As Object, e As EventArgs) Handles BtnExpRep.Click
        Dim fec1 As String, fec2 As String
        fec1 = Format(DtpDesde.Value, "dd/MM/yyyy 00:00")
        fec2 = Format(DtpHasta.Value, "dd/MM/yyyy 23:59")
        Dim sede As String = ""
        Dim placa As String = ""
        ' Each optional filter becomes either a single space or a condition ending in " and ", so
        ' the WHERE clause stays valid. For example, with both boxes unchecked it reads "Where
        ' NomTaller='X' and Placa='Y' and Fechasol BETWEEN ...". With both checked, only the date
        ' range remains.
        If ChkTodos.Checked = True Then sede = " " Else sede = " NomTaller='" & Replace(CboRepSede.Text, "'", "''") & "' and "
        If ChkBuses.Checked = True Then placa = " " Else placa = "Placa='" & Replace(CboRPlaca.Text, "'", "''") & "' and "
        ' The range covers whole days, from 00:00 on the first to 23:59 on the last. Because the
        ' dates are built as dd/MM/yyyy text, the server must read them day first.
        cad = "Select count(NroPedido) from V_RepEstPedido Where" & sede & placa & "Fechasol BETWEEN cast('" & fec1 & "' as datetime ) AND cast('" & fec2 & "' as datetime )"
        LblCantidad.Text = cls.buscarDatostr(cad)
        ' The count text is converted implicitly to a number for the comparison. A count of zero
        ' skips loading and exporting.
        If (LblCantidad.Text) > 0 Then
            cad = "Select NroPedido,Fechasol,FechaOrden,FechaAutoriza,Estado, CCostos,Unidad,Placa,NomTaller,Cliente,Codigo,Cantidad,Articulo,Est_Articulo,Empsol from V_RepEstPedido Where" & sede & placa & "Fechasol BETWEEN cast('" & fec1 & "' as datetime ) AND cast('" & fec2 & "' as datetime )"
            Call cls.LLenarGridview(DgvConsulta, cad)
            ExportaExcel()
        Else
            MsgBox("No se encuentran coincidencias", MsgBoxStyle.Information, "Busqueda de Registros")
        End If
        PnlExporta.Visible = False
    End Sub
    ''' <summary>
    ''' Starts Excel through COM, adds a workbook and sheet, and writes the DgvConsulta column names
    ''' in row 1 and the data from row 2 down. The Excel window is left open for the user. The wait
    ''' cursor is reset only on the success path.
    ''' </summary>
    Private Sub ExportaExcel()
        Dim ii As Integer
        Dim AppE As New Excel.Application
        Try
            Dim Lib_Trabajo As Excel.Workbook = AppE.Workbooks.Add()
            Dim Hoja_Trabajo As Excel.Worksheet = Lib_Trabajo.Worksheets.Add()

            Dim columns_count As Integer = DgvConsulta.ColumnCount, rows_count As Integer = DgvConsulta.RowCount
            Me.Cursor = Cursors.WaitCursor
            For ii = 1 To columns_count
                Hoja_Trabajo.Cells(1, ii) = DgvConsulta.Columns(ii - 1).Name.ToString
                Hoja_Trabajo.Cells(1, ii).Font.Bold = 1
                Hoja_Trabajo.Cells(1, ii).HorizontalAlignment = 3
            Next

            For Fila_actual As Integer = 0 To rows_count - 1
                For Columna_actual As Integer = 0 To columns_count - 1
                    Hoja_Trabajo.Cells(Fila_actual + 2, Columna_actual + 1) = DgvConsulta.Rows(Fila_actual).Cells(Columna_actual).Value
                    ' Offset is counted from A1, so the bordered cell is the one just written: row
                    ' Fila_actual + 2, column Columna_actual + 1.
                    Hoja_Trabajo.Range("A1").Offset(Fila_actual + 1, Columna_actual).BorderAround2(1)
                Next
            Next
            ' Walks down column N from the first data row and applies the number format to column
            ' M in the same row. M and N follow the query's 13th and 14th columns. The walk stops
            ' at the first empty N cell, or after 10000 rows.
            ii = 1
            Do
                Dim lrt As String = Hoja_Trabajo.Range("N1").Offset(ii, 0).Value
                ' An empty cell returns Nothing, which VB compares as equal to "".
                If lrt = "" Then Exit Do
                Hoja_Trabajo.Range("M1").Offset(ii, 0).NumberFormat = "_(* #,##0_);_(* (#,##0);_(* ""-""??_);_(@_)"
                ii += 1
            Loop While ii <= 10000

            Hoja_Trabajo.Columns.AutoFit()
            AppE.Application.Visible = True
            Hoja_Trabajo = Nothing
            Lib_Trabajo = Nothing
            AppE = Nothing
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al exportar a Excel")
        End Try
    End Sub
    ''' <summary>
    ''' Opens the report panel and fills the plate and site combos. This must happen before the
    ''' "all" checkboxes are unchecked, because they select index 0.
    ''' </summary>
    Private Sub BtnRepPedido_Click(sender As Object, e As EventArgs) Handles BtnRepPedido.Click
        PnlExporta.Location = New System.Drawing.Point(783, 40)
        cad = "select Placa From v_buses order by placa"
        Call cls.LlenarCBO(CboRPlaca, cad)
        cad = "select Loc_Nombre From Locales  WHERE Loc_TipoArea='Taller' AND LOC_aCTIVIDAD='Operaciones' order by Loc_Nombre"
        Call cls.LlenarCBO(CboRepSede, cad)
        PnlExporta.Visible = True
    End Sub

    Private Sub BtnCloseRep_Click(sender As Object, e As EventArgs) Handles BtnCloseRep.Click
        ' Moves the panel back to its off-side position, as well as hiding it.
        PnlExporta.Location = New System.Drawing.Point(1149, 20)
        PnlExporta.Visible = False
    End Sub

    Private Sub CboRepSede_SelectedValueChanged(sender As Object, e As EventArgs) Handles CboRepSede.SelectedValueChanged
        ' Choosing a specific site turns off the "all sites" filter.
        If CboRepSede.SelectedIndex >= 0 Then ChkTodos.Checked = False
    End Sub

    Private Sub ChkTodos_CheckedChanged(sender As Object, e As EventArgs) Handles ChkTodos.CheckedChanged
        ' Unchecking "all" selects the first sede when none is picked, so CboRepSede must already
        ' be filled, which BtnRepPedido does; otherwise SelectedIndex 0 throws.
        If ChkTodos.Checked Then CboRepSede.SelectedIndex = -1 Else If CboRepSede.SelectedIndex < 0 Then CboRepSede.SelectedIndex = 0
    End Sub

    Private Sub BtnCloseOt_Click(sender As Object, e As EventArgs) Handles BtnCloseOt.Click
        PanelOT.Visible = False
    End Sub
    Private Sub CboRPlaca_SelectedValueChanged(sender As Object, e As EventArgs) Handles CboRPlaca.SelectedValueChanged
        ' Choosing a specific plate turns off the "all buses" filter.
        If CboRPlaca.SelectedIndex >= 0 Then ChkBuses.Checked = False
    End Sub

    Private Sub CboRPlaca_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboRPlaca.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Mirrors ChkTodos_CheckedChanged for plates: checking clears the plate, and unchecking with
    ''' no plate picks the first one.
    ''' </summary>
    Private Sub ChkBuses_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBuses.CheckedChanged
        If ChkBuses.Checked Then CboRPlaca.SelectedIndex = -1 Else If CboRPlaca.SelectedIndex < 0 Then CboRPlaca.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Each state button clears all button highlights, stores the state in xestado, reloads the
    ''' order list and highlights itself. Later priority changes reload with this same state.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles BtnCotiza.Click
        Call ColorBoton()
        xestado = "Cotizacion"
        Call cargardata1(xestado)
        BtnCotiza.BackColor = SystemColors.ActiveCaption
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles BtnPendiente.Click
        Call ColorBoton()
        xestado = "Pendiente"
        Call cargardata1(xestado)
        BtnPendiente.BackColor = SystemColors.ActiveCaption
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles BtnAutoriza.Click
        Call ColorBoton()
        xestado = "Autorizado"
        Call cargardata1(xestado)
        BtnAutoriza.BackColor = SystemColors.ActiveCaption
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles BtnPedido.Click
        Call ColorBoton()
        xestado = "Pedido"
        Call cargardata1(xestado)
        BtnPedido.BackColor = SystemColors.ActiveCaption
    End Sub

    ''' <summary>
    ''' Returns all eight state buttons to the default colour and hides BtnAprobar. Each state
    ''' button therefore hides it when clicked.
    ''' </summary>
    Private Sub ColorBoton()
        Try
            BtnRequiere.BackColor = SystemColors.Control
            BtnSolicita.BackColor = SystemColors.Control
            BtnPedido.BackColor = SystemColors.Control
            BtnAutoriza.BackColor = SystemColors.Control
            BtnPendiente.BackColor = SystemColors.Control
            BtnCotiza.BackColor = SystemColors.Control
            BtnAnulado.BackColor = SystemColors.Control
            BtnOC.BackColor = SystemColors.Control
            BtnAprobar.Visible = False
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BtnCancelaOT_Click(sender As Object, e As EventArgs) Handles BtnCancelaOT.Click
        PanelOT.Visible = False
    End Sub

    ''' <summary>
    ''' Same flow as the other state buttons, using the "OC" state.
    ''' </summary>
    Private Sub BtnOC_Click(sender As Object, e As EventArgs) Handles BtnOC.Click
        Call ColorBoton()
        xestado = "OC"
        Call cargardata1(xestado)
        BtnOC.BackColor = SystemColors.ActiveCaption
    End Sub


End Class
