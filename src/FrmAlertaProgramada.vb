Imports System.Data.SqlClient

Public Class FrmAlertaProgramada
    Dim cad As String

    Private Sub FrmAlertaProgramada_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        veralertas()
    End Sub

    Private Sub BtnVer_Click(sender As Object, e As EventArgs) Handles BtnVer.Click
        veralertas()
    End Sub

    ' For each bus and plan in MonitorMante: km run since the km recorded for that plan (the OT
    ' that raised it) up to the highest odometer reading, against the plan limits of the bus model.
    ' Only plans that reached their alarm km are listed.
    Private Sub veralertas()
        cad = "Select b.Unidad,b.Placa,b.Modelo,p.PlanM,m.mmant_km as KmServicio,k.KmActual," &
              "k.KmActual-m.mmant_km as Recorrido,p.Km_Alarma,p.Km_Maximo," &
              "CASE WHEN k.KmActual-m.mmant_km>=p.Km_Maximo THEN 'Vencido' ELSE 'Por Vencer' END as Semaforo " &
              "from MonitorMante m inner join V_Buses b on b.bus_id=m.mmant_bus_id " &
              "inner join (Select Modelo,pm_id,PlanM,min(Km_Maximo) as Km_Maximo,min(Km_Alarma) as Km_Alarma " &
              "from V_PlanManteModelo group by Modelo,pm_id,PlanM) p on p.Modelo=b.Modelo and p.pm_id=m.mmant_pm_id " &
              "inner join (Select ckm_bus_id,max(ckm_km) as KmActual from CONTROLKM group by ckm_bus_id) k on k.ckm_bus_id=m.mmant_bus_id " &
              "where k.KmActual-m.mmant_km>=p.Km_Alarma and b.Unidad like @unidad " &
              "order by k.KmActual-m.mmant_km-p.Km_Maximo desc"
        Dim da As New SqlDataAdapter(cad, cadenasql)
        da.SelectCommand.Parameters.AddWithValue("@unidad", TxtUnidad.Text.Trim & "%")
        Dim dt As New DataTable
        da.Fill(dt)
        DgvAlertas.DataSource = dt
        For Each fila As DataGridViewRow In DgvAlertas.Rows
            If "" & fila.Cells("Semaforo").Value = "Vencido" Then
                fila.Cells("Semaforo").Style.BackColor = Color.Red
            Else
                fila.Cells("Semaforo").Style.BackColor = Color.Yellow
            End If
        Next
        LblTotal.Text = "Cantidad de Registros: " & dt.Rows.Count
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Me.Close()
    End Sub
End Class
