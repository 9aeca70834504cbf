''' <summary>
''' Records the invoice for a purchase order. The user looks up an order by its correlative number,
''' the form loads the order's header and line items, and saving passes the invoice data to the
''' spRegistra_Factura procedure. Every database call goes through the cls helper, with the SQL text
''' built into the shared cad field just before each call. Header data comes back as one pipe-joined
''' string that is split and read by position, so the column order in each query must match the
''' indexes read afterwards. The price, quantity and amount boxes recompute one another, and
''' txtMonto holds the running total as lines are added or removed.
''' </summary>
Public Class FrmNuevoCompra
    ''' <summary>
    ''' Set by the two lookup handlers to record whether a request or order was found and loaded.
    ''' </summary>
    Dim pedExiste As Boolean = False
    Dim cls As New clsBd
    Dim cad As String
    ''' <summary>
    ''' Running invoice total. It is re-read from txtMonto before each change, so the text box is
    ''' what actually carries the total between handlers.
    ''' </summary>
    Dim totalfact As Double
    Private Sub btnVer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVer.Click
        ' Val turns text that is not numeric into 0. For example, "12a" gives 12 and "abc" gives
        ' 0, and a 0 clears and unlocks the header fields.
        Dim idped As String = Val(txtIdNroPedido.Text)
        If idped = 0 Then
            cboCentroCosto.Enabled = True
            cboUnidad.Enabled = True
            cboAlmacen.Enabled = True
            cboareataller.Enabled = True
            cboCentroCosto.Text = ""
            cboUnidad.Text = ""
            cboAlmacen.Text = ""
            cboareataller.Text = ""
            txtobserva.Text = ""
            cboTipoPedido.Text = ""
            Exit Sub
        End If

        ' Six fields are joined with '|'. TPedido is at index 4 and Observacion at index 5, which
        ' is why vec(5) goes to txtobserva and vec(4) to cboTipoPedido.
        cad = "Select CCostos+'|'+Unidad+'|'+TallerAlmacen+'|'+areaTaller+'|'+TPedido + '|' +Observacion   " & _
                " from V_Pedidos where ped_id =" & idped
        ListView1.Items.Clear()
        Dim vec = cls.buscarDatostr(cad).Split("|")
        ' A first field of "0" is treated as no request found, which takes the branch that clears
        ' and unlocks the fields.
        If vec(0) <> "0" Then
            cboCentroCosto.Text = vec(0)
            cboUnidad.Text = vec(1)
            cboAlmacen.Text = vec(2)
            cboareataller.Text = vec(3)
            txtobserva.Text = vec(5)
            cboTipoPedido.Text = vec(4)
            ' Locking the header keeps the values loaded from the request from being edited.
            cboCentroCosto.Enabled = False
            cboUnidad.Enabled = False
            cboAlmacen.Enabled = False
            cboareataller.Enabled = False
            cboTipoPedido.Enabled = False
            ' Five columns feed each row: art_id becomes the item text and the other four become
            ' sub-items in query order.
            cad = "select art_id, Articulo ,CAST(Precio AS DECIMAL(16,2)) as Precio , cantsol, CAST(Importe As decimal(16,2))as Importe from V_DTPEdidos where ped_id='" & idped & "'"
            Dim dt As New DataTable, i As Integer
            dt = cls.LlenarDT(cad)
            Dim lstitem As New ListViewItem
            For i = 0 To dt.Rows.Count - 1
                lstitem = ListView1.Items.Add(dt(i)(0))
                lstitem.SubItems.Add(dt(i)(1))
                lstitem.SubItems.Add(dt(i)(2))
                lstitem.SubItems.Add(dt(i)(3))
                lstitem.SubItems.Add(dt(i)(4))
            Next
            pedExiste = True
        Else
            cboCentroCosto.Enabled = True
            cboUnidad.Enabled = True
            cboAlmacen.Enabled = True
            cboareataller.Enabled = True
            cboTipoPedido.Enabled = True
            cboCentroCosto.Text = ""
            cboUnidad.Text = ""
            cboAlmacen.Text = ""
            cboareataller.Text = ""
            txtobserva.Text = ""
            cboTipoPedido.Text = ""
            pedExiste = False
        End If
    End Sub

    ''' <summary>
    ''' Checks the purchase date, the document type and the exchange rate, and stops with a message
    ''' at the first failure. Only when all pass does it call the procedure and close the form.
    ''' </summary>
    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click

        Dim idCompra As String = Val(txtIdNroCompra.Text)
        ' The date is formatted as yyyyMMdd with a trailing space, and the same value is sent as
        ' both fecha and fechacompra.
        Dim fecha As String = Format(DtFechaCompra.Value, "yyyyMMdd ")
        Dim fechacompra As String = fecha
        ' Single quotes are doubled so the text can sit inside a quoted SQL literal. For example,
        ' A'B becomes A''B.
        Dim nroguia As String = txtNroGuia.Text.Replace("'", "''")
        Dim nrofactura As String = txtNroFactura.Text.Replace("'", "''")
        Dim serie As String = txtSerieFactura.Text.Replace("'", "''")
        Dim tipomoneda As String = cboTipomoneda.Text
        Dim Tc As Double = Val(txtTC.Text)
        Dim nrocoti As String = txtnrocoti.Text.Replace("'", "''")
        Dim observacion As String = txtobserva.Text.Replace("'", "''")
        Dim tipodoc As String = cboTipoDoc.Text.Replace("'", "''")
        Dim idtipodoc As Byte

        ' lblfechasol is filled by btnbuscarOC from the order's request date, so an order must be
        ' loaded first for CDate to have a date to parse.
        If CDate(lblfechasol.Text) > DtFechaCompra.Value.Date Then
            MsgBox("La Fecha de compra no puede ser menor a la Fecha Solicitada", MsgBoxStyle.Critical, "E R R O R")
            Exit Sub
        End If
        ' Only the date parts are compared, so any time today is accepted and tomorrow is
        ' rejected.
        If DtFechaCompra.Value.Date > Now.Date Then
            MsgBox("La Fecha de compra no puede ser mayor a la Fecha Actual", MsgBoxStyle.Critical, "E R R O R")
            Exit Sub
        End If
        ' The lookup is limited to the same three codes used to fill the combo in Load, so only a
        ' listed document name resolves. A result of 0 is treated as no match.
        idtipodoc = cls.buscarCodigo("select tipodoc_id  from  TIPODOCUMENTO where (tipodoc_Codsunat='01' or tipodoc_Codsunat='03' or tipodoc_Codsunat='100') and tipodoc_nombre = '" & tipodoc & "'")
        If idtipodoc = 0 Then
            MsgBox("EL tipo de documento es incorrecto, vuelva a seleccionar", MsgBoxStyle.Critical, "E R R O R")
            Exit Sub
        End If

        ' An exchange rate is required only when the currency text is DOLARES in any letter case.
        ' Other currencies may pass with Tc = 0.
        If UCase(tipomoneda) = "DOLARES" And Tc = 0 Then
            MsgBox("Debe indicar el valor de tipo de cambio", MsgBoxStyle.Critical, "ERROR")
            Exit Sub
        End If

        ' This is a positional argument list: id, date, guide, quote number, document type id,
        ' series, invoice number, exchange rate, observation and purchase date. It must stay in
        ' the procedure's parameter order.
        cad = idCompra & ",'" & fecha & "','" & nroguia & "','" & nrocoti & "'," & idtipodoc & ",'" & serie & "','" & nrofactura & "'," & Tc & ",'" & observacion & "','" & fechacompra & "'"
        cls.actualizaDato("spRegistra_Factura " & cad)
        MsgBox("Registros de Compra Actualizada Correctamente", MsgBoxStyle.Information, "INFORMACION")
        Me.Close()
    End Sub

    ''' <summary>
    ''' The list is reloaded on every drop-down, so suppliers added elsewhere show up without
    ''' reopening the form.
    ''' </summary>
    Private Sub cboProveedor_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProveedor.DropDown
        Dim valor As String = cboProveedor.Text
        cad = "select Distinct prov_nombre from Proveedores where prov_nombre <> ''"
        cls.LlenarCBO(cboProveedor, cad)
    End Sub

    Private Sub FrmNuevoCompra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim fecha As String = cboCentroCosto.Text
        cboCentroCosto.Text = "ObteniaPasajes"
        cboEstado.Text = "COMPRA"
        ' These three codes must stay the same as the ones in btnGuardar's document-type lookup.
        cad = "Select tipodoc_nombre from TIPODOCUMENTO where tipodoc_Codsunat='01' Or tipodoc_Codsunat='03' Or tipodoc_Codsunat='100' Order by 1 "
        cls.LlenarCBO(cboTipoDoc, cad)
        ' Shows the current local and user from xlocal and Xus.
        txtLocal.Text = xlocal
        txtUsuario.Text = Xus

    End Sub

    Private Sub cboUnidad_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboUnidad.DropDown
        Dim valor As String = cboUnidad.Text
        cad = "Select distinct bus_nro from T_BUSES"
        cls.LlenarCBO(cboUnidad, cad)

    End Sub


    Private Sub cboAlmacen_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAlmacen.DropDown
        Dim valor As String = cboAlmacen.Text
        ' Only locales whose area type begins with "Almacen" are offered.
        cad = "Select distinct Loc_Nombre from Locales where loc_TipoArea Like 'Almacen%'"
        cls.LlenarCBO(cboAlmacen, cad)

    End Sub

    Private Sub cboEstado_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEstado.DropDown

    End Sub

    Private Sub cboFormaPago_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFormaPago.DropDown
        Dim valor As String = cboFormaPago.Text
        cad = "select forma_nombre  from FormaPago"
        cls.LlenarCBO(cboFormaPago, cad)
    End Sub

    ''' <summary>
    ''' Adds the typed article as a new list line and adds quantity times price to the total.
    ''' </summary>
    Private Sub btnAgregar_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregar.Click
        ' Starting from txtMonto keeps any earlier deletions or loaded totals in the sum.
        totalfact = Val(txtMonto.Text)
        ' Unlike Val, converting the text directly raises an error when the box is empty or not
        ' numeric, so a quantity and a price must be entered first.
        Dim cantidad As Double = txtCantSolicitada.Text
        Dim precio As Double = txtPrecio.Text
        Dim importe As Double = cantidad * precio

        Dim art As String = txtArticulo.Text
        ' The article text is expected as "name|id", the format built by btnrecargar. For example,
        ' "TORNILLO|15" puts 15 in column 1 and TORNILLO in column 2. Text without '|' has no
        ' vecArt(1).
        Dim vecArt = art.Split("|")
        ' A new line gets "0" in the first column, the position where lines loaded from an order
        ' hold vers_id.
        Dim item As New ListViewItem("0")
        item.SubItems.Add(vecArt(1))
        item.SubItems.Add(vecArt(0))
        item.SubItems.Add(Format(precio, "##,##0.00"))
        item.SubItems.Add(txtCantSolicitada.Text)
        item.SubItems.Add(txtImporte.Text)
        ' The trailing 0 sits in the position of DetItem for loaded order lines.
        item.SubItems.Add(0)
        ListView1.Items.Add(item)
        txtArticulo.Text = ""
        txtCantSolicitada.Text = ""
        txtImporte.Text = ""
        txtPrecio.Text = ""
        ' For example, a quantity of 3 at a price of 2.50 adds 7.50, so a total of 100 becomes
        ' 107.5.
        totalfact = totalfact + Val(importe)
        txtMonto.Text = totalfact
    End Sub

    Private Sub cboGrupo_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboareataller.DropDown
        Dim valor As String = cboareataller.Text
        cad = "select distinct area_nombre from Areastaller"
        cls.LlenarCBO(cboareataller, cad)
    End Sub

    Private Sub cboCentroCosto_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCentroCosto.SelectedIndexChanged

    End Sub

    Private Sub cboCentroCosto_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCentroCosto.DropDown
        Dim valor As String = cboCentroCosto.Text
        cad = "select cc_nombre from CCostos where cc_estado = 'activo'"
        cls.LlenarCBO(cboCentroCosto, cad)
    End Sub

    ''' <summary>
    ''' Writing txtImporte raises its own handler, which writes a price back. The chain settles once
    ''' a write leaves a box's text unchanged, since assigning the same text raises no TextChanged.
    ''' </summary>
    Private Sub txtCantSolicitada_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCantSolicitada.TextChanged
        Dim cant As Double = Val(txtCantSolicitada.Text)
        Dim precio As Double = Val(txtPrecio.Text)
        Dim importe As Double = Val(txtImporte.Text)
        importe = precio * cant
        txtImporte.Text = importe
    End Sub

    Private Sub txtPrecio_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrecio.TextChanged
        Dim cant As Double = Val(txtCantSolicitada.Text)
        Dim precio As Double = Val(txtPrecio.Text)
        Dim importe As Double = Val(txtImporte.Text)
        importe = cant * precio
        txtImporte.Text = importe
    End Sub

    ''' <summary>
    ''' Works out the price from the amount. For example, an amount of 10 with a quantity of 4 gives
    ''' 2.5. A quantity of 0 sets the price to 0 instead of dividing by zero.
    ''' </summary>
    Private Sub txtImporte_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtImporte.TextChanged
        Dim cant As Double = Val(txtCantSolicitada.Text)
        Dim precio As Double = Val(txtPrecio.Text)
        Dim importe As Double = Val(txtImporte.Text)
        If cant = 0 Then
            precio = 0
        Else
            precio = importe / cant
        End If
        txtPrecio.Text = precio
    End Sub

    ''' <summary>
    ''' Removes the selected line after a Yes answer and takes its amount off the total in txtMonto.
    ''' </summary>
    Private Sub ListView1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        Dim lstitem As New System.Windows.Forms.ListViewItem
        ' Column index 5 (Importe) is read as the amount subtracted from the total shown.
        Dim imp As Double = Val(ListView1.SelectedItems(0).SubItems(5).Text)
        Dim rpta As Object = MsgBox("Desea eliminar el item de la factura?", vbYesNo + vbQuestion, "ADVERTENCIA")
        If rpta = MsgBoxResult.Yes Then
            ' For example, a total of 107.5 minus a line of 7.5 leaves 100.
            totalfact = Val(txtMonto.Text) - imp
            txtMonto.Text = totalfact
            ListView1.SelectedItems(0).Remove()
        Else
        End If

    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub cboTipoDoc_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTipoDoc.DropDown

    End Sub

    ''' <summary>
    ''' Lists the inventory lines recorded for the purchase id under the inventory type named
    ''' Compras. It uses the same five-column layout as btnVer.
    ''' </summary>
    Public Sub verDetalles()
        ' Assigning the text to a Long raises an error when txtIdNroCompra is not numeric.
        Dim idcompra As Long = txtIdNroCompra.Text
        Dim idtipocom As Integer = cls.buscarCodigo("Select TipoInv_id  from TipoInventario Where TipoInv_Nombre='Compras'")
        Dim cad As String = "select art_id, Articulo ,CAST(Precio AS DECIMAL(16,2)) as Precio , Cantidad , CAST(Importe As decimal(16,2))as Importe from V_Inventario Where inv_doc_id=" & idcompra & " And inv_tipoInv_id =" & idtipocom

        Dim dt As New DataTable, i As Integer
        dt = cls.LlenarDT(cad)
        Dim lstitem As New ListViewItem
        For i = 0 To dt.Rows.Count - 1
            lstitem = ListView1.Items.Add(dt(i)(0))
            lstitem.SubItems.Add(dt(i)(1))
            lstitem.SubItems.Add(dt(i)(2))
            lstitem.SubItems.Add(dt(i)(3))
            lstitem.SubItems.Add(dt(i)(4))
        Next i
    End Sub

    ''' <summary>
    ''' Opens the supplier form modally and then reloads the supplier list, so a supplier just added
    ''' can be picked. Disposing the default instance makes the next access create a fresh form.
    ''' </summary>
    Private Sub btnProv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProv.Click
        FrmProveedor.ShowDialog()
        FrmProveedor.Dispose()

        cad = "select Distinct prov_nombre from Proveedores where prov_nombre <> ''"
        cls.LlenarCBO(cboProveedor, cad)

    End Sub


    ''' <summary>
    ''' Builds the article autocomplete list from entries shaped "name|id", which is the shape
    ''' btnAgregar splits. Only articles with a non-empty code are included.
    ''' </summary>
    Private Sub btnrecargar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnrecargar.Click
        Dim i As New Integer, sql As String
        Dim arts As New AutoCompleteStringCollection()
        Dim vdata As DataTable = New DataTable

        sql = "select art_nombre +'|'+cast(art_id as varchar) as art_nombre from Articulos Where art_codigo<>''"
        vdata = cls.LlenarDT(sql)
        For i = 0 To vdata.Rows.Count - 1
            arts.Add(vdata(i)("art_nombre").ToString())
        Next

        txtArticulo.AutoCompleteSource = AutoCompleteSource.CustomSource
        txtArticulo.AutoCompleteCustomSource = arts
        txtArticulo.AutoCompleteMode = AutoCompleteMode.Suggest

    End Sub

    ''' <summary>
    ''' Clears the text and combo boxes on the form, in Panel1 and in GroupBox1. Each container
    ''' needs its own loop because Me.Controls does not reach controls nested inside them.
    ''' </summary>
    Private Sub btnnuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnnuevo.Click
        Dim c As Control
        For Each c In Me.Controls
            If TypeOf c Is TextBox Then
                c.Text = ""
            End If
            If TypeOf c Is ComboBox Then
                c.Text = ""
            End If
            ListView1.Items.Clear()
            DtFechaCompra.Value = Now.Date
            txtIdNroCompra.Text = "0000000"
        Next
        For Each c In Panel1.Controls
            If TypeOf c Is TextBox Then
                c.Text = ""
            End If
            If TypeOf c Is ComboBox Then
                c.Text = ""
            End If
        Next
        For Each c In GroupBox1.Controls
            If TypeOf c Is TextBox Then
                c.Text = ""
            End If
            If TypeOf c Is ComboBox Then
                c.Text = ""
            End If
        Next
        ' Puts back the default status text that the loops just cleared.
        cboEstado.Text = "Compra"
        DtFechaCompra.Focus()

    End Sub

    Private Sub cboTipoPedido_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTipoPedido.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Opens article registration modally. New articles reach the autocomplete list only after
    ''' btnrecargar rebuilds it.
    ''' </summary>
    Private Sub btnmasarticulos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmasarticulos.Click
        FrmRegistraArticulos.ShowDialog()
        FrmRegistraArticulos.Dispose()
    End Sub

    Private Sub txtnrocoti_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtnrocoti.TextChanged

    End Sub
    ''' <summary>
    ''' Loads an order by correlative number into the header and the line list. An empty number
    ''' clears and unlocks the header instead.
    ''' </summary>
    Sub btnbuscarOC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnbuscarOC.Click

        Dim correlativo = txtCorrelativoOC.Text
        If correlativo = "" Then

            cboCentroCosto.Enabled = True
            cboUnidad.Enabled = True
            cboAlmacen.Enabled = True
            cboareataller.Enabled = True
            cboCentroCosto.Text = ""
            cboUnidad.Text = ""
            cboAlmacen.Text = ""
            cboareataller.Text = ""
            txtobserva.Text = ""
            cboTipoPedido.Text = ""
            Exit Sub
        End If

        ' Fifteen fields come back, read as vec(0) to vec(14): 0 oc_id, 1 cost centre, 2 unit, 3
        ' warehouse, 4 area, 5 request type, 6 quote, 7 guide (0 when null), 8 supplier, 9
        ' currency, 10 payment form, 11 observation, 12 amount, 13 request date as dd/mm/yyyy
        ' (style 103), 14 status.
        cad = "Select cast(oc_id as varchar) + '|' + CCostos+'|'+Unidad+'|'+locAlmacen+'|'+areaTaller+'|'+TPedido + '|' + NroCotiza + '|' + isnull(Guia,0) + '|' + Proveedor + '|' + Moneda + '|' + FormaPago + '|' + Observacion + '|' + Cast(Monto as varchar) + '|' + convert(nchar,Fechasol,103) + '|' + Estado   " & _
        " from V_Compras where CorrelativoOC='" & correlativo.Replace("'", "''") & "'"
        ListView1.Items.Clear()
        Dim vec = cls.buscarDatostr(cad).Split("|")
        ' An empty first field is treated as no order found, which clears and unlocks the header.
        If vec(0) <> "" Then
            ' An oc_id that reads as 0 is reported as incomplete data, and nothing more is loaded.
            Dim idoc As Long = Val(vec(0)) ' primer elemento de la cadena
            txtIdNroCompra.Text = idoc
            If idoc = 0 Then
                MsgBox("Datos Incompletos Revise el Nro de OC", MsgBoxStyle.Critical, "E R R O R")
                Exit Sub
            End If
            ' When the order is already in COMPRA status, Yes loads its saved invoice fields so
            ' they can be edited. No exits with the list already cleared and txtIdNroCompra
            ' already set.
            Dim estado As String = UCase(vec(14))
            If estado = "COMPRA" Then
                Dim rp = MsgBox("La ORDEN DE COMPRA ya fue registrado como compra, desea modificarla ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "A D V E R T E N C I A")
                If rp = MsgBoxResult.Yes Then
                    Dim dtcombrerovisar As New DataTable
                    ' The six columns are read by position into date, document type, series,
                    ' number, guide and exchange rate.
                    cad = "Select FechaCompra,TipoDocumento,DocSerie,Correlativo,Guia,tc from V_Compras Where Oc_id =" & idoc
                    dtcombrerovisar = cls.LlenarDT(cad)
                    If dtcombrerovisar.Rows.Count > 0 Then
                        DtFechaCompra.Value = dtcombrerovisar(0)(0)
                        cboTipoDoc.Text = dtcombrerovisar(0)(1)
                        txtSerieFactura.Text = dtcombrerovisar(0)(2)
                        txtNroFactura.Text = dtcombrerovisar(0)(3)
                        txtNroGuia.Text = dtcombrerovisar(0)(4)
                        txtTC.Text = dtcombrerovisar(0)(5)
                    End If
                Else
                    Exit Sub
                End If

            End If
            ' The request number is reset because the header now comes from the order.
            txtIdNroPedido.Text = 0
            cboCentroCosto.Text = vec(1)
            cboUnidad.Text = vec(2)
            cboAlmacen.Text = vec(3)
            cboareataller.Text = vec(4)
            cboTipoPedido.Text = vec(5)
            txtnrocoti.Text = vec(6)
            txtNroGuia.Text = vec(7)
            cboProveedor.Text = vec(8)
            cboTipomoneda.Text = vec(9)
            cboFormaPago.Text = vec(10)
            txtobserva.Text = vec(11)
            txtMonto.Text = vec(12)
            ' This is the date that btnGuardar compares the purchase date against.
            lblfechasol.Text = vec(13)
            cboCentroCosto.Enabled = False
            cboUnidad.Enabled = False
            cboAlmacen.Enabled = False
            cboareataller.Enabled = False
            cboTipoPedido.Enabled = False

            ' Seven columns starting with vers_id, so these rows are laid out like those from
            ' btnAgregar. Importe lands in column 5, which the double-click handler subtracts.
            cad = "select vers_id,art_id, Articulo ,CAST(Precio AS DECIMAL(16,2)) as Precio , cantsol, CAST(Importe As decimal(16,2))as Importe,DetItem from V_DTCompras where NroOC=" & idoc
            Dim dt As New DataTable, i As Integer
            dt = cls.LlenarDT(cad)
            Dim lstitem As New ListViewItem
            For i = 0 To dt.Rows.Count - 1
                lstitem = ListView1.Items.Add(dt(i)(0))
                lstitem.SubItems.Add(dt(i)(1))
                lstitem.SubItems.Add(dt(i)(2))
                lstitem.SubItems.Add(dt(i)(3))
                lstitem.SubItems.Add(dt(i)(4))
                lstitem.SubItems.Add(dt(i)(5))
                lstitem.SubItems.Add(dt(i)(6))
            Next
            pedExiste = True
        Else
            cboCentroCosto.Enabled = True
            cboUnidad.Enabled = True
            cboAlmacen.Enabled = True
            cboareataller.Enabled = True
            cboTipoPedido.Enabled = True
            cboCentroCosto.Text = ""
            cboUnidad.Text = ""
            cboAlmacen.Text = ""
            cboareataller.Text = ""
            txtobserva.Text = ""
            cboTipoPedido.Text = ""
            pedExiste = False
        End If

    End Sub

    Private Sub cboTipoDoc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTipoDoc.SelectedIndexChanged

    End Sub

End Class
