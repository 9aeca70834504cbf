' Drives a workshop purchase-request screen: on load it fills the lookup combos, warns levels 2
' and 3 outside Logistica and Operaciones about overdue items, and lists requests in the state
' that matches the user level. A request header is saved through stored procedures, then its
' detail lines are added or edited, and the detail and purchase grids are refreshed for the
' selected request. Shared fields carry the flow between handlers: xestado is the state currently
' listed, xnew chooses header insert or update, xnew2 chooses detail insert or update, and cad
' holds the last SQL text built. The header must be saved before details are added, because BtnAdd
' reads its parent key from the selected row of DgvPedidos. Double-clicking a request annuls or
' restores it, depending on its state.
Partial Public Class FrmRegPedidos
    Inherits Form

    Private Sub FrmRegPedidos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cad = "Select clicorp_nombre from ClienteCorporativo where clicorp_estado='Activo' order by clicorp_nombre"
        cls.LlenarCBO(CboCostos, cad)
        cad = "select Unidad From v_buses order by unidad"
        cls.LlenarCBO(CboUnidad, cad)
        cad = "select Placa From v_buses order by placa"
        cls.LlenarCBO(CboPlaca, cad)
        cad = "select Loc_Nombre From Locales  WHERE Loc_TipoArea='Taller' order by Loc_Nombre"
        cls.LlenarCBO(CboCOperaciones, cad)
        ' The overdue warning applies only outside Logistica and Operaciones, and only for xnivel
        ' 2 or 3. Vencidos is first checked over 5 days. Only if that count is not above 1 is it
        ' checked again over 3 days, so a count of 1 never warns. On load the user may still
        ' continue, unlike in BtnNuevo and BtnModifica.
        If xlocal <> "Logistica" And xlocal <> "Operaciones" Then
            If xnivel > 1 Then
                If xnivel < 4 Then
                    ndias = 5
                    If Vencidos(xlocal, ndias, fecini) > 1 Then
                        ' Vencidos is called again here to build the message, so the query runs
                        ' twice.
                        If MsgBox("Tienes " & Vencidos(xlocal, ndias, fecini) & " pendientes de registrar" & vbNewLine & "Puedes continuar no olvides registralos" & vbNewLine & "En 1 Dias se bloqueara de no realizarlos" & vbNewLine & "Deseas Ver Las Ordenes Pendientes?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Ultimo Aviso de Vencimientos") = MsgBoxResult.Yes Then
                            MostrarVencidos(xlocal, ndias, fecini)
                        End If
                    Else
                        ndias = 3
                        If Vencidos(xlocal, ndias, fecini) > 1 Then
                            If MsgBox("Tienes " & Vencidos(xlocal, ndias, fecini) & " pendientes de registrar" & vbNewLine & "Puedes continuar no olvides registralos" & vbNewLine & "En 3 Dias se bloqueara de no realizarlos" & vbNewLine & "Deseas Ver Las Ordenes Pendientes?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Alerta  de Vencimientos") = MsgBoxResult.Yes Then
                                MostrarVencidos(xlocal, ndias, fecini)
                            End If
                        End If
                    End If
                End If
            End If
        End If
        ' Sistemas, Operaciones and Logistica see active requesters from every area. Other sites
        ' are limited to employees whose AreaCostos equals xlocal, with quotes doubled.
        If xlocal = "Sistemas" Or xlocal = "Operaciones" Or xlocal = "Logistica" Then
            cad = "select Emp_Datos From v_empleados  WHERE  emp_estado='ACTIVO' AND (cargo LIKE '%MECANICO%' OR cargo='LOGISTICA' OR cargo='ADMINISTRADOR' OR cargo='AUXILIAR'  OR cargo='ASISTENTE' OR cargo LIKE '%SUPERVISOR%'  OR cargo LIKE '%ADMINIST%' OR  cargo LIKE '%JEFE%' OR cargo LIKE 'PLANNER%') ORDER BY Emp_Datos"
        Else
            cad = "select Emp_Datos From v_empleados  WHERE AreaCostos='" & Replace(xlocal, "'", "''") & "' and  emp_estado='ACTIVO' AND (cargo LIKE '%MECANICO%' OR cargo='LOGISTICA' OR cargo='ADMINISTRADOR' OR cargo='AUXILIAR'  OR cargo='ASISTENTE' OR  cargo LIKE '%SUPERVISOR%'  OR cargo LIKE '%ADMINIST%' OR  cargo LIKE '%JEFE%' OR cargo LIKE 'PLANNER%') ORDER BY Emp_Datos"
        End If
        cls.LlenarCBO(CboSolicita, cad)
        renewin()
        ColorBoton()
        ' Level 1 starts on the SOLICITA list with the workflow buttons hidden. Every other level
        ' starts on the PEDIDO list with them shown.
        If xnivel = 1 Then
            xestado = "SOLICITA"
            cargardata1(xestado)
            BtnRequiere.BackColor = SystemColors.ActiveCaption
            DesactivaBotones()
        Else
            xestado = "PEDIDO"
            cargardata1(xestado)
            BtnPedido.BackColor = SystemColors.ActiveCaption
            ActivarBotones()
        End If
        ' This must run after cargardata1, which disables CboCOperaciones for non-central sites.
        ' It re-enables the combo for level 4 at Taller-Lima and replaces the requester list with
        ' the unfiltered one.
        If xnivel = 4 And xlocal = "Taller-Lima" Then
            CboCOperaciones.Enabled = True
            cad = "select Emp_Datos From v_empleados  WHERE  emp_estado='ACTIVO' AND (cargo LIKE '%MECANICO%' OR cargo='LOGISTICA' OR cargo='ADMINISTRADOR' OR cargo='AUXILIAR'  OR cargo='ASISTENTE' OR cargo LIKE '%SUPERVISOR%'  OR cargo LIKE '%ADMINIST%' OR  cargo LIKE '%JEFE%' OR cargo LIKE 'PLANNER%') ORDER BY Emp_Datos"
            cls.LlenarCBO(CboSolicita, cad)
        End If
    End Sub

    Public Sub DesactivaBotones()
        BtnSolicita.Visible = False
        BtnPedido.Visible = False
        BtnOC.Visible = False
        BtnCotiza.Visible = False
        BtnPendiente.Visible = False
        BtnAutoriza.Visible = False
        BtnEnvPedido.Visible = False
    End Sub

    Public Sub ActivarBotones()
        BtnSolicita.Visible = True
        BtnPedido.Visible = True
        BtnOC.Visible = True
        BtnCotiza.Visible = True
        BtnPendiente.Visible = True
        BtnAutoriza.Visible = True
        BtnEnvPedido.Visible = True
    End Sub

    ''' <summary>
    ''' Loads DgvPedidos with requests in the given state, scoped by site. Central sites see every
    ''' workshop, xloc_id 2 sees three workshops, and any other site sees only its own.
    ''' </summary>
    Public Sub cargardata1(estado As String)
        If xlocal = "Sistemas" Or xlocal = "Operaciones" Or xlocal = "Logistica" Then
            ' The central branch does not exclude ANULADO. For example, estado "ANULADO OC" builds
            ' IN ('ANULADO OC','ANULADO'), while "PEDIDO" builds IN ('PEDIDO').
            cad = "Select ped_id,fechasol,ccostos,unidad,placa,nomtaller,empsol,estado,importancia,usuariosol,TPedido,DTFormapago,NroCompra,Observacion from v_Pedidos WHERE estado IN ('" & Replace(estado, "'", "''") & "'" & If(estado = "ANULADO OC", ",'ANULADO'", "") & ")  order by fechasol desc,1 desc "
        ElseIf xloc_id = 2 Then
            ' For xloc_id 2 the list adds Taller-Lurin and Taller-PtePiedra to the user's own
            ' workshop.
            cad = "Select ped_id,fechasol,ccostos,unidad,placa,nomtaller,empsol,estado,importancia,usuariosol,TPedido,DTFormapago,NroCompra,Observacion from v_Pedidos where Estado <>'ANULADO' AND estado='" & Replace(estado, "'", "''") & "' and (nomtaller='" & Replace(xlocal, "'", "''") & "' OR  NOMTALLER='Taller-Lurin' OR  NOMTALLER='Taller-PtePiedra') order by fechasol desc,1 desc "
            CboCOperaciones.Enabled = False
        Else
            cad = "Select ped_id,fechasol,ccostos,unidad,placa,nomtaller,empsol,estado,importancia,usuariosol,TPedido,DTFormapago,NroCompra,Observacion from v_Pedidos where Estado <>'ANULADO' AND estado='" & Replace(estado, "'", "''") & "' and nomtaller='" & Replace(xlocal, "'", "''") & "' order by fechasol desc,1 desc "
            CboCOperaciones.Enabled = False
        End If
        cls.LLenarGridview(DgvPedidos, cad)
        ' With no requests, importance colouring is skipped, and the detail grid shows every
        ' detail row whose NroOc is null, not the rows of a single request.
        If DgvPedidos.Rows.Count <> 0 Then
            pintarimportancia()
        Else
            cad = "Select dtp_id,cantsol,Articulo,format(Precio,'N','en-us') as Precio,format((cantsol * Precio),'N','en-us') as Importe,estadodetalle from v_Dtpedidos where NroOc IS NULL"
            cls.LLenarGridview(DgvDetPedidos, cad)
        End If
    End Sub

    ''' <summary>
    ''' Saves the request header, either by insert or by update as xnew decides. It then reloads the
    ''' list for the new state, reselects the saved row and unlocks detail entry. Any exception is
    ''' shown in full and leaves the form as it was.
    ''' </summary>
    Private Sub BtnGuarda_Click(sender As Object, e As EventArgs) Handles BtnGuarda.Click
        Try
            Dim xped_id As Long
            Dim xped_unidad As Long
            Dim xped_fecha As String
            Dim xped_servicio As Long
            Dim xped_responsable As Long
            Dim xped_empsolicita As Long
            Dim xped_ccosto As Long
            Dim xped_ot As Long
            Dim xped_local As String
            Dim xped_usuario As String
            Dim xped_importancia As String
            Dim xped_estado As String
            Dim xped_observa As String
            Dim xped_tipo As String
            Dim xped_mdp As String
            Dim xped_nroCompra As Long
            Dim pos As Long
            xped_ot = Val(TxtOT.Text)
            xped_fecha = Format(DtFecPedido.Value, "yyyyMMdd HH:mm")
            ' Each buscarCodigo lookup turns a combo text into an id. An id of 0 is rejected below
            ' as missing data.
            xped_responsable = cls.buscarCodigo("select Loc_id From Locales Where Loc_Nombre='" & Replace(CboCOperaciones.Text, "'", "''") & "'")
            xped_unidad = cls.buscarCodigo("select bus_id From v_buses Where Unidad='" & Replace(CboUnidad.Text, "'", "''") & "'")
            ' Unit id 1 takes its cost center from Ccostos by name. Any other unit resolves the
            ' combo text through v_CcostoCliCorp by corporate client name.
            If xped_unidad = 1 Then
                xped_ccosto = cls.buscarCodigo("Select cc_id from Ccostos where cc_nombre='" & Replace(CboCostos.Text, "'", "''") & "'")
            Else
                xped_ccosto = cls.buscarCodigo("Select ccclicorp_id from v_CcostoCliCorp where clicorp_nombre='" & Replace(CboCostos.Text, "'", "''") & "'")
            End If

            xped_empsolicita = cls.buscarCodigo("Select emp_id from v_empleados where emp_datos='" & Replace(CboSolicita.Text, "'", "''") & "'")
            xped_observa = TxtObservacion.Text
            xped_local = xlocal
            xped_usuario = Xus
            xped_tipo = "Compra"
            xped_estado = "Pedido"
            ' An OT of 0 is refused when a real plate is chosen, unless Val(xnivel2) is 2 or more.
            ' For example, TxtOT "" with plate "000-000" passes.
            If xped_ot = 0 And CboPlaca.Text <> "000-000" Then
                If Val(xnivel2) < 2 Then
                    MsgBox("El Nro de OT es incorrecto o no existe", MsgBoxStyle.Critical, " E R R O R")
                    Return
                End If
            End If
            ' All four ids must be nonzero and the observation non-empty before anything is
            ' written.
            If xped_empsolicita = 0 Or xped_ccosto = 0 Or xped_unidad = 0 Or xped_responsable = 0 Or xped_observa = "" Then
                MsgBox("Datos Incompletos", MsgBoxStyle.Critical, "ERROR")
                Return
            Else
                If xnew = True Then
                    ' The new id comes from generarCodigo over the current max ped_id, or 0 on an
                    ' empty table. It is passed explicitly to the insert procedure.
                    xped_id = cls.generarCodigo("Select isnull(max(ped_id),0) from pedidostaller")
                    ' Level 1 saves as SOLICITA and every other level as PREPEDIDO. xestado is set
                    ' to match, so the reload below lists the saved row.
                    If xnivel = 1 Then
                        xped_estado = "SOLICITA"
                        xestado = "SOLICITA"
                        ColorBoton()
                        BtnRequiere.BackColor = SystemColors.ActiveCaption
                        If xnivel <> 1 Then
                            BtnAprobar.Visible = True
                        End If

                    Else
                        xped_estado = "PREPEDIDO"
                        xestado = "PREPEDIDO"
                        ColorBoton()
                        BtnSolicita.BackColor = SystemColors.ActiveCaption
                    End If
                    ' Insert arguments are positional: id, OT, date, cost center, unit, workshop,
                    ' requester, local, user, type, observation, state. The update call below
                    ' takes the same list without the OT.
                    cad = xped_id & "," & xped_ot & ",'" & xped_fecha & "'," & xped_ccosto & "," & xped_unidad & "," & xped_responsable & "," & xped_empsolicita & ",'" & Replace(xped_local, "'", "''") & "','" & Replace(xped_usuario, "'", "''") & "','" & xped_tipo & "','" & Replace(xped_observa, "'", "''") & "','" & xped_estado & "'"
                    cls.GuardarDatos("sppedidostaller_insert " & cad)
                Else
                    If xnivel = 1 Then
                        xped_estado = "SOLICITA"
                        xestado = "SOLICITA"
                        ColorBoton()
                        BtnRequiere.BackColor = SystemColors.ActiveCaption
                        If xnivel <> 1 Then
                            BtnAprobar.Visible = True
                        End If
                    Else
                        xped_estado = "PREPEDIDO"
                        xestado = "PREPEDIDO"
                        ColorBoton()
                        BtnSolicita.BackColor = SystemColors.ActiveCaption
                    End If
                    ' The update path needs TxtId to hold a numeric id. The "(Automatico)"
                    ' placeholder set by renewin would make CLng throw into the Catch.
                    xped_id = CLng(TxtId.Text)
                    cad = xped_id & ",'" & xped_fecha & "'," & xped_ccosto & "," & xped_unidad & "," & xped_responsable & "," & xped_empsolicita & ",'" & Replace(xped_local, "'", "''") & "','" & Replace(xped_usuario, "'", "''") & "','" & xped_tipo & "','" & Replace(xped_observa, "'", "''") & "','" & xped_estado & "'"
                    cls.GuardarDatos("sppedidostaller_update " & cad)
                End If
            End If
            ' After the reload the saved request's row is reselected.
            cargardata1(xestado)
            ' First throws if the saved id is not in the reloaded list. Execution then jumps to
            ' the Catch, and the form stays locked for editing.
            pos = DgvPedidos.Rows.Cast(Of DataGridViewRow).First(Function(f) f.Cells(0).Value = xped_id).Index
            DgvPedidos.Rows(pos).Selected = True
            DgvPedidos.CurrentCell = DgvPedidos.Rows(pos).Cells(0)
            DgvPedidos.Rows(pos).Selected = True
            DgvPedidos.CurrentCell = DgvPedidos.Rows(pos).Cells(0)
            ' The header is locked and detail entry opened. Setting xnew2 to True makes the next
            ' BtnAdd insert a new line.
            GrpDatos.Enabled = False
            TxtObservacion.Enabled = False
            GrpDetPedido.Enabled = True
            GrpModArt.Enabled = True
            BtnNuevo.Enabled = True
            BtnModifica.Enabled = True
            BtnCerrar.Enabled = True
            TxtCodigo.Focus()
            xnew2 = True
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the load warning, this gate blocks new requests while more than 1 item is overdue
    ''' within 5 days. Either answer returns, and Yes first shows the list.
    ''' </summary>
    Private Sub BtnNuevo_Click(sender As Object, e As EventArgs) Handles BtnNuevo.Click
        ndias = 5
        If xlocal <> "Logistica" And xlocal <> "Operaciones" Then
            If xnivel > 1 Then
                If xnivel < 4 Then
                    If Vencidos(xlocal, ndias, fecini) > 1 Then
                        If MsgBox("Tienes " & Vencidos(xlocal, ndias, fecini) & " pendientes de registrar" & vbNewLine & "No puedes continuar hasta registralos" & vbNewLine & "Deseas Ver Las Ordenes Pendientes?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Vencimiento de Documentos") = MsgBoxResult.Yes Then
                            MostrarVencidos(xlocal, ndias, fecini)
                        Else
                            Return
                        End If
                        Return
                    End If
                End If
            End If
        End If
        GrpDatos.Enabled = True
        TxtObservacion.Enabled = True
        BtnNuevo.Enabled = False
        BtnModifica.Enabled = False
        BtnCerrar.Enabled = False
        renewin()
        renewdtped()
        xnew = True
        ' Sistemas leaves the workshop blank to be chosen. Every other site is fixed to its own
        ' name.
        If xlocal <> "Sistemas" Then
            CboCOperaciones.Text = xlocal
        End If
        CboPlaca.Focus()
    End Sub

    Private Sub TxtCodigo_DoubleClick(sender As Object, e As EventArgs) Handles TxtCodigo.DoubleClick
        ' xfrom is set before Show so the article search form knows the caller is this screen.
        FrmBuscaArticulos.xfrom = "PEDIDOS"
        FrmBuscaArticulos.Show()
    End Sub

    ''' <summary>
    ''' Toggles the selected request: PREPEDIDO or SOLICITA can be annulled, and ANULADO is restored
    ''' to SOLICITA for level 1 or to PEDIDO otherwise.
    ''' </summary>
    Private Sub DgvPedidos_DoubleClick(sender As Object, e As EventArgs) Handles DgvPedidos.DoubleClick
        Dim IdPedido As Long
        Dim estadoPedido As String
        Dim men As Object
        IdPedido = DgvPedidos.Rows(DgvPedidos.CurrentCell.RowIndex).Cells(0).Value
        estadoPedido = (DgvPedidos.Rows(DgvPedidos.CurrentCell.RowIndex).Cells("Estado").Value)
        If UCase(estadoPedido) = "PREPEDIDO" Or UCase(estadoPedido) = "SOLICITA" Then
            men = MsgBox("Desea Anular el Pedido?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Mensaje de Advertencia")
            cad = "UPDATE pedidostaller set ped_estado='ANULADO' where ped_id=" & IdPedido
        ElseIf UCase(estadoPedido) = "ANULADO" Then
            men = MsgBox("Desea Restaurar el Pedido?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Mensaje de Advertencia")
            If xnivel = 1 Then
                cad = "UPDATE pedidostaller set ped_estado='SOLICITA' where ped_id=" & IdPedido
            Else
                cad = "UPDATE pedidostaller set ped_estado='PEDIDO' where ped_id=" & IdPedido
            End If
        Else
            ' For any other state the information box returns Ok, never Yes, so the stale cad
            ' below is not executed.
            men = MsgBox("Este Pedido Pedido Ya Se Encuentra en Proceso!", MsgBoxStyle.Information, "Mensaje de Advertencia")
        End If
        If men = MsgBoxResult.Yes Then
            cls.actualizaDato(cad)
            Try
                Dim pos As Long
                ' The same index is reselected after the reload. The list is filtered by xestado,
                ' so a changed row usually leaves it, and the index lands on another row or past
                ' the end. That error is swallowed.
                pos = DgvPedidos.CurrentRow.Index
                cargardata1(xestado)
                DgvPedidos.Rows(pos).Selected = True
                DgvPedidos.CurrentCell = DgvPedidos.Rows(pos).Cells(0)
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Opens the saved header and detail groups for editing, behind the same overdue gate as
    ''' BtnNuevo.
    ''' </summary>
    Private Sub BtnModifica_Click(sender As Object, e As EventArgs) Handles BtnModifica.Click
        ndias = 5
        If xlocal <> "Logistica" And xlocal <> "Operaciones" Then
            If xnivel > 1 Then
                If xnivel < 4 Then
                    If Vencidos(xlocal, ndias, fecini) > 1 Then
                        If MsgBox("Tienes " & Vencidos(xlocal, ndias, fecini) & " pendientes de registrar" & vbNewLine & "No puedes continuar hasta registralos" & vbNewLine & "Deseas Ver Las Ordenes Pendientes?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Vencimiento de Documentos") = MsgBoxResult.Yes Then
                            MostrarVencidos(xlocal, ndias, fecini)
                        Else
                            Return
                        End If
                        Return
                    End If
                End If
            End If
        End If
        ' This local xestado shadows the shared field, so the state being listed is not changed
        ' here.
        Dim xestado As String
        xestado = (DgvPedidos.Rows(DgvPedidos.CurrentCell.RowIndex).Cells("Estado").Value)
        ' Level 5 and above may edit a request in any state. Lower levels may edit only PREPEDIDO
        ' or SOLICITA.
        If UCase(xestado) = "PREPEDIDO" Or UCase(xestado) = "SOLICITA" Or xnivel >= 5 Then
            GrpDatos.Enabled = True
            TxtObservacion.Enabled = True
            GrpDetPedido.Enabled = True
            GrpPedido.Enabled = True
            GrpImportancia.Enabled = True
            GrpModArt.Enabled = True
            ' xnew False makes the next BtnGuarda call the update procedure with TxtId.
            xnew = False
        Else
            MsgBox("Solo Puede MODIFICAR un PREPEDIDO O SOLICITUD?", MsgBoxStyle.Information, "Mensaje de Advertencia")
        End If
    End Sub

    ''' <summary>
    ''' Inserts or updates one detail line of the selected request, then refreshes the detail and
    ''' purchase grids.
    ''' </summary>
    Private Sub BtnAdd_Click(sender As Object, e As EventArgs) Handles BtnAdd.Click
        Dim xdtp_id As Long
        Dim xdtfk_idp As Long
        Dim xdtpfk_idart As Long
        Dim xdtp_precioi As Double
        Dim xdtp_cantsol As Double
        Dim xdtp_cantcom As Double
        Dim xDtp_estado As String
        Dim DetItem As String


        ' Val returns 0 for empty or non-numeric text, so such a quantity is cleared like a zero
        ' or negative one.
        If Val(TxtCantidad.Text) <= 0 Then
            TxtCantidad.Text = ""
            TxtPrecio.Text = ""
            TxtCantidad.Focus()
            xnew2 = True
            Return
        End If
        ' The parent key is read from the NroCompra column of the selected request row, not from
        ' column 0.
        xdtfk_idp = DgvPedidos.Rows(DgvPedidos.CurrentCell.RowIndex).Cells("NroCompra").Value
        ' CLng and CDbl throw on empty or non-numeric code or price, and this method has no
        ' handler.
        xdtpfk_idart = CLng(TxtCodigo.Text)
        xdtp_precioi = CDbl(TxtPrecio.Text)
        xdtp_cantsol = Val(TxtCantidad.Text)
        xdtp_cantcom = 0
        DetItem = TxtDetItem.Text
        cad = xdtfk_idp & "," & xdtpfk_idart & "," & xdtp_precioi & "," & xdtp_cantsol & "," & xdtp_cantcom & ",'" & Replace(DetItem, "'", "''") & "'"
        ' Level 1 writes through the Solicita procedures, and every other level through
        ' spDtpedidos2.
        If xnew2 = True Then
            If xnivel = 1 Then
                cls.GuardarDatos("spDtpedidosSolicita2_insert " & cad)
            Else
                cls.GuardarDatos("spDtpedidos2_insert " & cad)
            End If
        Else
            xdtp_id = Val(lbldtpid.Text)
            ' The update takes a different argument list: detail id from lbldtpid, quantity, price
            ' and item text.
            cad = xdtp_id & "," & xdtp_cantsol & "," & xdtp_precioi & ",'" & Replace(DetItem, "'", "''") & "'"
            If xnivel = 1 Then
                cls.GuardarDatos("spDtpedidosSolicita2_update " & cad)
            Else
                cls.GuardarDatos("spDtpedidos2_update " & cad)
            End If
        End If
        ' The grids are refreshed, then the inputs are cleared and xnew2 is reset so the next add
        ' is an insert.
        cargardgvdetpedido()
        cargardgvcompras()
        renewdtped()
        xnew2 = True
    End Sub

    ''' <summary>
    ''' Reloads the detail lines of the selected request while keeping the current row and scroll
    ''' position.
    ''' </summary>
    Private Sub cargardgvdetpedido()
        Dim IdPedido As Long
        IdPedido = DgvPedidos.Rows(DgvPedidos.CurrentCell.RowIndex).Cells(0).Value
        cad = "Select dtp_id,cantsol,Articulo,format(Precio,'N','en-us') as Precio,format((cantsol * Precio),'N','en-us') as Importe,estadodetalle,DetItem,art_id from v_Dtpedidos where ped_id=" & IdPedido
        Try
            Dim pc As DataGridView
            pc = DgvDetPedidos
            ' Static keeps the variable between calls, but it is overwritten at once, so only this
            ' call's value is used.
            Static rowindex As Integer = 0
            rowindex = pc.FirstDisplayedScrollingRowIndex
            Dim pos As Long
            ' On an empty grid CurrentRow is Nothing. That error, or a pos beyond the new row
            ' count, falls to the Catch, which reloads without restoring position.
            pos = DgvDetPedidos.CurrentRow.Index
            cls.LLenarGridview(DgvDetPedidos, cad)
            DgvDetPedidos.Rows(pos).Selected = True
            DgvDetPedidos.CurrentCell = DgvDetPedidos.Rows(pos).Cells(0)
            pc.FirstDisplayedScrollingRowIndex = rowindex
            pc = Nothing
        Catch ex As Exception
            cls.LLenarGridview(DgvDetPedidos, cad)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the purchase orders of the selected request with the same keep-position pattern.
    ''' Here the reload sits inside the Try and every error is discarded.
    ''' </summary>
    Private Sub cargardgvcompras()
        Dim IdPedido As Long
        IdPedido = DgvPedidos.Rows(DgvPedidos.CurrentCell.RowIndex).Cells(0).Value
        ' In SQL, DISTINCT applies to the whole selected row, not only to NroOrden.
        cad = "Select  Distinct(NroOrden),Estado,format(Monto,'N','en-us') as Monto,Moneda,EstadoPago,FechaAbono,Caja,DepositoA from V_ComprasEst where  NroPedido=" & IdPedido
        Try
            Dim pc As DataGridView
            pc = DgvCompras
            Dim rowindex2 As Integer = pc.FirstDisplayedScrollingRowIndex
            Dim pos As Long
            pos = DgvCompras.CurrentRow.Index
            cls.LLenarGridview(DgvCompras, cad)
            DgvCompras.Rows(pos).Selected = True
            DgvCompras.CurrentCell = DgvCompras.Rows(pos).Cells(0)
            pc.FirstDisplayedScrollingRowIndex = rowindex2
            pc = Nothing
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fills the plate and cost center from the chosen unit number.
    ''' </summary>
    Private Sub verdatos()
        Dim xunidad As String
        xunidad = CboUnidad.Text
        cad = "select bus_placa from t_buses where bus_nro='" & Replace(xunidad, "'", "''") & "'"
        CboPlaca.Text = cls.buscarDatostr(cad)
        ' Unit T001 gets a blank, editable cost center. Any other unit takes its value from the
        ' lookup and locks the combo.
        If xunidad = "T001" Then
            CboCostos.Enabled = True
            CboCostos.Text = ""
            CboCostos.Focus()
        Else
            ' The assignment with the latest Fec_Ingreso wins when a unit has several.
            cad = "Select tOP 1 CCosto from V_BusCCostos where Unidad='" & Replace(xunidad, "'", "''") & "' order by Fec_Ingreso desc"
            CboCostos.Text = cls.buscarDatostr(cad)
            CboCostos.Enabled = False
            TxtOT.Focus()
        End If
        If xunidad <> "" Then
            ' A returned text of "0" is treated as no cost center assigned to the unit.
            If CboCostos.Text = "0" Then
                MsgBox("NO TIENE ASIGNADO UN CENTRO DE COSTOS", MsgBoxStyle.Information, "FALTA CENTRO DE COSTOS")
                TxtOT.Focus()
            Else
            End If
        Else
        End If
    End Sub

    ''' <summary>
    ''' Resets the header inputs. TxtId gets a placeholder and the date is set to the current time.
    ''' </summary>
    Private Sub renewin()
        TxtId.Text = "(Automatico)"
        CboCostos.Text = ""
        CboUnidad.Text = ""
        TxtOT.Text = ""
        CboPlaca.Text = ""
        CboCOperaciones.Text = ""
        CboSolicita.Text = ""
        TxtObservacion.Text = ""
        LblNotAdmin.Text = ""
        DtFecPedido.Value = Now
    End Sub

    ''' <summary>
    ''' Clears the detail inputs and sets xnew2, so the next BtnAdd inserts.
    ''' </summary>
    Private Sub renewdtped()
        TxtCodigo.Text = ""
        TxtArticulos.Text = ""
        TxtCantidad.Text = ""
        TxtPrecio.Text = ""
        TxtDetItem.Text = ""
        lbldtpid.Text = ""
        xnew2 = True
    End Sub

    ''' <summary>
    ''' Cancels editing: it restores the navigation buttons, locks the header and detail groups, and
    ''' clears both input sets.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        BtnNuevo.Enabled = True
        BtnModifica.Enabled = True
        BtnCerrar.Enabled = True
        GrpImportancia.Enabled = False
        GrpModArt.Enabled = False
        GrpDetPedido.Enabled = False

        renewin()
        renewdtped()
        GrpDatos.Enabled = False
        TxtObservacion.Enabled = False
        DgvPedidos.Focus()
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Me.Close()
    End Sub

End Class
