''' <summary>
''' A form for keeping the concept list. On load it fills the area, system and maintenance-type
''' combos from their lookup tables and the grid from V_Conceptos, and it leaves the edit group
''' disabled. Picking a grid row copies that row into the edit controls. Nuevo or Modificar sets
''' xnew and enables the group, and Guardar saves the entry with the insert or update procedure,
''' then clears the fields, reloads the grid and disables the group again. All database work goes
''' through the shared ctrl instance.
''' </summary>
Public Class frmConceptos
    Private ctrl As New clsBd
    ''' <summary>
    ''' Set to True by cmdNuevo and False by btnModificar, and read by btnGuardar to choose between
    ''' insert and update. It stays False until one of those buttons is clicked.
    ''' </summary>
    Dim xnew As Boolean
    Private Sub frmConceptos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim cad As String

        cad = "Select area_nombre From AreasTaller Order by 1"
        ctrl.LlenarCBO(cboArea, cad)
        cad = "Select sist_nombre From BusSistemas Order by 1"
        ctrl.LlenarCBO(cboSistema, cad)
        cad = "Select Tipoman_nombre From TipoMantenimiento Order by 1"
        ctrl.LlenarCBO(CboTMante, cad)
        VerDatos()
        GrpDatos.Enabled = False

    End Sub

    Private Sub VerDatos()
        Dim cad As String
        cad = "Select concepto_id,Nombre,AreaTaller,Sistema,Notas,Mantenimiento,Estado,SubSistema From V_Conceptos"
        ctrl.LLenarGridview(DataGridView1, cad)

    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal, e.g. it's
    ''' becomes it''s.
    ''' </summary>
    Private Function SqlTexto(valor As String) As String
        Return Replace(valor, "'", "''")
    End Function

    Private Sub txtdato_TextChanged(sender As Object, e As EventArgs) Handles txtdato.TextChanged
        Dim ax As String = txtdato.Text
        ' Runs on every keystroke. Empty text gives like '%%', which matches every non-null name.
        Dim cad As String = "Select * from V_Conceptos where Nombre like '%" & SqlTexto(ax) & "%'"

        ctrl.LLenarGridview(DataGridView1, cad)


    End Sub

    Private Sub cboBuscarTPM_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub



    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged

        ' Any exception is ignored, such as when no cell is current while the grid reloads, so the
        ' fields stay as limpiar left them.
        Try
            limpiar()
            ' Concatenating with "" turns a DBNull cell into an empty string instead of failing
            ' the assignment.
            lblId.Text = "" & DataGridView1("concep_id", DataGridView1.CurrentCell.RowIndex).Value
            txtnombre.Text = "" & DataGridView1("NombreActividad", DataGridView1.CurrentCell.RowIndex).Value
            cboArea.Text = "" & DataGridView1("AreaTaller", DataGridView1.CurrentCell.RowIndex).Value
            cboSistema.Text = "" & DataGridView1("Sistema", DataGridView1.CurrentCell.RowIndex).Value
            TxtSubsistema.Text = "" & DataGridView1("subsistema", DataGridView1.CurrentCell.RowIndex).Value
            txtnotas.Text = "" & DataGridView1("Notas", DataGridView1.CurrentCell.RowIndex).Value
            CboTMante.Text = "" & DataGridView1("Mantenimiento", DataGridView1.CurrentCell.RowIndex).Value
            cboEstado.Text = "" & DataGridView1("Estado", DataGridView1.CurrentCell.RowIndex).Value
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btncerrar_Click(sender As Object, e As EventArgs) Handles btncerrar.Click
        Me.Close()
    End Sub

    Private Sub btnGuardar_Click(sender As Object, e As EventArgs) Handles btnGuardar.Click
        Dim sql, NomAct, Notas, Estado, Subsi, xMante As String
        Dim xAreataller, xSistema As Integer
        Dim xid As Long
        Dim TiempoEjec As Integer

        NomAct = Trim(txtnombre.Text)
        ' Val reads only the leading number, so non-numeric text gives 0. CInt then rounds, e.g.
        ' "90.6" becomes 91.
        TiempoEjec = CInt(Val(TxtTmpEjec.Text))
        Subsi = Trim(TxtSubsistema.Text)


        ' The combos show names, so each one is turned back into its id or short code by looking
        ' up the name.
        sql = "Select area_id From AreasTaller Where area_Nombre='" & SqlTexto(cboArea.Text) & "'"
        xAreataller = ctrl.buscarCodigo(sql)
        sql = "Select sist_id From BusSistemas Where sist_Nombre='" & SqlTexto(cboSistema.Text) & "'"
        xSistema = ctrl.buscarCodigo(sql)
        sql = "Select tipoman_ncorto From TipoMantenimiento Where tipoman_Nombre='" & SqlTexto(CboTMante.Text) & "'"
        xMante = ctrl.buscarDatostr(sql)

        Notas = txtnotas.Text
        Estado = cboEstado.Text
        ' A maintenance type whose short code is MP needs a level of at least 3. A level of 2, for
        ' example, stops here and nothing is saved.
        If UCase(xMante) = "MP" And xnivel < 3 Then
            MsgBox("Ud. no esta autorizado para crear Actividades Preventivas", vbCritical, "ERROR DE NIVEL")
            Exit Sub
        End If
        If xnew = True Then
            ' The values follow the procedure's parameter order: name, area, system, notes, state,
            ' time, type, subsystem. The insert's return value is shown in lblId.
            sql = "'" & SqlTexto(NomAct) & "'," & xAreataller & "," & xSistema & ",'" & SqlTexto(Notas) & "','" & SqlTexto(Estado) & "'," & TiempoEjec & ",'" & SqlTexto(xMante) & "','" & SqlTexto(Subsi) & "'"
            lblId.Text = ctrl.actualizaDato2("sp_concepto_insert " & sql)
        Else
            xid = CLng(Val(lblId.Text))
            ' The update takes the id first, then name, area, system, notes, state, type and
            ' subsystem.
            sql = xid & ",'" & SqlTexto(NomAct) & "'," & xAreataller & "," & xSistema & ",'" & SqlTexto(Notas) & "','" & SqlTexto(Estado) & "','" & SqlTexto(xMante) & "','" & SqlTexto(Subsi) & "'"
            ctrl.actualizaDato2("sp_concepto_Update " & sql)
        End If
        limpiar()
        VerDatos()
        GrpDatos.Enabled = False
    End Sub

    Private Sub cmdNuevo_Click(sender As Object, e As EventArgs) Handles cmdNuevo.Click
        limpiar()
        xnew = True
        GrpDatos.Enabled = True
    End Sub

    Private Sub limpiar()
        txtnombre.Text = ""
        cboArea.Text = ""
        cboSistema.Text = ""
        TxtSubsistema.Text = ""
        cboEstado.Text = ""
        txtnotas.Text = ""
        ' Index 0 puts the first maintenance type in place rather than leaving the combo blank.
        CboTMante.SelectedIndex = 0
    End Sub

    Private Sub btnModificar_Click(sender As Object, e As EventArgs) Handles btnModificar.Click
        xnew = False
        GrpDatos.Enabled = True
    End Sub

    Private Sub TxtTmpEjec_TextChanged(sender As Object, e As EventArgs) Handles TxtTmpEjec.TextChanged
        Dim t As TimeSpan
        ' The text is read as minutes, e.g. 90 shows as 01:30:00.
        t = TimeSpan.FromMinutes(Val(TxtTmpEjec.Text))
        LblHoras.Text = t.ToString
    End Sub

    Private Sub GroupBox1_Enter(sender As Object, e As EventArgs) Handles GroupBox1.Enter

    End Sub
End Class
