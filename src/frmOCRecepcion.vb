''' <summary>
''' Records the receipt of an approved purchase order. On load, two combo boxes are filled from
''' stored procedures: one with approved orders and one with warehouses. BtnVerOC shows the chosen
''' order's header in labels, and through VerDetallesCompra it loads the order's pending lines into
''' dgvArticulosOC. BtnEnviar copies the ticked lines into dgvarticulorecepcion, where rows can be
''' edited or removed by double-click. btnGuardar sends those rows as a table-valued parameter,
''' together with the header, to spGuardar_OCRecepcion. LblNroCompra is the shared state: BtnVerOC
''' sets it, and VerDetallesCompra and btnGuardar read it, so an order must be viewed before its
''' lines load or a save makes sense.
''' </summary>
Public Class frmOCRecepcion

    ''' <summary>
    ''' Command text is reused for each LlenarDT call and overwritten before every use, so it only
    ''' ever holds the last command sent.
    ''' </summary>
    Dim cad As String
    ''' <summary>
    ''' One helper instance serves every database call in the form, both LlenarDT and
    ''' EjecutarSPyObtenerID.
    ''' </summary>
    Dim cls As New clsBd

    Private Sub frmOCRecepcion_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        cad = "spOCAprobadas"
        Dim dtOC As New DataTable
        dtOC = cls.LlenarDT(cad)
        ' Orders are shown by Descripcion but carry OC_ID as SelectedValue, which BtnVerOC reads.
        cmbOrdenCompra.DataSource = dtOC
        cmbOrdenCompra.DisplayMember = "Descripcion"
        cmbOrdenCompra.ValueMember = "OC_ID"
        cmbOrdenCompra.DropDownStyle = ComboBoxStyle.DropDown ' Esto permite editar el texto
        cmbOrdenCompra.AutoCompleteMode = AutoCompleteMode.SuggestAppend ' Autocompletado en tiempo real
        cmbOrdenCompra.AutoCompleteSource = AutoCompleteSource.ListItems ' Se busca en la lista
        '
        'Cargar Almacens
        cad = "spAlmacenes"
        dtOC = New DataTable
        dtOC = cls.LlenarDT(cad)
        ' The warehouse picked here supplies loc_id, which btnGuardar sends as @OCR_AlmacenID.
        cmbAlmacen.DataSource = dtOC
        cmbAlmacen.DisplayMember = "Almacen"
        cmbAlmacen.ValueMember = "loc_id"

    End Sub

    Private Sub btnGuardar_Click(sender As Object, e As EventArgs) Handles btnGuardar.Click
        ' Recoger datos de cabecera
        Dim ocId As Long = Val(LblNroCompra.Text)
        Dim fecha As Date = dtpFecha.Value.Date
        Dim notaventa As Integer = Val(TxtNroventa.Text)
        Dim serie As String = TxtSerie.Text
        Dim documento As String = TxtDocumento.Text
        Dim observacion As String = txtObservacion.Text
        ' SelectedValue is converted implicitly, so a Nothing value becomes 0.
        Dim almacenId As Integer = cmbAlmacen.SelectedValue
        Dim usuarioId As Integer = xus_id
        Try
            ' Crear DataTable con columnas necesarias y tipos esperados por el SP
            Dim detalleTabla As New DataTable()
            ' Table-valued parameters are matched by column position, so these columns must stay
            ' in the same order and types as dbo.OCRecepcionDetalleType.
            detalleTabla.Columns.Add("OCRDet_Art_ID", GetType(Integer))         ' Id del artículo o repuesto
            detalleTabla.Columns.Add("OCRDet_ArtVers_id", GetType(Integer))     ' Versión del artículo
            detalleTabla.Columns.Add("OCRDet_CantRecibida", GetType(Decimal))   ' Cantidad recibida
            detalleTabla.Columns.Add("OCRDet_Precio", GetType(Decimal))         ' Precio unitario
            detalleTabla.Columns.Add("OCRDet_dtc_id", GetType(Integer))         ' ID detalle OC
            detalleTabla.Columns.Add("OCRDet_SolItem", GetType(Integer))        ' SolItem
            ' Recorrer filas del DataGridView con detalles
            For Each fila As DataGridViewRow In dgvarticulorecepcion.Rows
                ' Skips the grid's placeholder row for new entries.
                If Not fila.IsNewRow Then
                    ' Convert.ToDecimal turns an empty cell into 0, so an empty quantity also
                    ' stops the save. The method leaves before anything reaches the database, so a
                    ' partial receipt is never stored.
                    If Convert.ToDecimal(fila.Cells("Cant_Recibida").Value) = 0 Then
                        MsgBox("Uno de los items no tiene cero en CANTIDAD RECIBIDA, Corregir", vbCritical, "E R R O R")
                        Exit Sub
                    Else
                        ' Values go in by position in the column order above. A cell that cannot
                        ' be converted throws, and the Catch below handles it.
                        detalleTabla.Rows.Add(
                        Convert.ToInt32(fila.Cells("Art_id02").Value),       ' Art_ID
                        Convert.ToInt32(fila.Cells("Vers_id02").Value),      ' ArtVers_id
                        Convert.ToDecimal(fila.Cells("Cant_Recibida").Value), ' CantidadRecibida
                        Convert.ToDecimal(fila.Cells("Precio02").Value),     ' Precio
                        Convert.ToInt32(fila.Cells("dtoc_id02").Value),   ' dtc_id
                        Convert.ToInt32(fila.Cells("SolItem02").Value)       ' SolItem
                    )
                    End If
                End If
            Next
            ' Verificar que hay detalles para insertar
            If detalleTabla.Rows.Count = 0 Then
                ' This is reached when the grid holds no real rows, only its placeholder.
                MessageBox.Show("No hay detalles para registrar.", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            ' Definir parámetros para el stored procedure
            Dim parametros As New List(Of SqlClient.SqlParameter) From {
            New SqlClient.SqlParameter("@OCR_OC_ID", SqlDbType.Int) With {.Value = CInt(ocId)},
            New SqlClient.SqlParameter("@OCR_Fecha", SqlDbType.Date) With {.Value = fecha.Date},
            New SqlClient.SqlParameter("@OCR_Notaventa", SqlDbType.Int) With {.Value = notaventa},
            New SqlClient.SqlParameter("@OCR_Doc_Serie", SqlDbType.VarChar, 4) With {.Value = serie},
            New SqlClient.SqlParameter("@OCR_Doc_Numero", SqlDbType.VarChar, 8) With {.Value = documento},
            New SqlClient.SqlParameter("@OCR_Observacion", SqlDbType.VarChar, 200) With {.Value = observacion},
            New SqlClient.SqlParameter("@OCR_AlmacenID", SqlDbType.Int) With {.Value = almacenId},
            New SqlClient.SqlParameter("@OCR_UsuarioID", SqlDbType.Int) With {.Value = usuarioId}
        }
            ' Parámetro para el tipo de tabla enviada al SP
            Dim paramTabla As New SqlClient.SqlParameter("@Detalle", SqlDbType.Structured) With {
            .TypeName = "dbo.OCRecepcionDetalleType",
            .Value = detalleTabla
        }
            ' @Detalle carries the rows built above as one structured value of the named table
            ' type.
            parametros.Add(paramTabla)
            ' Ejecutar el SP para guardar la recepción
            Dim nuevaId = cls.EjecutarSPyObtenerID("spGuardar_OCRecepcion", parametros)
            ' The returned id is used only for its sign.
            If nuevaId < 0 Then Exit Sub
        Catch ex As Exception
            ' Manejar error
            MessageBox.Show("Error al guardar la recepción: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        ' The form closes only after a save. The Exit Sub paths above, errors included, keep it
        ' open with its rows.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Appends the order number to the procedure name, so order 1234 gives "SpOCDetallexRecepcionar
    ''' 1234". The result replaces the grid's data source, so lines ticked earlier in that grid are
    ''' lost.
    ''' </summary>
    Sub VerDetallesCompra()

        Dim nrocompra As Long = Val(LblNroCompra.Text)
        cad = "SpOCDetallexRecepcionar " & nrocompra
        Dim dttcompras As DataTable = cls.LlenarDT(cad)
        dgvArticulosOC.DataSource = dttcompras

    End Sub

    Private Sub BtnVerOC_Click(sender As Object, e As EventArgs) Handles BtnVerOC.Click

        ' Typed text that matches no order leaves SelectedValue as Nothing.
        If cmbOrdenCompra.SelectedValue Is Nothing Then Exit Sub
        Dim ocId As Integer = cmbOrdenCompra.SelectedValue
        Dim sql = "SELECT C.Oc_fechaautoriza Fecha, L.Loc_Nombre Almacen ,C.Oc_estado Estado 
	FROM Compras C
	Inner Join Locales L on L.Loc_id=C.Oc_locAlm_id
	WHERE OC_ID =" & ocId

        ' The inner join returns no row when the order's warehouse has no Locales entry. In that
        ' case, as with an unknown id, the labels and grid keep the previously viewed order.
        Dim dtDatos As DataTable = cls.LlenarDT(sql)
        If dtDatos.Rows.Count > 0 Then
            ' This must be set before VerDetallesCompra, which reads the order number back from
            ' this label.
            LblNroCompra.Text = ocId
            LblFechaOC.Text = "Fecha: " & CDate(dtDatos.Rows(0)("Fecha")).ToShortDateString()
            lbAlmacensugerido.Text = dtDatos.Rows(0)("Almacen")
            LblEstado.Text = dtDatos.Rows(0)("Estado").ToString()
            VerDetallesCompra()
        End If

    End Sub

    ''' <summary>
    ''' Rows are appended without checking what the receiving grid already holds, so sending the
    ''' same line twice lists it twice.
    ''' </summary>
    Private Sub BtnEnviar_Click(sender As Object, e As EventArgs) Handles BtnEnviar.Click
        Try
            ' Recorrer dgvArticulosOC
            For Each filaOrigen As DataGridViewRow In dgvArticulosOC.Rows
                If Not filaOrigen.IsNewRow Then
                    Dim seleccionado As Boolean = False
                    ' An unticked checkbox cell may still hold Nothing, and that counts as not
                    ' selected.
                    If filaOrigen.Cells("Seleccionar").Value IsNot Nothing Then
                        seleccionado = Convert.ToBoolean(filaOrigen.Cells("Seleccionar").Value)
                    End If
                    If seleccionado Then
                        ' Extraer campos necesarios
                        Dim idArticulo As Integer = Convert.ToInt32(filaOrigen.Cells("Art_id").Value)
                        Dim idVersion As Long = Convert.ToInt32(filaOrigen.Cells("Vers_id").Value)
                        Dim itemSol As Long = Convert.ToInt32(filaOrigen.Cells("Solitem").Value)
                        Dim articuloRep As String = filaOrigen.Cells("Articulo_Rep").Value.ToString()
                        ' The pending quantity becomes the default received quantity in
                        ' Cant_Recibida, which the user may lower before saving.
                        Dim cantidadOC As Decimal = Convert.ToDecimal(filaOrigen.Cells("CantPendiente").Value) 'Cantidad Pendiente
                        Dim Dtc_id As Long = Convert.ToInt32(filaOrigen.Cells("DTOC_ID").Value)
                        ' The unit price, cents included, is what later goes into OCRDet_Precio.
                        Dim Precio As Decimal = Convert.ToDecimal(filaOrigen.Cells("Precio").Value)

                        ' Rows.Add() on the unbound grid returns the new row's index. Its cells
                        ' are then filled by column name, using the names btnGuardar reads.
                        Dim nuevaFila As Integer = dgvarticulorecepcion.Rows.Add()
                        Dim fila As DataGridViewRow = dgvarticulorecepcion.Rows(nuevaFila)
                        fila.Cells("Art_id02").Value = idArticulo
                        fila.Cells("Vers_id02").Value = idVersion
                        fila.Cells("SolItem02").Value = itemSol
                        fila.Cells("ArticuloRepuesto").Value = articuloRep
                        fila.Cells("Cant_Recibida").Value = cantidadOC
                        fila.Cells("dtoc_id02").Value = Dtc_id
                        fila.Cells("Precio02").Value = Precio

                        ' Liberar referencia
                        fila = Nothing
                    End If
                End If
            Next

            ' This message also appears when no row was ticked.
            MessageBox.Show("Artículos seleccionados transferidos correctamente.", "Éxito", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            MessageBox.Show("Error al pasar: " & ex.Message)
        End Try
    End Sub

    Private Sub dgvarticulorecepcion_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvarticulorecepcion.CellContentClick

    End Sub

    Private Sub dgvarticulorecepcion_DoubleClick(sender As Object, e As EventArgs) Handles dgvarticulorecepcion.DoubleClick
        Try

            ' Any answer other than No continues to the removal.
            Dim resp As Object = MsgBox("Esta seguro de elimiar el registro de la grilla?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "P R E G U N T A")
            If resp = MsgBoxResult.No Then Exit Sub

            ' CurrentRow is the row of the focused cell, which is the row that gets removed.
            If dgvarticulorecepcion.CurrentRow IsNot Nothing AndAlso Not dgvarticulorecepcion.CurrentRow.IsNewRow Then
                Dim indice As Integer = dgvarticulorecepcion.CurrentRow.Index
                ' Only the grid changes here. Nothing reaches the database until btnGuardar runs.
                dgvarticulorecepcion.Rows.RemoveAt(indice)
            Else
                MessageBox.Show("Selecciona una fila válida para eliminar.")
            End If
        Catch ex As Exception
            MessageBox.Show("Error al eliminar la fila: " & ex.Message)
        End Try
    End Sub
End Class
