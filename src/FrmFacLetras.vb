Imports System.Data.SqlClient

''' <summary>
''' Splits the payment provision of an invoiced purchase on Letras terms into bills (cuotas),
''' each with its due date and amount. FrmRegPagos then lists and pays them under "Letras".
''' </summary>
Public Class FrmFacLetras
    Dim cls As New clsBd
    ''' <summary>
    ''' Sum of the selected OC's provision amounts, set by verProvisiones; BtnGenerar splits it into
    ''' bills and refuses to run while it is zero or less.
    ''' </summary>
    Dim total As Double

    Private Sub FrmFacLetras_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DtpPrimera.Value = Now.Date.AddDays(30)
        buscar()
    End Sub

    Private Sub buscar()
        Dim cad As String = "Select oc_id, NroPedido, Proveedor, RucProv, Factura, Tipomoneda, Monto, Estado From V_Compras " &
            "Where FormaPago='Letras' And (Estado='FACTURADO' Or Estado='COMPRA')"
        ' Numeric text is taken as an OC number and any other text as part of the supplier name;
        ' empty text is not numeric and becomes '%%', which lists every supplier.
        If IsNumeric(TxtBuscar.Text) Then
            cad &= " And oc_id=@oc"
        Else
            cad &= " And Proveedor like @dato"
        End If
        cad &= " Order by oc_id desc"
        Dim da As New SqlDataAdapter(cad, cadenasql)
        da.SelectCommand.Parameters.AddWithValue("@oc", Val(TxtBuscar.Text))
        da.SelectCommand.Parameters.AddWithValue("@dato", "%" & TxtBuscar.Text & "%")
        Dim dt As New DataTable
        da.Fill(dt)
        DgvCompras.DataSource = dt
        ' An empty result raises no selection change, so provisions are refreshed here;
        ' ocSeleccionada then returns 0, which leaves no rows and total at 0.
        If dt.Rows.Count = 0 Then verProvisiones()
    End Sub

    Private Function ocSeleccionada() As Long
        If DgvCompras.CurrentRow Is Nothing Then Return 0
        ' A null oc_id cell also yields 0, which every caller treats as no selection.
        Return Val("" & DgvCompras.CurrentRow.Cells("oc_id").Value)
    End Function

    Private Sub verProvisiones()
        Dim da As New SqlDataAdapter("Select prov_id As Id, prov_NroCuota As Cuota, prov_fechavence As Vence, prov_monto As Monto, prov_tpmoneda As Moneda, prov_estpago As EstPago " &
            "From ProvisionPagos Where prov_origen_id=@oc Order by prov_NroCuota, prov_id", cadenasql)
        da.SelectCommand.Parameters.AddWithValue("@oc", ocSeleccionada())
        Dim dt As New DataTable
        da.Fill(dt)
        DgvProvision.DataSource = dt
        total = 0
        For Each fila As DataRow In dt.Rows
            total += CDbl(fila("Monto"))
        Next
        TxtMonto.Text = Format(total, "0.00")
        ' A generated schedule is dropped whenever the provisions are reloaded, so BtnGuardar
        ' cannot save bills built for a different OC or an older total.
        DgvLetras.DataSource = Nothing
    End Sub

    Private Sub BtnBuscar_Click(sender As Object, e As EventArgs) Handles BtnBuscar.Click
        buscar()
    End Sub

    Private Sub TxtBuscar_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtBuscar.KeyDown
        If e.KeyCode = Keys.Enter Then buscar()
    End Sub

    Private Sub DgvCompras_SelectionChanged(sender As Object, e As EventArgs) Handles DgvCompras.SelectionChanged
        verProvisiones()
    End Sub

    Private Sub BtnGenerar_Click(sender As Object, e As EventArgs) Handles BtnGenerar.Click
        Dim n As Integer = CInt(NudCuotas.Value)
        Dim dias As Integer = Val(TxtDias.Text)
        If ocSeleccionada() = 0 Or total <= 0 Then
            MsgBox("Seleccione una compra con provision de pago", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If dias <= 0 Then
            MsgBox("Ingrese los dias entre letras", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim dt As New DataTable
        dt.Columns.Add("Cuota", GetType(Integer))
        dt.Columns.Add("Vence", GetType(Date))
        dt.Columns.Add("Monto", GetType(Double))
        ' The last bill absorbs the rounding. For example, total 1000 in 3 bills gives 333.33,
        ' 333.33 and 1000 - 666.66 = 333.34, so the bills add up exactly to the total. Bill i
        ' falls due dias*(i-1) days after the first date.
        Dim cuota As Double = Math.Round(total / n, 2)
        For i As Integer = 1 To n
            If i < n Then
                dt.Rows.Add(i, DtpPrimera.Value.Date.AddDays(dias * (i - 1)), cuota)
            Else
                dt.Rows.Add(i, DtpPrimera.Value.Date.AddDays(dias * (i - 1)), Math.Round(total - cuota * (n - 1), 2))
            End If
        Next
        DgvLetras.DataSource = dt
    End Sub

    Private Sub BtnGuardar_Click(sender As Object, e As EventArgs) Handles BtnGuardar.Click
        Dim oc As Long = ocSeleccionada()
        Dim letras As DataTable = TryCast(DgvLetras.DataSource, DataTable)
        If oc = 0 Or letras Is Nothing OrElse letras.Rows.Count = 0 Then
            MsgBox("Genere primero las letras de una compra", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Using cn As New SqlConnection(cadenasql)
            cn.Open()
            ' The schedule may be replaced only while every existing provision of the OC is still
            ' PENDIENTE.
            Dim cmd As New SqlCommand("Select count(*) From ProvisionPagos Where prov_origen_id=@oc And prov_estpago<>'PENDIENTE'", cn)
            cmd.Parameters.AddWithValue("@oc", oc)
            If CInt(cmd.ExecuteScalar()) > 0 Then
                MsgBox("La compra tiene letras pagadas o en proceso de pago, no se puede modificar", MsgBoxStyle.Critical)
                Exit Sub
            End If

            ' The first provision of the OC is the model of every bill: the columns are copied by
            ' position, as the table is filled by position elsewhere.
            Dim da As New SqlDataAdapter("Select * From ProvisionPagos Where prov_origen_id=@oc Order by prov_id", cn)
            da.SelectCommand.Parameters.AddWithValue("@oc", oc)
            Dim modelo As New DataTable
            da.Fill(modelo)
            If modelo.Rows.Count = 0 Then
                MsgBox("La compra no tiene provision de pago", MsgBoxStyle.Critical)
                Exit Sub
            End If
            If MsgBox("Se registraran " & letras.Rows.Count & " letras para la OC " & oc & ". Continuar?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Generar Letras") = MsgBoxResult.No Then
                Exit Sub
            End If
            ' valores holds the first provision's column values in table order; it is reused for
            ' every new bill, with only positions 0, 8, 10 and 15 (id, due date, amount, bill
            ' number) changed.
            Dim valores() As Object = modelo.Rows(0).ItemArray
            Dim id0 As Long = valores(0)

            ' Every provision except the first is deleted; cmd still carries @oc from the count
            ' query, and @id is added beside it.
            cmd.CommandText = "Delete From ProvisionPagos Where prov_origen_id=@oc And prov_id<>@id"
            cmd.Parameters.AddWithValue("@id", id0)
            cmd.ExecuteNonQuery()

            cmd.Parameters.Clear()
            ' The kept row becomes bill 1, with the first generated due date and amount.
            cmd.CommandText = "Update ProvisionPagos Set prov_fechavence=@vence, prov_monto=@monto, prov_NroCuota=1 Where prov_id=@id"
            cmd.Parameters.AddWithValue("@vence", letras.Rows(0)("Vence"))
            cmd.Parameters.AddWithValue("@monto", letras.Rows(0)("Monto"))
            cmd.Parameters.AddWithValue("@id", id0)
            cmd.ExecuteNonQuery()

            ' Bills 2 to n are inserted as copies of the model; for example, three bills run the
            ' loop for i = 1 and 2 and insert two rows.
            For i As Integer = 1 To letras.Rows.Count - 1
                valores(0) = cls.generarCodigo("Select isnull(max(prov_id),0) From ProvisionPagos")
                valores(8) = letras.Rows(i)("Vence")
                valores(10) = letras.Rows(i)("Monto")
                valores(15) = letras.Rows(i)("Cuota")
                cmd.Parameters.Clear()
                Dim lista As String = ""
                ' One parameter per column, @c0 to @cN, in column order, because the Insert has no
                ' column list and relies on that order matching the table.
                For j As Integer = 0 To valores.Length - 1
                    lista &= If(j > 0, ",", "") & "@c" & j
                    cmd.Parameters.AddWithValue("@c" & j, valores(j))
                Next
                cmd.CommandText = "Insert Into ProvisionPagos Values (" & lista & ")"
                cmd.ExecuteNonQuery()
            Next

            cmd.Parameters.Clear()
            ' Every provision of the OC, the kept first one included, is marked with the Letras
            ' payment form.
            cmd.CommandText = "Update ProvisionPagos Set prov_FormaPago='Letras' Where prov_origen_id=@oc"
            cmd.Parameters.AddWithValue("@oc", oc)
            cmd.ExecuteNonQuery()
        End Using

        MsgBox("Letras registradas", MsgBoxStyle.Information)
        ' The reload shows the saved bills and clears the generated grid.
        verProvisiones()
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Close()
    End Sub
End Class
