''' <summary>
''' Maintains an article catalogue: search it, edit an article, and manage the article's versions
''' and its opening stock per warehouse. Every query and stored-procedure call is built here as SQL
''' text and passed to the shared ctrl instance. The xnew flag connects the editing steps.
''' btnnuevo_Click sets it to True and btnmodificar_Click sets it to False, and btnguardar_Click
''' reads it to choose between insert and update. Picking a row in the search grid copies that row
''' into the edit fields and loads its versions. The version and stock panels then act on the id
''' held in txtid.
''' </summary>
Public Class FrmRegistraArticulos
    ''' <summary>
    ''' Single data-access instance shared by every handler on the form.
    ''' </summary>
    Dim ctrl As New clsBd
    ''' <summary>
    ''' True only between btnnuevo_Click and the next successful insert. While it is True, Guardar
    ''' inserts a new article instead of updating the one in txtid.
    ''' </summary>
    Dim xnew As Boolean
    Private Sub FrmRegistraArticulos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Upper casing applies to typed text. Codes, names and aliases are therefore stored in
        ' capitals, and exact-match searches on code or alias must be typed the same way.
        txtcodigo.CharacterCasing = CharacterCasing.Upper
        txtnombre.CharacterCasing = CharacterCasing.Upper
        txtAlias1.CharacterCasing = CharacterCasing.Upper
        txtAlias2.CharacterCasing = CharacterCasing.Upper
        ' Each lookup combo is filled from its table, sorted by the first column. Save later maps
        ' the combo text back to an id by name.
        ctrl.LlenarCBO(cbofamilia, "select Distinct fam_nombre from FamiliaArt Order by 1")
        ctrl.LlenarCBO(cbomarca, "select mar_nombre from Marcas Order by 1")
        ctrl.LlenarCBO(cbopresentacion, "select pres_nombre from Presentacion Order by 1")
        ctrl.LlenarCBO(cbounidadmed, "select Um_nombre from UnidadMedida Order by 1")
        ctrl.LlenarCBO(cboclase, "Select clas_nombre From ClasesArt Order by 1")
        ctrl.LlenarCBO(cboSistema, "Select Sist_nombre From BusSistemas Order by 1")
    End Sub
    ''' <summary>
    ''' Live prefix search on the article name. Results are capped at 100 rows and filtered by the
    ''' Activo/Inactivo checkbox.
    ''' </summary>
    Private Sub txtdato_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtdato.TextChanged
        Dim SQL As String = "Select top 100 *  From V_Articulos"
        ' Fewer than three characters skips the query and leaves the grid as it is. For example,
        ' "ab" does nothing, while "abc" runs a search with Articulo like 'abc%'.
        If txtdato.Text.Length < 3 Then Exit Sub
        If ChkInactivos.Checked Then
            ' Single quotes are doubled so the typed text stays inside the SQL string literal. The
            ' trailing % makes this a starts-with match.
            SQL = SQL & " Where  Estado='Inactivo' AND  Articulo like '" & Replace(txtdato.Text, "'", "''") & "%' Order By Articulo"
        Else
            SQL = SQL & " Where  Estado='Activo' AND  Articulo like '" & Replace(txtdato.Text, "'", "''") & "%' Order By Articulo"
        End If

        ctrl.LLenarGridview(DataGridView1, SQL)
    End Sub

    ''' <summary>
    ''' Enters insert mode: the edit group is unlocked, the fields are cleared and xnew is set, so
    ''' the next Guardar inserts.
    ''' </summary>
    Private Sub btnnuevo_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnnuevo.Click
        GroupBox1.Enabled = True
        btnguardar.Enabled = True
        xnew = True
        Limpiar()
        txtcodigo.Focus()
    End Sub

    ''' <summary>
    ''' Opens the maintenance dialog modally and disposes the default instance, so the next click
    ''' gets a fresh form. The combo is then reloaded so that entries added in the dialog appear
    ''' without reopening this form.
    ''' </summary>
    Private Sub btncolor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncolor.Click
        FrmClaseArticulos.ShowDialog()
        FrmClaseArticulos.Dispose()
        ctrl.LlenarCBO(cboclase, "Select clas_nombre From ClasesArt Order by 1")
    End Sub

    Private Sub btnunidadmed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnunidadmed.Click
        FrmUnidadMedida.ShowDialog()
        FrmUnidadMedida.Dispose()
        ctrl.LlenarCBO(cbounidadmed, "select Um_nombre from UnidadMedida Order by 1")
    End Sub

    Private Sub btnfamilia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfamilia.Click
        FrmFamArt.ShowDialog()
        FrmFamArt.Dispose()
        ctrl.LlenarCBO(cbofamilia, "select Distinct fam_nombre from FamiliaArt Order by 1")
    End Sub

    Private Sub btnmarca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmarca.Click
        FrmMarca.ShowDialog()
        FrmMarca.Dispose()
        ctrl.LlenarCBO(cbomarca, "select mar_nombre from Marcas Order by 1")
    End Sub

    Private Sub btnpresentacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnpresentacion.Click
        frmPresentacion.ShowDialog()
        frmPresentacion.Dispose()
        ctrl.LlenarCBO(cbopresentacion, "select pres_nombre from Presentacion Order by 1")
    End Sub

    ''' <summary>
    ''' Saves the article. Combo texts are resolved to ids by name, the argument list is built and
    ''' sent to spArticulo_insert or spArticulo_update, depending on xnew.
    ''' </summary>
    Private Sub btnguardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnguardar.Click
        Dim cod, nom, fam, Marc, detr, clas, prese As String
        Dim um, estadoArt, aliasArt1, aliasArt2, SQL As String
        Dim art_id As Long
        Dim precioArt, stockMinimo, stockActual As Double
        Dim fecven, kmven As Double
        Dim id_fam, id_marca, id_clase, id_um, id_estad, id_sist As Integer
        ' Free-text values have their single quotes doubled before being placed between quotes in
        ' the SQL argument list.
        cod = Replace(txtcodigo.Text, "'", "''")
        nom = Replace(txtnombre.Text, "'", "''")
        fam = Replace(cbofamilia.Text, "'", "''")
        detr = Replace(CboDetraccion.Text, "'", "''")
        ' The brand written here is fixed to Generico, whatever cbomarca shows. cbomarca is used
        ' only by the version panel.
        Marc = "Generico"
        clas = cboclase.Text
        prese = cbopresentacion.Text
        um = Replace(cbounidadmed.Text, "'", "''")
        estadoArt = Replace(cboestado.Text, "'", "''")
        ' Val reads the leading number and stops at the first character it cannot parse. For
        ' example, "12,5" gives 12 and empty text gives 0.
        precioArt = Val(txtprecio.Text)
        fecven = Val(txtFecVcto.Text)
        kmven = Val(txtkmvcto.Text)
        stockMinimo = Val(txtstockmin.Text)
        stockActual = Val(txtstock.Text)
        ' The family is looked up by name alone unless it is SERVICIO with a service type chosen.
        ' In that case the type narrows the row: family SERVICIO with type X queries
        ' fam_tiposerv='X'.
        If detr = "" OrElse cbofamilia.Text <> "SERVICIO" Then
            id_fam = ctrl.buscarCodigo("Select fam_id from FamiliaArt where fam_nombre='" & fam & "'")
        Else
            id_fam = ctrl.buscarCodigo("Select fam_id from FamiliaArt where fam_nombre='SERVICIO' and fam_tiposerv='" & detr & "'")
        End If
        id_marca = ctrl.buscarCodigo("Select mar_id From Marcas where mar_nombre='" & Marc & "'")
        ' A zero id is treated as "not found". The Generico brand is created once through
        ' spMarcas_insert and then looked up again, so later saves find it directly.
        If id_marca = 0 Then
            ctrl.actualizaDato("spMarcas_insert 'Generico'")
            id_marca = ctrl.buscarCodigo("Select mar_id From Marcas where mar_nombre='" & Marc & "'")
        End If
        ' Class and status ids are sent as 1 regardless of what the class and status combos show.
        id_clase = 1
        id_estad = 1
        id_um = ctrl.buscarCodigo("Select um_id From UnidadMedida where um_nombre='" & um & "'")
        id_sist = ctrl.buscarCodigo("Select sist_id From BusSistemas where sist_nombre='" & Replace(cboSistema.Text, "'", "''") & "'")
        aliasArt1 = Replace(txtAlias1.Text, "'", "''")
        aliasArt2 = Replace(txtAlias2.Text, "'", "''")
        ' Positional argument list for spArticulo_insert. The order must match the procedure's
        ' parameters, including the two literal zeros. stockMinimo uses InvariantCulture so a
        ' value of 2.5 is written as 2.5 and not with a comma.
        SQL = "'" & cod & "','" & nom & "'," & id_fam & "," & id_marca & "," & id_clase & "," & id_um & ",0," & stockMinimo.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",0," & id_estad & "," & fecven & "," & kmven & ",'" & estadoArt & "'," & id_sist & ",'" & aliasArt1 & "','" & aliasArt2 & "'"
        If xnew Then
            ' The insert returns the new article id. It is shown zero-padded to ten digits: id 123
            ' becomes "0000000123" after Right keeps the last 10 characters of the padded string.
            art_id = ctrl.actualizaDato2("spArticulo_insert " & SQL)
            txtid.Text = Microsoft.VisualBasic.Right("00000000000" & art_id, 10)
            ' Setting the search text fires txtdato_TextChanged. When the name has at least three
            ' characters, the grid re-queries and shows the saved article.
            txtdato.Text = txtnombre.Text
            ' Clearing xnew right after the insert means a second Guardar would update this id
            ' instead of inserting again.
            xnew = False
            'generar registros de saldos por almacen
            genartalmacen(art_id)
            btnguardar.Enabled = False
        Else
            ' Update mode relies on txtid holding the id of the row last selected in the grid. The
            ' padded text such as "0000000123" converts implicitly to 123.
            art_id = txtid.Text
            ' Argument list for spArticulo_update: the id comes first, and there are no literal
            ' stock zeros, so the positions differ from the insert list.
            SQL = art_id & ",'" & cod & "','" & nom & "'," & id_fam & "," & id_marca & "," & id_clase & "," & id_um & "," & stockMinimo.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & id_estad & "," & fecven & "," & kmven & ",'" & estadoArt & "'," & id_sist & ",'" & aliasArt1 & "','" & aliasArt2 & "'"
            ctrl.actualizaDato("spArticulo_update " & SQL)
            txtdato.Text = txtnombre.Text
        End If
        btnguardar.Enabled = False
    End Sub
    ''' <summary>
    ''' Creates one article-per-warehouse row for the new article in each active Almacen-type local.
    ''' If no such local exists, the loop runs zero times and nothing is inserted.
    ''' </summary>
    Private Sub genartalmacen(ByVal id As Double)
        Dim DT As New DataTable
        Dim almcid As Double
        Dim sql As String
        sql = "Select Loc_id from Locales where loc_TipoArea='Almacen' and loc_estado='Activo'"
        DT = ctrl.LlenarDT(sql)
        For k = 0 To DT.Rows.Count - 1
            almcid = DT.Rows(k).Item(0)
            sql = id & "," & almcid
            ctrl.actualizaDato2("spArtAlm_insert " & sql)
        Next
    End Sub


    ''' <summary>
    ''' Enters edit mode for the currently loaded article. No fields are cleared, so Guardar updates
    ''' the id in txtid.
    ''' </summary>
    Private Sub btnmodificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmodificar.Click
        xnew = False
        GroupBox1.Enabled = True
        btnguardar.Enabled = True
        txtcodigo.Focus()
    End Sub

    ''' <summary>
    ''' Resets every edit field. txtid is set to "0000", which Val reads as 0, so the version and
    ''' stock actions see no article until one is saved or selected.
    ''' </summary>
    Private Sub Limpiar()
        txtcodigo.Text = ""
        txtnombre.Text = ""
        txtFecVcto.Text = ""
        txtkmvcto.Text = ""
        txtprecio.Text = ""
        txtstockmin.Text = ""
        txtstock.Text = ""
        cbofamilia.Text = ""
        cbomarca.Text = ""
        cboclase.Text = ""
        cbopresentacion.Text = ""
        cbounidadmed.Text = ""
        cboSistema.Text = ""
        cboestado.Text = ""
        txtAlias1.Text = ""
        txtAlias2.Text = ""
        txtid.Text = "0000"
    End Sub

    Private Sub btncerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncerrar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Copies the current grid row into the edit fields by column name, then loads that article's
    ''' versions.
    ''' </summary>
    Private Sub DataGridView1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged
        Dim codv As Long
        Try
            txtid.Text = DataGridView1.Item("art_id", DataGridView1.CurrentCell.RowIndex).Value

            ' Prefixing "" turns a DBNull cell into an empty string before it is assigned to Text.
            txtcodigo.Text = "" & DataGridView1.Item("Codigo", DataGridView1.CurrentCell.RowIndex).Value
            txtnombre.Text = "" & DataGridView1.Item("Articulo", DataGridView1.CurrentCell.RowIndex).Value
            cbofamilia.Text = "" & DataGridView1.Item("Familia", DataGridView1.CurrentCell.RowIndex).Value
            CboDetraccion.Text = "" & DataGridView1.Item("Servicio", DataGridView1.CurrentCell.RowIndex).Value
            cbomarca.Text = "" & DataGridView1.Item("Marca", DataGridView1.CurrentCell.RowIndex).Value

            txtprecio.Text = DataGridView1.Item("PrecioCompra", DataGridView1.CurrentCell.RowIndex).Value
            txtstock.Text = DataGridView1.Item("Stock", DataGridView1.CurrentCell.RowIndex).Value
            txtstockmin.Text = DataGridView1.Item("Stockmin", DataGridView1.CurrentCell.RowIndex).Value

            cbounidadmed.Text = "" & DataGridView1.Item("Umedida", DataGridView1.CurrentCell.RowIndex).Value
            cbopresentacion.Text = "" & DataGridView1.Item("Presentacion", DataGridView1.CurrentCell.RowIndex).Value
            cboclase.Text = "" & DataGridView1.Item("clase", DataGridView1.CurrentCell.RowIndex).Value

            txtFecVcto.Text = "" & DataGridView1.Item("FecVcto", DataGridView1.CurrentCell.RowIndex).Value
            txtkmvcto.Text = "" & DataGridView1.Item("KmVcto", DataGridView1.CurrentCell.RowIndex).Value
            cboestado.Text = "" & DataGridView1.Item("Estado", DataGridView1.CurrentCell.RowIndex).Value
            cboSistema.Text = "" & DataGridView1.Item("Sistema", DataGridView1.CurrentCell.RowIndex).Value
            txtAlias1.Text = "" & DataGridView1.Item("Alias1", DataGridView1.CurrentCell.RowIndex).Value
            txtAlias2.Text = "" & DataGridView1.Item("Alias2", DataGridView1.CurrentCell.RowIndex).Value
            ' The id is read back from txtid, so the versions shown always belong to the row just
            ' copied.
            codv = Val(txtid.Text)
            VerVersiones(codv)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub BtnDetraccion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDetraccion.Click
        FrmDetraccion.ShowDialog()
        FrmDetraccion.Dispose()
    End Sub

    ''' <summary>
    ''' Loads service types only when the family is SERVICIO; for any other family the dropdown
    ''' keeps its current items.
    ''' </summary>
    Private Sub CboDetraccion_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboDetraccion.DropDown
        Dim SQL As String
        If cbofamilia.Text <> "SERVICIO" Then
            Exit Sub
        End If
        SQL = "select fam_tiposerv FROM FamiliaArt Where fam_nombre='SERVICIO'"
        ctrl.LlenarCBO(CboDetraccion, SQL)
    End Sub
    ''' <summary>
    ''' The service-type controls are usable only for the SERVICIO family, which matches the branch
    ''' in btnguardar_Click that reads CboDetraccion.
    ''' </summary>
    Private Sub cbofamilia_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbofamilia.SelectedIndexChanged
        If cbofamilia.Text <> "SERVICIO" Then
            CboDetraccion.Enabled = False
            BtnDetraccion.Enabled = False
        Else
            CboDetraccion.Enabled = True
            BtnDetraccion.Enabled = True
        End If
    End Sub

    Private Sub txtcod_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtcod.TextChanged

    End Sub

    Private Sub ChkInactivos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkInactivos.CheckedChanged
        ' Re-runs the name search with the current text so the grid follows the checkbox. The same
        ' three-character minimum applies.
        txtdato_TextChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Exact-code search that runs only on Enter, capped at 20 rows and filtered by the same
    ''' Activo/Inactivo choice.
    ''' </summary>
    Private Sub txtcod_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtcod.KeyDown
        Dim SQL As String
        If e.KeyCode = Keys.Enter Then
            SQL = "Select top 20 *  From V_Articulos"
            If ChkInactivos.Checked Then
                SQL = SQL & " Where  Estado='Inactivo' AND  Codigo='" & Replace(txtcod.Text, "'", "''") & "' Order By Articulo"
            Else
                SQL = SQL & " Where  Estado='Activo' AND  codigo = '" & Replace(txtcod.Text, "'", "''") & "' Order By Articulo"
            End If
            ctrl.LLenarGridview(DataGridView1, SQL)
        End If
    End Sub

    ''' <summary>
    ''' Opens the version panel for the loaded article. An id of 0, as after Limpiar, does nothing.
    ''' </summary>
    Private Sub btnverVersion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnverVersion.Click
        Dim art_id As Long
        art_id = Val(txtid.Text)
        If art_id = 0 Then Exit Sub
        VerVersiones(art_id)
        ' An article with no versions gets a default one: vers_id 0, the article's name, quantity
        ' 1 and the brand from cbomarca. The grid is then reloaded to show it.
        If DgvversionArticulo.RowCount = 0 Then
            Dim versart_id As Long = 0
            Dim nombreVers, Cant As String
            ' The brand id is resolved by exact name from cbomarca's current text.
            Dim id_marc As Integer = ctrl.buscarid("Select mar_id From Marcas Where mar_nombre ='" & Replace(cbomarca.Text, "'", "''") & "'")
            nombreVers = Replace(txtnombre.Text, "'", "''")
            Cant = versart_id & "," & art_id & ",'" & nombreVers & "',1," & id_marc
            ctrl.actualizaDato("spVersionArticulo_insert " & Cant)
            VerVersiones(art_id)
        End If
        grupoVersion.Enabled = True
    End Sub
    ''' <summary>
    ''' Fills the version grid for one article. The column order vers_id, NombreVersion, Cantidad,
    ''' Marca is what DgvversionArticulo_SelectionChanged reads by index.
    ''' </summary>
    Private Sub VerVersiones(ByVal art_id As Long)
        Dim SQL As String
        SQL = "Select vers_id,NombreVersion,Cantidad,Marca From V_VersionArticulo Where art_id=" & art_id & "  Order by 2"
        ctrl.LLenarGridview(DgvversionArticulo, SQL)
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub DgvversionArticulo_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgvversionArticulo.CellContentClick

    End Sub

    Private Sub DgvversionArticulo_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DgvversionArticulo.SelectionChanged
        Try
            ' Columns are read by position 0 to 3 from the VerVersiones query. Any exception, such
            ' as no current cell after the grid is refilled, leaves the fields unchanged.
            lblvers_id.Text = DgvversionArticulo.Item(0, DgvversionArticulo.CurrentCell.RowIndex).Value
            txtnombreversion.Text = DgvversionArticulo.Item(1, DgvversionArticulo.CurrentCell.RowIndex).Value
            txtcantidad.Text = DgvversionArticulo.Item(2, DgvversionArticulo.CurrentCell.RowIndex).Value
            cbomarca.Text = DgvversionArticulo.Item(3, DgvversionArticulo.CurrentCell.RowIndex).Value

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Clears the version inputs. lblvers_id is set to 0, so the next Agregar sends vers_id 0, the
    ''' same value the default version in btnverVersion_Click uses.
    ''' </summary>
    Private Sub btnnuevaversion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnnuevaversion.Click
        txtnombreversion.Text = ""
        txtcantidad.Text = ""
        cbomarca.Text = ""
        lblvers_id.Text = 0
    End Sub

    ''' <summary>
    ''' After a Yes confirmation, calls spVersionArticulo_insert with the vers_id from lblvers_id (0
    ''' after Nueva, or the selected row's id), the article id, name, quantity and brand id. The
    ''' list is then refreshed and the inputs cleared.
    ''' </summary>
    Private Sub btnAgregarversion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAgregarversion.Click
        Dim art_id As Long
        Dim vers_id As Long
        Dim Cant As Double
        Dim ok
        Dim nom As String = Replace(txtnombreversion.Text, "'", "''")
        Dim id_marca As Integer
        ok = MsgBox("Desea agregar una nueva versión del Repuesto?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "PRECAUCION")
        If ok = MsgBoxResult.Yes Then
            Cant = Val(txtcantidad.Text)
            art_id = Val(txtid.Text)
            vers_id = Val(lblvers_id.Text)
            id_marca = ctrl.buscarid("Select mar_id From Marcas Where mar_nombre='" & Replace(cbomarca.Text, "'", "''") & "'")
            ' Quantity is written with InvariantCulture so 1.5 stays 1.5 in the SQL text.
            Dim SQL As String = vers_id & "," & art_id & ",'" & nom & "'," & Cant.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & id_marca
            ctrl.actualizaDato("spVersionArticulo_insert " & SQL)
            VerVersiones(art_id)
            Call btnnuevaversion_Click(sender, e)
        Else

        End If
    End Sub

    Private Sub btnclosestock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclosestock.Click
        If grupoStock.Visible Then grupoStock.Visible = False
    End Sub

    ''' <summary>
    ''' Shows per-warehouse balances for the loaded article through spSaldosxAlmacen_art and opens
    ''' the stock panel with empty inputs.
    ''' </summary>
    Private Sub btnVerExistencias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerExistencias.Click
        txtcantstock.Text = ""
        txtprecioUnit.Text = ""
        Dim SQL As String = "spSaldosxAlmacen_art " & Val(txtid.Text)
        ctrl.LLenarGridview(dgvSaldosArticulo, SQL)
        grupoStock.Visible = True
    End Sub

    ''' <summary>
    ''' Records an opening balance for the selected warehouse row, using column 0 as the local id
    ''' and column 4 as its status.
    ''' </summary>
    Private Sub btnAgregarinv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregarinv.Click
        Dim art_id As Long
        Dim loc_id As Integer
        Dim cantStcvk, precioUnitario As Double
        Dim Cstatus, SQL As String

        art_id = Val(txtid.Text)
        cantStcvk = Val(txtcantstock.Text)
        precioUnitario = Val(txtprecioUnit.Text)
        ' With no selected row there is no local id to use, so nothing happens.
        If dgvSaldosArticulo.CurrentCell Is Nothing Then Exit Sub
        loc_id = dgvSaldosArticulo.Item(0, dgvSaldosArticulo.CurrentCell.RowIndex).Value
        Cstatus = dgvSaldosArticulo.Item(4, dgvSaldosArticulo.CurrentCell.RowIndex).Value

        ' Val gives 0 for empty or non-numeric text, so "abc" in either box triggers this message.
        If cantStcvk = 0 Or precioUnitario = 0 Then
            MsgBox("No puede estan en cero la cantidad o el precio,corregir", MsgBoxStyle.Critical, "E R R O R")
            Exit Sub
        End If

        ' Only rows whose status is "sinsaldo", compared in lower case, accept an opening balance.
        ' Afterwards the grid is re-queried so the status shown updates, and the inputs are
        ' cleared.
        If Cstatus.ToLower = "sinsaldo" Then
            SQL = loc_id & "," & art_id & "," & cantStcvk.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & precioUnitario.ToString(System.Globalization.CultureInfo.InvariantCulture)
            ctrl.actualizaDato("spSaldoInicial " & SQL)

            SQL = "spSaldosxAlmacen_art " & Val(txtid.Text)
            ctrl.LLenarGridview(dgvSaldosArticulo, SQL)
            txtcantstock.Text = ""
            txtprecioUnit.Text = ""

        Else

        End If


    End Sub

    Private Sub txtAlias_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAlias.TextChanged

    End Sub

    ''' <summary>
    ''' Exact search on the first alias, run on Enter and capped at 10 rows. Quotes are doubled as
    ''' in the other searches.
    ''' </summary>
    Private Sub txtAlias_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAlias.KeyDown
        Dim Alias1, SQL As String
        If e.KeyCode = Keys.Enter Then
            Alias1 = Replace(txtAlias.Text, "'", "''")
            SQL = "Select top 10 *  From V_Articulos"
            If ChkInactivos.Checked Then
                SQL = SQL & " Where  Estado='Inactivo' AND  Alias1='" & Alias1 & "' Order By Articulo"
            Else
                SQL = SQL & " Where  Estado='Activo' AND  Alias1 = '" & Alias1 & "' Order By Articulo"
            End If
            ctrl.LLenarGridview(DataGridView1, SQL)
        End If
    End Sub
End Class
