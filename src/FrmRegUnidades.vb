' Windows Forms screen for registering and editing bus units, backed by the shared `clsBd` helper
' held in `cls`. On load it fills the catalog combos and the bus grid. Selecting a grid row copies
' that bus into the edit fields and switches to update mode. Nuevo clears the fields and sets
' insert mode instead. BtnGuardar reads the `xnew` flag to call either `spBuses_insert` or
' `spBuses_update`. It then links the bus's cost center to the chosen site and reloads the grid.
' Every method builds its SQL in the shared `cad` field. BtnExportar copies an export view into a
' new Excel workbook.
Imports Excel = Microsoft.Office.Interop.Excel

Public Class FrmRegUnidades
    Dim cls As New clsBd
    ''' <summary>
    ''' Shared query-text buffer that every method overwrites; its value only matters between being
    ''' built and being passed to `cls`.
    ''' </summary>
    Dim cad As String
    ''' <summary>
    ''' Mode flag read by BtnGuardar: True means insert, False means update. Nuevo sets it True;
    ''' Modificar and every grid selection set it False, so picking a row after Nuevo switches the
    ''' save back to update.
    ''' </summary>
    Dim xnew As Boolean

    ''' <summary>
    ''' Doubles each single quote so the text can sit inside a quoted SQL literal, e.g. it's becomes
    ''' it''s.
    ''' </summary>
    Private Function SqlTexto(ByVal valor As String) As String
        Return Replace(valor, "'", "''")
    End Function

    ''' <summary>
    ''' Re-reads the latest cost center for the current unit code whenever the form regains focus,
    ''' so a change made in another window shows up; top 1 with Fec_Ingreso desc picks the newest
    ''' entry.
    ''' </summary>
    Private Sub FrmRegUnidades_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        cad = "Select top 1 CCosto from V_BusCCostos where Unidad='" & SqlTexto(TxtCodigo.Text) & "' order by Fec_Ingreso desc"
        TxtCC.Text = cls.buscarDatostr(cad)
    End Sub

    ''' <summary>
    ''' Combos are filled before the grid; filling the grid can raise SelectionChanged, which writes
    ''' into the edit fields and combos.
    ''' </summary>
    Private Sub FrmRegUnidades_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargaCombos()
        verdatos()
    End Sub
    ''' <summary>
    ''' Each combo is refilled from one query. Owner and state use distinct and skip empty strings.
    ''' Sites are limited to active Operaciones locales, the same filter actualizarsede uses to turn
    ''' the chosen site name back into a loc_id.
    ''' </summary>
    Private Sub CargaCombos()
        cad = "Select Mar_Nombre from Marcas order by Mar_nombre"
        cls.LlenarCBO(cbomarca, cad)
        cad = "Select mod_Nombre from ModeloBus order by mod_nombre"
        cls.LlenarCBO(CboModelo, cad)
        cad = "Select classerv_Nombre from CLASESERVICIO"
        cls.LlenarCBO(CboServicio, cad)
        cad = "Select distinct bus_propietario from T_BUSES where bus_propietario<>''"
        cls.LlenarCBO(CboPropietario, cad)
        cad = "Select distinct estuni_nombre from EstadoUnidad where estuni_nombre<>''"
        cls.LlenarCBO(CboEstado, cad)
        cad = "Select distinct Loc_Terminal from Locales where loc_Actividad='Operaciones' and Loc_Estado='Activo'"
        cls.LlenarCBO(CboSedes, cad)
    End Sub

    ''' <summary>
    ''' Clears the edit fields and enters insert mode. txtPisos, txtPaxNivel1 and CboSedes are not
    ''' cleared and keep the last row's values. Combos are reloaded so catalog entries added through
    ''' the side forms appear.
    ''' </summary>
    Private Sub BtnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNuevo.Click
        GroupBox1.Enabled = True
        TxtID.Text = ""
        TxtCodigo.Text = ""
        TxtPlaca.Text = ""
        TxtChasis.Text = ""
        TxtMotor.Text = ""
        txtejes.Text = ""
        TxtColor.Text = ""
        TxtTUC.Text = ""
        TxtAsientos.Text = ""
        TxtPax.Text = ""
        TxtGPS.Text = ""
        TxtGalonaje.Text = ""
        TxtRendimiento.Text = ""
        TxtCC.Text = ""
        TxtCta.Text = ""
        TxtObs.Text = ""
        cbomarca.Text = ""
        CboModelo.Text = ""
        CboServicio.Text = ""
        CboPropietario.Text = ""
        CboEstado.Text = ""
        TxtAFab.Text = ""
        DtReg.Text = ""
        xnew = True
        TxtCodigo.Focus()
        BtnGuardar.Enabled = True
        CargaCombos()

    End Sub

    ''' <summary>
    ''' Keeps the fields loaded from the selected row; TxtID, set by the grid selection, identifies
    ''' the bus that will be updated.
    ''' </summary>
    Private Sub BtnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnModificar.Click
        GroupBox1.Enabled = True
        xnew = False
        TxtCodigo.Focus()
        BtnGuardar.Enabled = True
    End Sub

    Private Sub BtnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGuardar.Click
        Dim Xcodigo As Integer
        Dim xplaca As String = SqlTexto(TxtCodigo.Text)
        Dim XNroPlaca As String = SqlTexto(TxtPlaca.Text)
        Dim xChasis As String = SqlTexto(TxtChasis.Text)
        Dim xMotor As String = SqlTexto(TxtMotor.Text)
        Dim xEje As String = SqlTexto(txtejes.Text)
        Dim xColores As String = SqlTexto(TxtColor.Text)
        Dim XTUC As String = SqlTexto(TxtTUC.Text)
        ' Val parses the leading number and yields 0 for empty text, e.g. "45 seats" gives 45. A
        ' result above 255 does not fit a Byte and raises an overflow exception.
        Dim xAsientos As Byte = Val(TxtAsientos.Text)
        Dim xpasajeros As Byte = Val(TxtPax.Text)
        Dim xGPS As String = SqlTexto(TxtGPS.Text)
        Dim xGalonaje As Double = Val(TxtGalonaje.Text)
        Dim xrendimiento As Double = Val(TxtRendimiento.Text)
        Dim xCC As String = TxtCC.Text
        Dim xCuenta As String = TxtCta.Text
        Dim xObs As String = SqlTexto(TxtObs.Text)
        ' Brand and model are stored by id, so their names are looked up here; a result of 0 is
        ' treated below as no match.
        Dim cmarca As Integer = cls.buscarCodigo("Select mar_id from Marcas Where mar_nombre='" & SqlTexto(cbomarca.Text) & "'")
        Dim cmodelo As Integer = cls.buscarCodigo("Select mod_id from Modelobus Where mod_nombre='" & SqlTexto(CboModelo.Text) & "'")
        Dim xfab As String = SqlTexto(TxtAFab.Text)
        ' Year, month and day digits with no separators, a date form SQL Server reads the same
        ' under any language setting.
        Dim xfecreg As String = Format(DtReg.Value, "yyyyMMdd")
        Dim xservicio As String = SqlTexto(CboServicio.Text)
        Dim xPropietario As String = SqlTexto(CboPropietario.Text)
        Dim xEstado As String = SqlTexto(CboEstado.Text)
        ' Either a blank or unknown brand or model aborts before anything is written.
        If cmodelo = 0 Or cmarca = 0 Then
            MsgBox("Campos incompletos ", MsgBoxStyle.Critical, "ERROR")
            Exit Sub
        End If

        If xnew Then
            ' The query yields the highest bus_id, or 0 for an empty table; generarCodigo derives
            ' the new id from that.
            Xcodigo = cls.generarCodigo("Select isnull(max(bus_id),0) From T_Buses")
            ' Positional argument list whose order must match the procedure's parameters. Decimals
            ' use the invariant culture so they print with a point, e.g. 12.5 stays "12.5". A
            ' comma-decimal culture would give "12,5", which would split into two arguments.
            cad = Xcodigo & ",'" & xfecreg & "','" & xplaca & "','" & _
                XNroPlaca & "'," & cmarca & "," & cmodelo & ",'" & _
                xChasis & "','" & xMotor & "','" & xfab & "','" & _
                xColores & "'," & xAsientos & "," & xpasajeros & ",'" & _
                xservicio & "','" & xObs & "'," & xGalonaje.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & xrendimiento.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",'" & _
                xGPS & "','" & XTUC & "','" & xEje & "','" & _
                xEstado & "','" & xPropietario & "'," & Val(txtPisos.Text) & "," & Val(txtPaxNivel1.Text)
            cls.GuardarDatos("spBuses_insert " & cad)
            TxtID.Text = Xcodigo
        Else
            ' Converting TxtID to Integer fails if no row has been selected and the field is
            ' empty.
            Xcodigo = TxtID.Text
            cad = Xcodigo & ",'" & xfecreg & "','" & xplaca & "','" & _
                XNroPlaca & "'," & cmarca & "," & cmodelo & ",'" & _
                xChasis & "','" & xMotor & "','" & xfab & "','" & _
                xColores & "'," & xAsientos & "," & xpasajeros & ",'" & _
                xservicio & "','" & xObs & "'," & xGalonaje.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & xrendimiento.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",'" & _
                xGPS & "','" & XTUC & "','" & xEje & "','" & _
                xEstado & "','" & xPropietario & "'," & Val(txtPisos.Text) & "," & Val(txtPaxNivel1.Text)
            cls.GuardarDatos("spBuses_update " & cad)
        End If
        ' Runs after both insert and update. The grid reload that follows re-fires
        ' SelectionChanged, which refills the fields and leaves `xnew` False.
        actualizarsede()
        BtnGuardar.Enabled = False
        verdatos()
    End Sub


    ''' <summary>
    ''' Resolves the cost center id from TxtCC's name and the site id from CboSedes. It inserts a
    ''' SedeCCostos row only when that pair is not already linked. A lookup that finds nothing
    ''' yields 0, and that 0 is used in the pair as it stands.
    ''' </summary>
    Private Sub actualizarsede()
        cad = "Select ccclicorp_id From V_CcostoClicorp Where clicorp_nombre='" & SqlTexto(TxtCC.Text) & "'"
        Dim cc As Integer = cls.buscarCodigo(cad)
        Dim cod As Integer = cls.buscarCodigo("Select loc_id From Locales Where Loc_Terminal='" & SqlTexto(CboSedes.Text) & "' And Loc_Actividad='Operaciones' and Loc_Estado='Activo'")
        cad = "Select Scc_id FROM SedeCCostos Where scc_cc_id=" & cc & " and Scc_loc_id=" & cod
        Dim xid As Integer = cls.buscarCodigo(cad)
        If xid = 0 Then
            xid = cls.generarCodigo("Select isnull(max(scc_id),0) From SedeCCostos")
            ' Positional VALUES (id, cost center, locale, status), so it depends on the table's
            ' column order.
            cad = "INSERT INTO SedeCCostos VALUES (" & xid & "," & cc & "," & cod & ",'Activo')"
            cls.actualizaDato(cad)
        End If
    End Sub

    Private Sub verdatos()
        cad = "Select * from V_buses order by unidad"
        cls.LLenarGridview(DataGridView1, cad)
    End Sub
    ''' <summary>
    ''' Copies the current row into the form. The string concatenation turns DBNull cells into empty
    ''' text. Galonaje and tanqueo are written with a decimal point so Val in BtnGuardar reads them
    ''' back unchanged. The date cell is assigned as text and converted to a date, so an empty value
    ''' throws and lands in the Catch.
    ''' </summary>
    Private Sub DataGridView1_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged
        If Not DataGridView1.CurrentRow Is Nothing Then
            Try
                TxtID.Text = DataGridView1.Item("bus_id", DataGridView1.CurrentCell.RowIndex).Value
                DtReg.Value = "" & DataGridView1.Item("fechareg", DataGridView1.CurrentCell.RowIndex).Value
                TxtCodigo.Text = "" & DataGridView1.Item("Unidad", DataGridView1.CurrentCell.RowIndex).Value
                TxtPlaca.Text = "" & DataGridView1.Item("Placa", DataGridView1.CurrentCell.RowIndex).Value
                cbomarca.Text = "" & DataGridView1.Item("Marca", DataGridView1.CurrentCell.RowIndex).Value
                CboModelo.Text = "" & DataGridView1.Item("Modelo", DataGridView1.CurrentCell.RowIndex).Value
                TxtChasis.Text = "" & DataGridView1.Item("Chasis", DataGridView1.CurrentCell.RowIndex).Value
                TxtMotor.Text = "" & DataGridView1.Item("Motor", DataGridView1.CurrentCell.RowIndex).Value
                TxtAFab.Text = "" & DataGridView1.Item("AñoFab", DataGridView1.CurrentCell.RowIndex).Value
                TxtColor.Text = "" & DataGridView1.Item("Colores", DataGridView1.CurrentCell.RowIndex).Value
                TxtAsientos.Text = "" & DataGridView1.Item("Asientos", DataGridView1.CurrentCell.RowIndex).Value
                TxtPax.Text = "" & DataGridView1.Item("Pax", DataGridView1.CurrentCell.RowIndex).Value
                CboServicio.Text = "" & DataGridView1.Item("TipoServicio", DataGridView1.CurrentCell.RowIndex).Value
                TxtObs.Text = "" & DataGridView1.Item("Observaciones", DataGridView1.CurrentCell.RowIndex).Value
                TxtGalonaje.Text = Convert.ToString(DataGridView1.Item("galonaje", DataGridView1.CurrentCell.RowIndex).Value, System.Globalization.CultureInfo.InvariantCulture)
                TxtRendimiento.Text = Convert.ToString(DataGridView1.Item("tanqueo", DataGridView1.CurrentCell.RowIndex).Value, System.Globalization.CultureInfo.InvariantCulture)
                TxtGPS.Text = "" & DataGridView1.Item("ReceptorGps", DataGridView1.CurrentCell.RowIndex).Value
                CboEstado.Text = "" & DataGridView1.Item("Estado", DataGridView1.CurrentCell.RowIndex).Value
                TxtTUC.Text = "" & DataGridView1.Item("bus_tuc", DataGridView1.CurrentCell.RowIndex).Value
                txtejes.Text = "" & DataGridView1.Item("bus_nroejes", DataGridView1.CurrentCell.RowIndex).Value
                CboPropietario.Text = "" & DataGridView1.Item("bus_propietario", DataGridView1.CurrentCell.RowIndex).Value
                txtPisos.Text = "" & DataGridView1.Item("Pisos", DataGridView1.CurrentCell.RowIndex).Value
                txtPaxNivel1.Text = "" & DataGridView1.Item("Paxpiso1", DataGridView1.CurrentCell.RowIndex).Value

                ' The newest cost center for the unit, with ties on Fec_Ingreso broken by the
                ' highest id. Its name then selects the site shown in CboSedes.
                cad = "Select top 1 CCosto from V_BusCCostos where Unidad='" & SqlTexto(TxtCodigo.Text) & "' order by Fec_Ingreso DESC, id DESC"
                TxtCC.Text = cls.buscarDatostr(cad)
                cad = "Select Loc_Terminal FROM V_CCostoClicorp Where clicorp_nombre='" & SqlTexto(TxtCC.Text) & "'"
                CboSedes.Text = cls.buscarDatostr(cad) & ""
            Catch ex As Exception
                MsgBox(Err.Description)
            End Try
            xnew = False
        End If
    End Sub

    ''' <summary>
    ''' Prefix search on unit code or plate, e.g. "A1" matches "A100". The column list must keep
    ''' every name SelectionChanged reads. SqlTexto does not touch % or _, so those still act as
    ''' LIKE wildcards.
    ''' </summary>
    Private Sub TxtBusca_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtBusca.TextChanged
        If RdBCodigo.Checked Then
            cad = "select bus_id, fechareg, Unidad, Placa, Marca, Modelo, Chasis, Motor, AñoFab, Colores, Asientos, Pax, TipoServicio, Observaciones, galonaje, tanqueo, ReceptorGps, Estado, bus_tuc, bus_nroejes, bus_propietario,Pisos,Paxpiso1 From v_buses Where Unidad like '" & SqlTexto(TxtBusca.Text) & "%'"
        Else
            cad = "select bus_id, fechareg, Unidad, Placa, Marca, Modelo, Chasis, Motor, AñoFab, Colores, Asientos, Pax, TipoServicio, Observaciones, galonaje, tanqueo, ReceptorGps, Estado, bus_tuc, bus_nroejes, bus_propietario,Pisos,Paxpiso1 From V_Buses Where placa like '" & SqlTexto(TxtBusca.Text) & "%'"
        End If
        cls.LLenarGridview(DataGridView1, cad)
    End Sub

    ''' <summary>
    ''' Opens the brand catalog; new entries reach the combos only when CargaCombos runs again, on
    ''' Nuevo.
    ''' </summary>
    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        FrmMarca.Show()
    End Sub

    Private Sub BtnModelo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnModelo.Click
        FrmModelo.Show()
    End Sub

    Private Sub BtnServicios_Click(sender As Object, e As EventArgs) Handles BtnServicios.Click
        FrmServicios.Show()
    End Sub

    Private Sub BtnCC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCC.Click
        FrmCCBus.Show()
    End Sub

    Private Sub BtnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCerrar.Click
        Me.Close()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        FrmEstUnidad.Show()
    End Sub


    ''' <summary>
    ''' The export grid is filled first because ExportaExcel copies whatever that grid holds.
    ''' </summary>
    Private Sub BtnExportar_Click(sender As Object, e As EventArgs) Handles BtnExportar.Click
        cad = "select * From V_BusesExport order by bus_placa "
        cls.LLenarGridview(DgvExportUnidades, cad)
        ExportaExcel()
    End Sub
    ''' <summary>
    ''' Starts Excel through COM interop and adds a workbook and sheet. It writes the grid's column
    ''' names as a bold header in row 1, then each grid row shifted down by one. For example, grid
    ''' row 0 column 0 goes to cell (2,1), the same cell that Offset(1,0) from A1 borders.
    ''' </summary>
    Private Sub ExportaExcel()
        Dim oExcel As New Excel.Application
        Dim oHoja As Excel.Worksheet
        Dim oLibro As Excel.Workbook
        Try
            oLibro = oExcel.Workbooks.Add
            oHoja = oLibro.Worksheets.Add
            Dim fila, col, iCopiedCol As Integer
            Dim totalCol As Integer = DgvExportUnidades.ColumnCount
            Dim totalFila As Integer = DgvExportUnidades.RowCount
            Me.Cursor = Cursors.WaitCursor
            For col = 1 To totalCol
                oHoja.Cells(1, col) = DgvExportUnidades.Columns(col - 1).Name.ToString
                oHoja.Cells(1, col).Font.Bold = 1
                oHoja.Cells(1, col).HorizontalAlignment = 3
            Next
            For fila = 0 To totalFila - 1
                For col = 0 To totalCol - 1
                    oHoja.Cells(fila + 2, col + 1) = DgvExportUnidades.Rows(fila).Cells(col).Value
                    oHoja.Range("A1").Offset(fila + 1, col).BorderAround2(1, Excel.XlBorderWeight.xlThin, Excel.XlColorIndex.xlColorIndexAutomatic)
                Next
                iCopiedCol = fila
            Next
            For col = 1 To 10000
                If oHoja.Range("A1").Offset(col, 0).Value = "" Then
                    Exit For
                End If
            Next
            oHoja.Columns.AutoFit()
            ' Excel is left open and visible for the user; the local references are only dropped,
            ' not closed.
            oExcel.Application.Visible = True
            oHoja = Nothing
            oLibro = Nothing
            oExcel = Nothing
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al exportar a Excel")
        End Try
    End Sub

    Private Sub TxtCC_TextChanged(sender As Object, e As EventArgs) Handles TxtCC.TextChanged

    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub BtnBusca_Click(sender As Object, e As EventArgs) Handles BtnBusca.Click

    End Sub

    ''' <summary>
    ''' Shown modally on the default instance and then disposed, so the next access to
    ''' Frmtoleranciacero creates a fresh form.
    ''' </summary>
    Private Sub btntolerancia0_Click(sender As Object, e As EventArgs) Handles btntolerancia0.Click
        Frmtoleranciacero.ShowDialog()
        Frmtoleranciacero.Dispose()

    End Sub
End Class
