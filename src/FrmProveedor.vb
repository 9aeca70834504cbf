Imports System.Data.SqlClient

Public Class FrmProveedor
    ''' <summary>
    ''' Database helper; used here only to obtain the id for new suppliers.
    ''' </summary>
    Dim cls As New clsBd
    ''' <summary>
    ''' True after Nuevo and False after Modifica; BtnGuardar reads it to choose between an insert
    ''' and an update.
    ''' </summary>
    Dim xnew As Boolean

    Private Sub FrmProveedor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        verdatos()
    End Sub

    ''' <summary>
    ''' Reloads the grid from the Proveedores table, filtered by the search box and sorted by name.
    ''' </summary>
    Private Sub verdatos()
        Dim da As New SqlDataAdapter("Select prov_id As Id, prov_nombre As Proveedor, prov_doc As Ruc, prov_estado As Estado From Proveedores Where prov_nombre like @dato Or prov_doc like @dato Order by prov_nombre", cadenasql)
        ' A prefix match on either name or RUC, so typing "Ab" lists suppliers whose name or RUC
        ' starts with "Ab"; an empty box lists all rows.
        da.SelectCommand.Parameters.AddWithValue("@dato", txtdato.Text & "%")
        Dim dt As New DataTable
        da.Fill(dt)
        DataGridView1.DataSource = dt
    End Sub

    Private Sub BtnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNuevo.Click
        txtdato.Text = ""
        TxtId.Text = ""
        TxtNombre.Text = ""
        TxtRuc.Text = ""
        CboEstado.Text = "Activo"
        xnew = True
        GroupBox1.Enabled = True
        BtnGuardar.Enabled = True
        TxtNombre.Focus()
    End Sub

    Private Sub BtnModifica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnModifica.Click
        ' TxtId is filled only by the grid selection handler or after a save, so an empty value
        ' means no supplier has been loaded.
        If TxtId.Text = "" Then
            MsgBox("Seleccione un proveedor de la lista", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        xnew = False
        GroupBox1.Enabled = True
        BtnGuardar.Enabled = True
        TxtNombre.Focus()
    End Sub

    Private Sub BtnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGuardar.Click
        Dim nombre As String = Trim(TxtNombre.Text)
        Dim ruc As String = Trim(TxtRuc.Text)
        Dim id As Long
        If nombre = "" Or InStr(nombre, "|") > 0 Then
            MsgBox("Ingrese la razon social del proveedor (sin el caracter |)", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If CboEstado.Text = "" Then
            MsgBox("Elija el estado", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If xnew = True Then
            ' The id for a new supplier comes from cls.generarCodigo, given the query for the
            ' current highest prov_id (0 when the table is empty).
            id = cls.generarCodigo("Select isnull(max(prov_id),0) From Proveedores")
        Else
            id = CLng(TxtId.Text)
        End If

        Using cn As New SqlConnection(cadenasql)
            ' A name clash always counts, but a RUC clash counts only when a RUC was entered.
            ' Excluding prov_id = @id keeps a record being edited from matching itself.
            Dim cmd As New SqlCommand("Select count(*) From Proveedores Where (prov_nombre=@nombre Or (prov_doc=@ruc And @ruc<>'')) And prov_id<>@id", cn)
            cmd.Parameters.AddWithValue("@nombre", nombre)
            cmd.Parameters.AddWithValue("@ruc", ruc)
            cmd.Parameters.AddWithValue("@id", id)
            ' Added now so the same command can run the insert or update below.
            cmd.Parameters.AddWithValue("@estado", CboEstado.Text)
            cn.Open()
            If CInt(cmd.ExecuteScalar()) > 0 Then
                MsgBox("Ya existe un proveedor con ese nombre o RUC", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If xnew = True Then
                cmd.CommandText = "Insert Into Proveedores (prov_id, prov_nombre, prov_doc, prov_estado) Values (@id, @nombre, @ruc, @estado)"
            Else
                cmd.CommandText = "Update Proveedores Set prov_nombre=@nombre, prov_doc=@ruc, prov_estado=@estado Where prov_id=@id"
            End If
            cmd.ExecuteNonQuery()
        End Using

        ' Shows the saved id so a following Modifica can act on this record.
        TxtId.Text = id
        GroupBox1.Enabled = False
        BtnGuardar.Enabled = False
        MsgBox("Registro guardado", MsgBoxStyle.Information)
        ' Disabling BtnGuardar first lets the selection handler fill the fields again after this
        ' refresh.
        verdatos()
    End Sub

    Private Sub DataGridView1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        ' While an edit is open, changing the grid selection must not overwrite the fields being
        ' typed.
        If BtnGuardar.Enabled = True Then Exit Sub
        ' Concatenating with "" turns a null cell into an empty string.
        TxtId.Text = "" & DataGridView1.CurrentRow.Cells("Id").Value
        TxtNombre.Text = "" & DataGridView1.CurrentRow.Cells("Proveedor").Value
        TxtRuc.Text = "" & DataGridView1.CurrentRow.Cells("Ruc").Value
        CboEstado.Text = "" & DataGridView1.CurrentRow.Cells("Estado").Value
    End Sub

    Private Sub txtdato_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtdato.TextChanged
        ' Runs a new query on every keystroke in the search box.
        verdatos()
    End Sub

    Private Sub BtnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCerrar.Click
        Close()
    End Sub
End Class
