' Builds a vehicle-history screen for one unit identified by plate, queried through the shared
' clsBd helper and a stored procedure. A bus number typed in txtpadron resolves to a plate in
' txtplaca, and every query button then reads that plate. The two grid buttons share one area,
' with DataOts and DgvActividad toggled so only one shows at a time. The historical report fills
' both a ListBox and the DgvDatos grid from four result sets. The two export routines copy a grid
' cell by cell into a new Excel worksheet through COM interop.
Imports System.Data.Sql
Imports System.Data.SqlClient
Public Class frmHistoricoBus
    ''' <summary>
    ''' One helper instance serves every query on the form: filling the workshop combo, loading the
    ''' grids and the single-value plate lookup.
    ''' </summary>
    Dim cls As New clsBd
    Private Sub btnOts_Click(sender As Object, e As EventArgs) Handles btnOts.Click
        Dim cadena, sql2, placa As String
        Dim DtActivoIngreso, DtEContro As Date

        DtActivoIngreso = Me.DtFInicio.Value.Date
        DtEContro = Me.DtFFin.Value.Date
        ' Single quotes are doubled because the plate is concatenated into SQL text rather than
        ' passed as a parameter.
        placa = txtplaca.Text.Replace("'", "''")

        sql2 = "Select Distinct Taller from V_OT where Taller Like 'Taller%'"
        ' The workshop combo is refilled on every click with the distinct V_OT workshop names
        ' starting with "Taller".
        Me.cls.LlenarCBO(CboTaller, sql2)

        cadena = "Select NroOt,Placa,FechaIng,Km,tipoman,Diagnostico,Taller,estado,comentario from V_OT"
        If Me.ChkFecha.Checked = True Then
            ' With the date filter on and no plate, all units in the range are listed; with a
            ' plate, the same range is narrowed to that unit.
            If placa.Trim = "" Then 'BUSCAR POR FECHA DE TODAS LAS UNIDADES
                ' The Date values are concatenated using their default string conversion, and "
                ' 00:00" / " 23:59" are appended so that, for example, 01/03 to 05/03 spans from
                ' the start of the first day to the last minute of the fifth.
                cadena += " Where FechaIng Between '" & DtActivoIngreso & " 00:00' and '" & DtEContro & " 23:59'  Order by NroOT"

            Else
                cadena += " Where placa='" & placa & "' and FechaIng Between '" & DtActivoIngreso & " 00:00' and '" & DtEContro & " 23:59'  Order by NroOT"
            End If
        Else 'BUSCAR POR PLACA DESDE SU FECHA DE REGISTRO HASTA LA FECHA ACTUAL
            ' Without the date filter, only the plate filters, so an empty plate compares against
            ' an empty string.
            cadena += " Where placa='" & placa & "' Order by NroOT"

        End If
        ' Showing DataOts and hiding DgvActividad keeps a single result visible in the shared
        ' area; btnMp_Click does the reverse.
        Me.DataOts.Visible = True
        Me.DgvActividad.Visible = False
        Me.cls.LLenarGridview(Me.DataOts, cadena)
    End Sub

    Private Sub btnMp_Click(sender As Object, e As EventArgs) Handles btnMp.Click
        Dim placa, cadena As String
        placa = txtplaca.Text.Replace("'", "''")
        ' Lists the activities of every work order for the plate, with no date filter, sorted by
        ' work order.
        cadena = "Select OT,FechaOT,FechaTermino,TipoPlan,Sistema,Actividad,Estado from V_OtActividades "
        cadena += " Where Placa='" & placa & "' Order by OT"

        Me.DataOts.Visible = False
        Me.DgvActividad.Visible = True
        Me.cls.LLenarGridview(Me.DgvActividad, cadena)

    End Sub

    Private Sub BtnExport_Click(sender As Object, e As EventArgs) Handles BtnExport.Click
        ExportaExcel()
    End Sub
    ''' <summary>
    ''' Exports DataOts only, so it uses that grid even when btnMp_Click has left DgvActividad
    ''' visible.
    ''' </summary>
    Private Sub ExportaExcel()
        Dim ApExcel As New Microsoft.Office.Interop.Excel.Application
        Dim LibExc As Microsoft.Office.Interop.Excel.Workbook
        Dim HojExc As Microsoft.Office.Interop.Excel.Worksheet
        ' Row 1 of the sheet holds headers, and grid row f is written to sheet row f + 2.
        Dim i, f, c, sw, cols, fils As Integer

        Try
            LibExc = ApExcel.Workbooks.Add()

            HojExc = LibExc.Worksheets.Add()

            cols = Me.DataOts.ColumnCount
            fils = Me.DataOts.RowCount

            'Cabeceras
            Cursor = Cursors.WaitCursor

            For i = 1 To cols
                ' Headers use the column Name, not its HeaderText.
                HojExc.Cells(1, i) = Me.DataOts.Columns(i - 1).Name.ToString
                HojExc.Cells(1, i).Font.Bold = True
                HojExc.Cells(1, i).HorizontalAlignment = 3
            Next

            'Filas y columnas
            For f = 0 To fils - 1
                For c = 0 To cols - 1
                    HojExc.Cells(f + 2, c + 1) = Me.DataOts.Rows(f).Cells(c).Value
                    ' Offset(f + 1, c) from A1 is the same cell just written at (f + 2, c + 1), so
                    ' each data cell gets its own border.
                    HojExc.Range("A1").Offset(f + 1, c).BorderAround2(1)
                Next
            Next

            'Formato de Celdas
            Dim value As String
            ' Scans column N from row 2 downward, at most 10000 rows, and stops at the first empty
            ' cell. For each filled row, it applies an accounting-style thousands format to column
            ' M of that row. Example: if N2 to N5 hold values and N6 is empty, only M2 to M5 are
            ' formatted.
            For i = 1 To 10000
                value = HojExc.Range("N1").Offset(i, 0).Value
                ' An empty cell returns Nothing, which VB's string comparison treats as equal to
                ' "", so the loop ends there.
                If value = "" Then Exit For
                HojExc.Range("M1").Offset(i, 0).NumberFormat = "_(* #,##0_);_(* (#,##0);_(* ""-""??_);_(@_)"
            Next i

            'autofit
            HojExc.Columns.AutoFit()
            ' Excel is shown to the user and the local references are dropped, leaving the
            ' workbook open and unsaved.
            ApExcel.Application.Visible = True

            HojExc = Nothing
            LibExc = Nothing
            ApExcel = Nothing
            Cursor = Cursors.Default
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al exportar a Excel")
        End Try
    End Sub
    Private Sub ChkFecha_CheckedChanged(sender As Object, e As EventArgs) Handles ChkFecha.CheckedChanged
        ' The date pickers are enabled only when date filtering is on; btnOts_Click reads this
        ' same checkbox.
        If Me.ChkFecha.Checked = True Then
            Me.DtFInicio.Enabled = True : Me.DtFFin.Enabled = True
        Else
            Me.DtFInicio.Enabled = False
            Me.DtFFin.Enabled = False
        End If
    End Sub

    Private Sub btnHistorico_Click(sender As Object, e As EventArgs) Handles btnHistorico.Click
        Dim cadena, dato1, dato2 As String

        Dim I As Integer
        ' Only the start date is sent, formatted as yyyyMMdd; DtFFin is not used by this report.
        dato1 = Format(Me.DtFInicio.Value, "yyyyMMdd")
        dato2 = Me.txtplaca.Text
        cadena = "@fecha,@placa"
        ' Unlike the other queries, the plate goes in as a SqlParameter, so it is sent raw with no
        ' quote doubling.
        Dim daHotorico As New SqlDataAdapter("EXEC spHistoricoBus " & cadena, cadenasql)
        daHotorico.SelectCommand.Parameters.AddWithValue("@fecha", dato1)
        daHotorico.SelectCommand.Parameters.AddWithValue("@placa", dato2)
        Dim ds As New DataSet
        ' The procedure must return at least four result sets, because Tables(0) to Tables(3) are
        ' indexed directly and fewer would throw.
        daHotorico.Fill(ds, "Tablas")

        Me.grupoHistorico.Visible = True
        Dim dt1 As New DataTable
        ' Result sets in order: work orders, activities, external services, replaced parts. Each
        ' row's Item(0) is formatted as a date.
        dt1 = ds.Tables(0)
        Dim dt2 As New DataTable
        dt2 = ds.Tables(1)
        Dim dt3 As New DataTable
        dt3 = ds.Tables(2)

        Dim dt4 As New DataTable
        dt4 = ds.Tables(3)
        'Llenar listBox Historico
        Me.ListHistorico.Items.Clear()
        ' The ListBox text report uses tab characters (Chr(9)) to line up each column under its
        ' header line.
        Me.ListHistorico.Items.Add("-----REGISRO DE OT'S -----" & "UNIDAD : " & dato2)
        Me.ListHistorico.Items.Add("FECHA   " & Chr(9) & Chr(9) & "PLACA " & Chr(9) & Chr(9) & "MODELO " & Chr(9) & "TALLER" & Chr(9) & Chr(9) & "MOTIVO DE OT ")
        For I = 0 To dt1.Rows.Count - 1
            Dim cadhistorico As String
            cadhistorico = Format(dt1.Rows(I).Item(0), "dd/MM/yyyy") & Chr(9) & dt1.Rows(I).Item(1) & Chr(9) & Chr(9) & dt1.Rows(I).Item(2) & Chr(9) & Chr(9) & dt1.Rows(I).Item(3) & Chr(9) & dt1.Rows(I).Item(4)
            Me.ListHistorico.Items.Add(cadhistorico)

        Next
        ListHistorico.Items.Add("------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------")


        Me.ListHistorico.Items.Add("-----REGISRO DE ACTIVIDADES ----- : " & dato2)
        Me.ListHistorico.Items.Add("FECHA   " & Chr(9) & Chr(9) & "PLACA " & Chr(9) & Chr(9) & "Nº OT" & Chr(9) & Chr(9) & "TIPO PLAN" & Chr(9) & "Nomb Actividad ")
        For I = 0 To dt2.Rows.Count - 1
            Dim cadact As String

            cadact = Format(dt2.Rows(I).Item(0), "dd/MM/yyyy") & Chr(9) & dt2.Rows(I).Item(1) & Chr(9) & Chr(9) & dt2.Rows(I).Item(2) & Chr(9) & Chr(9) & dt2.Rows(I).Item(3) & Chr(9) & Chr(9) & dt2.Rows(I).Item(4)
            Me.ListHistorico.Items.Add(cadact)
        Next
        ListHistorico.Items.Add("------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------")

        Me.ListHistorico.Items.Add("-----SERVICIOS EXTERNOS ----- : " & dato2)
        Me.ListHistorico.Items.Add("FECHA   " & Chr(9) & Chr(9) & "PLACA " & Chr(9) & Chr(9) & "NºPEDIDO" & Chr(9) & "PRROVEEDOR " & Chr(9) & "DESC. DE SERVICIO ")
        For I = 0 To dt3.Rows.Count - 1
            Dim cadserv As String
            cadserv = Format(dt3.Rows(I).Item(0), "dd/MM/yyyy") & Chr(9) & dt3.Rows(I).Item(1) & Chr(9) & Chr(9) & dt3.Rows(I).Item(2) & Chr(9) & Chr(9) & dt3.Rows(I).Item(3) & Chr(9) & Chr(9) & dt3.Rows(I).Item(4)
            Me.ListHistorico.Items.Add(cadserv)
        Next

        ListHistorico.Items.Add("------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------")

        Me.ListHistorico.Items.Add("-----REPUESTOS CAMBIADOS ----- : " & dato2)
        Me.ListHistorico.Items.Add("FECHA   " & Chr(9) & Chr(9) & "PLACA " & Chr(9) & Chr(9) & "CANTIDAD " & Chr(9) & "REPUESTO ")
        For I = 0 To dt4.Rows.Count - 1
            Dim cadrepuesto As String
            ' The parts section prints Item(3) under CANTIDAD and Item(2) under REPUESTO, and the
            ' grid below uses the same order.
            cadrepuesto = Format(dt4.Rows(I).Item(0), "dd/MM/yyyy") & Chr(9) & dt4.Rows(I).Item(1) & Chr(9) & Chr(9) & dt4.Rows(I).Item(3) & Chr(9) & Chr(9) & dt4.Rows(I).Item(2)
            Me.ListHistorico.Items.Add(cadrepuesto)

        Next

        'DATA GRID HISTORICO 
        Me.DgvDatos.Columns.Clear()
        Me.DgvDatos.Columns.Add("fec", "")
        Me.DgvDatos.Columns.Add("placa", "")
        Me.DgvDatos.Columns.Add("camp1", "")
        Me.DgvDatos.Columns.Add("camp2", "UNIDAD :")
        Me.DgvDatos.Columns.Add("camp3", "HISTORICO")

        Me.DgvDatos.Rows.Add("-------", "REGISTRO DE OT'S", "-----", "--", "UNIDAD : " & dato2)
        Me.DgvDatos.Rows.Add("FECHA   ", "PLACA ", "MODELO ", "TALLER", "MOTIVO DE OT ")

        For I = 0 To dt1.Rows.Count - 1
            Me.DgvDatos.Rows.Add(Format(dt1.Rows(I).Item(0), "dd/MM/yyyy"), dt1.Rows(I).Item(1), dt1.Rows(I).Item(2), dt1.Rows(I).Item(3), dt1.Rows(I).Item(4))
        Next
        Me.DgvDatos.Rows.Add("----------", "-------------", "---------------", "-------------", "----------------------------------------------------------------")
        Me.DgvDatos.Rows.Add("-------", "REGISTRO DE ACTIVIDADES", "-----", "--", "UNIDAD : " & dato2)
        Me.DgvDatos.Rows.Add("FECHA   ", "PLACA ", "Nº OT", "TIPO PLAN", "Nomb Actividad ")
        For I = 0 To dt2.Rows.Count - 1
            Me.DgvDatos.Rows.Add(Format(dt2.Rows(I).Item(0), "dd/MM/yyyy"), dt2.Rows(I).Item(1), dt2.Rows(I).Item(2), dt2.Rows(I).Item(3), dt2.Rows(I).Item(4))
        Next
        Me.DgvDatos.Rows.Add("----------", "-------------", "---------------", "------------", "-----------------------------------------------------------------")
        Me.DgvDatos.Rows.Add("-------", "SERVICIOS EXTERNOS", "-----", "--", "UNIDAD : " & dato2)
        Me.DgvDatos.Rows.Add("FECHA   ", "PLACA ", "Nº PEDIDO", "OT", "NOMB ACTIVIDAD ")

        For I = 0 To dt3.Rows.Count - 1
            Me.DgvDatos.Rows.Add(Format(dt3.Rows(I).Item(0), "dd/MM/yyyy"), dt3.Rows(I).Item(1), dt3.Rows(I).Item(2), dt3.Rows(I).Item(3), dt3.Rows(I).Item(4))
        Next
        Me.DgvDatos.Rows.Add("----------", "-------------", "---------------", "--------------", "---------------------------------------------------------------")
        ' This section passes four values, so the fifth cell of these rows stays empty.
        Me.DgvDatos.Rows.Add("-------", "CAMBIO DE REPUESTOS", "-----", "UNIDAD : " & dato2)
        Me.DgvDatos.Rows.Add("FECHA   ", "PLACA ", "CANTIDAD", "NOMB REPUESTO ")
        For I = 0 To dt4.Rows.Count - 1
            Me.DgvDatos.Rows.Add(Format(dt4.Rows(I).Item(0), "dd/MM/yyyy"), dt4.Rows(I).Item(1), dt4.Rows(I).Item(3), dt4.Rows(I).Item(2))
        Next
    End Sub

    Private Sub btnCerrarH_Click(sender As Object, e As EventArgs) Handles btnCerrarH.Click
        ' Hiding the group only hides the report; the ListBox and DgvDatos keep their contents
        ' until the next run.
        Me.grupoHistorico.Visible = False
    End Sub

    ''' <summary>
    ''' Follows the same export steps as ExportaExcel but reads DgvDatos and names the sheet. Its
    ''' header row therefore shows the internal column names fec, placa, camp1, camp2 and camp3.
    ''' </summary>
    Private Sub btnexportarH_Click(sender As Object, e As EventArgs) Handles btnexportarH.Click
        Dim ApExcel As New Microsoft.Office.Interop.Excel.Application
        Dim LibExc As Microsoft.Office.Interop.Excel.Workbook
        Dim HojExc As Microsoft.Office.Interop.Excel.Worksheet
        Dim i, f, c, sw, cols, fils As Integer

        Try
            LibExc = ApExcel.Workbooks.Add()

            HojExc = LibExc.Worksheets.Add()
            HojExc.Name = "Historico Unidad"
            cols = Me.DgvDatos.ColumnCount
            fils = Me.DgvDatos.RowCount

            'Cabeceras
            Cursor = Cursors.WaitCursor

            For i = 1 To cols
                HojExc.Cells(1, i) = Me.DgvDatos.Columns(i - 1).Name.ToString
                HojExc.Cells(1, i).Font.Bold = True
                HojExc.Cells(1, i).HorizontalAlignment = 3
            Next

            'Filas y columnas
            For f = 0 To fils - 1
                For c = 0 To cols - 1
                    HojExc.Cells(f + 2, c + 1) = Me.DgvDatos.Rows(f).Cells(c).Value
                    HojExc.Range("A1").Offset(f + 1, c).BorderAround2(1)
                Next
            Next

            'Formato de Celdas
            Dim value As String
            ' The column N/M formatting pass is carried over unchanged, and it only acts if the
            ' sheet has data in column N.
            For i = 1 To 10000
                value = HojExc.Range("N1").Offset(i, 0).Value
                If value = "" Then Exit For
                HojExc.Range("M1").Offset(i, 0).NumberFormat = "_(* #,##0_);_(* (#,##0);_(* ""-""??_);_(@_)"
            Next i

            'autofit
            HojExc.Columns.AutoFit()
            ApExcel.Application.Visible = True

            HojExc = Nothing
            LibExc = Nothing
            ApExcel = Nothing
            Cursor = Cursors.Default
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al exportar a Excel")
        End Try
    End Sub

    Private Sub txtpadron_TextChanged(sender As Object, e As EventArgs) Handles txtpadron.TextChanged

    End Sub

    Private Sub txtpadron_KeyDown(sender As Object, e As KeyEventArgs) Handles txtpadron.KeyDown
        Dim strConsulta, inf_resultado As String

        ' The lookup runs only on Enter with non-empty text, and the bus number is quote-escaped
        ' before being concatenated.
        If e.KeyCode = Keys.Enter And Me.txtpadron.Text <> "" Then
            strConsulta = "Select bus_placa From T_Buses Where bus_nro='" & Me.txtpadron.Text.Replace("'", "''") & "'"
            inf_resultado = Me.cls.buscarDatostr(strConsulta)
            ' Whatever buscarDatostr returns overwrites the plate that all the query buttons read.
            Me.txtplaca.Text = inf_resultado
        End If
    End Sub

    Private Sub btnDatosAntiguos_Click(sender As Object, e As EventArgs) Handles btnDatosAntiguos.Click

    End Sub

    Private Sub btncerrar_Click(sender As Object, e As EventArgs) Handles btncerrar.Click
        Me.Close()
    End Sub
End Class
