' Records a warehouse issue of spare parts against a work order and a bus unit, and holds a
' routine that prints a fixed slip layout. On load the warehouse combo is filled, or locked to the
' user's own warehouse. The article autocomplete is then built for the current `almacen`, and the
' slip's lines are shown. Saving the header through `spOtArticulospeed_insert` puts the returned
' slip id into `lblid` and reveals the detail group. Each added line goes through
' `spInventario_Insert` with that id. `verDatos` reloads the grid from `lblid` and `almacen`, so
' both must be set before lines are listed.
Imports System.Drawing.Printing
Public Class FrmGuiaDespacho
    ''' <summary>
    ''' All database work goes through this helper: combo, grid and table fills, single-value
    ''' lookups and stored procedure execution.
    ''' </summary>
    Dim cls As New clsBd
    ''' <summary>
    ''' Shared SQL text buffer that several handlers overwrite just before each call;
    ''' `CargarArticulos` declares its own local `cad`, which hides this one.
    ''' </summary>
    Dim cad As String
    Dim xnew As Boolean
    ''' <summary>
    ''' `ot` is shown in `lblot_id`, and the save reads the work order id back from that label.
    ''' </summary>
    Public ot As Long    'viene de f_ot
    ''' <summary>
    ''' Matched against `T_BUSES.bus_nro` on every line add to obtain `cc_id`.
    ''' </summary>
    Public unidad As String    'viene de f_ot
    ''' <summary>
    ''' Bus id found from `unidad`; it is the last argument of `spInventario_Insert`, and 0 aborts
    ''' the add.
    ''' </summary>
    Dim cc_id As Integer
    ''' <summary>
    ''' Looked up in `Areastaller` from the area option button chosen when a line is added.
    ''' </summary>
    Dim area_id As Integer
    ''' <summary>
    ''' Warehouse name that filters both the article autocomplete and the grid query; it is updated
    ''' on load for locked users, on combo change and on save.
    ''' </summary>
    Public almacen As String    'vioene de F_OTRepuesto

    Private Sub FrmGuiaDespacho_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Upper-casing lets the area comparison ignore the case of the global `xlocal`.
        Dim xlocalM As String = UCase(xlocal)

        ' These three areas may pick any active warehouse-type local. Every other user is fixed to
        ' `xcopera`, and `almacen` is set so the article list and grid use that warehouse.
        If xlocalM = "SISTEMAS" Or xlocalM = "OPERACIONES" Or xlocalM = "LOGISTICA" Then
            cad = "Select  Loc_Nombre from Locales Where loc_TipoArea Like 'Almacen%' and loc_estado='Activo' order by 1"
            cls.LlenarCBO(cboAlmacen, cad)
        Else
            cboAlmacen.Text = xcopera
            cboAlmacen.Enabled = False
            almacen = xcopera
        End If
        ' Mecanica is preselected, so adding a line needs no area choice unless another applies.
        optMecanica.Checked = True
        lblot_id.Text = ot
        lblUnidad.Text = unidad

        ' A reopened slip keeps the date and observation handed over by FrmOTRepuestos.
        If Val(lblid.Text) = 0 Then
            txtobserva.Text = "Reg Salida de Repuestos"
            DtpFecDespacho.Value = Now.Date
        End If
        ' The per-line date always starts at today, independent of the slip date above.
        dtfechaitem.Value = Now.Date

        'carga coleccion articulos
        Call CargarArticulos()
        ' With `lblid` empty or 0, the grid query is sent id 0.
        verDatos()
    End Sub

    Private Sub TxtCodigo_DoubleClick(sender As Object, e As EventArgs)
        FrmBuscaArticulos.xfrom = "DESPACHO"
        FrmBuscaArticulos.Show()

    End Sub

    Private Sub BtnAdd_Click(sender As Object, e As EventArgs)
        Dim art_id As Long
        Dim CanDes, inv_id As Integer

        If Val(TxtCantidad.Text) > 0 Then
            art_id = Txtart_id.Text
            CanDes = Val(TxtCantidad.Text)
            inv_id = 0
        Else
            TxtCantidad.Text = ""
            TxtCantidad.Focus()

        End If

    End Sub

    Private Sub BtnGuardar_Click(sender As Object, e As EventArgs) Handles BtnGuardar.Click

        Dim ord_id As Long
        Dim centrocosto, ot_id As Integer
        Dim Ord_fecha, area As String
        Dim Emp_Id As Integer
        Dim Ord_TotImporte, tipcam As Double
        Dim ProCod, Ord_observacion, ordpc_doc, Usuario, Estado As String

        ' `Val` turns an empty label into 0, which is what a slip not yet saved sends as its id.
        ord_id = Val(lblid.Text)
        ' The yyyyMMdd text keeps the date literal independent of the regional date format.
        Ord_fecha = Format(DtpFecDespacho.Value, "yyyyMMdd")

        ot_id = Val(lblot_id.Text)
        ' loc_tipoArea is matched with the Like 'Almacen%' filter used to fill the combo.
        centrocosto = cls.buscarid("select loc_id from Locales where loc_tipoArea like 'Almacen%' And loc_nombre='" & Replace(cboAlmacen.Text, "'", "''") & "'")
        ' A 0 result is treated as no warehouse selected, and nothing is saved.
        If centrocosto = 0 Then
            MsgBox("Por favor elija el Almacen para la salida de repuestos", vbCritical, "E R R O R")
            Exit Sub
        End If
        Emp_Id = centrocosto
        almacen = cboAlmacen.Text
        ' The autocomplete is rebuilt so article stock and cost match the warehouse being saved.
        CargarArticulos()
        Ord_TotImporte = 0
        ordpc_doc = ""
        Usuario = xlocal
        Estado = "Activo"
        Ord_observacion = txtobserva.Text
        ' Argument order is slip id, slip date, work order, warehouse `loc_id`, user id twice,
        ' then the observation with single quotes doubled. For example, id 0, OT 512, warehouse 3
        ' and user 7 give `0,'<date>',512,3,7,7,'Reg Salida de Repuestos'`.
        cad = ord_id & ",'" & Ord_fecha & "'," & ot_id & "," & centrocosto & "," & xus_id & "," & xus_id & ",'" & Replace(Ord_observacion, "'", "''") & "'"

        ' The returned value becomes the slip id used by every later line insert and grid query.
        ' The work order form's list is then refreshed through its default instance.
        lblid.Text = cls.actualizaDato2("spOtArticulospeed_insert " & cad)
        Call FrmOTRepuestos.verDatos()

        ' Detail entry is only revealed once the save has returned a non-empty id.
        If lblid.Text <> "" Then
            GrupoDet.Visible = True
        End If

        BtnMostrarPedidos.Enabled = True

    End Sub
    ''' <summary>
    ''' Clears the article entry fields after an add or delete, so the next article must be picked
    ''' again; `btnlimpiar` clears the same fields.
    ''' </summary>
    Private Sub renewdtped()
        Txtart_id.Text = ""
        txtArticulo.Text = ""
        txtstock.Text = ""
        txtcosto.Text = ""
        TxtCantidad.Text = ""
    End Sub


    Private Sub BtnAdd_Click_1(sender As Object, e As EventArgs) Handles BtnAdd.Click
        Dim loc_id As Integer
        Dim ordpc_id, inv_id, art_id, ot_id As Long
        Dim tinv_id As Integer
        Dim fi As String
        Dim cantpc, CanDes, costo, total As Double
        Dim tded_origen, tded_destino As String
        Dim Area As String

        'GUARDAR LO PEDIDO....

        loc_id = cls.buscarid("select loc_id from Locales where loc_tipoArea like 'Almacen%' And loc_nombre='" & Replace(cboAlmacen.Text, "'", "''") & "'")

        ' The slip id is 0 here if the header has not been saved yet.
        ordpc_id = Val(lblid.Text)
        fi = Format(dtfechaitem.Value, "yyyyMMdd")
        ' The inventory type value sent with every line added here.
        tinv_id = 2

        If loc_id = 0 Then
            MsgBox("Por favor elija el Almacen para la salida de repuestos", vbCritical, "E R R O R")
            Exit Sub
        End If

        Dim Area1 As String
        Area1 = ""
        ' Each option maps to a literal that must equal `area_nombre` in `Areastaller` exactly.
        ' Note that Electricidad maps to "Electrica".
        If optMecanica.Checked = True Then
            Area1 = "Mecanica"
        ElseIf optCarroceria.Checked = True Then
            Area1 = "Carroceria"
        ElseIf optPintura.Checked = True Then
            Area1 = "Pintura"
        ElseIf OptElectricidad.Checked = True Then
            Area1 = "Electrica"
        ElseIf optAudio.Checked = True Then
            Area1 = "Audio y Video"
        ElseIf optAire.Checked = True Then
            Area1 = "Aire Acondicionado"
        ElseIf optSanitario.Checked = True Then
            Area1 = "Sanitario"
        Else
            Area1 = ""
            MsgBox("Seleccione el area al que pertenece el Repuesto", vbCritical, "E R R O R")
            Exit Sub
        End If
        If Area1 = "" Then
            MsgBox("Seleccione el area al que pertenece el Repuesto", vbCritical, "E R R O R")
            Exit Sub
        End If

        Dim xo As String

        ' `Area1` only ever holds the fixed literals above, so it is concatenated without quote
        ' doubling.
        cad = "select area_id from Areastaller where area_nombre='" & Area1 & "'"
        area_id = cls.buscarCodigo(cad)

        ' Txtart_id and txtcosto are converted strictly, so empty or non-numeric text is refused first.
        ' The quantity uses Val, which yields 0 instead.
        If Not IsNumeric(Txtart_id.Text) Or Not IsNumeric(txtcosto.Text) Then
            MsgBox("Seleccione el articulo", vbCritical, "E R R O R")
            Exit Sub
        End If
        ' Safe to assign implicitly here because `IsNumeric` was checked just above.
        art_id = Txtart_id.Text
        CanDes = Val(TxtCantidad.Text)
        costo = CDbl(txtcosto.Text)
        total = Val(txtcosto.Text) * Val(TxtCantidad.Text)

        ' The unit is a bus number, and its `bus_id` serves as the cost centre for the line.
        cad = "Select bus_id from T_BUSES Where bus_nro='" & Replace(unidad, "'", "''") & "'"
        cc_id = cls.buscarCodigo(cad)
        If cc_id = 0 Then
            MsgBox("Unidad no Tiene centro de Costo Asignar", MsgBoxStyle.Information, "Falta Centro de Costo")
            Exit Sub
        End If

        ' Argument order is warehouse, slip id, line date, inventory type, article, quantity, unit
        ' cost, area, bus. For example, warehouse 3, slip 45, article 120, quantity 2, cost 15.5,
        ' area 1 and bus 8 give `3,45,'<date>',2,120,2,15.5,1,8`.
        cad = loc_id & "," & ordpc_id & ",'" & fi & "'," & tinv_id & "," & art_id & "," & CanDes & "," & costo & "," & area_id & "," & cc_id
        cls.actualizaDato("spInventario_Insert " & cad)

        ' The grid is refreshed before the entry fields are cleared, so the new line shows at
        ' once.
        verDatos()
        renewdtped()

        Txtart_id.Text = ""

    End Sub

    ''' <summary>
    ''' Grid contents depend on both the slip id in `lblid` and the `almacen` name. This runs after
    ''' load, after each add and after each delete; `cmdver` issues the same query.
    ''' </summary>
    Sub verDatos()
        Dim id As Long
        Dim consulta As String

        id = Val(lblid.Text)
        ' The warehouse name has its single quotes doubled so the literal stays intact.
        consulta = "spDocSalidaRepuestos " & id & ",'" & Replace(almacen, "'", "''") & "'"

        cls.LLenarGridview(DgvArticulos, consulta)

    End Sub


    ''' <summary>
    ''' Deletes the inventory row whose id is in the grid's first column, limited to type 2 rows,
    ''' with no confirmation.
    ''' </summary>
    Private Sub DgvArticulos_DoubleClick(sender As Object, e As EventArgs)
        Dim inv_id As Long
        Dim consulta As String

        inv_id = Val(DgvArticulos.Item(0, DgvArticulos.CurrentCell.RowIndex).Value)

        consulta = "DELETE INVENTARIO  Where inv_tipoinv_id=2 And inv_id=" & inv_id
        cls.actualizaDato(consulta)

        verDatos()

    End Sub

    ''' <summary>
    ''' Builds a new document on each call, attaches the page handler and prints to the printer
    ''' named in `xprinter1`.
    ''' </summary>
    Private Sub imprimirdoc()
        Dim printD1 As PrintDocument

        printD1 = New PrintDocument()
        AddHandler printD1.PrintPage, AddressOf Me.print_PrintPage
        printD1.PrinterSettings.PrinterName = xprinter1
        printD1.Print()

    End Sub

    ''' <summary>
    ''' Draws one page of fixed text. `SangriaTextLeft` is the running vertical position: it starts
    ''' at one line height of the 9pt font and each block adds fixed offsets to it.
    ''' </summary>
    Public Sub print_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Dim xFecha As String
        Dim startX As Single = 0
        Dim printFont As New Font("Arial", 9, FontStyle.Regular)

        Dim Cabecera As New Font("Arial", 7, FontStyle.Regular)    'NUMERO EN LETRAS
        'NEGRITA
        Dim Cabecera2 As New Font("Arial", 7, FontStyle.Bold)
        'CUADRO TEXTO
        Dim Cabecera3 As New Font("Arial", 6, FontStyle.Regular)    'titulos de columnas

        Dim Cabecera4 As New Font("Arial", 8, FontStyle.Regular)
        Dim Cabecera5 As New Font("Arial", 8, FontStyle.Bold)
        Dim Cabecera6 As New Font("Arial", 10, FontStyle.Bold)
        Dim Cabecera61 As New Font("Arial", 15, FontStyle.Bold)    'empresa
        Dim Cabecera62 As New Font("Arial", 7, FontStyle.Regular)    'direccion
        Dim Cabecera63 As New Font("Arial", 10, FontStyle.Bold)    'ruc
        Dim Cabecera64 As New Font("Arial", 12, FontStyle.Bold)
        Dim Cabecera65 As New Font("Arial", 14, FontStyle.Bold)
        Dim Cabecera7 As New Font("Arial", 8, FontStyle.Regular)
        Dim FP As StringFormat
        FP = New StringFormat()
        ' Far alignment right-aligns a string so it ends at the x coordinate given, as used for
        ' the total captions.
        FP.Alignment = StringAlignment.Far

        ' With line height h, the first rule lands at h+135, the first dotted total line at h+170,
        ' the footer block at h+245, the second column header at h+450 and the third at h+640.
        Dim SangriaTextLeft As Single = printFont.GetHeight(e.Graphics)

        e.PageSettings.Margins.Left = 0

        xFecha = Format(Date.Now, "yyyyMMdd HH:mm")
        Dim docPrint As PrintDocument = sender

        'CABECERA
        e.Graphics.DrawString("EMPRESA EJEMPLO S.A.", Cabecera61, Brushes.Black, startX + 50, SangriaTextLeft)
        e.Graphics.DrawString("AV. EJEMPLO NRO. 100 CIUDAD - CIUDAD - CIUDAD", Cabecera62, Brushes.Black, startX + 20, SangriaTextLeft + 20)
        e.Graphics.DrawString("RUC 20000000000", Cabecera63, Brushes.Black, startX + 75, SangriaTextLeft + 30)
        e.Graphics.DrawString("www.empresa.example", Cabecera7, Brushes.Black, startX + 80, SangriaTextLeft + 45)

        'Espacio
        SangriaTextLeft = SangriaTextLeft + 135
        e.Graphics.DrawString("--------------------------------------------------------------------------------", Cabecera, Brushes.Black, startX, SangriaTextLeft)

        'cabecera cuadro 2
        e.Graphics.DrawString(" CANT.                      ARTICULO                        P/U.          TOTAL.", Cabecera3, Brushes.Black, startX, SangriaTextLeft + 15)
        e.Graphics.DrawString("--------------------------------------------------------------------------------", Cabecera, Brushes.Black, startX, SangriaTextLeft + 22)
        startX = 5
        Dim i1 As Integer = 0
        SangriaTextLeft = SangriaTextLeft + 35   'espacio inicial de detalle de productos

        startX = 0

        ' Leaving this False stops the print job after this single page.
        e.HasMorePages = False

        e.Graphics.DrawString("..............................................................................................................", Cabecera, Brushes.Black, startX, SangriaTextLeft)
        e.Graphics.DrawString("  TOTAL A CANCELAR S/", Cabecera2, Brushes.Black, startX + 150, SangriaTextLeft + 10, FP)

        SangriaTextLeft = SangriaTextLeft + 20
        e.Graphics.DrawString("..............................................................................................................", Cabecera, Brushes.Black, startX, SangriaTextLeft)

        e.Graphics.DrawString("IMPORTE EN LETRAS:", Cabecera2, Brushes.Black, startX + 70, SangriaTextLeft + 10)

        e.Graphics.DrawString("..............................................................................................................", Cabecera, Brushes.Black, startX, SangriaTextLeft + 40)

        SangriaTextLeft = SangriaTextLeft + 55

        e.Graphics.DrawString("GUIA DE ENVIO POR COBRAR", Cabecera, Brushes.Black, startX, SangriaTextLeft)
        e.Graphics.DrawString("Visita: https://www.efact.pe/consult.html", Cabecera, Brushes.Black, startX, SangriaTextLeft + 15)

        'Mensaje para el Cliente
        e.Graphics.DrawString("Mensaje al Cliente Linea 1", Cabecera, Brushes.Black, startX, SangriaTextLeft + 30)
        e.Graphics.DrawString("Mensaje al Cliente Linea 2", Cabecera, Brushes.Black, startX, SangriaTextLeft + 45)
        e.Graphics.DrawString("                  ", Cabecera, Brushes.Black, startX, SangriaTextLeft + 60)

        SangriaTextLeft = SangriaTextLeft + 75

        '*******************************************************

        SangriaTextLeft = SangriaTextLeft + 130

        ' The second block starts 130 units below the first block's footer, at h+450.
        e.Graphics.DrawString("--------------------------------------------------------------------------------", Cabecera, Brushes.Black, startX, SangriaTextLeft)

        e.Graphics.DrawString(" CANT.                      ARTICULO                        P/U.          TOTAL.", Cabecera3, Brushes.Black, startX, SangriaTextLeft + 15)

        e.Graphics.DrawString("--------------------------------------------------------------------------------", Cabecera, Brushes.Black, startX, SangriaTextLeft + 22)
        startX = 5

        startX = 0

        e.HasMorePages = False

        e.Graphics.DrawString("  TOTAL A CANCELAR S/", Cabecera2, Brushes.Black, startX + 150, SangriaTextLeft + 10, FP)
        e.Graphics.DrawString("..............................................................................................................", Cabecera, Brushes.Black, startX, SangriaTextLeft + 20)

        e.Graphics.DrawString("IMPORTE EN LETRAS:", Cabecera2, Brushes.Black, startX + 70, SangriaTextLeft + 35)
        e.Graphics.DrawString("..............................................................................................................", Cabecera, Brushes.Black, startX, SangriaTextLeft + 60)

        e.Graphics.DrawString("PAGO CONTADO - (ALMACEN)", Cabecera64, Brushes.Black, startX + 30, SangriaTextLeft + 80)
        e.Graphics.DrawString("..............................................................................................................", Cabecera, Brushes.Black, startX, SangriaTextLeft + 115)

        startX = 0

        '*******************************************************

        SangriaTextLeft = SangriaTextLeft + 60

        'TOTAL
        e.Graphics.DrawString("FACTURA A CANCELAR", Cabecera64, Brushes.Black, startX + 50, SangriaTextLeft)

        e.Graphics.DrawString("REMITENTE:", Cabecera5, Brushes.Black, startX, SangriaTextLeft + 30)
        e.Graphics.DrawString("BENEFICIARIO:", Cabecera5, Brushes.Black, startX, SangriaTextLeft + 60)
        e.Graphics.DrawString("DESTINO:", Cabecera5, Brushes.Black, startX, SangriaTextLeft + 90)
        e.Graphics.DrawString("DIRECCION ENTREGA:", Cabecera2, Brushes.Black, startX, SangriaTextLeft + 105)

        'cabecera
        SangriaTextLeft = SangriaTextLeft + 130

        ' Third column header block, at h+640.
        e.Graphics.DrawString("--------------------------------------------------------------------------------", Cabecera, Brushes.Black, startX, SangriaTextLeft)

        e.Graphics.DrawString(" CANT.                      ARTICULO                        P/U.          TOTAL.", Cabecera3, Brushes.Black, startX, SangriaTextLeft + 15)

        e.Graphics.DrawString("--------------------------------------------------------------------------------", Cabecera, Brushes.Black, startX, SangriaTextLeft + 22)

        startX = 5

    End Sub

    ''' <summary>
    ''' Sends the slip layout to the configured printer.
    ''' </summary>
    Private Sub BtImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        imprimirdoc()
    End Sub

    ''' <summary>
    ''' Passes the work order and unit to the labels of the default `FrmSalidaxPedido` instance and
    ''' shows it modally. Disposing it afterwards means the next open builds a fresh form.
    ''' </summary>
    Private Sub BtnMostrarPedidos_Click(sender As Object, e As EventArgs) Handles BtnMostrarPedidos.Click
        FrmSalidaxPedido.LblOT.Text = ot
        FrmSalidaxPedido.LblUnidad.Text = unidad
        FrmSalidaxPedido.ShowDialog()
        FrmSalidaxPedido.Dispose()
    End Sub

    Private Sub DgvArticulos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvArticulos.CellContentClick

    End Sub


    ''' <summary>
    ''' Deletes the line whose id is in the grid's `inv_id` column, after confirmation. The guards
    ''' skip a double click with no current cell, or on a row with no id, such as the blank new row.
    ''' </summary>
    Private Sub DgvArticulos_DoubleClick1(sender As Object, e As EventArgs) Handles DgvArticulos.DoubleClick
        Dim inv_id As Long

        If DgvArticulos.CurrentCell Is Nothing Then Exit Sub
        If DgvArticulos.Item("inv_id", DgvArticulos.CurrentCell.RowIndex).Value Is Nothing OrElse IsDBNull(DgvArticulos.Item("inv_id", DgvArticulos.CurrentCell.RowIndex).Value) Then Exit Sub
        inv_id = DgvArticulos.Item("inv_id", DgvArticulos.CurrentCell.RowIndex).Value
        ' Unlike the other delete above, this one matches on `inv_id` alone, with no inventory
        ' type filter.
        cad = "DELETE inventario where inv_id=" & inv_id
        If MsgBox("Esta eliminando un item esta seguro de continuar?", vbQuestion + vbYesNo, "Eliminar Registro") = MsgBoxResult.Yes Then
            cls.actualizaDato(cad)
        End If
        ' The grid is refreshed and the entry cleared whether or not the user confirmed.
        verDatos()

        renewdtped()

    End Sub

    ''' <summary>
    ''' Only the observation text is reset; `lblid` is left unchanged, so the next save still sends
    ''' the current slip id.
    ''' </summary>
    Private Sub BntNuevo_Click(sender As Object, e As EventArgs) Handles BntNuevo.Click
        txtobserva.Text = "Reg Salida de Repuestos"
    End Sub

    ''' <summary>
    ''' Builds the autocomplete list for the current warehouse, one entry per article in the form
    ''' "name|art_id|stock|price". `txtArticulo_KeyDown` splits these entries back apart. A new
    ''' collection replaces the old one on every call.
    ''' </summary>
    Private Sub CargarArticulos()
        Dim strarti As AutoCompleteStringCollection = New AutoCompleteStringCollection
        Dim dt As New DataTable
        Dim cad As String
        Dim i As Integer
        ' Numeric columns are cast to varchar so they can be joined with the article name into one
        ' string per row.
        cad = "Select Articulo + '|'+cast(art_id as varchar) + '|' + cast(Stock as varchar) + '|' + cast(Precio as varchar)    as art_nombre   from V_SaldosArticulo where Almacen='" & Replace(almacen, "'", "''") & "' order by Articulo"
        dt = cls.LlenarDT(cad)

        For i = 0 To dt.Rows.Count - 1 Step 1
            strarti.Add(dt(i)("art_nombre").ToString())
        Next

        txtArticulo.AutoCompleteSource = AutoCompleteSource.CustomSource
        txtArticulo.AutoCompleteCustomSource = strarti
        ' Suggest mode only lists matches; the user must take one and press Enter for its fields
        ' to be parsed.
        txtArticulo.AutoCompleteMode = AutoCompleteMode.Suggest
    End Sub

    Private Sub cboAlmacen_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboAlmacen.SelectedIndexChanged
        ' The articles offered, with their stock and cost, follow the warehouse chosen in the combo.
        almacen = cboAlmacen.Text
        CargarArticulos()
    End Sub

    Private Sub BtnCancelar_Click(sender As Object, e As EventArgs) Handles BtnCancelar.Click
        Me.Close()
    End Sub

    Private Sub txtArticulo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtArticulo.KeyDown
        If e.KeyCode <> Keys.Enter Then
        Else
            Dim s As String()

            ' An entry such as "FILTRO ACEITE|120|8|15.5" fills article 120, stock 8 and cost
            ' 15.5, then moves focus to the quantity. Text with fewer than four parts changes
            ' nothing, so the add later refuses the empty id. A name that itself contains "|"
            ' shifts the fields.
            s = txtArticulo.Text.Split("|")
            If s.Length > 3 Then
                Txtart_id.Text = s(1)
                txtstock.Text = s(2)
                txtcosto.Text = s(3)
                TxtCantidad.Focus()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Same clearing as `renewdtped`.
    ''' </summary>
    Private Sub btnlimpiar_Click(sender As Object, e As EventArgs) Handles btnlimpiar.Click
        Txtart_id.Text = ""
        txtArticulo.Text = ""
        txtstock.Text = ""
        TxtCantidad.Text = ""
        txtcosto.Text = ""
    End Sub

    Private Sub optMecanica_CheckedChanged(sender As Object, e As EventArgs) Handles optMecanica.CheckedChanged

    End Sub

    Private Sub cmdvercompras_Click(sender As Object, e As EventArgs) Handles cmdvercompras.Click
    End Sub

    ''' <summary>
    ''' Manual grid refresh using the same query as `verDatos`.
    ''' </summary>
    Private Sub cmdver_Click(sender As Object, e As EventArgs) Handles cmdver.Click
        Dim id As Long
        Dim consulta As String

        id = Val(lblid.Text)
        consulta = "spDocSalidaRepuestos " & id & ",'" & Replace(almacen, "'", "''") & "'"

        cls.LLenarGridview(DgvArticulos, consulta)

    End Sub
End Class
