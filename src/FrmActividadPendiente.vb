Imports System.Data.SqlClient

Public Class FrmActividadPendiente
    ''' <summary>
    ''' Holds the query text last built by veractividades; no other member reads it.
    ''' </summary>
    Dim cad As String

    Private Sub FrmActividadPendiente_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The default range runs from the first day of the current month to today, so opening the
        ' form lists this month's pending activities.
        DtInicio.Value = DateSerial(Now.Year, Now.Month, 1)
        DtFin.Value = Now.Date
        veractividades()
    End Sub

    Private Sub BtnVer_Click(sender As Object, e As EventArgs) Handles BtnVer.Click
        veractividades()
    End Sub

    Private Sub TxtUnidad_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtUnidad.KeyDown
        If e.KeyCode = Keys.Enter Then veractividades()
    End Sub

    ' Pendientes are the activities still 'PROGRAMADO' (the same meaning as the "Pendientes"
    ' radio of FrmOTActividad) of OTs that are not cancelled.
    Private Sub veractividades()
        cad = "Select OT,FechaOT,Unidad,Placa,Actividad,TipoPlan,Estado,EstadoTiempo from V_OTActividades " &
              "where Estado='PROGRAMADO' and FechaOT>=@ini and FechaOT<@fin and Unidad like @unidad " &
              "and OT in (Select NroOt from V_OT where estado<>'OT Anulada') order by FechaOT,OT"
        Dim da As New SqlDataAdapter(cad, cadenasql)
        da.SelectCommand.Parameters.AddWithValue("@ini", DtInicio.Value.Date)
        ' The end date is made exclusive by adding one day, so activities stamped at any time on
        ' the last chosen day still match FechaOT<@fin; e.g. a range ending on the 10th queries up
        ' to just before the 11th.
        da.SelectCommand.Parameters.AddWithValue("@fin", DtFin.Value.Date.AddDays(1))
        ' The unit is a prefix match: an empty box gives '%', which lists every unit.
        da.SelectCommand.Parameters.AddWithValue("@unidad", TxtUnidad.Text.Trim & "%")
        Dim dt As New DataTable
        da.Fill(dt)
        DgvActividades.DataSource = dt
        LblTotal.Text = "Cantidad de Registros: " & dt.Rows.Count
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Me.Close()
    End Sub
End Class
