''' <summary>
''' Lists the activities of one work order in DgvDatos and lets the user filter them by status,
''' delete them, or open other forms to add, edit or time them. Every status radio button calls
''' veractividades with its status, and veractividades builds a query on V_OTActividades and hands
''' it to cls.LLenarGridview with the grid. The field cad holds whatever SQL text was built last,
''' and the listing and delete paths both reuse it. The other forms are reached through their
''' default instances. This form writes values into their controls before showing them. Each query
''' reads the order number from lblot.Text through Val, so a label without a number queries order 0.
''' </summary>
Public Class FrmOTActividad
    Dim cls As New clsBd
    Dim cad As String
    Dim xnew As Boolean


    Private Sub btnagregar_Click(sender As Object, e As EventArgs) Handles btnagregar.Click
        ' The search form's default instance receives the model, order number and bus id before it
        ' is shown non-modally, so this handler returns at once.
        FrmBuscarActividad.modelo = lblmodelo.Text
        FrmBuscarActividad.otid = lblot.Text
        FrmBuscarActividad.lblbusid.Text = lblbusid.Text
        FrmBuscarActividad.Show()
    End Sub

    Private Sub FrmOTActividad_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        veractividades(Val(lblot.Text), "")
        ' Full-row multi-selection lets BtnEliminar delete several activities in one pass over
        ' SelectedRows.
        DgvDatos.MultiSelect = True
        DgvDatos.SelectionMode = DataGridViewSelectionMode.FullRowSelect
    End Sub


    Private Sub DgvDatos_DoubleClick(sender As Object, e As EventArgs) Handles DgvDatos.DoubleClick
        ' An empty grid has no current cell, so there is no row to copy into the detail form.
        If DgvDatos.CurrentCell Is Nothing Then Exit Sub
        FrmOTdetalleAct.lblot.Text = lblot.Text
        FrmOTdetalleAct.Lblunidad.Text = lblunidad.Text
        FrmOTdetalleAct.Lblplaca.Text = Lblplaca.Text
        FrmOTdetalleAct.lblactividad.Text = DgvDatos.Item("Act_id", DgvDatos.CurrentCell.RowIndex).Value
        FrmOTdetalleAct.LblPlan.Text = DgvDatos.Item("TipoPlan", DgvDatos.CurrentCell.RowIndex).Value
        FrmOTdetalleAct.txtactividad.Text = DgvDatos.Item("Actividad", DgvDatos.CurrentCell.RowIndex).Value
        FrmOTdetalleAct.txtdias.Text = DgvDatos.Item("NroDias", DgvDatos.CurrentCell.RowIndex).Value
        FrmOTdetalleAct.DtFechaini.Value = DgvDatos.Item("FechaInicio", DgvDatos.CurrentCell.RowIndex).Value
        FrmOTdetalleAct.dtfechafin.Value = DgvDatos.Item("FechaTermino", DgvDatos.CurrentCell.RowIndex).Value
        FrmOTdetalleAct.TxtObserva.Text = DgvDatos.Item("Observacion", DgvDatos.CurrentCell.RowIndex).Value
        ' Concatenating with "" turns a DBNull time into an empty string, which can then be
        ' assigned to Text.
        FrmOTdetalleAct.TxtProg.Text = "" & DgvDatos.Item("Tiempo_Prog", DgvDatos.CurrentCell.RowIndex).Value
        FrmOTdetalleAct.TxtHoras.Text = "" & DgvDatos.Item("Tiempo_Ejec", DgvDatos.CurrentCell.RowIndex).Value
        FrmOTdetalleAct.txtkmprog.Text = "" & DgvDatos.Item("Km_Rev", DgvDatos.CurrentCell.RowIndex).Value
        FrmOTdetalleAct.DTpFecProg.Value = DgvDatos.Item("Fec_Rev", DgvDatos.CurrentCell.RowIndex).Value
        FrmOTdetalleAct.Show()
    End Sub

    Private Sub RdbFinalizado_CheckedChanged(sender As Object, e As EventArgs) Handles RdbFinalizado.CheckedChanged
        If RdbFinalizado.Checked = True Then
            veractividades(Val(lblot.Text), "FINALIZADO")
        End If
    End Sub

    Private Sub RdbProceso_CheckedChanged(sender As Object, e As EventArgs) Handles RdbProceso.CheckedChanged
        If RdbProceso.Checked = True Then
            veractividades(Val(lblot.Text), "PROCESO")
        End If
    End Sub

    Private Sub RdbPendiente_CheckedChanged(sender As Object, e As EventArgs) Handles RdbPendiente.CheckedChanged
        If RdbPendiente.Checked = True Then
            ' The Pendiente button filters on the status text PROGRAMADO.
            veractividades(Val(lblot.Text), "PROGRAMADO")
        End If
    End Sub
    Private Sub RdbTodos_CheckedChanged(sender As Object, e As EventArgs) Handles RdbTodos.CheckedChanged
        If RdbTodos.Checked = True Then
            veractividades(Val(lblot.Text), "")
        End If
    End Sub
    ''' <summary>
    ''' An empty estado lists every activity of order ot. Otherwise only rows whose Estado matches
    ''' are listed: ot 15 with "PROCESO" gives "where OT=15 AND Estado='PROCESO' Order by Act_id".
    ''' </summary>
    Private Sub veractividades(ByVal ot As Integer, ByVal estado As String)
        If estado = "" Then
            cad = "Select Act_id,Actividad,Tiempo_Ejec,NroDias,FechaInicio,FechaTermino,Observacion,Estado,TipoPlan,Km_Rev,Fec_Rev,Estadotiempo,TiempoEstimado from V_OTActividades where OT=" & ot & "  Order by Act_id"
        Else
            cad = "Select Act_id,Actividad,Tiempo_Ejec,NroDias,FechaInicio,FechaTermino,Observacion,Estado,TipoPlan,Km_Rev,Fec_Rev,EstadoTiempo,TiempoEstimado from V_OTActividades where OT=" & ot & " AND Estado='" & estado & "' Order by Act_id"
        End If
        cls.LLenarGridview(DgvDatos, cad)
    End Sub

    Private Sub BtnEliminar_Click(sender As Object, e As EventArgs) Handles BtnEliminar.Click
        Dim resp As Integer = MsgBox("Desea Elminar Actividad Seleccionada?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Eliminar Actividad")
        ' MsgBox returns 6 (MsgBoxResult.Yes) only when the user confirms.
        If resp = 6 Then
            Dim idp As Integer
            ' Each selected row is deleted by its own statement keyed on Act_id. The grid is
            ' reloaded once after the loop, with all statuses.
            For Each Row As DataGridViewRow In DgvDatos.SelectedRows
                idp = Convert.ToInt32(Row.Cells("Act_id").Value)
                cad = "DELETE OTActividades WHERE Act_id=" & idp
                cls.actualizaDato(cad)
            Next
            MsgBox("Actividades eliminadas", vbInformation, "")
            veractividades(Val(lblot.Text), "")
        End If
    End Sub
    Private Sub DgvDatos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvDatos.CellContentClick

        ' Only a click on the content of the column named EstadoT opens the timer form; clicks in
        ' other columns do nothing.
        Dim coltit = DgvDatos.Columns(e.ColumnIndex).Name

        If coltit = "EstadoT" Then
            FrmCronometroActividad.LblID.Text = DgvDatos.Item("Act_id", DgvDatos.CurrentCell.RowIndex).Value
            Dim estado As String = DgvDatos.Item("EstadoT", DgvDatos.CurrentCell.RowIndex).Value
            ' Val treats an empty or non-numeric elapsed time as 0.
            Dim tiempo As Integer = 0 + Val(DgvDatos.Item("Tiempo_Ejec", DgvDatos.CurrentCell.RowIndex).Value)

            FrmCronometroActividad.LblTiempo.Text = tiempo

            ' SinInicio enables only start, En Proceso enables pause and stop, Pausado enables
            ' start and stop, and Terminado enables none. Any other text leaves the buttons as
            ' they were.
            If estado = "SinInicio" Then
                FrmCronometroActividad.btnIniciar.Enabled = True
                FrmCronometroActividad.BtnPause.Enabled = False
                FrmCronometroActividad.BtnStop.Enabled = False
            ElseIf estado = "En Proceso" Then
                FrmCronometroActividad.btnIniciar.Enabled = False
                FrmCronometroActividad.BtnPause.Enabled = True
                FrmCronometroActividad.BtnStop.Enabled = True
            ElseIf estado = "Pausado" Then
                FrmCronometroActividad.btnIniciar.Enabled = True
                FrmCronometroActividad.BtnPause.Enabled = False
                FrmCronometroActividad.BtnStop.Enabled = True
            ElseIf estado = "Terminado" Then
                FrmCronometroActividad.btnIniciar.Enabled = False
                FrmCronometroActividad.BtnPause.Enabled = False
                FrmCronometroActividad.BtnStop.Enabled = False
            End If

            ' ShowDialog blocks until the timer form closes. Disposing the default instance makes
            ' the next access create a fresh form.
            FrmCronometroActividad.ShowDialog()
            FrmCronometroActividad.Dispose()
        End If

    End Sub

    Private Sub DgvDatos_SelectionChanged(sender As Object, e As EventArgs) Handles DgvDatos.SelectionChanged
        If DgvDatos.CurrentCell Is Nothing Then Exit Sub
        ' LblActId follows the Act_id of the current row each time the selection moves.
        LblActId.Text = DgvDatos.Item("Act_id", DgvDatos.CurrentCell.RowIndex).Value
    End Sub

    Private Sub btncerrar_Click(sender As Object, e As EventArgs) Handles btncerrar.Click
        Me.Close()
    End Sub
End Class
