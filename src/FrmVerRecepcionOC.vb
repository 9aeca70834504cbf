' Lists order receptions for a chosen warehouse and date range, lets the user process each pending
' reception, shows a reception's articles, and exports the list to Excel. Load fills the warehouse
' combo and sets both dates to today. btnConsultar_Click runs spListarRecepciones_OC and adds a
' "Procesar" button column. A click on that button reads the current row and acts on its TipoOC:
' for SERVICIO it only marks the reception processed, and for COMPRA it first runs
' spInventarioOCR_Insert. Both then re-run the query. Double-clicking a row loads its articles
' into DgvORdetalles inside Frame1, which Btncerrarframe hides again.
Imports System.Data.SqlClient
Public Class FrmVerRecepcionOC
    Dim cad As String
    ''' <summary>
    ''' Every database call on this form goes through this one helper instance.
    ''' </summary>
    Private cls As New clsBd

    Private Sub FrmVerRecepcionOC_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Dt As New DataTable
        ' The combo displays Almacen and keeps loc_id as its value.
        Dt = cls.LlenarDT("spAlmacenes")
        CboAlmacen.DataSource = Dt
        CboAlmacen.DisplayMember = "Almacen"
        CboAlmacen.ValueMember = "loc_id"


        ' Both pickers start at today, so an immediate query covers only today's receptions.
        Dtfechainicial.Value = Now.Date
        Dtfechafinal.Value = Now.Date

    End Sub

    Private Sub BtnAgregar_Click(sender As Object, e As EventArgs) Handles BtnAgregar.Click
        ' After the modal dialog closes, the default instance is disposed, so the next click works
        ' on a new form.
        frmOCRecepcion.cmbAlmacen.SelectedText = ""
        frmOCRecepcion.ShowDialog()
        frmOCRecepcion.Dispose()
    End Sub

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnConsultar_Click(sender As Object, e As EventArgs) Handles btnConsultar.Click
        Dim fechaini As Date = Dtfechainicial.Value.Date
        Dim fechafin As Date = Dtfechafinal.Value.Date
        ' The filter sent as @AlmacenNombre is the displayed name, not the loc_id value.
        Dim AlmacenNombre As String = CboAlmacen.Text

        Dim lista As List(Of SqlParameter)
        Dim listapar1 As New List(Of SqlParameter) From {
        New SqlParameter("@fechaini", fechaini),
        New SqlParameter("@fechafin", fechafin),
        New SqlParameter("@AlmacenNombre", AlmacenNombre)
    }
        lista = listapar1
        cls.LLenarGridview2(DataGridView1, "spListarRecepciones_OC", lista)

        ' Refilling the grid can leave the button column in place, so from the second query on
        ' this exits and avoids a duplicate "Accion" column.
        If DataGridView1.Columns.Contains("Accion") Then Exit Sub
        Dim btnProcesar As New DataGridViewButtonColumn()
        btnProcesar.Name = "Accion"
        btnProcesar.HeaderText = "Acción"
        btnProcesar.Text = "Procesar"
        btnProcesar.UseColumnTextForButtonValue = True
        DataGridView1.Columns.Add(btnProcesar)
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        Try
            'Verificar si la columna "Accion" existe
            If DataGridView1.Columns.Contains("Accion") Then
                'Validaciones antes de continuar, para evitar error cuando se hace clic fuera del botón
                If e.ColumnIndex = DataGridView1.Columns("Accion").Index AndAlso e.RowIndex >= 0 Then
                    If e.ColumnIndex = DataGridView1.Columns("Accion").Index AndAlso e.RowIndex >= 0 Then
                        ' The values come from CurrentRow by column name, so the listing procedure
                        ' must return TipoOC, OC_ID, OCR_id, EstadoRecepcion and FechaRecepcion.
                        Dim fila As DataGridViewRow = DataGridView1.CurrentRow
                        Dim tipoOC As String = fila.Cells("TipoOC").Value.ToString()
                        Dim Oc_Id As Integer = Convert.ToInt32(fila.Cells("OC_ID").Value)
                        Dim OCR_ID As Long = Convert.ToInt32(fila.Cells("OCR_id").Value)
                        Dim estado As String = fila.Cells("EstadoRecepcion").Value.ToString()
                        Dim fechaRecepcion As Date = fila.Cells("FechaRecepcion").Value

                        ' Only the exact text "Procesado" blocks the action, and any other state
                        ' goes on to the confirmation.
                        If estado = "Procesado" Then
                            MessageBox.Show("Este registro ya fue procesado.", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Exit Sub
                        End If
                        ' Pedir confirmación
                        Dim Resp = MsgBox("Esta seguro de procesar el registro no se podra dehacer la inserción de los inventarios", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "A D V E R T E N C I A")
                        Dim lista As List(Of SqlParameter)
                        If Resp = vbNo Then Exit Sub
                        ' UCase makes the match case-insensitive, so "Compra" takes the COMPRA
                        ' branch.
                        Select Case UCase(tipoOC)
                            Case "SERVICIO"
                                ' Logica para servicios (recepciones de OC servicio)

                                ' Marcar como procesado
                                cad = "UPDATE OCRecepcion set ocr_procesado=1, ocr_usuarioProceso=" & xus_id &
                             " Where ocr_id=" & OCR_ID
                                cls.actualizaDato(cad)

                            Case "COMPRA"
                                ' Logica para compras (genera inventario)
                                Dim listapar2 As New List(Of SqlParameter) From {
                                        New SqlParameter("@ocr_id", OCR_ID),
                                        New SqlParameter("@oc_id", Oc_Id),
                                        New SqlParameter("@fechaRecepcion", fechaRecepcion),
                                        New SqlParameter("@usuario_id", xus_id)
                                    }
                                lista = listapar2

                                ' The inventory insert runs before the flag update. If it throws,
                                ' the Catch skips the update and the row stays unprocessed. After
                                ' either branch, the list is re-queried so the new state shows.
                                cls.EjecutarSP("spInventarioOCR_Insert", lista)
                                ' Marcar como procesado
                                cad = "UPDATE OCRecepcion set ocr_procesado=1, ocr_usuarioProceso=" & xus_id &
                             " Where ocr_id=" & OCR_ID
                                cls.actualizaDato(cad)
                            Case Else
                                MessageBox.Show("Tipo de OC no reconocido.")
                                ' An unknown type leaves without marking or refreshing anything.
                                Exit Sub
                        End Select

                        ' Refrescar
                        btnConsultar_Click(sender, e)
                    End If
                Else : Exit Sub
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Error al procesar: " & ex.Message)
        End Try
    End Sub

    Private Sub DataGridView1_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView1.DoubleClick
        Try
            Dim ocrId As Long
            ' If the grid has no current cell, the exception goes to the Catch, which shows the
            ' ErrorToString text.
            ocrId = DataGridView1.Item("OCR_id", DataGridView1.CurrentCell.RowIndex).Value
            Dim listapar As New List(Of SqlParameter) From {
                                        New SqlParameter("@OCR_id", ocrId)
                                         }
            Dim lista As List(Of SqlParameter) = listapar
            cls.LLenarGridview2(DgvORdetalles, "spVerArticulosOCR ", lista)
            ' The frame is shown only after its grid has loaded.
            Frame1.Visible = True
        Catch
            Dim mensaje As String = ErrorToString()
            MsgBox(mensaje)
        End Try
    End Sub

    Private Sub Btncerrarframe_Click(sender As Object, e As EventArgs) Handles Btncerrarframe.Click
        Frame1.Visible = False
    End Sub

    Private Sub btnExportar_Click(sender As Object, e As EventArgs) Handles btnExportar.Click
        Try
            ' Excel is made visible only after the sheet has been filled. Closing the workbook is
            ' left to the user.
            Dim excelApp As New Microsoft.Office.Interop.Excel.Application
            Dim libro As Microsoft.Office.Interop.Excel.Workbook = excelApp.Workbooks.Add()
            Dim hoja As Microsoft.Office.Interop.Excel.Worksheet = DirectCast(libro.Sheets(1), Microsoft.Office.Interop.Excel.Worksheet)
            hoja.Name = "Registro de Recepciones"
            ' The helper receives the grid and the target sheet and copies the rows that are
            ' currently shown.
            cls.ExportarGridAHoja(DataGridView1, hoja)
            excelApp.Visible = True

        Catch ex As Exception
            MessageBox.Show("Error al exportar: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub DataGridView1_CellContextMenuStripChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContextMenuStripChanged

    End Sub

    Private Function ValidarClaveProcesar(clave As String) As Boolean
        Return clave = "CLAVE_AQUI"
    End Function
End Class
