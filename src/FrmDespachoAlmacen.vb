''' <summary>
''' A warehouse dispatch screen that hands requested spare parts out against work orders (OT) and
''' records each dispatch in the database through cls. Load fills the warehouse and workshop combos.
''' The two list buttons fill DataGridView1 with work orders. An area radio button sets circulo and
''' id_area_global, and with a grid row current, cargarRsolicitado lists that OT's pending requests
''' in ListArt1. Double-click or Enter on a request opens grupo1 to pick a quantity, btnEnviar
''' copies the line with a unit price into ListView1, and btnEntrega writes one OTArticulos header
''' plus one inventory movement and request update per line. The fields cad, circulo, id_area_global
''' and alm_id are shared state that these handlers read and overwrite.
''' </summary>
Public Class FrmDespachoAlmacen
#Region "Variables Globales"
    Dim cls As New clsBd
    ''' <summary>
    ''' Scratch SQL text shared by most methods; each one assigns it before running it, so its value
    ''' after any call means nothing to the next.
    ''' </summary>
    Dim cad As String
    ''' <summary>
    ''' area_id of the chosen radio button; btnEntrega stores it as otart_area_id and passes it to
    ''' spInventario_insert, so it must be set before a dispatch is saved.
    ''' </summary>
    Dim id_area_global As Integer
    Dim taller_id As Integer
    ''' <summary>
    ''' Area name set only by the four radio handlers; empty until one is chosen, which blocks
    ''' cargarRsolicitado and the grid's selection handler. It is matched against AreaTaller and
    ''' mapped to AreaEmpresarial.
    ''' </summary>
    Dim circulo As String
    ''' <summary>
    ''' loc_id found from xcopera at load; btnEnviar looks up the stock price in this warehouse,
    ''' while btnEntrega takes its warehouse from cboAlmacen instead.
    ''' </summary>
    Dim alm_id As Integer
#End Region


    Private Sub FrmDespachoAlmacen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        grupo1.Visible = False
        ' Apostrophes are doubled so a name that contains one still closes the SQL literal
        ' correctly.
        cad = "Select loc_id From Locales Where loc_nombre='" & Replace(xcopera, "'", "''") & "'"
        alm_id = cls.buscarid(cad)
        cboResponsableEntrega.DropDownStyle = ComboBoxStyle.DropDownList

        dtfechasalida.Value = Now.Date

        Dim dtalmacen As New DataTable
        dtalmacen = cls.LlenarDT("spAlmacenes")
        cboAlmacen.DataSource = dtalmacen
        cboAlmacen.DisplayMember = "Almacen"
        cboAlmacen.ValueMember = "loc_id"

        Dim dts As New DataTable
        dts = cls.LlenarDT("spTalleres")
        CboTaller.DataSource = dts
        CboTaller.DisplayMember = "Taller"
        CboTaller.ValueMember = "loc_id"

        ' These four xlocal values may pick any workshop and warehouse; any other user gets both
        ' combos pinned to their own names and disabled. FindStringExact returns -1 when no entry
        ' matches, which leaves the combo with no selection.
        If UCase(xlocal) = "SISTEMAS" Or UCase(xlocal) = "LOGISTICA" Or UCase(xlocal) = "ADMINISTRACION" Or UCase(xlocal) = "OPERACIONES" Then
            CboTaller.Enabled = True
            cboAlmacen.Enabled = True

        Else
            CboTaller.SelectedIndex = CboTaller.FindStringExact(xlocal)
            CboTaller.Enabled = False
            cboAlmacen.SelectedIndex = cboAlmacen.FindStringExact(xcopera)
            cboAlmacen.Enabled = False
        End If
    End Sub
    Private Sub veractividades(nroOt As Integer, estadoAct As String)
        If estadoAct = "" Then
            cad = "Select Act_id,Actividad,Tiempo_Ejec,NroDias,FechaInicio,FechaTermino,Observacion,Estado,TipoPlan,Km_Rev,Fec_Rev,Estadotiempo,TiempoEstimado from V_OTActividades where OT=" & nroOt & "  Order by Act_id"
        Else

        End If
    End Sub
    ''' <summary>
    ''' Lists open work orders (OT Aperturada or OT Proceso) for the workshop text, counting only
    ''' authorized, non-'Servicios' requests; grouping by Unidad and Ot gives one row per OT, with
    ''' min() choosing one EstadoOt.
    ''' </summary>
    Private Sub btnVerOt_Click(sender As Object, e As EventArgs) Handles btnVerOt.Click
        Dim cad1 As String
        Dim Mec As String = rbMecanica.Checked
        Dim Ele As String = rbElectricidad.Checked
        Dim Carr As String = rbCarroceria.Checked
        Dim Pintura As String = rbPintura.Checked
        Dim Taller As String = CboTaller.Text
        Dim Unidad = ""
        Dim Almacen As String

        Almacen = cboAlmacen.Text
        Unidad = TxtUnidad.Text
        Unidad = Replace(Unidad, "'", "''")
        Taller = Replace(Taller, "'", "''")

        ' An empty unit box lists every unit of the workshop; otherwise only that unit's OTs.
        If Unidad = "" Then
            cad1 = "Select Unidad,Ot,min(EstadoOt) as EstadoOt from V_OTSolRptos Where  Taller='" & Taller & "' And FamiliaArt<>'Servicios' And estadosol like 'Autorizado%' And (EstadoOT='OT Aperturada' Or EstadoOT='OT Proceso') "
            ' Numeric units are left-padded with zeros to 10 characters so they sort by value,
            ' e.g. '9' becomes '0000000009' and sorts before '0000000012'; other units are padded
            ' with 'A' instead. RIGHT keeps only the last 10 characters.
            cad1 = cad1 & " Group by Unidad,Ot order by CASE WHEN ISNUMERIC(unidad) = 1 THEN RIGHT( '0000000000' + unidad, 10 ) ELSE RIGHT( 'AAAAAAAAAA' + unidad, 10 ) END"
        Else
            cad1 = "Select Unidad,Ot,min(EstadoOt) as EstadoOt from V_OTSolRptos Where  Unidad='" & Unidad & "' And Taller='" & Taller & "' And FamiliaArt<>'Servicios' And estadosol like 'Autorizado%' And (EstadoOT='OT Aperturada' Or EstadoOT='OT Proceso') "
            cad1 = cad1 & " Group by Unidad,Ot order by CASE WHEN ISNUMERIC(unidad) = 1 THEN RIGHT( '0000000000' + unidad, 10 ) ELSE RIGHT( 'AAAAAAAAAA' + unidad, 10 ) END"
        End If

        ' The grid columns are Unidad, Ot, EstadoOt in that order: cargarRsolicitado reads the OT
        ' by name, btnEntrega by index 1.
        cls.LLenarGridview(DataGridView1, cad1)

    End Sub
    ''' <summary>
    ''' Reloads ListArt1 with the requests of the current OT for the chosen area. Its column order
    ''' is what btnEnviar, the ListArt1 handlers and btnEnviaracompra index into: item text sol_id,
    ''' then SubItems 1 Repuesto, 2 CantSol, 3 CantEntrega, 4 PendxEntregar, 5 EstadoSol, 6 art_id,
    ''' 7 ArtDestino, 8 EstadoCompra, 9 Codigo.
    ''' </summary>
    Private Sub cargarRsolicitado()
        Dim cadSol As String
        Dim nroOt As Long
        If circulo = "" Then
            MsgBox("Debe de seleccionar un área específica", vbCritical, "ERROR")
            Exit Sub
        End If

        Try
            ' With no current cell this throws before nroOt is set, so the catch below sees 0 and
            ' asks for a work order; any later failure is swallowed without a message.
            nroOt = DataGridView1.Item("OT", DataGridView1.CurrentCell.RowIndex).Value
            ' ENTREGADO_PARCIAL is included so a request that was only partly delivered stays
            ' listed until its balance is dispatched.
            cadSol = " Select sol_id, Repuesto,CantSol,CantEntrega,PendxEntregar,EstadoSol,art_id,ArtDestino,EstadoCompra,Codigo from V_OTSolRptos Where  FamiliaArt<>'Servicios' and (EstadoSol like 'Autorizado%' or EstadoSol='ENTREGADO_PARCIAL') And ot= " & nroOt & " and AreaTaller = '" & circulo & "'"
            Dim dt3 As New DataTable
            ' Cleared first so only the current OT's requests remain, even when the query returns
            ' no rows.
            ListArt1.Items.Clear()
            dt3 = cls.LlenarDT(cadSol)
            Dim LI As New ListViewItem
            For n = 0 To dt3.Rows.Count - 1
                LI = ListArt1.Items.Add(dt3(n).Item(0))
                LI.SubItems.Add(dt3(n).Item(1))
                LI.SubItems.Add(dt3(n).Item(2))
                LI.SubItems.Add(dt3(n).Item(3))
                LI.SubItems.Add(dt3(n).Item(4))
                LI.SubItems.Add(dt3(n).Item(5))
                LI.SubItems.Add(dt3(n).Item(6))
                LI.SubItems.Add(dt3(n).Item(7))
                LI.SubItems.Add(dt3(n).Item(8))
                LI.SubItems.Add(dt3(n).Item(9))
            Next
        Catch ex As Exception
            If nroOt = 0 Then
                MsgBox("Debe de seleccionar una Orden de trabajo", vbCritical, "E R R O R")
                Exit Sub
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Refilling the grid raises SelectionChanged; the guard keeps that from running
    ''' cargarRsolicitado before a row or an area exists.
    ''' </summary>
    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
        If DataGridView1.CurrentCell Is Nothing OrElse circulo = "" Then Exit Sub
        cargarRsolicitado()

    End Sub

    ''' <summary>
    ''' CheckedChanged fires for both the button being unchecked and the one being checked; the
    ''' Checked test runs the body only for the new area. If no OT row is current yet,
    ''' cargarRsolicitado shows its work-order message.
    ''' </summary>
    Private Sub rbMecanica_CheckedChanged(sender As Object, e As EventArgs) Handles rbMecanica.CheckedChanged
        If rbMecanica.Checked = True Then
            circulo = "Mecanica"
            cad = "select area_id from Areastaller where area_nombre='" & circulo & "'"
            id_area_global = cls.buscarCodigo(cad)

            cargarRsolicitado()
            cboResponsableEntrega_DropDown()
            ' Cleared so an employee from the previous area is not kept as the recipient.
            cboResponsableEntrega.Text = ""
        End If
    End Sub
    Private Sub rbElectricidad_CheckedChanged(sender As Object, e As EventArgs) Handles rbElectricidad.CheckedChanged
        If rbElectricidad.Checked = True Then
            circulo = "Electricidad"
            ' The area row is looked up as 'Electrica' while circulo stays 'Electricidad', the
            ' value cargarRsolicitado and the recipient combo use.
            cad = "select area_id from Areastaller where area_nombre='Electrica'"
            id_area_global = cls.buscarCodigo(cad)

            cargarRsolicitado()
            cboResponsableEntrega_DropDown()
            cboResponsableEntrega.Text = ""
        End If
    End Sub
    Private Sub rbCarroceria_CheckedChanged(sender As Object, e As EventArgs) Handles rbCarroceria.CheckedChanged
        If rbCarroceria.Checked = True Then
            circulo = "Carroceria"
            cad = "select area_id from Areastaller where area_nombre='" & circulo & "'"
            id_area_global = cls.buscarCodigo(cad)

            cargarRsolicitado()
            cboResponsableEntrega_DropDown()
            cboResponsableEntrega.Text = ""
        End If
    End Sub
    Private Sub rbPintura_CheckedChanged(sender As Object, e As EventArgs) Handles rbPintura.CheckedChanged
        If rbPintura.Checked = True Then
            circulo = "Pintura"
            cad = "select area_id from Areastaller where area_nombre='" & circulo & "'"
            id_area_global = cls.buscarCodigo(cad)

            cargarRsolicitado()
            cboResponsableEntrega_DropDown()
            cboResponsableEntrega.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Maps the uppercased area name to its mixed-case spelling for V_Usuarios.AreaEmpresarial; any
    ''' other value is used exactly as circulo holds it.
    ''' </summary>
    Private Sub cboResponsableEntrega_DropDown()
        Dim areaEmp As String
        Select Case UCase(circulo)
            Case Is = "MECANICA"
                areaEmp = "Mecanica"
            Case = "ELECTRICIDAD"
                areaEmp = "Electricidad"
            Case = "PINTURA"
                areaEmp = "Pintura"
            Case = "CARROCERIA"
                areaEmp = "Carroceria"
            Case Else
                areaEmp = circulo
        End Select
        cad = "select Empleado from V_Usuarios where AreaEmpresarial='" & areaEmp & "'"
        cls.LlenarCBO(cboResponsableEntrega, cad)
    End Sub
    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        grupo1.Visible = False
    End Sub

    ''' <summary>
    ''' Copies the selected request into the dispatch list with a quantity and a unit price. Val
    ''' reads the leading number of each text, so a pending 5 with a quantity 7 is rejected here.
    ''' </summary>
    Private Sub btnEnviar_Click(sender As Object, e As EventArgs) Handles btnEnviar.Click
        ''Primero verificando que artículo escogió
        If Val(txtCantidad.Text) > Val(lblpendienteAnt.Text) Then
            MsgBox("La cantidad no puede exceder la cantidad pendiente de entrega", vbCritical, "E R R O R")
            Exit Sub
        End If
        Dim nomArt As String = Me.ListArt1.SelectedItems(0).Text
        ' The request id (item text) is the duplicate key: each request can appear in ListView1
        ' only once.
        For n = 0 To Me.ListView1.Items.Count - 1
            If Me.ListView1.Items(n).Text = nomArt Then
                MsgBox("El repuesto ya fue Agregado", vbCritical, "E R R O R")
                Exit Sub
            End If
        Next
        Try
            ' Index mapping follows cargarRsolicitado: Text is sol_id, SubItems(1) Repuesto, (6)
            ' art_id, (7) ArtDestino.
            Dim codArt As Long = Me.ListArt1.SelectedItems(0).Text
            Dim Art As String = Me.ListArt1.SelectedItems(0).SubItems(1).Text
            Dim cant As Double = txtCantidad.Text
            Dim idSol As Long = Me.ListArt1.SelectedItems(0).SubItems(3).Text
            Dim idDes As Integer = Me.ListArt1.SelectedItems(0).SubItems(6).Text
            Dim estad As String = Me.ListArt1.SelectedItems(0).SubItems(7).Text
            If Val(lblpendienteAnt.Text) < Val(txtCantidad.Text) Then
                MsgBox("La cantidad enviada no puede ser mayor al Saldo Pendiente por entregar", vbCritical, "E R R OR")
                Exit Sub
            End If
            Dim precio As Double
            ' Price cascade: first the saldo price of art_id in warehouse alm_id, then the newest
            ' Inventario price for the article, then a price typed by the user; a zero at every
            ' step aborts.
            cad = "select top 1 sald_precio from SaldoArticulo Where sald_alm_id=" & alm_id & " And sald_art_id=" & idDes

            precio = cls.buscarDato(cad)
            If precio = 0 Then
                cad = "Select top 1 inv_precio From Inventario Where inv_art_id=" & idDes & " Order by inv_fecha desc"
                precio = cls.buscarDato(cad)
                If precio = 0 Then
                    ' Cancel returns empty text, which Val turns into 0 and stops the add; Val
                    ' always reads a period as the decimal point, so '12.5' gives 12.5.
                    precio = Val(InputBox("Ingrese precio Unitario para continuar", "INGRESE PRECIO", 0))
                    If precio = 0 Then
                        MsgBox("El Precio de compra esta en Cero, Ingrese la compra primero", vbCritical, "E R R O R")
                        grupo1.Visible = False
                        ListArt1.Focus()
                        Exit Sub
                    End If
                End If
            End If

            Dim LI As ListViewItem
            ' ListView1 column order is what btnEntrega reads: Text sol_id, SubItems 1 Repuesto, 2
            ' quantity, 3 art_id, 4 ArtDestino, 5 price, 6 balance.
            LI = ListView1.Items.Add(codArt)
            LI.SubItems.Add(Art)
            LI.SubItems.Add(cant)
            LI.SubItems.Add(idDes)
            LI.SubItems.Add(estad)
            LI.SubItems.Add(precio)

            ' Balance left after this quantity, kept current by txtCantidad_TextChanged;
            ' btnEntrega uses zero versus non-zero to choose a full or partial delivery state.
            LI.SubItems.Add(LblSaldo.Text)

            grupo1.Visible = False
            ListArt1.Focus()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Saves the dispatch list: one OTArticulos header, then for each line with a positive quantity
    ''' one spInventario_insert call and one OTSOLRPTOS update.
    ''' </summary>
    Private Sub btnEntrega_Click(sender As Object, e As EventArgs) Handles btnEntrega.Click
        If DataGridView1.CurrentCell Is Nothing Or ListView1.Items.Count = 0 Then Exit Sub
        Dim fechst As String
        ' The yyyyMMdd text becomes otart_fecha, the movement document and sol_fecha_entrega.
        fechst = Format(dtfechasalida.Value, "yyyyMMdd")
        Dim motSal As Long = cls.buscarCodigo("select msal_id from MotivoSalidaArticulo where msal_nombre = 'Consumo'")
        Dim tipo_Doc As Long = cls.buscarCodigo("select tipodoc_id from TIPODOCUMENTO where tipodoc_id = 4")
        Dim iddoc As Integer
        Dim OT As Long
        OT = DataGridView1.Item(1, DataGridView1.CurrentCell.RowIndex).Value
        Dim CentroC As Long = cls.buscarCodigo("select cc_id from CCostos where cc_nombre = 'ObteniaPasajes'")

        Dim almO As Long
        ' Origin and destination warehouse are both the selected warehouse.
        almO = CInt(cboAlmacen.SelectedValue)
        Dim almD As Integer
        almD = almO

        ' Together with the next check, only today's date is accepted.
        If dtfechasalida.Value > Now.Date Then
            MsgBox("La fecha de entrega no puede ser mayor a la fecha actual", vbCritical, "E R R O R")
            Exit Sub
        End If
        If dtfechasalida.Value < Now.Date Then
            MsgBox("La fecha de entrega no puede ser mayor a la fecha actual", vbCritical, "E R R O R")
            Exit Sub
        End If
        If cboResponsableEntrega.Text = "" Then
            MsgBox("Debe de Seleccionar un resposable de recojo", vbCritical, " E R R O R")
            Exit Sub
        End If

        Dim rec As Long
        ' The recipient must match an employee in V_Usuarios; a lookup of 0 means no match and
        ' stops the save.
        cad = "select top 1 emp_id from V_Usuarios where Empleado like '" & Replace(cboResponsableEntrega.Text, "'", "''") & "'"
        rec = cls.buscarCodigo(cad)
        If rec = 0 Then
            MsgBox("Debe de Seleccionar un resposable autorizado", vbCritical, " E R R O R")
            Exit Sub
        End If


        Dim solicitate As Integer
        solicitate = 0

        ' otart_monto is always saved as 0.
        Dim costoT As Double = solicitate
        Dim autorizante As String = xus_id
        Dim estadoEnt As String = "ENTREGADO"
        Dim Area_id As Long
        Area_id = id_area_global
        ' The next header id is the current maximum plus one, used both as otart_id and as
        ' otart_numdoc.
        iddoc = cls.buscarCodigo("select max(otart_id)+1 from OTArticulos")

        cad = "insert into OTArticulos(otart_id,otart_fecha,otart_motivo_id,otart_tipodoc_id,otart_numdoc,otart_ot_id,otart_cc_id,otart_almO_id,otart_almD_id,otart_resp_id,otart_monto,otart_us_id,otart_estado,otart_area_id) values(" & iddoc & ",'" & fechst & "', " & motSal & "," & tipo_Doc & "," & iddoc & ", " & OT & ", " & CentroC & ", " & almO & "," & almD & "," & rec & "," & costoT & "," & autorizante & ",'" & estadoEnt & "'," & Area_id & ")"
        cls.GuardarDatos(cad)


        Dim id_inv As Integer
        id_inv = Val(cls.buscarCodigo("select inv_id from Inventario"))
        Dim almacenO As Integer
        almacenO = almD
        Dim almacenD As Integer
        almacenD = almD
        Dim Codmov As Integer
        Codmov = iddoc
        Dim DocMov As String
        DocMov = fechst
        Dim TipoMov As Integer
        TipoMov = cls.buscarDato("select TipoInv_id from TipoInventario where TipoInv_Nombre = 'consumo'")
        Dim Numot As Long
        Numot = DataGridView1.Item(1, DataGridView1.CurrentCell.RowIndex).Value

        Dim Area As Long = id_area_global
        Dim Bus As Integer
        Bus = cls.buscarDato("select bus_id from V_OT where NroOT = " & Numot & "")

        Dim codArt As Long
        Dim cant As Integer
        Dim cst As Double = 0
        Dim cantinv1 As Double = 0
        Dim citaord As String = ""
        Dim conci As String = ""
        Dim est As String = ""

        ' Per line, following btnEnviar's layout: codArt is sol_id, cant holds SubItems(3)
        ' (art_id), cst the quantity, citaord the price, cantinv1 the balance.
        For n = 0 To ListView1.Items.Count - 1
            codArt = ListView1.Items(n).Text
            cant = ListView1.Items(n).SubItems(3).Text
            cst = ListView1.Items(n).SubItems(2).Text
            citaord = Str(ListView1.Items(n).SubItems(5).Text)
            cantinv1 = Str(ListView1.Items(n).SubItems(6).Text)


            If cst > 0 Then
                'Aqui grabamos el insert a la tabla Inventario y los tres actualiza a la tabla OTSOLRPTOS
                If cantinv1 = 0 Then
                    conci = "ENTREGADO" 'Por ser del stock
                    est = "Atendido d/Stock"
                Else
                    conci = "ENTREGADO_PARCIAL"
                    est = "PREPEDIDO"
                End If
                'PRIMER PUNTO-->ALMACEN PRINCIPAL 

                cad = almacenO & "," & Codmov & ",'" & DocMov & "'," & TipoMov & "," & cant & "," & cst & "," & citaord & "," & Area & "," & Bus & ""
                ' spInventario_insert takes its arguments by position: warehouse, document id,
                ' date text, movement type, cant, cst, citaord, area, bus.
                cls.actualizaDato("spInventario_insert " & cad)
                'Aqui se debe de actualizar la tabla de Pedidos Correspondiente
                cad = "update OTSOLRPTOS set sol_docEntrega_id=" & iddoc & ",sol_cantidad_entregada=Sol_cantidad_entregada+" & cst & ",sol_estadoCompra='" & est & "',sol_estado='" & conci & "',sol_fecha_entrega='" & DocMov & "' where sol_id = " & codArt & ""
                cls.actualizaDato(cad)

            End If
        Next

        ' The list is emptied and the requests reloaded so their pending quantities show the new
        ' totals.
        ListView1.Items.Clear()
        MsgBox("Registro Guardado Numero " & iddoc, vbInformation, "DESPACHO INTERNO")
        cargarRsolicitado()
    End Sub

    Private Sub btnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
        FrmRepuestoEntregado.Show()
    End Sub

    ''' <summary>
    ''' Opens grupo1 for the selected request with the full pending quantity as the default. Setting
    ''' txtCantidad and lblpendienteAnt raises txtCantidad_TextChanged, so LblSaldo starts at 0.
    ''' </summary>
    Private Sub ListArt1_DoubleClick(sender As Object, e As EventArgs) Handles ListArt1.DoubleClick

        Dim CantSoli As String
        Dim cant As String
        Dim estSol As String
        CantSoli = Me.ListArt1.SelectedItems(0).SubItems(2).Text
        cant = Me.ListArt1.SelectedItems(0).SubItems(4).Text
        estSol = Me.ListArt1.SelectedItems(0).SubItems(7).Text

        grupo1.Visible = True
        ' Invariant culture reads a period as the decimal point; the value is rounded to 3
        ' decimals, e.g. '2.50000' shows as 2.5.
        LblcantSol.Text = Math.Round(Decimal.Parse(CantSoli, System.Globalization.NumberStyles.Any, System.Globalization.CultureInfo.InvariantCulture), 3)
        txtCantidad.Text = Math.Round(Decimal.Parse(cant, System.Globalization.NumberStyles.Any, System.Globalization.CultureInfo.InvariantCulture), 3)


        ' The pending amount stored here is the cap btnEnviar checks the quantity against.
        lblpendienteAnt.Text = Math.Round(Decimal.Parse(cant, System.Globalization.NumberStyles.Any, System.Globalization.CultureInfo.InvariantCulture), 3)


        ' SubItems(7) is ArtDestino; 'RD' or 'RR' checks the matching radio, any other value
        ' leaves both radios as they were.
        Select Case estSol
            Case = "RD"
                rbRD.Checked = True
            Case = "RR"
                rbRR.Checked = True
            Case Else
                Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' Enter does the same as a double-click on ListArt1.
    ''' </summary>
    Private Sub ListArt1_KeyDown(sender As Object, e As KeyEventArgs) Handles ListArt1.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            Dim CantSoli As String
            Dim cant As String
            Dim estSol As String
            CantSoli = Me.ListArt1.SelectedItems(0).SubItems(2).Text
            cant = Me.ListArt1.SelectedItems(0).SubItems(4).Text
            estSol = Me.ListArt1.SelectedItems(0).SubItems(7).Text

            grupo1.Visible = True
            LblcantSol.Text = CantSoli
            LblcantSol.Text = Math.Round(Decimal.Parse(CantSoli, System.Globalization.NumberStyles.Any, System.Globalization.CultureInfo.InvariantCulture), 3)
            txtCantidad.Text = Math.Round(Decimal.Parse(cant, System.Globalization.NumberStyles.Any, System.Globalization.CultureInfo.InvariantCulture), 3)


            lblpendienteAnt.Text = Math.Round(Decimal.Parse(cant, System.Globalization.NumberStyles.Any, System.Globalization.CultureInfo.InvariantCulture), 3)

            Select Case estSol
                Case = "RD"
                    rbRD.Checked = True
                Case = "RR"
                    rbRR.Checked = True
                Case Else
                    Exit Sub
            End Select
        End If
    End Sub

    Private Sub ListView1_DoubleClick(sender As Object, e As EventArgs) Handles ListView1.DoubleClick
        ' The request never left "Repuestos Solicitados", so taking the line back only drops it here.
        ListArt1.Focus()
        Me.ListView1.SelectedItems(0).Remove()
    End Sub

    ''' <summary>
    ''' Same listing as btnVerOt but for OT Concluida orders.
    ''' </summary>
    Private Sub btnVerotoscerradas_Click(sender As Object, e As EventArgs) Handles btnVerotoscerradas.Click
        Dim cad1 As String
        Dim Mec As String = rbMecanica.Checked
        Dim Ele As String = rbElectricidad.Checked
        Dim Carr As String = rbCarroceria.Checked
        Dim Pintura As String = rbPintura.Checked
        Dim Taller As String = CboTaller.Text
        Dim Unidad As String = TxtUnidad.Text
        Taller = Replace(Taller, "'", "''")
        Unidad = Replace(Unidad, "'", "''")

        If Unidad = "" Then

            cad1 = "Select Unidad,Ot,min(EstadoOt) as EstadoOt from V_OTSolRptos Where Taller='" & Taller & "' And FamiliaArt<>'Servicios' And estadosol like 'Autorizado%' And (EstadoOT='OT Concluida')  "
            cad1 = cad1 & " Group by Unidad,OT order by CASE WHEN ISNUMERIC(unidad) = 1 THEN RIGHT( '0000000000' + unidad, 10 ) ELSE RIGHT( 'AAAAAAAAAA' + unidad, 10 ) END"

        Else

            cad1 = "Select Unidad,Ot,min(EstadoOt) as EstadoOt from V_OTSolRptos Where Unidad='" & Unidad & "' AND  Taller='" & Taller & "' And FamiliaArt<>'Servicios' And estadosol like 'Autorizado%'  And (EstadoOT='OT Concluida')  "
            cad1 = cad1 & " Group by Unidad,OT order by CASE WHEN ISNUMERIC(unidad) = 1 THEN RIGHT( '0000000000' + unidad, 10 ) ELSE RIGHT( 'AAAAAAAAAA' + unidad, 10 ) END"

        End If

        ' Cleared because the grid refill may leave no current OT for the previous request list.
        ListArt1.Items.Clear()
        cls.LLenarGridview(DataGridView1, cad1)

    End Sub

    Private Sub btncerrarform_Click(sender As Object, e As EventArgs) Handles btncerrarform.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' ShowDialog blocks until the dispatch form closes; disposing it means the next click opens a
    ''' fresh default instance.
    ''' </summary>
    Private Sub btnInsumos_Click(sender As Object, e As EventArgs) Handles btnInsumos.Click
        Frmdespacho.ShowDialog()
        Frmdespacho.Dispose()
    End Sub

    Private Sub btnEntregaRepuestos_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Handles both texts, so LblSaldo = pending minus quantity after either changes, e.g. 5 - 3.5
    ''' = 1.5. If either text does not parse, LblSaldo keeps its last value.
    ''' </summary>
    Private Sub txtCantidad_TextChanged(sender As Object, e As EventArgs) Handles txtCantidad.TextChanged, lblpendienteAnt.TextChanged
        Dim solicitado As String = lblpendienteAnt.Text
        Dim aEntregar As String = txtCantidad.Text
        Dim valSolicitado As Decimal
        Dim valEntregar As Decimal

        If Not Decimal.TryParse(solicitado, System.Globalization.NumberStyles.Any, System.Globalization.CultureInfo.InvariantCulture, valSolicitado) OrElse Not Decimal.TryParse(aEntregar, System.Globalization.NumberStyles.Any, System.Globalization.CultureInfo.InvariantCulture, valEntregar) Then
            Exit Sub
        End If
        LblSaldo.Text = Math.Round(Decimal.Subtract(valSolicitado, valEntregar), 3)
    End Sub

    ''' <summary>
    ''' Refused while ListView1 has lines so a request is not both dispatched and sent to
    ''' purchasing.
    ''' </summary>
    Private Sub btnEnviaracompra_Click(sender As Object, e As EventArgs) Handles btnEnviaracompra.Click
        Dim codArt As Long
        Dim estad As String
        Dim precio As Double
        If ListView1.Items.Count > 0 Then
            MsgBox("Primero guarde o limpie la lista de despacho", vbCritical, "PRECAUCION")
            Exit Sub
        End If


        Dim respuesta As Object = MsgBox("Se enviara el PEDIDO seleecionado a compra, es conforme?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "ADVERTENCIA")
        If respuesta = MsgBoxResult.Yes Then
            codArt = Me.ListArt1.SelectedItems(0).Text
            estad = Me.ListArt1.SelectedItems(0).SubItems(8).Text
            ' Requests already in COMPRADO or COMPRA_OC are left unchanged.
            If UCase(estad) = "COMPRADO" Or UCase(estad) = "COMPRA_OC" Then
                MsgBox("El registro ya se encuentra en estado:: " & estad, vbInformation, "PRECAUCION")
                Exit Sub
            End If

            ' SubItems(4) is PendxEntregar; the request is moved to purchasing only when that
            ' value is above zero, while the notice below is shown either way.
            precio = Convert.ToDouble(Me.ListArt1.SelectedItems(0).SubItems(4).Text)
            If precio > 0 Then

                cad = "update OTSOLRPTOS set sol_estadoCompra='PEDIDO_EN_COMPRA',sol_estado='AUTORIZADO_EN_COMPRA' where sol_id = " & codArt
                cls.GuardarDatos(cad)
            End If
            MsgBox("Se paso al area de compras ", vbOKOnly, "AVISO")
        Else

        End If
        ' The quantity panel is hidden whatever the answer was.
        grupo1.Visible = False

    End Sub

    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub

    Private Sub ListArt1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListArt1.SelectedIndexChanged

    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub TxtUnidad_TextChanged(sender As Object, e As EventArgs) Handles TxtUnidad.TextChanged

    End Sub
End Class
