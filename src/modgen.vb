Imports Excel = Microsoft.Office.Interop.Excel

''' <summary>
''' Globals of the session: the connection string, the logged-in user's data (filled by
''' clsBd.ValidaUser from FrmLogin) and helpers shared by several forms.
''' </summary>
Module modgen
    Public cadenasql As String = My.Settings.BDJAKSAConnectionString
    Public ConexionGeneral As String = cadenasql
    Public xus_id As Integer
    Public Xus As String = ""
    Public xloc_id As Integer
    Public xlocal As String = ""
    Public xcopera As String = ""
    Public xnivel As Integer
    Public xnivel2 As Integer
    Public emp_id As Integer
    Public empresa As String = ""
    Public xprinter1 As String
    Public registrosGrilla As Integer

    ''' <summary>After a failed export: ends the Excel it had started while still hidden, without asking to save;
    ''' one already shown to the user stays open.</summary>
    Public Sub CerrarExcelOculto(app As Excel.Application)
        If app IsNot Nothing AndAlso Not app.Visible Then
            app.DisplayAlerts = False
            app.Quit()
        End If
    End Sub

    ''' <summary>Amount in Spanish words, e.g. 1475.59 → "mil cuatrocientos setenta y cinco con 59/100".</summary>
    Public Function Letras(monto As Double) As String
        Dim entero As Long = Int(Math.Round(monto, 2))
        Dim centimos As Integer = CInt(Math.Round((Math.Round(monto, 2) - entero) * 100))
        Return Trim(EnLetras(entero)) & " con " & Format(centimos, "00") & "/100"
    End Function

    Private Function EnLetras(n As Long) As String
        Dim unidades() As String = {"cero", "uno", "dos", "tres", "cuatro", "cinco", "seis", "siete", "ocho", "nueve", "diez",
            "once", "doce", "trece", "catorce", "quince", "dieciseis", "diecisiete", "dieciocho", "diecinueve", "veinte",
            "veintiuno", "veintidos", "veintitres", "veinticuatro", "veinticinco", "veintiseis", "veintisiete", "veintiocho", "veintinueve"}
        Dim decenas() As String = {"", "", "", "treinta", "cuarenta", "cincuenta", "sesenta", "setenta", "ochenta", "noventa"}
        Dim centenas() As String = {"", "ciento", "doscientos", "trescientos", "cuatrocientos", "quinientos", "seiscientos", "setecientos", "ochocientos", "novecientos"}
        If n < 30 Then Return unidades(n)
        If n < 100 Then Return decenas(n \ 10) & If(n Mod 10 > 0, " y " & unidades(n Mod 10), "")
        If n = 100 Then Return "cien"
        If n < 1000 Then Return centenas(n \ 100) & If(n Mod 100 > 0, " " & EnLetras(n Mod 100), "")
        If n < 1000000 Then
            Return If(n \ 1000 = 1, "mil", EnLetras(n \ 1000) & " mil") & If(n Mod 1000 > 0, " " & EnLetras(n Mod 1000), "")
        End If
        Return If(n \ 1000000 = 1, "un millon", EnLetras(n \ 1000000) & " millones") & If(n Mod 1000000 > 0, " " & EnLetras(n Mod 1000000), "")
    End Function

    ''' <summary>
    ''' Loads the named sheet of a workbook (row 1 = headers) into the grid: into its own columns by
    ''' position when it has some, else as a bound table with the sheet's headers.
    ''' </summary>
    Public Sub ImportExcellToDataGridView(path As String, sheetName As String, grid As DataGridView)
        Dim app As New Excel.Application
        Dim libro As Excel.Workbook = app.Workbooks.Open(path)
        Dim hoja As Excel.Worksheet = libro.Worksheets(sheetName)
        Dim dt As New DataTable
        Dim c As Integer = 1
        Do While hoja.Cells(1, c).Value IsNot Nothing AndAlso CStr(hoja.Cells(1, c).Value) <> ""
            dt.Columns.Add(CStr(hoja.Cells(1, c).Value))
            c += 1
        Loop
        Dim r As Integer = 2
        Do While hoja.Cells(r, 1).Value IsNot Nothing AndAlso CStr(hoja.Cells(r, 1).Value) <> ""
            Dim fila As DataRow = dt.NewRow
            For k As Integer = 0 To dt.Columns.Count - 1
                Dim v As Object = hoja.Cells(r, k + 1).Value
                fila(k) = If(v Is Nothing, "", CStr(v))
            Next
            dt.Rows.Add(fila)
            r += 1
        Loop
        app.Workbooks.Close()
        If grid.Columns.Count > 0 AndAlso grid.DataSource Is Nothing Then
            grid.Rows.Clear()
            For Each fila As DataRow In dt.Rows
                Dim n As Integer = grid.Rows.Add()
                For k As Integer = 0 To Math.Min(dt.Columns.Count, grid.Columns.Count) - 1
                    grid.Rows(n).Cells(k).Value = fila(k)
                Next
            Next
        Else
            grid.DataSource = dt
        End If
    End Sub
End Module
