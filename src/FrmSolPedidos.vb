''' <summary>
''' Lets an employee sign in with a code for a chosen workshop area, then browse work orders and add
''' or remove the activities and parts requested for the selected order in that area.
''' Btnsiguiente_Click checks the code against T_Privempleado, stores "id|name" in lblsolicitante,
''' shows the activities tab and loads recent orders. Selecting a DgvOTs row fills the detail labels
''' and reloads the activity and part grids. The shared Area_Id field, set by the area option
''' handlers, filters those grids and is passed to the child dialogs, so an area must be chosen
''' first. Every query runs through the one clsBd instance in cls.
''' </summary>
Public Class FrmSolPedidos
    ''' <summary>
    ''' 1 to 4 are the workshop areas and 5 is the supervisor fallback; 100 marks the supervisor
    ''' option at sign-in. The add buttons accept only 1 to 4.
    ''' </summary>
    Dim Area_Id As Integer
    Dim areataller As String
    Dim cls As New clsBd
    Private Sub BtnVer_Click(sender As Object, e As EventArgs) Handles BtnVer.Click
        Dim bus As String = txtNBus.Text.Trim
        ' Same search as typing in txtNBus; the text is trimmed before filtering.
        Call ListarOrdenesTrabajos(bus)
    End Sub

    Private Sub FrmSolPedidos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Detaching the page from its parent removes it from TabControl1, which hides activities
        ' until a sign-in reattaches it.
        TabControl1.SelectedIndex = 0
        tabactividades.Parent = Nothing
    End Sub
    Private Sub txtNBus_TextChanged(sender As Object, e As EventArgs) Handles txtNBus.TextChanged
        ' Runs on every keystroke, so the order grid is re-queried as the bus number is typed.
        Dim bus As String = txtNBus.Text.Trim
        Call ListarOrdenesTrabajos(bus)

    End Sub

    Private Sub DgvOTs_DoubleClick(sender As Object, e As EventArgs)
        Try

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btnAgregarRepuesto_Click(sender As Object, e As EventArgs) Handles btnAgregarRepuesto.Click
        ' Rejects 0 (no area chosen yet) and also 5 or 100, so a supervisor must pick one of the
        ' four sub-areas before adding.
        If Area_Id = 0 Or Area_Id > 4 Then
            MsgBox("Elija una de las 4 areas para asignar el repuesto ", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Dim otid As Long
        ' lblsolicitante holds the "id|name" text written at sign-in, so datos(0) is the employee
        ' id.
        Dim datos As String() = lblsolicitante.Text.Split("|"c)

        Dim Forma As New FrmRegRepuestosOT
        ' Needs a current cell in DgvOTs; the order id comes from that row's NroOt column.
        otid = CInt(DgvOTs("NroOt", DgvOTs.CurrentCell.RowIndex).Value)
        Forma.Ot_Id = otid
        Forma.Area_Id = Area_Id
        ' Val skips the leading space that Str adds at sign-in, so " 25" gives 25.
        Forma.xemp_id = Val(datos(0))
        Forma.Location = New Point(txtNBus.Location.X, lblactividades.Location.Y + 20)
        ' ShowDialog blocks until the parts dialog closes, so the reload below sees any rows it
        ' saved.
        Forma.ShowDialog()
        Forma.Dispose()

        Call ListarRepuestosOT(otid, Area_Id)

    End Sub

    Private Sub btnAgregarActividad_Click(sender As Object, e As EventArgs) Handles btnAgregarActividad.Click
        If Area_Id = 0 Or Area_Id > 4 Then
            MsgBox("Elija una de las 4 areas para asignar el repuesto ", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' Fields on the default FrmBuscarActividad instance are set before it is shown; after
        ' Dispose the next access creates a fresh default instance.
        FrmBuscarActividad.modelo = DgvOTs("Modelo", DgvOTs.CurrentCell.RowIndex).Value
        Dim otid As Long = DgvOTs("NroOt", DgvOTs.CurrentCell.RowIndex).Value
        FrmBuscarActividad.otid = otid
        FrmBuscarActividad.area_id = Area_Id
        FrmBuscarActividad.form = "SOLICITUD_PEDIDOS"
        FrmBuscarActividad.ShowDialog()
        FrmBuscarActividad.Dispose()

        ' Refresh so activities added in the dialog appear for this order and the current Area_Id.
        Call ListarActividadesOT(otid)

    End Sub

    Private Sub btnQuitarRepuesto_Click(sender As Object, e As EventArgs) Handles btnQuitarRepuesto.Click
        Dim solid As Integer
        Dim ot_id As Long


        Try

            ' Only acts when the parts grid has a current row.
            If DgvRepuestosOTs.CurrentCell.RowIndex > -1 Then
                Dim respuesta As MsgBoxResult = MsgBox("Desea eliminar el regisgtro ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "A D V E R T E N C I A")


                If respuesta = vbNo Then
                    Exit Sub
                Else
                    ' Column 0 is sol_id, the first field ListarRepuestosOT selects.
                    solid = DgvRepuestosOTs.Item(0, DgvRepuestosOTs.CurrentCell.RowIndex).Value
                    Dim estado As String = DgvRepuestosOTs("sol_estado", DgvRepuestosOTs.CurrentCell.RowIndex).Value
                    ot_id = DgvOTs.Item(0, DgvOTs.CurrentCell.RowIndex).Value
                    ' Only requests still in NUEVO state are deleted; rows in any other state are
                    ' left without a message.
                    If UCase(estado) = "NUEVO" Then
                        Dim sql_quitar_salida As String = "Delete From OTSOLRPTOS "

                        ' The WHERE clause repeats the NUEVO check, so the database also refuses
                        ' to remove a request whose state changed in the meantime.
                        sql_quitar_salida &= "Where sol_estado='NUEVO' And sol_id=" & solid

                        cls.actualizaDato(sql_quitar_salida)
                        ' The order id is read from DgvOTs column 0 (NroOt) to reload the parts
                        ' list for the same order and area.
                        Call ListarRepuestosOT(ot_id, Area_Id)
                    End If

                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btnQuitarActividad_Click(sender As Object, e As EventArgs) Handles btnQuitarActividad.Click
        Dim act_id As Long
        Dim ot_id As Long
        Dim mensaje As Object


        Try

            If DgvActividadesOTs.CurrentCell.RowIndex > -1 Then

                ' Val returns 0 for a non-numeric cell rather than throwing.
                act_id = Val(DgvActividadesOTs("Actividad_id", DgvActividadesOTs.CurrentCell.RowIndex).Value)
                ' The order id is taken from the activity row itself, not from DgvOTs.
                ot_id = CInt(DgvActividadesOTs("OT", DgvActividadesOTs.CurrentCell.RowIndex).Value)
                mensaje = MsgBox("Desea eliminar la actividad?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ADVERTENCIA")
                If mensaje = MsgBoxResult.Yes Then
                    ' Deletes and then reloads only when the delete reports success.
                    Call EliminarActividadOT(ot_id, act_id)
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub ListarOrdenesTrabajos(bus As String)
        ' Every listing shares these seven columns, which the handlers read by name (NroOt, Placa,
        ' FechaIng, Estado, Modelo).
        Dim SQL As String = "Select  NroOt, Bus, Placa, Estado, FechaIng, Modelo,Taller From V_Ot "
        ' An empty filter shows only orders opened today or yesterday (DATEDIFF of 0 or 1 days)
        ' that are opened or in progress; Like '%%' matches any bus.
        If bus = "" Then
            SQL &= "Where (DATEDIFF(day, FechaIng,Getdate()) Between 0 And 1) And (Estado='OT Aperturada' OR Estado='OT En Proceso') And   Bus Like '%" & bus.Replace("'", "''") & "%'"
        ElseIf bus = "T001" Then
            SQL &= "Where bus='T001'"
        Else
            ' Any other text lists open or in-progress orders of any date whose bus contains it;
            ' quotes are doubled, so O'x becomes O''x.
            SQL &= "Where (Estado='OT Aperturada' OR Estado='OT En Proceso')  And Bus Like '%" & bus.Replace("'", "''") & "%'"

        End If
        cls.LLenarGridview(DgvOTs, SQL)

    End Sub
    ''' <summary>
    ''' Filters by the Area_Id field rather than a parameter, so the area must be set before
    ''' calling.
    ''' </summary>
    Public Sub ListarActividadesOT(ot_id As Integer)

        Dim SQL As String = "Select Act_id,Actividad,OT,Estado,Area   from V_OTActividades"

        SQL &= " Where OT=" & ot_id.ToString & " And area_id=" & Area_Id.ToString

        cls.LLenarGridview(DgvActividadesOTs, SQL)

    End Sub
    ''' <summary>
    ''' Unlike ListarActividadesOT, the area is passed in, letting callers choose it explicitly.
    ''' </summary>
    Public Sub ListarRepuestosOT(ot_id As Integer, area_id As Integer)
        Dim SQL As String = "select sol_id,Repuesto, cantSol,EstadoSol  From V_OTSolRptos  Where OT=" & ot_id & " And area_id=" & area_id
        cls.LLenarGridview(DgvRepuestosOTs, SQL)


    End Sub
    ''' <summary>
    ''' Both keys are needed because an activity id is removed only from the given order.
    ''' </summary>
    Private Sub EliminarActividadOT(ot_id As Integer, act_id As Integer)
        Dim SQL As String = "Delete From OTActividades "
        SQL &= "Where Act_ot_id=" & ot_id.ToString & " and act_id=" & act_id.ToString
        If cls.actualizaQuery(SQL) Then
            Call ListarActividadesOT(ot_id)
        End If
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both when a button is checked and when it is unchecked, so each area
    ''' handler re-derives Area_Id from whichever option is checked now instead of assuming its own.
    ''' </summary>
    Private Sub rbCarroceria_CheckedChanged(sender As Object, e As EventArgs) Handles rbCarroceria.CheckedChanged
        TXTCODIGO.Enabled = True

        ' Set on every change of this button, checked or unchecked.
        areataller = "CARROCERIA"

        TXTCODIGO.Focus()
        If rbCarroceria.Checked = True Then
            Area_Id = 1
            Exit Sub
        End If
        If rbElectrica.Checked = True Then
            Area_Id = 2
            Exit Sub
        End If
        If rbMecanica.Checked = True Then
            Area_Id = 3
            Exit Sub
        End If
        If rbPintura.Checked = True Then
            Area_Id = 4

            Exit Sub
        End If
        If optSupervisor.Checked = True Then
            Area_Id = 5

            Exit Sub
        End If
        Exit Sub


    End Sub

    Private Sub rbElectrica_CheckedChanged(sender As Object, e As EventArgs) Handles rbElectrica.CheckedChanged
        TXTCODIGO.Enabled = True

        areataller = "ELECTRICIDAD"


        TXTCODIGO.Focus()
        If rbCarroceria.Checked = True Then
            Area_Id = 1
            Exit Sub
        End If
        If rbElectrica.Checked = True Then
            Area_Id = 2
            Exit Sub
        End If
        If rbMecanica.Checked = True Then
            Area_Id = 3
            Exit Sub
        End If
        If rbPintura.Checked = True Then
            Area_Id = 4

            Exit Sub
        End If
        If optSupervisor.Checked = True Then
            Area_Id = 5

            Exit Sub
        End If
        ' Reached only when none of the five options is checked.
        MessageBox.Show("Seleccionar Area de Trabajo")
        Exit Sub

    End Sub

    Private Sub rbMecanica_CheckedChanged(sender As Object, e As EventArgs) Handles rbMecanica.CheckedChanged
        TXTCODIGO.Enabled = True

        areataller = "MECANICA"
        ' Same mapping as the other area handlers, written as one If chain; focus moves only once
        ' an area is found.
        If rbCarroceria.Checked = True Then
            Area_Id = 1
        ElseIf rbElectrica.Checked = True Then
            Area_Id = 2
        ElseIf rbMecanica.Checked = True Then
            Area_Id = 3
        ElseIf rbPintura.Checked = True Then
            Area_Id = 4

        ElseIf optSupervisor.Checked = True Then
            Area_Id = 5

        Else
            MessageBox.Show("Seleccionar Area de Trabajo")
            Exit Sub
        End If

        TXTCODIGO.Focus()
    End Sub

    Private Sub rbPintura_CheckedChanged(sender As Object, e As EventArgs) Handles rbPintura.CheckedChanged
        TXTCODIGO.Enabled = True

        areataller = "PINTURA"

        TXTCODIGO.Focus()

        ' Besides the area, this handler refreshes the order labels from the current DgvOTs row
        ' and enables the edit buttons; any exception, such as no current row, is caught and
        ' ignored.
        Try
            lblPlaca.Text = DgvOTs("Placa", DgvOTs.CurrentCell.RowIndex).Value
            lblFechaApertura.Text = DgvOTs("FechaIng", DgvOTs.CurrentCell.RowIndex).Value
            lblEstadoOT.Text = DgvOTs("Estado", DgvOTs.CurrentCell.RowIndex).Value

            btnAgregarActividad.Enabled = True
            btnQuitarActividad.Enabled = True
            btnAgregarRepuesto.Enabled = True
            btnQuitarRepuesto.Enabled = True
            If rbCarroceria.Checked = True Then
                Area_Id = 1
                Exit Sub
            End If
            If rbElectrica.Checked = True Then
                Area_Id = 2
                Exit Sub
            End If
            If rbMecanica.Checked = True Then
                Area_Id = 3
                Exit Sub
            End If
            If rbPintura.Checked = True Then
                Area_Id = 4

                Exit Sub
            End If
            If optSupervisor.Checked = True Then
                Area_Id = 5

                Exit Sub
            End If
            MessageBox.Show("Seleccionar Area de Trabajo")
            Exit Sub
        Catch ex As Exception

        End Try
        Exit Sub

    End Sub
    Private Sub rbOtro_CheckedChanged(sender As Object, e As EventArgs) Handles optSupervisor.CheckedChanged
        TXTCODIGO.Enabled = True
        TXTCODIGO.Focus()
        ' 100 sends the next sign-in through the privileged check instead of the per-area code.
        Area_Id = 100

        areataller = "TODOS"
    End Sub

    Private Sub TXTCODIGO_KeyDown(sender As Object, e As KeyEventArgs) Handles TXTCODIGO.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter in the code box acts like pressing the sign-in button.
            Call Btnsiguiente_Click(sender, e)
        End If
    End Sub

    Private Sub Btnsiguiente_Click(sender As Object, e As EventArgs) Handles Btnsiguiente.Click
        Dim sql As String
        Dim cod As String = TXTCODIGO.Text
        Dim empid As Integer
        ' The supervisor path checks priv_clave and allows only the four listed priv_local values;
        ' the area path below checks priv_clave2 and the chosen area name.
        If Area_Id = 100 Then

            sql = "Select emp_id From T_Privempleado " &
                      "Where priv_estado='Activo' And priv_clave='" & cod.Replace("'", "''") & "' and (priv_local ='Sistemas' Or priv_local ='Administracion' Or priv_local ='Logistica' or priv_local ='Operaciones')"

            ' A result of 0 is treated as no matching active employee.
            empid = cls.buscarDato(sql)
            GrupoTaller.Visible = True
            If empid = 0 Then
                MsgBox("Empleado no Autorizado o Clave incorrecta")
                TXTCODIGO.Focus()
                Exit Sub
            Else
                sql = "Select emp_datos From V_Empleado Where emp_id=" & empid
                tabactividades.Parent = TabControl1
                ' Str puts a leading space before positive numbers, so id 25 is stored as "
                ' 25|name"; readers parse it with Val.
                lblsolicitante.Text = Str(empid) & "|" & cls.buscarDatostr(sql)

                lblarea.Text = "Almacen"
                TabControl1.SelectedIndex = 1
                btncerrar.Text = "Cerrar Sesión"

                ListarOrdenesTrabajos("")
                Exit Sub
            End If
        End If

        sql = "Select emp_id From T_Privempleado " &
                  "Where priv_estado='Activo' And priv_clave2='" & cod.Replace("'", "''") & "' and priv_areaEmpresarial ='" & areataller & "'"

        ' An empty code ends sign-in silently before any lookup.
        If cod = "" Then
            Exit Sub
        End If
        empid = cls.buscarDato(sql)
        If empid = 0 Then
            MsgBox("Empleado no Registrado o Clave incorrecta")
            TXTCODIGO.Focus()
            Exit Sub
        End If
        sql = "Select emp_datos From V_Empleado Where emp_id=" & empid
        tabactividades.Parent = TabControl1
        lblsolicitante.Text = Str(empid) & "|" & cls.buscarDatostr(sql)

        lblarea.Text = areataller
        TabControl1.SelectedIndex = 1
        btncerrar.Text = "Cerrar Sesión"

        ListarOrdenesTrabajos("")
        ' On the area path GrupoTaller is hidden; the supervisor path above shows it.
        GrupoTaller.Visible = False

    End Sub

    Private Sub DgvOTs_SelectionChanged(sender As Object, e As EventArgs) Handles DgvOTs.SelectionChanged
        Dim datos As String() = lblsolicitante.Text.Split("|"c)
        ' Selection changes also fire while the grid is being refilled or cleared, when there may
        ' be no current cell.
        If DgvOTs.CurrentCell Is Nothing Then Exit Sub

        lblPlaca.Text = DgvOTs("Placa", DgvOTs.CurrentCell.RowIndex).Value
        lblFechaApertura.Text = DgvOTs("FechaIng", DgvOTs.CurrentCell.RowIndex).Value
        lblEstadoOT.Text = DgvOTs("Estado", DgvOTs.CurrentCell.RowIndex).Value


        btnAgregarActividad.Enabled = True
        btnQuitarActividad.Enabled = True
        btnAgregarRepuesto.Enabled = True
        btnQuitarRepuesto.Enabled = True

        If rbCarroceria.Checked = True Then
            Area_Id = 1

        ElseIf rbElectrica.Checked = True Then
            Area_Id = 2

        ElseIf rbMecanica.Checked = True Then
            Area_Id = 3

        ElseIf rbPintura.Checked = True Then
            Area_Id = 4

        ElseIf optSupervisor.Checked = True Then
            ' A supervisor's area comes from the sub-area options; e.g. with optMeca checked it is
            ' 3, and with none checked it is 5.
            Area_Id = If(optCarro.Checked, 1, If(optElectrico.Checked, 2, If(optMeca.Checked, 3, If(optPintura.Checked, 4, 5))))


        Else
            MessageBox.Show("Seleccionar Area de Trabajo")
            Exit Sub
        End If

        Dim otid As Integer = DgvOTs("NroOt", DgvOTs.CurrentCell.RowIndex).Value
        Dim empid As Integer = Val(datos(0))
        Call ListarActividadesOT(otid)
        ' Both grids follow the selected order; parts use the Area_Id just computed.
        Call ListarRepuestosOT(otid, Area_Id)


    End Sub

    Private Sub btncerrar_Click(sender As Object, e As EventArgs) Handles btncerrar.Click
        ' The button doubles as close and sign-out: "Cerrar" closes the form, any other text signs
        ' out.
        If UCase(btncerrar.Text) = "CERRAR" Then
            Me.Close()
        Else
            btncerrar.Text = "Cerrar"
            ' Sign-out clears the code and requester and hides the activities tab; Area_Id and the
            ' option selections are kept.
            TXTCODIGO.Text = ""
            lblsolicitante.Text = ""
            tabactividades.Parent = Nothing

            TabControl1.SelectedIndex = 0

        End If


    End Sub

    Private Sub TXTCODIGO_TextChanged(sender As Object, e As EventArgs) Handles TXTCODIGO.TextChanged

    End Sub

    Private Sub DgvOTs_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvOTs.CellContentClick

    End Sub

    ''' <summary>
    ''' Unlike the normal search, this includes closed orders: anything opened in the last 5 days
    ''' that is not annulled. The text is not trimmed here.
    ''' </summary>
    Private Sub btnverOtcerrada_Click(sender As Object, e As EventArgs) Handles btnverOtcerrada.Click
        Dim bus As String = txtNBus.Text
        Dim SQL As String = "Select  NroOt, Bus, Placa, Estado, FechaIng, Modelo,Taller From V_Ot "
        If bus = "" Then
            SQL &= "Where (DATEDIFF(day, FechaIng,Getdate()) Between 0 And 5) And (Estado<>'OT Anulada') And   Bus Like '%" & bus.Replace("'", "''") & "%'"
        ElseIf bus = "T001" Then
            SQL &= "Where bus='T001'"
        Else

            SQL &= "Where (DATEDIFF(day, FechaIng,Getdate()) Between 0 And 5) And (Estado<>'OT Anulada')  And Bus Like '%" & bus.Replace("'", "''") & "%'"

        End If
        cls.LLenarGridview(DgvOTs, SQL)

    End Sub

    Private Sub lblnbus_Click(sender As Object, e As EventArgs) Handles lblnbus.Click

    End Sub

    Private Sub optMeca_CheckedChanged(sender As Object, e As EventArgs) Handles optMeca.CheckedChanged
        ' These sub-area options set Area_Id directly on every change; DgvOTs_SelectionChanged
        ' recomputes it from their Checked state.
        Area_Id = 3
    End Sub

    Private Sub optCarro_CheckedChanged(sender As Object, e As EventArgs) Handles optCarro.CheckedChanged
        Area_Id = 1
    End Sub

    Private Sub optElectrico_CheckedChanged(sender As Object, e As EventArgs) Handles optElectrico.CheckedChanged
        Area_Id = 2
    End Sub

    Private Sub optPintura_CheckedChanged(sender As Object, e As EventArgs) Handles optPintura.CheckedChanged
        Area_Id = 4
    End Sub

    Private Sub btnVerPedidosAnteriores_Click(sender As Object, e As EventArgs) Handles btnVerPedidosAnteriores.Click
        Dim bus As String = txtNBus.Text
        Dim otid As Integer, bus_id As String
        ' Order id and bus come from columns 0 and 1 of the current order row, replacing the value
        ' read from txtNBus.
        otid = DgvOTs.Item(0, DgvOTs.CurrentCell.RowIndex).Value
        bus = DgvOTs.Item(1, DgvOTs.CurrentCell.RowIndex).Value
        ' An order id of 0 stops with an error instead of opening the transfer dialog.
        If otid = 0 Then
            MsgBox("Escriba un numero de Unidad (BUS) en el casillero NroBUS y seleccion una OT", MsgBoxStyle.Critical, "E R R O R")
            Exit Sub
        End If
        ' The Integer is converted implicitly to text for the label of the default dialog
        ' instance, which is filled before it is shown.
        FrmtrasladoPedidosOT.LbOT.Text = otid
        FrmtrasladoPedidosOT.LbUnidad.Text = bus
        FrmtrasladoPedidosOT.ShowDialog()
        FrmtrasladoPedidosOT.Dispose()
    End Sub
End Class
