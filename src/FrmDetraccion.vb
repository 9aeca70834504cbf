''' <summary>
''' Lists and edits the FamiliaArt rows whose fam_nombre is 'SERVICIO', showing them in a grid with
''' one row at a time in text boxes. Selecting a grid row copies it into the boxes. Guardar inserts
''' with a new code from generarCodigo when xnew is set by Nuevo, and otherwise updates the row
''' whose id is in TxtId. Typing in txtdato reloads the grid filtered by prefix.
''' </summary>
Public Class FrmDetraccion
    ''' <summary>
    ''' Shared by verdatos, BtnGuardar and the search handler; it holds whatever SQL or argument
    ''' list was built last.
    ''' </summary>
    Dim cad As String
    Dim cls As New clsBd
    ''' <summary>
    ''' Defaults to False, so Guardar updates unless Nuevo was pressed first.
    ''' </summary>
    Dim xnew As Boolean


    Private Sub verdatos()
        cad = "select fam_id,fam_tiposerv,fam_monto,fam_porcentaje FROM FamiliaArt Where fam_nombre='SERVICIO'"
        cls.LLenarGridview(DgvDetraccion, cad)
    End Sub

    Private Sub BtnNuevo_Click(sender As Object, e As EventArgs) Handles BtnNuevo.Click
        ' The search box is cleared first: its reload refills the fields from the first row.
        txtdato.Text = ""
        TxtId.Text = ""
        TxtDetraccion.Text = ""
        TxtTasa.Text = ""
        TxtLimite.Text = ""
        xnew = True
        TxtDetraccion.Focus()
        BtnGuardar.Enabled = True
    End Sub

    Private Sub BtnModifica_Click(sender As Object, e As EventArgs) Handles BtnModifica.Click
        GroupBox1.Enabled = True
        xnew = False
        BtnGuardar.Enabled = True
    End Sub

    Private Sub BtnGuardar_Click(sender As Object, e As EventArgs) Handles BtnGuardar.Click
        Dim Codigo As Integer
        ' Single quotes are doubled so the text can sit inside a quoted SQL literal.
        Dim xdetra As String = Me.TxtDetraccion.Text.TrimEnd.Replace("'", "''")
        ' Val reads leading digits with a period decimal, so "12.5%" gives 12.5 and empty text
        ' gives 0.
        Dim xlimite As Double = Val(TxtLimite.Text)
        Dim xtasa As Double = Val(TxtTasa.Text)
        If (xnew = True) Then 'nuevo
            Codigo = CInt(cls.generarCodigo("Select max(fam_id) From FamiliaArt"))
            ' Invariant culture keeps 12.5 as "12.5" even where the system decimal separator is a
            ' comma.
            cad = Codigo & ",'" & xdetra & "'," & xlimite.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & xtasa.ToString(System.Globalization.CultureInfo.InvariantCulture)
            cls.GuardarDatos("spServicios_Insert " & cad)
            TxtId.Text = Codigo
        Else 'modifica
            Codigo = CInt(TxtId.Text)
            cad = Codigo & ",'" & xdetra & "'," & xlimite.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & xtasa.ToString(System.Globalization.CultureInfo.InvariantCulture)
            cls.GuardarDatos("spServicios_update " & cad)
        End If

        BtnGuardar.Enabled = False
        ' Reload so the grid shows the inserted or updated row.
        verdatos()
    End Sub

    Private Sub FrmDetraccion_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        verdatos()
    End Sub

    Private Sub DgvDetraccion_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvDetraccion.CellContentClick

    End Sub

    Private Sub DgvDetraccion_SelectionChanged(sender As Object, e As EventArgs) Handles DgvDetraccion.SelectionChanged
        Try
            ' If there is no current cell, such as in an empty grid, the exception is caught and
            ' the boxes keep their old values.
            TxtId.Text = DgvDetraccion.Item("fam_id", DgvDetraccion.CurrentCell.RowIndex).Value
            TxtDetraccion.Text = DgvDetraccion.Item("fam_tiposerv", DgvDetraccion.CurrentCell.RowIndex).Value
            TxtLimite.Text = DgvDetraccion.Item("fam_monto", DgvDetraccion.CurrentCell.RowIndex).Value
            TxtTasa.Text = DgvDetraccion.Item("fam_porcentaje", DgvDetraccion.CurrentCell.RowIndex).Value
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Me.Close()
    End Sub

    Private Sub txtdato_TextChanged(sender As Object, e As EventArgs) Handles txtdato.TextChanged
        Dim ndato As String
        ndato = txtdato.Text.Replace("'", "''")
        ' The trailing % makes this a prefix match, so "TR" matches "TRANSPORTE".
        cad = "Select fam_id,fam_tiposerv,fam_monto,fam_porcentaje FROM FamiliaArt Where fam_nombre='SERVICIO' and fam_tiposerv like '" & ndato & "%'"
        cls.LLenarGridview(DgvDetraccion, cad)
    End Sub

    Private Sub GroupBox1_Enter(sender As Object, e As EventArgs) Handles GroupBox1.Enter

    End Sub
End Class
