''' <summary>
''' Lists rows of the v_d2tramobus view in DataGridView1 through clsBd and narrows them by the route
''' typed or chosen in cboDatos. The cad field is shared by the handlers and holds the last query
''' sent to clsBd. Each grid selection change copies the current row's Tramo, Bus, Cantidad, Estado
''' and d2_id into FrmNuevocontrold2unidad, so Editar just shows that form already filled, while
''' Agregar blanks it first.
''' </summary>
Public Class frmControlD2xUnidad
    Dim cls As New clsBd
    Dim cad As String
    Private Sub cboDatos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboDatos.SelectedIndexChanged
        Dim cadtramo As String
        cadtramo = cboDatos.Text
        If cboDatos.Text <> "" Then
            ' Quotes are doubled so a route name with an apostrophe stays inside the literal. With
            ' no % or _ in the text, LIKE matches the name exactly. Only Activo rows are
            ' listed.
            cad = "select * from v_d2tramobus where Tramo like  '" & cadtramo.Replace("'", "''") & "'and estado = 'Activo'"
            cls.LLenarGridview(DataGridView1, cad)
        End If

    End Sub

    ''' <summary>
    ''' Each time the list opens, it is reloaded with every distinct route name, inactive ones
    ''' included, replacing what Load put there.
    ''' </summary>
    Private Sub cboDatos_DropDown(sender As Object, e As EventArgs) Handles cboDatos.DropDown
        Dim cadtramo As String
        cadtramo = cboDatos.Text
        cad = "select distinct Tramo from v_d2tramobus"
        cls.LlenarCBO(cboDatos, cad)
    End Sub

    Private Sub FrmTramos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The grid starts unfiltered, with rows of every state, before the combo is filled with
        ' Activo rows.
        VerDatos()
        cad = "select * from v_d2tramobus where estado = 'Activo'"
        cls.LlenarCBO(cboDatos, cad)
    End Sub

    Private Sub btnConsultar_Click(sender As Object, e As EventArgs) Handles btnConsultar.Click
        Dim cadtramo As String
        cadtramo = cboDatos.Text
        If cboDatos.Text <> "" Then
            ' Unlike picking a route in the combo, this search does not limit rows to Activo, and
            ' an empty combo shows the whole view.
            cad = "select * from v_d2tramobus where Tramo like  '" & cadtramo.Replace("'", "''") & "'"
            cls.LLenarGridview(DataGridView1, cad)
        Else
            cad = "select * from v_d2tramobus"
            cls.LLenarGridview(DataGridView1, cad)
        End If
    End Sub

    Private Sub btnEditar_Click(sender As Object, e As EventArgs) Handles btnEditar.Click
        FrmNuevocontrold2unidad.Show()
    End Sub

    Private Sub btnAgregar_Click(sender As Object, e As EventArgs) Handles btnAgregar.Click
        ' Blanking the fields keeps the edit form from showing the last selected row.
        FrmNuevocontrold2unidad.txtID.Text = "0"
        FrmNuevocontrold2unidad.cboTramo.Text = ""
        FrmNuevocontrold2unidad.cboBus.Text = ""
        FrmNuevocontrold2unidad.txtCantidad.Text = ""
        FrmNuevocontrold2unidad.Show()
    End Sub
    Private Sub VerDatos()
        Dim cad As String
        cad = "select * from v_d2tramobus"
        cls.LLenarGridview(DataGridView1, cad)
    End Sub

    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
        ' When no cell is current, CurrentCell is Nothing, so reading RowIndex throws, and the
        ' edit form keeps its previous values.
        Try
            FrmNuevocontrold2unidad.txtID.Text = "" & DataGridView1("d2_id", DataGridView1.CurrentCell.RowIndex).Value
            FrmNuevocontrold2unidad.cboTramo.Text = "" & DataGridView1("Tramo", DataGridView1.CurrentCell.RowIndex).Value
            FrmNuevocontrold2unidad.cboBus.Text = "" & DataGridView1("Bus", DataGridView1.CurrentCell.RowIndex).Value
            FrmNuevocontrold2unidad.txtCantidad.Text = "" & DataGridView1("Cantidad", DataGridView1.CurrentCell.RowIndex).Value
            FrmNuevocontrold2unidad.cboEstado.Text = "" & DataGridView1("Estado", DataGridView1.CurrentCell.RowIndex).Value
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btncerrar_Click(sender As Object, e As EventArgs) Handles btncerrar.Click
        Me.Close()
    End Sub

End Class
