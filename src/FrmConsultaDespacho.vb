Imports System.Data.SqlClient

''' <summary>
''' The direct issues to units (Frmdespacho: document 0, the bus as cost centre) of one
''' warehouse on one day.
''' </summary>
Public Class FrmConsultaDespacho
    Dim cls As New clsBd

    Private Sub FrmConsultaDespacho_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cls.LlenarCBO(CboAlmacen, "Select Loc_Nombre from Locales Where loc_TipoArea Like 'Almacen%' and loc_estado='Activo' order by 1")
        ' FindStringExact gives -1 when Frmdespacho's warehouse is not in the list, and that
        ' leaves no item selected.
        CboAlmacen.SelectedIndex = CboAlmacen.FindStringExact(Frmdespacho.cboAlmacen.Text)
        DtpFecha.Value = Frmdespacho.dtfecha.Value.Date
        verSalidas()
    End Sub

    Private Sub verSalidas()
        Dim da As New SqlDataAdapter("Select Unidad, Articulo, Cantidad, Precio, Importe, inv_id From V_Inventario " &
            "Where inv_tipoInv_id=2 And inv_doc_id=0 And inv_cc_id<>0 And Almacen=@alm And Fecha=@fecha Order by Unidad, Articulo", cadenasql)
        da.SelectCommand.Parameters.AddWithValue("@alm", CboAlmacen.Text)
        da.SelectCommand.Parameters.AddWithValue("@fecha", DtpFecha.Value.Date)
        Dim dt As New DataTable
        da.Fill(dt)
        DgvSalidas.DataSource = dt
        Dim total As Double = 0
        For Each fila As DataRow In dt.Rows
            ' Rows with a null Importe add nothing; the total is shown with thousands separators
            ' and two decimals, e.g. 1234.5 as 1,234.50.
            If Not IsDBNull(fila("Importe")) Then total += CDbl(fila("Importe"))
        Next
        LblTotal.Text = dt.Rows.Count & " salidas,  Importe total : " & Format(total, "#,##0.00")
    End Sub

    Private Sub BtnVer_Click(sender As Object, e As EventArgs) Handles BtnVer.Click
        verSalidas()
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Close()
    End Sub
End Class
