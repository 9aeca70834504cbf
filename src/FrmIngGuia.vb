''' <summary>
''' Records a delivery guide number for the purchase order selected in FrmIngAlmacen and posts that
''' order's checked detail lines into inventory. On load it fills the warehouse combo and the detail
''' grid with the order's lines not yet 'REGISTRADO'. Confirming stamps the guide on the order and
''' marks it 'REGISTRADO', then RegArticulo handles each checked line: it inserts an inventory row,
''' updates the article-warehouse record through actualizalmacen and marks the detail line. After
''' that FrmIngAlmacen's list is reloaded and the form closes. The shared field cad carries SQL text
''' from step to step.
''' </summary>
Public Class FrmIngGuia
    Dim cls As New clsBd
    Dim cad As String
    Dim xnew As Boolean
    Dim nroped, nrocom As Long
    Dim nomprov As String
    Private Sub FrmIngGuia_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TxtGuia.CharacterCasing = CharacterCasing.Upper
        Dim tipo As String
        tipo = cls.buscarDatostr("Select Loc_Terminal From Locales Where Loc_id=" & xloc_id)
        ' Locals whose terminal is "Lima" or "San Eugenio" see every warehouse. Any other
        ' terminal, say "Ica", sees only warehouses with Loc_Terminal='Ica'.
        If tipo = "Lima" Or tipo = "San Eugenio" Then
            cad = "Select Loc_Nombre from Locales where loc_TipoArea  ='Almacen' "
        Else
            cad = "Select Loc_Nombre from Locales where loc_TipoArea  ='Almacen' and Loc_Terminal='" & Replace(tipo, "'", "''") & "'"
        End If
        cls.LlenarCBO(CboAlmacen, cad)
        cargardgvdetpedido()
        TxtGuia.Focus()
    End Sub
    Private Sub cargardgvdetpedido()
        Try
            ' Reads the order, purchase and supplier from FrmIngAlmacen's current row. If that
            ' fails, the exception is discarded, leaving the grid and labels unfilled.
            nroped = FrmIngAlmacen.DgvPedidos.Item("nroped", FrmIngAlmacen.DgvPedidos.CurrentCell.RowIndex).Value
            nrocom = FrmIngAlmacen.DgvPedidos.Item("NroCom", FrmIngAlmacen.DgvPedidos.CurrentCell.RowIndex).Value
            nomprov = FrmIngAlmacen.DgvPedidos.Item("Proveedor", FrmIngAlmacen.DgvPedidos.CurrentCell.RowIndex).Value
            cad = "Select dtp_id,cantcomp,Articulo,art_id,Precio from v_Dtpedidos where estadodetalle<>'REGISTRADO' AND  NroOc=" & nrocom
            cls.LLenarGridview(DgvDetPedidos, cad)
            LblPedido.Text = nroped
            LblCompra.Text = nrocom
            LblProveedor.Text = nomprov
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnConfirma_Click(sender As Object, e As EventArgs) Handles BtnConfirma.Click
        ' Both a guide number and a warehouse are required before anything is written.
        If TxtGuia.Text = "" Or CboAlmacen.Text = "" Then
            MsgBox("FALTAN DATOS VERIFICAR NRO GUIA 0 ALMACEN", MsgBoxStyle.Critical, "FALTA DATOS")
            Exit Sub
        End If
        ' The order row is keyed by the purchase number shown in LblCompra, not by the order
        ' number.
        nroped = Val(LblCompra.Text)
        cad = "UPDATE Compras SET oc_guia='" & Replace(TxtGuia.Text, "'", "''") & "', oc_estado='REGISTRADO' where oc_id=" & nroped
        cls.actualizaDato(cad)
        RegArticulo()
        FrmIngAlmacen.VerPedido("AUTORIZADO", "REGISTRADO", "REGISTRADO")
        Me.Close()
    End Sub
    Private Sub RegArticulo()
        Dim cod, opera As Long
        Dim fecha As String
        fecha = Format(Now.Date, "yyyyMMdd")
        ' The warehouse id is looked up by the combo's name; this id is used for every inventory
        ' row and stock update below.
        cod = cls.buscarCodigo("Select loc_id from Locales where loc_TipoArea  ='Almacen' and Loc_nombre='" & Replace(CboAlmacen.Text, "'", "''") & "'")

        Dim nro_ped, nro_comp As Long
        nro_ped = Val(LblPedido.Text)
        nro_comp = Val(LblCompra.Text)
        Dim inv_cantidad, inv_preciou As Double
        Dim med_codigo, art_id As Long
        Dim centcosto As Integer
        Dim tipoMov, inv_tipoDoc As Integer
        Dim i As Integer
        Dim lote As String
        tipoMov = 1
        inv_tipoDoc = 1
        ' The cost centre is read once from the purchase and applied to every posted line.
        centcosto = cls.buscarDato("Select oc_Cc_id from Compras where oc_id=" & nro_comp)
        For i = 0 To DgvDetPedidos.RowCount - 1
            Dim estado As Boolean = DgvDetPedidos.Rows(i).Cells("check").Value
            Dim cod1 As Long
            ' Fetched inside the loop so each insert's id is derived from the max inv_id after the
            ' previous row was written.
            cod1 = cls.generarCodigo("Select isnull(max(inv_id),0) from Inventario")
            art_id = DgvDetPedidos.Rows(i).Cells("art_id").Value
            inv_cantidad = DgvDetPedidos.Rows(i).Cells("cantcomp").Value
            med_codigo = DgvDetPedidos.Rows(i).Cells("dtpid").Value
            inv_preciou = DgvDetPedidos.Rows(i).Cells("Precio").Value
            If estado = True Then
                ' Positional INSERT with ten values, so it depends on Inventario's column order;
                ' tipoMov and inv_tipoDoc are both fixed at 1.
                cad = "INSERT INTO inventario VALUES (" & cod1 & "," & cod & "," & nro_comp & ",'" & fecha & "'," & tipoMov & "," & art_id & "," & inv_cantidad & "," & inv_preciou & "," & inv_tipoDoc & "," & centcosto & ")"
                cls.actualizaDato(cad)
                actualizalmacen(cod, art_id, inv_cantidad)
                cad = med_codigo & "," & nro_comp & ", 'REGISTRADO'"
                cls.GuardarDatos("spDtPDtC_update " & cad)
            End If
        Next
    End Sub
    Private Sub actualizalmacen(alm_id As Integer, art_id As Long, stock As Double)
        Dim id As Long
        ' Finds the link between article and warehouse. When none exists (id 0), spArtAlm_insert
        ' creates one, and actualizaDato2 returns the id used for the quantity update.
        cad = "Select ArtAlm_id from ArticuloAlmacen where ArtAlm_Art_id=" & art_id & " and ArtAlm_Alm_id=" & alm_id
        id = cls.buscarCodigo(cad)
        If id = 0 Then
            cad = art_id & "," & alm_id
            id = cls.actualizaDato2("spArtAlm_insert " & cad)
        End If
        cad = id & "," & stock
        cls.actualizaDato("spArtAlm_update " & cad)
    End Sub

    Private Sub DgvDetPedidos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvDetPedidos.CellContentClick

    End Sub

    Private Sub Label3_Click(sender As Object, e As EventArgs) Handles Label3.Click

    End Sub
End Class
