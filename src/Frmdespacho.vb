''' <summary>
''' Records article issues from a warehouse to a selected bus for a workshop group and shows that
''' day's issues for the chosen bus, warehouse and date. The grid, warehouse combo and date picker
''' each call verDetalles to reload the list, and verDetalles is also called after every insert or
''' delete. An article is entered as autocomplete text in the form "name|id", and both the Enter-key
''' price lookup and the insert take the id from the part after the bar. The workshop option buttons
''' keep grupo_id current, and btnRegistrar uses it as the requesting group.
''' </summary>
Public Class Frmdespacho
    Dim CTRL As New clsBd
    Dim cad As String
    Dim grupo_id As Byte
    Private Sub Frmdespacho_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Filling dgvBuses here can change its selection and run verDetalles before any warehouse
        ' has been loaded into cboAlmacen.
        cad = "Select bus_id,bus_nro,bus_placa From T_buses Where bus_estado<>'Inactivo' And bus_nro<>'T001'"
        CTRL.LLenarGridview(dgvBuses, cad)
        cad = "select distinct Loc_Nombre from Locales where loc_TipoArea like 'Almacen%'"
        CTRL.LlenarCBO(cboAlmacen, cad)
        ' Setting Checked raises CheckedChanged only if the button was not already checked. When
        ' it is raised, grupo_id is set to the Mecanica group.
        optMecanica.Checked = True
    End Sub

    Private Sub btnArticulos_Click(sender As Object, e As EventArgs) Handles btnArticulos.Click
        Dim autocompletar As New AutoCompleteStringCollection
        Dim dt As New DataTable
        Dim cad As String
        'fijar la cadena
        cad = "select art_nombre +'|'+cast(art_id as varchar) as art_nombre from Articulos where art_estado='Activo'"
        dt = CTRL.LlenarDT(cad)
        For i As Integer = 0 To dt.Rows.Count - 1
            autocompletar.Add(dt(i).Item("art_nombre").ToString())
        Next
        txtArticulo.AutoCompleteSource = AutoCompleteSource.CustomSource
        txtArticulo.AutoCompleteCustomSource = autocompletar
        txtArticulo.AutoCompleteMode = AutoCompleteMode.Suggest

    End Sub
    Sub verDetalles()
        Dim Sql As String
        Dim fecha As String
        Dim TipoInv As Integer
        Dim numero As Long
        ' V_Inventario.Fecha is compared as a yyyyMMdd string, so the time part of the picker is
        ' ignored.
        fecha = Format(dtfecha.Value, "yyyyMMdd")
        TipoInv = CTRL.buscarCodigo("Select TipoInv_id  from TipoInventario Where TipoInv_Nombre='Consumo'")
        ' The bus id comes from the row that holds the current cell, not from the clicked row.
        numero = dgvBuses.Item("bus_id", dgvBuses.CurrentCell.RowIndex).Value
        Sql = " Select inv_id,art_id,Fecha,Cantidad,Articulo,CAST(Precio AS DECIMAL(16,2)) as Precio From V_Inventario "
        Sql = Sql & " Where inv_tipoInv_id =" & TipoInv & " And Almacen='" & cboAlmacen.Text.Replace("'", "''") & "' And Fecha='" & fecha & "' And inv_cc_id=" & numero
        Dim dt As New DataTable
        'fijar la cadena
        dt = CTRL.LlenarDT(Sql)
        ListView1.Items.Clear()
        Dim lvi As New ListViewItem
        For i As Integer = 0 To dt.Rows.Count - 1
            ' Column 0 is inv_id and becomes the item text, which BtnAnular reads to choose the
            ' row to delete.
            lvi = ListView1.Items.Add(dt(i).Item(0))
            lvi.SubItems.Add(dt(i).Item(1))
            lvi.SubItems.Add(dt(i).Item(2))
            lvi.SubItems.Add(dt(i).Item(3))
            lvi.SubItems.Add(dt(i).Item(4))
            lvi.SubItems.Add(dt(i).Item(5))
        Next
    End Sub


    Private Sub btnRegistrar_Click(sender As Object, e As EventArgs) Handles btnRegistrar.Click

        Try
            Dim InvLote As Long
            Dim precio, cantidad As Double
            Dim Almacen As Byte
            Dim Tipomov, grupoSolicitante, TipoInv, Compromiso, Kilometraje As Integer
            Dim A, Serie As String

            Dim fecha As String
            'guardar
            Tipomov = 0
            fecha = Format(dtfecha.Value, "yyyyMMdd")
            ' verDetalles looks up the 'Consumo' id by name. New rows only show in the list if that
            ' id is 2.
            TipoInv = 2 ' Salidas 
            grupoSolicitante = grupo_id
            ' Val reads digits up to the first non-numeric character and returns 0 for text such
            ' as "abc". Such input is then rejected by the checks below.
            cantidad = Val(txtcantidad.Text)
            cad = "Select Loc_id from Locales where loc_tipoArea like 'Almacen%' and  Loc_Nombre='" & cboAlmacen.Text.Replace("'", "''") & "'"
            Almacen = CTRL.buscarDato(cad)

            A = txtArticulo.Text
            Dim Partes() As String
            Partes = A.Split("|")
            ' Text without a bar has no Partes(1), so this throws and the Catch shows the
            ' exception.
            InvLote = Partes(1).ToString

            precio = Val(txtPrecio.Text)
            Compromiso = dgvBuses.Item("bus_id", dgvBuses.CurrentCell.RowIndex).Value
            Serie = txtSerie.Text

            If precio = 0 Then
                MsgBox("El precio no puede ser cero (0), Ingresar el Precio de Costo ", MsgBoxStyle.Critical, "E R R O R")
                Exit Sub
            End If

            ' For a Double, Nothing is 0, so this rejects a zero or blank quantity.
            If cantidad = Nothing Then
                MsgBox("La CANTIDAD no puede ser cero (0),Rectificar por favor..! ", MsgBoxStyle.Critical, "E R R O R")
                Exit Sub
            End If
            ' The arguments are positional for spInventario_insert. Str always uses a period and
            ' adds a leading space for positive numbers, so 2.5 becomes " 2.5" whatever the
            ' culture. Serie has its quotes doubled before it is embedded.
            cad = Almacen & "," & Tipomov & ",'" & fecha & "'," & TipoInv & "," & InvLote & "," & Str(cantidad) & "," & Str(precio) & "," & grupoSolicitante & "," & Compromiso & ",'S','" & Kilometraje & "'," & xus_id & ",'" & Serie.Replace("'", "''") & "'"
            CTRL.actualizaDato("spInventario_insert " & cad)


            ' Only the article, quantity and price fields are cleared. The bus, warehouse, group
            ' and serie stay set for the next entry.
            txtArticulo.Text = ""
            txtcantidad.Text = ""
            txtPrecio.Text = ""
            txtArticulo.Focus()

            verDetalles()

        Catch ex As Exception
            MsgBox(ex.ToString())
        End Try

    End Sub

    Private Sub txtArticulo_TextChanged(sender As Object, e As EventArgs) Handles txtArticulo.TextChanged

    End Sub

    Private Sub txtArticulo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtArticulo.KeyDown
        ' On Enter, the warehouse and article ids are resolved to show that article's stock price.
        If e.KeyCode = Keys.Enter Then
            Try
                Dim A As String
                Dim Partes() As String
                Dim InvLote As Integer
                Dim precio As Double
                Dim Almacen As Byte
                A = txtArticulo.Text
                Partes = A.Split("|")
                InvLote = Partes(1).ToString

                cad = "Select Loc_id from Locales where loc_tipoArea like 'Almacen%' and  Loc_Nombre='" & cboAlmacen.Text.Replace("'", "''") & "'"
                Almacen = CTRL.buscarDato(cad)
                cad = "Select sald_precio from SaldoArticulo Where sald_alm_id=" & Almacen & " and sald_art_id=" & InvLote
                ' The price comes from SaldoArticulo for this warehouse and article.
                precio = CTRL.buscarDato(cad)

                txtPrecio.Text = precio

                ' A zero price unlocks the field for manual entry. A found price locks it, so the
                ' stored cost is used.
                If precio = 0 Then
                    txtPrecio.Enabled = True
                Else
                    txtPrecio.Enabled = False
                End If
            Catch ex As Exception

            End Try


        End If
    End Sub

    Private Sub optMecanica_CheckedChanged(sender As Object, e As EventArgs) Handles optMecanica.CheckedChanged
        ' Each workshop option sets grupo_id from the first value buscarDato returns for that
        ' group name. That value is then sent as the requesting group on insert.
        grupo_id = CTRL.buscarDato("Select * from GRUPOTALLER where grup_nombre='Mecanica'")
    End Sub

    Private Sub txtPrecio_TextChanged(sender As Object, e As EventArgs) Handles txtPrecio.TextChanged

    End Sub

    Private Sub OptElectricidad_CheckedChanged(sender As Object, e As EventArgs) Handles OptElectricidad.CheckedChanged
        grupo_id = CTRL.buscarDato("Select * from GRUPOTALLER where grup_nombre='Electricidad'")
    End Sub

    Private Sub optPintura_CheckedChanged(sender As Object, e As EventArgs) Handles optPintura.CheckedChanged
        grupo_id = CTRL.buscarDato("Select * from GRUPOTALLER where grup_nombre='Pintura'")
    End Sub

    Private Sub optCarroceria_CheckedChanged(sender As Object, e As EventArgs) Handles optCarroceria.CheckedChanged
        grupo_id = CTRL.buscarDato("Select * from GRUPOTALLER where grup_nombre='Carroceria'")
    End Sub

    Private Sub dgvBuses_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvBuses.CellContentClick

    End Sub

    ''' <summary>
    ''' Moving to another bus reloads its issues for the current warehouse and date.
    ''' </summary>
    Private Sub dgvBuses_SelectionChanged(sender As Object, e As EventArgs) Handles dgvBuses.SelectionChanged
        verDetalles()

    End Sub

    Private Sub cboAlmacen_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboAlmacen.SelectedIndexChanged
        verDetalles()
    End Sub

    Private Sub dtfecha_ValueChanged(sender As Object, e As EventArgs) Handles dtfecha.ValueChanged
        verDetalles()
    End Sub

    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub

    Private Sub BtnAnular_Click(sender As Object, e As EventArgs) Handles BtnAnular.Click
        Dim invId As Long
        Dim Sql As String
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        ' The item text is the inv_id placed there by verDetalles. Only the first selected row is
        ' used.
        invId = ListView1.SelectedItems.Item(0).Text
        Sql = "Delete INVENTARIO Where inv_id=" & invId
        ' The row is deleted only after the user confirms, and the list is then reloaded.
        If MsgBox("Esta seguro de quitar el registro seleccionado ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "ADVERTENCIA") = MsgBoxResult.Yes Then
            CTRL.actualizaDato(Sql)
            verDetalles()
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        FrmConsultaDespacho.ShowDialog()
        ' Disposing the default instance makes the next use of FrmConsultaDespacho create a new
        ' form.
        FrmConsultaDespacho.Dispose()
    End Sub
End Class
