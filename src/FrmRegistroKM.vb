' Records odometer readings for buses through an editable grid and shows the readings already
' saved. Typing a plate in column 0 runs a prefix search that fills LstPlaca, which is placed
' beside the row being edited. Committing a plate fills the row's sede, cost centre and highest
' previous reading, and stores the bus id in the row's Tag. A reading typed in column 1 is saved
' only when it is above that previous value, after which DgvRegistados is reloaded with the
' current user's readings for the picked date. DgvRegistados rows can be corrected through
' TxtKMActual and Button4, or exported to Excel.
Imports System.Windows.Forms.DataGridViewTextBoxEditingControl
Public Class FrmRegistroKM
    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' cad is one query buffer shared by every handler, and busid holds the last bus id resolved by
    ''' whichever handler ran last.
    ''' </summary>
    Dim cls As New clsBd
    Dim cad As String
    Dim busid As Integer
    ''' <summary>
    ''' Set only when a plate is committed in column 0, and shown in column 4 of that row.
    ''' </summary>
    Dim kmanterior As Double
    ''' <summary>
    ''' Declared WithEvents so that the KeyDown, KeyPress and KeyUp handlers follow whichever
    ''' editing control EditingControlShowing assigns here.
    ''' </summary>
    Private WithEvents cellTextBox As System.Windows.Forms.DataGridViewTextBoxEditingControl
    Private Sub DgvRegKM_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DgvRegKM.CellEndEdit
        Try
            ' When an edit in column 0 ends, the plate search runs again with the committed text
            ' so LstPlaca matches the final value.
            Dim rowIndex = DgvRegKM.CurrentRow.Index
            Dim colIndex = DgvRegKM.CurrentCell.ColumnIndex
            Dim ValueCell As String = DgvRegKM.CurrentCell.Value
            If colIndex = 0 Then

                ' Puts the list under the edited row, which the position assumes is 21 pixels
                ' tall: for row 3, y = 20 + 70 + 63 = 153 at x = 15.
                LstPlaca.Location = New Point(15, 20 + 70 + (rowIndex * 21))
                ' Prefix match, with single quotes doubled: ABC becomes like 'ABC%', and AB'1
                ' becomes like 'AB''1%'.
                cad = "select bus_placa from T_BUSES where bus_placa like '" & Replace(ValueCell, "'", "''") & "%'"
                cls.LlenarLST(LstPlaca, cad)

            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub DgvRegKM_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles DgvRegKM.CellBeginEdit

    End Sub
    Private Sub DgvRegKM_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DgvRegKM.CellValueChanged
        Try
            ' The cells this handler fills raise the event again; only the edited cell is handled.
            If e.ColumnIndex <> DgvRegKM.CurrentCell.ColumnIndex Then Exit Sub
            Dim rowIndex = DgvRegKM.CurrentRow.Index
            Dim colIndex = DgvRegKM.CurrentCell.ColumnIndex
            Dim ValueCell As String = DgvRegKM.CurrentCell.Value
            ' A committed plate fills columns 2 to 4 of its row and keeps the bus id for saving
            ' the reading later.
            If colIndex = 0 Then
                cad = "select bus_id from T_BUSES where bus_placa='" & Replace(ValueCell, "'", "''") & "'"
                busid = cls.buscarCodigo(cad)
                ' Moves the suggestion list back to its parking spot, the same point used by
                ' DgvRegKM_LostFocus.
                LstPlaca.Location = New Point(380, 495)

                ' The sede lookup has no Estado filter, while the cost centre lookup below uses
                ' only rows with Estado 'Activo'.
                cad = "Select Sede from V_BusCCostos where busid=" & busid
                Dim str As String = cls.buscarDatostr(cad)
                DgvRegKM.Item(2, rowIndex).Value = str
                cad = "Select CCosto from V_BusCCostos where Estado='Activo' and  busid=" & busid
                Dim str1 As String = cls.buscarDatostr(cad)
                DgvRegKM.Item(3, rowIndex).Value = str1

                ' The highest stored reading for the bus becomes the floor that column 1 must
                ' exceed.
                cad = "Select mAX(ckm_km) from ControlKM where ckm_bus_id=" & busid
                kmanterior = cls.buscarDato(cad)
                DgvRegKM.Item(4, rowIndex).Value = kmanterior
                ' The Tag keeps the bus id with the row, so saving a reading does not depend on
                ' the shared busid field, which other rows and handlers overwrite.
                DgvRegKM.Rows(rowIndex).Tag = busid
            End If

            If colIndex = 1 Then

                LstPlaca.Location = New Point(380, 495)

                ' For example, with 15000 in column 4, typing 15000 is refused and typing 15020 is
                ' saved.
                Dim kmactual As Double = DgvRegKM.Item(1, rowIndex).Value
                ' Strictly greater, so a reading equal to the previous one is refused as well.
                ' The previous reading comes from column 4 of the same row, so the plate must be
                ' entered before the reading.
                If kmactual > CDbl(DgvRegKM.Item(4, rowIndex).Value) Then
                    ' The reading is saved for the bus of this row's plate.
                    busid = DgvRegKM.Rows(rowIndex).Tag
                    ' The date becomes text through the current culture, and that same text is
                    ' used both in the stored timestamp and as the bounds of the reload query.
                    Dim fecreg As String = DptFecReg.Value.Date
                    ' Appends a 12-hour time with an AM/PM marker, such as " 03:05:09 PM", to the
                    ' picked date and not to today's date.
                    Dim str As String = DptFecReg.Value.Date & Format(DateTime.Now, " hh:mm:ss tt")
                    'Guarda registro de Kilometraje del Control de Vehiculos
                    cls.GuardarDatos("sp_KmInsert " & busid & ",'" & str & "'," & kmactual.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & xus_id)
                    ' Reloads the grid limited to the picked day and to the user in xus_id, so the
                    ' new reading shows at once.
                    cad = "Select ckm_id,Placa,Medida from V_ControlKM where Fecha  Between '" & fecreg & " 00:00:00' and '" & fecreg & " 23:59:59' and usid=" & xus_id
                    cls.LLenarGridview(DgvRegistados, cad)
                Else
                    MsgBox("Revisar KM es menor que el anterior registrado", 16, "Error en Registro de KM")
                    Exit Sub
                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message, 16, "Error en Registro de KM")
        End Try
    End Sub
    ''' <summary>
    ''' Clicking column 2 or 3 opens the matching pick list beside the clicked row.
    ''' </summary>
    Private Sub DgvRegKM_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvRegKM.CellContentClick

        Dim rowIndex = DgvRegKM.CurrentRow.Index
        Dim colIndex = DgvRegKM.CurrentCell.ColumnIndex
        If colIndex = 2 Then
            ' x = 12 + 230 + 11 = 253, and for row 2, y = 20 + 70 + 42 = 132.
            LstSede.Location = New Point(12 + 230 + 11, 20 + 70 + (rowIndex * 21))
            cad = "Select Distinct Loc_Terminal From V_CcostoClicorp "
            cls.LlenarLST(LstSede, cad)
        End If
        Dim valuecell As String = DgvRegKM.Item(2, rowIndex).Value
        If colIndex = 3 Then
            LstCcosto.Location = New Point(403, 20 + 70 + (rowIndex * 21))
            ' Cost centres offered are limited to the sede already in column 2 of the same row.
            cad = "Select CliCorp_Nombre,* From V_CcostoClicorp where Loc_Terminal='" & Replace(valuecell, "'", "''") & "'"
            cls.LlenarLST(LstCcosto, cad)
        End If
    End Sub

    ''' <summary>
    ''' Both pick lists start with every distinct value, and the saved-readings grid is loaded for
    ''' the picker's starting date.
    ''' </summary>
    Private Sub FrmRegistroKM_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim fecreg As String = DptFecReg.Value.Date
        cad = "Select Distinct Loc_Terminal From V_CcostoClicorp "
        cls.LlenarLST(LstSede, cad)
        cad = "Select Distinct CliCorp_Nombre From V_CcostoClicorp "
        cls.LlenarLST(LstCcosto, cad)

        'Cargar Registro de Kilometraje
        cad = "Select ckm_id,Placa,Medida from V_ControlKM where Fecha  Between '" & fecreg & " 00:00:00' and '" & fecreg & " 23:59:59' and usid=" & xus_id
        cls.LLenarGridview(DgvRegistados, cad)
    End Sub
    Private Sub LstSede_Click(sender As Object, e As EventArgs) Handles LstSede.Click
        Dim rowIndex = DgvRegKM.CurrentRow.Index
        Dim colIndex = DgvRegKM.CurrentCell.ColumnIndex
        ' The list value is copied only while column 2 is current, and the list is parked in
        ' either case.
        If colIndex = 2 AndAlso LstSede.SelectedItem IsNot Nothing Then
            DgvRegKM.Item(2, rowIndex).Value = LstSede.SelectedItem.ToString
        End If
        LstSede.Location = New Point(12, 495)
    End Sub
    Private Sub LstCcosto_Click(sender As Object, e As EventArgs) Handles LstCcosto.Click
        Dim rowIndex = DgvRegKM.CurrentRow.Index
        Dim colIndex = DgvRegKM.CurrentCell.ColumnIndex
        ' The plate is read before anything is saved, because the bus id is resolved from it again
        ' here and not from the row's Tag.
        Dim placa As String = DgvRegKM.Item(0, rowIndex).Value
        Dim str As String
        Dim str2 As Integer
        Dim fecreg As String = DptFecReg.Value.Date
        If colIndex = 3 AndAlso LstCcosto.SelectedItem IsNot Nothing Then
            DgvRegKM.Item(3, rowIndex).Value = LstCcosto.SelectedItem.ToString
            str = DgvRegKM.Item(3, rowIndex).Value
            cad = "select ccclicorp_id from V_CcostoClicorp where clicorp_nombre='" & Replace(str, "'", "''") & "'"
            ' The cost centre id is looked up by name, so the name chosen in the list must match
            ' clicorp_nombre.
            str2 = cls.buscarCodigo(cad)
            cad = "select bus_id from T_BUSES where bus_placa='" & Replace(placa, "'", "''") & "'"
            busid = cls.buscarCodigo(cad)
            'Guardar Centro de Costo
            cad = str2 & "," & busid & ",'" & fecreg & "'"
            ' Stores the link between cost centre and bus, dated with the picked day, in the order
            ' id, bus id, date.
            cls.GuardarDatos("sp_ccbus_insert " & cad)

        End If
        LstCcosto.Location = New Point(171, 495)
    End Sub
    ''' <summary>
    ''' Changing the date reloads the saved readings for that day.
    ''' </summary>
    Private Sub DptFecReg_ValueChanged(sender As Object, e As EventArgs) Handles DptFecReg.ValueChanged
        Dim fecreg As String = DptFecReg.Value.Date
        'Cargar Registro de Kilometraje
        cad = "Select ckm_id,Placa,Medida from V_ControlKM where Fecha  Between '" & fecreg & " 00:00:00' and '" & fecreg & " 23:59:59' and usid=" & xus_id
        cls.LLenarGridview(DgvRegistados, cad)
    End Sub
    Private Sub cellTextBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cellTextBox.KeyDown

    End Sub
    Private Sub cellTextBox_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cellTextBox.KeyPress
        ' KeyPress fires before the typed character reaches the text box, so the search runs in
        ' KeyUp, once the text includes the latest key.
    End Sub

    ''' <summary>
    ''' Reads the live text of the editing control, which still holds uncommitted typing, so
    ''' suggestions follow each key.
    ''' </summary>
    Sub muestraplaca()
        Dim rowIndex = DgvRegKM.CurrentRow.Index
        Dim colIndex = DgvRegKM.CurrentCell.ColumnIndex
        If colIndex = 0 Then
            LstPlaca.Location = New Point(15, 20 + 70 + (rowIndex * 21))
            cad = "select bus_placa from T_BUSES where bus_placa like '" & Replace(cellTextBox.Text, "'", "''") & "%'"
            cls.LlenarLST(LstPlaca, cad)
        End If
    End Sub
    ''' <summary>
    ''' KeyUp runs after the character has reached the text box, so the search sees the latest key.
    ''' </summary>
    Private Sub cellTextBox_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cellTextBox.KeyUp
        muestraplaca()
    End Sub
    Private Sub DataGridView1_EditingControlShowing(sender As System.Object, e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DgvRegKM.EditingControlShowing
        ' TryCast yields Nothing for editors that are not text boxes, and the WithEvents field
        ' then stops raising the key handlers.
        cellTextBox = TryCast(e.Control, System.Windows.Forms.DataGridViewTextBoxEditingControl)
        With e.CellStyle
            ' The cell being edited is shown in bold 10-point text on a beige background.
            .Font = New Font(e.CellStyle.Font.FontFamily, 10, FontStyle.Bold)
            .BackColor = Color.Beige
        End With
    End Sub
    Private Sub LstPlaca_Click(sender As Object, e As EventArgs) Handles LstPlaca.Click
        Dim rowIndex = DgvRegKM.CurrentRow.Index
        Dim colIndex = DgvRegKM.CurrentCell.ColumnIndex
        ' Writing the plate into column 0 raises CellValueChanged, which fills the rest of the
        ' row.
        If colIndex = 0 AndAlso LstPlaca.SelectedItem IsNot Nothing Then
            DgvRegKM.Item(0, rowIndex).Value = LstPlaca.SelectedItem.ToString
        End If
    End Sub
    Private Sub LstCcosto_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LstCcosto.SelectedIndexChanged

    End Sub
    Private Sub DgvRegKM_LostFocus(sender As Object, e As EventArgs) Handles DgvRegKM.LostFocus
        LstPlaca.Location = New Point(380, 495)
    End Sub
    ''' <summary>
    ''' Copies DgvRegistados into a new worksheet: a bold header row of column names, then one
    ''' bordered row per grid row starting at row 2.
    ''' </summary>
    Private Sub ExportaExcel()
        Dim xlApp As Microsoft.Office.Interop.Excel.Application
        Dim xlWorkBook As Microsoft.Office.Interop.Excel.Workbook
        Dim xlWorkSheet As Microsoft.Office.Interop.Excel.Worksheet

        Dim IR As Integer
        xlApp = New Microsoft.Office.Interop.Excel.Application
        Try
            xlWorkBook = xlApp.Workbooks.Add()
            xlWorkSheet = xlWorkBook.Worksheets.Add
            Dim iColCount As Integer = DgvRegistados.ColumnCount
            Dim iRowCount As Integer = DgvRegistados.RowCount
            Dim iColumn1 As Integer
            Dim iRow1 As Integer
            Me.Cursor = Cursors.WaitCursor
            For IC = 1 To iColCount
                xlWorkSheet.Cells(1, IC) = DgvRegistados.Columns(IC - 1).Name.ToString()
                xlWorkSheet.Cells(1, IC).Font.Bold = 1
                xlWorkSheet.Cells(1, IC).HorizontalAlignment = 3
            Next
            For iRow1 = 0 To iRowCount - 1
                For iColumn1 = 0 To iColCount - 1
                    xlWorkSheet.Cells(iRow1 + 2, iColumn1 + 1) = DgvRegistados.Item(iColumn1, iRow1).Value
                    ' Offset(iRow1 + 1, iColumn1) from A1 is the same cell written just above,
                    ' Cells(iRow1 + 2, iColumn1 + 1).
                    xlWorkSheet.Range("A1").Offset(iRow1 + 1, iColumn1).BorderAround2(1, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin)
                Next
            Next
            ' Walks down column E from row 2 and formats H to J on each row, stopping at the first
            ' empty E cell or after 10000 rows.
            For IR = 1 To 10000
                Dim x As String
                x = xlWorkSheet.Range("E1").Offset(IR, 0).Value
                If x = "" Then
                    Exit For
                End If
                xlWorkSheet.Range("H1").Offset(IR, 0).NumberFormat = "_(* #,##0_);_(* (#,##0);_(* ""-""??_);_(@_)"
                xlWorkSheet.Range("I1").Offset(IR, 0).NumberFormat = "_(* #,##0_);_(* (#,##0);_(* ""-""??_);_(@_)"
                xlWorkSheet.Range("J1").Offset(IR, 0).NumberFormat = "_(* #,##0_);_(* (#,##0);_(* ""-""??_);_(@_)"
            Next IR
            xlWorkSheet.Columns.AutoFit()
            ' The workbook is shown and the references are dropped without closing Excel, so the
            ' user keeps the open workbook.
            xlApp.Application.Visible = True
            xlWorkSheet = Nothing
            xlWorkBook = Nothing
            xlApp = Nothing
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, 16, "Error al exportar a Excel")
        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ExportaExcel()
    End Sub
    Private Sub BtnGuardar_Click(sender As Object, e As EventArgs)


    End Sub
    Private Sub LstPlaca_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LstPlaca.SelectedIndexChanged

    End Sub
    Private Sub DgvRegistados_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvRegistados.CellContentClick

    End Sub
    ''' <summary>
    ''' Copies the selected saved reading into the edit fields, and any failure, such as having no
    ''' current cell, is ignored.
    ''' </summary>
    Private Sub DgvRegistados_SelectionChanged(sender As Object, e As EventArgs) Handles DgvRegistados.SelectionChanged
        Try
            Dim id As Integer = DgvRegistados.Item("ckm_id", DgvRegistados.CurrentCell.RowIndex).Value
            Dim placa As String = DgvRegistados.Item("Placa2", DgvRegistados.CurrentCell.RowIndex).Value
            ' The reading is read into an Integer, so a stored decimal is rounded before it is
            ' shown.
            Dim km As Integer = DgvRegistados.Item("KMActual2", DgvRegistados.CurrentCell.RowIndex).Value
            Lblidckm.Text = id
            LblPlaca.Text = placa
            TxtKMActual.Text = km
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Editing a saved reading starts here, and TxtKMActual_LostFocus disables the box again.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        TxtKMActual.Enabled = True
        TxtKMActual.Focus()
    End Sub
    ''' <summary>
    ''' Keeps the first visible row index of DgvRegistados across the reload in Button4_Click.
    ''' </summary>
    Dim xScrollBarNI As Integer
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim fecreg As String = DptFecReg.Value.Date
        ' Val stops at the first character it cannot read: Val("15020") = 15020, Val("1,500") = 1
        ' and Val("") = 0.
        Dim id As Integer = Val(Lblidckm.Text)
        Dim km As Double = Val(TxtKMActual.Text)
        cad = "UPDATE CONTROLKM SET CKM_KM=" & km.ToString(System.Globalization.CultureInfo.InvariantCulture) & " WHERE CKM_ID=" & id
        cls.actualizaDato(cad)

        'Actualiza DGV
        cad = "Select ckm_id,Placa,Medida from V_ControlKM where Fecha  Between '" & fecreg & " 00:00:00' and '" & fecreg & " 23:59:59' and usid=" & xus_id
        Dim currentVScrollPosition As Long
        With DgvRegistados
            ' The scroll position and current row index are captured before the reload and applied
            ' again after it, by index.
            xScrollBarNI = .FirstDisplayedScrollingRowIndex
            currentVScrollPosition = DgvRegistados.CurrentRow.Index
            cls.LLenarGridview(DgvRegistados, cad)
            DgvRegistados.Rows(currentVScrollPosition).Selected = True
            DgvRegistados.CurrentCell = DgvRegistados.Rows(currentVScrollPosition).Cells(0)
            .FirstDisplayedScrollingRowIndex = xScrollBarNI
        End With

        TxtKMActual.Text = ""
        Lblidckm.Text = ""
        LblPlaca.Text = ""
        TxtKMActual.Enabled = False
    End Sub

    Private Sub TxtKMActual_LostFocus(sender As Object, e As EventArgs) Handles TxtKMActual.LostFocus
        TxtKMActual.Enabled = False
    End Sub

    Private Sub TxtKMActual_TextChanged(sender As Object, e As EventArgs) Handles TxtKMActual.TextChanged

    End Sub
End Class
