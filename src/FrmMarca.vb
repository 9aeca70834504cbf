Imports System.Data.SqlClient

Public Class FrmMarca
    ''' <summary>
    ''' Set True by Nuevo and False by Modifica; BtnGuardar uses it to choose between insert and
    ''' update.
    ''' </summary>
    Dim xnew As Boolean

    Private Sub FrmMarca_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        verdatos()
    End Sub

    Private Sub verdatos()
        Dim da As New SqlDataAdapter("Select mar_id As Id, mar_nombre As Marca From Marcas Where mar_nombre like @dato Order by mar_nombre", cadenasql)
        ' Prefix match on the filter text; empty text lists all brands, and the query reruns on
        ' every keystroke through txtdato_TextChanged.
        da.SelectCommand.Parameters.AddWithValue("@dato", txtdato.Text & "%")
        Dim dt As New DataTable
        da.Fill(dt)
        DataGridView1.DataSource = dt
    End Sub

    Private Sub BtnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNuevo.Click
        ' Clearing the filter raises TextChanged and reloads the full list; the empty TxtId makes
        ' the later @id 0.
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
            MsgBox("Seleccione una marca de la lista", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        xnew = False
        GroupBox1.Enabled = True
        BtnGuardar.Enabled = True
        TxtNombre.Focus()
    End Sub

    Private Sub BtnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGuardar.Click
        Dim nombre As String = Trim(TxtNombre.Text)
        If nombre = "" Then
            MsgBox("Ingrese el nombre de la marca", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Using cn As New SqlConnection(cadenasql)
            ' For a new brand @id is 0, so every brand is checked; for an edit the brand's own row
            ' is excluded, so saving an unchanged name passes.
            Dim cmd As New SqlCommand("Select count(*) From Marcas Where mar_nombre=@nombre And mar_id<>@id", cn)
            cmd.Parameters.AddWithValue("@nombre", nombre)
            cmd.Parameters.AddWithValue("@id", Val(TxtId.Text))
            cn.Open()
            If CInt(cmd.ExecuteScalar()) > 0 Then
                MsgBox("La marca ya existe", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If xnew = True Then
                ' The insert reuses the @nombre already on the command; the new id is read back as
                ' the highest id with that name, which is the row just added, since the name was
                ' checked for duplicates above.
                cmd.CommandText = "spMarcas_insert @nombre"
                cmd.ExecuteNonQuery()
                cmd.CommandText = "Select max(mar_id) From Marcas Where mar_nombre=@nombre"
                TxtId.Text = "" & cmd.ExecuteScalar()
            Else
                cmd.CommandText = "Update Marcas Set mar_nombre=@nombre Where mar_id=@id"
                cmd.ExecuteNonQuery()
            End If
        End Using

        GroupBox1.Enabled = False
        BtnGuardar.Enabled = False
        MsgBox("Registro guardado", MsgBoxStyle.Information)
        verdatos()
    End Sub

    Private Sub DataGridView1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        ' While Guardar is enabled the user is editing, so moving in the grid must not overwrite
        ' the fields; after a save the button is off and selection fills them again.
        If BtnGuardar.Enabled = True Then Exit Sub
        TxtId.Text = "" & DataGridView1.CurrentRow.Cells("Id").Value
        TxtNombre.Text = "" & DataGridView1.CurrentRow.Cells("Marca").Value
    End Sub

    Private Sub txtdato_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtdato.TextChanged
        verdatos()
    End Sub

    Private Sub BtnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCerrar.Click
        Close()
    End Sub
End Class
