''' <summary>
''' Records, lists, edits and deletes fuel entries for buses, and imports them in bulk from an Excel
''' sheet. Reads come from the view V_Petroleo, writes go through the procedures spPetroleo_insert
''' and spPetroleo_update, and deletes hit the table Petroleo, all sent as text built in the shared
''' field cad through the one clsBd instance. The flag xnew decides whether saving inserts or
''' updates: BtnNuevo raises it, and inserting or picking a grid row clears it. Imports run three
''' passes over DgvDatExport (field check, lookup check, insert), and nothing is written unless the
''' first two pass.
''' </summary>
Public Class FrmRegCombustible
    ''' <summary>
    ''' Every database call in the form goes through this single instance.
    ''' </summary>
    Dim cls As New clsBd
    ''' <summary>
    ''' Scratch SQL text: each method assigns it before using it, so it never carries meaning from
    ''' one call to the next.
    ''' </summary>
    Dim cad As String
    ''' <summary>
    ''' Starts False, so pressing Guardar before Nuevo updates the entry whose id is in
    ''' TxtCorrelativo; an empty box gives Val("") = 0 as that id.
    ''' </summary>
    Dim xnew As Boolean
    Private Sub FrmRegCombustible_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The Date is turned into text by the current culture and used as both ends of the first
        ' load, so only the picker's day is shown.
        Dim fecha As String = DtpFecha.Value.Date
        ' The same provider list fills both the entry combo and the search combo.
        cad = "Select Distinct Proveedor From V_Petroleo order by 1"
        cls.LlenarCBO(CboProveedor, cad)
        cls.LlenarCBO(CboBuscaProvedor, cad)
        cad = "Select Distinct Usuario From V_Petroleo"
        cls.LlenarCBO(CboUsuario, cad)
        cad = "Select tipodoc_nombre FROM TIPODOCUMENTO "
        cls.LlenarCBO(CboTipoDoc, cad)
        cad = "Select cc_nombre FROM CCostos"
        cls.LlenarCBO(CboCCostos, cad)
        cad = "select Distinct Placa from V_Petroleo where Placa is not null Order by Placa"
        cls.LlenarCBO(CboPlaca, cad)
        ' The search range starts as today to today.
        DtpDesde.Value = Now.Date
        DtpHasta.Value = Now.Date
        CboRegistrado.Text = Xus
        CboLocal.Text = xlocal
        cargarpetroleo(fecha, fecha)
        ' Lists plates whose last entry is 4 to 365 days old; the row count then sets the warning
        ' state of BtnCombustible.
        vercombustible(4, 365)
        Dim NroUnidades As Integer = DgvCombustible.RowCount
        LblNroUnidades.Text = NroUnidades
        ' When at least one plate is in that window, the button turns red and TxtMin/TxtMax show
        ' the window used; otherwise the button keeps the system colours.
        If NroUnidades > 0 Then
            BtnCombustible.BackColor = Color.Red
            BtnCombustible.ForeColor = Color.White
            BtnCombustible.Text = "Combustible Incompletos"
            TxtMin.Text = 4
            TxtMax.Text = 365
        Else
            BtnCombustible.BackColor = SystemColors.Control
            BtnCombustible.ForeColor = SystemColors.ControlText
            BtnCombustible.Text = "Ver Registros Combustible"
        End If
    End Sub
    ''' <summary>
    ''' Fills DgvConsumos and the three totals for one date range; all four queries use the same
    ''' WHERE, so the grid and the totals cover the same rows.
    ''' </summary>
    Private Sub cargarpetroleo(fecha1 As String, fecha2 As String)
        ' BETWEEN includes both ends; style 108 turns Hora into hh:mm:ss text, and rows are
        ' ordered by pet_id, the first column.
        cad = "Select pet_id,Fecha,CONVERT(VARCHAR(10), Hora, 108) as Hora,Bus,Placa,TipoDocumento,NumDoc,Cantidad,Precio,Importe,Proveedor,Usuario,CCostos,Km From V_Petroleo Where Fecha BETWEEN '" & fecha1 & "' AND '" & fecha2 & "' order by 1 ASC"
        cls.LLenarGridview(DgvConsumos, cad)
        cad = "Select Count( Distinct Placa) From V_Petroleo Where Fecha BETWEEN '" & fecha1 & "' AND '" & fecha2 & "'"
        ' Counts distinct plates in the range, not entries: three entries for one plate give 1.
        TxtTunidades.Text = cls.buscarDato(cad)
        cad = "Select Sum(Cantidad) From V_Petroleo Where Fecha BETWEEN '" & fecha1 & "' AND '" & fecha2 & "'"
        ' Two decimals with digit grouping, so a sum of 1234.5 shows as 1,234.50 under a culture
        ' that uses comma grouping.
        TxtCantGal.Text = FormatNumber(cls.buscarDato(cad), 2, , , TriState.True)
        cad = "Select Sum(Importe) From V_Petroleo Where Fecha BETWEEN '" & fecha1 & "' AND '" & fecha2 & "'"
        TxtMontoTotal.Text = FormatNumber(cls.buscarDato(cad), 2, , , TriState.True)
    End Sub
    Private Sub TxtUnidad_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtUnidad.KeyPress
        ' Only Enter (character 13) starts the lookup; other keys are typed normally.
        If e.KeyChar = Chr(13) Then
            Dim unidad As String = TxtUnidad.Text.Trim
            ' Doubling each quote keeps it literal inside the SQL string, so O'B is sent as O''B.
            cad = "Select bus_placa from T_Buses where bus_nro='" & unidad.Replace("'", "''") & "'"
            TxtPlaca.Text = cls.buscarDatostr(cad)
        End If
    End Sub
    Private Sub TxtPlaca_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPlaca.KeyPress
        If e.KeyChar = Chr(13) Then
            ' The plate is upper-cased and trimmed before the lookup and written back, so the box
            ' shows the form that was searched.
            Dim placa As String = TxtPlaca.Text.ToUpper.Trim
            cad = "Select bus_nro from T_Buses where bus_placa='" & placa.Replace("'", "''") & "'"
            TxtUnidad.Text = cls.buscarDatostr(cad)
            TxtPlaca.Text = placa
        End If
    End Sub
    ''' <summary>
    ''' The fields are cleared before the flag is raised, so the next save inserts a fresh entry.
    ''' </summary>
    Private Sub BtnNuevo_Click(sender As Object, e As EventArgs) Handles BtnNuevo.Click
        PnlIngreso.Enabled = True
        limpiarcontroles()
        xnew = True
    End Sub
    ''' <summary>
    ''' Resets the entry fields for a new record; CboRegistrado, CboLocal and CboCCostos are left as
    ''' they are and carry over to the next entry.
    ''' </summary>
    Private Sub limpiarcontroles()
        ' Now keeps the current time, which BtnGuardar stores down to the minute.
        DtpFecha.Value = Now
        TxtCorrelativo.Text = ""
        CboProveedor.Text = ""
        TxtUnidad.Text = ""
        TxtPlaca.Text = ""
        TxtCantidad.Text = ""
        TxtPrecio.Text = ""
        TxtKM.Text = ""
        CboTipoDoc.Text = ""
        TxtNumDoc.Text = ""
    End Sub
    Private Sub BtnVerReg_Click(sender As Object, e As EventArgs) Handles BtnVerReg.Click
        Dim fecha As String = DtpFecha.Value.Date
        If ChkTodosReg.Checked Then
            ' Passing the picker's MinDate and MaxDate as bounds covers every date the picker can
            ' hold.
            cargarpetroleo(DtpFecha.MinDate.Date, DtpFecha.MaxDate.Date)
        Else
            cargarpetroleo(fecha, fecha)
        End If
    End Sub
    Private Sub BtnGuardar_Click(sender As Object, e As EventArgs) Handles BtnGuardar.Click
        ' Keeps the hour and minute and drops the seconds; the date part has no separators.
        Dim fecha As String = Format(DtpFecha.Value, "yyyyMMdd HH:mm")
        ' Each name picked in the form is turned into its id by a lookup on that name, and the
        ' result is passed on as returned.
        Dim cod_Prov As Integer = cls.buscarCodigo("Select prov_id FROM Proveedores where prov_nombre='" & CboProveedor.Text.Replace("'", "''") & "'")
        Dim cod_Doc As Integer = cls.buscarCodigo("Select tipodoc_id FROM tipodocumento WHERE tipodoc_nombre='" & CboTipoDoc.Text.Replace("'", "''") & "'")
        Dim numdoc As String = TxtNumDoc.Text.Replace("'", "''")
        Dim cod_bus As Integer = cls.buscarCodigo("Select bus_id From T_Buses where bus_nro='" & TxtUnidad.Text.Replace("'", "''") & "'")
        ' Val reads only the leading number and uses a dot as the decimal mark whatever the
        ' culture: "12.5" gives 12.5, "12,5" gives 12 and "" gives 0.
        Dim cantidad As Double = Val(TxtCantidad.Text)
        Dim precio As Double = Val(TxtPrecio.Text)
        ' Kept as a string and quoted in the call, unlike the other ids.
        Dim cod_usuario As String = cls.buscarCodigo("Select us_id From V_Usuarios where Usuario='" & CboRegistrado.Text.Replace("'", "''") & "'")
        Dim cod_local As Integer = cls.buscarCodigo("Select Loc_id FROM Locales where Loc_Nombre='" & CboLocal.Text.Replace("'", "''") & "'")
        Dim cod_cc As Integer = cls.buscarCodigo("Select cc_id FROM CCostos where cc_nombre='" & CboCCostos.Text.Replace("'", "''") & "'")
        Dim km As Double = Val(TxtKM.Text)
        ' xnew is set by BtnNuevo_Click and cleared once the new entry is inserted or a grid row
        ' is chosen.
        If xnew Then
            ' Positional arguments in this order: date, provider, document type, document number,
            ' bus, quantity, price, user, local, cost centre, km.
            cad = "'" & fecha & "'," & cod_Prov & "," & cod_Doc & ",'" & numdoc & "'," & cod_bus & "," & cantidad & "," & precio & ",'" & cod_usuario & "'," & cod_local & "," & cod_cc & "," & km
            cls.GuardarDatos("spPetroleo_insert " & cad)
            xnew = False
        Else
            ' The update adds the id from TxtCorrelativo in front of the same argument list used
            ' for the insert.
            Dim id As Integer = Val(TxtCorrelativo.Text)
            cad = id & ",'" & fecha & "'," & cod_Prov & "," & cod_Doc & ",'" & numdoc & "'," & cod_bus & "," & cantidad & "," & precio & ",'" & cod_usuario & "'," & cod_local & "," & cod_cc & "," & km
            cls.GuardarDatos("spPetroleo_update " & cad)
        End If
        ' Reloads only the day of the saved entry, so the grid shows it even when another range
        ' was loaded before.
        cargarpetroleo(DtpFecha.Value.Date, DtpFecha.Value.Date)
    End Sub
    ''' <summary>
    ''' Starts Excel, lets the user pick one file, reads the name of its first sheet and hands the
    ''' path and sheet name to ImportExcellToDataGridView, which fills DgvDatExport.
    ''' </summary>
    Private Sub BtnCargarDatos_Click(sender As Object, e As EventArgs) Handles BtnCargarDatos.Click
        Dim cdlgArchivos As New OpenFileDialog
        With cdlgArchivos
            .Title = "Seleccionar archivos"
            .Filter = "Archivos Excel(*.xls;*.xlsx)|*.xls;*xlsx|Todos los archivos(*.*)|*.*"
            .Multiselect = False
            .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
            ' Excel is started before the dialog, and Workbooks.Close below runs whether or not a
            ' file was chosen.
            Dim m_xlapp As New Microsoft.Office.Interop.Excel.Application()
            If .ShowDialog() = DialogResult.OK Then
                Dim m_xlworkbook As Microsoft.Office.Interop.Excel.Workbook
                m_xlworkbook = m_xlapp.Workbooks.Open(.FileName)
                Dim ms_xlworksheet As Microsoft.Office.Interop.Excel.Worksheet
                ' Worksheet indexes start at 1, so this is the first sheet in the file.
                ms_xlworksheet = m_xlworkbook.Worksheets.Item(1)
                Dim worksheetname As String = ms_xlworksheet.Name
                ImportExcellToDataGridView(.FileName, worksheetname, DgvDatExport)
            End If
            m_xlapp.Workbooks.Close()
        End With
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        PnlImporta.Visible = True
    End Sub
    ''' <summary>
    ''' Bulk import of the rows in DgvDatExport; lookups are repeated in the third pass instead of
    ''' being kept from the second.
    ''' </summary>
    Private Sub BtnGuardarDatos_Click(sender As Object, e As EventArgs) Handles BtnGuardarDatos.Click
        Dim xiniciar As Boolean = True
        Dim signo As String
        ' Every imported row gets the document type named 'vale'; LIKE with no wildcard matches
        ' that name only.
        Dim codTipoDoc As Integer = cls.buscarCodigo("select tipodoc_id from TIPODOCUMENTO where tipodoc_nombre like 'vale'")
        Dim id, archivo, tipodoc, ndoc As String
        Dim codUnidad, codProveedor As Integer
        Dim cantidad, precio, CantidadRow As Double
        ' User and local come from xus_id and xloc_id and are the same for every imported row.
        Dim xus As String = xus_id
        Dim xloc As Integer = xloc_id
        If DgvDatExport.RowCount = 0 Then Exit Sub
        Dim Nro As Integer = 0
        Dim errores As String = ""
        Dim errores1 As String = ""
        Dim errores2 As String = ""
        Dim doc1 As String = ""
        ' First pass: every row needs a date (cell 0), a plate (cell 1), a provider document
        ' (cell 2), non-zero cells 3 and 4, and document text (cell 5); cell 6 is not checked.
        ' Row numbers are 1-based, e.g. "|3|7". Nothing is saved if any row fails.
        For Each row As DataGridViewRow In DgvDatExport.Rows
            ' Concatenating with "" turns an empty cell into "" rather than Nothing.
            archivo = "" & row.Cells(1).Value
            ndoc = "" & row.Cells(2).Value
            ' "0" is put in front of the cell text before it becomes a Double: "12.5" gives
            ' "012.5" and so 12.5, and an empty cell gives "0" and so 0.
            cantidad = 0 & row.Cells(6).Value
            precio = 0 & row.Cells(3).Value
            CantidadRow = 0 & row.Cells(4).Value
            tipodoc = "" & row.Cells(5).Value
            Nro = Nro + 1
            If Not IsDate(row.Cells(0).Value) Or archivo = "" Or ndoc = "" Or precio = 0 Or CantidadRow = 0 Or tipodoc = "" Then
                errores = errores & "|" & Nro
            End If
        Next
        If errores <> "" Then
            MsgBox("Datos incompletos en el registro: " & errores)
            Exit Sub
        End If
        ' Numbering restarts so the second pass reports the same row numbers as the first.
        Nro = 0
        For Each row As DataGridViewRow In DgvDatExport.Rows
            Nro = Nro + 1
            archivo = "" & row.Cells(1).Value
            ndoc = "" & row.Cells(2).Value
            'Unidades resgistradas
            Dim esSigno As Integer = row.Cells(1).Value.ToString.IndexOf("-")
            If esSigno > 0 Then
                codUnidad = cls.buscarCodigo("Select bus_id FROM T_BUSES where bus_placa='" & row.Cells(1).Value.ToString.Replace("'", "''") & "'")
            Else
                ' Insert(3, ...) raises an exception when the plate text is shorter than three
                ' characters.
                codUnidad = cls.buscarCodigo("Select bus_id FROM T_BUSES where bus_placa='" & row.Cells(1).Value.ToString.Insert(3, "-").Replace("'", "''") & "'")
            End If
            ' A bus code of 0 counts as not registered; each miss is listed as plate->row, for
            ' example "|ABC123->4".
            If codUnidad = 0 Then
                errores1 = errores1 & "|" & archivo & "->" & Nro
            End If
            'Proveedores Registrados
            cad = "Select prov_id FROM Proveedores where prov_doc='" & ndoc.Replace("'", "''") & "'"
            codProveedor = cls.buscarCodigo(cad)
            If codProveedor = 0 Then
                ' A missing document is listed again only when it differs from the last missing
                ' one: missing A, A gives "|A", while missing A, B, A gives "|A|B|A".
                If ndoc <> doc1 Then
                    doc1 = ndoc
                    errores2 = errores2 & "|" & doc1
                End If
            End If
        Next
        ' Both message boxes are shown even when one of the lists is empty, and nothing is saved.
        If errores1 <> "" Or errores2 <> "" Then
            MsgBox("Unidades no Registradas: " & errores1)
            MsgBox("Proveedores no Registrados: " & errores2)
            Exit Sub
        End If
        ' Third pass inserts the rows. A row is written only when its cell 0 is not empty and the
        ' previous row's cell 0 parsed as a date; the first pass has already required a date in
        ' every row, so each row is written.
        For Each row As DataGridViewRow In DgvDatExport.Rows
            ' The text of cell 0 is sent as the entry's date.
            id = "" & row.Cells(0).Value
            If xiniciar And id <> "" Then
                signo = row.Cells(0).Value
                archivo = "" & row.Cells(1).Value
                ndoc = "" & row.Cells(2).Value
                ' Cell 3 is converted directly, without the "0" prefix used for the other numeric
                ' cells.
                precio = row.Cells(3).Value
                CantidadRow = 0 & row.Cells(4).Value
                tipodoc = "" & row.Cells(5).Value
                cantidad = 0 & row.Cells(6).Value
                'Unidad
                Dim esSigno As Integer = row.Cells(1).Value.ToString.IndexOf("-")
                If esSigno > 0 Then
                    codUnidad = cls.buscarCodigo("Select bus_id FROM T_BUSES where bus_placa='" & row.Cells(1).Value.ToString.Replace("'", "''") & "'")
                Else
                    codUnidad = cls.buscarCodigo("Select bus_id FROM T_BUSES where bus_placa='" & row.Cells(1).Value.ToString.Insert(3, "-").Replace("'", "''") & "'")
                End If
                'Centro de costos de la unidad
                cad = "SELECT TOP (1) ccbus_cc_id FROM CCBUS WHERE(ccbus_bus_id =" & codUnidad & ") ORDER BY ccbus_FechaIng DESC"
                Dim CCostos As Integer = cls.buscarCodigo(cad)
                'Codigo Proveedor
                cad = "Select prov_id FROM Proveedores where prov_doc='" & ndoc.Replace("'", "''") & "'"
                codProveedor = cls.buscarCodigo(cad)
                'Ingresa Datos
                cad = "'" & id.Replace("'", "''") & "'," & codProveedor & "," & codTipoDoc & ",'" & tipodoc.Replace("'", "''") & "'," & codUnidad & "," & precio & "," & CantidadRow & ",'" & xus & "'," & xloc & "," & CCostos & "," & cantidad
                cls.GuardarDatos("spPetroleo_insert " & cad)
            End If
            Dim Comvertir As String
            Comvertir = id
            Dim valor As DateTime
            ' The result for this row's cell 0 decides whether the next row is written.
            If DateTime.TryParse(Comvertir, valor) Then
                xiniciar = True
            Else
                xiniciar = False
            End If
        Next
        MsgBox("Todos Los Datos Cargados", vbInformation + vbOKOnly, "Tranferencia de Registro Finalizada")
        ' Clears the import grid and hides the panel, so the next import starts empty.
        DgvDatExport.DataSource = Nothing
        DgvDatExport.Refresh()
        PnlImporta.Visible = False
    End Sub
    ''' <summary>
    ''' Cancels an import: the same reset as after a finished import, without saving anything.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        DgvDatExport.DataSource = Nothing
        DgvDatExport.Refresh()
        PnlImporta.Visible = False
    End Sub
    ''' <summary>
    ''' inicio and fin are inclusive day counts; DATEDIFF with DAY counts midnights crossed, so an
    ''' entry from yesterday counts as 1 day and falls outside 4 to 365.
    ''' </summary>
    Private Sub vercombustible(inicio As Integer, fin As Integer)
        ' The day window is applied to each plate's newest entry, after grouping: a plate is
        ' listed when its last entry is 4 to 365 days old. Dias is that entry's age, and rows are
        ' sorted by it.
        cad = "Select Placa,FORMAT(max(fecha),'dd/MM/yyyy') AS Fecha,DATEDIFF (DAY, max(fecha) ,SYSDATETIME() )  as Dias from V_Petroleo group by Placa having DATEDIFF (DAY, max(fecha) ,SYSDATETIME() ) between " & inicio & " and " & fin & " order by dias"
        ' The label is refreshed here, so a later call with another window updates the count
        ' shown.
        cls.LLenarGridview(DgvCombustible, cad)
        Dim NroUnidades As Integer = DgvCombustible.RowCount
        LblNroUnidades.Text = NroUnidades
    End Sub

    Private Sub BtnCombustible_Click(sender As Object, e As EventArgs) Handles BtnCombustible.Click
        ' Only shows the group; its grid was filled at load.
        GrpCombustible.Visible = True
    End Sub
    Private Sub Button3_Click_1(sender As Object, e As EventArgs) Handles Button3.Click
        GrpCombustible.Visible = False
    End Sub
    ''' <summary>
    ''' Copies the clicked row into the entry fields for editing and clears xnew, so the next save
    ''' updates this entry; the grid must have columns named Id, Unidad, TDoc and NDoc.
    ''' </summary>
    Private Sub DgvConsumos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvConsumos.CellContentClick
        xnew = False
        TxtCorrelativo.Text = "" & DgvConsumos.Item("Id", DgvConsumos.CurrentCell.RowIndex).Value
        CboProveedor.Text = "" & DgvConsumos.Item("Proveedor", DgvConsumos.CurrentCell.RowIndex).Value
        ' The date and time texts are joined with a space and turned into a Date using the current
        ' culture.
        DtpFecha.Value = "" & DgvConsumos.Item("Fecha", DgvConsumos.CurrentCell.RowIndex).Value & " " & DgvConsumos.Item("Hora", DgvConsumos.CurrentCell.RowIndex).Value
        TxtUnidad.Text = "" & DgvConsumos.Item("Unidad", DgvConsumos.CurrentCell.RowIndex).Value
        TxtPlaca.Text = "" & DgvConsumos.Item("Placa", DgvConsumos.CurrentCell.RowIndex).Value
        CboTipoDoc.Text = "" & DgvConsumos.Item("TDoc", DgvConsumos.CurrentCell.RowIndex).Value
        TxtNumDoc.Text = "" & DgvConsumos.Item("NDoc", DgvConsumos.CurrentCell.RowIndex).Value
        TxtCantidad.Text = "" & DgvConsumos.Item("Cantidad", DgvConsumos.CurrentCell.RowIndex).Value
        TxtPrecio.Text = "" & DgvConsumos.Item("Precio", DgvConsumos.CurrentCell.RowIndex).Value
        CboRegistrado.Text = "" & DgvConsumos.Item("Usuario", DgvConsumos.CurrentCell.RowIndex).Value
        CboCCostos.Text = "" & DgvConsumos.Item("CCostos", DgvConsumos.CurrentCell.RowIndex).Value
        TxtKM.Text = "" & DgvConsumos.Item("Km", DgvConsumos.CurrentCell.RowIndex).Value
    End Sub
    ''' <summary>
    ''' Turns on editing and turns off the search group; BtnConsultar does the opposite, and both
    ''' leave PnlIngreso enabled.
    ''' </summary>
    Private Sub BtnModifica_Click(sender As Object, e As EventArgs) Handles BtnModifica.Click
        GrpEdit1.Enabled = True
        GrpEdit2.Enabled = True
        GrpEdit3.Enabled = True
        PnlIngreso.Enabled = True
        GrpConsulta.Enabled = False
    End Sub
    ''' <summary>
    ''' Builds the WHERE from the filled filters (date range, plate, provider, user) and runs the
    ''' grid and total queries with it.
    ''' </summary>
    Private Sub BtnConsulta_Click(sender As Object, e As EventArgs) Handles BtnConsulta.Click
        Dim desde As Date = DtpDesde.Value
        Dim hasta As Date = DtpHasta.Value
        Dim placa As String = CboPlaca.Text
        Dim proveedor As String = CboBuscaProvedor.Text
        Dim USUARIO As String = CboUsuario.Text
        Dim xtiempo As String = ""
        Dim xplaca As String = ""
        Dim xproveedor As String = ""
        Dim xUsuario As String = ""
        ' 01/01/1900 marks an unset picker; since load sets both pickers to today, the date clause
        ' is normally included.
        If desde <> CDate("01/01/1900") Or hasta <> CDate("01/01/1900") Then
            If desde > hasta Then
                MsgBox("Corregir Fecha", vbInformation + vbOKOnly, "Error de Fecha")
                Exit Sub
            Else
                ' The range spans from the first to the last second of the days chosen; the dates
                ' are turned into text by the current culture.
                xtiempo = " Fecha BETWEEN '" & desde & " 00:00:00' AND '" & hasta & " 23:59:59'"
            End If
        Else
            xtiempo = ""
        End If
        ' The plate condition gets AND only when a date clause comes before it.
        If placa <> "" Then
            If xtiempo = "" Then
                xplaca = " Placa='" & placa.Replace("'", "''") & "'"
            Else
                xplaca = " AND Placa='" & placa.Replace("'", "''") & "'"
            End If
        Else
            xplaca = ""
        End If
        ' Both branches start with AND, so the provider condition always follows an earlier
        ' clause.
        If proveedor <> "" Then
            If xplaca = "" Then
                xproveedor = " and Proveedor='" & proveedor.Replace("'", "''") & "'"
            Else
                xproveedor = " AND Proveedor='" & proveedor.Replace("'", "''") & "'"
            End If
        Else
            xproveedor = ""
        End If
        If USUARIO <> "" Then
            xUsuario = " AND Usuario='" & USUARIO.Replace("'", "''") & "'"
        End If
        ' With every filter empty, no query is run.
        If xtiempo = "" And xplaca = "" And xproveedor = "" And xUsuario = "" Then
            MsgBox("Ingrese datos para realizar su consulta", vbInformation + vbOKOnly, "Faltan Datos")
            Exit Sub
        Else
            ' Same columns as cargarpetroleo, but ordered by Fecha instead of by id.
            cad = "Select pet_id,Fecha,CONVERT(VARCHAR(10), Hora, 108) as Hora,Bus,Placa,TipoDocumento,NumDoc,Cantidad,Precio,Importe,Proveedor,Usuario,CCostos,Km From V_Petroleo Where" & xtiempo & xplaca & xproveedor & xUsuario & " order by Fecha ASC"
            cls.LLenarGridview(DgvConsumos, cad)
            cad = "Select Count(Distinct Placa) From V_Petroleo Where" & xtiempo & xplaca & xproveedor & xUsuario
            TxtTunidades.Text = cls.buscarDato(cad)
            cad = "Select Sum(Cantidad) From V_Petroleo Where" & xtiempo & xplaca & xproveedor & xUsuario
            TxtCantGal.Text = FormatNumber(cls.buscarDato(cad), 2, , , TriState.True)
            cad = "Select Sum(Importe) From V_Petroleo Where" & xtiempo & xplaca & xproveedor & xUsuario
            TxtMontoTotal.Text = FormatNumber(cls.buscarDato(cad), 2, , , TriState.True)
        End If
    End Sub
    ''' <summary>
    ''' Resets the search pickers to today and blanks plate and provider; CboUsuario is not touched.
    ''' </summary>
    Private Sub limpiaconsulta()
        DtpDesde.Value = Now.Date
        DtpHasta.Value = Now.Date
        CboBuscaProvedor.Text = ""
        CboPlaca.Text = ""
    End Sub

    Private Sub BtnConsultar_Click(sender As Object, e As EventArgs) Handles BtnConsultar.Click
        GrpEdit1.Enabled = False
        GrpEdit2.Enabled = False
        GrpEdit3.Enabled = False
        GrpConsulta.Enabled = True
        PnlIngreso.Enabled = True
    End Sub
    ''' <summary>
    ''' A double-click on the grid asks for confirmation, then deletes the current row's entry from
    ''' Petroleo.
    ''' </summary>
    Private Sub DgvConsumos_DoubleClick(sender As Object, e As EventArgs) Handles DgvConsumos.DoubleClick
        Try
            Dim xdato As Long
            If MsgBox("Está seguro de eliminar el registro?", vbQuestion + vbYesNo, "Eliminar Registro") = vbYes Then
                ' The id is taken from the current row. Any exception is ignored.
                xdato = DgvConsumos.Item("Id", DgvConsumos.CurrentCell.RowIndex).Value
                cad = "DELETE Petroleo Where pet_id=" & xdato
                cls.actualizaDato(cad)
                ' Reloads through BtnVerReg, so the grid then follows DtpFecha and ChkTodosReg,
                ' not the last search.
                BtnVerReg_Click(sender, e)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same copy as a content click, so keyboard use also prepares an update and clears xnew.
    ''' </summary>
    Private Sub DgvConsumos_KeyDown(sender As Object, e As KeyEventArgs) Handles DgvConsumos.KeyDown
        xnew = False
        TxtCorrelativo.Text = "" & DgvConsumos.Item("Id", DgvConsumos.CurrentCell.RowIndex).Value
        CboProveedor.Text = "" & DgvConsumos.Item("Proveedor", DgvConsumos.CurrentCell.RowIndex).Value
        DtpFecha.Value = "" & DgvConsumos.Item("Fecha", DgvConsumos.CurrentCell.RowIndex).Value & " " & DgvConsumos.Item("Hora", DgvConsumos.CurrentCell.RowIndex).Value
        TxtUnidad.Text = "" & DgvConsumos.Item("Unidad", DgvConsumos.CurrentCell.RowIndex).Value
        TxtPlaca.Text = "" & DgvConsumos.Item("Placa", DgvConsumos.CurrentCell.RowIndex).Value
        CboTipoDoc.Text = "" & DgvConsumos.Item("TDoc", DgvConsumos.CurrentCell.RowIndex).Value
        TxtNumDoc.Text = "" & DgvConsumos.Item("NDoc", DgvConsumos.CurrentCell.RowIndex).Value
        TxtCantidad.Text = "" & DgvConsumos.Item("Cantidad", DgvConsumos.CurrentCell.RowIndex).Value
        TxtPrecio.Text = "" & DgvConsumos.Item("Precio", DgvConsumos.CurrentCell.RowIndex).Value
        CboRegistrado.Text = "" & DgvConsumos.Item("Usuario", DgvConsumos.CurrentCell.RowIndex).Value
        CboCCostos.Text = "" & DgvConsumos.Item("CCostos", DgvConsumos.CurrentCell.RowIndex).Value
        TxtKM.Text = "" & DgvConsumos.Item("Km", DgvConsumos.CurrentCell.RowIndex).Value
    End Sub
    ''' <summary>
    ''' Repeats the copy when the key is released, using whichever row is current then; xnew is not
    ''' changed here.
    ''' </summary>
    Private Sub DgvConsumos_KeyUp(sender As Object, e As KeyEventArgs) Handles DgvConsumos.KeyUp
        TxtCorrelativo.Text = "" & DgvConsumos.Item("Id", DgvConsumos.CurrentCell.RowIndex).Value
        CboProveedor.Text = "" & DgvConsumos.Item("Proveedor", DgvConsumos.CurrentCell.RowIndex).Value
        DtpFecha.Value = "" & DgvConsumos.Item("Fecha", DgvConsumos.CurrentCell.RowIndex).Value & " " & DgvConsumos.Item("Hora", DgvConsumos.CurrentCell.RowIndex).Value
        TxtUnidad.Text = "" & DgvConsumos.Item("Unidad", DgvConsumos.CurrentCell.RowIndex).Value
        TxtPlaca.Text = "" & DgvConsumos.Item("Placa", DgvConsumos.CurrentCell.RowIndex).Value
        CboTipoDoc.Text = "" & DgvConsumos.Item("TDoc", DgvConsumos.CurrentCell.RowIndex).Value
        TxtNumDoc.Text = "" & DgvConsumos.Item("NDoc", DgvConsumos.CurrentCell.RowIndex).Value
        TxtCantidad.Text = "" & DgvConsumos.Item("Cantidad", DgvConsumos.CurrentCell.RowIndex).Value
        TxtPrecio.Text = "" & DgvConsumos.Item("Precio", DgvConsumos.CurrentCell.RowIndex).Value
        CboRegistrado.Text = "" & DgvConsumos.Item("Usuario", DgvConsumos.CurrentCell.RowIndex).Value
        CboCCostos.Text = "" & DgvConsumos.Item("CCostos", DgvConsumos.CurrentCell.RowIndex).Value
        TxtKM.Text = "" & DgvConsumos.Item("Km", DgvConsumos.CurrentCell.RowIndex).Value
    End Sub
    ''' <summary>
    ''' Copies DgvConsumos into a new workbook: column names go in row 1, data starts in row 2, and
    ''' Excel is left open on screen.
    ''' </summary>
    Private Sub ExportaExcel()
        Dim excel As New Microsoft.Office.Interop.Excel.Application
        Dim libro As Microsoft.Office.Interop.Excel.Workbook
        Dim hoja As Microsoft.Office.Interop.Excel.Worksheet
        Dim i As Integer
        Try
            libro = excel.Workbooks.Add()
            hoja = libro.Worksheets.Add()
            Dim temp As Integer
            Dim columnas = DgvConsumos.ColumnCount
            Dim filas = DgvConsumos.RowCount
            Cursor = Cursors.WaitCursor
            'Encabezados
            For i = 1 To columnas
                ' Excel cells are 1-based, so grid column i - 1 goes to sheet column i.
                hoja.Cells(1, i) = DgvConsumos.Columns(i - 1).Name.ToString
                hoja.Cells(1, i).Font.Bold = True
                hoja.Cells(1, i).HorizontalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
            Next
            'Contenido
            For k = 0 To filas - 1
                For j = 0 To columnas - 1
                    hoja.Cells(k + 2, j + 1) = DgvConsumos.Rows(k).Cells(j).Value
                    ' Offset(k + 1, j) from A1 is the same cell written just above, so each data
                    ' cell gets a thin border.
                    hoja.Range("A1").Offset(k + 1, j).BorderAround(1, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic)
                Next
                temp = k
            Next
            ' Goes down column E from row 2 and stops at the first empty cell or after 10000 rows.
            For i = 1 To 10000
                Dim valorCelda As String = hoja.Range("E1").Offset(i, 0).Value
                If valorCelda = "" Then
                    Exit For
                End If
                ' Whole numbers with grouping, negatives in parentheses and zero as a dash:
                ' 1234.56 is shown as 1,235.
                hoja.Range("H1").Offset(i, 0).NumberFormat = "_(* #,##0_);_(* (#,##0);_(* ""-""??_);_(@_)"
                hoja.Range("I1").Offset(i, 0).NumberFormat = "_(* #,##0_);_(* (#,##0);_(* ""-""??_);_(@_)"
                hoja.Range("J1").Offset(i, 0).NumberFormat = "_(* #,##0_);_(* (#,##0);_(* ""-""??_);_(@_)"
            Next
            hoja.Columns.AutoFit()
            ' The workbook is left visible for the user instead of being saved or closed; the
            ' references are then dropped.
            excel.Application.Visible = True
            hoja = Nothing
            libro = Nothing
            excel = Nothing
            Cursor = Cursors.Default
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + vbOKOnly, "Error al exportar a Excel")
        End Try
    End Sub
    Private Sub BtnExporta_Click_1(sender As Object, e As EventArgs) Handles BtnExporta.Click
        ExportaExcel()
    End Sub
    Private Sub DgvDatExport_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvDatExport.CellContentClick

    End Sub
End Class
