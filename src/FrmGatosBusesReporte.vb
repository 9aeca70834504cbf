' A Windows Forms report of bus expenses: it lists rows from the v_BusGastosUnion view in
' DataGridView1, shows their summed amount in LabelMonto, exports the grid to an Excel workbook
' and draws per-unit charts for a chosen year. On load it fills the grid and the three combo boxes
' through the shared clsBd instance, then selects the first item of each. Changing the unit combo
' or either date picker reruns one filter. If both dates equal the server's current day, the date
' range is ignored; otherwise the range is applied. A unit index above zero narrows the rows to
' that unit. The export and chart buttons read the grid, the label and the combo text as they
' stand at the moment of the click.
Imports Excel = Microsoft.Office.Interop.Excel
Public Class FrmGatosBusesReporte
    ''' <summary>
    ''' Single database helper used by every query on the form: grid filling, combo filling, scalar
    ''' lookups and both charts all go through it.
    ''' </summary>
    Dim cls As New clsBd
    ''' <summary>
    ''' Form-level query text reused by the load, filter and chart handlers. Several methods declare
    ''' a local cad that hides this one.
    ''' </summary>
    Dim cad As String

    Private Sub cboUnidad_DropDown()
        ' Sort key: numeric unit codes are left-padded with zeros to 10 characters, so 9 becomes
        ' 0000000009 and sorts before 0000000010. Other codes are padded with 'A', so they sort
        ' after the numeric ones. Codes longer than 10 characters keep only their last 10 for
        ' sorting.
        Dim cad As String = "select * from v_BusesCBO
order by CASE WHEN ISNUMERIC(Unidad) = 1
THEN RIGHT( '0000000000' + Unidad, 10 )
ELSE RIGHT( 'AAAAAAAAAA' + Unidad, 10 ) END"
        cls.LlenarCBO(cboUnidad, cad)
    End Sub


    ''' <summary>
    ''' Same list as the unit filter, loaded into the chart combo so the two selections stay
    ''' independent.
    ''' </summary>
    Private Sub cboUnidadGrafico_DropDown()
        Dim cad As String = "select * from v_BusesCBO
order by CASE WHEN ISNUMERIC(Unidad) = 1
THEN RIGHT( '0000000000' + Unidad, 10 )
ELSE RIGHT( 'AAAAAAAAAA' + Unidad, 10 ) END"
        cls.LlenarCBO(cboUnidadGrafico, cad)
    End Sub

    Private Sub cboAño_DropDown()
        ' Only non-null years, in ascending order, so the selection made at load picks the
        ' earliest year.
        Dim cad As String = "select distinct año from v_GastosMensualesxAñoBuses where año is not null order by año asc"
        cls.LlenarCBO(cboAño, cad)
    End Sub

    Public Sub VerDatos()
        ' Column list and aliases match every filtered grid query below, so the grid keeps the
        ' same six columns in all cases. The export relies on Area landing in column E and Monto
        ' Soles in column F.
        Dim cad As String = "select inv_cc_id as 'id_Unidad',unidad,fecha,TipoInventario,Area,[Monto Soles] from v_BusGastosUnion"
        cls.LLenarGridview(DataGridView1, cad)
    End Sub

    Private Sub FrmGatosBusesReporte_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        VerDatos()

        ' The combos must be filled before the SelectedIndex assignments below, because setting
        ' index 0 on an empty ComboBox throws. Setting cboUnidad to 0 also raises its
        ' SelectedIndexChanged, which reruns the filter with both pickers still on today.
        cboUnidad_DropDown()
        cboUnidadGrafico_DropDown()
        cboAño_DropDown()

        cboUnidad.SelectedIndex = 0
        cboUnidadGrafico.SelectedIndex = 0
        cboAño.SelectedIndex = 0

        ' DropDownList blocks typing, so the text used in the queries comes from the loaded list.
        cboUnidad.DropDownStyle = ComboBoxStyle.DropDownList
        cboUnidadGrafico.DropDownStyle = ComboBoxStyle.DropDownList
        cboAño.DropDownStyle = ComboBoxStyle.DropDownList

        ' Display format only; the handlers reformat Value as yyyyMMdd before building queries.
        DtFechaInicio.Format = DateTimePickerFormat.Custom
        DtFechaInicio.CustomFormat = "dd/MM/yyyy"
        DTFechaFin.Format = DateTimePickerFormat.Custom
        DTFechaFin.CustomFormat = "dd/MM/yyyy"

        ' Initial total over every row, matching the unfiltered grid loaded by VerDatos; "0.00"
        ' turns 1234.5 into 1234.50.
        cad = "select SUM([Monto Soles]) from v_BusGastosUnion"
        Dim suma = cls.buscarDato(cad)
        LabelMonto.Text = Microsoft.VisualBasic.Format(suma, "0.00")
    End Sub

    Private Sub cboUnidad_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboUnidad.SelectedIndexChanged
        ' yyyyMMdd strings compare correctly as text and match the digit layout that the server
        ' returns below.
        Dim fechaInicio As String = Microsoft.VisualBasic.Format(DtFechaInicio.Value, "yyyyMMdd")
        Dim fechaFin As String = Microsoft.VisualBasic.Format(DTFechaFin.Value, "yyyyMMdd")
        ' Style 112 gives the same yyyyMMdd layout, so "today" means the database server's day,
        ' not the client clock.
        Dim fechaActual As String = cls.buscarDato("select CONVERT(CHAR(8),cast(GETDATE() as date),112)")

        ' Both pickers on today is read as "no date filter": rows of any date are shown. Any other
        ' pair, including start equal to end on another day, applies the range.
        If fechaInicio = fechaActual And fechaFin = fechaActual Then
            'SI SELECCIONA EL COMBO UNIDAD Y LAS 2 FECHAS SON IGUALE A LA FECHA ACTUAL
            If cboUnidad.SelectedIndex > 0 Then
                'SI SE SELECCIONO UNA UNIDAD ESPECIFICA
                Dim unidadCbo = Replace(cboUnidad.Text, "'", "''")
                ' Single quotes in the unit are doubled before being placed inside the literal, so
                ' A'1 becomes A''1.
                cad = "select inv_cc_id as 'id_Unidad',unidad,fecha,TipoInventario,Area,[Monto Soles] from v_BusGastosUnion where unidad='" & unidadCbo & "'"
                cls.LLenarGridview(DataGridView1, cad)
                ' The total uses the same WHERE as the grid, so the label matches the listed rows.
                Dim cadMonto = "select SUM([Monto Soles]) from v_BusGastosUnion where unidad='" & unidadCbo & "'"
                Dim dato = cls.buscarDato(cadMonto)
                LabelMonto.Text = Microsoft.VisualBasic.Format(dato, "0.00")
            Else
                'SI SELECCIONO LA OPCION TODOS
                VerDatos()
                cad = "select SUM([Monto Soles]) from v_BusGastosUnion"
                Dim dato = cls.buscarDato(cad)
                LabelMonto.Text = Microsoft.VisualBasic.Format(dato, "0.00")
            End If
        Else
            'SI SELECCIONA EL COMBO UNIDAD Y LAS 2 FECHAS SON DIFERENTE A LA FECHA ACTUAL
            If cboUnidad.SelectedIndex > 0 Then
                'SI SE SELECCIONO UNA UNIDAD ESPECIFICA
                Dim unidadCbo = Replace(cboUnidad.Text, "'", "''")
                ' Unit plus date range is handled by two stored procedures that take unit, start
                ' and end as positional arguments: one feeds the grid, the other the total.
                cad = "sp_MostrarBusxGasto '" & unidadCbo & "','" & fechaInicio & "','" & fechaFin & "'"
                cls.LLenarGridview(DataGridView1, cad)
                Dim cadMonto = "sp_MontoTotalxBusGastos '" & unidadCbo & "','" & fechaInicio & "','" & fechaFin & "'"
                Dim dato = cls.buscarDato(cadMonto)
                LabelMonto.Text = Microsoft.VisualBasic.Format(dato, "0.00")

            Else
                'SI SELECCIONA TODOS
                Dim cbo = cboUnidad.Text
                ' Both bounds are inclusive, and rows with a null fecha are kept for every range.
                ' If the start is after the end, only the null-date rows remain.
                cad = "select inv_cc_id as 'id_Unidad',unidad,fecha,TipoInventario,Area,[Monto Soles] from v_BusGastosUnion where ((fecha>='" & fechaInicio & "' and fecha<='" & fechaFin & "') or fecha is null)"
                cls.LLenarGridview(DataGridView1, cad)
                Dim cadMonto = "select SUM([Monto Soles]) from v_BusGastosUnion where ((fecha>='" & fechaInicio & "' and fecha<='" & fechaFin & "') or fecha is null)"
                Dim dato = cls.buscarDato(cadMonto)
                LabelMonto.Text = Microsoft.VisualBasic.Format(dato, "0.00")
            End If

        End If


    End Sub

    ''' <summary>
    ''' Same filter as the unit combo handler, triggered by a start-date change. The block is
    ''' repeated in all three handlers, so a change to the filtering has to be made in each.
    ''' </summary>
    Private Sub DtFechaInicio_ValueChanged(sender As Object, e As EventArgs) Handles DtFechaInicio.ValueChanged
        Dim fechaInicio As String = Microsoft.VisualBasic.Format(DtFechaInicio.Value, "yyyyMMdd")
        Dim fechaFin As String = Microsoft.VisualBasic.Format(DTFechaFin.Value, "yyyyMMdd")
        Dim fechaActual As String = cls.buscarDato("select CONVERT(CHAR(8),cast(GETDATE() as date),112)")

        If fechaInicio = fechaActual And fechaFin = fechaActual Then
            'SI SELECCIONA EL COMBO UNIDAD Y LAS 2 FECHAS SON IGUALE A LA FECHA ACTUAL
            If cboUnidad.SelectedIndex > 0 Then
                'SI SE SELECCIONO UNA UNIDAD ESPECIFICA
                Dim unidadCbo = Replace(cboUnidad.Text, "'", "''")
                cad = "select inv_cc_id as 'id_Unidad',unidad,fecha,TipoInventario,Area,[Monto Soles] from v_BusGastosUnion where unidad='" & unidadCbo & "'"
                cls.LLenarGridview(DataGridView1, cad)
                Dim cadMonto = "select SUM([Monto Soles]) from v_BusGastosUnion where unidad='" & unidadCbo & "'"
                Dim dato = cls.buscarDato(cadMonto)
                LabelMonto.Text = Microsoft.VisualBasic.Format(dato, "0.00")
            Else
                'SI SELECCIONO LA OPCION TODOS
                VerDatos()
                cad = "select SUM([Monto Soles]) from v_BusGastosUnion"
                Dim dato = cls.buscarDato(cad)
                LabelMonto.Text = Microsoft.VisualBasic.Format(dato, "0.00")
            End If
        Else
            'SI SELECCIONA EL COMBO UNIDAD Y LAS 2 FECHAS SON DIFERENTE A LA FECHA ACTUAL
            If cboUnidad.SelectedIndex > 0 Then
                'SI SE SELECCIONO UNA UNIDAD ESPECIFICA
                Dim unidadCbo = Replace(cboUnidad.Text, "'", "''")
                cad = "sp_MostrarBusxGasto '" & unidadCbo & "','" & fechaInicio & "','" & fechaFin & "'"
                cls.LLenarGridview(DataGridView1, cad)
                Dim cadMonto = "sp_MontoTotalxBusGastos '" & unidadCbo & "','" & fechaInicio & "','" & fechaFin & "'"
                Dim dato = cls.buscarDato(cadMonto)
                LabelMonto.Text = Microsoft.VisualBasic.Format(dato, "0.00")

            Else
                'SI SELECCIONA TODOS
                Dim cbo = cboUnidad.Text
                cad = "select inv_cc_id as 'id_Unidad',unidad,fecha,TipoInventario,Area,[Monto Soles] from v_BusGastosUnion where ((fecha>='" & fechaInicio & "' and fecha<='" & fechaFin & "') or fecha is null)"
                cls.LLenarGridview(DataGridView1, cad)
                Dim cadMonto = "select SUM([Monto Soles]) from v_BusGastosUnion where ((fecha>='" & fechaInicio & "' and fecha<='" & fechaFin & "') or fecha is null)"
                Dim dato = cls.buscarDato(cadMonto)
                LabelMonto.Text = Microsoft.VisualBasic.Format(dato, "0.00")
            End If

        End If
    End Sub

    ''' <summary>
    ''' Same filter again, triggered by an end-date change. There is no check that the end follows
    ''' the start.
    ''' </summary>
    Private Sub DTFechaFin_ValueChanged(sender As Object, e As EventArgs) Handles DTFechaFin.ValueChanged
        Dim fechaInicio As String = Microsoft.VisualBasic.Format(DtFechaInicio.Value, "yyyyMMdd")
        Dim fechaFin As String = Microsoft.VisualBasic.Format(DTFechaFin.Value, "yyyyMMdd")
        Dim fechaActual As String = cls.buscarDato("select CONVERT(CHAR(8),cast(GETDATE() as date),112)")

        If fechaInicio = fechaActual And fechaFin = fechaActual Then
            'SI SELECCIONA EL COMBO UNIDAD Y LAS 2 FECHAS SON IGUALE A LA FECHA ACTUAL
            If cboUnidad.SelectedIndex > 0 Then
                'SI SE SELECCIONO UNA UNIDAD ESPECIFICA
                Dim unidadCbo = Replace(cboUnidad.Text, "'", "''")
                cad = "select inv_cc_id as 'id_Unidad',unidad,fecha,TipoInventario,Area,[Monto Soles] from v_BusGastosUnion where unidad='" & unidadCbo & "'"
                cls.LLenarGridview(DataGridView1, cad)
                Dim cadMonto = "select SUM([Monto Soles]) from v_BusGastosUnion where unidad='" & unidadCbo & "'"
                Dim dato = cls.buscarDato(cadMonto)
                LabelMonto.Text = Microsoft.VisualBasic.Format(dato, "0.00")
            Else
                'SI SELECCIONO LA OPCION TODOS
                VerDatos()
                cad = "select SUM([Monto Soles]) from v_BusGastosUnion"
                Dim dato = cls.buscarDato(cad)
                LabelMonto.Text = Microsoft.VisualBasic.Format(dato, "0.00")
            End If
        Else
            'SI SELECCIONA EL COMBO UNIDAD Y LAS 2 FECHAS SON DIFERENTE A LA FECHA ACTUAL
            If cboUnidad.SelectedIndex > 0 Then
                'SI SE SELECCIONO UNA UNIDAD ESPECIFICA
                Dim unidadCbo = Replace(cboUnidad.Text, "'", "''")
                cad = "sp_MostrarBusxGasto '" & unidadCbo & "','" & fechaInicio & "','" & fechaFin & "'"
                cls.LLenarGridview(DataGridView1, cad)
                Dim cadMonto = "sp_MontoTotalxBusGastos '" & unidadCbo & "','" & fechaInicio & "','" & fechaFin & "'"
                Dim dato = cls.buscarDato(cadMonto)
                LabelMonto.Text = Microsoft.VisualBasic.Format(dato, "0.00")

            Else
                'SI SELECCIONA TODOS
                Dim cbo = cboUnidad.Text
                cad = "select inv_cc_id as 'id_Unidad',unidad,fecha,TipoInventario,Area,[Monto Soles] from v_BusGastosUnion where ((fecha>='" & fechaInicio & "' and fecha<='" & fechaFin & "') or fecha is null)"
                cls.LLenarGridview(DataGridView1, cad)
                Dim cadMonto = "select SUM([Monto Soles]) from v_BusGastosUnion where ((fecha>='" & fechaInicio & "' and fecha<='" & fechaFin & "') or fecha is null)"
                Dim dato = cls.buscarDato(cadMonto)
                LabelMonto.Text = Microsoft.VisualBasic.Format(dato, "0.00")
            End If

        End If

    End Sub


    ''' <summary>
    ''' The button runs the bordered export with the total row.
    ''' </summary>
    Private Sub btnExportar_Click(sender As Object, e As EventArgs) Handles btnExportar.Click
        ExportaExcel()
    End Sub

    ''' <summary>
    ''' Simpler export: column Names go in sheet row 1 and grid rows from row 2 down, with a bold
    ''' header and autofit. It adds no borders and no total.
    ''' </summary>
    Private Sub ExportarExcel2()
        Dim app As New Excel.Application
        Try
            Dim wb As Excel.Workbook = app.Workbooks.Add, ws As Excel.Worksheet
            ws = wb.Worksheets.Add()
            Dim col As Integer, fil As Integer
            col = DataGridView1.ColumnCount
            fil = DataGridView1.RowCount
            Dim c As Integer, f As Integer
            For c = 1 To col
                ws.Cells(1, c) = DataGridView1.Columns(c - 1).Name.ToString
            Next
            For f = 0 To fil - 1
                For c = 0 To col - 1
                    ' Grid indices are 0-based and Excel cells 1-based; the extra +1 on the row
                    ' leaves row 1 for the headers.
                    ws.Cells((f + 2), (c + 1)) = DataGridView1.Rows(f).Cells(c).Value
                Next
            Next
            ws.Rows(1).Font.Bold = 1
            ws.Rows(1).HorizontalAlignment = 3
            ws.Columns.AutoFit()
            ' The workbook is shown to the user unsaved; clearing the references leaves Excel open
            ' under the user's control.
            app.Application.Visible = True
            ws = Nothing : wb = Nothing : app = Nothing
        Catch A As Exception
            MsgBox(A.Message, MsgBoxStyle.Critical, "Error al exportar a Excel")
        End Try
    End Sub

    ''' <summary>
    ''' Writes headers and cells the same way as ExportarExcel2, adding a thin border per data cell,
    ''' a money format on column F and a total line under the data.
    ''' </summary>
    Private Sub ExportaExcel()
        '************************************************************************************************
        'metodo para extrar el gridview hacia excel conservando el formato
        '************************************************************************************************

        Dim app As New Excel.Application
        Dim wb As Excel.Workbook
        Dim ws As Excel.Worksheet
        Dim f As Integer
        ' On any error the cursor is restored, the Excel instance is passed to CerrarExcelOculto
        ' and the message is shown.
        Try

            wb = app.Workbooks.Add
            ws = wb.Worksheets.Add
            Dim Col As Integer, fil As Integer
            Col = DataGridView1.ColumnCount
            fil = DataGridView1.RowCount
            Dim c As Integer
            ' The wait cursor is reset both at the end of the Try block and in the Catch.
            Me.Cursor = Cursors.WaitCursor
            For c = 1 To Col
                ws.Cells(1, c) = DataGridView1.Columns(c - 1).Name.ToString
                ws.Cells(1, c).Font.Bold = 1
                ws.Cells(1, c).HorizontalAlignment = 3
            Next
            For f = 0 To fil - 1
                For c = 0 To Col - 1
                    ws.Cells(f + 2, c + 1) = DataGridView1.Rows(f).Cells(c).Value
                    ' Offset(f + 1, c) from A1 is the same cell just written at row f + 2, column
                    ' c + 1.
                    ws.Range("A1").Offset(f + 1, c).BorderAround2(1, Excel.XlBorderWeight.xlThin, Excel.XlColorIndex.xlColorIndexAutomatic)

                Next
            Next

            ''''''''''''''Metodo para definir si hay fila vacia y colocarse debajo e ultima fila***************************************

            Dim h As Integer, vl1
            h = 1
            ' Walks column B from row 2 until the first empty cell, stopping after 10000 rows.
            Do
                vl1 = ws.Range("B1").Offset(h, 0).Value
                If "" & vl1 = "" Then Exit Do Else h = h + 1
                If h > 10000 Then Exit Do
            Loop

            h = 1
            Do
                ' Formats F2 through F10001 whatever the row count, as accounting style: two
                ' decimals, thousands grouping, negatives in parentheses and zero as a dash.
                ws.Range("F1").Offset(h, 0).NumberFormat = "_(* #,##0.00_);_(* (#,##0.00);_(* ""-""??_);_(@_)"
                h = h + 1
                If h > 10000 Then Exit Do
            Loop

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''



            ws.Range("E1").Offset(fil + 4, 0).Value = "Total : S/"
            ws.Range("E1").Offset(fil + 4, 0).Font.Bold = 1


            ' The total goes in column F on the same row as the "Total" label, fil + 4 below row
            ' 1. With 10 grid rows the data fills rows 2 to 11, rows 12 to 14 stay blank and the
            ' total sits on row 15. The value comes from LabelMonto, so it reflects the last
            ' filter run; FormatNumber with grouping turns 1234.50 into 1,234.50.
            ws.Range("F1").Offset(fil + 4, 0).Value = Microsoft.VisualBasic.FormatNumber(LabelMonto.Text, 2, , True)
            ws.Range("F1").Offset(fil + 4, 0).Font.Bold = 1


            ws.Columns.AutoFit()
            app.Application.Visible = True
            ws = Nothing : wb = Nothing : app = Nothing
            Cursor = Cursors.Default
        Catch A As Exception : Cursor = Cursors.Default : CerrarExcelOculto(app) : MsgBox(A.Message, MsgBoxStyle.Critical, "Error al exportar a Excel") : End Try
    End Sub

    Private Sub btnReporte_Click(sender As Object, e As EventArgs) Handles btnReporte.Click

        ' Unit and year come from the chart combos, with quotes doubled; the year is compared as a
        ' quoted string.
        Dim unidadCbo = Replace(cboUnidadGrafico.Text, "'", "''")
        cad = "select * from v_GastosMensualesxAñoBuses where unidad='" & unidadCbo & "' and año='" & Replace(cboAño.Text, "'", "''") & "'"
        ' Only one chart is visible at a time: the monthly bar report uses Chart1, the area report
        ' Chart2.
        Chart1.Visible = True
        Chart2.Visible = False
        cls.generarGraficaBarras(Chart1, cad)

    End Sub

    Private Sub btnGenerarArea_Click(sender As Object, e As EventArgs) Handles btnGenerarArea.Click

        Dim unidadCbo = Replace(cboUnidadGrafico.Text, "'", "''")
        ' Same unit and year filter as the monthly report, but read from the per-area view and
        ' drawn on Chart2.
        cad = "select * from V_BusGastoAreaxAñoBuses where unidad='" & unidadCbo & "' and año='" & Replace(cboAño.Text, "'", "''") & "'"
        Chart1.Visible = False
        Chart2.Visible = True
        cls.generarGraficaBarrasAreas(Chart2, cad)
    End Sub

    ''' <summary>
    ''' Click handler with no body; clicking Label2 has no effect.
    ''' </summary>
    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click

    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub

    Private Sub Chart2_Click(sender As Object, e As EventArgs) Handles Chart2.Click

    End Sub
End Class
