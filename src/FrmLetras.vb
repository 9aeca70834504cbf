Imports System.Data.SqlClient

''' <summary>
''' Read-only list of the bills (Letras) of each purchase and their payment state.
''' </summary>
Public Class FrmLetras

    Private Sub FrmLetras_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        buscar()
    End Sub

    Private Sub buscar()
        Dim cad As String = "Select Origenid As OC, Id, NroCuotas As Cuota, FechaVcto, Proveedor, NroRuc, Moneda, Monto, EstPago, Documento, NroDoc " &
            "From V_ProvisionPagos Where FormaPago='Letras'"
        If IsNumeric(TxtBuscar.Text) Then
            cad &= " And Origenid=@oc"
        Else
            cad &= " And Proveedor like @dato"
        End If
        If ChkPendientes.Checked Then cad &= " And EstPago<>'CANCELADO'"
        cad &= " Order by Origenid, NroCuotas"
        Dim da As New SqlDataAdapter(cad, cadenasql)
        da.SelectCommand.Parameters.AddWithValue("@oc", Val(TxtBuscar.Text))
        da.SelectCommand.Parameters.AddWithValue("@dato", "%" & TxtBuscar.Text & "%")
        Dim dt As New DataTable
        da.Fill(dt)
        DgvLetras.DataSource = dt

        Dim soles As Double = 0
        Dim dolares As Double = 0
        For Each fila As DataRow In dt.Rows
            If ("" & fila("EstPago")).ToUpper <> "CANCELADO" Then
                If ("" & fila("Moneda")).ToUpper = "SOLES" Then
                    soles += CDbl(If(IsDBNull(fila("Monto")), 0, fila("Monto")))
                Else
                    dolares += CDbl(If(IsDBNull(fila("Monto")), 0, fila("Monto")))
                End If
            End If
        Next
        LblTotal.Text = "Por pagar :  S/ " & Format(soles, "#,##0.00") & "    US$ " & Format(dolares, "#,##0.00")
    End Sub

    Private Sub BtnBuscar_Click(sender As Object, e As EventArgs) Handles BtnBuscar.Click
        buscar()
    End Sub

    Private Sub TxtBuscar_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtBuscar.KeyDown
        If e.KeyCode = Keys.Enter Then buscar()
    End Sub

    Private Sub ChkPendientes_CheckedChanged(sender As Object, e As EventArgs) Handles ChkPendientes.CheckedChanged
        buscar()
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Close()
    End Sub
End Class
