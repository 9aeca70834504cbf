''' <summary>
''' Lists purchase orders from the v_ComprasAlma view and routes the selected one to warehouse
''' entry, invoicing or validation forms. VerPedido builds a SQL string from up to three states, the
''' DtpInicio–DtpFin date range and, for most locations, the xlocal value. It then hands that string
''' and DgvPedidos to cls.LLenarGridview. Load, BtnBuscar and BtnVer all reload through VerPedido,
''' while BtnBusPedido queries one order number directly. The SelectionChanged handler decides which
''' action buttons are visible and enabled for the current row, and BtnIngAlmacen re-checks the
''' state before opening FrmIngGuia.
''' </summary>
Public Class FrmIngAlmacen
    Private cls As New clsBd
    Private cad As String
    Dim xnew As Boolean
    Dim finicio As String
    Dim ffin As String
    Dim frango As String
    Private Sub FrmIngAlmacen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Sets the start date to 1900, so the first load effectively has no lower date bound.
        DtpInicio.Value = "1900/01/01 00:00:00"
        ' estado3 repeats REGISTRADO, so only AUTORIZADO and REGISTRADO rows are matched.
        VerPedido("AUTORIZADO", "REGISTRADO", "REGISTRADO")
        DtpInicio.Enabled = True
        DtpFin.Enabled = True
    End Sub
    Public Sub VerPedido(ByVal estado1 As String, estado2 As String, estado3 As String)
        Dim n As Integer = 0
        ' CurrentRow is Nothing before the grid has rows; the empty Catch leaves n at 0, so the
        ' first row is reselected.
        Try
            n = DgvPedidos.CurrentRow.Index
        Catch ex As Exception
        End Try
        ' Dates become yyyyMMdd text, so 2019/01/01 gives '20190101', which sorts correctly as a
        ' string against fechasol.
        finicio = Format(DtpInicio.Value, "yyyyMMdd")
        ffin = Format(DtpFin.Value, "yyyyMMdd")
        frango = "(fechasol>='" & finicio & "' and fechasol<='" & ffin & "')"
        ' These three xlocal values see every location; any other value adds a nomtaller=xlocal
        ' filter. Single quotes are doubled for the SQL literal.
        If xlocal = "Sistemas" Or xlocal = "Taller-Lima" Or xlocal = "Logistica" Then
            cad = "Select  Oc_id as NroCompra,NroPedido as Ped_id,fechasol,fechaorden,RucProv,Proveedor,Monto,estado,FormaPago,Tipomoneda,DTFormapago,ccostos,unidad,placa,nomtaller,empsol,importancia,usuariosol,Nro_Orden from v_ComprasAlma where (estado='" & Replace(estado1, "'", "''") & "'OR estado='" & Replace(estado2, "'", "''") & "'OR estado='" & Replace(estado3, "'", "''") & "') and " & frango & "   order by fechasol desc,1 desc"
        Else
            cad = "Select  Oc_id as NroCompra,NroPedido as Ped_id,fechasol,fechaorden,RucProv,Proveedor,Monto,estado,FormaPago,Tipomoneda,DTFormapago,ccostos,unidad,placa,nomtaller,empsol,importancia,usuariosol,Nro_Orden from v_ComprasAlma where (estado='" & Replace(estado1, "'", "''") & "'OR estado='" & Replace(estado2, "'", "''") & "'OR estado='" & Replace(estado3, "'", "''") & "') and " & frango & " AND nomtaller='" & Replace(xlocal, "'", "''") & "'  order by fechasol desc,1 desc"
        End If
        Try
            cls.LLenarGridview(DgvPedidos, cad)
            ' Restores the scroll position and selection to the row index saved before the reload;
            ' if the new result has fewer rows, the exception is swallowed.
            DgvPedidos.FirstDisplayedScrollingRowIndex = n
            DgvPedidos.Rows(n).Selected = True
            DgvPedidos.CurrentCell = DgvPedidos.Rows(n).Cells(0)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnBuscar_Click(sender As Object, e As EventArgs) Handles BtnBuscar.Click
        VerPedido("AUTORIZADO", "REGISTRADO", "REGISTRADO")
    End Sub

    Public Sub BtnVer_Click(sender As Object, e As EventArgs) Handles BtnVer.Click
        ' Moves the start date to 2019 before reloading, narrowing the range compared with the
        ' Load default.
        DtpInicio.Value = "2019/01/01 00:00:00"
        VerPedido("AUTORIZADO", "REGISTRADO", "REGISTRADO")
    End Sub

    Private Sub BtnBusPedido_Click(sender As Object, e As EventArgs) Handles BtnBusPedido.Click
        Dim xPedido As Integer
        ' Val yields 0 for non-numeric text such as "abc", which falls to the message; "12x"
        ' yields 12.
        xPedido = Val(TxtNPedido.Text)
        If xPedido >= 1 Then
            ' Searches by order number only, ignoring the date range and the xlocal filter.
            cad = "Select  Oc_id as NroCompra,NroPedido as Ped_id,fechasol,fechaorden,RucProv,Proveedor,Monto,estado,FormaPago,Tipomoneda,DTFormapago,ccostos,unidad,placa,nomtaller,empsol,importancia,usuariosol,Nro_Orden from v_ComprasAlma where (estado='AUTORIZADO' OR estado='REGISTRADO') and NroPedido=" & xPedido & " order by fechasol desc,1 desc"
            cls.LLenarGridview(DgvPedidos, cad)
        Else
            MsgBox("PEDIDO no Existe para su registro, Verifique sus Datos", MsgBoxStyle.Information, "Aviso de Advertencia")
        End If
    End Sub

    Private Sub BtnIngAlmacen_Click(sender As Object, e As EventArgs) Handles BtnIngAlmacen.Click
        If DgvPedidos.CurrentCell Is Nothing Then Exit Sub
        ' Guards the warehouse entry: a REGISTERED order cannot be entered again.
        If DgvPedidos("Estado", DgvPedidos.CurrentCell.RowIndex).Value = "REGISTRADO" Then
            MsgBox("ORDEN YA SE ENCUENTRA REGISTRADA", MsgBoxStyle.Information, "ADVERTENCIA")
            Exit Sub
        End If
        FrmIngGuia.Show()
    End Sub

    Private Sub BtnIngFacturacion_Click(sender As Object, e As EventArgs) Handles BtnIngFacturacion.Click
        If DgvPedidos.CurrentCell Is Nothing Then Exit Sub
        FrmIngFact.Show()
    End Sub

    Private Sub BtnRendicion_Click(sender As Object, e As EventArgs) Handles BtnRendicion.Click
        FrmValidacionPedido.Show()
    End Sub

    Private Sub GrpCriterios_Enter(sender As Object, e As EventArgs) Handles GrpCriterios.Enter

    End Sub

    Private Sub DgvPedidos_SelectionChanged(sender As Object, e As EventArgs) Handles DgvPedidos.SelectionChanged
        Try
            Dim xruc As String
            ' An 11-character RucProv shows the warehouse and invoicing buttons; any other length
            ' shows only BtnRendicion.
            xruc = DgvPedidos.Item("RucProv", DgvPedidos.CurrentCell.RowIndex).Value
            If Len(xruc) = 11 Then
                BtnIngAlmacen.Visible = True
                BtnIngFacturacion.Visible = True
                BtnIngAlmacen.Enabled = True
                BtnIngFacturacion.Enabled = True
                BtnIngFacturacion.BackColor = SystemColors.Control
                BtnIngAlmacen.BackColor = SystemColors.Control

                Dim xestado As String
                xestado = DgvPedidos.Item("Estado", DgvPedidos.CurrentCell.RowIndex).Value
                ' AUTORIZADO allows only warehouse entry; any other state allows only invoicing.
                If xestado = "AUTORIZADO" Then
                    BtnIngFacturacion.Enabled = False
                    BtnIngFacturacion.BackColor = SystemColors.InactiveCaption
                Else
                    BtnIngAlmacen.Enabled = False
                    BtnIngAlmacen.BackColor = SystemColors.InactiveCaption
                End If
                BtnRendicion.Visible = False
            Else
                BtnIngAlmacen.Visible = False
                BtnIngFacturacion.Visible = False
                BtnRendicion.Visible = True
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub DgvPedidos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvPedidos.CellContentClick

    End Sub
End Class
