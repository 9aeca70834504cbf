''' <summary>
''' Maintains maintenance-plan rows for bus models, each pairing a model, an activity, a plan, a
''' maximum km, an alarm km and alert days. Load fills the lookup combos from name columns and the
''' grid from V_PlanManteModelo. Selecting a grid row copies its values into the edit fields. Nuevo
''' or Modificar set xnew and enable Grupo1, and Guardar then turns the three chosen names back into
''' ids and calls the insert or update procedure before reloading the grid for that model. The text
''' boxes and the search combo rebuild the grid query, doubling any single quote in user text so a
''' name with one quote still matches.
''' </summary>
Public Class FrmPlanMante
    Dim ctrl As New clsBd
    ''' <summary>
    ''' Decides whether Guardar inserts (True) or updates the row whose id is in lblId (False). It
    ''' starts False, is set by Nuevo and Modificar, and goes back to True after each save or
    ''' delete.
    ''' </summary>
    Dim xnew As Boolean
    Dim xmodelo As String

    Private Sub FrmPlanMante_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim xcmd As String

        xcmd = "Select concepto_nombre From Conceptos Order by 1 "
        ctrl.LlenarCBO(cboConceptos, xcmd)

        xcmd = "Select pm_nombre From PlanMantenimiento Order by 1 "
        ctrl.LlenarCBO(cboPlan, xcmd)

        xcmd = "Select mod_nombre From ModeloBus Order by 1"
        ctrl.LlenarCBO(cboModelo, xcmd)

        xcmd = "Select mod_nombre From ModeloBus Order by 1"
        ctrl.LlenarCBO(cboBuscarMod, xcmd)

        VerDatos()
    End Sub

    Private Sub VerDatos()
        Dim xcmd As String
        xcmd = "Select Id,Modelo,Actividad,Area,Sistema,PlanM,Km_Maximo,Km_Alarma,Alerta_Dias From V_PlanManteModelo"
        ctrl.LLenarGridview(DgvPlanMante, xcmd)
    End Sub

    Private Sub VerporModelo(ByVal modelo As Object)
        Dim xcmd As String
        ' Filters on the exact model text, so a blank model returns no rows.
        xcmd = "Select Id,Modelo,Actividad,Area,Sistema,PlanM,Km_Maximo,Km_Alarma,Alerta_Dias From V_PlanManteModelo where Modelo='" & Replace(CStr(modelo), "'", "''") & "'"
        ctrl.LLenarGridview(DgvPlanMante, xcmd)
    End Sub

    Private Sub btnGuardar_Click(sender As Object, e As EventArgs) Handles btnGuardar.Click

        Dim xlblId As Long
        Dim asql As String
        Dim xs As String
        Dim xmodeloId, xconceptoId, xplanId As Integer
        Dim xkmaximo, xkmsaviso As Long
        Dim xdia As Integer

        'Datos para programar
        asql = "Select mod_id From ModeloBus Where mod_Nombre='" & cboModelo.Text.Replace("'", "''") & "'"
        ' Each id is found by matching the exact name typed or picked in the combo, so the text
        ' must equal a stored name.
        xmodeloId = ctrl.buscarCodigo(asql)

        asql = "Select concepto_id From Conceptos Where concepto_Nombre='" & cboConceptos.Text.Replace("'", "''") & "'"
        xconceptoId = ctrl.buscarCodigo(asql)

        asql = "Select pm_id From PlanMantenimiento Where pm_Nombre='" & cboPlan.Text.Replace("'", "''") & "'"
        xplanId = ctrl.buscarCodigo(asql)

        ' Val reads only the leading number and skips spaces, so "12 500" gives 12500 and empty or
        ' non-numeric text gives 0. The Double is rounded when stored in xdia.
        xkmaximo = Val(txtkmsmaximo.Text)
        xkmsaviso = Val(txtkmsaviso.Text)
        xdia = Val(txtdias.Text)
        If xnew Then
            ' The procedure takes its arguments by position: model, activity, plan, km maximum, km
            ' alarm, days. The update call prepends the id, so both lists must keep this order.
            ' The values are numbers, so they go in without quotes.
            xs = xmodeloId & "," & xconceptoId & "," & xplanId & "," & xkmaximo & "," & xkmsaviso & "," & xdia
            lblId.Text = ctrl.actualizaDato2("sp_PlanMante_insert " & xs)
        Else
            xlblId = Val(lblId.Text)
            xs = xlblId & "," & xmodeloId & "," & xconceptoId & "," & xplanId & "," & xkmaximo & "," & xkmsaviso & "," & xdia
            lblId.Text = ctrl.actualizaDato2("sp_PlanMante_update " & xs)
        End If
        ' Reselects the current grid row. If the grid has no current row, the exception is
        ' swallowed and the reload below still runs.
        Try
            Dim index As Long
            index = DgvPlanMante.CurrentRow.Index
            DgvPlanMante.Rows.Item(index).Selected = True
            DgvPlanMante.CurrentCell = DgvPlanMante.Rows.Item(index).Cells(0)
        Catch ex As Exception
        End Try
        ' After saving, the grid shows only the rows for the saved model, and the next Guardar
        ' inserts unless Modificar is pressed again.
        VerporModelo(cboModelo.Text)
        xnew = True

        Grupo1.Enabled = False
    End Sub
    ''' <summary>
    ''' Also blanks lblId, so a following update or delete reads an id of 0.
    ''' </summary>
    Private Sub limpiar()
        txtkmsaviso.Text = ""
        cboModelo.Text = ""
        cboConceptos.Text = ""
        cboPlan.Text = ""
        txtkmsmaximo.Text = ""
        txtdias.Text = ""
        lblId.Text = ""


    End Sub
    Private Sub cmdNuevo_Click(sender As Object, e As EventArgs) Handles cmdNuevo.Click
        xnew = True
        limpiar()
        Grupo1.Enabled = True
    End Sub

    Private Sub cboModelo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboModelo.SelectedIndexChanged
    End Sub


    Private Sub cboBuscarMod_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboBuscarMod.SelectedIndexChanged
        Dim modelo As String
        modelo = cboBuscarMod.Text
        VerporModelo(modelo)
    End Sub

    ''' <summary>
    ''' Matches the plan text anywhere in PlanM. Empty text gives '%%', which lists every row with a
    ''' non-null plan.
    ''' </summary>
    Private Sub txttpm_TextChanged(sender As Object, e As EventArgs) Handles txttpm.TextChanged
        Dim xbuscar As String
        Dim xcmd As String
        xbuscar = txttpm.Text()

        xcmd = "Select Id,Modelo,Actividad,Area,Sistema,PlanM,Km_Maximo,Km_Alarma,Alerta_Dias  from V_PlanManteModelo where PlanM like '%" & xbuscar.Replace("'", "''") & "%'"
        ctrl.LLenarGridview(DgvPlanMante, xcmd)


    End Sub

    Private Sub TxtActiv_TextChanged(sender As Object, e As EventArgs) Handles TxtActiv.TextChanged
        Dim xbuscar As String
        Dim xcmd As String
        xbuscar = TxtActiv.Text()

        xcmd = "Select Id,Modelo,Actividad,Area,Sistema,PlanM,Km_Maximo,Km_Alarma,Alerta_Dias from V_PlanManteModelo where Actividad like '%" & xbuscar.Replace("'", "''") & "%'"
        ctrl.LLenarGridview(DgvPlanMante, xcmd)

    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs)

    End Sub

    Private Sub DataGridView1_DoubleClick(sender As Object, e As EventArgs)
        Dim modelo As String
        modelo = DgvPlanMante.Item("Modelo", DgvPlanMante.CurrentCell.RowIndex).Value
        cboModelo.Text = modelo
    End Sub

    Private Sub btnModificar_Click(sender As Object, e As EventArgs) Handles btnModificar.Click
        xmodelo = cboBuscarMod.Text
        xnew = False
        Grupo1.Enabled = True
    End Sub


    Private Sub DgvPlanMante_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DgvPlanMante.CellValueChanged

    End Sub

    Private Sub DgvPlanMante_DataError1(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs) Handles DgvPlanMante.DataError
        ' Shows the bound column name and the error text in a message box.
        Dim columna As DataGridViewColumn = DgvPlanMante.Columns(e.ColumnIndex)
        Dim mensaje = "Error en la columna: " & columna.DataPropertyName & vbLf & e.Exception.Message
        MessageBox.Show(mensaje, "Error de edición", MessageBoxButtons.OK)
        e.Cancel = False
    End Sub

    Private Sub DgvPlanMante_SelectionChanged(sender As Object, e As EventArgs) Handles DgvPlanMante.SelectionChanged
        Dim Id As Integer
        Dim modeloid, actividadid, planmante, kms, kmsaviso, diasaviso As String
        If DgvPlanMante.CurrentCell Is Nothing Then Exit Sub
        ' Cells are read by position, matching the SELECT order Id, Modelo, Actividad, Area,
        ' Sistema, PlanM, Km_Maximo, Km_Alarma, Alerta_Dias, so changing that column order breaks
        ' this mapping. Area and Sistema (3 and 4) are skipped.
        Id = DgvPlanMante(0, DgvPlanMante.CurrentCell.RowIndex).Value
        modeloid = DgvPlanMante(1, DgvPlanMante.CurrentCell.RowIndex).Value
        ' Prefixing "" turns a DBNull cell into empty text instead of failing the String
        ' assignment.
        actividadid = "" & DgvPlanMante(2, DgvPlanMante.CurrentCell.RowIndex).Value
        planmante = "" & DgvPlanMante(5, DgvPlanMante.CurrentCell.RowIndex).Value
        kms = "" & DgvPlanMante(6, DgvPlanMante.CurrentCell.RowIndex).Value
        kmsaviso = "" & DgvPlanMante(7, DgvPlanMante.CurrentCell.RowIndex).Value
        diasaviso = "" & DgvPlanMante(8, DgvPlanMante.CurrentCell.RowIndex).Value

        Try
            lblId.Text = Id
            cboModelo.Text = modeloid
            cboConceptos.Text = actividadid
            cboPlan.Text = planmante
            txtkmsmaximo.Text = kms
            txtkmsaviso.Text = kmsaviso
            txtdias.Text = diasaviso
        Catch vError As Exception

        End Try
    End Sub

    Private Sub btnActividad_Click(sender As Object, e As EventArgs) Handles btnActividad.Click

        Dim xcmd As String
        ' ShowDialog returns when the form closes, so the reload below brings in the activities
        ' added there. A copy of its own opens even while the shared catalogue is shown.
        Dim frm As New frmConceptos
        frm.ShowDialog()
        'Actualzando los datos de actividades
        xcmd = "Select concepto_nombre From Conceptos Order by 1 "
        ' Rebuilt after the dialog closes, so activities added there can be chosen at once.
        ctrl.LlenarCBO(cboConceptos, xcmd)

    End Sub


    Private Sub btncerrar_Click(sender As Object, e As EventArgs) Handles btncerrar.Click
        Close()
    End Sub

    Private Sub BtnDelete_Click(sender As Object, e As EventArgs) Handles BtnDelete.Click
        Dim xlblId As Integer
        Dim xs As String

        ' Deletes the row whose id is shown in lblId, and an empty label gives id 0. The grid is
        ' then reloaded for the model in cboModelo.
        xlblId = Val(lblId.Text)
        xs = xlblId
        lblId.Text = ctrl.actualizaDato2("sp_PlanMante_Delete " & xs)
        VerporModelo(cboModelo.Text)

        xnew = True

    End Sub
End Class
