''' <summary>
''' Maintenance form that looks up one request by number and lets the user view and rewrite its
''' purchase orders, order lines, payment provisions and cash entries directly in the database.
''' BtnBuscar loads the request and its orders. Each selection in DgvOCs then fills the order-level
''' grids and labels. Most edit buttons read the current DgvOCs row, so a search and an order
''' selection must come first. LblEstaPago holds the selected order's payment state and decides
''' whether the edit buttons go ahead. Every handler builds SQL in the shared cad string and passes
''' it to the shared cls object.
''' </summary>
Public Class FrmUtiles
    ''' <summary>
    ''' Shared by every handler; all reads and writes in the form go through this one object.
    ''' </summary>
    Dim cls As New clsBd
    ''' <summary>
    ''' Scratch query text, overwritten before each use, so no handler depends on the value another
    ''' left behind.
    ''' </summary>
    Dim cad As String
    Private Sub BtnBuscar_Click(sender As Object, e As EventArgs) Handles BtnBuscar.Click
        ' Resets the payment-state label first, so a previous order's state cannot gate the edit
        ' buttons for the new request.
        Call limpiar()
        ' Val turns non-numeric text into 0, so the queries below then look for request 0.
        Dim cod As Long = Val(TxtPedido.Text)

        cad = "Select Unidad,Placa,CCostos,NomTaller,Monto from V_Pedidos where ped_id=" & cod
        cls.LLenarGridview(DgvPedido, cad)

        cad = "Select Oc_id,Proveedor,FormaPago,TipoMoneda,tc,Monto,Estado,Sede,Correlativo,FechaAutoriza from V_compras where NroPedido=" & cod
        ' Loading DgvOCs raises its SelectionChanged, which fills the order-level grids and labels
        ' for the first order, if there is one.
        cls.LLenarGridview(DgvOCs, cad)

        DgvDtOC.CurrentCell = Nothing
        ' Lists the request's lines not yet tied to any order, where NroOc is 0 or null.
        cad = "Select dtp_id,Cantcomp,Articulo,Precio,Importe from V_DTPedidos where ped_id=" & cod & " and (NroOc=0 or NroOC is null) "
        cls.LLenarGridview(DgvDtPFaltantes, cad)

    End Sub
    Private Sub DgvOCs_SelectionChanged(sender As Object, e As EventArgs) Handles DgvOCs.SelectionChanged
        ' Runs on every selection change, including when the grid is reloaded; a request with no
        ' order leaves no current cell.
        If DgvOCs.CurrentCell Is Nothing Then Exit Sub
        ' The selected order id is the key for its lines, its provisions and LblNroOC, which
        ' BtnRecalcular later uses.
        Dim cod As Long = DgvOCs.Item("Oc_id", DgvOCs.CurrentCell.RowIndex).Value
        cad = "Select dtp_id,Cantcomp,Articulo,Precio,Importe from V_DTPedidos where NroOc=" & cod
        cls.LLenarGridview(DgvDtOC, cad)
        cad = "Select prov_id from ProvisionPagos where prov_origen_id=" & cod
        ' LblProv receives the provision id matched by origin, and the CAJAGEN query at the end of
        ' this handler reads it back, so this assignment must run first.
        LblProv.Text = cls.buscarDatostr(cad)
        cad = "Select prov_estpago from ProvisionPagos where prov_origen_id=" & cod
        LblEstaPago.Text = cls.buscarDatostr(cad)
        DgvDtOC.Enabled = True
        BtnRecalcular.Enabled = True
        If LblEstaPago.Text.ToUpper = "CANCELADO" Then
            If Xus = "Admin" Then
                BtnRecalcular.Enabled = True
            Else
                BtnRecalcular.Enabled = True
            End If

        End If
        ' Concatenating with "" turns a null cell into empty text instead of failing the
        ' assignment.
        LblCondVenta.Text = "" & DgvOCs.Item("FormaPago", DgvOCs.CurrentCell.RowIndex).Value
        LblEstPedido.Text = "" & DgvOCs.Item("Estado", DgvOCs.CurrentCell.RowIndex).Value
        lblProveedor.Text = "" & DgvOCs.Item("Proveedor", DgvOCs.CurrentCell.RowIndex).Value

        LblFechaOpera.Text = "" & DgvOCs.Item("FechaAutoriza", DgvOCs.CurrentCell.RowIndex).Value

        ' Changing the combo text can raise CboMoneda_SelectedIndexChanged, which reads the tc
        ' cell of this same row.
        CboMoneda.Text = DgvOCs.Item("TipoMoneda", DgvOCs.CurrentCell.RowIndex).Value

        LblNroOC.Text = cod


        cad = "select prov_id,prov_fecha,prov_origen_id,prov_tpmoneda,prov_monto,prov_estado,prov_estpago,prov_NroCuota,prov_FormaPago from ProvisionPagos where prov_origen_id=" & cod
        cls.LLenarGridview(DgvProvision, cad)

        cad = "Select cajagen_id,cajagen_fechaopera,cajagen_provision_id,cajagen_monto,cajagen_cliprov,cajagen_detalle from CAJAGEN where cajagen_provision_id =" & LblProv.Text
        cls.LLenarGridview(DgvCajaGen, cad)
    End Sub
    Private Sub FrmUtiles_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cad = "Select forma_nombre from FormaPago"
        ' Fills the combo lists used by BtnProvee and the payment-form field; suppliers are
        ' limited to active ones, sorted by name.
        cls.LlenarCBO(CboFormaPago, cad)

        cad = "Select prov_nombre from Proveedores where prov_estado='Activo' ORDER BY PROV_NOMBRE"
        cls.LlenarCBO(CboProveedor, cad)
    End Sub
    ''' <summary>
    ''' Clears the labels and inputs tied to the previously selected order. Refresh only repaints
    ''' the grids; their contents are replaced by the searches that follow.
    ''' </summary>
    Private Sub limpiar()

        DgvPedido.Refresh()
        DgvOCs.Refresh()
        DgvDtOC.Refresh()
        DgvDtPFaltantes.Refresh()

        LblEstaPago.Text = ""
        LblCondVenta.Text = ""
        LblEstPedido.Text = ""
        lblProveedor.Text = ""
        TxtTC.Text = ""
        CboFormaPago.Text = ""
        CboProveedor.Text = ""
        ' TxtTC stays locked until CboMoneda is set to DOLAR.
        TxtTC.Enabled = False

    End Sub
    Private Sub BtnPedido_Click(sender As Object, e As EventArgs) Handles BtnPedido.Click
        ' The check is case-sensitive here, unlike the ToUpper comparison in the selection
        ' handler.
        If LblEstaPago.Text = "CANCELADO" Then
            MsgBox("Este Pedido ya Fue Cancelado" + vbCrLf + "No Puede Regresar a Pedido", MsgBoxStyle.Critical, "AVISO DE ELIMINACION")
        Else
            ' An AUTORIZADO order needs confirmation; any other state apart from CANCELADO goes
            ' ahead without asking.
            If LblEstaPago.Text = "AUTORIZADO" Then
                Dim dd As Integer
                dd = MsgBox("Este Pedido ya Fue Autorizado" + vbCrLf + "Esta Seguro Regresar a Pedido", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "AVISO DE ELIMINACION")
                If dd = MsgBoxResult.No Then Exit Sub
            End If

            Dim cod As Long = Val(TxtPedido.Text)
            Try
                ' If no order is selected, reading CurrentCell throws, and the Catch block only
                ' sets the request back to PREPEDIDO.
                Dim codoc As Long = DgvOCs.Item("Oc_id", DgvOCs.CurrentCell.RowIndex).Value
                ' The steps run in order: delete the order, delete its provisions, free its lines
                ' back to 'Pedido' with no order, then return the request to PREPEDIDO. A failure
                ' partway leaves the earlier steps done.
                cad = "delete compras  where oc_id=" & codoc
                cls.actualizaDato(cad)
                cad = "delete ProvisionPagos where prov_origen_id=" & codoc
                cls.actualizaDato(cad)
                cad = "update DTPedidostaller set dtp_estado='Pedido', dtp_oc='' where dtp_ped_id =" & cod & " and dtp_oc=" & codoc
                cls.actualizaDato(cad)
                cad = "UPDATE PedidosTaller SET ped_estado ='PREPEDIDO' WHERE ped_id =" & cod
                cls.actualizaDato(cad)
                MsgBox("PEDIDO HABILITADO", MsgBoxStyle.Information, "AVISO DE PEDIDO")
            Catch ex As Exception
                ' Any exception above lands here, which repeats only the request-state update and
                ' still reports success.
                cad = "UPDATE PedidosTaller SET ped_estado ='PREPEDIDO' WHERE ped_id =" & cod
                cls.actualizaDato(cad)
                MsgBox("PEDIDO HABILITADO", MsgBoxStyle.Information, "AVISO DE PEDIDO")
            End Try
        End If
    End Sub

    Private Sub BtnOc_Click(sender As Object, e As EventArgs) Handles BtnOc.Click
        If LblEstaPago.Text = "CANCELADO" Then
            MsgBox("Este Pedido ya Fue Cancelado" + vbCrLf + "No Puede Regresar a Pedido", MsgBoxStyle.Critical, "AVISO DE CAMBIOS")
        Else
            ' Only the PEDIDO state blocks this. Every other state except CANCELADO moves the
            ' request, the order and the order's lines to 'OC'.
            If LblEstaPago.Text.ToUpper = "PEDIDO" Then
                MsgBox("Este Pedido aun no esta Procesado" + vbCrLf + "No Puede Pasar a OC", MsgBoxStyle.Critical, "AVISO DE CAMBIOS")
            Else
                Dim cod As Long = Val(TxtPedido.Text)
                Dim codoc As Long = DgvOCs.Item("Oc_id", DgvOCs.CurrentCell.RowIndex).Value
                cad = "UPDATE PedidosTaller SET ped_estado ='OC' WHERE ped_id =" & cod
                cls.actualizaDato(cad)
                cad = "UPDATE Compras SET OC_ESTADO='OC' where oc_id=" & codoc
                cls.actualizaDato(cad)
                cad = "update DTPedidostaller set dtp_estado='OC' where dtp_ped_id =" & cod & " and dtp_oc=" & codoc
                cls.actualizaDato(cad)
            End If
        End If
    End Sub

    Private Sub DgvOCs_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvOCs.CellContentClick

    End Sub

    Private Sub CboMoneda_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboMoneda.SelectedIndexChanged
        ' Only DOLAR takes the rate stored on the selected order; any other currency fixes the
        ' rate at 1 and locks the box.
        If CboMoneda.Text = "DOLAR" Then
            TxtTC.Enabled = True
            TxtTC.Text = "" & DgvOCs.Item("tc", DgvOCs.CurrentCell.RowIndex).Value

        Else
            TxtTC.Enabled = False
            TxtTC.Text = 1
        End If
    End Sub
    Private Sub BtnActualiza_Click(sender As Object, e As EventArgs) Handles BtnActualiza.Click
        If LblEstaPago.Text = "CANCELADO" Then
            MsgBox("Este Pedido ya Fue Cancelado" + vbCrLf + "No Puede Regresar a Pedido", MsgBoxStyle.Critical, "AVISO DE ELIMINACION")
            Exit Sub
        End If

        Dim cod As Long = Val(TxtPedido.Text)
        Dim codoc As Long = DgvOCs.Item("Oc_id", DgvOCs.CurrentCell.RowIndex).Value
        ' Doubling single quotes keeps the combo text inside the SQL string literal. The order and
        ' its provisions both get the new currency.
        cad = "UPDATE COMPRAS SET Oc_tipomoneda='" & CboMoneda.Text.Replace("'", "''") & "' where oc_id=" & codoc
        cls.actualizaDato(cad)
        cad = "UPDATE ProvisionPagos SET prov_tpmoneda='" & CboMoneda.Text.Replace("'", "''") & "' where prov_origen_id=" & codoc
        cls.actualizaDato(cad)
        Dim tc As Double
        Dim fecha As String
        If CboMoneda.Text = "DOLAR" Then
            ' CType throws if the box holds text that is not a number.
            tc = CType(TxtTC.Text, Double)
            fecha = LblFechaOpera.Text
            ' Applies the rate to every DOLAR order authorised on the same day, not only the
            ' selected one. The day is the first ten characters of LblFechaOpera, and the range
            ' runs from 00:00:00 to 23:59:59; shorter text makes Substring throw.
            cad = "UPDATE COMPRAS SET OC_tc=" & tc & " where Oc_tipomoneda='DOLAR' AND Oc_fechaautoriza BETWEEN cast('" & fecha.Substring(0, 10) + " 00:00:00'" & " as datetime ) AND cast('" & fecha.Substring(0, 10) + " 23:59:59" & "' as datetime )"

            cls.actualizaDato(cad)

        End If

    End Sub
    Private Sub BtnProvee_Click(sender As Object, e As EventArgs) Handles BtnProvee.Click
        If LblEstaPago.Text = "CANCELADO" Then
            MsgBox("Este Pedido ya Fue Cancelado" + vbCrLf + "No Puede Cambiar Datos", MsgBoxStyle.Critical, "AVISO DE ELIMINACION")
            Exit Sub
        End If
        ' With no supplier chosen, the button does nothing.
        If CboProveedor.Text = "" Then
            Exit Sub
        End If
        Dim cod As Long = Val(TxtPedido.Text)
        Dim codoc As Long = DgvOCs.Item("Oc_id", DgvOCs.CurrentCell.RowIndex).Value
        Dim nomprov As String
        nomprov = CboProveedor.Text

        Dim codprov As Long
        ' The supplier id is looked up by exact name, as listed in the combo.
        codprov = cls.buscarCodigo("Select prov_id FROM Proveedores where prov_nombre='" & nomprov.Replace("'", "''") & "'")


        ' The order and every provision created from it are moved to the same supplier.
        cad = "UPDATE COMPRAS SET Oc_prov_id=" + codprov.ToString + " where oc_id=" & codoc
        cls.actualizaDato(cad)
        cad = "UPDATE ProvisionPagos SET prov_prov_id=" + codprov.ToString + "where prov_origen_id=" & codoc
        cls.actualizaDato(cad)
    End Sub
    Private Sub BtnCargar_Click(sender As Object, e As EventArgs) Handles BtnCargar.Click
        ' Loads the view rows for the listed CCPEDIDO values, leaving out rows whose bus is
        ' 'T001'; BtnReparar then works on whatever this grid holds.
        cad = " Select * from V_ReparaCCosto where bus<>'T001' AND (CCPEDIDO = 19 OR CCPEDIDO=20 OR CCPEDIDO=21 OR CCPEDIDO=22 OR CCPEDIDO=23 OR CCPEDIDO=25 OR CCPEDIDO=32 OR CCPEDIDO=35 OR CCPEDIDO=36 OR CCPEDIDO=37 OR CCPEDIDO=38)   "
        cls.LLenarGridview(DGVCCostos, cad)

    End Sub

    Private Sub BtnReparar_Click(sender As Object, e As EventArgs) Handles BtnReparar.Click
        For Each r As DataGridViewRow In DGVCCostos.Rows
            ' Relies on the view's column names "Pedido" and "CCosto ID Real".
            Dim codped As Long = r.Cells("Pedido").Value
            Dim codcc As Integer = r.Cells("CCosto ID Real").Value
            ' Writes the cost centre to the request and to every order that belongs to that
            ' request.
            cad = "UPDATE PEDIDOSTALLER SET Ped_cc_id=" + codcc.ToString + "    where ped_id=" & codped
            cls.actualizaDato(cad)
            cad = "UPDATE COMPRAS SET OC_cc_id=" + codcc.ToString + "where OC_ped_id=" & codped
            cls.actualizaDato(cad)
        Next
    End Sub

    Private Sub DgvDtOC_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvDtOC.CellContentClick

    End Sub

    Private Sub DgvDtOC_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DgvDtOC.CellValueChanged
        ' Guards against an empty grid.
        If DgvDtOC.RowCount = 0 Then Exit Sub
        Dim _coddetasiento As Integer
        Dim _Cantcomp As Double
        Dim _precio As Double
        ' The edited row is taken from CurrentRow, not from e.RowIndex.
        _coddetasiento = DgvDtOC.Rows(DgvDtOC.CurrentRow.Index).Cells("Dtp_id").Value
        _Cantcomp = DgvDtOC.Rows(DgvDtOC.CurrentRow.Index).Cells("Cantcomp").Value
        _precio = DgvDtOC.Rows(DgvDtOC.CurrentRow.Index).Cells("Precio").Value
        ' Only quantity and price are saved; Importe is read back from the view when the grid
        ' reloads.
        cad = "UPDATE DTPedidostaller SET dtp_cantcomp=" & _Cantcomp & ", dtp_Precio=" & _precio & " Where dtp_id=" & _coddetasiento
        cls.actualizaDato(cad)

        ' Needs a selected order, because the reload is filtered by its id.
        Dim cod As Long = DgvOCs.Item("Oc_id", DgvOCs.CurrentCell.RowIndex).Value
        cad = "Select dtp_id,Cantcomp,Articulo,Precio,Importe from V_DTPedidos where NroOc=" & cod
        ' The reload itself must not count as an edit, or it saves and reloads again without end.
        RemoveHandler DgvDtOC.CellValueChanged, AddressOf DgvDtOC_CellValueChanged
        cls.LLenarGridview(DgvDtOC, cad)
        AddHandler DgvDtOC.CellValueChanged, AddressOf DgvDtOC_CellValueChanged

    End Sub
    Private Sub BtnRecalcular_Click(sender As Object, e As EventArgs) Handles BtnRecalcular.Click
        Dim total As Single

        For Each c As DataGridViewRow In DgvDtOC.Rows
            ' Column 4 is Importe in the order-line query's column order. Val counts empty cells
            ' as 0.
            total += Val(c.Cells(4).Value)
        Next
        LblTotal.Text = FormatNumber(total.ToString, 2, , , TriState.True)
        ' The total is treated as including 18% tax. For example, 118 gives a subtotal of 118 /
        ' 1.18 = 100.00 and tax of 100 × 0.18 = 18.00.
        lblsubtotal.Text = FormatNumber(CType(total.ToString, Double) / 1.18, 2, , , TriState.True)
        lbligv.Text = FormatNumber(CType(total.ToString, Double) / 1.18 * 0.18, 2, , , TriState.True)
        ' Writes the gross total to the order and its provisions, keyed by LblNroOC, which was set
        ' when the order was selected.
        cad = "UPDATE Compras Set Oc_monto=" & total & " Where Oc_id=" & LblNroOC.Text

        cls.actualizaDato(cad)
        cad = "UPDATE ProvisionPAgos Set prov_monto=" & total & " WHERE prov_origen_id=" & LblNroOC.Text
        cls.actualizaDato(cad)
    End Sub

    Private Sub DgvDtOC_SelectionChanged(sender As Object, e As EventArgs) Handles DgvDtOC.SelectionChanged
        ' Shows the same total, subtotal and tax as BtnRecalcular without writing anything.
        Dim tot As Single
        For Each c As DataGridViewRow In DgvDtOC.Rows
            tot += Val(c.Cells(4).Value)
        Next
        LblTotal.Text = FormatNumber(tot.ToString, 2, , , TriState.True)
        lblsubtotal.Text = FormatNumber(CType(tot.ToString, Double) / 1.18, 2, , , TriState.True)
        lbligv.Text = FormatNumber(CType(tot.ToString, Double) / 1.18 * 0.18, 2, , , TriState.True)

    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' Inclusive id range, limited to requests in the AUTORIZADO state; Val makes blank bounds
        ' 0.
        cad = "select ped_id  from PedidosTaller where ped_id>=" & Val(TextBox1.Text) & " and ped_id<=" & Val(TextBox2.Text) & " and ped_estado='AUTORIZADO'"
        cls.LLenarGridview(DataGridView1, cad)
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
        Dim pedido As Integer
        If DataGridView1.CurrentCell Is Nothing Then Exit Sub
        ' Column 0 is ped_id, the only column the query returns.
        pedido = DataGridView1.Item(0, DataGridView1.CurrentCell.RowIndex).Value
        ' Counts all lines of the request and the lines still in 'Pedido'. Selecting a row
        ' therefore writes to the database whenever a pending line exists.
        lbltot.Text = CType(cls.buscarDato("SELECT COUNT(DTP_ESTADO) FROM DTPedidostaller WHERE   dtp_ped_id =" & pedido), String)
        lblpen.Text = CType(cls.buscarDato("SELECT COUNT(DTP_ESTADO) FROM DTPedidostaller WHERE  DTP_ESTADO='Pedido' AND dtp_ped_id =" & pedido), String)

        If Val(lblpen.Text) > 0 Then
            ' One or more pending lines turn the whole request to PENDIENTE; with none, the state
            ' is left unchanged.
            cad = "UPDATE PEDIDOSTALLER SET PED_ESTADO='PENDIENTE' WHERE PED_ID=" & pedido

            cls.actualizaDato(cad)
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim pedido As Integer
        ' Applies the same pending-line check as the selection handler to every loaded request in
        ' one pass.
        For Each row As DataGridViewRow In DataGridView1.Rows
            If row IsNot Nothing Then

                pedido = row.Cells(0).Value
                lbltot.Text = CType(cls.buscarDato("SELECT COUNT(DTP_ESTADO) FROM DTPedidostaller WHERE   dtp_ped_id =" & pedido), String)
                lblpen.Text = CType(cls.buscarDato("SELECT COUNT(DTP_ESTADO) FROM DTPedidostaller WHERE  DTP_ESTADO='Pedido' AND dtp_ped_id =" & pedido), String)

                If Val(lblpen.Text) > 0 Then
                    cad = "UPDATE PEDIDOSTALLER SET PED_ESTADO='PENDIENTE' WHERE PED_ID=" & pedido

                    cls.actualizaDato(cad)
                End If
            End If
        Next

    End Sub
    Private Sub DgvProvision_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvProvision.CellContentClick
        ' Clicking a provision cell sets LblProv, the provision that Button3 will mark.
        LblProv.Text = CType(DgvProvision.Rows(DgvProvision.CurrentRow.Index).Cells("prov_id").Value, String)
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim provision As Long
        ' Val makes an empty label 0, so the update then looks for provision 0.
        provision = Val(LblProv.Text)
        Dim codofr As Long = DgvOCs.Item("Oc_id", DgvOCs.CurrentCell.RowIndex).Value

        ' Sets prov_estado, not prov_estpago, so LblEstaPago and the CANCELADO checks do not
        ' change.
        cad = "UPDATE ProvisionPagos SET prov_estado='CANCELADO' WHERE PROV_ID=" & provision
        cls.actualizaDato(cad)

        ' Reloads the provisions grid for the selected order so the new state shows.
        cad = "select prov_id,prov_fecha,prov_origen_id,prov_tpmoneda,prov_monto,prov_estado,prov_estpago,prov_NroCuota,prov_FormaPago from ProvisionPagos where prov_origen_id=" & codofr
        cls.LLenarGridview(DgvProvision, cad)

    End Sub

    Private Sub BtnAutoriza_Click(sender As Object, e As EventArgs) Handles BtnAutoriza.Click

    End Sub

    Private Sub GroupBox3_Enter(sender As Object, e As EventArgs) Handles GroupBox3.Enter

    End Sub
End Class
