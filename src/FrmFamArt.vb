''' <summary>
''' Maintains article families: a grid lists rows from V_FamiliaArt, selecting a row copies its id,
''' name, class and destination into the edit controls, and saving inserts or updates through stored
''' procedures. The shared flag xnew, set by the new and modify buttons, picks which procedure runs,
''' so one of those buttons must precede saving. The class combo is refilled from ClasesArt on load
''' and after the class dialog closes. The grid reloads after each save and is filtered as the
''' search box changes.
''' </summary>
Public Class FrmFamArt
    Dim cls As New clsBd
    Dim cad As String
    Dim xnew As Boolean

    Private Sub FrmClaseArticulos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        cls.LlenarCBO(CboClasArticulo, "Select Clas_nombre From ClasesArt")
        verdatos()
    End Sub

    Private Sub BtnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNuevo.Click
        txtdato.Text = ""
        TxtId.Text = ""
        TxtNomFamilia.Text = ""
        CboClasArticulo.Text = ""
        cboestado.Text = "Activo"

        xnew = True
        TxtNomFamilia.Focus()
        BtnGuardar.Enabled = True
    End Sub

    Private Sub BtnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGuardar.Click
        Dim id As Integer
        ' Single quotes are doubled so the name fits inside a SQL string literal, e.g. O'Neil
        ' becomes O''Neil.
        Dim fam As String = Replace(TxtNomFamilia.Text, "'", "''")
        ' The chosen class name is turned into its id, which goes into the argument list without
        ' quotes.
        Dim cla As String = cls.buscarCodigo("Select clas_id from ClasesArt Where clas_nombre='" & Replace(CboClasArticulo.Text, "'", "''") & "'")
        Dim est As String = cboestado.Text
        Dim des As String
        If rbdRR.Checked = True Then
            des = "RR"
        Else
            des = "RD"
        End If

        If xnew = True Then
            id = cls.generarCodigo("Select max(fam_id) From FamiliaArt")
            ' Argument order is id, name, class id, destination, e.g. id 7, name Tools, class 3
            ' and RR give 7,'Tools',3,'RR'.
            cad = CStr(id) & ",'" & fam & "'," & cla & ",'" & des & "'"
            cls.GuardarDatos("spFamilia_insert " & cad)
            ' Showing the new id lets a later modify and save target the same row.
            TxtId.Text = id
        Else
            ' An empty or non-numeric id, such as after the new button cleared it, ends the save
            ' with no message and leaves the save button enabled.
            If Not Integer.TryParse(TxtId.Text, id) Then Exit Sub
            cad = CStr(id) & ",'" & fam & "'," & cla & ",'" & des & "'"
            cls.GuardarDatos("spFamilia_update " & cad)
        End If
        BtnGuardar.Enabled = False
        verdatos()
    End Sub

    Private Sub verdatos()
        cad = "Select fam_id,Familia,clase,Destino from V_FamiliaArt"
        cls.LLenarGridview(DataGridView1, cad)
    End Sub

    Private Sub BtnModifica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnModifica.Click
        GroupBox1.Enabled = True
        xnew = False
        BtnGuardar.Enabled = True
    End Sub

    Private Sub BtnClase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClase.Click
        FrmClaseArticulos.ShowDialog()
        ' Disposing the default instance makes the next ShowDialog build a fresh form; the combo
        ' is then reloaded to pick up classes added there.
        FrmClaseArticulos.Dispose()
        cls.LlenarCBO(CboClasArticulo, "Select Clas_nombre From ClasesArt")
    End Sub

    Private Sub DataGridView1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged
        Dim var As String
        ' Any exception, such as no current cell while the grid is emptied by a reload, is
        ' ignored.
        Try
            ' Columns 0 to 3 follow the select order fam_id, Familia, clase, Destino.
            TxtId.Text = DataGridView1(0, DataGridView1.CurrentCell.RowIndex).Value
            TxtNomFamilia.Text = DataGridView1(1, DataGridView1.CurrentCell.RowIndex).Value
            CboClasArticulo.Text = DataGridView1(2, DataGridView1.CurrentCell.RowIndex).Value
            ' Prefixing "" turns a missing value into text; any value other than RR, empty
            ' included, selects RD.
            var = UCase("" & DataGridView1(3, DataGridView1.CurrentCell.RowIndex).Value)
            If var = "RR" Then
                rbdRR.Checked = True
            Else
                rbdRD.Checked = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BtnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCerrar.Click
        Close()
    End Sub

    Private Sub txtdato_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtdato.TextChanged
        Dim dato As String = Replace(txtdato.Text, "'", "''")
        ' Prefix match: typing "Her" lists families whose name starts with Her.
        cad = "Select fam_id,Familia,clase,Destino from V_FamiliaArt Where familia like '" & dato & "%'"
        cls.LLenarGridview(DataGridView1, cad)
    End Sub

    Private Sub BtnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuscar.Click

    End Sub
End Class
