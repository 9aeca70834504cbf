' Queries work orders by date range, workshop, unit and status into DataGridView1, and can export
' that grid to a new Excel workbook. On load, the workshop and status combos are filled through
' the shared clsBd helper. The query button passes every filter to sp_ConsultarOT. Picking a
' status instead runs a direct SELECT on V_OT. Export copies whatever rows the grid currently
' shows.
Imports System.Data.SqlClient

Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel


Public Class FrmConsultaOT
    ''' <summary>
    ''' One clsBd instance handles every database and export call on this form.
    ''' </summary>
    Dim cls As New clsBd
    Dim cad As String
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles btn_consultar.Click
        ' Dates are sent as yyyyMMdd text with no time part.
        Dim fechaInicio As String = Format(Me.DtFechaInicio.Value, "yyyyMMdd")
        Dim fechaFin As String = Format(Me.DtFechaFinal.Value, "yyyyMMdd")

        Dim selectedTaller As String = Nothing
        Dim inputBus As String = Nothing
        Dim selectedEstado As String = Nothing
        ' A checked "all" box leaves its filter value as Nothing and sends True in the matching
        ' Incluir flag, so the procedure must read the flag to ignore that filter.
        Dim includeAllTalleres As Boolean = Me.ChkTodos.Checked
        Dim includeAllUnidades As Boolean = Me.ChkUnidades.Checked
        Dim includeAllEstados As Boolean = Me.Chkestado.Checked

        If Not includeAllTalleres Then
            selectedTaller = Me.cboLocal.Text
        End If

        If Not includeAllUnidades Then
            inputBus = Me.txtUnidad.Text
        End If

        If Not includeAllEstados Then
            selectedEstado = Me.cboEstadoOT.Text
        End If

        ' ✅ Ejecutamos el SP enviando los parámetros necesarios
        Dim sqlParameters As New List(Of SqlParameter) From {
         New SqlParameter("@FechaInicio", fechaInicio),
         New SqlParameter("@FechaFin", fechaFin),
         New SqlParameter("@Taller", selectedTaller),
         New SqlParameter("@Bus", inputBus),
         New SqlParameter("@IncluirTodos", includeAllTalleres),
         New SqlParameter("@IncluirTodasUnidades", includeAllUnidades),
         New SqlParameter("@Estado", selectedEstado),
         New SqlParameter("@IncluirEstado", includeAllEstados)
        }

        cls.LLenarGridview2(Me.DataGridView1, "sp_ConsultarOT", sqlParameters)
    End Sub

    Private Sub FrmFormulario_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cls.LlenarTaller(Me.cboLocal)
        cad = "select distinct estado from V_OT"
        cls.LlenarCBO(Me.cboEstadoOT, cad)
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Me.Close()
    End Sub

    Private Sub btnReporte_Click(sender As Object, e As EventArgs) Handles btnReporte.Click
        Dim excelApp As Microsoft.Office.Interop.Excel.Application = Nothing
        Try
            excelApp = New Microsoft.Office.Interop.Excel.Application()
            Dim workbook As Microsoft.Office.Interop.Excel.Workbook = excelApp.Workbooks.Add
            Dim hoja As Microsoft.Office.Interop.Excel.Worksheet = CType(workbook.Sheets(1), Microsoft.Office.Interop.Excel.Worksheet)

            hoja.Name = "Registro de Recepciones"

            cls.ExportarGridAHoja(Me.DataGridView1, hoja)

            ' Excel becomes visible only after the sheet is filled, and on success it stays open
            ' for the user.
            excelApp.Visible = True

        Catch ex As Exception
            ' excelApp is still Nothing here if creating Excel itself failed.
            CerrarExcelOculto(excelApp)
            MessageBox.Show("Error al exportar: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cboEstadoOT_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboEstadoOT.SelectedIndexChanged
        Dim FechaInicio As String, Fechafinal As String, unidad As String, estado As String, taller As String

        ' The trailing space in the format makes the upper bound the end day followed by "
        ' 23:59:59", so rows from the whole last day match.
        FechaInicio = Format(Me.DtFechaInicio.Value, "yyyyMMdd ")
        Fechafinal = Format(Me.DtFechaFinal.Value, "yyyyMMdd ")
        unidad = Me.txtUnidad.Text
        estado = Me.cboEstadoOT.Text
        taller = Me.cboLocal.Text
        'carga el datagrid segun las fechas pasadas como parámetros
        If Me.cboEstadoOT.Text <> "" Then

            ' Quotes are doubled so typed text stays inside its literal. A like without wildcards
            ' matches only the exact text, so an empty workshop combo matches only rows whose
            ' taller is empty.
            cad = "Select NroOT,fechaIng,Bus,tipoman,Comentario,Diagnostico,estado,EstadoBus,taller from V_OT Where FechaIng>='" & FechaInicio & "' And FechaIng<='" & Fechafinal & "23:59:59' and estado like  '" & estado.Replace("'", "''") & "' and taller like '" & taller.Replace("'", "''") & "'"
            cls.LLenarGridview(Me.DataGridView1, cad)

        End If

    End Sub

    ''' <summary>
    ''' This handler and the two below have no body, so these events change nothing.
    ''' </summary>
    Private Sub cboEstadoOT_DropDown(sender As Object, e As EventArgs) Handles cboEstadoOT.DropDown
    End Sub

    Private Sub cboLocal_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboLocal.SelectedIndexChanged

    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub
End Class
