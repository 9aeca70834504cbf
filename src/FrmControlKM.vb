' Form for browsing, correcting, deleting and exporting kilometre readings held in the V_ControlKM
' view and the CONTROLKM table. BtnConsulta_Click lists all readings in the chosen date range, and
' BtnBuscar_Click narrows them to one sede or one placa, depending on which combo was chosen last.
' Selecting a grid row copies its id, kilometres and plate into lblckmid, TxtKM and LblPlaca; the
' edit and delete handlers read those controls, then rerun BtnConsulta_Click so the grid shows the
' change. ExportaExcel copies whatever the grid currently shows into a new workbook.
Imports Excel = Microsoft.Office.Interop.Excel

Public Class FrmControlKM
    Dim cad As String
    Dim cls As New clsBd
    Dim desde, hasta As Date
    ''' <summary>
    ''' Set by the two combo SelectedIndexChanged handlers; BtnBuscar_Click branches only on
    ''' seeksede, so with neither combo chosen it filters by placa.
    ''' </summary>
    Dim seeksede, seekplaca As Boolean
    Private Sub FrmControlKM_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LblPlaca.Text = ""
        TxtKM.Text = ""
        ' With Desde at the picker's minimum and Hasta at today, the first query covers every
        ' reading up to the end of today.
        DtpDesde.Value = DtpDesde.MinDate
        DtpHasta.Value = Now.Date
    End Sub


    Private Sub CboSede_DropDown(sender As Object, e As EventArgs) Handles CboSede.DropDown
        ' The list is reloaded on every drop-down, so sedes added since the form opened appear;
        ' rows whose Sede is the text 'null' are left out.
        cad = "Select Distinct(Sede) From V_ControlKM where  sede <>'null'"
        cls.LlenarCBO(CboSede, cad)
    End Sub
    ''' <summary>
    ''' Runs after each query: it unchecks both date boxes and locks the pickers, but their values
    ''' stay as they were for the next query.
    ''' </summary>
    Private Sub SincerarFecha()
        ChkDesde.Checked = False
        ChkHasta.Checked = False
        DtpDesde.Enabled = False
        DtpHasta.Enabled = False
    End Sub


    Private Sub CboPlaca_DropDown(sender As Object, e As EventArgs) Handles CboPlaca.DropDown
        cad = "Select Distinct(Placa) From V_ControlKM where  Placa <>'null'"
        cls.LlenarCBO(CboPlaca, cad)
    End Sub

    Private Sub CboPlaca_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboPlaca.SelectedIndexChanged
        seeksede = False
        seekplaca = True
        CboSede.Text = ""
    End Sub

    Private Sub ChkDesde_CheckedChanged(sender As Object, e As EventArgs) Handles ChkDesde.CheckedChanged
        If ChkDesde.Checked = True Then
            DtpDesde.Enabled = True
        Else
            DtpDesde.Enabled = False
        End If
    End Sub

    Private Sub ChkHasta_CheckedChanged(sender As Object, e As EventArgs) Handles ChkHasta.CheckedChanged
        If ChkHasta.Checked = True Then
            DtpHasta.Enabled = True
        Else
            DtpHasta.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Deletes the row whose id SelectionChanged last put in lblckmid; Val gives 0 when the label
    ''' holds no number. The message shows the plate and km from the same selection.
    ''' </summary>
    Private Sub DgvKilometrajes_DoubleClick(sender As Object, e As EventArgs) Handles DgvKilometrajes.DoubleClick
        Dim resp As MsgBoxResult
        Dim id As Integer = Val(lblckmid.Text)
        cad = "DELETE CONTROLKM WHERE CKM_ID=" & id
        resp = MsgBox("Se eliminará el Registro " & vbCrLf & " Unidad:" & LblPlaca.Text & vbCrLf & "KM:" & TxtKM.Text & vbCrLf & "Está seguro ?", MsgBoxStyle.YesNo, "Eliminar Registro")
        If resp = MsgBoxResult.Yes Then
            cls.actualizaDato(cad)
            BtnConsulta_Click(sender, e)
        End If
    End Sub

    Private Sub DgvKilometrajes_SelectionChanged(sender As Object, e As EventArgs) Handles DgvKilometrajes.SelectionChanged
        Try
            ' Any exception here, for example no current cell once the grid is emptied, is
            ' swallowed, and the labels keep their previous values.
            Dim id As Integer = DgvKilometrajes.Item("id", DgvKilometrajes.CurrentCell.RowIndex).Value
            Dim kmActual As Integer = DgvKilometrajes.Item("KM", DgvKilometrajes.CurrentCell.RowIndex).Value
            Dim placaSel As String = DgvKilometrajes.Item("Placa", DgvKilometrajes.CurrentCell.RowIndex).Value
            lblckmid.Text = id
            TxtKM.Text = kmActual
            LblPlaca.Text = placaSel
        Catch ex As Exception

        End Try

    End Sub

    Private Sub ExportaExcel()
        'objetos para manejar Excel
        Dim appXls As New Excel.Application
        Dim libro As Excel.Workbook
        Dim hoja As Excel.Worksheet


        Try
            'Creando un nuevo libro y seleccionando la hoja.
            libro = appXls.Workbooks.Add
            hoja = libro.Worksheets.Add

            'Creando los encabezados de las columnas en Excel
            Dim nc As Integer = DgvKilometrajes.ColumnCount
            Dim nr As Integer = DgvKilometrajes.RowCount
            Dim c As Integer
            Dim r As Integer
            Me.Cursor = Cursors.WaitCursor

            For i = 1 To nc
                'Agregar titulos.  i-1 ya que la celda de excel se inicia en 1 no en 0
                hoja.Cells(1, i) = DgvKilometrajes.Columns.Item(i - 1).Name.ToString
                hoja.Cells(1, i).font.bold = 1
                hoja.Cells(1, i).HorizontalAlignment = Excel.Constants.xlCenter
            Next
            ' Recorremos todas las filas, y por cada fila todas las columnas , y vamos escribiendo.
            For r = 0 To nr - 1
                For c = 0 To nc - 1
                    hoja.Cells(r + 2, c + 1) = DgvKilometrajes.Rows(r).Cells(c).Value
                    ' Offset from A1 by (r+1, c) is the same cell just written, e.g. r=0, c=0
                    ' gives A2, which is Cells(2,1).
                    hoja.Range("A1").Offset(r + 1, c).BorderAround2(1, Excel.XlBorderWeight.xlThin)
                Next
            Next

            ' Walks down from row 2 and stops at the first row whose column E is empty, or after
            ' 10000 rows. Each row passed gets a thousands-separated number format in column F.
            For i = 1 To 10000
                Dim Valor As String = hoja.Range("E1").Offset(i, 0).Value
                If Valor = "" Then Exit For
                hoja.Range("F1").Offset(i, 0).NumberFormat = "_(* #,##0_);_(* (#,##0);_(* ""-""??_);_(@_)"
            Next
            hoja.Columns.AutoFit()
            ' The workbook is shown to the user rather than saved or closed, and the references
            ' are then dropped.
            appXls.Application.Visible = True
            hoja = Nothing
            libro = Nothing
            appXls = Nothing
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al exportar a Excel")
        End Try
    End Sub


    Private Sub BtnExport_Click(sender As Object, e As EventArgs) Handles BtnExport.Click
        ExportaExcel()
    End Sub


    Private Sub BtnConsulta_Click(sender As Object, e As EventArgs) Handles BtnConsulta.Click

        desde = DtpDesde.Value.Date
        ' Adding one day makes the last chosen day count in full, since Fecha may carry a time.
        ' For example, Hasta 10/03 queries up to, but not including, 11/03 00:00.
        hasta = DtpHasta.Value.Date.AddDays(1)

        ' The dates are turned into text with the program's culture, so they reach the query
        ' day-first.
        cad = "select ckm_id,Sede,CCosto,Fecha,Placa,Medida from V_ControlKM where Fecha >= '" & desde & "' and Fecha < '" & hasta & "' order by Placa,Medida,Fecha"

        cls.LLenarGridview(DgvKilometrajes, cad)
        SincerarFecha()
        CboPlaca.Text = ""
        CboSede.Text = ""
    End Sub

    Private Sub BtnEdita_Click(sender As Object, e As EventArgs) Handles BtnEdita.Click
        TxtKM.Enabled = True
    End Sub

    Private Sub BtnElimina_Click(sender As Object, e As EventArgs) Handles BtnElimina.Click
        ' Saves the edited kilometres from TxtKM for the record in lblckmid. Val reads "12,5" as
        ' 12, because it stops at the comma.
        Dim kmNuevo As Double = Val(TxtKM.Text)
        Dim id As Integer = Val(lblckmid.Text)
        ' Invariant culture keeps "." as the decimal separator whatever the culture.
        cad = "UPDATE CONTROLKM SET CKM_KM=" & kmNuevo.ToString(Globalization.CultureInfo.InvariantCulture) & " WHERE CKM_ID=" & id
        cls.actualizaDato(cad)
        BtnConsulta_Click(sender, e)
        TxtKM.Enabled = False
    End Sub

    Private Sub BtnBuscar_Click(sender As Object, e As EventArgs) Handles BtnBuscar.Click

        If seeksede = True Then
            CboPlaca.Text = ""
            desde = DtpDesde.Value.Date
            hasta = DtpHasta.Value.Date.AddDays(1)
            ' Doubling single quotes keeps a name with an apostrophe inside the SQL string
            ' literal.
            Dim sedeSel As String = CboSede.Text.Replace("'", "''")
            ' Fecha is returned as dd/MM/yyyy text, so the ORDER BY names V_ControlKM.Fecha to
            ' sort on the real date and not on the formatted alias.
            cad = "select ckm_id,Sede,CCosto,Format(Fecha,'dd/MM/yyyy') as Fecha,Placa,Medida from V_ControlKM where Sede='" & sedeSel & "' and Fecha >= '" & desde & "' and Fecha < '" & hasta & "' order by Placa,Medida,V_ControlKM.Fecha"
            cls.LLenarGridview(DgvKilometrajes, cad)
            SincerarFecha()
        Else
            CboSede.Text = ""
            desde = DtpDesde.Value.Date
            hasta = DtpHasta.Value.Date.AddDays(1)
            Dim placaSel As String = CboPlaca.Text.Replace("'", "''")
            ' For a single plate the rows are ordered by Medida and then by date, with no Placa
            ' key.
            cad = "select ckm_id,Sede,CCosto,Format(Fecha,'dd/MM/yyyy') as Fecha,Placa,Medida from V_ControlKM where Placa='" & placaSel & "' and Fecha >= '" & desde & "' and Fecha < '" & hasta & "' order by Medida,V_ControlKM.Fecha"
            cls.LLenarGridview(DgvKilometrajes, cad)
            SincerarFecha()

        End If

    End Sub

    Private Sub CboSede_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboSede.SelectedIndexChanged
        seeksede = True
        seekplaca = False
        CboPlaca.Text = ""
    End Sub
End Class
