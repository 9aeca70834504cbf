' Lets a user load a spreadsheet into dgvData, check each row's plate against T_Buses, and upload
' the rows through a stored procedure. Grid columns 0, 1 and 2 hold the date, plate and
' kilometres, and column 3 holds a status. Verification writes that status and upload reads it, so
' verification must run first. Upload refuses unless every row reads OK.
Imports Microsoft.Office.Interop

Public Class FrmRecorridokm
    Dim cls As New clsBd
    Private Sub btnImportar_Click(sender As Object, e As EventArgs) Handles btnImportar.Click
        Dim sheetName As String
        Dim cdialgo As OpenFileDialog
        cdialgo = New OpenFileDialog
        With cdialgo
            .Title = "Seleccionar archivos"
            .Filter = "Archivos Excel(*.xls;*.xlsx)|*.xls;*xlsx|Todos los archivos(*.*)|*.*"
            .Multiselect = False
            .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
            Dim oXls As Excel.Application
            oXls = New Excel.Application
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim oWb As Excel.Workbook
                oWb = oXls.Workbooks.Open(.FileName)
                'PUEDES HACERLO LO MISMOMENTE USANDO .SHEETS O .WORKSHEETS
                Dim sheet As Excel.Worksheet
                ' Only the first worksheet's name is used, and ImportExcellToDataGridView receives
                ' the file path rather than this open workbook.
                sheet = oWb.Worksheets(1)
                sheetName = sheet.Name

                ImportExcellToDataGridView(.FileName, sheetName, dgvData)

            End If
            ' Runs whether or not a file was chosen, closing any workbook opened above.
            oXls.Workbooks.Close()
        End With
    End Sub

    Private Sub btncerrar_Click(sender As Object, e As EventArgs) Handles btncerrar.Click
        Me.Close()
    End Sub

    Private Sub btnVErificar_Click(sender As Object, e As EventArgs) Handles btnVErificar.Click
        Dim row As New DataGridViewRow()
        Dim placa As String
        Dim verificar As String
        For Each row In dgvData.Rows
            placa = row.Cells(1).Value
            verificar = cls.buscarDatostr("Select bus_placa From T_Buses Where bus_placa='" & Replace(placa, "'", "''") & "'")
            ' A lookup result of "0" is taken to mean no matching plate exists.
            If verificar = "0" Then
                row.Cells(3).Value = "Error placa no encontrada"
            Else
                row.Cells(3).Value = "OK"
            End If
        Next
    End Sub

    Private Sub btnsubirdata_Click(sender As Object, e As EventArgs) Handles btnsubirdata.Click
        Dim m2 As String
        Dim row As New DataGridViewRow()
        Dim placa As String
        Dim fecha As String
        Dim recorridokm As Double
        For Each row In dgvData.Rows
            ' An empty status also counts as not OK, so the whole upload stops before any row is
            ' sent.
            If row.Cells(3).Value <> "OK" Then
                MsgBox("Los datos presentan incosistencias no se podra subir", MsgBoxStyle.Critical, "E R R O R")
                Return
            End If
        Next
        Try
            Dim selectfecha As Date
            For Each row In dgvData.Rows
                selectfecha = row.Cells(0).Value
                fecha = Format(selectfecha, "yyyyMMdd")
                placa = row.Cells(1).Value
                recorridokm = row.Cells(2).Value
                ' Invariant culture keeps 12.5 as "12.5" rather than "12,5", which would add an
                ' extra comma-separated argument to the procedure call.
                m2 = "'" & Replace(placa, "'", "''") & "','" & fecha & "'," & recorridokm.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & xloc_id & "," & xus_id
                cls.actualizaDato("spREcorridokm_Insert " & m2)
            Next
            m2 = "Los datos se han subido correctamente"
        Catch ex As Exception
            ' On failure, the same message box shows the exception text under the success title.
            m2 = ex.ToString()
        End Try
        MsgBox(m2, MsgBoxStyle.Information, "Aviso Exitoso")
    End Sub
End Class
