Imports System.Data.SqlClient

Public Class Frmtoleranciacero

    Private Sub Frmtoleranciacero_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The unit is the one shown in FrmRegUnidades.
        TxtUnidad.Text = FrmRegUnidades.TxtCodigo.Text
        verunidad()
    End Sub

    Private Sub BtnVer_Click(sender As Object, e As EventArgs) Handles BtnVer.Click
        verunidad()
    End Sub

    Private Sub verunidad()
        ' Matches the exact trimmed code in TxtUnidad against V_buses. An unknown or empty code
        ' still binds a table with the columns, but with no rows.
        Dim cad As String = "Select Unidad,Placa,Marca,Modelo,Estado,bus_tuc,ReceptorGps,bus_propietario from V_buses where Unidad=@unidad"
        Dim da As New SqlDataAdapter(cad, cadenasql)
        da.SelectCommand.Parameters.AddWithValue("@unidad", TxtUnidad.Text.Trim)
        Dim dt As New DataTable
        da.Fill(dt)
        DgvUnidad.DataSource = dt
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Me.Close()
    End Sub
End Class
