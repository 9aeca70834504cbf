' Lets a user filter purchase order detail rows by date range, supplier and status, and export the
' resulting grid to a new Excel workbook. On load, the supplier text box gets autocomplete entries
' of the form "name|id" built from active suppliers. On Consultar, the dates, supplier text and
' status are validated and turned into SQL parameters. The shared clsBd helper then fills
' DataGridView1 from a stored procedure. The export button reads whatever the grid currently
' holds, so a query should run first.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports Excel = Microsoft.Office.Interop.Excel

Public Class FrmConsultaOCDetalles
    ''' <summary>
    ''' Database helper shared by the autocomplete load and the grid query.
    ''' </summary>
    Dim cls As New clsBd
    Dim cad As String
    Private Sub FrmConsultaOC_Load(sender As Object, e As EventArgs) Handles Me.Load
        'llamo la funcion para el autocompletar
        Autocompletar()
        Dim pa As String
    End Sub
    Private Sub Autocompletar()
        Dim custom As New AutoCompleteStringCollection
        Dim data As New DataTable
        Dim query As String
        ' Each entry is "name|id", which is the layout btnConsultar_Click splits on: "Acme|12"
        ' yields provider id "12".
        query = "Select  prov_nombre + '|'+cast(prov_id as varchar ) as Proveedor from Proveedores Where prov_estado = 'Activo' Order by prov_nombre"
        data = cls.LlenarDT(query)
        Dim i As Integer
        For i = 0 To data.Rows.Count - 1 Step 1
            custom.Add(data(i).Item("Proveedor").ToString)
        Next
        TxtProveedor.AutoCompleteCustomSource = custom
    End Sub
    ''' <summary>
    ''' Writes grid column names to row 1, bold and centered, and grid values from row 2 down; Excel
    ''' cells are 1-based, so grid cell (0,0) lands in A2.
    ''' </summary>
    Private Sub ExportaExcel()
        Dim i, j, k As Integer
        Dim xlApp As Excel.Application
        Dim xlLibro As Excel.Workbook
        Dim xlHoja As Excel.Worksheet
        Dim columnas As Integer
        Dim filas As Integer

        xlApp = New Excel.Application
        Try
            xlLibro = xlApp.Workbooks.Add
            xlHoja = xlLibro.Worksheets.Add
            columnas = DataGridView1.ColumnCount
            filas = DataGridView1.RowCount

            Me.Cursor = Cursors.WaitCursor

            'poner los nombres de las columnas de los DataGridView
            For i = 1 To columnas
                xlHoja.Cells(1, i) = DataGridView1.Columns(i - 1).Name.ToString
                xlHoja.Cells(1, i).Font.Bold = 1
                'alineacion centrada
                xlHoja.Cells(1, i).HorizontalAlignment = 3
            Next
            'exportamos el grid
            For i = 0 To filas - 1 Step 1
                For j = 0 To columnas - 1 Step 1
                    xlHoja.Cells(i + 2, j + 1) = DataGridView1.Rows(i).Cells(j).Value
                    ' Offset(i+1, j) from A1 is the same cell as Cells(i+2, j+1), so each written
                    ' value gets a thin border.
                    xlHoja.Range("A1").Offset(i + 1, j).BorderAround2(1, Excel.XlBorderWeight.xlThin)
                Next j
            Next i
            'formato a las columnas de subtotales, IVA y total
            For k = 1 To 10000
                Dim dato As String = xlHoja.Range("B1").Offset(k, 0).Value
                If dato = "" Then Exit For
                xlHoja.Range("G1").Offset(k, 0).NumberFormat = "_(* #,##0.00_);_(* (#,##0.00);_(* ""-""??_);_(@_)"
                xlHoja.Range("I1").Offset(k, 0).NumberFormat = "#,##0.00"
                xlHoja.Range("J1").Offset(k, 0).NumberFormat = "_(* #,##0.00_);_(* (#,##0.00);_(* ""-""??_);_(@_)"
            Next
            'ajusto las columnas al texto
            xlHoja.Columns.AutoFit()
            ' Excel is shown only after all writing and formatting are done.
            xlApp.Application.Visible = True
            xlHoja = Nothing
            xlLibro = Nothing
            xlApp = Nothing
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ' On error the cursor is restored and the Excel instance is passed to
            ' CerrarExcelOculto before the message appears.
            CerrarExcelOculto(xlApp)
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al exportar a Excel")
        End Try

    End Sub

    Private Sub btnExportar_Click(sender As Object, e As EventArgs) Handles btnExportar.Click
        ExportaExcel()
    End Sub

    Private Sub btnConsultar_Click(sender As Object, e As EventArgs) Handles btnConsultar.Click
        ' Bloque de validación de rango de fechas
        Dim f1 = DtFechaInicio.Value.Date
        Dim f2 = DTFechaFin.Value.Date

        ' Time parts were dropped with .Date, so only calendar days are compared.
        If f1 > f2 Then
            MessageBox.Show("La fecha inicial no puede ser mayor que la fecha final.", "Rango de fechas inválido", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        Dim prov_id, estado
        Dim partes = TxtProveedor.Text.Split("|"c)
        ' Empty text or empty status becomes DBNull, so the procedure gets NULL for that filter.
        If TxtProveedor.Text = "" Then
            prov_id = DBNull.Value
        Else
            ' Text without a "|" cannot yield an id, so the query stops here.
            If partes.Length < 2 Then
                MsgBox("Se seleccionó mal el Proveedor. Debe tener el formato: ID | Nombre", MsgBoxStyle.Critical, "E R R O R")
                Return
            End If
            prov_id = partes(1).ToString
        End If
        If Cboestado.Text = "" Then
            estado = DBNull.Value
        Else
            estado = Cboestado.Text
        End If

        ' Validación para que no se exceda de 30 días
        If (f2 - f1).TotalDays > 30 Then
            MessageBox.Show("El rango de fechas no puede exceder los 30 días.", "Rango demasiado amplio", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' prov_id holds the text after "|" or DBNull; it is bound to an Int parameter.
        Dim lstparametros As New List(Of SqlParameter) From {
            New SqlParameter("@fecha1", SqlDbType.Date) With {.Value = f1},
            New SqlParameter("@fecha2", SqlDbType.Date) With {.Value = f2},
            New SqlParameter("@prov_id", SqlDbType.Int) With {.Value = prov_id},
            New SqlParameter("@estado", SqlDbType.VarChar) With {.Value = estado}
        }

        ' Grid contents are replaced with the rows spReporteOCMesDetalle returns for these four
        ' parameters.
        cls.LLenarGridview2(DataGridView1, "spReporteOCMesDetalle", lstparametros)

    End Sub

    Private Sub btncerrar_Click(sender As Object, e As EventArgs) Handles btncerrar.Click
        Me.Close()
    End Sub
End Class
