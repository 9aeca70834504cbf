' Records tool loans to workshop mechanics and their later returns, saving them through stored
' procedures and listing them in a grid from the V_movHerramientas view. Each handler builds SQL
' text in the shared cad field and passes it, with a control where one is filled, to the shared
' clsBd instance. The usual flow: clicking a grid row loads its values into the fields. Nuevo or
' Modificar then sets xnew and enables the entry group, and Registrar inserts or updates according
' to that flag. Devolver enables the return group and Actualiza saves the return, while the grid
' can be filtered to one entry day or exported to a new Excel workbook.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports Excel = Microsoft.Office.Interop.Excel

Public Class FrmMovHerramientas
    ''' <summary>
    ''' Query text reused by every handler; each one overwrites it before use, so it holds no state
    ''' between events.
    ''' </summary>
    Dim cad As String
    Dim cls As New clsBd
    ''' <summary>
    ''' True means Registrar inserts a new loan, False means it updates the row whose ID is in
    ''' LblID; BtnNuevo and BtnModificar set it.
    ''' </summary>
    Dim xnew As Boolean = True

    Private Sub BtnCerrar_Click(sender As System.Object, e As System.EventArgs) Handles BtnCerrar.Click
        Me.Close()
    End Sub

    Private Sub CboSede_DropDown(sender As System.Object, e As System.EventArgs) Handles CboSede.DropDown
        ' The query runs each time the list opens, so newly activated workshops appear without
        ' reopening the form.
        cad = "Select Loc_Nombre From Locales where loc_TipoArea='Taller' and loc_estado ='Activo' and loc_Vinculacion ='LOGISTICA'"
        cls.LlenarCBO(CboSede, cad)
    End Sub

    Private Sub CboResponsable_DropDown(sender As System.Object, e As System.EventArgs) Handles CboResponsable.DropDown
        Dim Sede As String = CboSede.Text
        ' Depends on the sede text at the moment the list opens, so choosing the sede first
        ' narrows the mechanics to that cost area. Doubling quotes keeps the text inside the
        ' literal, e.g. a'b becomes 'a''b'.
        cad = "Select Emp_Datos From V_Empleados where Cargo Like '%Meca%'  and emp_estado='Activo' and AreaCostos='" & Replace(Sede, "'", "''") & "' order by Emp_Datos"
        cls.LlenarCBO(CboResponsable, cad)
    End Sub

    Private Sub CboHerramientas_DropDown(sender As System.Object, e As System.EventArgs) Handles CboHerramientas.DropDown

        cad = "Select Distinct Articulo from V_ArticuloAlmacen where Clase='Herramienta' Order BY Articulo "
        cls.LlenarCBO(CboHerramientas, cad)
    End Sub
    Private Sub BtnRegistrar_Click(sender As System.Object, e As System.EventArgs) Handles BtnRegistrar.Click
        ' The Date is converted to an unambiguous invariant text, and that text is
        ' inserted as-is into the procedure call.
        Dim FechaEntrega As String = DtpFecEnt.Value.ToString("yyyyMMdd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture)
        ' Each id is looked up from the combo's display text, so a name typed by hand must match a
        ' row exactly. The sede lookup repeats the dropdown's filters.
        Dim idRes As Integer = cls.buscarCodigo("Select emp_id From v_Empleados where Emp_Datos='" & Replace(CboResponsable.Text, "'", "''") & "'")
        Dim idSede As Integer = cls.buscarCodigo("Select loc_id From Locales where Loc_Nombre='" & Replace(CboSede.Text, "'", "''") & "' and  loc_TipoArea='Taller' and loc_estado ='Activo'   and loc_Vinculacion ='LOGISTICA'")
        ' Top (1) is used because the dropdown listed Distinct names, and a name may appear on
        ' several rows of the view.
        Dim idHerra As Integer = cls.buscarCodigo("Select Top (1) art_id From V_ArticuloAlmacen where Articulo='" & Replace(CboHerramientas.Text, "'", "''") & "'")
        ' Val reads leading digits and gives 0 for empty or non-numeric text, e.g. "3 pcs" gives
        ' 3.
        Dim Cantidad As Integer = Val(TxtCantidad.Text)
        Dim FechaDev As String = DtpFecDev.Value
        Dim CantDev As Integer = Val(TxtCantDev.Text)
        Dim Observa As Integer = Val(TxtObserva.Text)
        Dim id As Integer = Val(LblID.Text)
        If xnew = True Then
            ' With idRes 12, idSede 3, idHerra 40 and Cantidad 2 this yields the call
            ' spMovHerramienta_insert 12,3,40,'<entry date text>',2; only the date is quoted.
            cad = "" & idRes & "," & idSede & "," & idHerra & ",'" & FechaEntrega & "'," & Cantidad

            cls.GuardarDatos("spMovHerramienta_insert " & cad)
            cad = "select ID,Fecha,Cantidad,Herramienta,Sede,Nombres from V_movHerramientas"
        Else
            ' Same arguments as the insert, with the loan ID from LblID in front; an empty label
            ' gives id 0.
            cad = "" & id & "," & idRes & "," & idSede & "," & idHerra & ",'" & FechaEntrega & "'," & Cantidad & ""
            cls.GuardarDatos("spMovHerramienta_update2 " & cad)
            cad = "select ID,Fecha,Cantidad,Herramienta,Sede,Nombres,FechaDev,CantDev,Observa  from V_movHerramientas"
        End If
        ' The grid is reloaded before the fields are cleared and the group is locked, so another
        ' save needs Nuevo or Modificar first.
        cls.LLenarGridview(DgvHerramientas, cad)
        LimpiarControles()
        GrpDatos1.Enabled = False
    End Sub
    Private Sub LimpiarControles()
        CboSede.Text = ""
        CboResponsable.Text = ""
        CboHerramientas.Text = ""
        TxtCantidad.Text = ""
        TxtStock.Text = ""
        TxtCantDev.Text = ""
        TxtObserva.Text = ""
    End Sub

    Private Sub FrmMovHerramientas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cad = "select ID,Fecha,Cantidad,Herramienta,Sede,Nombres from V_movHerramientas"

        cls.LLenarGridview(DgvHerramientas, cad)

    End Sub

    Private Sub ChkVerTodos_CheckedChanged(sender As Object, e As EventArgs) Handles ChkVerTodos.CheckedChanged
        If ChkVerTodos.Checked Then

            cad = "select ID,Fecha,Cantidad,Herramienta,Sede,Nombres from V_movHerramientas"
            cls.LLenarGridview(DgvHerramientas, cad)
        Else
            ' .Date zeroes the time, so the Date is written as invariant date-only text
            ' before " 00:00" and " 23:59" are appended to bound one day.
            Dim FecBusq As Date = DtpFecEnt.Value.Date
            ' Both bounds share the picker's day, e.g. a day formatted as 8 digits D runs from 'D
            ' 00:00' to 'D 23:59'.
            cad = "select ID,Fecha,Cantidad,Herramienta,Sede,Nombres from V_movHerramientas" _
                & " where Fecha Between '" & FecBusq.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & " 00:00" _
                & "' and '" & FecBusq.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & " 23:59'"
            cls.LLenarGridview(DgvHerramientas, cad)
        End If
    End Sub

    Private Sub CboHerramientas_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboHerramientas.SelectedIndexChanged

    End Sub

    Private Sub BtnActualiza_Click(sender As Object, e As EventArgs) Handles BtnActualiza.Click
        Dim FechaDev As String = DtpFecDev.Value.ToString("yyyyMMdd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture)
        Dim CantDev As Integer = Val(TxtCantDev.Text)
        Dim Observa As String = TxtObserva.Text
        Dim id As Integer = Val(LblID.Text)

        ' Produces id,'return date',quantity,'remark', with single quotes in the remark doubled so
        ' the text stays one literal.
        cad = "" & id & ",'" & FechaDev _
            & "'," & CantDev _
            & ",'" & Replace(Observa, "'", "''") & "'"

        cls.GuardarDatos("spMovHerramienta_update1 " & cad)
        ' This reload includes the three return columns, which the six-column queries leave out.
        cad = "select ID,Fecha,Cantidad,Herramienta,Sede,Nombres,FechaDev,CantDev,Observa  from V_movHerramientas"
        cls.LLenarGridview(DgvHerramientas, cad)
        LimpiarControles()
        GrpDatos2.Enabled = False
    End Sub

    Private Sub DgvHerramientas_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvHerramientas.CellContentClick

    End Sub

    Private Sub DgvHerramientas_Click(sender As Object, e As EventArgs) Handles DgvHerramientas.Click
        ' An empty grid, or a click with no current cell, has no row to read.
        If DgvHerramientas.CurrentCell Is Nothing Then Exit Sub
        Try
            ' Each value is read by grid column name. A loan not yet returned has no return date, so
            ' DtpFecDev keeps its value, and its return quantity and remark load as empty text.
            LblID.Text = CStr(DgvHerramientas("id", DgvHerramientas.CurrentCell.RowIndex).Value)
            CboSede.Text = CStr(DgvHerramientas("TallerUbica", DgvHerramientas.CurrentCell.RowIndex).Value)
            CboHerramientas.Text = CStr(DgvHerramientas("Herramienta", DgvHerramientas.CurrentCell.RowIndex).Value)
            TxtCantidad.Text = CStr(DgvHerramientas("Cantidad", DgvHerramientas.CurrentCell.RowIndex).Value)
            DtpFecEnt.Value = CDate(DgvHerramientas("fechaEntr", DgvHerramientas.CurrentCell.RowIndex).Value)
            CboResponsable.Text = CStr(DgvHerramientas("empAsig", DgvHerramientas.CurrentCell.RowIndex).Value)
            TxtCantDev.Text = Convert.ToString(DgvHerramientas("CantDev", DgvHerramientas.CurrentCell.RowIndex).Value)
            If IsDate(DgvHerramientas("FechaDev", DgvHerramientas.CurrentCell.RowIndex).Value) Then DtpFecDev.Value = CDate(DgvHerramientas("FechaDev", DgvHerramientas.CurrentCell.RowIndex).Value)
            TxtObserva.Text = Convert.ToString(DgvHerramientas("Observacion", DgvHerramientas.CurrentCell.RowIndex).Value)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ERROR")
        End Try
    End Sub

    Private Sub BtnModificar_Click(sender As Object, e As EventArgs) Handles BtnModificar.Click
        ' The fields keep the values loaded from the clicked row, so Registrar sends them with
        ' that row's ID.
        xnew = False
        GrpDatos1.Enabled = True
    End Sub

    Private Sub BtnNuevo_Click(sender As Object, e As EventArgs) Handles BtnNuevo.Click
        xnew = True
        GrpDatos1.Enabled = True
        ' Clearing leaves LblID alone, but the insert path does not read it.
        LimpiarControles()
    End Sub

    Private Sub BtnDevolver_Click(sender As Object, e As EventArgs) Handles BtnDevolver.Click
        ' The return fields stay filled from the clicked row; BtnActualiza saves them against
        ' LblID.
        GrpDatos2.Enabled = True
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' If the box was checked, unchecking it raises CheckedChanged, which runs the same day
        ' query before this handler does.
        ChkVerTodos.Checked = False
        Dim FecBusq As Date = DtpFecEnt.Value.Date
        cad = "select ID,Fecha,Cantidad,Herramienta,Sede,Nombres from V_movHerramientas" _
            & " where Fecha Between '" & FecBusq.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & " 00:00" _
            & "' and '" & FecBusq.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & " 23:59'"
        cls.LLenarGridview(DgvHerramientas, cad)

    End Sub

    Private Sub BtnExporta_Click(sender As Object, e As EventArgs) Handles BtnExporta.Click
        ExportaExcel()
    End Sub
    Private Sub ExportaExcel()
        Dim xColum As Integer
        ' Created before Try so the Catch block can still pass it to CerrarExcelOculto.
        Dim xApp As New Excel.Application
        Try

            Dim xLibro As Excel.Workbook = xApp.Workbooks.Add
            Dim xHoja As Excel.Worksheet = xLibro.Worksheets.Add
            Dim xTotColum As Integer = DgvHerramientas.ColumnCount  'numero total de columnas
            Dim xTotFilas As Integer = DgvHerramientas.RowCount    'numero total de filas
            Dim xrow As Integer
            Dim xcolumn As Integer
            Dim xValor As String

            Me.Cursor = Cursors.WaitCursor

            ' Row 1 holds the grid's header texts, and sheet columns are 1-based while grid
            ' columns are 0-based.
            For xColum = 1 To xTotColum
                xHoja.Cells(1, xColum) = DgvHerramientas.Columns(xColum - 1).HeaderText.ToString 'nombre de columnas
                xHoja.Cells(1, xColum).Font.Bold = 1
                xHoja.Cells(1, xColum).HorizontalAlignment = 3
            Next

            For xrow = 0 To xTotFilas - 1
                For xcolumn = 0 To xTotColum - 1
                    ' Grid row r, column c goes to sheet row r+2, column c+1. The Offset on the
                    ' next line names the same cell, e.g. r=0, c=0 gives A2 both ways.
                    xHoja.Cells(xrow + 2, xcolumn + 1) = DgvHerramientas.Rows(xrow).Cells(xcolumn).Value
                    xHoja.Range("A1").Offset(xrow + 1, xcolumn).BorderAround2(1, XlBorderWeight.xlThin, XlColorIndex.xlColorIndexAutomatic)
                Next
            Next

            ' Walks down column B from B2 and stops at the first empty cell, or after 10000 rows.
            For xColum = 1 To 10000
                xValor = CStr(xHoja.Range("B1").Offset(xColum, 0).Value)
                If xValor = "" Then Exit For
            Next
            xHoja.Columns.AutoFit()
            ' The workbook is left open and shown rather than saved; the references are then
            ' released.
            xApp.Application.Visible = True
            xHoja = Nothing
            xLibro = Nothing
            xApp = Nothing

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            CerrarExcelOculto(xApp)
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al exportar a Excel")
        End Try

    End Sub

    ''' <summary>
    ''' From here on the handlers have empty bodies, so raising these events runs nothing.
    ''' </summary>
    Private Sub TabPage1_Click(sender As Object, e As EventArgs) Handles TabPage1.Click

    End Sub

    Private Sub Label9_Click(sender As Object, e As EventArgs) Handles Label9.Click

    End Sub

    Private Sub GrpDatos2_Enter(sender As Object, e As EventArgs) Handles GrpDatos2.Enter

    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub

    Private Sub GroupBox2_Enter(sender As Object, e As EventArgs) Handles GroupBox2.Enter

    End Sub

    Private Sub GroupBox4_Enter(sender As Object, e As EventArgs) Handles GroupBox4.Enter

    End Sub

    Private Sub Label8_Click(sender As Object, e As EventArgs) Handles Label8.Click

    End Sub

End Class
