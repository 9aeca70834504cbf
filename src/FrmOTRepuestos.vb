''' <summary>
''' Lists the dispatch records of one work order and lets the user open, add or delete them. On
''' load, verDatos reads the order number from LblOT and fills DgvGuias from V_OTArticulos. Adding
''' or double-clicking a row sets public members and controls on the default FrmGuiaDespacho
''' instance, shows it modally, then disposes it. Deleting first checks Inventario for linked type-2
''' entries, then removes the OTArticulos row and reloads the grid. LblOT and LblUnidad must hold
''' their values before the form loads.
''' </summary>
Public Class FrmOTRepuestos
    Dim ctrl As New clsBd
    Public unidadid As Integer
    Private Sub BtnAgregar_Click(sender As Object, e As EventArgs) Handles BtnAgregar.Click
        ' Val turns an empty or non-numeric label into 0. Disposing after the modal close makes
        ' the next reference to FrmGuiaDespacho create a fresh instance.
        FrmGuiaDespacho.ot = Val(LblOT.Text)
        FrmGuiaDespacho.unidad = LblUnidad.Text
        FrmGuiaDespacho.ShowDialog()
        FrmGuiaDespacho.Dispose()
    End Sub
    Sub verDatos()
        Dim ot As Long = Val(LblOT.Text)
        ' The order number is concatenated into the SQL. An empty LblOT gives NroOt=0.
        Dim sql As String = "Select otart_id,Fecha,Numdoc,Area,Responsable,Estado,Origen,observa,despachador from V_OTArticulos Where NroOt=" & ot
        ' The double-click and delete handlers read cells by the column names this query returns.
        ctrl.LLenarGridview(DgvGuias, sql)
    End Sub
    Private Sub FrmOTRepuestos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        verDatos()
    End Sub

    Private Sub LblUnidad_Click(sender As Object, e As EventArgs) Handles LblUnidad.Click

    End Sub

    Private Sub DgvGuias_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvGuias.CellContentClick

    End Sub

    Private Sub DgvGuias_DoubleClick(sender As Object, e As EventArgs) Handles DgvGuias.DoubleClick
        Dim sql As String = ""
        Dim item As Long
        Dim xtabla As New DataTable
        Dim observa As String
        Try
            ' Column 0 is otart_id. The "" & prefix turns a null cell into "", so Val gives 0.
            item = Val("" & DgvGuias.Item(0, DgvGuias.CurrentCell.RowIndex).Value)
            Dim fechaDoc As String = DgvGuias.Item("Fecha", DgvGuias.CurrentCell.RowIndex).Value
            Dim almacenArea As String = DgvGuias.Item("origen", DgvGuias.CurrentCell.RowIndex).Value
            Dim numeroDoc As String = DgvGuias.Item("NumDoc", DgvGuias.CurrentCell.RowIndex).Value
            Dim sector As String = DgvGuias.Item("Area", DgvGuias.CurrentCell.RowIndex).Value
            Dim Responsable As String = DgvGuias.Item("Responsable", DgvGuias.CurrentCell.RowIndex).Value
            observa = "" & DgvGuias.Item("observa", DgvGuias.CurrentCell.RowIndex).Value
            Dim despachador As String = DgvGuias.Item("despachador", DgvGuias.CurrentCell.RowIndex).Value
            FrmGuiaDespacho.lblid.Text = item
            FrmGuiaDespacho.DtpFecDespacho.Value = fechaDoc
            FrmGuiaDespacho.txtobserva.Text = observa
            ' Only this edit path shows the detail group; BtnAgregar leaves it as it is.
            FrmGuiaDespacho.GrupoDet.Visible = True
            FrmGuiaDespacho.ot = Val(LblOT.Text)
            FrmGuiaDespacho.unidad = LblUnidad.Text
            FrmGuiaDespacho.almacen = almacenArea
            FrmGuiaDespacho.ShowDialog()
            FrmGuiaDespacho.Dispose()
        Catch ex As Exception
            ' Any failure, such as a missing current cell or a null date, ends here as a message.
            MsgBox(ex.Message, MsgBoxStyle.Information, "Error")
        End Try
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Me.Close()
    End Sub

    Private Sub BtnEliminar_Click(sender As Object, e As EventArgs) Handles BtnEliminar.Click
        If DgvGuias.CurrentCell Is Nothing Then Exit Sub
        Dim item As Long = DgvGuias.Item("OtArtId", DgvGuias.CurrentCell.RowIndex).Value
        Dim sql As String
        Dim existe As Integer
        ' Type-2 inventory rows whose inv_doc_id matches this record block the delete.
        sql = "Select Count(inv_id) From Inventario where Inv_Tipoinv_id=2 and inv_doc_id=" & item
        existe = ctrl.buscarDato(sql)
        If existe > 0 Then
            MsgBox("Existen Salidas para este Registro, Verifique", MsgBoxStyle.Information, "Error al Eliminar")
            Exit Sub
        End If
        If MsgBox("Estas apunto de Eliminar Registro de Salida, estas seguro de Continuar?", MsgBoxStyle.YesNo, "Advertencia de Borrado") = MsgBoxResult.No Then Exit Sub
        sql = "Delete OTArticulos WHERE OTART_ID=" & item
        ctrl.actualizaDato(sql)
        ' Reloads the grid so the deleted row disappears.
        verDatos()
    End Sub
End Class
