''' <summary>
''' On load, fills a grid with every row of VpAlmacenes through ConexionGeneral, then makes the grid
''' read-only with no blank row for additions.
''' </summary>
Public Class PARAMETROS_IC

    Private Sub PARAMETROS_IC_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim adaptador As SqlClient.SqlDataAdapter
        adaptador = New SqlClient.SqlDataAdapter("SELECT * FROM VpAlmacenes", ConexionGeneral)
        ' Clearing first stops rows from an earlier fill from staying in the dataset alongside the
        ' new ones.
        VpAlmacenesDataSet.clear()
        adaptador.Fill(VpAlmacenesDataSet)
        DgwAlmacenes.DataSource = VpAlmacenesDataSet.Tables(0)
        DgwAlmacenes.ReadOnly = True
        DgwAlmacenes.AllowUserToAddRows = False

    End Sub
End Class
