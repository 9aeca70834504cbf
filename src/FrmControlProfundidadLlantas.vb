' Lets the user pick an active bus unit, lists the tires mounted on it through a stored procedure,
' and shows a tire's depth history when its row is clicked. The search fills the tire grid. A
' click there fills the history grid. Double-clicking the first history row, or pressing Agregar,
' writes a stored-procedure call into the public cadenaq field, disables this form and shows
' another form that can read cadenaq. Both grid handlers depend on a prior search having loaded
' data.
Imports System.Windows.Forms.DataVisualization.Charting

Public Class FrmControlProfundidadLlantas
    Dim cls As New clsBd
    Dim cad As String
    Public cadenaq As String
    Private Sub cboUnidad_DropDown()
        ' Groups to drop duplicate unit numbers. Numeric values are left-padded with zeros to 10
        ' characters so they sort by value, e.g. '9' becomes '0000000009' and comes before '10' as
        ' '0000000010'. Non-numeric ones are padded with 'A' instead.
        cad = "
        select bus_nro
        from T_BUSES
        where bus_estado<>'Inactivo'
        group by bus_nro
        order by CASE WHEN ISNUMERIC(bus_nro) = 1
        THEN RIGHT( '0000000000' + bus_nro, 10 )
        ELSE RIGHT( 'AAAAAAAAAA' + bus_nro, 10 ) END
        "
        cls.LlenarCBO(cboUnidad, cad)
    End Sub

    Private Sub FrmControlProfundidadLlantas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call cboUnidad_DropDown()
        ' Needs at least one active unit in the list, since index 0 does not exist on an empty
        ' combo.
        cboUnidad.SelectedIndex = 0
        cboUnidad.DropDownStyle = ComboBoxStyle.DropDownList
    End Sub

    ''' <summary>
    ''' Optional parameters let this handler also be called from code with no arguments.
    ''' </summary>
    Sub btnBuscar_Click(Optional sender As System.Object = Nothing, Optional e As System.EventArgs = Nothing) Handles btnBuscar.Click

        ' Clears both grids so history from the previously searched unit is not left on screen.
        DataGridViewHistorial.DataSource = Nothing
        DataGridViewProfundidad.DataSource = Nothing
        ' Doubling single quotes keeps a unit number containing an apostrophe inside the SQL
        ' string literal.
        cad = "sptt_searchPositionsLlantasProfundidad '" & Replace(cboUnidad.Text, "'", "''") & "'"
        cls.LLenarGridview(DataGridViewProfundidad, cad)

        If DataGridViewProfundidad.Rows.Count = 0 OrElse DataGridViewProfundidad.Rows.Cast(Of DataGridViewRow)().All(Function(row) row.IsNewRow) Then
            ' La segunda condición actúa si hay filas "AllowUserNewRow" en blanco
            DataGridViewProfundidad.DataSource = Nothing
            btnAgregar.Enabled = False
            MsgBox("No tiene llantas montadas en esta unidad", MsgBoxStyle.Information, "Aviso")
            Exit Sub
        Else
            ' Hides columns by position, so this relies on the procedure's column order; only
            ' columns 4, 5 and any beyond 11 stay visible.
            DataGridViewProfundidad.Columns(0).Visible = False
            DataGridViewProfundidad.Columns(1).Visible = False
            DataGridViewProfundidad.Columns(2).Visible = False
            DataGridViewProfundidad.Columns(3).Visible = False
            DataGridViewProfundidad.Columns(6).Visible = False
            DataGridViewProfundidad.Columns(7).Visible = False
            DataGridViewProfundidad.Columns(8).Visible = False
            DataGridViewProfundidad.Columns(9).Visible = False
            DataGridViewProfundidad.Columns(10).Visible = False
            DataGridViewProfundidad.Columns(11).Visible = False
            btnAgregar.Enabled = True
            ' Leaves no row selected, so no tire looks chosen before the user clicks one.
            DataGridViewProfundidad.ClearSelection()
        End If


    End Sub

    Private Sub DataGridViewProfundidad_CellClick(Optional sender As System.Object = Nothing, Optional e As System.Windows.Forms.DataGridViewCellEventArgs = Nothing) Handles DataGridViewProfundidad.CellClick
        ' A negative row index means the header was clicked.
        If e.RowIndex < 0 Then Exit Sub
        If DataGridViewProfundidad.SelectedRows.Count > 0 Then

            Dim bus_id As String
            Dim ll_id As Integer

            DataGridViewHistorial.DataSource = Nothing
            ' Reads the hidden id columns by name from the current row. They are appended unquoted
            ' as the procedure's two arguments.
            bus_id = DataGridViewProfundidad.Item("mon_bus_id", DataGridViewProfundidad.CurrentCell.RowIndex).Value
            ll_id = DataGridViewProfundidad.Item("mon_ll_id", DataGridViewProfundidad.CurrentCell.RowIndex).Value

            cad = "sptt_viewHistoricoProfundidad " & bus_id & "," & ll_id
            cls.LLenarGridview(DataGridViewHistorial, cad)
            If DataGridViewHistorial.Rows.Count = 0 OrElse DataGridViewHistorial.Rows.Cast(Of DataGridViewRow)().All(Function(row) row.IsNewRow) Then
                ' La segunda condición actúa si hay filas "AllowUserNewRow" en blanco
                DataGridViewHistorial.DataSource = Nothing
                MsgBox("No tiene historial de profundidad de llantas", MsgBoxStyle.Information, "Aviso")
                Exit Sub
            Else
                DataGridViewHistorial.Columns(0).Visible = False
                DataGridViewHistorial.Columns(1).Visible = False
                DataGridViewHistorial.Columns(2).Visible = False
                DataGridViewHistorial.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
                ' Sorting is disabled because the double-click handler acts only on row 0, and a
                ' re-sort would change which record sits there.
                For Each column As DataGridViewColumn In DataGridViewHistorial.Columns
                    ' Deshabilita la propiedad de ordenamiento en todas las columnas
                    column.SortMode = DataGridViewColumnSortMode.NotSortable
                    column.ReadOnly = True
                Next
            End If
        End If
    End Sub

    Private Sub DataGridViewHistorial_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewHistorial.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        ' Only the first history row, in the procedure's order, can be opened for editing.
        If e.RowIndex = 0 Then
            Dim prof_id As Object
            prof_id = DataGridViewHistorial.Item("prof_id", DataGridViewHistorial.CurrentCell.RowIndex).Value

            cadenaq = "sptt_searchProfundidadxID " & prof_id

            ' This form stays disabled until something sets Enabled back.
            Me.Enabled = False
            FrmEditarProfundidad.Show()

        End If
    End Sub

    Private Sub btnAgregar_Click(sender As Object, e As EventArgs) Handles btnAgregar.Click
        If DataGridViewProfundidad.Rows.Count = 0 OrElse DataGridViewProfundidad.Rows.Cast(Of DataGridViewRow)().All(Function(row) row.IsNewRow) Then
            ' La segunda condición actúa si hay filas "AllowUserNewRow" en blanco

            DataGridViewProfundidad.DataSource = Nothing
            btnAgregar.Enabled = False
            MsgBox("No tiene llantas montadas en esta unidad", MsgBoxStyle.Information, "Aviso")
            Exit Sub
        Else
            Dim bus_nro As String
            ' Takes the unit number from the loaded tire rows rather than the combo, so it matches
            ' the last search even if the combo has changed since.
            bus_nro = DataGridViewProfundidad.Rows(0).Cells.Item("bus_nro").Value
            cadenaq = "sptt_searchPositionsLlantasProfundidad '" & Replace(bus_nro, "'", "''") & "'"

            Me.Enabled = False
            FrmAgregarProfundidadLlantas.Show()

        End If
    End Sub
End Class
