' Shows payment provisions from the V_ProvisionPagos view in a grid, lets the user edit or add
' one, and marks ticked rows as paid in ProvisionPagos and COMPRAS. Each filter button reloads the
' grid with its own WHERE clause, and verselecion then paints PROCESO rows red. Ticking rows in
' the check column is gated by CellClick, which keeps a RUC, sede and currency baseline in form
' fields and sets xestado. CellContentClick and CellValueChanged act on that flag.
' SelectionChanged copies the current row into the detail controls and LblId, which the save, the
' status update and the payment steps read.
Imports Microsoft.Office.Interop

Public Class FrmRegPagos
    ''' <summary>
    ''' Database helper that runs every query on this form; its lookups return scalars and its fill
    ''' methods load the grid and combo boxes.
    ''' </summary>
    Dim cls As New clsBd
    ''' <summary>
    ''' Shared SQL buffer; each method overwrites it before use, so no query text survives from one
    ''' handler to the next.
    ''' </summary>
    Dim cad As String
    ''' <summary>
    ''' Chooses INSERT (True, set by BtnNuevo) or UPDATE of the LblId row (False, set by
    ''' BtnModificar) in BtnGuardar.
    ''' </summary>
    Dim xnew As Boolean
    ''' <summary>
    ''' Set to "PROVISION" after a payment run; nothing else on this form reads it.
    ''' </summary>
    Public xfrom As String
    ''' <summary>
    ''' RUC, sede and currency of the first ticked row; later ticks must match all three. CellClick
    ''' clears them once no row is ticked.
    ''' </summary>
    Dim xruc As String
    Dim xsede As String
    Dim xmoneda As String
    ''' <summary>
    ''' Result of the last check-column click: True when the clicked row matched the baseline or set
    ''' it, False when it was refused.
    ''' </summary>
    Dim xestado As Boolean = True

    Private Sub FrmRegPagos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Loads the due, unpaid grid before filling the combo boxes. Only active cost centres and
        ' suppliers are listed, plus document types whose access level contains 4.
        Call cargarpedidos()
        cad = "select clasegr_nombre from CLASEGRESO"
        cls.LlenarCBO(CboClase, cad)
        cad = "Select cc_nombre from CCostos where cc_estado='Activo'"
        cls.LlenarCBO(CboCCosto, cad)
        cad = "Select tipodoc_nombre from TIPODOCUMENTO where tipodoc_nivelacceso like '%4%'  Order by 1"
        cls.LlenarCBO(CboTDocumento, cad)
        cad = "Select prov_nombre from Proveedores where prov_estado='Activo'"
        cls.LlenarCBO(CboProvedor, cad)
    End Sub

    Sub cargarpedidos()
        ' Due cash payments only: authorized, not LETRAS or Credito, not yet CANCELADO, and with a
        ' due date on or before the server's current time. Newest provision date comes first, and
        ' ties go by the first selected column (Id), highest first.
        cad = "Select Id, FechaProvision, Ccostos, Placa, Moneda, Monto, NroCuotas, NroRuc," _
                & " Proveedor, Banco, NroCuenta, Titular, Oc_Serie, Correlativo, CEgreso, TEgreso," _
                & " Concepto, FechaVcto, Documento, NroDoc, Origenid, TipoCuenta, Estado, EstPago," _
                & " FormaPago, MotivoOc, MotivoPed, NroPed, TipoPedido, Solicitante, FechaSolicita, FechaAutoriza " _
                & "from V_ProvisionPagos " _
                & "WHERE estado='AUTORIZADO' AND (FormaPago<>'LETRAS' and FormaPago<>'Credito' AND EstPago <>'CANCELADO') " _
                & " and getdate() >= FechaVcto " _
                & "order by FechaProvision desc,1 desc"
        cls.LLenarGridview(DgvProvision, cad)
        DgvProvision.Columns("Monto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' Row count after the load, shown as the record total.
        LblRegistros.Text = DgvProvision.RowCount
        ' Colours are applied after each reload, because every fill rebuilds the rows.
        Call verselecion()
    End Sub
    Private Sub verselecion()
        Dim gpresul As String
        Dim ars As New DataGridViewRow
        For Each ars In DgvProvision.Rows
            gpresul = ars.Cells("EstPago").Value
            ' Only rows in payment process (PROCESO) get red text; other rows keep the default
            ' colour.
            If gpresul = "PROCESO" Then
                ars.DefaultCellStyle.ForeColor = Color.Red
            End If
        Next
    End Sub

    Private Sub DgvProvision_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvProvision.CellClick
        ' Only clicks on the check column (index 0) take part in the matching rule.
        If e.ColumnIndex = 0 Then
            Dim xct = 0
            ' Counts ticked rows across the whole grid to see whether any selection is still
            ' active.
            For v = 0 To DgvProvision.RowCount - 1
                Dim xv = CBool(DgvProvision.Rows(v).Cells("EstChk").Value)
                If xv = True Then
                    xct = xct + 1
                End If
            Next
            ' With nothing ticked, the next clicked row becomes the new baseline and is accepted.
            If xct = 0 Then
                xestado = True
                xruc = ""
                xsede = ""
                xmoneda = ""
            End If
            If xruc = "" Then
                xruc = "" & DgvProvision("Ruc", DgvProvision.CurrentCell.RowIndex).Value
                ' The sede is not a grid column, so it is looked up from the row's cost centre;
                ' single quotes are doubled to keep the literal intact.
                cad = "Select Sede FROM V_SedeCCostos Where CCostos='" & Replace("" & DgvProvision("Ccostos", DgvProvision.CurrentCell.RowIndex).Value, "'", "''") & "'"
                xsede = cls.buscarDatostr(cad)
                xmoneda = "" & DgvProvision("Moneda", DgvProvision.CurrentCell.RowIndex).Value
            Else
                Dim xr As String = "" & DgvProvision("Ruc", DgvProvision.CurrentCell.RowIndex).Value
                cad = "Select Sede FROM V_SedeCCostos Where CCostos='" & Replace("" & DgvProvision("Ccostos", DgvProvision.CurrentCell.RowIndex).Value, "'", "''") & "'"
                Dim xs As String = cls.buscarDatostr(cad)
                Dim xmn As String = "" & DgvProvision("Moneda", DgvProvision.CurrentCell.RowIndex).Value
                ' All three must match the baseline. For example, a baseline of SOLES followed by
                ' a row in DOLARES with the same RUC and sede shows the warning and sets xestado
                ' to False, which CellValueChanged uses to untick the row.
                If xruc = xr And xsede = xs And xmoneda = xmn Then
                    xestado = True
                Else
                    MsgBox("REGISTRO NO CUMPLE CON DATOS SIMILARES", 64, "ADVERTENCIA")
                    xestado = False
                End If
            End If
        Else

        End If
    End Sub

    Private Sub DgvProvision_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvProvision.CellContentClick
        ' Any content click enables editing, even outside the check column, so BtnModificar then
        ' targets the row shown in LblId.
        BtnModificar.Enabled = True
        ' A row whose check cell reads True here is written back as PENDIENTE in black, otherwise
        ' as PROCESO in red. CANCELADO rows and a refused tick are never changed. Only a click on
        ' the check column counts, and it updates the row in LblId, which SelectionChanged sets.
        If e.ColumnIndex <> 0 Then Exit Sub
        ' Reads the check cell and payment state of the current row; the flag from CellClick
        ' decides whether the write happens.
        Dim xtic As Boolean = DgvProvision(0, DgvProvision.CurrentCell.RowIndex).Value
        Dim xest As String = DgvProvision("EstPago", DgvProvision.CurrentCell.RowIndex).Value
        If xest <> "CANCELADO" And xestado Then
            Dim currentRow = DgvProvision.CurrentRow
            If xtic = True Then
                cad = "UPDATE ProvisionPagos SET Prov_Estpago='PENDIENTE' WHERE prov_id=" & Val(LblId.Text)
                currentRow.DefaultCellStyle.ForeColor = Color.Black
            Else
                cad = "UPDATE ProvisionPagos SET Prov_Estpago='PROCESO' WHERE prov_id=" & Val(LblId.Text)
                currentRow.DefaultCellStyle.ForeColor = Color.Red
            End If
            cls.actualizaDato(cad)
        End If
    End Sub

    ''' <summary>
    ''' Saves the detail panel, inserting a new provision or updating the LblId row depending on
    ''' xnew. It then resets the buttons and reloads the due grid.
    ''' </summary>
    Private Sub BtnGuardar_Click(sender As Object, e As EventArgs) Handles BtnGuardar.Click
        Dim ck As Long
        Dim cads As String = ""
        Dim cccost As Integer
        Dim fechaven As String
        Dim xtdoc As Integer
        Dim numdoc As String
        Dim xmot As String = ""
        Dim tipmon As String
        Dim xmo As Double
        Dim xclas As Integer
        Dim xrub As Integer
        ' This local string hides the form's Boolean xestado, so inside this method it holds the
        ' state text from CboEstado, not the tick flag.
        Dim xestado As String
        Dim xprov As Integer
        Dim xnrdoc As String = "0"

        ' Dates go out as yyyyMMdd text, a form SQL Server reads the same under any language
        ' setting.
        cads = Format(DTProvision.Value, "yyyyMMdd")
        xmot = Replace(TxtMotivoOc.Text, "'", "''")
        fechaven = Format(DTVencimiento.Value, "yyyyMMdd")
        ' Class, expense type and document type names are turned into ids; the names come from the
        ' combo text, trimmed for the first two.
        cad = "Select Clasegr_id  From CLASEGRESO where Clasegr_nombre='" & Replace(CboClase.Text.Trim, "'", "''") & "'"
        xclas = cls.buscarCodigo(cad)
        cad = "Select tpegr_id  From TIPOEGRESO where TPEGR_nombre='" & Replace(cborubro.Text.Trim, "'", "''") & "'"
        xrub = cls.buscarCodigo(cad)
        cad = "Select tipodoc_id From TIPODOCUMENTO where tipodoc_nombre='" & Replace(CboTDocumento.Text, "'", "''") & "'"
        xtdoc = cls.buscarCodigo(cad)
        xnrdoc = Replace(TxtNroDoc.Text, "'", "''")
        If xnew Then

            cad = "Select max(prov_id) from ProvisionPagos"
            ' The new id is produced by generarCodigo from the current highest prov_id.
            ck = cls.generarCodigo(cad)
            cad = "Select tipodoc_ncorto from TIPODOCUMENTO where tipodoc_nombre='" & Replace(CboTDocumento.Text, "'", "''") & "'"
            Dim xncr As String = cls.buscarDatostr(cad)
            ' The document number is the type's short name, a dash and the new id; with short name
            ' "X" and id 125 it becomes "X-125".
            numdoc = xncr & "-" & ck
            cad = "Select ccclicorp_id from v_CcostoCliCorp where clicorp_nombre='" & Replace(CboCCosto.Text, "'", "''") & "'"
            cccost = cls.buscarCodigo(cad)
            xprov = cls.buscarid("Select prov_id From Proveedores where prov_doc='" & Replace(TxtRuc.Text, "'", "''") & "'")
            If RdbSol.Checked = True Then
                tipmon = "SOLES"
            Else
                tipmon = "DOLARES"
            End If
            ' The amount text is converted to Double implicitly, so non-numeric text raises an
            ' exception here and nothing is saved.
            xmo = TxtImporte.Text
            xestado = Replace(CboEstado.Text, "'", "''")
            ' VALUES is positional: the 18 values must follow the table's column order, ending
            ' with state PENDIENTE, the literal 1 and two empty strings.
            cad = "INSERT INTO ProvisionPagos VALUES (" & ck & ",'" & cads & "'," & cccost & ",'" & numdoc & "'," _
           & xprov & "," & xclas & "," & xrub & ",'" & xmot & "','" & fechaven & "','" & tipmon & "'," & xmo & ",'" & xestado & "'," _
           & xtdoc & ",'" & xnrdoc & "'" & ",'PENDIENTE',1" & ",''" & ",'')"
            cls.actualizaDato(cad)
        Else
            ck = Val(LblId.Text)
            ' An edit changes only the dates, concept, document type and number, class and expense
            ' type; amount, supplier, cost centre and currency stay as stored.
            cad = "UPDATE ProvisionPagos SET prov_fecha='" & cads & "', prov_fechavence='" & fechaven & "'," _
                & " prov_concepto='" & xmot & "', prov_tpdoc_id=" & xtdoc & ", prov_nrodoc='" & xnrdoc & "'," _
                & " prov_clasegr_id=" & xclas & ", prov_tipoegr_id=" & xrub _
                & " WHERE PROV_ID=" & ck
            cls.actualizaDato(cad)
        End If
        ' Guardar is disabled again, so another save needs Nuevo or Modificar first.
        BtnGuardar.Enabled = False
        BtnModificar.Enabled = False
        BtnNuevo.Enabled = True
        Call cargarpedidos()
    End Sub

    Private Sub BtnNuevo_Click(sender As Object, e As EventArgs) Handles BtnNuevo.Click
        ' Puts the form in insert mode and opens every input group before clearing them.
        xnew = True
        GrpFecha.Enabled = True
        GrpDatos.Enabled = True
        GrpCuenta.Enabled = True
        GrpDocumento.Enabled = True
        GrpMovimiento.Enabled = True
        ' Clearing also resets currency to SOLES and both dates to now.
        Call limpiar()
        BtnModificar.Enabled = False
        BtnGuardar.Enabled = True
    End Sub

    Private Sub CboProvedor_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboProvedor.SelectedIndexChanged
        Dim xpr As String
        xpr = CboProvedor.Text
        cad = "Select prov_doc from Proveedores where prov_nombre='" & Replace(xpr, "'", "''") & "'"
        ' Writing the RUC raises TxtRuc_TextChanged, which then loads the supplier's main bank
        ' account.
        TxtRuc.Text = cls.buscarDatostr(cad)
    End Sub

    Private Sub BtnModificar_Click(sender As Object, e As EventArgs) Handles BtnModificar.Click
        ' Edit mode: the save will update the provision whose id SelectionChanged put in LblId.
        xnew = False
        GrpFecha.Enabled = True
        GrpDatos.Enabled = True
        GrpCuenta.Enabled = True
        GrpDocumento.Enabled = True
        GrpMovimiento.Enabled = True
        ' Nuevo stays disabled during an edit until a save re-enables it.
        BtnNuevo.Enabled = False
        BtnGuardar.Enabled = True
    End Sub

    Private Sub CboClase_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboClase.SelectedIndexChanged
        ' Reloads the expense types of the chosen class: active ones with access level containing
        ' 4, excluding 'Por Rendir'.
        cad = "Select Clasegr_id from CLASEGRESO where Clasegr_nombre='" & Replace(CboClase.Text, "'", "''") & "'"
        Dim gr As Integer = cls.buscarCodigo(cad)
        cad = "Select tpegr_Nombre from TIPOEGRESO where tpegr_clasegr_id=" & gr & "and tpegr_estado='Activo' And tpegr_Nombre<>'Por Rendir' And tpegr_nivelacceso like '%4%' Order by 1"
        cls.LlenarCBO(cborubro, cad)
    End Sub
    Sub limpiar()
        ' Empties every detail field so a new provision starts blank.
        TxtImporte.Text = ""
        CboEstado.Text = ""
        TxtMotivoOc.Text = ""
        CboTDocumento.Text = ""
        TxtNroDoc.Text = ""
        CboClase.Text = ""
        cborubro.Text = ""
        CboCCosto.Text = ""
        CboProvedor.Text = ""
        TxtRuc.Text = ""
        CboTCuenta.Text = ""
        CboBanco.Text = ""
        TxtNroCta.Text = ""
        lbltitular.Text = ""
        RdbSol.Checked = True
        DTProvision.Value = Now()
        DTVencimiento.Value = Now()
    End Sub

    Private Sub TxtRuc_TextChanged(sender As Object, e As EventArgs) Handles TxtRuc.TextChanged
        Dim ruc As String
        ruc = TxtRuc.Text.Trim
        ' Uses a parameter for the RUC and reads only the account marked Principal.
        cad = "Select TipoCuenta,Banco,NumCuenta,Titular from v_cuentaprov where Principal=1 and Ruc=@ruc"
        Dim da As New SqlClient.SqlDataAdapter(cad, cadenasql)
        da.SelectCommand.Parameters.AddWithValue("@ruc", ruc)
        Dim dt As New DataTable
        da.Fill(dt)
        ' With several main accounts the first returned row is used; with none the four account
        ' fields are cleared.
        If dt.Rows.Count > 0 Then
            CboTCuenta.Text = dt.Rows(0)(0)
            CboBanco.Text = dt.Rows(0)(1)
            TxtNroCta.Text = dt.Rows(0)(2)
            lbltitular.Text = dt.Rows(0)(3)
        Else
            CboTCuenta.Text = ""
            CboBanco.Text = ""
            TxtNroCta.Text = ""
            lbltitular.Text = ""
        End If
    End Sub

    Private Sub BtnContado_Click(sender As Object, e As EventArgs) Handles BtnContado.Click
        ' Same due cash-payment filter as cargarpedidos.
        cad = "Select  Id, FechaProvision, Ccostos, Placa, Moneda, Monto, NroCuotas, NroRuc," _
                & " Proveedor, Banco, NroCuenta, Titular, Oc_Serie, Correlativo, CEgreso, TEgreso," _
                & " Concepto, FechaVcto, Documento, NroDoc, Origenid, TipoCuenta, Estado, EstPago," _
                & " FormaPago, MotivoOc, MotivoPed, NroPed, TipoPedido, Solicitante, FechaSolicita, FechaAutoriza " _
                & "from V_ProvisionPagos " _
                & "WHERE estado='AUTORIZADO' AND (FormaPago<>'LETRAS' and FormaPago<>'Credito' AND EstPago <>'CANCELADO') " _
                & " and getdate() >= FechaVcto " _
                & "order by FechaProvision desc,1 desc"
        cls.LLenarGridview(DgvProvision, cad)
        DgvProvision.Columns("Monto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        LblRegistros.Text = DgvProvision.RowCount
        Call verselecion()
    End Sub

    Private Sub BtnLetras_Click(sender As Object, e As EventArgs) Handles BtnLetras.Click
        ' All authorized bills of exchange, regardless of due date or payment state.
        cad = "Select  Id, FechaProvision, Ccostos, Placa, Moneda, Monto, NroCuotas, NroRuc," _
               & " Proveedor, Banco, NroCuenta, Titular, Oc_Serie, Correlativo, CEgreso, TEgreso," _
               & " Concepto, FechaVcto, Documento, NroDoc, Origenid, TipoCuenta, Estado, EstPago," _
               & " FormaPago, MotivoOc, MotivoPed, NroPed, TipoPedido, Solicitante, FechaSolicita, FechaAutoriza " _
               & "from V_ProvisionPagos " _
               & "WHERE estado='AUTORIZADO' AND FormaPago='Letras' " _
               & " order by FechaProvision desc,1 desc"
        cls.LLenarGridview(DgvProvision, cad)
        DgvProvision.Columns("Monto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        LblRegistros.Text = DgvProvision.RowCount
        Call verselecion()
    End Sub

    Private Sub BtnCreditos_Click(sender As Object, e As EventArgs) Handles BtnCreditos.Click
        ' All authorized credit purchases, regardless of due date or payment state.
        cad = "Select  Id, FechaProvision, Ccostos, Placa, Moneda, Monto, NroCuotas, NroRuc," _
                 & " Proveedor, Banco, NroCuenta, Titular, Oc_Serie, Correlativo, CEgreso, TEgreso," _
                 & " Concepto, FechaVcto, Documento, NroDoc, Origenid, TipoCuenta, Estado, EstPago," _
                 & " FormaPago, MotivoOc, MotivoPed, NroPed, TipoPedido, Solicitante, FechaSolicita, FechaAutoriza  " _
                 & "from V_ProvisionPagos " _
                 & "WHERE estado='AUTORIZADO' AND FormaPago='Credito' " _
                 & " order by FechaProvision desc,1 desc"
        cls.LLenarGridview(DgvProvision, cad)
        DgvProvision.Columns("Monto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        LblRegistros.Text = DgvProvision.RowCount
        Call verselecion()
    End Sub

    Private Sub BtnTodos_Click(sender As Object, e As EventArgs) Handles BtnTodos.Click
        ' Every authorized provision, any payment form or state.
        cad = "Select  Id, FechaProvision, Ccostos, Placa, Moneda, Monto, NroCuotas, NroRuc," _
                      & " Proveedor, Banco, NroCuenta, Titular, Oc_Serie, Correlativo, CEgreso, TEgreso," _
                      & " Concepto, FechaVcto, Documento, NroDoc, Origenid, TipoCuenta, Estado, EstPago," _
                      & " FormaPago, MotivoOc, MotivoPed, NroPed, TipoPedido, Solicitante, FechaSolicita, FechaAutoriza " _
                      & "from V_ProvisionPagos " _
                      & "WHERE estado='AUTORIZADO' " _
                      & "order by FechaProvision desc,1 desc"
        cls.LLenarGridview(DgvProvision, cad)
        DgvProvision.Columns("Monto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        LblRegistros.Text = DgvProvision.RowCount
        Call verselecion()
    End Sub

    Private Sub BtnCancelados_Click(sender As Object, e As EventArgs) Handles BtnCancelados.Click
        ' Paid provisions only, without the authorized condition.
        cad = "Select Id, FechaProvision, Ccostos, Placa, Moneda, Monto, NroCuotas, NroRuc," _
                & " Proveedor, Banco, NroCuenta, Titular, Oc_Serie, Correlativo, CEgreso, TEgreso," _
                & " Concepto, FechaVcto, Documento, NroDoc, Origenid, TipoCuenta, Estado, EstPago," _
                & " FormaPago, MotivoOc, MotivoPed, NroPed, TipoPedido, Solicitante, FechaSolicita, FechaAutoriza" _
                & " from V_ProvisionPagos where estpago='CANCELADO'" _
                & " order by FechaProvision desc,1 desc"
        cls.LLenarGridview(DgvProvision, cad)
        DgvProvision.Columns("Monto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        LblRegistros.Text = DgvProvision.RowCount
        Call verselecion()
    End Sub

    ''' <summary>
    ''' Copies the grid, headers included, into a new Excel worksheet through COM Interop and leaves
    ''' Excel open for the user.
    ''' </summary>
    Private Sub btnexportar_Click(sender As Object, e As EventArgs) Handles btnexportar.Click
        Try
            ' An empty grid exports nothing.
            If DgvProvision.RowCount = 0 Then
                Exit Sub
            End If
            Dim oapp As New Microsoft.Office.Interop.Excel.Application
            Dim obook As Microsoft.Office.Interop.Excel.Workbook
            Dim osheet As Microsoft.Office.Interop.Excel.Worksheet
            obook = oapp.Workbooks.Add
            osheet = obook.Worksheets.Add

            Dim cols As Integer = DgvProvision.ColumnCount
            Dim rows As Integer = DgvProvision.RowCount
            Dim xrw As Long
            ' Excel cells are 1-based, so grid column i-1 goes to sheet column i and data starts
            ' on sheet row 2.
            For i As Integer = 1 To cols
                osheet.Cells(1, i) = DgvProvision.Columns(i - 1).Name.ToString
            Next

            For j As Integer = 0 To rows - 1
                For k As Integer = 0 To cols - 1
                    ' The 18th grid column is written with a leading apostrophe so Excel keeps it
                    ' as text.
                    If k = 17 Then
                        osheet.Cells(j + 2, k + 1) = "'" & DgvProvision.Rows(j).Cells(k).Value
                    Else
                        osheet.Cells(j + 2, k + 1) = DgvProvision.Rows(j).Cells(k).Value
                    End If
                Next
            Next
            ' Trace of these three steps: grid column 2 is saved to AH, grid column 29 (AC)
            ' overwrites B, and deleting A shifts everything left. The sheet then begins with
            ' column 29's data, and column 2's data ends up in AG.
            osheet.Range("B:B").Copy(osheet.Range("AH:AH"))
            osheet.Range("AC:AC").Copy(osheet.Range("B:B"))
            osheet.Range("A:A").Delete()
            osheet.Rows(1).Font.Bold = 1
            osheet.Rows(1).HorizontalAlignment = 3
            osheet.Columns.AutoFit()
            ' Excel is shown rather than saved; the user decides what to do with the workbook.
            oapp.Application.Visible = True

            osheet = Nothing
            obook = Nothing
            oapp = Nothing
            ' Reselects the current row afterwards; with no current row this throws and the catch
            ' shows the message.
            xrw = DgvProvision.CurrentRow.Index

            DgvProvision.Rows(xrw).Selected = True
            DgvProvision.CurrentCell = DgvProvision.Rows(xrw).Cells(0)

        Catch ex As Exception
            ' Any Interop or grid error in the export ends up here as a message box.
            MsgBox(ex.Message, 16, "Error al exportar a Excel")
        End Try
    End Sub

    Private Sub DgvProvision_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DgvProvision.CellValueChanged
        ' Filling or clearing the grid can raise this event, so an empty grid is skipped.
        If DgvProvision.RowCount = 0 Then Exit Sub
        ' A failed match on the last check-column click unticks the row again. The flag keeps its
        ' value until the next click in that column. A row already unticked is left alone, as the
        ' untick itself raises this event again.
        If xestado = False AndAlso CBool(DgvProvision.Rows(e.RowIndex).Cells("EstChk").Value) Then
            DgvProvision.Rows(e.RowIndex).Cells("EstChk").Value = False
        End If
    End Sub

    Private Sub DgvProvision_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles DgvProvision.CurrentCellDirtyStateChanged
        ' Commits a check-cell edit at once, so CellValueChanged fires on the click rather than
        ' when the cell loses focus.
        If DgvProvision.IsCurrentCellDirty Then
            DgvProvision.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    Private Sub DgvProvision_SelectionChanged(sender As Object, e As EventArgs) Handles DgvProvision.SelectionChanged
        ' Without a current cell there is no row to show.
        If DgvProvision.CurrentCell Is Nothing Then Exit Sub
        ' LblId holds the row id that the status update, the edit save and the payment step read.
        LblId.Text = DgvProvision("Id", DgvProvision.CurrentCell.RowIndex).Value
        DTProvision.Value = CDate(DgvProvision("FechaProvision", DgvProvision.CurrentCell.RowIndex).Value)
        CboCCosto.Text = "" & DgvProvision("Ccostos", DgvProvision.CurrentCell.RowIndex).Value
        CboClase.Text = "" & DgvProvision("CEgreso", DgvProvision.CurrentCell.RowIndex).Value
        cborubro.Text = "" & DgvProvision("TEgreso", DgvProvision.CurrentCell.RowIndex).Value
        ' Origin id feeds a stored procedure whose text replaces the motive box.
        Dim xod As Integer = "" & DgvProvision("Origenid", DgvProvision.CurrentCell.RowIndex).Value
        TxtMotivoOc.Text = cls.buscarDatostr("spcadena_articulos " & xod)
        TxtMotivoPed.Text = "" & DgvProvision("MotivoPed", DgvProvision.CurrentCell.RowIndex).Value
        LblNroPed.Text = "" & DgvProvision("NroPed", DgvProvision.CurrentCell.RowIndex).Value
        DTVencimiento.Value = CDate("" & DgvProvision("FechaVcto", DgvProvision.CurrentCell.RowIndex).Value)
        Dim xmn As String = "" & DgvProvision("Moneda", DgvProvision.CurrentCell.RowIndex).Value
        If UCase(xmn) = "SOLES" Then
            RdbSol.Checked = True
        Else
            RdbUsd.Checked = True
        End If
        TxtImporte.Text = "" & DgvProvision("Monto", DgvProvision.CurrentCell.RowIndex).Value
        CboTDocumento.Text = "" & DgvProvision("Documento", DgvProvision.CurrentCell.RowIndex).Value
        TxtNroDoc.Text = "" & DgvProvision("NroDoc", DgvProvision.CurrentCell.RowIndex).Value
        ' Setting the RUC raises TxtRuc_TextChanged, which loads the main account. The assignments
        ' below then overwrite those fields with the row's own account data.
        TxtRuc.Text = "" & DgvProvision("Ruc", DgvProvision.CurrentCell.RowIndex).Value
        CboProvedor.Text = "" & DgvProvision("Proveedor", DgvProvision.CurrentCell.RowIndex).Value
        ' Supplier id is looked up by document number, not by the supplier name.
        lblidprov.Text = cls.buscarid("Select prov_id From Proveedores where prov_doc='" & Replace(TxtRuc.Text, "'", "''") & "'")


        CboTCuenta.Text = "" & DgvProvision("TipoCuenta", DgvProvision.CurrentCell.RowIndex).Value
        CboBanco.Text = "" & DgvProvision("Banco", DgvProvision.CurrentCell.RowIndex).Value
        TxtNroCta.Text = "" & DgvProvision("NroCuenta", DgvProvision.CurrentCell.RowIndex).Value
        lbltitular.Text = "" & DgvProvision("Titular", DgvProvision.CurrentCell.RowIndex).Value
        CboEstado.Text = "" & DgvProvision("Estado", DgvProvision.CurrentCell.RowIndex).Value

    End Sub

    ''' <summary>
    ''' Pays every ticked row. It totals them, asks for confirmation, then marks each provision and
    ''' its purchase order CANCELADO and reloads the due grid.
    ''' </summary>
    Private Sub btnpagar_Click(sender As Object, e As EventArgs) Handles btnpagar.Click
        Dim cadx As String
        Dim xticm As Boolean
        LstProvisiones.Items.Clear()
        Dim xidp As Long = Val(LblId.Text)
        Dim xidpd As Long = Val(LblNroPed.Text)
        Dim xct As Integer = 0
        Dim xsu As Double = 0
        ' First pass: counts ticked rows, sums Monto with Val and lists their ids. For example,
        ' ticks on 100 and 250.5 give a count of 2 and a total of 350.5.
        For jl = 0 To DgvProvision.RowCount - 1
            xidp = DgvProvision.Rows(jl).Cells("Id").Value
            xticm = CBool(DgvProvision.Rows(jl).Cells("EstChk").Value)
            If xticm = True Then
                xct = xct + 1
                xsu += Val(DgvProvision("Monto", jl).Value)
                LstProvisiones.Items.Add(xidp)
            End If
        Next
        If xct = 0 Then
            MsgBox("Marque Registro a Cancelar", 64, "Seleccionar Registro")
            Exit Sub
        End If
        ' The total confirmation and the copy into TxtImporte happen only when the sum is
        ' positive; answering No stops before any update.
        If xsu > 0 Then
            Dim xw As String
            xw = MsgBox("Tiene Selecionado " & Str(xct) & " registros" & vbNewLine _
                        & "con un Importe Total de " & Str(xsu) & vbNewLine _
                        & "Desea Continuar ? ", 36, "Selecciono Multiples Registros")
            If xw = vbNo Then Exit Sub
            TxtImporte.Text = xsu
        End If
        Dim xmot As String
        ' A second confirmation is always asked before any write.
        If MsgBox("Esta seguro de genrar el pago para la provision ?", 36, "PREGUNTA") = vbNo Then Exit Sub
        xmot = TxtMotivoOc.Text
        For jl = 0 To DgvProvision.RowCount - 1
            xticm = CBool(DgvProvision.Rows(jl).Cells("EstChk").Value)
            If xticm = True Then
                ' In this pass the provision id is read from grid column index 1 and the order
                ' number from NroPed.
                xidp = CLng(DgvProvision(1, jl).Value)
                xidpd = CLng(DgvProvision("NroPed", jl).Value)

                xmot = xmot & DgvProvision("MotivoOc", jl).Value & DgvProvision("MotivoPed", jl).Value & "|" _
                        & "Pedido : " & DgvProvision("NroPed", jl).Value & vbNewLine _
                        & "Solicitante : " & DgvProvision("Solicitante", jl).Value & vbNewLine

                ' Each ticked provision is marked paid, and its origin id is then used to find the
                ' matching purchase order.
                cadx = "UPDATE ProvisionPagos SET  Prov_estPago='CANCELADO' where prov_id=" & xidp
                cls.GuardarDatos(cadx)
                cadx = "Select prov_origen_id FROM ProvisionPagos where prov_id=" & xidp
                Dim nrop As Long = cls.buscarCodigo(cadx)
                ' The purchase order is matched on both the order number and the provision's
                ' origin id.
                cadx = "UPDATE COMPRAS SET Oc_estadopago='CANCELADO' where Oc_Ped_id=" & xidpd & " AND oc_id=" & nrop
                cls.GuardarDatos(cadx)
            End If
        Next
        xfrom = "PROVISION"
        ' Reloading with the due filter drops the rows just marked CANCELADO.
        Call cargarpedidos()

    End Sub

End Class
