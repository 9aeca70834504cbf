Imports System.Data.SqlClient

''' <summary>
''' Maintains the ModeloBus table: the grid lists every model, and the group box edits one row,
''' either new or selected, until it is saved.
''' </summary>
Public Class FrmModelo
    Dim cls As New clsBd
    Dim cad As String
    ''' <summary>
    ''' True after Nuevo and False after Modificar; BtnGuardar reads it to choose between INSERT and
    ''' UPDATE.
    ''' </summary>
    Dim xnew As Boolean

    Private Sub FrmModelo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        verdatos()
    End Sub

    Private Sub verdatos()
        ' Column order matters: the SelectionChanged handler reads id, name and state by index 0,
        ' 1 and 2.
        cad = "Select mod_id,mod_nombre as Modelo,mod_estado as Estado from ModeloBus order by mod_nombre"
        cls.LLenarGridview(DataGridView1, cad)
    End Sub

    Private Sub BtnNuevo_Click(sender As Object, e As EventArgs) Handles BtnNuevo.Click
        TxtId.Text = ""
        TxtNombre.Text = ""
        cboestado.Text = "Activo"
        xnew = True
        GroupBox1.Enabled = True
        BtnGuardar.Enabled = True
        TxtNombre.Focus()
    End Sub

    Private Sub BtnModifica_Click(sender As Object, e As EventArgs) Handles BtnModifica.Click
        If TxtId.Text = "" Then
            MsgBox("Seleccione un modelo de la lista", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        xnew = False
        GroupBox1.Enabled = True
        BtnGuardar.Enabled = True
    End Sub

    Private Sub BtnGuardar_Click(sender As Object, e As EventArgs) Handles BtnGuardar.Click
        If Trim(TxtNombre.Text) = "" Then
            MsgBox("Ingrese el nombre del modelo", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Using cn As New SqlConnection(cadenasql)
            cn.Open()
            ' Counts other rows with the same trimmed name. On edit the row's own id is excluded,
            ' and for a new record the blank TxtId gives @id 0.
            Dim cmd As New SqlCommand("Select count(*) from ModeloBus where mod_nombre=@nombre and mod_id<>@id", cn)
            cmd.Parameters.AddWithValue("@nombre", Trim(TxtNombre.Text))
            cmd.Parameters.AddWithValue("@id", CInt(Val(TxtId.Text)))
            If CInt(cmd.ExecuteScalar()) > 0 Then
                MsgBox("El modelo ya existe", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If xnew = True Then
                ' The new id is the highest mod_id plus one (1 on an empty table). It is written
                ' to TxtId so the parameter added below picks it up.
                TxtId.Text = cls.buscarCodigo("Select isnull(max(mod_id),0)+1 from ModeloBus")
                cmd = New SqlCommand("INSERT INTO ModeloBus (mod_id,mod_nombre,mod_estado) VALUES (@id,@nombre,@estado)", cn)
            Else
                cmd = New SqlCommand("UPDATE ModeloBus SET mod_nombre=@nombre, mod_estado=@estado WHERE mod_id=@id", cn)
            End If
            ' Parameters are added after the command is chosen, since the INSERT and UPDATE texts
            ' both use @id, @nombre and @estado.
            cmd.Parameters.AddWithValue("@id", CInt(Val(TxtId.Text)))
            cmd.Parameters.AddWithValue("@nombre", Trim(TxtNombre.Text))
            cmd.Parameters.AddWithValue("@estado", cboestado.Text)
            cmd.ExecuteNonQuery()
        End Using
        MsgBox("Registro guardado", MsgBoxStyle.Information)
        ' BtnGuardar is disabled before the reload so the grid's SelectionChanged is no longer
        ' skipped and can refill the boxes from the current row.
        GroupBox1.Enabled = False
        BtnGuardar.Enabled = False
        verdatos()
    End Sub

    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
        ' While an edit is open (BtnGuardar enabled), selecting rows leaves the text boxes alone,
        ' so unsaved input is kept.
        If DataGridView1.CurrentCell Is Nothing Or BtnGuardar.Enabled Then Exit Sub
        TxtId.Text = "" & DataGridView1(0, DataGridView1.CurrentCell.RowIndex).Value
        TxtNombre.Text = "" & DataGridView1(1, DataGridView1.CurrentCell.RowIndex).Value
        cboestado.Text = "" & DataGridView1(2, DataGridView1.CurrentCell.RowIndex).Value
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Me.Close()
    End Sub
End Class
