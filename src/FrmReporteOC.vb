' Builds and shows a purchase-order report when the form loads. The detail rows come from the
' SpDTCompra procedure and are bound as report dataset "DataSet1". One header row is read from
' V_Compras; subtotal and tax are derived from it, and its values go to the report as parameters
' before the viewer refreshes. The caller must set id, and lblSolicitica, before showing the form,
' because Load reads them only once.
Imports Microsoft.Reporting.WinForms
Public Class FrmReporteOC
    ''' <summary>
    ''' Runs both queries through LlenarDT, which returns DataTables.
    ''' </summary>
    Dim cls As New clsBd
    Public id As Long
    Public lblSolicitica, montoTotal As String
    Private Sub FrmReporteOC_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim qReporte As String
        ' Detail rows for the order id, passed to the procedure as its argument.
        Dim mDt As DataTable = cls.LlenarDT("SpDTCompra " & id)
        Dim rds3 As New ReportDataSource("DataSet1", mDt)

        ' Clearing first leaves this dataset as the only source bound under "DataSet1".
        ReportViewer1.LocalReport.DataSources.Clear()
        ReportViewer1.LocalReport.DataSources.Add(rds3)


        qReporte = "select Oc_id, Fechasol,RucProv,Proveedor,CCostos,AreaTaller,Unidad,Placa,Monto,locAlmacen,UsuarioAutoriza,Estado,Moneda,FormaPago,CorrelativoOC,UsuarioReg,ProvContacto,NroCotiza,FechaAutoriza from V_Compras Where Oc_id=" & id
        Dim mDTpr As New DataTable
        mDTpr = cls.LlenarDT(qReporte)
        ' With no header row the form closes before any parameter is set.
        If mDTpr.Rows.Count = 0 Then
            Me.Close()
            Exit Sub
        End If
        Dim mDtReporte As DataTable = mDTpr
        ' The Item indexes follow the column order of the select above, for example 2 = RucProv
        ' and 8 = Monto, so reordering those columns means updating every index.
        Dim mprmRUC As String = mDtReporte.Rows(0).Item(2)
        Dim mprmProveedor As String = mDtReporte.Rows(0).Item(3)
        ' Prefixing "" turns a DBNull CCostos or locAlmacen into an empty string. The other
        ' columns are assigned straight to String and need non-null values.
        Dim mprmCcostos As String = "" & mDtReporte.Rows(0).Item(4)
        Dim mprmUnidad As String = mDtReporte.Rows(0).Item(6)
        Dim mprmplaca As String = mDtReporte.Rows(0).Item(7)
        Dim mprmlocAlmacen As String = "" & mDtReporte.Rows(0).Item(9)
        Dim mprmTipoMoneda As String = mDtReporte.Rows(0).Item(12)
        Dim mprmefpago As String = mDtReporte.Rows(0).Item(13)
        Dim mprmCorrelativoOC As String = mDtReporte.Rows(0).Item(14)
        Dim mprmProvcontacto As String = mDtReporte.Rows(0).Item(16)
        Dim msolici As String = lblSolicitica
        Dim monto As Double = mDtReporte.Rows(0).Item(8)
        ' Monto is treated as already including 18%: a Monto of 118 gives parSubtotal 100 and
        ' parigv 18, each rounded to two decimals.
        Dim mprmIgv As Double = Math.Round(monto / 1.18 * 0.18, 2)
        Dim mprmSubTotal As Double = Math.Round(monto / 1.18, 2)
        ' Letras gets the unrounded total, and its result is uppercased into parLetras.
        Dim mprmletras As String = Letras(monto)
        Dim mprmNrocotiza As String = mDtReporte.Rows(0).Item(17)
        Dim mprmFechaautoriza As String = mDtReporte.Rows(0).Item(18)
        Dim prRUC As New ReportParameter("parRuc", mprmRUC)
        Dim prProveedor As New ReportParameter("parProv", mprmProveedor)
        Dim prCcostos As New ReportParameter("parCcostos", mprmCcostos)
        Dim prlocAlmacen As New ReportParameter("parlocAlmacen", mprmlocAlmacen)
        Dim prTipoMoneda As New ReportParameter("parTipoMoneda", mprmTipoMoneda)
        Dim prCorrelativoOC As New ReportParameter("parCorrelativoOC", mprmCorrelativoOC)
        Dim prplaca As New ReportParameter("parPlaca", mprmplaca)
        Dim prUnidad As New ReportParameter("parUnidad", mprmUnidad)
        Dim prfpago As New ReportParameter("parFormaPago", mprmefpago)
        Dim prSolicita As New ReportParameter("psolicita", msolici)
        ' CStr formats these numbers with the current culture.
        Dim prSubTotal As New ReportParameter("parSubtotal", CStr(mprmSubTotal))
        Dim prIgv As New ReportParameter("parigv", CStr(mprmIgv))
        Dim prTotal As New ReportParameter("parTotal", CStr(monto))
        Dim prLetras As New ReportParameter("parLetras", UCase(mprmletras))
        Dim prProvcontacto As New ReportParameter("parProvcontacto", UCase(mprmProvcontacto))
        Dim prNrocotiza As New ReportParameter("parNrocotiza", mprmNrocotiza)
        Dim prFechaautoriza As New ReportParameter("parFechaautoriza", mprmFechaautoriza)

        ' Each name must match a parameter declared in the report definition.
        Me.ReportViewer1.LocalReport.SetParameters(prRUC)
        Me.ReportViewer1.LocalReport.SetParameters(prProveedor)
        Me.ReportViewer1.LocalReport.SetParameters(prCcostos)
        Me.ReportViewer1.LocalReport.SetParameters(prTipoMoneda)
        Me.ReportViewer1.LocalReport.SetParameters(prCorrelativoOC)
        Me.ReportViewer1.LocalReport.SetParameters(prplaca)
        Me.ReportViewer1.LocalReport.SetParameters(prUnidad)
        Me.ReportViewer1.LocalReport.SetParameters(prfpago)
        Me.ReportViewer1.LocalReport.SetParameters(prProvcontacto)
        Me.ReportViewer1.LocalReport.SetParameters(prSolicita)
        Me.ReportViewer1.LocalReport.SetParameters(prSubTotal)
        Me.ReportViewer1.LocalReport.SetParameters(prIgv)
        Me.ReportViewer1.LocalReport.SetParameters(prTotal)
        Me.ReportViewer1.LocalReport.SetParameters(prLetras)
        Me.ReportViewer1.LocalReport.SetParameters(prNrocotiza)
        Me.ReportViewer1.LocalReport.SetParameters(prFechaautoriza)
        ' Renders the report with the data source and parameters set above.
        Me.ReportViewer1.RefreshReport()
    End Sub

End Class
