''' <summary>
''' Lets a user review the requests attached to each work order and set a validation or
''' authorization state on them. The upper grid lists one row per Taller, Unidad and OT whose
''' requests are in state Nuevo (VALIDAR) or Validado (any other Opcion). Selecting a row fills
''' DgvDatos with that order's requests. The state buttons change only the EstadoSol cells in
''' DgvDatos; nothing reaches OTSOLRPTOS until btnvalidarUpdate_Click writes every row back. Opcion
''' must be set before VerUnidades runs, because the list queries and the save branch all read it.
''' </summary>
Public Class FrmautorizarPedido
    ''' <summary>
    ''' Shared by every handler: it fills both grids from query text and runs the UPDATE statements
    ''' on save.
    ''' </summary>
    Dim ctrl As New clsBd
    ''' <summary>
    ''' Public, so a caller can choose the mode before the form loads. "VALIDAR" works on NUEVO
    ''' requests; any other value lists Validado ones, but only "AUTORIZAR" is saved.
    ''' </summary>
    Public Opcion As String = "VALIDAR"
    Private Sub FrmautorizarPedido_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call VerUnidades()
    End Sub
    Sub VerUnidades()
        Dim consulta As String
        Dim tipo As String
        If Opcion = "VALIDAR" Then tipo = "Nuevo" Else tipo = "Validado"
        ' Grouping leaves one row per Taller/Unidad/OT. If an order's requests carry different
        ' EstadoOt values, min shows the lowest in sort order, so a single status stands for the
        ' whole order.
        consulta = "Select Taller,Unidad,OT,min(EstadoOt) as EstadoOt from v_OTSolRptos Where EstadoSol='" & tipo & "' And  (EstadoOT<>'OT Anulada')"
        consulta += " Group by Taller,Unidad,Ot Order by unidad "
        ctrl.LLenarGridview(DataGridView1, consulta)
        ' An empty list is reported but not treated as an error; DgvDatos keeps whatever it held
        ' before.
        If DataGridView1.Rows.Count < 1 Then
            MsgBox("No hay Unidades con registros para procesar", vbInformation)
            Exit Sub
        End If
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub
    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
        If DataGridView1.Rows.Count < 1 Then
            MsgBox("No hay registros que procesar", vbInformation)
            Exit Sub
        End If

        ' While VerUnidades reloads the grid there is no current cell yet.
        If DataGridView1.CurrentCell Is Nothing Then Exit Sub
        Try
            Dim con As String
            Dim numOT As Long
            ' The order number goes into the query text unquoted. A value that cannot convert to
            ' Long throws and ends in the MsgBox below, leaving DgvDatos unchanged.
            numOT = DataGridView1.Item("NroOT", DataGridView1.CurrentCell.RowIndex).Value
            ' Each mode loads the same state the upper grid was filtered on, so an order listed
            ' there shows its matching requests here.
            If Opcion = "VALIDAR" Then
                con = "Select sol_id,FechaSol,CantSol,Repuesto,Empleado,EstadoSol,EstadoCompra from V_otsolRptos where (EstadoSol='NUEVO') And ot=" & numOT
            Else
                con = "Select sol_id,FechaSol,CantSol,Repuesto,Empleado,EstadoSol,EstadoCompra from V_otsolRptos where EstadoSol='VALIDADO' And ot=" & numOT
            End If
            ' lblUnidad is read again at save time to decide whether the purchase state is also
            ' set.
            lblUnidad.Text = DataGridView1.Item("Unidad", DataGridView1.CurrentCell.RowIndex).Value
            ctrl.LLenarGridview(DgvDatos, con)
            If DgvDatos.Rows.Count < 1 Then
                MsgBox("No hay registros que procesar", vbInformation)
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    Private Sub btnValidar_Click(sender As Object, e As EventArgs) Handles btnValidar.Click
        ' xlocal is compared in upper case, as in btnAutorizar_Click.
        If UCase(xlocal) = "SISTEMAS" Or UCase(xlocal) = "OPERACIONES" Then
            Opcion = "VALIDAR"
            lblOpcion.Text = "VALIDACIÓN DE PEDIDOS"
            lblOpcion.BackColor = Color.DarkOrange
            Call VerUnidades()
            Call DataGridView1_SelectionChanged(sender, e)
            btnvalidarUpdate.Text = "Guardar Validación"
        End If

    End Sub
    Private Sub btnAutorizar_Click(sender As Object, e As EventArgs) Handles btnAutorizar.Click
        Dim local As String = UCase(xlocal)
        If local = "SISTEMAS" Or local = "OPERACIONES" Or local = "LOGISTICA" Then
            Opcion = "AUTORIZAR"
            Call VerUnidades()
            lblOpcion.BackColor = Color.Olive
            lblOpcion.Text = "AUTORIZACIÓN DE PEDIDOS"
            Call DataGridView1_SelectionChanged(sender, e)
            btnvalidarUpdate.Text = "Guardar Autorización"
        End If

    End Sub
    Private Sub DgvDatos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvDatos.CellContentClick

        ' Any click in the detail grid hides both action panels, so a panel only stays open after
        ' the double-click that opened it.
        grupovalida.Visible = False
        grupoautoriza.Visible = False
    End Sub
    Private Sub DgvDatos_DoubleClick(sender As Object, e As EventArgs) Handles DgvDatos.DoubleClick
        Try
            Dim estado As String
            ' With no current cell this throws, and the empty Catch leaves both panels as they
            ' were.
            estado = DgvDatos.Item("EstadoSol", DgvDatos.CurrentCell.RowIndex).Value
            If Opcion = "VALIDAR" Then
                grupovalida.Visible = True
                grupoautoriza.Visible = False
                ' Column 0 is sol_id, the first column in both detail queries.
                lblsol_id.Text = DgvDatos.Item(0, DgvDatos.CurrentCell.RowIndex).Value
                ' The one button toggles: for NUEVO or VALIDADO it offers to reject, and for any
                ' other state, for example RECHAZADO, it offers to validate again.
                If estado = "NUEVO" Or estado = "VALIDADO" Then
                    btnrechazar.Text = "Rechazar"
                Else
                    btnrechazar.Text = "Validar"
                End If
            Else
                grupovalida.Visible = False
                grupoautoriza.Visible = True

            End If
        Catch ex As Exception

        End Try


    End Sub
    Private Sub btnrechazar_Click(sender As Object, e As EventArgs) Handles btnrechazar.Click
        Try
            Dim estado As String
            estado = DgvDatos.Item("EstadoSol", DgvDatos.CurrentCell.RowIndex).Value
            ' Mirrors the caption chosen on double-click: VALIDADO becomes RECHAZADO, and
            ' RECHAZADO becomes VALIDADO. The change lives only in the grid until it is saved.
            If estado = "NUEVO" Or estado = "VALIDADO" Then
                DgvDatos.Item("EstadoSol", DgvDatos.CurrentCell.RowIndex).Value = "RECHAZADO"

            Else
                DgvDatos.Item("EstadoSol", DgvDatos.CurrentCell.RowIndex).Value = "VALIDADO"
            End If
            grupovalida.Visible = False
        Catch ex As Exception

        End Try


    End Sub
    Private Sub btnvalidartodos_Click(sender As Object, e As EventArgs) Handles btnvalidartodos.Click
        Try
            Dim i As Integer
            ' Marks every loaded row, whatever its current state. Nothing is written until Guardar
            ' is clicked.
            For i = 0 To DgvDatos.Rows.Count - 1
                DgvDatos.Item("EstadoSol", i).Value = "VALIDADO"
            Next
            grupovalida.Visible = False
        Catch ex As Exception

        End Try

    End Sub
    Private Sub btnRechazartodos_Click(sender As Object, e As EventArgs) Handles btnRechazartodos.Click
        Try
            Dim i As Integer
            ' Same as validating all, but sets RECHAZADO on every loaded row in memory.
            For i = 0 To DgvDatos.Rows.Count - 1
                DgvDatos.Item("EstadoSol", i).Value = "RECHAZADO"
            Next
            grupovalida.Visible = False
        Catch ex As Exception

        End Try

    End Sub
    Private Sub btnvalidarUpdate_Click(sender As Object, e As EventArgs) Handles btnvalidarUpdate.Click
        Try
            Dim consulta As String
            Dim i As Integer
            Dim solid As Long
            Dim estado As String
            ' Every row is written back, changed or not, one UPDATE per request. Single quotes in
            ' the state are doubled so the SQL literal stays intact.
            If Opcion = "VALIDAR" Then
                For i = 0 To DgvDatos.Rows.Count - 1
                    estado = DgvDatos.Item("EstadoSol", i).Value
                    solid = DgvDatos.Item("sol_id", i).Value
                    consulta = "UPDATE OTSOLRPTOS set sol_estado='" & Replace(estado, "'", "''") & "' Where sol_id=" & solid
                    ctrl.actualizaDato(consulta)
                Next
                MsgBox("Registro Actualizado con exito", vbInformation, " I N F O R M A C I O N")
                grupovalida.Visible = False
            ElseIf Opcion = "AUTORIZAR" Then
                Dim codUnidad As String = lblUnidad.Text
                For i = 0 To DgvDatos.Rows.Count - 1
                    estado = DgvDatos.Item("EstadoSol", i).Value
                    solid = DgvDatos.Item("sol_id", i).Value
                    ' Only units T001 and T002 also get sol_estadoCompra set to PEDIDO_EN_COMPRA
                    ' when authorized. Every other unit keeps its purchase state, and only
                    ' sol_estado changes.
                    If codUnidad = "T001" Or codUnidad = "T002" Then
                        consulta = "UPDATE OTSOLRPTOS set sol_estadoCompra='PEDIDO_EN_COMPRA', sol_estado='" & Replace(estado, "'", "''") & "' Where sol_id=" & solid
                    Else
                        consulta = "UPDATE OTSOLRPTOS set sol_estado='" & Replace(estado, "'", "''") & "' Where sol_id=" & solid
                    End If
                    ctrl.actualizaDato(consulta)
                Next
                grupoautoriza.Visible = False
                MsgBox("Registro Actualizado con exito", vbInformation, " I N F O R M A C I O N")
            End If
        Catch ex As Exception
            ' An error during the loop leaves earlier rows already updated, because each request
            ' is written on its own.
            MsgBox(ex.ToString)
        End Try
    End Sub
    Private Sub btnAutorizartodo_Click(sender As Object, e As EventArgs) Handles btnAutorizartodo.Click
        Try
            Dim i As Integer
            ' Authorizes every loaded row in memory; the new state is saved by
            ' btnvalidarUpdate_Click in AUTORIZAR mode.
            For i = 0 To DgvDatos.Rows.Count - 1
                DgvDatos.Item("EstadoSol", i).Value = "AUTORIZADO"
            Next
            grupovalida.Visible = False
            grupoautoriza.Visible = False
        Catch ex As Exception

        End Try


    End Sub
    Private Sub btnquitarautorizacion_Click(sender As Object, e As EventArgs) Handles btnquitarautorizacion.Click
        Try
            Dim i As Integer
            ' Withdrawing authorization sets RECHAZADO on all loaded rows. The change stays in the
            ' grid until it is saved.
            For i = 0 To DgvDatos.Rows.Count - 1
                DgvDatos.Item("EstadoSol", i).Value = "RECHAZADO"
            Next
            grupovalida.Visible = False
        Catch ex As Exception

        End Try


    End Sub

    Private Sub btnVerTodos_Click(sender As Object, e As EventArgs) Handles btnVerTodos.Click
        ' Opens the default instance of the other form without closing this one.
        FrmActualizacionEstadoPedidos.Show()
    End Sub

    Private Sub DataGridView1_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentDoubleClick
        If DataGridView1.Rows.Count > 0 Then
            ' Lets a double-click update the unit label that the authorization save reads.
            lblUnidad.Text = DataGridView1.Item("Unidad", DataGridView1.CurrentCell.RowIndex).Value

        End If

    End Sub


    Private Sub btnautorizauno_Click(sender As Object, e As EventArgs) Handles btnautorizauno.Click
        ' SelectedRows holds only whole selected rows, so a row with just one cell selected is
        ' left unchanged.
        For Each item As DataGridViewRow In DgvDatos.SelectedRows
            item.Cells("EstadoSol").Value = "AUTORIZADO"
        Next
        grupovalida.Visible = False
        grupoautoriza.Visible = False
    End Sub

    Private Sub btnValidarsolouno_Click(sender As Object, e As EventArgs) Handles btnValidarsolouno.Click
        ' Same whole-row rule as authorizing one; only fully selected rows become VALIDADO.
        For Each item As DataGridViewRow In DgvDatos.SelectedRows
            item.Cells("EstadoSol").Value = "VALIDADO"
        Next
        grupovalida.Visible = False
        grupoautoriza.Visible = False
    End Sub


End Class
