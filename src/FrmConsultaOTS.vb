Option Explicit On
Imports System.Drawing.Printing
Imports RaldeLin.clsBd
Imports RaldeLin.clsFunciones
Imports RaldeLin.clsRecepcionRepuestos
Imports System.Windows.Forms
Imports Microsoft.Office.Interop
''' <summary>
''' Search form for work orders: every list, suggestion and result comes from the view
''' v_ConsultaGeneralOts, and results can be copied into a new Excel sheet.
''' </summary>
Public Class FrmConsultaOTS
    ''' <summary>
    ''' Shared query text used by the drop-down handlers and BtnConsulta; the autocomplete routines
    ''' declare their own local cad instead.
    ''' </summary>
    Dim cad As String
    Dim cls As New clsBd
    ''' <summary>
    ''' The query runs each time the list opens, so the choices always reflect the view's current
    ''' distinct years.
    ''' </summary>
    Private Sub CboAnio_DropDown(sender As Object, e As EventArgs) Handles CboAnio.DropDown
        cad = "Select Distinct Año FRom v_ConsultaGeneralOts Order By Año"
        cls.LlenarCBO(CboAnio, cad)
    End Sub

    Private Sub CboMes_DropDown(sender As Object, e As EventArgs) Handles CboMes.DropDown
        cad = "Select Distinct Mes FRom v_ConsultaGeneralOts Order By Mes"
        cls.LlenarCBO(CboMes, cad)
    End Sub
    ''' <summary>
    ''' Reads every distinct OT once and gives the full set to TxtOT as its suggestion source; a
    ''' NULL value becomes an empty suggestion through ToString.
    ''' </summary>
    Private Sub autocompletarot()
        Dim ac As Integer
        Dim collection As New AutoCompleteStringCollection()
        Dim dt As New DataTable
        Dim cad As String
        cad = "Select Distinct OT FRom v_ConsultaGeneralOts"
        dt = cls.LlenarDT(cad)

        For ac = 0 To dt.Rows.Count - 1
            collection.Add(dt(ac)("OT").ToString)
        Next
        TxtOT.AutoCompleteCustomSource = collection
    End Sub
    Private Sub autocompletarconductor()
        Dim ac As Integer
        Dim collection As New AutoCompleteStringCollection()
        Dim dt As New DataTable
        Dim cad As String
        cad = "Select Distinct Conductor FRom v_ConsultaGeneralOts"
        dt = cls.LlenarDT(cad)

        For ac = 0 To dt.Rows.Count - 1
            collection.Add(dt(ac)("Conductor").ToString)
        Next
        TxtConductor.AutoCompleteCustomSource = collection
    End Sub
    Private Sub autocompletartecnico()
        Dim ac As Integer
        Dim collection As New AutoCompleteStringCollection()
        Dim dt As New DataTable
        Dim cad As String
        ' The alias Mecanico is the name the loop below must use to read the column, not the
        ' bracketed original.
        cad = "Select Distinct [Personal Técnico BSA] as Mecanico FRom v_ConsultaGeneralOts"
        dt = cls.LlenarDT(cad)

        For ac = 0 To dt.Rows.Count - 1
            collection.Add(dt(ac)("Mecanico").ToString)
        Next
        TxtMecanico.AutoCompleteCustomSource = collection
    End Sub
    Private Sub autocompletarplaca()
        Dim ac As Integer
        Dim collection As New AutoCompleteStringCollection()
        Dim dt As New DataTable
        Dim cad As String
        cad = "Select Distinct Placa FRom v_ConsultaGeneralOts"
        dt = cls.LlenarDT(cad)

        For ac = 0 To dt.Rows.Count - 1
            collection.Add(dt(ac)("Placa").ToString)
        Next
        TxtPlaca.AutoCompleteCustomSource = collection
    End Sub


    ''' <summary>
    ''' Suggestion lists are built only here, so values added to the view later appear only after
    ''' the form is opened again.
    ''' </summary>
    Private Sub FrmConsultaOTS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        autocompletarot()
        autocompletarconductor()
        autocompletartecnico()
        autocompletarplaca()
    End Sub

    Private Sub CboEstadoOT_DropDown(sender As Object, e As EventArgs) Handles CboEstadoOT.DropDown
        cad = "Select Distinct [Estado OT] FRom v_ConsultaGeneralOts"
        cls.LlenarCBO(CboEstadoOT, cad)
    End Sub

    Private Sub CboSistema_DropDown(sender As Object, e As EventArgs) Handles CboSistema.DropDown
        cad = "Select Distinct Sistema FRom v_ConsultaGeneralOts"
        cls.LlenarCBO(CboSistema, cad)
    End Sub

    Private Sub CboTipoMant_DropDown(sender As Object, e As EventArgs) Handles CboTipoMant.DropDown
        cad = "Select Distinct [Tipo de Mantenimiento] FRom v_ConsultaGeneralOts"
        cls.LlenarCBO(CboTipoMant, cad)
    End Sub

    Private Sub BtnNuevo_Click(sender As Object, e As EventArgs) Handles BtnNuevo.Click
        limpiarcontroles()
    End Sub
    ''' <summary>
    ''' Setting ChkFecha to False raises CheckedChanged only if it was checked, which disables both
    ''' pickers; DtpFecIng is also disabled directly for the case where no event fires.
    ''' </summary>
    Private Sub limpiarcontroles()
        CboAnio.Text = ""
        CboEstadoOT.Text = ""
        CboMes.Text = ""
        CboSistema.Text = ""
        CboTipoMant.Text = ""
        TxtConductor.Clear()
        TxtMecanico.Clear()
        TxtOT.Clear()
        TxtPlaca.Clear()
        ChkFecha.Checked = False
        DtpFecIng.Enabled = False
        DtpFecIng.Value = Now()
    End Sub

    ''' <summary>
    ''' Builds one WHERE clause from ten filters; an empty filter becomes a "like '%%'" placeholder
    ''' so every fragment but the last can end in AND and the chain stays valid.
    ''' </summary>
    Private Sub BtnConsulta_Click(sender As Object, e As EventArgs) Handles BtnConsulta.Click
        Dim ao, ot As Integer
        Dim mes, cond, fecini, fecfin, estot, siste, tipomnt, placa, mec As String
        ' Val turns a blank or non-numeric year into 0, which leaves the year unfiltered; "2023"
        ' yields Año=2023.
        ao = Val(CboAnio.Text)
        ' Doubling single quotes keeps a typed quote inside the SQL literal, so O'Neil is sent as
        ' 'O''Neil'.
        mes = CboMes.Text.Replace("'", "''")
        ot = Val(TxtOT.Text)
        placa = TxtPlaca.Text.Replace("'", "''")
        cond = TxtConductor.Text.Replace("'", "''")
        fecini = Format(DtpFecIng.Value, "yyyyMMdd")
        ' One day is added so the inclusive Between covers the whole chosen end day: an end date
        ' on the 15th is sent as the 16th in yyyyMMdd form.
        fecfin = Format(DtpFecSal.Value.AddDays(1), "yyyyMMdd")
        tipomnt = CboTipoMant.Text.Replace("'", "''")
        siste = CboSistema.Text.Replace("'", "''")
        estot = CboEstadoOT.Text.Replace("'", "''")
        mec = TxtMecanico.Text.Replace("'", "''")
        Dim cadao As String = "Año like '%%' AND "
        If ao > 0 Then cadao = "Año=" & ao & " AND "
        Dim cadmes As String = "Mes like '%%' AND "
        If Not mes = "" Then cadmes = "Mes='" & mes & "' AND "
        Dim cadot As String = "OT like '%%' AND "
        If ot > 0 Then cadot = "OT=" & ot & " AND "
        Dim cadplaca As String = "Placa like '%%' AND "
        If Not placa = "" Then cadplaca = "Placa='" & placa & "' AND "
        Dim cadcond As String = "Conductor like '%%' AND "
        If Not cond = "" Then cadcond = "Conductor='" & cond & "' AND "
        Dim cadfechas As String = "[Fecha de Ingreso a Taller] like '%%' AND "
        If ChkFecha.Checked = True Then cadfechas = "([Fecha de Ingreso a Taller] Between '" & fecini & "' and '" & fecfin & "') AND "
        Dim cadtipomant As String = "[Tipo de Mantenimiento] like '%%' AND "
        If Not tipomnt = "" Then cadtipomant = "[Tipo de Mantenimiento]='" & tipomnt & "' AND "
        Dim cadsistema As String = "Sistema like '%%' AND "
        If Not siste = "" Then cadsistema = "Sistema='" & siste & "' AND "
        Dim cadestado As String = "[Estado OT] like '%%' AND "
        If Not estot = "" Then cadestado = "[Estado OT]='" & estot & "' AND "
        ' Last fragment carries no AND because ORDER BY follows it directly.
        Dim cadmec As String = "[Personal Técnico BSA] like '%%'  "
        If Not mec = "" Then cadmec = "[Personal Técnico BSA]='" & mec & "' "

        ' Rows come back sorted by OT and then Sistema, the order the grid and any export keep.
        cad = "Select * FRom v_ConsultaGeneralOts Where " & cadao & cadmes & cadot & cadplaca & cadcond & cadfechas & cadtipomant & cadsistema & cadestado & cadmec & " ORDER BY OT,Sistema"
        cls.LLenarGridview(DgvConsultasOT, cad)
    End Sub

    ''' <summary>
    ''' Both pickers follow the checkbox, and BtnConsulta adds the date range only while it is
    ''' checked.
    ''' </summary>
    Private Sub ChkFecha_CheckedChanged(sender As Object, e As EventArgs) Handles ChkFecha.CheckedChanged
        If ChkFecha.Checked = True Then
            DtpFecIng.Enabled = True
            DtpFecSal.Enabled = True
        Else
            DtpFecIng.Enabled = False
            DtpFecSal.Enabled = False
        End If

    End Sub

    Private Sub BtnExporta_Click(sender As Object, e As EventArgs) Handles BtnExporta.Click
        exportaexcel()
    End Sub
    ''' <summary>
    ''' Copies the grid as it stands into a new worksheet, then hands the visible Excel window to
    ''' the user instead of saving or closing it.
    ''' </summary>
    Private Sub exportaexcel()
        Dim ApExcel As New Microsoft.Office.Interop.Excel.Application
        Dim i As Integer
        Try
            With ApExcel
                Dim Libro As Microsoft.Office.Interop.Excel.Workbook = .Workbooks.Add
                Dim Hoja As Microsoft.Office.Interop.Excel.Worksheet = Libro.Worksheets.Add()
                Dim Nrocol As Integer = DgvConsultasOT.ColumnCount
                Dim Nrofil As Integer = DgvConsultasOT.RowCount
                Dim j As Integer
                Me.Cursor = Cursors.WaitCursor
                ' Row 1 holds the grid column Name values, which can differ from the captions
                ' shown in the grid.
                For i = 1 To Nrocol
                    Hoja.Cells(1, i) = DgvConsultasOT.Columns(i - 1).Name.ToString
                    Hoja.Cells(1, i).Font.Bold = 1
                    Hoja.Cells(1, i).HorizontalAlignment = 3
                Next
                ' Data starts at sheet row 2, so grid row i and column j go to cell (i+2, j+1).
                For i = 0 To Nrofil - 1
                    For j = 0 To Nrocol - 1
                        Hoja.Cells(i + 2, j + 1) = DgvConsultasOT.Rows.Item(i).Cells(j).Value
                        ' Offset(i+1, j) from A1 is the same cell just written, so each data cell
                        ' gets a thin border.
                        Hoja.Range("A1").Offset(i + 1, j).BorderAround2(1, Excel.XlBorderWeight.xlThin, Excel.XlColorIndex.xlColorIndexAutomatic)
                    Next
                Next
                Hoja.Columns.AutoFit()
                .Application.Visible = True
                ' Only the references are dropped; Excel stays open and visible for the user.
                Hoja = Nothing
                Libro = Nothing
                ApExcel = Nothing
            End With
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            CerrarExcelOculto(ApExcel)
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al exportar a Excel")
        End Try

    End Sub

End Class
