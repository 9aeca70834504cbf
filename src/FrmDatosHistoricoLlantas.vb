' Shows tire history rows from the v_historicoLlantas view in a grid, filtered by an optional unit
' from a combo and by a start/end date range, and can copy the grid into a new Excel workbook.
' Load fills the grid unfiltered and loads the combo; each date picker hands off to the unit
' handler whenever a unit is chosen, so that handler is the one that combines both filters. Every
' query is built as a string, stored in the shared cad field and passed to clsBd to refill the
' grid. Closing by button or window re-enables FrmControlLlantas and calls its resetLlantas.
Imports Microsoft.Office.Interop

Public Class FrmDatosHistoricoLlantas

    Dim cls As New clsBd
    Dim cad As String

    Private Sub cboUnidad_DropDown()

        ' Pads numeric units with zeros to ten characters so they sort by value, for example 9
        ' becomes 0000000009 and sorts before 10 as 0000000010; non-numeric units are padded with
        ' A instead.
        Dim cad = "select * from v_BusesCBO
order by CASE WHEN ISNUMERIC(Unidad) = 1
THEN RIGHT( '0000000000' + Unidad, 10 )
ELSE RIGHT( 'AAAAAAAAAA' + Unidad, 10 ) END"

        cls.LlenarCBO(cboUnidad, cad)
    End Sub
    Sub verDatos()
        cad = "select * from v_historicoLlantas order by fecha"
        cls.LLenarGridview(DataGridView1, cad)
    End Sub

    Private Sub FrmVistaMasterHR_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        verDatos()

        DTFechaInicio.Format = DateTimePickerFormat.Custom
        DTFechaInicio.CustomFormat = "dd/MM/yyyy"

        DTFechaFin.Format = DateTimePickerFormat.Custom
        DTFechaFin.CustomFormat = "dd/MM/yyyy"


        cboUnidad_DropDown()
        cboUnidad.SelectedIndex = 0
        ' With DropDownList the user can only pick listed units, so cboUnidad.Text always matches
        ' a loaded value.
        cboUnidad.DropDownStyle = ComboBoxStyle.DropDownList
    End Sub

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        FrmControlLlantas.Enabled = True
        FrmControlLlantas.resetLlantas()
        Me.Dispose()
    End Sub

    Private Sub FrmNuevasLlantas_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        FrmControlLlantas.Enabled = True
        FrmControlLlantas.resetLlantas()
        Me.Dispose()
    End Sub
    Private Sub DtFechaInicio_ValueChanged(sender As Object, e As EventArgs) Handles DTFechaInicio.ValueChanged
        ' Index 0 is treated as no unit filter; any later index means the unit handler must
        ' rebuild the query with both filters.
        If cboUnidad.SelectedIndex > 0 Then
            cboUnidad_SelectedIndexChanged(sender, e)
            Exit Sub
        End If
        Dim fecha As String
        Dim fecha2 As String
        ' yyyyMMdd drops the time part, so plain string comparison with the server value and with
        ' the view's Fecha works.
        fecha = Format(DTFechaInicio.Value, "yyyyMMdd")
        fecha2 = Format(DTFechaFin.Value, "yyyyMMdd")


        ' Style 112 in CONVERT yields the server's date in yyyymmdd form, matching the picker
        ' format, so today is judged by the server clock.
        Dim hoy As String = cls.buscarDato("select CONVERT(CHAR(8),cast(GETDATE() as date),112)")

        ' When both pickers show today the range is ignored and the full history is shown rather
        ' than only today's rows.
        If fecha = hoy And fecha2 = hoy Then
            verDatos()
        Else
            ' This date filter runs only when no unit is selected. Only the unit handler combines
            ' both filters.
            cad = "select * from v_historicoLlantas where Fecha>='" & fecha & "' 
and Fecha<='" & fecha2 & "' order by fecha"
            cls.LLenarGridview(DataGridView1, cad)
        End If

    End Sub
    Private Sub DTFechaFin_ValueChanged(sender As Object, e As EventArgs) Handles DTFechaFin.ValueChanged
        ' Same flow as the start picker's handler, so changing either end of the range gives the
        ' same grid.
        If cboUnidad.SelectedIndex > 0 Then
            cboUnidad_SelectedIndexChanged(sender, e)
            Exit Sub
        End If
        Dim fecha As String
        Dim fecha2 As String
        fecha = Format(DTFechaInicio.Value, "yyyyMMdd")
        fecha2 = Format(DTFechaFin.Value, "yyyyMMdd")


        Dim hoy As String = cls.buscarDato("select CONVERT(CHAR(8),cast(GETDATE() as date),112)")

        If fecha = hoy And fecha2 = hoy Then
            verDatos()
        Else
            cad = "select * from v_historicoLlantas where Fecha>='" & fecha & "' 
and Fecha<='" & fecha2 & "' order by fecha"
            cls.LLenarGridview(DataGridView1, cad)
        End If

    End Sub
    ''' <summary>
    ''' Reads both pickers on every run, because the date handlers also call it whenever a unit is
    ''' chosen.
    ''' </summary>
    Private Sub cboUnidad_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboUnidad.SelectedIndexChanged
        Dim fecha As String
        Dim fecha2 As String
        Dim unidad As String
        fecha = Format(DTFechaInicio.Value, "yyyyMMdd")
        fecha2 = Format(DTFechaFin.Value, "yyyyMMdd")


        Dim hoy As String = cls.buscarDato("select CONVERT(CHAR(8),cast(GETDATE() as date),112)")

        If fecha = hoy And fecha2 = hoy Then
            If cboUnidad.SelectedIndex > 0 Then
                ' Doubling single quotes keeps a unit name containing an apostrophe inside the SQL
                ' literal.
                unidad = cboUnidad.Text.Replace("'", "''")
                cad = "select * from v_historicoLlantas where Unidad='" & unidad & "' order by fecha"
                cls.LLenarGridview(DataGridView1, cad)
            Else
                verDatos()
            End If
        Else
            If cboUnidad.SelectedIndex > 0 Then
                unidad = cboUnidad.Text.Replace("'", "''")
                cad = "select * from v_historicoLlantas where Fecha>='" & fecha & "' 
and Fecha<='" & fecha2 & "' and Unidad='" & unidad & "' order by fecha"
                cls.LLenarGridview(DataGridView1, cad)
            Else
                unidad = cboUnidad.Text
                cad = "select * from v_historicoLlantas where Fecha>='" & fecha & "' 
and Fecha<='" & fecha2 & "' order by fecha"
                cls.LLenarGridview(DataGridView1, cad)
            End If
        End If

    End Sub
    Private Sub ExportaExcel()
        ' Excel starts hidden and is shown only once the sheet is filled; on failure the hidden
        ' instance goes to CerrarExcelOculto.
        Dim objExcel = New Excel.Application
        Try
            Dim Libro As Excel.Workbook
            Dim Hoja As Excel.Worksheet

            Libro = objExcel.Workbooks.Add
            Hoja = Libro.Worksheets.Add
            Dim col As Integer
            Dim nColumnas As Integer = DataGridView1.ColumnCount
            Dim nRegistros As Integer = DataGridView1.RowCount
            Dim fila As Integer

            Me.Cursor = Cursors.WaitCursor

            ' Offsets count from A1, so Offset(1, 0) is A2 and Offset(3, 3) is D4.
            Hoja.Range("A1").Offset(1, 0).Value = "Empresa"
            Hoja.Range("A1").Offset(1, 1).Value = "Transportes Ejemplo"

            Hoja.Range("B2:D2").Merge()

            Hoja.Range("A1").Offset(1, 0).BorderAround2(1, Excel.XlBorderWeight.xlThin)
            Hoja.Range("B2:D2").BorderAround2(1, Excel.XlBorderWeight.xlThin)


            ' DESMONTAJE spans D4:I4 and MONTAJE spans J4:O4, so these group labels assume the
            ' grid's columns line up under those letters.
            Hoja.Range("A1").Offset(3, 3).Value = "DESMONTAJE"
            Hoja.Range("D4:I4").Merge()
            Hoja.Range("D4:I4").BorderAround2(1, Excel.XlBorderWeight.xlThin)
            Hoja.Range("A1").Offset(3, 9).Value = "MONTAJE"
            Hoja.Range("J4:O4").Merge()
            Hoja.Range("J4:O4").BorderAround2(1, Excel.XlBorderWeight.xlThin)

            ' escribe el titulo de las columnas
            For col = 1 To nColumnas
                ' Headers go on row 5 (offset 4) and use each column's Name, not its header text.
                Hoja.Range("A1").Offset(4, col - 1).Value = DataGridView1.Columns(col - 1).Name.ToString
                Hoja.Range("A1").Offset(4, col - 1).Font.Bold = True
                Hoja.Range("A1").Offset(4, col - 1).HorizontalAlignment = 3
                Hoja.Range("A1").Offset(4, col - 1).BorderAround2(1, Excel.XlBorderWeight.xlThin)
            Next

            ' escribe las columnas
            For fila = 0 To nRegistros - 1
                For col = 0 To nColumnas - 1
                    ' Grid row fila lands on sheet row fila + 6, for example row 0 on row 6, just
                    ' below the headers.
                    Hoja.Range("A1").Offset(fila + 5, col).Value() = DataGridView1.Rows(fila).Cells(col).Value
                    Hoja.Range("A1").Offset(fila + 5, col).BorderAround2(1, Excel.XlBorderWeight.xlThin)
                Next
            Next

            For i = 1 To 10000
                Dim valor As String = Hoja.Range("B1").Offset(i, 0).Value
                If valor = "" Then
                    Exit For
                End If
            Next

            Hoja.Columns.AutoFit()

            Hoja.Columns.HorizontalAlignment = 3
            ' Making Excel visible hands the workbook to the user; clearing the references leaves
            ' it open after this method returns.
            objExcel.Application.Visible = True
            Hoja = Nothing
            Libro = Nothing
            objExcel = Nothing
            Me.Cursor = Cursors.Default

        Catch Ex As Exception
            Me.Cursor = Cursors.Default
            CerrarExcelOculto(objExcel)
            MsgBox(Ex.Message, MsgBoxStyle.Critical, "Error al exportar a Excel")
        End Try
    End Sub

    Private Sub btnExportar_Click(sender As Object, e As EventArgs) Handles btnExportar.Click
        ExportaExcel()
    End Sub
End Class
