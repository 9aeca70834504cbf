Imports System.Data.SqlClient

Public Class FrmEstUnidad
    ''' <summary>
    ''' Database helper used only by verdatos to fill the grid; the save path opens its own
    ''' connection from cadenasql instead.
    ''' </summary>
    Dim cls As New clsBd

    Private Sub FrmEstUnidad_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        verdatos()
    End Sub

    Private Sub verdatos()
        ' Blank names are left out and duplicates collapsed, sorted by the single column; this
        ' runs on load and again after each insert so a new state shows up at once.
        cls.LLenarGridview(DataGridView1, "Select distinct estuni_nombre as Estado from EstadoUnidad where estuni_nombre<>'' order by 1")
    End Sub

    Private Sub BtnGuardar_Click(sender As Object, e As EventArgs) Handles BtnGuardar.Click
        If Trim(TxtNombre.Text) = "" Then
            MsgBox("Ingrese el estado de la unidad", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Using cn As New SqlConnection(cadenasql)
            cn.Open()
            ' A name already present is rejected before the insert, and the Exit Sub inside Using
            ' still closes the connection.
            Dim cmd As New SqlCommand("Select count(*) from EstadoUnidad where estuni_nombre=@nombre", cn)
            cmd.Parameters.AddWithValue("@nombre", Trim(TxtNombre.Text))
            If CInt(cmd.ExecuteScalar()) > 0 Then
                MsgBox("El estado ya existe", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            cmd = New SqlCommand("INSERT INTO EstadoUnidad (estuni_nombre) VALUES (@nombre)", cn)
            cmd.Parameters.AddWithValue("@nombre", Trim(TxtNombre.Text))
            cmd.ExecuteNonQuery()
        End Using
        ' The box is cleared only after a successful insert, so on a duplicate the typed text
        ' stays for correction.
        TxtNombre.Text = ""
        verdatos()
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Me.Close()
    End Sub
End Class
