Imports System.Data.SqlClient

Public Class frmPresentacion
    ''' <summary>
    ''' xnew is True when the edit panel holds a new record (set by BtnNuevo) and False for a rename
    ''' (set by BtnModifica). BtnGuardar picks INSERT or UPDATE by it.
    ''' </summary>
    Dim xnew As Boolean
    ''' <summary>
    ''' xanterior holds the name being renamed, or "" for a new record. It keeps the duplicate check
    ''' from counting the record itself, and it is the key of the UPDATE.
    ''' </summary>
    Dim xanterior As String

    Private Sub frmPresentacion_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        verdatos()
    End Sub

    Private Sub verdatos()
        ' This is a prefix search, because "%" is appended to txtdato, so an empty filter lists
        ' every presentation. The alias Presentacion is the column name that SelectionChanged
        ' reads.
        Dim da As New SqlDataAdapter("Select pres_nombre As Presentacion From Presentacion Where pres_nombre like @dato Order by pres_nombre", cadenasql)
        da.SelectCommand.Parameters.AddWithValue("@dato", txtdato.Text & "%")
        Dim dt As New DataTable
        da.Fill(dt)
        DataGridView1.DataSource = dt
    End Sub

    Private Sub BtnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNuevo.Click
        ' Clearing txtdato raises TextChanged, which reloads the full list.
        txtdato.Text = ""
        TxtNombre.Text = ""
        xanterior = ""
        xnew = True
        GroupBox1.Enabled = True
        BtnGuardar.Enabled = True
        TxtNombre.Focus()
    End Sub

    Private Sub BtnModifica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnModifica.Click
        ' TxtNombre is only filled by picking a row in the grid, so an empty name means nothing
        ' was selected.
        If TxtNombre.Text = "" Then
            MsgBox("Seleccione una presentacion de la lista", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        xanterior = TxtNombre.Text
        xnew = False
        GroupBox1.Enabled = True
        BtnGuardar.Enabled = True
        TxtNombre.Focus()
    End Sub

    Private Sub BtnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGuardar.Click
        Dim nombre As String = Trim(TxtNombre.Text)
        If nombre = "" Then
            MsgBox("Ingrese el nombre de la presentacion", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Using cn As New SqlConnection(cadenasql)
            ' Counts other rows that already have the new name. Excluding @anterior lets a rename
            ' keep its own name: renaming "Caja" to "Caja" counts 0 and saves.
            Dim cmd As New SqlCommand("Select count(*) From Presentacion Where pres_nombre=@nombre And pres_nombre<>@anterior", cn)
            cmd.Parameters.AddWithValue("@nombre", nombre)
            cmd.Parameters.AddWithValue("@anterior", xanterior)
            cn.Open()
            If CInt(cmd.ExecuteScalar()) > 0 Then
                MsgBox("La presentacion ya existe", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            ' The same command and its parameters are reused for the write; the INSERT simply
            ' leaves @anterior unused.
            If xnew = True Then
                cmd.CommandText = "Insert Into Presentacion (pres_nombre) Values (@nombre)"
            Else
                cmd.CommandText = "Update Presentacion Set pres_nombre=@nombre Where pres_nombre=@anterior"
            End If
            cmd.ExecuteNonQuery()
        End Using

        GroupBox1.Enabled = False
        BtnGuardar.Enabled = False
        MsgBox("Registro guardado", MsgBoxStyle.Information)
        verdatos()
    End Sub

    Private Sub DataGridView1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        ' BtnGuardar.Enabled marks edit mode, and while it is on the grid must not overwrite the
        ' name being typed.
        If BtnGuardar.Enabled = True Then Exit Sub
        ' Prefixing "" turns a DBNull cell into an empty string.
        TxtNombre.Text = "" & DataGridView1.CurrentRow.Cells("Presentacion").Value
    End Sub

    Private Sub txtdato_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtdato.TextChanged
        verdatos()
    End Sub

    Private Sub BtnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCerrar.Click
        Close()
    End Sub
End Class
