Imports System.Data.SqlClient

Public Class FrmControlMante
    Dim cls As New clsBd
    Dim cad As String

    Private Sub FrmControlMante_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cls.LlenarCBO(CboUnidad, "Select Unidad From v_buses Where Estado='OPERATIVO' Order by Unidad")
        vermonitor()
    End Sub

    Private Sub BtnVer_Click(sender As Object, e As EventArgs) Handles BtnVer.Click
        vermonitor()
    End Sub

    ' One row per bus and plan of MonitorMante: its semaphore state and the km of the last
    ' service (reset by spMMante_insert when an OT is opened, set to 4 when a plan is scheduled).
    Private Sub vermonitor()
        cad = "Select b.bus_nro as Unidad,b.bus_placa as Placa,p.pm_nombre as PlanM,m.mmant_sem_id as Semaforo,m.mmant_km as Km " &
              "from MonitorMante m inner join T_BUSES b on b.bus_id=m.mmant_bus_id " &
              "inner join PlanMantenimiento p on p.pm_id=m.mmant_pm_id " &
              "where b.bus_nro like @unidad order by b.bus_nro,p.pm_id"
        Dim da As New SqlDataAdapter(cad, cadenasql)
        da.SelectCommand.Parameters.AddWithValue("@unidad", CboUnidad.Text.Trim & "%")
        Dim dt As New DataTable
        da.Fill(dt)
        DgvMonitor.DataSource = dt
        LblTotal.Text = "Cantidad de Registros: " & dt.Rows.Count
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Me.Close()
    End Sub
End Class
