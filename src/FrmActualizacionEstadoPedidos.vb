''' <summary>
''' A Windows form for reviewing spare-part requests tied to work orders, and changing a request's
''' approval state. VerDatos loads the grid first. Load then fills the three filter combos, and each
''' combo's SelectedIndexChanged rebuilds the grid query from all three filters at once.
''' Double-clicking a row opens the edit group and locks the grid and filters until btnAceptar or
''' btnCancelar unlocks them. btnAceptar reads the still-current grid row, so that lock is what
''' keeps the row chosen by the double-click. The field cad is a shared scratch buffer for SQL text
''' that each step overwrites.
''' </summary>
Public Class FrmActualizacionEstadoPedidos
    Dim cad As String
    Dim cls As New clsBd


    Private Sub cboTaller_DropDown()
    End Sub

    Private Sub cboUnidad_DropDown()
        cad = "select Unidad from (select 'Todos' as 'Unidad', 0 as ord union all select distinct Unidad, 1 from V_OTSolRptos) t order by ord, Unidad desc"
        cls.LlenarCBO(cboUnidad, cad)
    End Sub


    Private Sub cboEstado_DropDown()
    End Sub

    ''' <summary>
    ''' The initial grid lists up to 500 requests whose work order is open or in process, newest
    ''' first. The filter handlers use a different query, so the grid's contents depend on which one
    ''' ran last.
    ''' </summary>
    Sub VerDatos()
        ' This local hides the form's cad field, so VerDatos does not overwrite the shared buffer.
        Dim cad As String
        cad = "Select top 500 Taller,Unidad,OT as 'NroOT',EstadoSol,FechaSol,CantSol,Repuesto AS 'Componente/Repuesto',Empleado AS 'Solicitante',EstadoOt,EstadoCompra,sol_id,EstadoSol from v_OTSolRptos Where (EstadoOT='OT Aperturada' Or EstadoOT='OT Proceso') order by FechaSol desc"
        cls.LLenarGridview(DataGridViewTodosPedidos, cad)
    End Sub

    Private Sub CboTipoEstado_DropDown()

    End Sub

    Private Sub FrmComprasPagosPendientes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim i1, i2, i3 As Integer

        VerDatos()

        cad = "select Talleres from (select 'Todos' as 'Talleres', 0 as ord union all select distinct Taller, 1 from V_otsolRptos) t order by ord, Talleres desc"
        cls.LlenarCBO(cboTaller, cad)

        i1 = cboTaller.FindStringExact("Todos")
        If Not i1 < 0 Then
            cboTaller.SelectedIndex = i1
        End If
        ' DropDownList stops typed text, so Text always matches a listed row and index 0 keeps
        ' meaning "no filter".
        cboTaller.DropDownStyle = ComboBoxStyle.DropDownList

        cboUnidad_DropDown()

        i2 = cboUnidad.FindStringExact("Todos")
        If Not i2 < 0 Then
            cboUnidad.SelectedIndex = i2
        End If
        cboUnidad.DropDownStyle = ComboBoxStyle.DropDownList


        cad = "select 'Todos' AS 'ESTADO' UNION ALL SELECT 'RECHAZADO' UNION ALL SELECT 'ANULADO' UNION ALL SELECT 'AUTORIZADO' UNION ALL SELECT 'ENTREGADO' UNION ALL SELECT 'NUEVO'"
        cls.LlenarCBO(cboEstado, cad)

        i3 = cboEstado.FindStringExact("Todos")
        If Not i3 < 0 Then
            cboEstado.SelectedIndex = i3
        End If
        cboEstado.DropDownStyle = ComboBoxStyle.DropDownList


        ' These are the only states an edit can apply. The double-click handler selects index 0,
        ' the first row, as the default.
        cad = "select 'RECHAZADO' AS 'ESTADO' UNION ALL SELECT 'ANULADO' UNION ALL SELECT 'AUTORIZADO'"
        cls.LlenarCBO(CboTipoEstado, cad)
        CboTipoEstado.DropDownStyle = ComboBoxStyle.DropDownList

    End Sub


    ''' <summary>
    ''' Despite its name, this runs on FormClosing. Answering No cancels the close and leaves
    ''' FrmautorizarPedido disabled. Answering Yes re-enables it and calls its VerUnidades before
    ''' the form closes.
    ''' </summary>
    Private Sub FrmActualizacionEstadoPedidos_Disposed(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Dim op As MsgBoxResult
        op = MsgBox("¿Estás seguro que desea cerrar esta ventana?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "CERRAR VENTANA")
        If op = MsgBoxResult.No Then
            FrmautorizarPedido.Enabled = False
            e.Cancel = True
        Else
            grupoActTodos.Visible = False
            FrmautorizarPedido.Enabled = True
            FrmautorizarPedido.VerUnidades()

            e.Cancel = False

        End If


    End Sub

    Private Sub DataGridViewTodosPedidos_DoubleClick(sender As Object, e As EventArgs) Handles DataGridViewTodosPedidos.DoubleClick
        'OBTENER EL ESTADO ACTUAL DEL REGISTRO
        Dim estado1 As String
        Dim estado2 As String
        ' A double-click can land where there is no current cell, such as an empty grid.
        If DataGridViewTodosPedidos.CurrentCell Is Nothing Then Exit Sub
        estado1 = DataGridViewTodosPedidos.Item("EstadoSol", DataGridViewTodosPedidos.CurrentCell.RowIndex).Value
        estado2 = DataGridViewTodosPedidos.Item("EstadoOt", DataGridViewTodosPedidos.CurrentCell.RowIndex).Value

        ' The filtered queries only require EstadoOT to be non-null, so rows with a concluded work
        ' order can be shown and must be rejected here.
        If estado2 = "OT Concluida" Then
            MsgBox("No se puede actualizar porque la OT esta Concluida")
        Else
            grupoActTodos.Visible = True
            LabelEstadoActual.Text = estado1
            CboTipoEstado.SelectedIndex = 0
            ' The grid and filters stay locked so the current row cannot change before btnAceptar
            ' reads it.
            DataGridViewTodosPedidos.Enabled = False
            cboUnidad.Enabled = False
            cboEstado.Enabled = False
            cboTaller.Enabled = False

        End If

    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        grupoActTodos.Visible = False
        DataGridViewTodosPedidos.Enabled = True
        cboUnidad.Enabled = True
        cboEstado.Enabled = True
        cboTaller.Enabled = True

    End Sub

    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        'VER PREPEDIDO EL ABIERTO EN ESA UNIDAD
        Dim op As MsgBoxResult
        Dim Solicitud As String
        Dim Estado As String
        Dim Prepedido As String
        Dim Unidad As String

        op = MsgBox("¿SEGURO QUE DESEA ACTUALIZAR EL REGISTRO SELECCIONADO?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "ACTUALIZACION ESTADO")

        If op = MsgBoxResult.Yes Then
            Solicitud = DataGridViewTodosPedidos.Item("sol_id", DataGridViewTodosPedidos.CurrentCell.RowIndex).Value
            Estado = CboTipoEstado.Text
            Prepedido = DataGridViewTodosPedidos.Item("EstadoCompra", DataGridViewTodosPedidos.CurrentCell.RowIndex).Value
            Unidad = DataGridViewTodosPedidos.Item("Unidad", DataGridViewTodosPedidos.CurrentCell.RowIndex).Value

            ' The state may only change while the purchase status is PREPEDIDO, compared
            ' case-insensitively. Any other value stops the update before anything is written.
            If UCase(Prepedido) <> "PREPEDIDO" Then
                MsgBox("EL PEDIDO YA SE ENCUENTRA EN PROCESO DE COMPRA ", MsgBoxStyle.Critical, "E R R O R")

            Else
                ' For units T001 and T002, an authorisation also marks the purchase as
                ' PEDIDO_EN_COMPRA. This write happens before the stored procedure runs.
                If UCase(Estado) = "AUTORIZADO" And (Unidad = "T001" Or Unidad = "T002") Then
                    cad = "UPDATE OTSOLRPTOS SET sol_estadocompra='PEDIDO_EN_COMPRA' WHERE SOL_ID=" & Solicitud
                    cls.GuardarDatos(cad)
                End If

                ' This builds the procedure's argument list. For example, sol_id 57 with
                ' AUTORIZADO gives "spActualizarEstadoPedidoTodos 57, 'AUTORIZADO'". Any quote in
                ' the state is doubled so it stays inside the literal.
                cad = Solicitud & ", " & "'" & Replace(Estado, "'", "''") & "'"
                cls.actualizaDato("spActualizarEstadoPedidoTodos " & cad)

                MsgBox("EL REGISTRO SELECCIONADO ACTUALIZO SU ESTADO CORRECTAMENTE.", MsgBoxStyle.Information, "ACTUALIZACION CON EXITO")
                grupoActTodos.Visible = False
                DataGridViewTodosPedidos.Enabled = True
                cboUnidad.Enabled = True
                cboEstado.Enabled = True
                cboTaller.Enabled = True
                ' The grid is reloaded before the filters are reset. Each reset can raise
                ' SelectedIndexChanged, which then replaces this grid with the unfiltered top-100
                ' query.
                VerDatos()
                cboEstado.SelectedIndex = 0
                cboUnidad.SelectedIndex = 0
                cboTaller.SelectedIndex = 0
            End If
        Else
            MsgBox("CANCELACION DE LA ACTUALIZACION", MsgBoxStyle.Information, "ACTUALIZACION CANCELADA")
            grupoActTodos.Visible = False
            DataGridViewTodosPedidos.Enabled = True
            cboUnidad.Enabled = True
            cboEstado.Enabled = True
            cboTaller.Enabled = True
        End If
    End Sub

    Private Sub cboTaller_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTaller.SelectedIndexChanged
        Dim tall As String
        Dim unid As String
        Dim Estado As String


        cad = "Select top 100 Taller,Unidad,OT as 'NroOT',EstadoSol,FechaSol,CantSol,Repuesto AS 'Componente/Repuesto',Empleado AS 'Solicitante',EstadoOt,EstadoCompra,sol_id from v_OTSolRptos Where estadoOT is not null "
        If cboTaller.SelectedIndex > 0 Then
            tall = cboTaller.Text
            cad += "and taller like '" & Replace(tall, "'", "''") & "' "
        Else
            cad += "and taller like '%' "
        End If

        If cboEstado.SelectedIndex > 0 Then
            Estado = cboEstado.Text
            ' The combo values are uppercase, so EstadoSol is upper-cased to match them whatever
            ' case is stored.
            cad += "and UPPER(EstadoSol) like '" & Replace(Estado, "'", "''") & "' "
        Else
            cad += "and UPPER(EstadoSol) like '%' "
        End If


        If cboUnidad.SelectedIndex > 0 Then
            unid = cboUnidad.Text
            cad += "and Unidad like '" & Replace(unid, "'", "''") & "' "
        Else
            cad += "and Unidad like '%' "
        End If

        cad += "order by FechaSol desc "

        cls.LLenarGridview(DataGridViewTodosPedidos, cad)
    End Sub

    Private Sub cboEstado_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboEstado.SelectedIndexChanged
        Dim tall As String
        Dim unid As String
        Dim Estado As String

        ' This is the same filter build as in cboTaller's handler, but it also selects EstadoSol a
        ' second time at the end.
        cad = "Select top 100 Taller,Unidad,OT as 'NroOT',EstadoSol,FechaSol,CantSol,Repuesto AS 'Componente/Repuesto',Empleado AS 'Solicitante',EstadoOt,EstadoCompra,sol_id,EstadoSol from v_OTSolRptos Where estadoOT is not null "

        If cboTaller.SelectedIndex > 0 Then
            tall = cboTaller.Text
            cad += "and taller like '" & Replace(tall, "'", "''") & "' "
        Else
            cad += "and taller like '%' "
        End If

        If cboEstado.SelectedIndex > 0 Then
            Estado = cboEstado.Text
            cad += "and UPPER(EstadoSol) like '" & Replace(Estado, "'", "''") & "' "
        Else
            cad += "and UPPER(EstadoSol) like '%' "
        End If


        If cboUnidad.SelectedIndex > 0 Then
            unid = cboUnidad.Text
            cad += "and Unidad like '" & Replace(unid, "'", "''") & "' "
        Else
            cad += "and Unidad like '%' "
        End If

        cad += "order by FechaSol desc "

        cls.LLenarGridview(DataGridViewTodosPedidos, cad)
    End Sub

    Private Sub cboUnidad_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboUnidad.SelectedIndexChanged
        Dim tall As String
        Dim unid As String
        Dim Estado As String

        ' This matches the cboEstado handler's query, so the grid's columns are the same whichever
        ' of these two filters changed last.
        cad = "Select top 100 Taller,Unidad,OT as 'NroOT',EstadoSol,FechaSol,CantSol,Repuesto AS 'Componente/Repuesto',Empleado AS 'Solicitante',EstadoOt,EstadoCompra,sol_id,EstadoSol from v_OTSolRptos Where estadoOT is not null "

        If cboTaller.SelectedIndex > 0 Then
            tall = cboTaller.Text
            cad += "and taller like '" & Replace(tall, "'", "''") & "' "
        Else
            cad += "and taller like '%' "
        End If

        If cboEstado.SelectedIndex > 0 Then
            Estado = cboEstado.Text
            cad += "and UPPER(EstadoSol) like '" & Replace(Estado, "'", "''") & "' "
        Else
            cad += "and UPPER(EstadoSol) like '%' "
        End If


        If cboUnidad.SelectedIndex > 0 Then
            unid = cboUnidad.Text
            cad += "and Unidad like '" & Replace(unid, "'", "''") & "' "
        Else
            cad += "and Unidad like '%' "
        End If

        cad += "order by FechaSol desc "

        cls.LLenarGridview(DataGridViewTodosPedidos, cad)
    End Sub

    Private Sub DataGridViewTodosPedidos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewTodosPedidos.CellContentClick

    End Sub

    Private Sub cboTaller_DropDown(sender As Object, e As EventArgs) Handles cboTaller.DropDown

    End Sub
End Class
