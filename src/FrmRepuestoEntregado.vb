Public Class FrmRepuestoEntregado
    Dim cls As New clsBd
    Dim cad As String
    ''' <summary>
    ''' Runs when the form loads because of its Handles MyBase.Load clause, not because of the
    ''' method's name.
    ''' </summary>
    Private Sub FrmReporteOcEntregado_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The query has no WHERE clause, so every row of the view is requested.
        cad = "select otart_id,Fecha,placa,Bus,Numdoc,Estado,NroOt,despachador,Repuestos,Cant,TipoInventario,Almacen,Solicita from V_OTBusArticulos"
        cls.LLenarGridview(DataGridView1, cad)


    End Sub
End Class
