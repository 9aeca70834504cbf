''' <summary>
''' Lets the user pick a maintenance plan for the bus model in `modelo`, list its activities and
''' attach them to work order `otid`. The caller sets `modelo`, `otid`, `area_id` and `form` before
''' the form loads. Load fills the plan list. The fill button builds the activity query into the
''' shared `cad` field. The add button inserts each chosen activity and an alert detail, refreshes
''' the activity grid on `FrmOTActividad`, and, when `form` is "SOLICITUD_PEDIDOS", also refreshes
''' `FrmSolPedidos`.
''' </summary>
Public Class FrmBuscarActividad
    Dim cls As New clsBd, cad As String, xnew As Boolean
    Public modelo As String, otid As Long, area_id As Integer, form As String
    Private Sub FrmBuscarActividad_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TxtBusca.Visible = False
        ' The plan list combines the model's plans with every plan whose name starts with "MC".
        ' UNION also removes duplicate names.
        cad = "Select Distinct PlanM From V_PlanManteModelo where Modelo='" & Replace(modelo, "'", "''") & "' UNION select pm_nombre from PlanMantenimiento where pm_nombre like 'MC%'"
        cls.LlenarCBO(CboPlan, cad)
        DgvActividades.MultiSelect = True
        DgvActividades.SelectionMode = DataGridViewSelectionMode.FullRowSelect
    End Sub

    Private Sub BtnLlenarActividad_Click(sender As Object, e As EventArgs) Handles BtnLlenarActividad.Click
        'Llena el Grid de Actividades
        Dim plan As String = CboPlan.Text
        ' This priority is used only by the preventive branch as an upper bound. For example, a
        ' plan with priority 3 lists every activity of the model with priority 1 to 3.
        Dim prioridad As Byte = cls.buscarDato("Select prioridad from V_PlanManteModelo where PlanM='" & Replace(plan, "'", "''") & "'")
        ' "MC" is tested before "INS", so a name containing both is treated as corrective.
        ' Contains is case-sensitive.
        If plan.Contains("MC") Then
            TxtBusca.Visible = True
            If area_id = 0 Then
                cad = "Select concepto_id,Nombre as Actividad,AreaTaller as Area ,Sistema from V_Conceptos Where Mantenimiento like 'Correctivo%' "
            Else
                cad = "Select concepto_id,Nombre as Actividad,AreaTaller as Area ,Sistema from V_Conceptos Where Mantenimiento like 'Correctivo%' and area_id=" & area_id
            End If
        ElseIf plan.Contains("INS") Then
            cad = "Select concepto_id, Actividad, Area, Sistema,PlanM,pm_id From V_PlanManteModelo where Modelo='" & Replace(modelo, "'", "''") & "'  and pm_id=10 order by prioridad"
        Else  'PREVENTIVO
            TxtBusca.Visible = False
            cad = "Select concepto_id, Actividad, Area, Sistema,PlanM,pm_id From V_PlanManteModelo where Modelo='" & Replace(modelo, "'", "''") & "'  and prioridad <=" & prioridad & " order by prioridad"
        End If
        cls.LLenarGridview(DgvActividades, cad)
    End Sub
    Private Sub BtnAgregar_Click(sender As Object, e As EventArgs) Handles BtnAgregar.Click

        Dim plan As String = CboPlan.Text
        Dim bus_id As Integer = Val(lblbusid.Text)
        ' In the preventive or inspection loop this value is overwritten by each row's pm_id. The
        ' later MonitorMante update and alert insert therefore use the last row's pm_id.
        Dim pm_id As Integer = cls.buscarCodigo("Select pm_id from PlanMantenimiento where pm_nombre='" & Replace(CboPlan.Text, "'", "''") & "'")

        Dim Alert_id As Integer = cls.buscarCodigo("Select alert_id from Alertas where alert_otid=" & otid)
        Dim concepto_id As Integer
        Dim Sem_id As Byte = 1
        ' The picker's value is read even when ChkFecha has left it disabled. The end date is
        ' always 19000101, and the state is always PROGRAMADO.
        Dim FechaInicio As String = Format(DtpFecActividad.Value.Date, "yyyyMMdd")
        Dim FechaTermino As String = "19000101"
        Dim Observacion As String = "", estado As String = "PROGRAMADO"
        ' The work order's km is written both to MonitorMante and to the alert detail.
        Dim km As Long = cls.buscarDato("Select ot_km from OrdenTrabajo where ot_id=" & otid)

        If plan.Contains("MC") Then
            'Actividad
            If DgvActividades.CurrentRow Is Nothing Then Exit Sub
            concepto_id = DgvActividades.Item("concepto_id", DgvActividades.CurrentRow.Index).Value
            ' The stored procedure gets: order, plan, concept, sem id, start, end, observation,
            ' state and an empty last text value.
            cad = otid & "," & pm_id & "," & concepto_id & "," & Sem_id & ",'" & FechaInicio & "','" & FechaTermino & "','" & Observacion & "','" & estado & "',''"
            cls.actualizaDato("spOTActividad_insert " & cad)
        Else
            'Varios  -- PREVENTIVO o INSPECCION
            For k = 0 To DgvActividades.RowCount - 1
                concepto_id = DgvActividades.Rows(k).Cells("concepto_id").Value
                pm_id = DgvActividades.Rows(k).Cells("pm_id").Value
                cad = otid & "," & pm_id & "," & concepto_id & "," & Sem_id & ",'" & FechaInicio & "','" & FechaTermino & "','" & Observacion & "','" & estado & "',''"
                cls.actualizaDato("spOTActividad_insert " & cad)
            Next
            ' The bus id comes from `lblbusid`. Val turns non-numeric text into 0.
            cad = "UPDATE MonitorMante SET mmant_sem_id=4, mmant_km=" & km & " where mmant_bus_id=" & bus_id & " and mmant_pm_id=" & pm_id
            cls.actualizaDato(cad)
        End If
        cad = Alert_id & "," & pm_id & ",'" & FechaInicio & "'," & km
        cls.actualizaDato("spDetAlerta_Insert " & cad)

        cad = "Select Act_id,Actividad,Tiempo_Ejec,NroDias,FechaInicio,FechaTermino,Observacion,Estado,TipoPlan,Km_Rev,Fec_Rev,EstadoTiempo,TiempoEstimado from V_OTActividades where OT=" & otid
        cls.LLenarGridview(FrmOTActividad.DgvDatos, cad)
        If form = "SOLICITUD_PEDIDOS" Then FrmSolPedidos.ListarActividadesOT(otid)
        Me.Close()
    End Sub
    Private Sub ChkTodos_CheckedChanged(sender As Object, e As EventArgs) Handles ChkTodos.CheckedChanged

    End Sub

    Private Sub DgvActividades_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvActividades.CellContentClick

    End Sub

    Private Sub TxtBusca_TextChanged(sender As Object, e As EventArgs) Handles TxtBusca.TextChanged
        ' With three or more characters, the search filters concept names by substring. With
        ' fewer, it shows the first 100 corrective concepts and ignores area_id.
        If Not Len(TxtBusca.Text) < 3 Then
            If area_id = 0 Then

                cad = "Select concepto_id,Nombre as Actividad,AreaTaller as Area ,Sistema from V_Conceptos Where Mantenimiento like 'Correctivo%' and Nombre like '%" & Replace(TxtBusca.Text, "'", "''") & "%' "
            Else
                cad = "Select concepto_id,Nombre as Actividad,AreaTaller as Area ,Sistema from V_Conceptos Where Mantenimiento like 'Correctivo%' and Nombre like '%" & Replace(TxtBusca.Text, "'", "''") & "%' And area_id=" & area_id
            End If
        Else
            cad = "Select top 100 concepto_id,Nombre as Actividad,AreaTaller as Area ,Sistema from V_Conceptos Where Mantenimiento like 'Correctivo%' "
        End If
        cls.LLenarGridview(DgvActividades, cad)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        frmConceptos.Show()
    End Sub

    ''' <summary>
    ''' The checkbox only enables or disables the date picker. The picker's date is used either way.
    ''' </summary>
    Private Sub ChkFecha_CheckedChanged(sender As Object, e As EventArgs) Handles ChkFecha.CheckedChanged
        If ChkFecha.Checked Then
            DtpFecActividad.Enabled = True
        Else
            DtpFecActividad.Enabled = False
        End If
    End Sub
End Class
