''' <summary>
''' Lists user accounts from the V_Usuarios view in DataGridView1 through the clsBd helper, and lets
''' the user filter, edit or add them. Each filter handler builds a SELECT into the shared field cad
''' and passes it with the grid to LLenarGridview, while VerDatos shows the unfiltered first 100
''' rows. Editing copies the selected row, plus Clave and Clave2 read separately by us_id, into the
''' FrmEditarUsuario default instance before showing it modally.
''' </summary>
Public Class FrmMantUsuario
    Private cls As New clsBd
    ''' <summary>
    ''' Every handler sets this just before using it, so no query carries over from one handler to
    ''' another.
    ''' </summary>
    Private cad As String
    Dim xnew As Boolean  'una variable de tipo boolean

    Private Sub btnVer_Click(sender As Object, e As EventArgs) Handles btnVer.Click
        Dim XX As String
        Dim Xlocal As String
        XX = txtUsuario.Text
        Xlocal = cboMantUsuario.Text
        If txtUsuario.Text <> "" Then
            ' Prefix match on the user name; doubling each single quote keeps the text inside the
            ' SQL literal, so O'Neil becomes 'O''Neil%'.
            cad = "select us_id, Empleado,Usuario, priv_local,Coperaciones,Nivel,loc_Asignado,Estado from V_Usuarios where Usuario like  '" + Replace(XX, "'", "''") + "%' "
        End If
        ' This runs after the name check, so when both boxes have text the location query replaces
        ' the name query.
        If cboMantUsuario.Text <> "" Then
            cad = "select us_id, Empleado,Usuario, priv_local,Coperaciones,Nivel,loc_Asignado,Estado from V_Usuarios  where estado Like 'Activo' and loc_Asignado like '" + Replace(Xlocal, "'", "''") + "'"
        End If
        If XX = "" And Xlocal = "" Then
            VerDatos()
            Exit Sub
        End If
        cls.LLenarGridview(DataGridView1, cad)
    End Sub

    Private Sub FrmMantUsuario_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        VerDatos()
        ' The grid is loaded first; the combo then gets the distinct locations of active users.
        cad = "select distinct loc_Asignado from V_Usuarios where estado Like 'Activo'"
        cls.LlenarCBO(cboMantUsuario, cad)
    End Sub

    Private Sub cboMantUsuario_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMantUsuario.SelectedIndexChanged
        Dim Xlocal As String
        Xlocal = cboMantUsuario.Text
        If cboMantUsuario.Text <> " " Then
            ' The pattern has no wildcard, so it matches only active users of exactly the chosen
            ' location.
            cad = "select us_id, Empleado,Usuario, priv_local,Coperaciones,Nivel,loc_Asignado,Estado from V_Usuarios where estado Like 'Activo' and loc_Asignado like '" + Replace(Xlocal, "'", "''") + "'"
            cls.LLenarGridview(DataGridView1, cad)
        End If
    End Sub

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub VerDatos()
        Dim ssql As String
        ' top 100 caps only this default list; the filtered queries return every match.
        ssql = "select top 100 us_id, Empleado,Usuario, priv_local,Coperaciones,Nivel,loc_Asignado,Estado from V_Usuarios "
        cls.LLenarGridview(DataGridView1, ssql)
    End Sub

    Private Sub btnEditar_Click(sender As Object, e As EventArgs) Handles btnEditar.Click
        ' With no current cell, for example in an empty grid, there is no row to edit.
        If DataGridView1.CurrentCell Is Nothing Then Exit Sub
        FrmEditarUsuario.lbl_id.Text = "" & DataGridView1.Item("Us_Id", DataGridView1.CurrentCell.RowIndex).Value
        FrmEditarUsuario.cboEmpleado.Text = "" & DataGridView1.Item("Empleado", DataGridView1.CurrentCell.RowIndex).Value
        FrmEditarUsuario.txtUsuario.Text = "" & DataGridView1.Item("Usuario", DataGridView1.CurrentCell.RowIndex).Value
        ' Clave and Clave2 are not in the grid's query, so they are read here by id through a
        ' parameter.
        Dim da As New SqlClient.SqlDataAdapter("select Clave, Clave2 from V_Usuarios where us_id=@id", cadenasql)
        da.SelectCommand.Parameters.AddWithValue("@id", DataGridView1.Item("Us_Id", DataGridView1.CurrentCell.RowIndex).Value)
        Dim dt As New DataTable
        da.Fill(dt)
        FrmEditarUsuario.txtclaveA.Text = "" & dt.Rows(0)("Clave")
        ' The entry and confirmation boxes both get the stored value, so each pair matches until
        ' the user changes one.
        FrmEditarUsuario.txtClaveB.Text = FrmEditarUsuario.txtclaveA.Text
        FrmEditarUsuario.txtClave2a.Text = "" & dt.Rows(0)("Clave2")
        FrmEditarUsuario.txtClave2b.Text = FrmEditarUsuario.txtClave2a.Text
        FrmEditarUsuario.cbopriv_local.Text = "" & DataGridView1.Item("priv_local", DataGridView1.CurrentCell.RowIndex).Value
        FrmEditarUsuario.cbocoperacion.Text = "" & DataGridView1.Item("Coperaciones", DataGridView1.CurrentCell.RowIndex).Value
        FrmEditarUsuario.cboNivel.Text = "" & DataGridView1.Item("Nivel", DataGridView1.CurrentCell.RowIndex).Value
        FrmEditarUsuario.cbolocal.Text = "" & DataGridView1.Item("loc_Asignado", DataGridView1.CurrentCell.RowIndex).Value
        FrmEditarUsuario.cboEstado.Text = "" & DataGridView1.Item("Estado", DataGridView1.CurrentCell.RowIndex).Value
        FrmEditarUsuario.cboEmpleado.Enabled = False
        FrmEditarUsuario.ShowDialog()
        ' Disposing the default instance makes the next access create a fresh form, so values
        ' filled here do not show up on a later New.
        FrmEditarUsuario.Dispose()
    End Sub

    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged


    End Sub

    Private Sub btnNuevo_Click(sender As Object, e As EventArgs) Handles btnNuevo.Click
        ' Opens the editor without copying any row into it.
        FrmEditarUsuario.ShowDialog()
        FrmEditarUsuario.Dispose()
    End Sub

    Private Sub TxtEmpleado_TextChanged(sender As Object, e As EventArgs) Handles TxtEmpleado.TextChanged
        Dim Xemp As String
        Xemp = TxtEmpleado.Text
        cad = "select us_id, Empleado,Usuario, priv_local,Coperaciones,Nivel,loc_Asignado,Estado from V_Usuarios"
        ' Contains match that reruns on every keystroke; typing ana gives where empleado Like
        ' '%ana%'.
        cad = cad + " where empleado Like '%" + Replace(Xemp, "'", "''") + "%'"
        cls.LLenarGridview(DataGridView1, cad)

    End Sub
End Class
