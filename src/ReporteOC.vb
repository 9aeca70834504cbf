' Shows a purchase-order report for the order whose Oc_id the caller puts in id before the form
' loads. On load, one row is read from V_Compras through clsBd, and the form closes if there is
' none. Otherwise the columns, the caller-supplied lblSolicitica and the computed tax and total
' become named parameters of ReportViewer1's local report, which is then refreshed.
Imports Microsoft.Reporting.WinForms

Public Class ReporteOC
    ''' <summary>
    ''' Must be set before the form is shown, since Load appends it straight into the WHERE clause.
    ''' </summary>
    Public id As Long
    Public lblSolicitica As String, montoTotal As String
    Private cls As New clsBd
    Private Sub ReporteOC_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim cad As String
        Dim tb As New DataTable

        cad = "select Oc_id, Fechasol,RucProv,Proveedor,CCostos,AreaTaller,Unidad,Placa,Monto,locAlmacen,UsuarioAutoriza," &
        "Estado,Tipomoneda,FormaPago,CorrelativoOC,UsuarioReg from V_Compras Where Oc_id=" & id

        tb = cls.LlenarDT(cad)
        ' An unknown id gives no rows, so the form closes without rendering anything.
        If tb.Rows.Count = 0 Then
            Me.Close()
        Else
            ' Columns are read by their position in the SELECT list, so reordering the query
            ' shifts every value. Prefixing with an empty string turns a database null in CCostos
            ' or locAlmacen into empty text.
            Dim ruc As String = tb.Rows(0).Item(2),
            prov As String = tb.Rows(0).Item(3),
            ccostos As String = "" & tb.Rows(0).Item(4),
                unidad As String = tb.Rows(0).Item(6),
                placa As String = tb.Rows(0).Item(7),
                locAlma As String = "" & tb.Rows(0).Item(9),
                tipoMoneda As String = tb.Rows(0).Item(12),
                fPago As String = tb.Rows(0).Item(13),
                ncorre As String = tb.Rows(0).Item(14),
                solicita As String = lblSolicitica

            ' Tax is 18% of Monto rounded to cents, and the total is rounded again; for Monto
            ' 250.55, igv is 45.10 and total 295.65, which Letras receives for the amount in
            ' words.
            Dim monto As Double = tb.Rows(0).Item(8), igv As Double = Math.Round(monto * 0.18, 2), total As Double = Math.Round(monto + igv, 2), montoLetras As String = Letras(total)
            Dim parRuc As New ReportParameter("parRuc", ruc)
            Dim parProv As New ReportParameter("parProv", prov)
            Dim parCcostos As New ReportParameter("parCcostos", ccostos)
            Dim parlocAlmacen As New ReportParameter("parlocAlmacen", locAlma)
            Dim parTipoMoneda As New ReportParameter("parTipoMoneda", tipoMoneda)
            Dim parCorrelativoOC As New ReportParameter("parCorrelativoOC", ncorre)
            Dim parPlaca As New ReportParameter("parPlaca", placa)
            Dim parUnidad As New ReportParameter("parUnidad", unidad)
            Dim parFormaPago As New ReportParameter("parFormaPago", fPago)
            Dim psolicita As New ReportParameter("psolicita", solicita)
            Dim pmontoTotal As New ReportParameter("pmontoTotal", monto)
            Dim parIgv As New ReportParameter("parigv", igv)
            Dim parTotal As New ReportParameter("parTotal", total)
            Dim parLetras As New ReportParameter("parLetras", UCase(montoLetras))

            ' Each parameter name must match one declared in the report definition.
            ReportViewer1.LocalReport.SetParameters(parRuc)
            ReportViewer1.LocalReport.SetParameters(parProv)
            ReportViewer1.LocalReport.SetParameters(parCcostos)
            ReportViewer1.LocalReport.SetParameters(parlocAlmacen)
            ReportViewer1.LocalReport.SetParameters(parTipoMoneda)
            ReportViewer1.LocalReport.SetParameters(parCorrelativoOC)
            ReportViewer1.LocalReport.SetParameters(parPlaca)
            ReportViewer1.LocalReport.SetParameters(parUnidad)
            ReportViewer1.LocalReport.SetParameters(parFormaPago)
            ReportViewer1.LocalReport.SetParameters(psolicita)
            ReportViewer1.LocalReport.SetParameters(pmontoTotal)
            ReportViewer1.LocalReport.SetParameters(parIgv)
            ReportViewer1.LocalReport.SetParameters(parTotal)
            ReportViewer1.LocalReport.SetParameters(parLetras)

            ReportViewer1.RefreshReport()
            ReportViewer1.RefreshReport()
            ReportViewer1.RefreshReport()
            ReportViewer1.RefreshReport()
            ReportViewer1.RefreshReport()

        End If
    End Sub

    Private Sub ReportViewer1_Load(sender As Object, e As EventArgs)

    End Sub
End Class
