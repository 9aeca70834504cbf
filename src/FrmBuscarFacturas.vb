''' <summary>
''' When Enter is pressed in TxtRuc, looks up the supplier name for that tax ID, shows it in
''' LblRazon, and lists that supplier's invoiced purchases in DgvFacturados. Both queries use the
''' RUC text with its single quotes doubled.
''' </summary>
Public Class FrmBuscarFacturas

    Dim cls As New clsBd
    Dim cad As String
    Dim xnew As Boolean

    Private Sub TxtRuc_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtRuc.KeyPress
        ' Runs only on Enter; an empty result or the "0" that buscarDatostr gives for no row
        ' reads as a missing supplier.
        If e.KeyChar = Chr(13) Then
            LblRazon.Text = ""
            ' Doubling single quotes keeps a RUC that contains an apostrophe inside the SQL string
            ' literal.
            cad = "select distinct Proveedor from v_compras where RucProv ='" & Replace(TxtRuc.Text, "'", "''") & "'"

            LblRazon.Text = cls.buscarDatostr(cad)

            If LblRazon.Text = "" OrElse LblRazon.Text = "0" Then
                MsgBox("Proveedor no Existe", MsgBoxStyle.Information, "Validar Proveedor")
            Else
                ' This runs only after the supplier name was found. "Factura is not null" limits
                ' the grid to purchases that already carry an invoice.
                cad = "select NroPedido,NroOrden,FechaAbono,CCostos,Unidad,Placa,Monto,Estado,Factura  from v_compras where RucProv ='" & Replace(TxtRuc.Text, "'", "''") & "' and Factura  is not null"
                cls.LLenarGridview(DgvFacturados, cad)

            End If
        End If
    End Sub

    Private Sub TxtRuc_TextChanged(sender As Object, e As EventArgs) Handles TxtRuc.TextChanged

    End Sub

    Private Sub FrmBuscarFacturas_Load(sender As Object, e As EventArgs) Handles MyBase.Load


    End Sub
End Class
