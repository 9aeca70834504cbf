''' <summary>
''' Links bus models and maintenance plans to articles and keeps the quantity of each link. Each
''' combo refills on DropDown. Picking a model or a plan resolves its id into LblIdMod or LblIdPlan
''' and reloads the link grid filtered by both combo texts. Typing at least three characters
''' searches articles, and selecting one stores its id in LblIdArt, which BtnAgregar combines with
''' the two ids to insert a link after a duplicate check. The labels act as the state shared between
''' handlers, and finishing a cell edit writes the typed quantity back.
''' </summary>
Public Class FrmModeloArticulo
    ''' <summary>
    ''' Scratch SQL text reused by every handler, so each handler overwrites it before running its
    ''' own query.
    ''' </summary>
    Dim cad As String
    Dim cls As New clsBd
    ''' <summary>
    ''' Editing control captured in EditingControlShowing; the quantity update reads its text, so it
    ''' is only set once an edit has started.
    ''' </summary>
    Dim dText As DataGridViewTextBoxEditingControl = Nothing

    Private Sub CboMoledo_DropDown(sender As Object, e As EventArgs) Handles CboMoledo.DropDown
        ' The combo is refilled each time it opens, so it lists the active models at that moment.
        cad = "Select mod_nombre  From ModeloBus where mod_estado='Activo'"
        cls.LlenarCBO(CboMoledo, cad)
    End Sub

    Private Sub CboMant_DropDown(sender As Object, e As EventArgs) Handles CboMant.DropDown
        ' The plan id lookup uses the same state and priority filter, so every name offered here
        ' can be resolved.
        cad = "Select pm_nombre From PlanMantenimiento where pm_estado='Activo' and pm_prioridad>=1"
        cls.LlenarCBO(CboMant, cad)
    End Sub

    Private Sub TxtArticulo_TextChanged(sender As Object, e As EventArgs) Handles TxtArticulo.TextChanged
        Dim art As String
        art = TxtArticulo.Text
        ' The search only runs from three characters: "fil" queries, "fi" leaves the grid as it
        ' was. Quotes are doubled so a name like O'Ring stays inside the literal.
        If art.Length > 2 Then
            cad = "Select art_id,Descripcion FRom V_Articulos where Estado='Activo' and Articulo like '%" + art.Replace("'", "''") + "%'"
            cls.LLenarGridview(DgvArticulos, cad)
        End If
    End Sub

    Private Sub CboMoledo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboMoledo.SelectedIndexChanged
        Dim mod1, pmant As String
        mod1 = CboMoledo.Text  'Modelo Bus Seleccionado
        pmant = CboMant.Text 'Plan Mantenimiento
        LblModelo.Text = mod1
        'Buscamos el Id del Modelo Bus
        cad = "Select mod_id From ModeloBus where mod_estado='Activo' and mod_nombre='" + mod1.Replace("'", "''") + "'"
        ' BtnAgregar reads this id back with Val.
        LblIdMod.Text = cls.buscarCodigo(cad)
        'Basado en el modelo buscamos sus articulos relacionados
        cad = "Select Id,Articulo,Modelo,PlanMant,Estado,Cantidad From v_ModeloArticulo where Modelo='" + mod1.Replace("'", "''") + "' and PlanMant='" + pmant.Replace("'", "''") + "'"
        ' Only rows matching both the model and the current plan text are listed.
        cls.LLenarGridview(DgvModeloArticulo, cad)
    End Sub

    Private Sub CboMant_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboMant.SelectedIndexChanged
        Dim mod1, pmant As String
        pmant = CboMant.Text 'Plan Mantenimiento
        mod1 = CboMoledo.Text  'Modelo Bus Seleccionado
        LblPLan.Text = pmant
        cad = "Select pm_id From PlanMantenimiento where pm_estado='Activo' and pm_prioridad>=1  and pm_nombre='" + pmant.Replace("'", "''") + "'"
        ' BtnAgregar reads this plan id back with Val.
        LblIdPlan.Text = cls.buscarCodigo(cad)

        'Basado en el modelo y Plan buscamos sus articulos relacionados
        cad = "Select Id,Articulo,Modelo,PlanMant,Estado,Cantidad From v_ModeloArticulo where Modelo='" + mod1.Replace("'", "''") + "' and PlanMant='" + pmant.Replace("'", "''") + "'"
        cls.LLenarGridview(DgvModeloArticulo, cad)
    End Sub

    Private Sub BtnAgregar_Click(sender As Object, e As EventArgs) Handles BtnAgregar.Click
        Dim idart, id, idmod As Integer
        Dim mod1, pmant As String
        ' Val turns an empty label into 0, so with no article picked the button does nothing.
        idart = Val(LblIdArt.Text) 'El Id Articulo
        id = Val(LblIdPlan.Text) 'El Plan mantenimiento que se selecciono
        idmod = Val(LblIdMod.Text)  'Modelo Bus Seleccionado
        pmant = CboMant.Text
        mod1 = CboMoledo.Text
        If idart > 0 Then 'Selecciono articulos
            'Revisamos que no exista la combinación que vamos a ingresar
            cad = "Select top(1) modart_id From ModeloArticulo where modart_mod_id=" & idmod & "and modart_art_id=" & idart & "and modart_pm_id=" & id
            ' Only a positive id counts as found.
            If cls.buscarCodigo(cad) > 0 Then
                MsgBox("Existe el Registro que intentas Ingresar", MsgBoxStyle.Critical, "Registro Duplicado")
            Else
                ' Argument order is model, article, plan, state.
                cad = idmod & "," & idart & "," & id & ",'Activo'"
                cls.actualizaDato("spModeloArticulo_insert " & cad)
                'Basado en el modelo y Plan buscamos sus articulos relacionados
                cad = "Select Id,Articulo,Modelo,PlanMant,Estado,Cantidad From v_ModeloArticulo where Modelo='" + mod1.Replace("'", "''") + "' and PlanMant='" + pmant.Replace("'", "''") + "'"
                ' Reload so the new link appears in the grid.
                cls.LLenarGridview(DgvModeloArticulo, cad)
            End If
        End If
    End Sub

    Private Sub DgvArticulos_SelectionChanged(sender As Object, e As EventArgs) Handles DgvArticulos.SelectionChanged
        Dim idart As Integer
        Dim art As String
        If DgvArticulos.CurrentCell Is Nothing Then Exit Sub
        ' The article id and its text feed the labels that BtnAgregar reads.
        idart = "" & DgvArticulos.Item("artid", DgvArticulos.CurrentCell.RowIndex).Value
        art = "" & DgvArticulos.Item("Articulo", DgvArticulos.CurrentCell.RowIndex).Value
        LblIdArt.Text = idart
        LblArticulo.Text = art
    End Sub

    Private Sub DgvModeloArticulo_SelectionChanged(sender As Object, e As EventArgs) Handles DgvModeloArticulo.SelectionChanged
        Dim id As Integer
        Dim art As String
        If DgvModeloArticulo.CurrentCell Is Nothing Then Exit Sub
        id = "" & DgvModeloArticulo.Item("id", DgvModeloArticulo.CurrentCell.RowIndex).Value
        art = "" & DgvModeloArticulo.Item("articulo1", DgvModeloArticulo.CurrentCell.RowIndex).Value
        LblId.Text = id
        LblArticulo.Text = art
        ' Clearing the article id stops BtnAgregar until an article is picked from the search grid
        ' again.
        LblIdArt.Text = ""
    End Sub

    Private Sub BtnElimina_Click(sender As Object, e As EventArgs) Handles BtnElimina.Click
        Dim id As Integer
        Dim mod1, pmant As String
        ' Set by selecting a row in the link grid; an empty label gives 0.
        id = Val(LblId.Text)
        pmant = CboMant.Text 'Plan Mantenimiento
        mod1 = CboMoledo.Text  'Modelo Bus Seleccionado
        ' The link row is removed by its own id, and the grid is then reloaded with the same
        ' filter.
        cad = "DELETE ModeloArticulo where modart_id =" & id
        cls.actualizaDato(cad)
        cad = "Select Id,Articulo,Modelo,PlanMant,Estado,Cantidad From v_ModeloArticulo where Modelo='" + mod1.Replace("'", "''") + "' and PlanMant='" + pmant.Replace("'", "''") + "'"
        cls.LLenarGridview(DgvModeloArticulo, cad)
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Not bound to an event; CellEndEdit calls it. Val reads the leading number of the edited
    ''' text, so "3.5" becomes 3.5 and "12x" becomes 12. The value is written with the invariant
    ''' culture, so the decimal separator is always a dot.
    ''' </summary>
    Private Sub DgvModeloArticulo_CellContentClick(sender As Object, e As DataGridViewCellEventArgs)
        Try
            Dim fila As Integer 'fila seleccionada
            Dim col As Integer 'columna seleccionada
            Dim id As Integer
            fila = DgvModeloArticulo.CurrentRow.Index 'Obtenemos la fila seleccionada
            col = DgvModeloArticulo.CurrentCell.ColumnIndex 'obtenemos la columna
            id = Val((DgvModeloArticulo.Rows(fila).Cells("id").Value.ToString()))
            cad = "update ModeloArticulo set modart_cantidad=" & Val(dText.EditingControlFormattedValue).ToString(Globalization.CultureInfo.InvariantCulture) & " where modart_id=" & id
            cls.actualizaDato(cad)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")

        End Try
      


    End Sub

    Private Sub DgvModeloArticulo_EditingControlShowing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DgvModeloArticulo.EditingControlShowing
        Dim x As Integer
        x = DgvModeloArticulo.CurrentCell.ColumnIndex       ' obtenemos la columna seleccionada
        dText = e.Control   ' obtenemos el control
        ' The handler is added each time an editor appears, and CellEndEdit removes it so the
        ' handlers do not pile up on the reused control.
        AddHandler dText.KeyPress, AddressOf Me.dText_KeyPress


    End Sub

    Private Sub DgvModeloArticulo_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgvModeloArticulo.CellEndEdit
        Dim x As Integer

        x = DgvModeloArticulo.CurrentCell.ColumnIndex

        ' Detach before saving so the next edit starts with a single handler.
        RemoveHandler dText.KeyPress, AddressOf Me.dText_KeyPress
        Call DgvModeloArticulo_CellContentClick(sender, e)

    End Sub
    Private Sub dText_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        ' Typed characters are uppercased as they are entered.
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub FrmModeloArticulo_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
