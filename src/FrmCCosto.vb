Imports System.Data.SqlClient

Public Class FrmCCosto
    Dim cls As New clsBd
    ''' <summary>
    ''' True while creating and False while editing the selected row; it decides between insert and
    ''' update in BtnGuardar_Click.
    ''' </summary>
    Dim xnew As Boolean

    Private Sub FrmCCosto_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        verdatos()
    End Sub

    Private Sub verdatos()
        Dim da As New SqlDataAdapter("Select cc_id As Id, cc_nombre As CCosto, cc_estado As Estado From CCostos Where cc_nombre like @dato Order by cc_nombre", cadenasql)
        ' Prefix match on the name; an empty filter lists every cost centre.
        da.SelectCommand.Parameters.AddWithValue("@dato", txtdato.Text & "%")
        Dim dt As New DataTable
        da.Fill(dt)
        DataGridView1.DataSource = dt
    End Sub

    Private Sub BtnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNuevo.Click
        ' Clearing the filter reloads the grid, and its selection change refills the fields, so
        ' the lines after it blank them again.
        txtdato.Text = ""
        TxtId.Text = ""
        TxtNombre.Text = ""
        CboEstado.Text = "Activo"
        xnew = True
        GroupBox1.Enabled = True
        ' Once Guardar is enabled, SelectionChanged stops copying grid rows into the fields.
        BtnGuardar.Enabled = True
        TxtNombre.Focus()
    End Sub

    Private Sub BtnModifica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnModifica.Click
        If TxtId.Text = "" Then
            MsgBox("Seleccione un centro de costo de la lista", MsgBoxStyle.Exclamation)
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
            MsgBox("Ingrese el nombre del centro de costo", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If CboEstado.Text = "" Then
            MsgBox("Elija el estado", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If xnew = True Then
            ' The new id comes from the current maximum, so no existing row shares it and the
            ' duplicate check compares against every cost centre.
            id = cls.generarCodigo("Select isnull(max(cc_id),0) From CCostos")
        Else
            id = CLng(TxtId.Text)
        End If

        Using cn As New SqlConnection(cadenasql)
            ' Counts other rows with the same name; when editing, the record's own row is
            ' excluded, so saving it under an unchanged name is allowed.
            Dim cmd As New SqlCommand("Select count(*) From CCostos Where cc_nombre=@nombre And cc_id<>@id", cn)
            cmd.Parameters.AddWithValue("@nombre", nombre)
            cmd.Parameters.AddWithValue("@id", id)
            ' @estado is added now so that the insert or update, which reuse this command, already
            ' have it.
            cmd.Parameters.AddWithValue("@estado", CboEstado.Text)
            cn.Open()
            If CInt(cmd.ExecuteScalar()) > 0 Then
                MsgBox("El centro de costo ya existe", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If xnew = True Then
                cmd.CommandText = "Insert Into CCostos (cc_id, cc_nombre, cc_estado) Values (@id, @nombre, @estado)"
            Else
                cmd.CommandText = "Update CCostos Set cc_nombre=@nombre, cc_estado=@estado Where cc_id=@id"
            End If
            cmd.ExecuteNonQuery()
        End Using

        ' The id is shown so the saved record can be edited again with Modificar.
        TxtId.Text = id
        GroupBox1.Enabled = False
        BtnGuardar.Enabled = False
        MsgBox("Registro guardado", MsgBoxStyle.Information)
        ' Guardar is disabled before the reload, so the selection change after it fills the fields
        ' from the grid again.
        verdatos()
    End Sub

    Private Sub DataGridView1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        ' Skipped while editing, so a reload or a click on the grid cannot overwrite the values
        ' being typed.
        If BtnGuardar.Enabled = True Then Exit Sub
        TxtId.Text = "" & DataGridView1.CurrentRow.Cells("Id").Value
        TxtNombre.Text = "" & DataGridView1.CurrentRow.Cells("CCosto").Value
        CboEstado.Text = "" & DataGridView1.CurrentRow.Cells("Estado").Value
    End Sub

    Private Sub txtdato_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtdato.TextChanged
        verdatos()
    End Sub

    Private Sub BtnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCerrar.Click
        Close()
    End Sub
End Class
