Imports System.Data.SqlClient

Public Class FrmHistorico

    Private Sub FrmHistorico_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DtInicio.Value = DateSerial(Now.Year, 1, 1)
        DtFin.Value = Now.Date
        verhistorico()
    End Sub

    Private Sub BtnVer_Click(sender As Object, e As EventArgs) Handles BtnVer.Click
        verhistorico()
    End Sub

    ' Concluded work orders of every unit in the date range (the unit box filters by prefix).
    Private Sub verhistorico()
        Dim cad As String = "Select NroOt,FechaIng,TipoMan,Bus,Placa,Modelo,Km,taller,Comentario,Diagnostico from V_OT " &
              "where estado='OT Concluida' and FechaIng>=@ini and FechaIng<@fin and Bus like @unidad order by FechaIng desc"
        Dim da As New SqlDataAdapter(cad, cadenasql)
        da.SelectCommand.Parameters.AddWithValue("@ini", DtInicio.Value.Date)
        da.SelectCommand.Parameters.AddWithValue("@fin", DtFin.Value.Date.AddDays(1))
        da.SelectCommand.Parameters.AddWithValue("@unidad", TxtUnidad.Text.Trim & "%")
        Dim dt As New DataTable
        da.Fill(dt)
        DgvHistorico.DataSource = dt
        LblTotal.Text = "Cantidad de Registros: " & dt.Rows.Count
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Me.Close()
    End Sub
End Class
