' A purchase-query screen that fills its filter lists from the database on load, turns the chosen
' filters into SQL WHERE clauses to load the result grids, and copies any grid into a new Excel
' workbook. All database work goes through the shared clsBd instance, and every handler reuses the
' single cad field as its query buffer. BtnBuscar_Click must run before an export button has
' anything useful to copy, since each export reads whatever its grid currently holds. Each filter
' combo box is paired with a check box meaning "all"; changing either one resets the other.
Option Explicit On
Imports Microsoft.Office.Interop
Public Class FrmConsultas
    ''' <summary>
    ''' Shared data-access helper; it fills the combos and grids and runs the single-value provider
    ''' lookup.
    ''' </summary>
    Private cls As New clsBd
    ''' <summary>
    ''' Scratch SQL string reused by every handler; it holds only the most recent query built.
    ''' </summary>
    Private cad As String
    Private xnew As Boolean
    ''' <summary>
    ''' Loads each lookup combo from a one-column query. The text chosen later goes back unchanged
    ''' into a LIKE filter, so these lists decide which values can match.
    ''' </summary>
    Private Sub FrmConsultas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cad = "select Unidad From v_buses order by unidad"
        cls.LlenarCBO(CboUnidad, cad)
        cad = "select Loc_Nombre From Locales  WHERE Loc_TipoArea='Taller' OR Loc_TipoArea='Todos' OR Loc_TipoArea='Administracion' order by Loc_Nombre"
        cls.LlenarCBO(CboLocales, cad)
        cad = "Select clicorp_nombre from v_CcostoCliCorp where ccclicorp_clicorp_estado='Activo'"
        cls.LlenarCBO(CboCCostos, cad)
        ' Requesters are limited to five job roles; the chosen Emp_Datos text is compared to
        ' Empsol in the search.
        cad = "select Emp_Datos From v_empleados  WHERE cargo='MECANICO' OR cargo='LOGISTICA' OR cargo='ADMINISTRADOR' OR cargo='GESTION HUMANA' OR cargo='SUPERVISOR'"
        cls.LlenarCBO(CboSolicita, cad)
        cad = "Select prov_nombre from Proveedores where prov_estado='Activo' ORDER BY PROV_NOMBRE"
        cls.LlenarCBO(CboProveedor, cad)

    End Sub

    ''' <summary>
    ''' Builds one shared WHERE clause from the fragments below and runs it against several views.
    ''' Each fragment ends in " AND ", so they can be chained directly and closed by the date
    ''' BETWEEN test.
    ''' </summary>
    Private Sub BtnBuscar_Click(sender As Object, e As EventArgs) Handles BtnBuscar.Click
        ' Example: 5 March 2024 gives '05/03/2024 00:00' to '05/03/2024 23:59'. The / is replaced
        ' by the current culture's date separator, and the server must read the string day-first
        ' for the cast to give that date.
        Dim xinicio As String = Format(DtpInicio.Value, "dd/MM/yyyy 00:00")
        Dim xfin As String = Format(DtpFin.Value, "dd/MM/yyyy 23:59")
        Dim xcampo As String = ""
        ' The checked radio button picks the date column, which is used both for the BETWEEN range
        ' and for the ORDER BY of the summary query; one of the four must be checked for the SQL
        ' to name a column.
        If RdBPed.Checked Then
            xcampo = "Fechasol"
        ElseIf RdBOc.Checked Then
            xcampo = "FechaOrden"
        ElseIf RdBAuto.Checked Then
            xcampo = "FechaAutoriza"
        ElseIf RdbAbono.Checked Then
            xcampo = "FechaAbono"
        End If
        ' LIKE '%%' matches any non-null value, so "all" still drops rows whose column is NULL. An
        ' unchecked box matches the combo text exactly unless that text contains % or _, and
        ' doubling quotes keeps the text inside the SQL literal.
        Dim xLocales As String = "NomTaller like '%%' AND "
        If ChkLocales.Checked = False Then xLocales = "NomTaller like '" & Replace(CboLocales.Text, "'", "''") & "' AND "
        Dim xUnidad As String = "Unidad like '%%' AND "
        If ChkUnidades.Checked = False Then xUnidad = "Unidad like '" & Replace(CboUnidad.Text, "'", "''") & "' AND "
        Dim xCCostos As String = "CCostos like '%%' AND "
        If ChkCCostos.Checked = False Then xCCostos = "CCostos like '" & Replace(CboCCostos.Text, "'", "''") & "' AND "
        Dim xSolicita As String = "Empsol like '%%' AND "
        If ChkSolicita.Checked = False Then xSolicita = "Empsol like '" & Replace(CboSolicita.Text, "'", "''") & "' AND "
        Dim xProveedor As String = "RucProv like '%%' AND "
        ' Filters by the RUC in TxtRuc rather than by the provider name, so TxtRuc must hold the
        ' document looked up when a provider was picked.
        If ChkProveedor.Checked = False Then xProveedor = "RucProv like '" & Replace(TxtRuc.Text, "'", "''") & "' AND "
        ' Resulting TPedido filter: both boxes checked means any type; only Compras means
        ' 'Compra'; only Servicios means 'Servicio'; neither means every type except those two.
        Dim xModalidad As String = "TPedido like '%%' AND "
        '-- AQUI ES DONDE ELEGIMOS LO QUE QUEREMOS IMPRIMIR...
        '-- COMPRAS,SERVICIOS
        If ChkCompras.Checked = False Then
            xModalidad = "TPedido like 'Servicio' AND "
            If ChkServicios.Checked = False Then xModalidad = "(TPedido <> 'Servicio' AND TPedido<>'Compra') AND "
        Else
            If ChkServicios.Checked = False Then xModalidad = "TPedido like 'Compra' AND "
        End If

        ' Checked payment types are joined with OR and then wrapped in parentheses, because SQL
        ' binds AND tighter than OR. Example: Contado and Letras give "(FormaPago like 'Contado'
        ' OR FormaPago like 'Letras') AND ".
        Dim xFormapago As String = ""
        If ChkContado.Checked Then
            xFormapago = "FormaPago like 'Contado'"
        End If
        If ChkCredito.Checked Then
            If xFormapago = "" Then
                xFormapago = "FormaPago like 'Credito'"
            Else
                xFormapago = xFormapago & " OR FormaPago like 'Credito'"
            End If
        End If
        If ChkLetras.Checked Then
            If xFormapago = "" Then
                xFormapago = "FormaPago like 'Letras'"
            Else
                xFormapago = xFormapago & " OR FormaPago like 'Letras'"
            End If
        End If
        ' With no payment box checked, the filter keeps only rows whose FormaPago is none of the
        ' three named values.
        If xFormapago = "" Then
            xFormapago = "FormaPago <> 'Contado' AND FormaPago <> 'Credito' AND FormaPago <> 'Letras' AND "
        Else
            xFormapago = "(" & xFormapago & ") AND "
        End If
        Dim xEstados As String = ""
        ' The AUTORIZADO box covers several workflow states at once; OC and Cotizacion are added
        ' with OR in the same way as the payment types.
        If ChkAutorizado.Checked Then xEstados = "Estado like 'AUTORIZADO' OR Estado like 'REGISTRADO' OR Estado like 'SUSTENTADO' OR Estado like 'AUTORIZADO' OR Estado like 'FACTURADO'"
        If ChkOc.Checked Then
            If xEstados = "" Then
                xEstados = "Estado like 'OC' "
            Else
                xEstados = xEstados & " OR Estado like 'OC'"
            End If
        End If
        If ChkCotiza.Checked Then
            If xEstados = "" Then
                xEstados = "Estado like 'Cotizacion'"
            Else
                xEstados = xEstados & " OR Estado like 'Cotizacion'"
            End If
        End If
        ' With no state box checked, only the three listed states are excluded; REGISTRADO,
        ' SUSTENTADO and FACTURADO rows can still match.
        If xEstados = "" Then
            xEstados = "Estado<>'AUTORIZADO' AND Estado<>'Cotizacion' AND Estado<>'OC' AND "
        Else
            xEstados = "(" & xEstados & ") AND "
        End If

        ' Currency follows the same pattern: OR the checked values in parentheses, or exclude both
        ' when neither is checked.
        Dim xMoneda As String = ""
        If ChkSoles.Checked Then
            xMoneda = "Tipomoneda='SOLES'"
        End If
        If ChkDolar.Checked Then
            If xMoneda = "" Then
                xMoneda = "Tipomoneda='DOLAR'"
            Else
                xMoneda = xMoneda & " OR Tipomoneda='DOLAR'"
            End If
        End If
        If xMoneda = "" Then
            xMoneda = "Tipomoneda<>'SOLES' AND Tipomoneda<>'DOLAR' AND "
        Else
            xMoneda = "(" & xMoneda & ") AND "
        End If
        'Aumentamos lo de PENDIENTES Y ENTREGADOS: OJO NO SE TOMO EN CUENTA AREA LOGISTICA QUE SIRVE DE INTERFASE HACIA COMPRAS
        Dim Xcobro As String = ""
        ' Cancelled maps to Contado and pending maps to Credito. The group is added to xFormapago
        ' as a separate AND term, so a row must pass both payment groups; for example, a
        ' Credito-only payment filter combined with Cancelados asks for Credito and Contado
        ' together.
        Dim xcanpen As Boolean = False
        If ChkCancelados.Checked Then
            xcanpen = True
            Xcobro = "FormaPago like 'Contado'"
        End If
        If ChkPendientes.Checked Then
            If Xcobro = "" Then
                xcanpen = True
                Xcobro = "FormaPago like 'Credito'"
            Else
                Xcobro = Xcobro & " OR FormaPago like 'Credito'"
            End If
        End If
        If xcanpen Then xFormapago = xFormapago & "(" & Xcobro & ") AND "

        ' xlocal must hold at least six characters or Substring throws. Workshop users get queries
        ' limited to their own Localsol and fill only the summary and detail grids, so DgvCredito
        ' keeps its earlier contents.
        If xlocal.Substring(0, 6).ToUpper() = "TALLER" Then
            ' Clause order is the fixed filters, then the date range, then tipomov NULL or 2.
            ' Localsol gets the same quote doubling as the combo values.
            cad = "SELECT Fechasol,FechaOrden,FechaAutoriza,FechaAbono,NroPedido,NroOrden,NomTaller,CCostos,Unidad,Placa,Empsol,RucProv,Proveedor,Tipomoneda,Monto,Estado,FormaPago,DTFormapago ,TPedido,Guia,Factura,Sede FROM V_ComprasProv where " & xLocales & xCCostos & xUnidad & xSolicita & xProveedor & xModalidad & xFormapago & xEstados & xMoneda & xcampo & " BETWEEN cast('" & xinicio & "' as datetime ) AND cast('" & xfin & "' as datetime ) and ( tipomov is NULL or tipomov=2) and Localsol='" & Replace(xlocal, "'", "''") & "' order by " & xcampo & ""
            cls.LLenarGridview(DgvConsulta, cad)
            cad = "SELECT Fechasol,FechaOrden,FechaAutoriza,FechaAbono,NroPedido,NroOrden,NomTaller,CCostos,Unidad,Placa,Empsol,RucProv,Proveedor,Estado,FormaPago ,FormaPago1 ,TPedido,Articulo,Cantidad,Tipomoneda,TC,Precio_Dolar,Importe_Dolar,Precio_Soles,Importe_Soles,Guia,Factura,Sede,Prioridad,km FROM V_DetalleCompras where " & xLocales & xCCostos & xUnidad & xSolicita & xProveedor & xModalidad & xFormapago & xEstados & xMoneda & xcampo & " BETWEEN cast('" & xinicio & "' as datetime ) AND cast('" & xfin & "' as datetime ) and ( tipomov is NULL or tipomov=2) and ( tipomov is NULL or tipomov=2) and Localsol='" & Replace(xlocal, "'", "''") & "' order by " & xcampo & ""
            cls.LLenarGridview(DgvDetConsulta, cad)
        Else
            If xcanpen = True Then
                ' Other users get the summary, a credit grid, and a detail grid from
                ' V_DetalleCompras2. The credit grid also requires UsuarioAutoriza='FINALIZADO'
                ' and is sorted by NroOrden, not by the date column.
                cad = "SELECT Fechasol,FechaOrden,FechaAutoriza,FechaAbono,NroPedido,NroOrden,NomTaller,CCostos,Unidad,Placa,Empsol,RucProv,Proveedor,Tipomoneda,Monto,Estado,FormaPago,DTFormapago ,TPedido,Guia,Factura,Sede FROM V_ComprasProv where " & xLocales & xCCostos & xUnidad & xSolicita & xProveedor & xModalidad & xFormapago & xEstados & xMoneda & xcampo & " BETWEEN cast('" & xinicio & "' as datetime ) AND cast('" & xfin & "' as datetime ) and ( tipomov is NULL or tipomov=2)  order by " & xcampo & ""
                cls.LLenarGridview(DgvConsulta, cad)
                cad = "SELECT NroPedido,NroOrden,Fechasol,FechaOrden,FechaAutoriza,FechaAbono,NomTaller,CCostos,Unidad,Placa,Empsol,RucProv,Proveedor,Estado,FormaPago ,FormaPago1 ,TPedido,Articulo,Cantidad,Tipomoneda,TC,Precio_Dolar,Importe_Dolar,Precio_Soles,Importe_Soles,Guia,Factura,Sistema,Sede,Prioridad,km FROM V_DetalleCompras where " & xLocales & xCCostos & xUnidad & xSolicita & xProveedor & xModalidad & xFormapago & xEstados & xMoneda & xcampo & " BETWEEN cast('" & xinicio & "' as datetime ) AND cast('" & xfin & "' as datetime ) AND UsuarioAutoriza='FINALIZADO' AND ( tipomov is NULL or tipomov=2) and ( tipomov is NULL or tipomov=2) order by NroOrden"
                cls.LLenarGridview(DgvCredito, cad)
                cad = "SELECT NroPedido,Fechasol,FechaOrden,FechaAutoriza,FechaAbono,Placa,Unidad,Proveedor,RucProv,Codigo,Articulo,Cantidad,Precio_Dolar,Igv_Dolar,Importe_Dolar,Precio_Soles,Igv_Soles,Importe_Soles,FormaPago,Factura,Guia,Sistema,Sede,Ccostos,Prioridad,km FROM V_DetalleCompras2 where " & xLocales & xCCostos & xUnidad & xSolicita & xProveedor & xModalidad & xFormapago & xEstados & xMoneda & xcampo & " BETWEEN cast('" & xinicio & "' as datetime ) AND cast('" & xfin & "' as datetime ) and ( tipomov is NULL or tipomov=2) and ( tipomov is NULL or tipomov=2) order by NroOrden"
                cls.LLenarGridview(DgvDetConsulta, cad)
            Else
                cad = "SELECT Fechasol,FechaOrden,FechaAutoriza,FechaAbono,NroPedido,NroOrden,NomTaller,CCostos,Unidad,Placa,Empsol,RucProv,Proveedor,Tipomoneda,Monto,Estado,FormaPago,DTFormapago ,TPedido,Guia,Factura,Sede FROM V_ComprasProv where " & xLocales & xCCostos & xUnidad & xSolicita & xProveedor & xModalidad & xFormapago & xEstados & xMoneda & xcampo & " BETWEEN cast('" & xinicio & "' as datetime ) AND cast('" & xfin & "' as datetime ) and ( tipomov is NULL or tipomov=2)  order by " & xcampo & ""
                cls.LLenarGridview(DgvConsulta, cad)
                cad = "SELECT NroPedido,NroOrden,Fechasol,FechaOrden,FechaAutoriza,FechaAbono,NomTaller,CCostos,Unidad,Placa,Empsol,RucProv,Proveedor,Estado,FormaPago ,FormaPago1 ,TPedido,Articulo,Cantidad,Tipomoneda,TC,Precio_Dolar,Importe_Dolar,Precio_Soles,Importe_Soles,Guia,Factura,Sistema,Sede,Prioridad,km FROM V_DetalleCompras where " & xLocales & xCCostos & xUnidad & xSolicita & xProveedor & xModalidad & xFormapago & xEstados & xMoneda & xcampo & " BETWEEN cast('" & xinicio & "' as datetime ) AND cast('" & xfin & "' as datetime ) AND UsuarioAutoriza='FINALIZADO' AND ( tipomov is NULL or tipomov=2) and ( tipomov is NULL or tipomov=2) order by NroOrden"
                cls.LLenarGridview(DgvCredito, cad)
                cad = "SELECT NroPedido,Fechasol,FechaOrden,FechaAutoriza,FechaAbono,Placa,Unidad,Proveedor,RucProv,Codigo,Articulo,Cantidad,Precio_Dolar,Igv_Dolar,Importe_Dolar,Precio_Soles,Igv_Soles,Importe_Soles,FormaPago,Factura,Guia,Sistema,Sede,Ccostos,Prioridad,km FROM V_DetalleCompras2 where " & xLocales & xCCostos & xUnidad & xSolicita & xProveedor & xModalidad & xFormapago & xEstados & xMoneda & xcampo & " BETWEEN cast('" & xinicio & "' as datetime ) AND cast('" & xfin & "' as datetime ) and ( tipomov is NULL or tipomov=2) and ( tipomov is NULL or tipomov=2) order by NroOrden"
                cls.LLenarGridview(DgvDetConsulta, cad)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Picking a specific local turns off "all"; checking "all" blanks the combo. The same pairing
    ''' is repeated for cost centers, units, requesters and providers.
    ''' </summary>
    Private Sub CboLocales_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboLocales.SelectedIndexChanged
        ChkLocales.Checked = False
    End Sub

    Private Sub ChkLocales_CheckedChanged(sender As Object, e As EventArgs) Handles ChkLocales.CheckedChanged
        If ChkLocales.Checked Then CboLocales.Text = ""
    End Sub

    Private Sub CboCCostos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboCCostos.SelectedIndexChanged
        ChkCCostos.Checked = False
    End Sub

    Private Sub ChkCCostos_CheckedChanged(sender As Object, e As EventArgs) Handles ChkCCostos.CheckedChanged
        If ChkCCostos.Checked Then CboCCostos.Text = ""
    End Sub

    Private Sub CboUnidad_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboUnidad.SelectedIndexChanged
        ChkUnidades.Checked = False
    End Sub

    Private Sub ChkUnidades_CheckedChanged(sender As Object, e As EventArgs) Handles ChkUnidades.CheckedChanged
        If ChkUnidades.Checked Then CboUnidad.Text = ""
    End Sub

    Private Sub CboSolicita_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboSolicita.SelectedIndexChanged
        ChkSolicita.Checked = False
    End Sub

    Private Sub ChkSolicita_CheckedChanged(sender As Object, e As EventArgs) Handles ChkSolicita.CheckedChanged
        If ChkSolicita.Checked Then CboSolicita.Text = ""
    End Sub

    Private Sub ChkProveedor_CheckedChanged(sender As Object, e As EventArgs) Handles ChkProveedor.CheckedChanged
        If ChkProveedor.Checked Then
            CboProveedor.Text = ""
            TxtRuc.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Copies the provider's document number into TxtRuc, which is the field the search actually
    ''' filters on. Quotes in the name are doubled for the SQL literal.
    ''' </summary>
    Private Sub CboProveedor_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboProveedor.SelectedIndexChanged
        ChkProveedor.Checked = False
        Dim xprov As String
        xprov = CboProveedor.Text
        cad = "Select prov_doc from Proveedores where prov_nombre='" & Replace(xprov, "'", "''") & "'"
        TxtRuc.Text = cls.buscarDatostr(cad)
    End Sub

    Private Sub ChkCompras_CheckedChanged(sender As Object, e As EventArgs) Handles ChkCompras.CheckedChanged
    End Sub

    ''' <summary>
    ''' Starts a new Excel instance, adds a workbook and a sheet, writes the summary grid to it,
    ''' formats it and leaves it visible for the user.
    ''' </summary>
    Private Sub BtnExporta_Click(sender As Object, e As EventArgs) Handles BtnExporta.Click
        Dim xap As Excel.Application
        Dim xlibro As Excel.Workbook
        Dim xhoja As Excel.Worksheet
        Dim xrango As Excel.Range
        xap = New Excel.Application
        Try
            xlibro = xap.Workbooks.Add
            xhoja = CType(xlibro.Worksheets.Add, Excel.Worksheet)
            Dim X, NumCol, NumFila As Integer
            'Exportando los Nombres de las Columnas
            NumCol = DgvConsulta.ColumnCount : NumFila = DgvConsulta.RowCount
            Me.Cursor = Cursors.WaitCursor
            For X = 1 To NumCol
                ' Row 1 takes each column's Name rather than its HeaderText, so headers read like
                ' the view's field names.
                xhoja.Cells(1, X) = DgvConsulta.Columns(X - 1).Name.ToString
                'Ponemos el Texto de las Columnas Negrilla
                xhoja.Cells(1, X).Font.Bold = True
                xhoja.Cells(1, X).HorizontalAlignment = 3
            Next

            'Exportamos las demás filas
            Dim iC As Integer
            Dim jC As Integer
            For iC = 0 To NumFila - 1
                For jC = 0 To NumCol - 1
                    ' Each value is written through a separate COM call, and data starts on row 2
                    ' under the header.
                    xhoja.Cells(iC + 2, jC + 1) = DgvConsulta.Rows(iC).Cells(jC).Value
                    'DEPOSITAMOS LA INFORMACION EN UN RANGO
                    With xhoja
                        ' A1 offset by (iC+1, jC) is the same cell as Cells(iC+2, jC+1); for
                        ' example, iC=0 and jC=0 both reach A2, so every data cell gets its own
                        ' border.
                        xrango = .Range("A1").Offset(iC + 1, jC)
                        xrango.BorderAround2(1, Excel.XlBorderWeight.xlThin, Excel.XlColorIndex.xlColorIndexAutomatic)
                    End With
                Next
                iC = iC
            Next

            Dim AUX As String
            '=======================================================
            'MODIFICANDO EL FORMATO DE CELDAS
            '=======================================================
            For Fila = 1 To 10000
                ' Walks down column N from row 2 and stops at the first blank cell or after 10000
                ' rows; with three data rows, Fila=4 reads N5, finds it empty and exits. In the
                ' V_ComprasProv column list, N is Tipomoneda and O is Monto, which gets the
                ' accounting format.
                AUX = xhoja.Range("N1").Offset(Fila, 0).Value
                If AUX = "" Then Exit For
                xhoja.Range("O1").Offset(Fila, 0).NumberFormat = "_(* #,##0.00_);_(* (#,##0.00);_(* ""-""??_);_(@_)"
            Next
            xhoja.Columns.AutoFit()
            'CONFIGURANDO LA PAGINA
            With xhoja.PageSetup
                ' The left header shows the print time, and the right header shows the user value
                ' Xus.
                .LeftHeader = "Fecha imp: " & Now
                .CenterHeader = "CAJA/BANCO : "
                .RightHeader = "Usuario : " & Xus
                .LeftFooter = ""
                .CenterFooter = "Sistemas :" & empresa
                .RightFooter = ""

                ' Set Margins
                .LeftMargin = xap.InchesToPoints(0.25)
                .RightMargin = xap.InchesToPoints(0.25)
                .TopMargin = xap.InchesToPoints(0.75)
                .BottomMargin = xap.InchesToPoints(0.75)
                .HeaderMargin = xap.InchesToPoints(0.3)
                .FooterMargin = xap.InchesToPoints(0.3)

                ' Set Print Options
                .PrintHeadings = False
                .PrintGridlines = False
                .PrintComments = Excel.XlPrintLocation.xlPrintNoComments
                .CenterHorizontally = True
                .CenterVertically = False

                ' Set Page Options
                .Orientation = Excel.XlPageOrientation.xlLandscape
                .Draft = False
                .BlackAndWhite = False
                .OddAndEvenPagesHeaderFooter = False
                .DifferentFirstPageHeaderFooter = False
                .ScaleWithDocHeaderFooter = True
                .AlignMarginsHeaderFooter = True

                ' Set Scaling Options
                .Zoom = False
                ' 1 page wide
                .FitToPagesWide = 1
                ' 50 pages tall
                .FitToPagesTall = 50
            End With

            'MOSTRANDO LOS DATOS
            xap.Application.Visible = True

            ' Clearing these references does not close Excel; the workbook stays open with the
            ' user, who owns saving or closing it.
            xhoja = Nothing
            xlibro = Nothing
            xap = Nothing
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            ' Any COM or data error shows a message box; the partly written workbook stays open.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al exportar a Excel")
        End Try
    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RdBPed.CheckedChanged
    End Sub

    ''' <summary>
    ''' Same export for the detail grid, without page setup, and with number formats on fixed
    ''' lettered columns whose contents depend on which query last filled DgvDetConsulta.
    ''' </summary>
    Private Sub BtnExpDet_Click(sender As Object, e As EventArgs) Handles BtnExpDet.Click
        Dim xap As Excel.Application
        Dim xlibro As Excel.Workbook
        Dim xhoja As Excel.Worksheet
        Dim xrango As Excel.Range
        xap = New Excel.Application
        Try
            xlibro = xap.Workbooks.Add
            xhoja = CType(xlibro.Worksheets.Add, Excel.Worksheet)
            Dim X, NumCol, NumFila As Integer
            'Exportando los Nombres de las Columnas
            NumCol = DgvDetConsulta.ColumnCount : NumFila = DgvDetConsulta.RowCount
            Me.Cursor = Cursors.WaitCursor
            For X = 1 To NumCol
                xhoja.Cells(1, X) = DgvDetConsulta.Columns(X - 1).Name.ToString
                'Ponemos el Texto de las Columnas Negrilla
                xhoja.Cells(1, X).Font.Bold = True
                xhoja.Cells(1, X).HorizontalAlignment = 3
            Next

            'Exportamos las demás filas
            Dim iC As Integer
            Dim jC As Integer
            For iC = 0 To NumFila - 1
                For jC = 0 To NumCol - 1
                    xhoja.Cells(iC + 2, jC + 1) = DgvDetConsulta.Rows(iC).Cells(jC).Value
                    'DEPOSITAMOS LA INFORMACION EN UN RANGO
                    With xhoja
                        xrango = .Range("A1").Offset(iC + 1, jC)
                        xrango.BorderAround2(1, Excel.XlBorderWeight.xlThin, Excel.XlColorIndex.xlColorIndexAutomatic)
                    End With
                Next
                iC = iC
            Next

            Dim AUX As String
            '=======================================================
            'MODIFICANDO EL FORMATO DE CELDAS
            '=======================================================
            For Fila = 1 To 10000
                ' With the V_DetalleCompras2 column list, N is Igv_Dolar; the loop stops at the
                ' first row where it is blank.
                AUX = xhoja.Range("N1").Offset(Fila, 0).Value
                If AUX = "" Then Exit For
                ' I1 and J1 use a column offset of 1, so the three-decimal format lands on J and
                ' K. The next line then gives K two decimals, leaving J at three decimals and K
                ' through N at two.
                xhoja.Range("I1").Offset(Fila, 1).NumberFormat = "_(* #,##0.000_);_(* (#,##0.000);_(* ""-""??_);_(@_)"
                xhoja.Range("J1").Offset(Fila, 1).NumberFormat = "_(* #,##0.000_);_(* (#,##0.000);_(* ""-""??_);_(@_)"
                xhoja.Range("K1").Offset(Fila, 0).NumberFormat = "_(* #,##0.00_);_(* (#,##0.00);_(* ""-""??_);_(@_)"
                xhoja.Range("L1").Offset(Fila, 0).NumberFormat = "_(* #,##0.00_);_(* (#,##0.00);_(* ""-""??_);_(@_)"
                xhoja.Range("M1").Offset(Fila, 0).NumberFormat = "_(* #,##0.00_);_(* (#,##0.00);_(* ""-""??_);_(@_)"
                xhoja.Range("N1").Offset(Fila, 0).NumberFormat = "_(* #,##0.00_);_(* (#,##0.00);_(* ""-""??_);_(@_)"
            Next
            xhoja.Columns.AutoFit()

            'MOSTRANDO LOS DATOS
            xap.Application.Visible = True

            xhoja = Nothing
            xlibro = Nothing
            xap = Nothing
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al exportar a Excel")
        End Try
    End Sub

    ''' <summary>
    ''' Exports the credit grid the same way; its columns come from the V_DetalleCompras list, where
    ''' N is Estado and the row scan stops at the first row with a blank Estado.
    ''' </summary>
    Private Sub BtnCredito_Click(sender As Object, e As EventArgs) Handles BtnCredito.Click
        Dim xap As Excel.Application
        Dim xlibro As Excel.Workbook
        Dim xhoja As Excel.Worksheet
        Dim xrango As Excel.Range
        xap = New Excel.Application
        Try
            xlibro = xap.Workbooks.Add
            xhoja = CType(xlibro.Worksheets.Add, Excel.Worksheet)
            Dim X, NumCol, NumFila As Integer
            'Exportando los Nombres de las Columnas
            NumCol = DgvCredito.ColumnCount : NumFila = DgvCredito.RowCount
            Me.Cursor = Cursors.WaitCursor
            For X = 1 To NumCol
                xhoja.Cells(1, X) = DgvCredito.Columns(X - 1).Name.ToString
                'Ponemos el Texto de las Columnas Negrilla
                xhoja.Cells(1, X).Font.Bold = True
                xhoja.Cells(1, X).HorizontalAlignment = 3
            Next

            'Exportamos las demás filas
            Dim iC As Integer
            Dim jC As Integer
            For iC = 0 To NumFila - 1
                For jC = 0 To NumCol - 1
                    xhoja.Cells(iC + 2, jC + 1) = DgvCredito.Rows(iC).Cells(jC).Value
                    'DEPOSITAMOS LA INFORMACION EN UN RANGO
                    With xhoja
                        xrango = .Range("A1").Offset(iC + 1, jC)
                        xrango.BorderAround2(1, Excel.XlBorderWeight.xlThin, Excel.XlColorIndex.xlColorIndexAutomatic)
                    End With
                Next
                iC = iC
            Next

            Dim AUX As String
            '=======================================================
            'MODIFICANDO EL FORMATO DE CELDAS
            '=======================================================
            For Fila = 1 To 10000
                AUX = xhoja.Range("N1").Offset(Fila, 0).Value
                If AUX = "" Then Exit For
                ' In that list U is TC, shown with no decimals; V through Y hold the dollar and
                ' soles prices and amounts.
                xhoja.Range("U1").Offset(Fila, 0).NumberFormat = "_(* #,##0_);_(* (#,##0);_(* ""-""??_);_(@_)"
                ' Offset(Fila, 0) from V1 stays on column V, which gets this three-decimal format,
                ' and W gets the two-decimal one set just below.
                xhoja.Range("V1").Offset(Fila, 0).NumberFormat = "_(* #,##0.000_);_(* (#,##0.000);_(* ""-""??_);_(@_)"
                xhoja.Range("W1").Offset(Fila, 0).NumberFormat = "_(* #,##0.00_);_(* (#,##0.00);_(* ""-""??_);_(@_)"
                xhoja.Range("X1").Offset(Fila, 0).NumberFormat = "_(* #,##0.00_);_(* (#,##0.00);_(* ""-""??_);_(@_)"
                xhoja.Range("Y1").Offset(Fila, 0).NumberFormat = "_(* #,##0.00_);_(* (#,##0.00);_(* ""-""??_);_(@_)"
            Next
            xhoja.Columns.AutoFit()

            'MOSTRANDO LOS DATOS
            xap.Application.Visible = True

            xhoja = Nothing
            xlibro = Nothing
            xap = Nothing
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al exportar a Excel")
        End Try
    End Sub

    Private Sub TxtPlaca_TextChanged(sender As Object, e As EventArgs) Handles TxtPlaca.TextChanged

    End Sub

    Private Sub GroupBox3_Enter(sender As Object, e As EventArgs) Handles GroupBox3.Enter

    End Sub

    Private Sub DgvConsulta_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvConsulta.CellContentClick

    End Sub
End Class
