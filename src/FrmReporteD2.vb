Imports System.Data.SqlClient

Public Class FrmReporteD2

    Private Sub FrmReporteD2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Defaults the range to the current month so far, from day 1 to today.
        DtInicio.Value = DateSerial(Now.Year, Now.Month, 1)
        DtFin.Value = Now.Date
    End Sub

    ' The D2 allotment of each bus (gallons a day, summed over its active routes) times the days
    ' of the range, against the fuel actually loaded in that range.
    Private Sub BtnConsultar_Click(sender As Object, e As EventArgs) Handles BtnConsultar.Click
        If DtFin.Value.Date < DtInicio.Value.Date Then
            MsgBox("La fecha Hasta no puede ser menor a Desde", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Both ends count: days 1 to 10 of a month give a DateDiff of 9, plus 1, so 10 days.
        Dim dias As Integer = DateDiff(DateInterval.Day, DtInicio.Value.Date, DtFin.Value.Date) + 1
        ' Every bus with an active allotment is listed. The left join and isnull give 0 consumed
        ' to buses with no load in the range, while loads of buses without an active allotment are
        ' left out.
        Dim cad As String = "Select a.Bus,a.Asignado as [D2 x Dia],a.Asignado*@dias as Proyectado," &
              "isnull(p.Consumido,0) as Consumido,a.Asignado*@dias-isnull(p.Consumido,0) as Diferencia " &
              "from (Select Bus,sum(Cantidad) as Asignado from v_d2tramobus where Estado='Activo' group by Bus) a " &
              "left join (Select Bus,sum(Cantidad) as Consumido from V_Petroleo where Fecha>=@ini and Fecha<@fin group by Bus) p on p.Bus=a.Bus " &
              "where a.Bus like @unidad order by a.Bus"
        Dim da As New SqlDataAdapter(cad, cadenasql)
        da.SelectCommand.Parameters.AddWithValue("@dias", dias)
        da.SelectCommand.Parameters.AddWithValue("@ini", DtInicio.Value.Date)
        ' The upper bound is the day after DtFin, used with <, so loads at any time on the last
        ' day count.
        da.SelectCommand.Parameters.AddWithValue("@fin", DtFin.Value.Date.AddDays(1))
        ' This is a prefix match: empty text lists all buses, and '12' lists 12, 120 and so on.
        da.SelectCommand.Parameters.AddWithValue("@unidad", TxtUnidad.Text.Trim & "%")
        Dim dt As New DataTable
        da.Fill(dt)
        DgvProyeccion.DataSource = dt

        Dim proyectado, consumido As Double
        ' Sums the Proyectado and Consumido columns of all listed rows for the totals label. A bus
        ' with 20 gl a day over 10 days adds 200 projected; with 185 consumed its difference is
        ' 15.
        For Each fila As DataRow In dt.Rows
            proyectado += CDbl(fila("Proyectado"))
            consumido += CDbl(fila("Consumido"))
        Next
        LblTotal.Text = "Total Proyectado: " & Format(proyectado, "#,##0.00") & " gl    Total Consumido: " & Format(consumido, "#,##0.00") & " gl"
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Me.Close()
    End Sub
End Class
