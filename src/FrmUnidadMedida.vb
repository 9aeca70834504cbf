Imports System.Data.SqlClient

Public Class FrmUnidadMedida
    Dim cls As New clsBd
    ''' <summary>
    ''' True for Nuevo and False for Modificar. Guardar uses it to pick how the id is obtained and
    ''' whether to insert or update.
    ''' </summary>
    Dim xnew As Boolean

    Private Sub FrmUnidadMedida_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        verdatos()
    End Sub

    Private Sub verdatos()
        ' Filters by the name prefix typed in txtdato; with it empty, every unit is listed.
        Dim da As New SqlDataAdapter("Select um_id As Id, um_nombre As Unidad From UnidadMedida Where um_nombre like @dato Order by um_nombre", cadenasql)
        da.SelectCommand.Parameters.AddWithValue("@dato", txtdato.Text & "%")
        Dim dt As New DataTable
        da.Fill(dt)
        DataGridView1.DataSource = dt
    End Sub

    Private Sub BtnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNuevo.Click
        ' txtdato is cleared first: if that reload refills TxtId and TxtNombre from the grid, the
        ' next two lines empty them again.
        txtdato.Text = ""
        TxtId.Text = ""
        TxtNombre.Text = ""
        xnew = True
        GroupBox1.Enabled = True
        BtnGuardar.Enabled = True
        TxtNombre.Focus()
    End Sub

    Private Sub BtnModifica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnModifica.Click
        If TxtId.Text = "" Then
            MsgBox("Seleccione una unidad de la lista", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        xnew = False
        GroupBox1.Enabled = True
        BtnGuardar.Enabled = True
        TxtNombre.Focus()
    End Sub

    Private Sub BtnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGuardar.Click
        Dim nombre As String = Trim(TxtNombre.Text)
        Dim id As Long
        If nombre = "" Then
            MsgBox("Ingrese el nombre de la unidad de medida", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If xnew = True Then
            ' The new id comes from clsBd.generarCodigo over the current largest um_id, which is 0
            ' on an empty table.
            id = cls.generarCodigo("Select isnull(max(um_id),0) From UnidadMedida")
        Else
            ' On edit the id is the one shown in TxtId, which Modificar has checked is not blank.
            id = CLng(TxtId.Text)
        End If

        Using cn As New SqlConnection(cadenasql)
            ' Rejects a name already used by another unit; the unit being saved is excluded by its
            ' id.
            Dim cmd As New SqlCommand("Select count(*) From UnidadMedida Where um_nombre=@nombre And um_id<>@id", cn)
            cmd.Parameters.AddWithValue("@nombre", nombre)
            cmd.Parameters.AddWithValue("@id", id)
            cn.Open()
            If CInt(cmd.ExecuteScalar()) > 0 Then
                MsgBox("La unidad de medida ya existe", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If xnew = True Then
                ' Only CommandText changes, so the @id and @nombre added for the check are reused
                ' by the insert or update.
                cmd.CommandText = "Insert Into UnidadMedida (um_id, um_nombre) Values (@id, @nombre)"
            Else
                cmd.CommandText = "Update UnidadMedida Set um_nombre=@nombre Where um_id=@id"
            End If
            cmd.ExecuteNonQuery()
        End Using

        ' The id shown afterwards is the one just saved, including a newly generated one.
        TxtId.Text = id
        GroupBox1.Enabled = False
        ' Disabled before verdatos so the reloaded grid can fill the boxes again.
        BtnGuardar.Enabled = False
        MsgBox("Registro guardado", MsgBoxStyle.Information)
        verdatos()
    End Sub

    Private Sub DataGridView1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        ' An edit in progress keeps its typed values while the grid is browsed or reloaded.
        If BtnGuardar.Enabled = True Then Exit Sub
        TxtId.Text = "" & DataGridView1.CurrentRow.Cells("Id").Value
        TxtNombre.Text = "" & DataGridView1.CurrentRow.Cells("Unidad").Value
    End Sub

    Private Sub txtdato_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtdato.TextChanged
        ' Reloads on every change, so the list narrows as each letter is typed.
        verdatos()
    End Sub

    Private Sub BtnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCerrar.Click
        Close()
    End Sub
End Class
