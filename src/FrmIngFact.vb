''' <summary>
''' Records a supplier invoice against the purchase order selected in FrmIngAlmacen's order grid. On
''' load it copies that row into the labels, fills the detail grid from V_Inventario, reads the
''' delivery guide from Compras and lists the document types whose access level contains 4. Editing
''' a price in the grid writes it to inventario at once and reloads the grid. Confirming stores the
''' invoice number, the summed Importe and the FACTURADO state in COMPRAS, sets the document type
''' and number on ProvisionPagos and rewrites each item price. It then refreshes FrmIngAlmacen's
''' list and closes.
''' </summary>
Public Class FrmIngFact
    Dim cls As New clsBd
    Dim cad As String
    Dim xnew As Boolean
    Dim nroped As Long
    Dim pedid As Long
    Dim nomprov As String
    Dim monto As String

    ''' <summary>
    ''' Reads the selected row of FrmIngAlmacen's order grid, so that grid must have a current cell.
    ''' NroCom is the order id used as inv_doc_id and nroped is the request shown in LblPedido2.
    ''' </summary>
    Private Sub cargardgvdetpedido()
        nroped = FrmIngAlmacen.DgvPedidos("NroCom", FrmIngAlmacen.DgvPedidos.CurrentCell.RowIndex).Value
        pedid = FrmIngAlmacen.DgvPedidos("nroped", FrmIngAlmacen.DgvPedidos.CurrentCell.RowIndex).Value
        nomprov = FrmIngAlmacen.DgvPedidos("Proveedor", FrmIngAlmacen.DgvPedidos.CurrentCell.RowIndex).Value
        monto = FrmIngAlmacen.DgvPedidos("Monto", FrmIngAlmacen.DgvPedidos.CurrentCell.RowIndex).Value

        cad = "Select Cantidad,Articulo,Precio,Importe,inv_id from V_Inventario where inv_doc_id=" & nroped
        cls.LLenarGridview(DgvDetPedidos, cad)
        LblPedido.Text = nroped
        LblPedido2.Text = pedid
        LblProveedor.Text = nomprov
        LblMonto.Text = monto
    End Sub

    Private Sub BtnConfirma_Click(sender As Object, e As EventArgs) Handles BtnConfirma.Click
        ' An empty invoice number cancels the confirmation without a message.
        If TxtFactura.Text = "" Then Exit Sub
        Dim subtotal As Double = calculartotal()
        ' The order id is read back from LblPedido, and regprovision relies on nroped holding it,
        ' so this must run before regprovision.
        nroped = Val(LblPedido.Text)
        ' The amount uses invariant formatting so the SQL always gets a decimal point, and
        ' apostrophes in the invoice number are doubled to keep the literal intact.
        cad = "UPDATE COMPRAS SET OC_factura='" & Replace(TxtFactura.Text, "'", "''") & "', OC_monto=" & subtotal.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", OC_estado='FACTURADO' where OC_id=" & nroped
        cls.actualizaDato(cad)
        regprovision()
        RegArticulo()
        FrmIngAlmacen.VerPedido("AUTORIZADO", "REGISTRADO", "REGISTRADO")
        Me.Close()
    End Sub

    Private Sub regprovision()
        Dim codTipo As Byte
        cad = "Select tipodoc_id From TipoDocumento Where tipodoc_nombre='" & Replace(CboDocumento.Text, "'", "''") & "'"
        ' codTipo is a Byte, so the id returned here must fit in 0 to 255.
        codTipo = cls.buscarCodigo(cad)

        Dim nroFactura = TxtFactura.Text
        cad = "UPDATE ProvisionPagos SET prov_tpdoc_id=" & codTipo & ", prov_nrodoc='" & Replace(nroFactura, "'", "''") & "' WHERE prov_origen_id=" & nroped
        cls.actualizaDato(cad)
    End Sub

    ''' <summary>
    ''' Returns a Double boxed as Object, which BtnConfirma_Click converts back to Double.
    ''' </summary>
    Public Function calculartotal() As Object
        Dim total As Double


        For I = 0 To DgvDetPedidos.RowCount - 1
            ' Val adds each row's Importe, so rows with 12.5 and 7.5 give a total of 20, and a
            ' cell that does not start with a number adds 0.
            total += Val(DgvDetPedidos.Rows(I).Cells("Importe").Value)
        Next

        calculartotal = total
    End Function

    Private Sub RegArticulo()
        Dim Precio_ As Double = 0
        Dim numero As Long
        For i = 0 To DgvDetPedidos.RowCount - 1
            ' Index 4 is inv_id, the fifth column of the query in cargardgvdetpedido.
            numero = DgvDetPedidos.Rows(i).Cells(4).Value
            ' A price cell left empty keeps the stored price.
            If IsDBNull(DgvDetPedidos.Rows(i).Cells("Precio").Value) Then Continue For
            Precio_ = DgvDetPedidos.Rows(i).Cells("Precio").Value

            cad = " UPDATE inventario SET inv_precio=" & Precio_.ToString(System.Globalization.CultureInfo.InvariantCulture) & " WHERE INV_ID=" & numero
            cls.actualizaDato(cad)
        Next
    End Sub

    Private Sub FrmIngFact_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TxtFactura.CharacterCasing = CharacterCasing.Upper
        cargardgvdetpedido()
        cad = "Select oc_guia from Compras where oc_id  =" & LblPedido.Text
        TxtGuia.Text = cls.buscarDatostr(cad)
        cad = "Select tipodoc_nombre from TIPODOCUMENTO where tipodoc_nivelacceso like '%4%'  Order by 1"
        cls.LlenarCBO(CboDocumento, cad)
        TxtFactura.Focus()
    End Sub

    Private Sub DgvDetPedidos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvDetPedidos.CellContentClick

    End Sub

    Private Sub DgvDetPedidos_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DgvDetPedidos.CellValueChanged
        If DgvDetPedidos.RowCount = 0 Then Exit Sub
        Dim precio As Double
        Dim cod As Long
        ' The price is taken from the row of the current cell, not from e.RowIndex.
        Dim valor As Object = DgvDetPedidos("Precio", DgvDetPedidos.CurrentCell.RowIndex).Value
        If valor Is Nothing OrElse IsDBNull(valor) Then precio = 0 Else precio = valor
        cod = DgvDetPedidos("inv_id", DgvDetPedidos.CurrentCell.RowIndex).Value
        ' Only positive prices are saved. A zero, empty or negative price shows an error and
        ' leaves the stored price unchanged.
        If precio > 0 Then
            cad = "UPDATE INVENTARIO SET inv_precio=" & precio.ToString(System.Globalization.CultureInfo.InvariantCulture) & " WHERE inv_id = " & cod
            cls.GuardarDatos(cad)
            ' Reloading re-runs the query for the order selected in FrmIngAlmacen, so the grid
            ' shows the stored values.
            cargardgvdetpedido()
        Else
            MsgBox("Precio Incorrecto Verifique", MsgBoxStyle.Critical, "Dato Erroneo")
            Exit Sub
        End If
    End Sub

    Private Sub BtnDevolucion_Click(sender As Object, e As EventArgs) Handles BtnDevolucion.Click
        ' FrmDevolucion receives the request number from LblPedido2, not the order id.
        FrmDevolucion.TxtPedido.Text = LblPedido2.Text
        FrmDevolucion.Show()
    End Sub
End Class
