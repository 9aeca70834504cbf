' Lists vehicle units and how far each is from its next maintenance limit, colours each row as a
' traffic light, and can copy the grid to a new Excel workbook. On load, the plan and system
' combos are filled; choosing plan MCP or a system refills the activity combo. The query button
' reads these three combos and the activities checkbox, builds one of two queries, binds the
' result to the grid and then computes the last two columns row by row. Export reads whatever the
' grid currently shows, so it depends on a prior query.
Imports Excel = Microsoft.Office.Interop.Excel
Public Class FrmConsultaVencimiento
    Dim ctrl As New clsBd
    Dim Cn As New SqlClient.SqlConnection(cadenasql)
    ''' <summary>
    ''' Same connection string as the connection above; the query button's data adapter opens its
    ''' own connection with it.
    ''' </summary>
    Dim cadserver As String = cadenasql
    Private Sub btnConsultar_Click(sender As Object, e As EventArgs) Handles btnConsultar.Click
        Dim cadsql As String
        Dim cad1, cad2, cad3, cad4 As String
        Dim dr As SqlClient.SqlDataReader
        cad1 = Me.cbotipoManprev.Text
        cad2 = Me.cbotipomanprog.Text
        cad3 = Me.cboSistema.Text
        ' The Boolean is stored as the text "True" or "False" and converted back by the If, so a
        ' checked box blanks the activity filter.
        cad4 = Me.chkActividades.Checked
        If cad4 Then
            cad2 = ""
        Else
            cad2 = Me.cbotipomanprog.Text
        End If


        ' With plan MCP, both filters use LIKE '%...%', so an empty system or activity matches
        ' every row. Doubling single quotes keeps a quote in the combo text from ending the SQL
        ' literal.
        If cad1 = "MCP" Then
            cadsql = "select TipoPlan,Unidad,UltimoCambio,Actividad,Km_Maximo,isnull(dbo.fnrecorrido(unidad,UltimoCambio),0) as Recorrido,0 as Diferencia,'' as Semaforo from V_VencimientosxSistema Where Sistema like '%" & cad3.Replace("'", "''") & "%' and Actividad like '%" & cad2.Replace("'", "''") & "%' order by Unidad"
        Else
            ' Other plans filter only by exact plan name, and "order by 3" sorts by the third
            ' column, UltimoCambio. In both queries, Diferencia and Semaforo come back as
            ' placeholders that the loop below fills in.
            cadsql = "Select TipoPlan,Unidad,UltimoCambio,Modelo,Km_Maximo,isnull(dbo.fnrecorrido(unidad,UltimoCambio),0) as Recorrido,0 as Diferencia,'' as Semaforo from V_VencimientoMante Where TipoPlan='" & cad1.Replace("'", "''") & "' order by 3"
        End If

        ctrl.LLenarGridview(dgvDatos, cadsql)
        Dim da As New SqlClient.SqlDataAdapter(cadsql, cadserver)
        Dim dt As New DataTable
        da.Fill(dt)
        dgvDatos.DataSource = dt
        ' Counts the rows of the bound table, not of the grid.
        Me.lblcantidad.Text = dt.Rows.Count
        ' For non-MCP plans the system and activity filters do not apply, so they are cleared
        ' after the query.
        If Me.cbotipoManprev.Text <> "MCP" Then
            Me.cboSistema.Text = ""
            Me.cbotipomanprog.Text = ""
        End If

        Dim diferencia, km_actual, km_max As Double
        Dim estado As String
        Dim row As DataGridViewRow
        row = New DataGridViewRow
        For Each row In Me.dgvDatos.Rows

            ' Cells are read by position, so both queries must keep this column order: 4
            ' Km_Maximo, 5 Recorrido, 6 Diferencia, 7 Semaforo.
            km_max = CDbl(row.Cells(4).Value)
            km_actual = CDbl(row.Cells(5).Value)
            diferencia = km_max - km_actual
            row.Cells(6).Value = diferencia
            ' Cases are tried in order, so any value under 200, including negatives for units past
            ' their limit, counts as overdue. Example: Km_Maximo 5000 and Recorrido 4500 give 500,
            ' which is "Por Vencer" in orange; 3800 gives 1200, "Vigente" in green.
            Select Case diferencia
                Case Is < 200
                    row.Cells(7).Style.BackColor = Color.Red
                    row.Cells(7).Style.ForeColor = Color.White
                    estado = "Vencido"
                Case Is < 1000
                    estado = "Por Vencer"
                    row.Cells(7).Style.BackColor = Color.Orange
                    row.Cells(7).Style.ForeColor = Color.Black
                Case Else
                    estado = "Vigente"
                    row.Cells(7).Style.BackColor = Color.Green
                    row.Cells(7).Style.ForeColor = Color.White
            End Select
            row.Cells(7).Value = estado
        Next
    End Sub

    Private Sub btnExportar_Click(sender As Object, e As EventArgs) Handles btnExportar.Click
        Dim exApp As New Excel.Application
        Try


            Dim libro As Excel.Workbook
            Dim hoja As Excel.Worksheet
            ' se crea el libro
            libro = exApp.Workbooks.Add
            hoja = libro.Worksheets.Add

            Dim cont1, cont2 As Integer ' Variables para recorrer las filas y las columnas
            Dim col As Integer = dgvDatos.ColumnCount ' Variable para conocer el numero de columnas del Datagrid
            Dim filas As Integer = dgvDatos.RowCount ' Variable para conocer el numero de filas del Datagrid
            ' Recorremos la primera fila para obtener los encabezados de las columnas del Datagrid
            For cont1 = 1 To col
                ' Excel cells are 1-based while grid columns are 0-based. The header row uses the
                ' column Name, which for a bound DataTable is the SQL alias.
                hoja.Cells(1, cont1) = dgvDatos.Columns(cont1 - 1).Name.ToString
            Next
            'Recorremos las filas y columnas del Datagrid para obtener todas las filas
            For cont1 = 0 To filas - 1
                For cont2 = 0 To col - 1
                    ' Data starts at sheet row 2, below the header. Values are copied cell by
                    ' cell, so the colours from the query loop are not carried over.
                    hoja.Cells(cont1 + 2, cont2 + 1) = dgvDatos.Rows(cont1).Cells(cont2).Value
                Next
            Next

            'Base
            hoja.Rows(1).Font.Bold = 1
            hoja.Rows(1).HorizontalAlignment = 3
            'Columns
            hoja.Columns.AutoFit()

            ' The workbook is shown to the user rather than saved, so the user decides whether to
            ' keep it.
            exApp.Application.Visible = True
            hoja = Nothing
            libro = Nothing
            exApp = Nothing
        Catch ex As Exception
            ' Any failure while building the sheet ends up here, and Excel stays open with
            ' whatever was written so far.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al exportar a Excel")
        End Try
    End Sub

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub FrmConsultaVencimientosvb_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim sql As String

        ' Only plans marked Activo can be chosen.
        sql = "Select pm_nombre FRom PlanMantenimiento where pm_estado='Activo'"
        ctrl.LlenarCBO(Me.cbotipoManprev, sql)

        sql = "SELECT distinct Sistema FROM V_PlanManteModelo where Sistema is not null order by 1"
        ctrl.LlenarCBO(Me.cboSistema, sql)
    End Sub

    Private Sub cbotipoManprev_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbotipoManprev.SelectedIndexChanged
        ' Only MCP loads an activity list. Checking the box here means the first query ignores the
        ' activity until the user unchecks it.
        If Me.cbotipoManprev.Text = "MCP" Then
            Dim sql As String
            sql = "Select distinct Actividad  from V_PlanManteModelo where PlanM ='MCP'"
            Me.chkActividades.Checked = True
            ctrl.LlenarCBO(Me.cbotipomanprog, sql)
        End If
    End Sub

    Private Sub dgvDatos_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvDatos.CellDoubleClick
        ' Double-clicking a row copies its plan name into the plan combo, which can trigger the
        ' selection handler above.
        Me.cbotipoManprev.Text = "" & dgvDatos.Item("TipoPlan", dgvDatos.CurrentCell.RowIndex).Value

    End Sub

    Private Sub cboSistema_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboSistema.SelectedIndexChanged
        Dim cadsql As String
        ' Each branch refills the activity combo for one exact system name. A system text that
        ' matches none of them leaves the previous activity list in place.
        If Me.cboSistema.Text = "Sistema De Transmisión" Then
            cadsql = "select distinct Actividad from V_PlanManteModelo where Sistema = 'Sistema De Transmisión'"
            Me.ctrl.LlenarCBO(Me.cbotipomanprog, cadsql)
        End If

        If Me.cboSistema.Text = "Sist. Mant. de Motor" Then
            cadsql = "select distinct Actividad from V_PlanManteModelo where Sistema = 'Sist. Mant. de Motor'"
            Me.ctrl.LlenarCBO(Me.cbotipomanprog, cadsql)
        End If

        If Me.cboSistema.Text = "Sist. de Frenos" Then
            cadsql = "select distinct Actividad from V_PlanManteModelo where Sistema = 'Sist. de Frenos'"
            Me.ctrl.LlenarCBO(Me.cbotipomanprog, cadsql)
        End If

        If Me.cboSistema.Text = "Sist. de Refrigeracion" Then
            cadsql = "select distinct Actividad from V_PlanManteModelo where Sistema = 'Sist. de Refrigeracion'"
            Me.ctrl.LlenarCBO(Me.cbotipomanprog, cadsql)
        End If

        If Me.cboSistema.Text = "Sist. de Aire" Then
            cadsql = "select distinct Actividad from V_PlanManteModelo where Sistema = 'Sist. de Aire'"
            Me.ctrl.LlenarCBO(Me.cbotipomanprog, cadsql)
        End If

        If Me.cboSistema.Text = "Sistema de Admision" Then
            cadsql = "select distinct Actividad from V_PlanManteModelo where Sistema = 'Sistema de Admision'"
            Me.ctrl.LlenarCBO(Me.cbotipomanprog, cadsql)
        End If

        If Me.cboSistema.Text = "Sistema Eléctrico" Then
            cadsql = "select distinct Actividad from V_PlanManteModelo where Sistema = 'Sistema Eléctrico'"
            Me.ctrl.LlenarCBO(Me.cbotipomanprog, cadsql)
        End If


        If Me.cboSistema.Text = "Sistema De Encendido" Then
            cadsql = "select distinct Actividad from V_PlanManteModelo where Sistema = 'Sistema De Encendido'"
            Me.ctrl.LlenarCBO(Me.cbotipomanprog, cadsql)
        End If

        If Me.cboSistema.Text = "Sistema De Dirección" Then
            cadsql = "select distinct Actividad from V_PlanManteModelo where Sistema = 'Sistema De Dirección'"
            Me.ctrl.LlenarCBO(Me.cbotipomanprog, cadsql)
        End If

        If Me.cboSistema.Text = "Sist. de Embrague" Then
            cadsql = "select distinct Actividad from V_PlanManteModelo where Sistema = 'Sist. de Embrague'"
            Me.ctrl.LlenarCBO(Me.cbotipomanprog, cadsql)
        End If

        If Me.cboSistema.Text = "Otros Partes" Then
            cadsql = "select distinct Actividad from V_PlanManteModelo where Sistema = 'Otros Partes'"
            Me.ctrl.LlenarCBO(Me.cbotipomanprog, cadsql)
        End If


        ' After any system is chosen, the typed activity is cleared, so a stale activity from
        ' another system is not used as a filter.
        If Me.cboSistema.Text <> "" Then
            Me.cbotipomanprog.Text = ""
        End If


    End Sub

    Private Sub dgvDatos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvDatos.CellContentClick

    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles chkActividades.CheckedChanged

    End Sub
End Class
