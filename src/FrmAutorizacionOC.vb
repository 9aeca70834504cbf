''' <summary>
''' Lists purchase orders from the V_Compras view, filtered by state, in DataGridView1, and lets the
''' user authorize or reject the selected one. Clicking column 8 of a row fills GroupBox1 with that
''' order's data and loads its items into DataGridView2. The authorize and reject buttons act on the
''' row under DataGridView1's current cell, not on the row shown in the panel. They change Oc_estado
''' in the Compras table. Every handler builds its SQL in the shared cad field and passes it to the
''' single clsBd instance.
''' </summary>
Public Class FrmAutorizacionOC
    Dim cls As New clsBd
    ''' <summary>
    ''' Each handler overwrites this before using it, so no handler depends on an earlier value.
    ''' </summary>
    Dim cad As String
    Private Sub FrmAutorizacion_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cad = "select oc_id,locAlmacen,Fechasol,Unidad,Monto,FormaPago,Proveedor,Observacion,Estado from V_Compras where Estado = 'OC-NUEVA'"
        cls.LLenarGridview(DataGridView1, cad)
        ' The detail panel stays hidden until a row's column 8 is clicked.
        GroupBox1.Visible = False
    End Sub

    Private Sub btnNuevaOC_Click(sender As Object, e As EventArgs) Handles btnNuevaOC.Click
        cad = "select oc_id,locAlmacen,Fechasol,Unidad,Monto,FormaPago,Proveedor,Observacion,Estado from V_Compras where Estado = 'OC-NUEVA'"
        cls.LLenarGridview(DataGridView1, cad)
    End Sub

    Private Sub btnAutorizado_Click(sender As Object, e As EventArgs) Handles btnAutorizado.Click
        cad = "select oc_id,locAlmacen,Fechasol,Unidad,Monto,FormaPago,Proveedor,Observacion,Estado from V_Compras where Estado = 'OC-AUTORIZADO'"
        cls.LLenarGridview(DataGridView1, cad)
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        ' Prefixing an empty string turns the cell value into a string, so Nothing becomes an
        ' empty string before TryParse sees it.
        Dim idOC As String = "" & DataGridView1.Item("oc_id", DataGridView1.CurrentCell.RowIndex).Value
        'Verificará si es la columna indicada
        If (e.ColumnIndex = 8) Then
            GroupBox1.Show()
            lblFechaSol.Text = "" & DataGridView1.Item("Fechasol", DataGridView1.CurrentCell.RowIndex).Value
            lblUnidad.Text = "" & DataGridView1.Item("Unidad", DataGridView1.CurrentCell.RowIndex).Value
            lblMonto.Text = "" & DataGridView1.Item("Monto", DataGridView1.CurrentCell.RowIndex).Value
            lblFormaPago.Text = "" & DataGridView1.Item("FormaPago", DataGridView1.CurrentCell.RowIndex).Value
            lblProveedor.Text = "" & DataGridView1.Item("Proveedor", DataGridView1.CurrentCell.RowIndex).Value
            txtObservacion.Text = "" & DataGridView1.Item("Observacion", DataGridView1.CurrentCell.RowIndex).Value
            'llenando grid de articulos
            Dim numOC As Long
            ' Only an integer id reaches the concatenated query. For example, "105" passes, while
            ' an empty id skips the reload, so DataGridView2 keeps the previous order's items.
            If Long.TryParse(idOC, numOC) Then
                cad = "select Articulo,cantsol,CAST(Precio AS DECIMAL(16,2)) as Precio, CONVERT(DECIMAL(10,2),ImporteSol) as importeSol  from V_DTPEdidos where NroOC = " & idOC & ""
                cls.LLenarGridview(DataGridView2, cad)
            End If

        End If
    End Sub

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        GroupBox1.Visible = False
    End Sub

    Private Sub btnAutorizar_Click(sender As Object, e As EventArgs) Handles btnAutorizar.Click
        Dim idOC As String = "" & DataGridView1.Item("oc_id", DataGridView1.CurrentCell.RowIndex).Value
        Dim numOC As Long
        If Not Long.TryParse(idOC, numOC) Then Exit Sub
        ' The authorization time comes from the database server's clock through getdate(), not
        ' from the client machine.
        cad = "update Compras set Oc_estado = 'OC-AUTORIZADO', Oc_fechaautoriza = getdate() where Oc_id = " & idOC & ""
        cls.actualizaDato(cad)
    End Sub

    Private Sub btnRechazar_Click(sender As Object, e As EventArgs) Handles btnRechazar.Click
        Dim idOC As String = "" & DataGridView1.Item("oc_id", DataGridView1.CurrentCell.RowIndex).Value
        Dim numOC As Long
        If Not Long.TryParse(idOC, numOC) Then Exit Sub
        ' Rejecting sends the order back to OC-NUEVA and leaves Oc_fechaautoriza as it was.
        cad = "update Compras set Oc_estado = 'OC-NUEVA' where Oc_id = " & idOC & ""
        cls.actualizaDato(cad)
    End Sub

    Private Sub Guna2ControlBox1_Click(sender As Object, e As EventArgs)

    End Sub
End Class
