''' <summary>
''' Draws the tire layout of the bus chosen in cboUnidad as draggable buttons, and starts mounting,
''' rotation and state changes by handing a tire, bus and positions to other forms through public
''' fields. Picking a bus clears the layout. Button1 then reads the current mountings, shows a tire
''' button for each occupied position 1–9 and an Add button for each empty one, and records
''' occupancy in ocupado1–ocupado9. All tire buttons share three mouse handlers. On release, a drop
''' in the store or disuse zone arms arrastrado. In rotation mode (rotacion, switched together with
''' the margin boxes), a drop inside a free margin opens the position-change form. Each form opened
''' here is followed by disabling this one.
''' </summary>
Public Class FrmControlLlantas
    ''' <summary>
    ''' Shared SQL text buffer: each method overwrites it just before its query, so its value
    ''' between calls carries no meaning.
    ''' </summary>
    Dim cad As String
    ''' <summary>
    ''' Every query in this form goes through this one instance: LlenarCBO fills the bus list,
    ''' LlenarDT returns the mountings table, and buscarCodigo and buscarDatostr return single
    ''' values.
    ''' </summary>
    Dim cls As New clsBd
    ' Variables para almacenar la posición inicial de los PictureBoxs
    Dim positionInicial1 As Point
    ''' <summary>
    ''' positionInicial1 holds Pic2's location and positionInicial2 holds Pic1's; every other index
    ''' matches its button number. resetLlantas restores with the same crossed pairing, so both
    ''' places must change together.
    ''' </summary>
    Dim positionInicial2 As Point
    Dim positionInicial3 As Point
    Dim positionInicial4 As Point
    Dim positionInicial5 As Point
    Dim positionInicial6 As Point
    Dim positionInicial7 As Point
    Dim positionInicial8 As Point
    Dim positionInicial9 As Point
    Dim positionInicial10 As Point
    ''' <summary>
    ''' ocupadoN is True when position N has a mounted tire. Button1 sets it from the database and
    ''' esconderElementos clears it. Position 10 has no flag, and buscarPosicion never returns 10.
    ''' </summary>
    Dim ocupado1 As Boolean = False
    Dim ocupado2 As Boolean = False
    Dim ocupado3 As Boolean = False
    Dim ocupado4 As Boolean = False
    Dim ocupado5 As Boolean = False
    Dim ocupado6 As Boolean = False
    Dim ocupado7 As Boolean = False
    Dim ocupado8 As Boolean = False
    Dim ocupado9 As Boolean = False
    ''' <summary>
    ''' Only esconderMargenes writes rotacion, so it is True exactly while the margin boxes are
    ''' visible; MouseUpEvent does the rotation drop only when it is True.
    ''' </summary>
    Dim rotacion As Boolean = False
    ''' <summary>
    ''' Set by MouseUpEvent when a tire is released in the store or disuse zone. It is cleared by
    ''' every mouse press, by resetLlantas and by esconderElementos. The two hover handlers open the
    ''' state form only while it is True.
    ''' </summary>
    Dim arrastrado As Boolean = False

    ''' <summary>
    ''' movi1 is True between a press and a release on a tire button and gates MouseMoveEvent;
    ''' primovi1 tells whether the grab offset in posX/posY has already been captured for the
    ''' current drag.
    ''' </summary>
    Dim movi1 As Boolean
    Dim primovi1 As Boolean = False
    Dim posX As Integer = 0
    Dim posY As Integer = 0
    ''' <summary>
    ''' Name of the tire button most recently released, written by MouseUpEvent.
    ''' </summary>
    Dim nombre As String

    ''' <summary>
    ''' These public fields are filled just before FrmCambiarPosicionLlanta,
    ''' FrmModificarEstadoLlanta or FrmMontajeLlantaBusesvb is shown, so the other forms can reach
    ''' them. id_llanta comes from a tire button's Text. posicionAct comes from a button name or a
    ''' fixed Add number. posicionNuev comes from buscarPosicion, and bus_id from a T_BUSES lookup
    ''' on unidad.
    ''' </summary>
    Public id_llanta As Integer
    Public posicionAct As Integer
    Public bus_id As Integer
    Public unidad As String
    ''' <summary>
    ''' tipo_mov is "Almacen" or "Deshuso" after a zone drop and "Montada" after an Add click;
    ''' tipoMov is a separate field, set only by btnNuevo to this form's name.
    ''' </summary>
    Public tipo_mov As String
    Public posicionNuev As Integer
    Public codLlanta As String
    Public tipoMov As String

    Private Sub cboUnidad_DropDown()
    End Sub
    ''' <summary>
    ''' Captures the designer locations before anything can be dragged, fills the bus list, and
    ''' wires the same three handlers to all ten tire buttons. Load runs once, so each handler is
    ''' attached once; attaching them again elsewhere would make every drag step run twice.
    ''' </summary>
    Private Sub FrmControlLlantas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' DropDownList keeps cboUnidad.Text equal to one of the loaded bus numbers, and the later
        ' bus_id queries embed that text.
        cboUnidad.DropDownStyle = ComboBoxStyle.DropDownList
        ocupado1 = False
        ocupado2 = False
        ocupado3 = False
        ocupado4 = False
        ocupado5 = False
        ocupado6 = False
        ocupado7 = False
        ocupado8 = False
        ocupado9 = False
        ' Guarda las posiciones iniciales de los PictureBoxs
        positionInicial1 = Pic2.Location
        positionInicial2 = Pic1.Location
        positionInicial3 = Pic3.Location
        positionInicial4 = Pic4.Location
        positionInicial5 = Pic5.Location
        positionInicial6 = Pic6.Location
        positionInicial7 = Pic7.Location
        positionInicial8 = Pic8.Location
        positionInicial9 = Pic9.Location
        positionInicial10 = Pic10.Location

        ' Excludes Inactivo and INOPERATIVO buses. Numeric bus numbers are left-padded with zeros
        ' to 10 characters, so they sort by size even as strings: '9' becomes '0000000009' and
        ' comes before '10' as '0000000010'. Non-numeric ones are padded with A's, which keeps
        ' them grouped apart.
        cad = "select bus_nro from T_BUSES where bus_estado<>'Inactivo' and bus_estado<>'INOPERATIVO'
order by CASE WHEN ISNUMERIC(bus_nro) = 1
THEN RIGHT( '0000000000' + bus_nro, 10 )
ELSE RIGHT( 'AAAAAAAAAA' + bus_nro, 10 ) END"
        cls.LlenarCBO(cboUnidad, cad)
        ' The buttons already sit at the locations just captured, so at this point the reset
        ' mainly clears arrastrado.
        resetLlantas()
        'LISTA DE LOS EVENTOS ASIGNADOS AL INICIO DEL FORMULARIO           
        AddHandler Pic2.MouseDown, AddressOf MouseDowEvent
        AddHandler Pic2.MouseUp, AddressOf MouseUpEvent
        AddHandler Pic2.MouseMove, AddressOf MouseMoveEvent

        AddHandler Pic1.MouseDown, AddressOf MouseDowEvent
        AddHandler Pic1.MouseUp, AddressOf MouseUpEvent
        AddHandler Pic1.MouseMove, AddressOf MouseMoveEvent

        AddHandler Pic3.MouseDown, AddressOf MouseDowEvent
        AddHandler Pic3.MouseUp, AddressOf MouseUpEvent
        AddHandler Pic3.MouseMove, AddressOf MouseMoveEvent

        AddHandler Pic4.MouseDown, AddressOf MouseDowEvent
        AddHandler Pic4.MouseUp, AddressOf MouseUpEvent
        AddHandler Pic4.MouseMove, AddressOf MouseMoveEvent

        AddHandler Pic5.MouseDown, AddressOf MouseDowEvent
        AddHandler Pic5.MouseUp, AddressOf MouseUpEvent
        AddHandler Pic5.MouseMove, AddressOf MouseMoveEvent

        AddHandler Pic6.MouseDown, AddressOf MouseDowEvent
        AddHandler Pic6.MouseUp, AddressOf MouseUpEvent
        AddHandler Pic6.MouseMove, AddressOf MouseMoveEvent

        AddHandler Pic7.MouseDown, AddressOf MouseDowEvent
        AddHandler Pic7.MouseUp, AddressOf MouseUpEvent
        AddHandler Pic7.MouseMove, AddressOf MouseMoveEvent

        AddHandler Pic8.MouseDown, AddressOf MouseDowEvent
        AddHandler Pic8.MouseUp, AddressOf MouseUpEvent
        AddHandler Pic8.MouseMove, AddressOf MouseMoveEvent

        AddHandler Pic9.MouseDown, AddressOf MouseDowEvent
        AddHandler Pic9.MouseUp, AddressOf MouseUpEvent
        AddHandler Pic9.MouseMove, AddressOf MouseMoveEvent

        ' Pic10 gets the drag handlers too, but it has no occupancy flag, margin box or Add
        ' button, and Button1 never fills or shows it.
        AddHandler Pic10.MouseDown, AddressOf MouseDowEvent
        AddHandler Pic10.MouseUp, AddressOf MouseUpEvent
        AddHandler Pic10.MouseMove, AddressOf MouseMoveEvent

    End Sub
    ''' <summary>
    ''' Changing the bus clears the whole drawing and turns off rotation mode and the state targets,
    ''' so the previous bus's tires don't stay on screen under the new selection; nothing is drawn
    ''' again until Button1 is pressed.
    ''' </summary>
    Private Sub cboUnidad_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboUnidad.SelectedIndexChanged
        esconderElementos()
        esconderMargenes(False)
        visualizacionOpcionesEstado(False)
    End Sub


    ''' <summary>
    ''' Hides the Add buttons, tire buttons Pic1–Pic9, axle lines and legend, and clears every
    ''' occupancy flag and arrastrado; Pic10 and the margin boxes are left alone, as margins belong
    ''' to esconderMargenes.
    ''' </summary>
    Private Sub esconderElementos()

        Add2.Visible = False
        Add1.Visible = False
        Add3.Visible = False
        Add4.Visible = False
        Add5.Visible = False
        Add6.Visible = False
        Add7.Visible = False
        Add8.Visible = False
        Add9.Visible = False
        Pic2.Visible = False
        Pic1.Visible = False
        Pic3.Visible = False
        Pic4.Visible = False
        Pic5.Visible = False
        Pic6.Visible = False
        Pic7.Visible = False
        Pic8.Visible = False
        Pic9.Visible = False
        linea1.Visible = False
        linea2.Visible = False
        linea3.Visible = False
        linea4.Visible = False
        linea5.Visible = False
        arrastrado = False
        LabelLeyenda.Visible = False
        ButtonEsquema.Visible = False
        LabelTextoLeyenda.Visible = False
        ocupado1 = False
        ocupado2 = False
        ocupado3 = False
        ocupado4 = False
        ocupado5 = False
        ocupado6 = False
        ocupado7 = False
        ocupado8 = False
        ocupado9 = False
    End Sub
    ''' <summary>
    ''' Despite its name, estado = True shows the margin boxes; because it also writes rotacion,
    ''' this is the single switch for rotation mode.
    ''' </summary>
    Private Sub esconderMargenes(estado As Boolean)
        margen2.Visible = estado
        margen1.Visible = estado
        margen3.Visible = estado
        margen4.Visible = estado
        margen5.Visible = estado
        margen6.Visible = estado
        margen7.Visible = estado
        margen8.Visible = estado
        margen9.Visible = estado
        rotacion = estado

    End Sub
    ''' <summary>
    ''' Shows or hides the store and disuse drop targets with their labels; rotation mode turns them
    ''' off.
    ''' </summary>
    Private Sub visualizacionOpcionesEstado(estado As Boolean)
        LabelTXTalmacen.Visible = estado
        LabelTXTdesuso.Visible = estado
        btnAlmacen.Visible = estado
        btnDesuso.Visible = estado
    End Sub

    ''' <summary>
    ''' Rebuilds the layout for the selected bus: it clears everything, shows the axle lines and
    ''' state targets, loads the mountings, then decides for each position 1–9 between the tire
    ''' button and the Add button.
    ''' </summary>
    Public Sub Button1_Click() Handles Button1.Click
        esconderElementos()
        esconderMargenes(False)
        visualizacionOpcionesEstado(True)
        linea1.Visible = True
        linea2.Visible = True
        linea3.Visible = True
        linea4.Visible = True
        linea5.Visible = True
        Dim unidad As String = cboUnidad.Text
        Dim ultimoPosicionTable As New DataTable
        ' Buscamos si hay montajes vigentes
        Dim codUnidad As Integer = cls.buscarCodigo("select bus_id from T_BUSES where bus_nro='" & Replace(unidad, "'", "''") & "'")

        ' Only rows with mon_estado 'Ultimo' and mon_condi_id 4 count as mounted; column 0 is the
        ' tire id and column 1 the position.
        cad = "SELECT mon_ll_id,mon_posicion FROM MontajeLLanta WHERE mon_bus_id=" & CStr(codUnidad) & " AND mon_estado='Ultimo' and mon_condi_id=4"
        ultimoPosicionTable = cls.LlenarDT(cad)

        ' For each i from 1 to 9 every row is scanned for one whose position equals i, and fin
        ' records whether one was found. A stored position outside 1–9 never matches and is
        ' ignored. If two rows share a position, Exit For makes the first one win.
        Dim fin As Boolean
        Dim i As Integer = 1
        Do
            fin = False
            If ultimoPosicionTable.Rows.Count > 0 Then
                For j As Integer = 0 To ultimoPosicionTable.Rows.Count - 1
                    ' Int drops any fractional part, so a stored 3.0 matches i = 3. The result is
                    ' boxed as Object, so the comparisons below are late-bound numeric comparisons
                    ' made at run time.
                    Dim montadoCMP As Object = Int(ultimoPosicionTable(j)(1))

                    If CObj(i) = montadoCMP Then
                        If montadoCMP = 1 Then
                            ' The tire id goes into the button's Text; MouseUpEvent parses it back
                            ' with Integer.Parse, so this Text has to stay numeric.
                            Pic1.Text = ultimoPosicionTable(j)(0)
                            fin = True
                            Pic1.Visible = True
                            ocupado1 = True
                            Exit For
                        End If
                        If montadoCMP = 2 Then
                            Pic2.Text = ultimoPosicionTable(j)(0)
                            fin = True
                            Pic2.Visible = True
                            ocupado2 = True
                            Exit For
                        End If
                        If montadoCMP = 3 Then
                            Pic3.Text = ultimoPosicionTable(j)(0)
                            fin = True
                            Pic3.Visible = True
                            ocupado3 = True
                            Exit For
                        End If
                        If montadoCMP = 4 Then
                            Pic4.Text = ultimoPosicionTable(j)(0)
                            fin = True
                            Pic4.Visible = True
                            ocupado4 = True
                            Exit For
                        End If
                        If montadoCMP = 5 Then
                            Pic5.Text = ultimoPosicionTable(j)(0)
                            fin = True
                            Pic5.Visible = True
                            ocupado5 = True
                            Exit For
                        End If
                        If montadoCMP = 6 Then
                            Pic6.Text = ultimoPosicionTable(j)(0)
                            fin = True
                            Pic6.Visible = True
                            ocupado6 = True
                            Exit For
                        End If
                        If montadoCMP = 7 Then
                            Pic7.Text = ultimoPosicionTable(j)(0)
                            fin = True
                            Pic7.Visible = True
                            ocupado7 = True
                            Exit For
                        End If
                        If montadoCMP = 8 Then
                            Pic8.Text = ultimoPosicionTable(j)(0)
                            fin = True
                            Pic8.Visible = True
                            ocupado8 = True
                            Exit For
                        End If
                        If montadoCMP = 9 Then
                            Pic9.Text = ultimoPosicionTable(j)(0)
                            fin = True
                            Pic9.Visible = True
                            ocupado9 = True
                            Exit For
                        End If
                    End If
                Next
            End If
            ' No row for position i, so its Add button is shown. For example, rows at positions 1
            ' and 4 give Pic1 and Pic4, plus Add2, Add3 and Add5 through Add9.
            If fin = False Then
                If i = 1 Then
                    Add1.Visible = True
                    ocupado1 = False
                End If
                If i = 2 Then
                    Add2.Visible = True
                    ocupado2 = False
                End If
                If i = 3 Then
                    Add3.Visible = True
                    ocupado3 = False
                End If
                If i = 4 Then
                    Add4.Visible = True
                    ocupado4 = False
                End If
                If i = 5 Then
                    Add5.Visible = True
                    ocupado5 = False
                End If
                If i = 6 Then
                    Add6.Visible = True
                    ocupado6 = False
                End If
                If i = 7 Then
                    Add7.Visible = True
                    ocupado7 = False
                End If
                If i = 8 Then
                    Add8.Visible = True
                    ocupado8 = False
                End If
                If i = 9 Then
                    Add9.Visible = True
                    ocupado9 = False
                End If
            End If
            i = i + 1
        Loop While i <= 9
        ' Snaps any button dragged before this reload back to its original place.
        resetLlantas()


    End Sub

    Private Sub ClickEvent(sender As Object, e As EventArgs)

        MessageBox.Show(sender.name)
    End Sub

    ''' <summary>
    ''' A new press starts a drag and disarms any earlier zone drop, so the user must drop again
    ''' before a hover can open the state form.
    ''' </summary>
    Private Sub MouseDowEvent(sender As Object, e As EventArgs)
        movi1 = True
        arrastrado = False
    End Sub
    ''' <summary>
    ''' Ends the drag, then interprets where the button was released. The store and disuse checks
    ''' are independent, and either can arm arrastrado and fill the public fields. If both match,
    ''' the disuse values remain because that check runs second. The rotation check runs after both,
    ''' and only in rotation mode.
    ''' </summary>
    Private Sub MouseUpEvent(sender As Object, e As EventArgs)
        movi1 = False
        primovi1 = False
        Dim localizacion As Point = btnCambiarEstado.Location
        ' The test point is the button's top-left corner minus half its size. The late-bound
        ' division yields a Double that is rounded into Integer with round-half-to-even. For
        ' example, X = 600 with width 107 gives 546.5, stored as 546.
        Dim posicionXA As Integer = sender.Location.X - (sender.Width / 2)
        Dim posicionYA As Integer = sender.Location.Y - (sender.Height / 2)

        Dim x1b As Integer = btnCambiarEstado.Location.X - (btnCambiarEstado.Width / 2)
        Dim y1b As Integer = btnCambiarEstado.Location.Y - (btnCambiarEstado.Height / 2)
        Dim x2b As Integer = btnCambiarEstado.Location.X - btnCambiarEstado.Width
        Dim x3b As Integer = btnCambiarEstado.Location.X
        Dim y2b As Integer = btnCambiarEstado.Location.Y - btnCambiarEstado.Height
        Dim y3b As Integer = btnCambiarEstado.Location.Y

        Dim x1d As Integer = btnDesuso.Location.X - (btnDesuso.Width / 2)
        Dim y1d As Integer = btnDesuso.Location.Y - (btnDesuso.Height / 2)
        Dim x2d As Integer = btnDesuso.Location.X - btnDesuso.Width
        Dim x3d As Integer = btnDesuso.Location.X
        Dim y2d As Integer = btnDesuso.Location.Y - btnDesuso.Height
        Dim y3d As Integer = btnDesuso.Location.Y

        ' The store zone spans from one button width left of btnAlmacen's Location to its X, and
        ' from one height above to its Y, edges included. For example, btnAlmacen at (600,400)
        ' sized 100x40 gives X 500–600 and Y 360–400. A 107x84 tire at (600,420) yields the point
        ' (546,378), which counts as a drop.
        Dim x1a As Integer = btnAlmacen.Location.X - (btnAlmacen.Width / 2)
        Dim y1a As Integer = btnAlmacen.Location.Y - (btnAlmacen.Height / 2)
        Dim x2a As Integer = btnAlmacen.Location.X - btnAlmacen.Width
        Dim x3a As Integer = btnAlmacen.Location.X
        Dim y2a As Integer = btnAlmacen.Location.Y - btnAlmacen.Height
        Dim y3a As Integer = btnAlmacen.Location.Y

        LabelPosition.Text = localizacion.ToString
        LabelLLanta.Text = sender.Location.ToString
        nombre = sender.Name
        Dim existente As String = Mid(sender.Name, 4)


        ' Store drop: takes the tire id from Text and the current position from the name after its
        ' first three characters ("Pic7" gives 7, "Pic10" gives 10), then looks up bus_id and the
        ' tire code. The button is not moved back here.
        If posicionXA >= x2a And posicionXA <= x3a And posicionYA >= y2a And posicionYA <= y3a Then
            id_llanta = Integer.Parse(sender.Text)
            posicionAct = Integer.Parse(Mid(sender.Name, 4))
            unidad = cboUnidad.Text
            cad = "select bus_id from T_BUSES where bus_estado<>'Inactivo' and bus_nro='" & Replace(unidad, "'", "''") & "'"
            bus_id = cls.buscarCodigo(cad)
            tipo_mov = "Almacen"

            ' id_llanta is an Integer from Integer.Parse, so only digits enter this SQL text.
            codLlanta = cls.buscarDatostr("select ll_codigo from llantas where Ll_id=" & id_llanta & "")
            arrastrado = True
        End If
        ' Same steps as the store drop with tipo_mov "Deshuso", evaluated against btnDesuso's box.
        If posicionXA >= x2d And posicionXA <= x3d And posicionYA >= y2d And posicionYA <= y3d Then
            id_llanta = Integer.Parse(sender.Text)
            posicionAct = Integer.Parse(Mid(sender.Name, 4))
            unidad = cboUnidad.Text
            cad = "select bus_id from T_BUSES where bus_estado<>'Inactivo' and bus_nro='" & Replace(unidad, "'", "''") & "'"
            bus_id = cls.buscarCodigo(cad)
            tipo_mov = "Deshuso"
            codLlanta = cls.buscarDatostr("select ll_codigo from llantas where Ll_id=" & id_llanta & "")
            arrastrado = True

        End If

        ' Rotation drop: buscarPosicion reports which margin fully contains the released button. A
        ' result of 0 matches no branch, so the button stays where it was dropped until a reset.
        If rotacion = True Then
            Dim y1 = sender.Location.Y
            Dim x1 = sender.Location.X
            Dim y2 = sender.Location.Y + sender.Height
            Dim x2 = sender.Location.X + sender.Width

            Dim posicionLletaADesplazar As Integer = buscarPosicion(sender)
            'NUMEROS
            If posicionLletaADesplazar = 1 Then
                ' An occupied target is refused and every button snaps back. This includes
                ' releasing a tire on its own margin, since its own flag is set: Pic3 released
                ' inside margen3 gives 3, and ocupado3 is True.
                If ocupado1 Then
                    MsgBox("La llanta que desea posicionar no puede ocupar ese espacio. Debe realizar la accion de desmontar!!", vbCritical, "ERROR")
                    resetLlantas()
                Else
                    ' A free target fills the public fields and opens the position-change form.
                    ' The dragged button stays where it was dropped, and no occupancy flag is
                    ' changed here.
                    posicionAct = Integer.Parse(Mid(sender.Name, 4))
                    posicionNuev = posicionLletaADesplazar
                    id_llanta = Integer.Parse(sender.Text)
                    unidad = cboUnidad.Text
                    cad = "select bus_id from T_BUSES where bus_estado<>'Inactivo' and bus_nro='" & Replace(unidad, "'", "''") & "'"
                    bus_id = cls.buscarCodigo(cad)
                    codLlanta = cls.buscarDatostr("select ll_codigo from llantas where Ll_id=" & id_llanta & "")
                    FrmCambiarPosicionLlanta.Show()
                    Me.Enabled = False
                End If

            End If
            ' Each remaining branch repeats position 1's steps with its own number and flag, so a
            ' change to one branch has to be made in all nine.
            If posicionLletaADesplazar = 2 Then
                If ocupado2 Then
                    MsgBox("La llanta que desea posicionar no puede ocupar ese espacio. Debe realizar la accion de desmontar!!", vbCritical, "ERROR")
                    resetLlantas()
                Else
                    posicionAct = Integer.Parse(Mid(sender.Name, 4))
                    posicionNuev = posicionLletaADesplazar
                    id_llanta = Integer.Parse(sender.Text)
                    unidad = cboUnidad.Text
                    cad = "select bus_id from T_BUSES where bus_estado<>'Inactivo' and bus_nro='" & Replace(unidad, "'", "''") & "'"
                    bus_id = cls.buscarCodigo(cad)
                    codLlanta = cls.buscarDatostr("select ll_codigo from llantas where Ll_id=" & id_llanta & "")
                    FrmCambiarPosicionLlanta.Show()
                    Me.Enabled = False
                End If
            End If
            If posicionLletaADesplazar = 3 Then
                If ocupado3 Then
                    MsgBox("La llanta que desea posicionar no puede ocupar ese espacio. Debe realizar la accion de desmontar!!", vbCritical, "ERROR")
                    resetLlantas()
                Else
                    posicionAct = Integer.Parse(Mid(sender.Name, 4))
                    posicionNuev = posicionLletaADesplazar
                    id_llanta = Integer.Parse(sender.Text)
                    unidad = cboUnidad.Text
                    cad = "select bus_id from T_BUSES where bus_estado<>'Inactivo' and bus_nro='" & Replace(unidad, "'", "''") & "'"
                    bus_id = cls.buscarCodigo(cad)
                    codLlanta = cls.buscarDatostr("select ll_codigo from llantas where Ll_id=" & id_llanta & "")
                    FrmCambiarPosicionLlanta.Show()
                    Me.Enabled = False

                End If
            End If
            If posicionLletaADesplazar = 4 Then
                If ocupado4 Then
                    MsgBox("La llanta que desea posicionar no puede ocupar ese espacio. Debe realizar la accion de desmontar!!", vbCritical, "ERROR")
                    resetLlantas()
                Else
                    posicionAct = Integer.Parse(Mid(sender.Name, 4))
                    posicionNuev = posicionLletaADesplazar
                    id_llanta = Integer.Parse(sender.Text)
                    unidad = cboUnidad.Text
                    cad = "select bus_id from T_BUSES where bus_estado<>'Inactivo' and bus_nro='" & Replace(unidad, "'", "''") & "'"
                    bus_id = cls.buscarCodigo(cad)
                    codLlanta = cls.buscarDatostr("select ll_codigo from llantas where Ll_id=" & id_llanta & "")
                    FrmCambiarPosicionLlanta.Show()
                    Me.Enabled = False
                End If
            End If
            If posicionLletaADesplazar = 5 Then
                If ocupado5 Then
                    MsgBox("La llanta que desea posicionar no puede ocupar ese espacio. Debe realizar la accion de desmontar!!", vbCritical, "ERROR")
                    resetLlantas()
                Else
                    posicionAct = Integer.Parse(Mid(sender.Name, 4))
                    posicionNuev = posicionLletaADesplazar
                    id_llanta = Integer.Parse(sender.Text)
                    unidad = cboUnidad.Text
                    cad = "select bus_id from T_BUSES where bus_estado<>'Inactivo' and bus_nro='" & Replace(unidad, "'", "''") & "'"
                    bus_id = cls.buscarCodigo(cad)
                    codLlanta = cls.buscarDatostr("select ll_codigo from llantas where Ll_id=" & id_llanta & "")
                    FrmCambiarPosicionLlanta.Show()
                    Me.Enabled = False

                End If
            End If
            If posicionLletaADesplazar = 6 Then
                If ocupado6 Then
                    MsgBox("La llanta que desea posicionar no puede ocupar ese espacio. Debe realizar la accion de desmontar!!", vbCritical, "ERROR")
                    resetLlantas()
                Else
                    posicionAct = Integer.Parse(Mid(sender.Name, 4))
                    posicionNuev = posicionLletaADesplazar
                    id_llanta = Integer.Parse(sender.Text)
                    unidad = cboUnidad.Text
                    cad = "select bus_id from T_BUSES where bus_estado<>'Inactivo' and bus_nro='" & Replace(unidad, "'", "''") & "'"
                    bus_id = cls.buscarCodigo(cad)
                    codLlanta = cls.buscarDatostr("select ll_codigo from llantas where Ll_id=" & id_llanta & "")
                    FrmCambiarPosicionLlanta.Show()
                    Me.Enabled = False
                End If
            End If
            If posicionLletaADesplazar = 7 Then
                If ocupado7 Then
                    MsgBox("La llanta que desea posicionar no puede ocupar ese espacio. Debe realizar la accion de desmontar!!", vbCritical, "ERROR")
                    resetLlantas()
                Else
                    posicionAct = Integer.Parse(Mid(sender.Name, 4))
                    posicionNuev = posicionLletaADesplazar
                    id_llanta = Integer.Parse(sender.Text)
                    unidad = cboUnidad.Text
                    cad = "select bus_id from T_BUSES where bus_estado<>'Inactivo' and bus_nro='" & Replace(unidad, "'", "''") & "'"
                    bus_id = cls.buscarCodigo(cad)
                    codLlanta = cls.buscarDatostr("select ll_codigo from llantas where Ll_id=" & id_llanta & "")
                    FrmCambiarPosicionLlanta.Show()
                    Me.Enabled = False

                End If

            End If
            If posicionLletaADesplazar = 8 Then
                If ocupado8 Then
                    MsgBox("La llanta que desea posicionar no puede ocupar ese espacio. Debe realizar la accion de desmontar!!", vbCritical, "ERROR")
                    resetLlantas()
                Else
                    posicionAct = Integer.Parse(Mid(sender.Name, 4))
                    posicionNuev = posicionLletaADesplazar
                    id_llanta = Integer.Parse(sender.Text)
                    unidad = cboUnidad.Text
                    cad = "select bus_id from T_BUSES where bus_estado<>'Inactivo' and bus_nro='" & Replace(unidad, "'", "''") & "'"
                    bus_id = cls.buscarCodigo(cad)
                    codLlanta = cls.buscarDatostr("select ll_codigo from llantas where Ll_id=" & id_llanta & "")
                    FrmCambiarPosicionLlanta.Show()
                    Me.Enabled = False
                End If
            End If
            If posicionLletaADesplazar = 9 Then
                If ocupado9 Then
                    MsgBox("La llanta que desea posicionar no puede ocupar ese espacio. Debe realizar la accion de desmontar!!", vbCritical, "ERROR")
                    resetLlantas()
                Else
                    posicionAct = Integer.Parse(Mid(sender.Name, 4))
                    posicionNuev = posicionLletaADesplazar
                    id_llanta = Integer.Parse(sender.Text)
                    unidad = cboUnidad.Text
                    cad = "select bus_id from T_BUSES where bus_estado<>'Inactivo' and bus_nro='" & Replace(unidad, "'", "''") & "'"
                    bus_id = cls.buscarCodigo(cad)
                    codLlanta = cls.buscarDatostr("select ll_codigo from llantas where Ll_id=" & id_llanta & "")
                    FrmCambiarPosicionLlanta.Show()
                    Me.Enabled = False
                End If

            End If

        End If

    End Sub


    ''' <summary>
    ''' The first move after a press stores the pointer's offset inside the button (e.X and e.Y are
    ''' in the button's own coordinates). Each move then shifts the button by the pointer's change,
    ''' keeping the grab point under the cursor. For example, grabbing at (20,30) and then getting
    ''' (25,28) moves the button by (5,-2).
    ''' </summary>
    Private Sub MouseMoveEvent(sender As Object, e As System.Windows.Forms.MouseEventArgs)
        If movi1 = True Then
            If primovi1 = False Then
                primovi1 = True
                posX = e.X
                posY = e.Y
            End If
            sender.Location = New Point((e.X + sender.Location.X) - posX, (e.Y + sender.Location.Y) - posY)
        End If
    End Sub

    ''' <summary>
    ''' Records this form's name in tipoMov, shows the state targets, leaves rotation mode and opens
    ''' FrmNuevasLlantas.
    ''' </summary>
    Private Sub btnNuevo_Click(sender As Object, e As EventArgs) Handles btnNuevo.Click
        tipoMov = "FrmControlLlantas"
        visualizacionOpcionesEstado(True)
        esconderMargenes(False)

        FrmNuevasLlantas.Show()
        Me.Enabled = False


    End Sub
    ''' <summary>
    ''' Returns all ten tire buttons to their Load-time places, using the crossed Pic1/Pic2 pairing,
    ''' and clears arrastrado, so an armed zone drop must be repeated after any reset.
    ''' </summary>
    Public Sub resetLlantas()
        Pic2.Location = positionInicial1
        Pic1.Location = positionInicial2
        Pic3.Location = positionInicial3
        Pic4.Location = positionInicial4
        Pic5.Location = positionInicial5
        Pic6.Location = positionInicial6
        Pic7.Location = positionInicial7
        Pic8.Location = positionInicial8
        Pic9.Location = positionInicial9
        Pic10.Location = positionInicial10
        arrastrado = False

    End Sub

    Private Sub btnresetear_Click(sender As Object, e As EventArgs) Handles btnresetear.Click

        resetLlantas()

    End Sub
    ''' <summary>
    ''' Cursor.Position is in screen coordinates, not Panel1's, so this readout can't be compared
    ''' directly with control locations.
    ''' </summary>
    Private Sub Panel1_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseMove

        LabelMouse.Text = System.Windows.Forms.Cursor.Position.ToString

    End Sub

    ''' <summary>
    ''' Hovering, not clicking, opens the state form: after an armed drop, passing the pointer over
    ''' btnAlmacen is enough, and without one each hover shows the error box.
    ''' </summary>
    Private Sub btnAlmacen_MouseHover(sender As Object, e As EventArgs) Handles btnAlmacen.MouseHover
        If arrastrado = True Then
            FrmModificarEstadoLlanta.Show()
            Me.Enabled = False

        Else
            MsgBox("DEBE ARRASTRAR UNA LLANTA PARA PODER MODIFICAR SU ESTADO", vbCritical, "ERROR")
        End If
    End Sub

    ''' <summary>
    ''' Same rule for btnDesuso, which opens the same form; which state was chosen is carried by
    ''' tipo_mov from the drop, not by the button hovered.
    ''' </summary>
    Private Sub btnDesuso_MouseHover(sender As Object, e As EventArgs) Handles btnDesuso.MouseHover
        If arrastrado = True Then
            FrmModificarEstadoLlanta.Show()
            Me.Enabled = False

        Else
            MsgBox("DEBE ARRASTRAR UNA LLANTA PARA PODER MODIFICAR SU ESTADO", vbCritical, "ERROR")
        End If
    End Sub

    ''' <summary>
    ''' Each AddN click records its own number N as posicionAct, with tipo_mov "Montada" and the
    ''' bus_id of the selected bus, and then opens the mounting form.
    ''' </summary>
    Private Sub Add2_Click(sender As Object, e As EventArgs) Handles Add2.Click
        unidad = cboUnidad.Text
        cad = "select bus_id from T_BUSES where bus_estado<>'Inactivo' and bus_nro='" & Replace(unidad, "'", "''") & "'"
        bus_id = cls.buscarCodigo(cad)
        tipo_mov = "Montada"
        posicionAct = 2
        FrmMontajeLlantaBusesvb.Show()
        Me.Enabled = False

    End Sub

    Private Sub Add1_Click(sender As Object, e As EventArgs) Handles Add1.Click
        unidad = cboUnidad.Text
        cad = "select bus_id from T_BUSES where bus_estado<>'Inactivo' and bus_nro='" & Replace(unidad, "'", "''") & "'"
        bus_id = cls.buscarCodigo(cad)
        tipo_mov = "Montada"
        posicionAct = 1
        FrmMontajeLlantaBusesvb.Show()
        Me.Enabled = False
    End Sub

    Private Sub Add3_Click(sender As Object, e As EventArgs) Handles Add3.Click
        unidad = cboUnidad.Text
        cad = "select bus_id from T_BUSES where bus_estado<>'Inactivo' and bus_nro='" & Replace(unidad, "'", "''") & "'"
        bus_id = cls.buscarCodigo(cad)
        tipo_mov = "Montada"
        posicionAct = 3
        FrmMontajeLlantaBusesvb.Show()
        Me.Enabled = False
    End Sub

    Private Sub Add4_Click(sender As Object, e As EventArgs) Handles Add4.Click
        unidad = cboUnidad.Text
        cad = "select bus_id from T_BUSES where bus_estado<>'Inactivo' and bus_nro='" & Replace(unidad, "'", "''") & "'"
        bus_id = cls.buscarCodigo(cad)
        tipo_mov = "Montada"
        posicionAct = 4

        FrmMontajeLlantaBusesvb.Show()
        Me.Enabled = False
    End Sub

    Private Sub Add5_Click(sender As Object, e As EventArgs) Handles Add5.Click
        unidad = cboUnidad.Text
        cad = "select bus_id from T_BUSES where bus_estado<>'Inactivo' and bus_nro='" & Replace(unidad, "'", "''") & "'"
        bus_id = cls.buscarCodigo(cad)
        tipo_mov = "Montada"
        posicionAct = 5

        FrmMontajeLlantaBusesvb.Show()
        Me.Enabled = False
    End Sub

    Private Sub Add6_Click(sender As Object, e As EventArgs) Handles Add6.Click
        unidad = cboUnidad.Text
        cad = "select bus_id from T_BUSES where bus_estado<>'Inactivo' and bus_nro='" & Replace(unidad, "'", "''") & "'"
        bus_id = cls.buscarCodigo(cad)
        tipo_mov = "Montada"
        posicionAct = 6

        FrmMontajeLlantaBusesvb.Show()
        Me.Enabled = False
    End Sub

    Private Sub Add7_Click(sender As Object, e As EventArgs) Handles Add7.Click
        unidad = cboUnidad.Text
        cad = "select bus_id from T_BUSES where bus_estado<>'Inactivo' and bus_nro='" & Replace(unidad, "'", "''") & "'"
        bus_id = cls.buscarCodigo(cad)
        tipo_mov = "Montada"
        posicionAct = 7

        FrmMontajeLlantaBusesvb.Show()
        Me.Enabled = False
    End Sub

    Private Sub Add8_Click(sender As Object, e As EventArgs) Handles Add8.Click
        unidad = cboUnidad.Text
        cad = "select bus_id from T_BUSES where bus_estado<>'Inactivo' and bus_nro='" & Replace(unidad, "'", "''") & "'"
        bus_id = cls.buscarCodigo(cad)
        tipo_mov = "Montada"
        posicionAct = 8

        FrmMontajeLlantaBusesvb.Show()
        Me.Enabled = False
    End Sub

    Private Sub Add9_Click(sender As Object, e As EventArgs) Handles Add9.Click
        unidad = cboUnidad.Text
        cad = "select bus_id from T_BUSES where bus_estado<>'Inactivo' and bus_nro='" & Replace(unidad, "'", "''") & "'"
        bus_id = cls.buscarCodigo(cad)
        tipo_mov = "Montada"
        posicionAct = 9

        FrmMontajeLlantaBusesvb.Show()
        Me.Enabled = False
    End Sub

    ''' <summary>
    ''' Needs at least one mounted tire according to the flags from the last Button1 load. A bus
    ''' change clears those flags, so pressing this right after choosing a bus, without reloading,
    ''' shows the message.
    ''' </summary>
    Private Sub btnHabilitarRotacion_Click(sender As Object, e As EventArgs) Handles btnHabilitarRotacion.Click
        If ocupado1 Or ocupado2 Or ocupado3 Or ocupado4 Or ocupado5 Or ocupado6 Or ocupado7 Or ocupado8 Or ocupado9 Then
            Add2.Visible = False
            Add1.Visible = False
            Add3.Visible = False
            Add4.Visible = False
            Add5.Visible = False
            Add6.Visible = False
            Add7.Visible = False
            Add8.Visible = False
            Add9.Visible = False
            ' The Add buttons are hidden and the tires put back before the margins appear, so only
            ' mounted tires are left to drag and each starts from its original place.
            resetLlantas()
            esconderMargenes(True)
            visualizacionOpcionesEstado(False)
        Else
            MsgBox("El bus seleccionado no tiene ninguna llanta montada para que pueda rotar de posicion", vbCritical, "NULIDAD")
        End If

    End Sub
    ''' <summary>
    ''' Returns the position whose margin box strictly contains the whole button, or 0 if none does.
    ''' margen2's box is tested first, for 2, then margen1's, for 1, and margenN for N after that. A
    ''' 120x98 box leaves 13 px of horizontal and 14 px of vertical slack around a 107x84 tire. For
    ''' example, Pic3 at (323, 17) to (430, 101) lies inside margen3 at (316, 10) to (436, 108).
    ''' Buttons and boxes all sit in Panel1, so their locations share one coordinate space.
    ''' </summary>
    Private Function buscarPosicion(llanta As Button) As Integer
        ' Each margin's box is read as location plus size on every call, so moving or resizing a
        ' margin in the designer changes the drop targets without code changes.
        Dim y1 = margen2.Location.Y
        Dim x1 = margen2.Location.X
        Dim y2 As Integer = margen2.Location.Y + margen2.Height
        Dim x2 As Integer = margen2.Location.X + margen2.Width

        Dim a1 = margen1.Location.Y
        Dim w1 = margen1.Location.X
        Dim a2 As Integer = margen1.Location.Y + margen1.Height
        Dim w2 As Integer = margen1.Location.X + margen1.Width

        Dim b1 = margen3.Location.Y
        Dim z1 = margen3.Location.X
        Dim b2 As Integer = margen3.Location.Y + margen3.Height
        Dim z2 As Integer = margen3.Location.X + margen3.Width

        Dim c1 = margen4.Location.Y
        Dim q1 = margen4.Location.X
        Dim c2 As Integer = margen4.Location.Y + margen4.Height
        Dim q2 As Integer = margen4.Location.X + margen4.Width

        Dim d1 = margen5.Location.Y
        Dim r1 = margen5.Location.X
        Dim d2 As Integer = margen5.Location.Y + margen5.Height
        Dim r2 As Integer = margen5.Location.X + margen5.Width

        Dim e1 = margen6.Location.Y
        Dim t1 = margen6.Location.X
        Dim e2 As Integer = margen6.Location.Y + margen6.Height
        Dim t2 As Integer = margen6.Location.X + margen6.Width

        Dim f1 = margen7.Location.Y
        Dim u1 = margen7.Location.X
        Dim f2 As Integer = margen7.Location.Y + margen7.Height
        Dim u2 As Integer = margen7.Location.X + margen7.Width

        Dim g1 = margen8.Location.Y
        Dim v1 = margen8.Location.X
        Dim g2 As Integer = margen8.Location.Y + margen8.Height
        Dim v2 As Integer = margen8.Location.X + margen8.Width

        Dim h1 = margen9.Location.Y
        Dim s1 = margen9.Location.X
        Dim h2 As Integer = margen9.Location.Y + margen9.Height
        Dim s2 As Integer = margen9.Location.X + margen9.Width


        ' The released button's box, taken from its current location after the drag.
        Dim y3 = llanta.Location.Y
        Dim x3 = llanta.Location.X
        Dim y4 As Integer = llanta.Location.Y + llanta.Height
        Dim x4 As Integer = llanta.Location.X + llanta.Width


        ' All comparisons are strict, so a button whose edge touches or lies on a margin's edge
        ' doesn't count as inside.
        If x3 > x1 And x4 < x2 And y3 > y1 And y4 < y2 Then
            Return 2
        End If
        If x3 > w1 And x4 < w2 And y3 > a1 And y4 < a2 Then
            Return 1
        End If
        If x3 > z1 And x4 < z2 And y3 > b1 And y4 < b2 Then
            Return 3
        End If
        If x3 > q1 And x4 < q2 And y3 > c1 And y4 < c2 Then
            Return 4
        End If
        If x3 > r1 And x4 < r2 And y3 > d1 And y4 < d2 Then
            Return 5
        End If
        If x3 > t1 And x4 < t2 And y3 > e1 And y4 < e2 Then
            Return 6
        End If
        If x3 > u1 And x4 < u2 And y3 > f1 And y4 < f2 Then
            Return 7
        End If
        If x3 > v1 And x4 < v2 And y3 > g1 And y4 < g2 Then
            Return 8
        End If
        If x3 > s1 And x4 < s2 And y3 > h1 And y4 < h2 Then
            Return 9
        End If

        ' Outside every margin; MouseUpEvent has no branch for 0, so nothing happens.
        Return 0
    End Function

    ''' <summary>
    ''' Opens the history form and disables this one, like the other child forms started here.
    ''' </summary>
    Private Sub btnHistorico_Click(sender As Object, e As EventArgs) Handles btnHistorico.Click
        FrmDatosHistoricoLlantas.Show()
        Me.Enabled = False
    End Sub


    Private Sub btnAlmacen_Click(sender As Object, e As EventArgs) Handles btnAlmacen.Click

    End Sub
End Class
