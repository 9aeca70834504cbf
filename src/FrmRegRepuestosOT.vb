''' <summary>
''' Lets the user search active articles by description, pick one, enter a positive quantity and
''' record it against a work order, area and employee through the spSolRepuestos_insert stored
''' procedure. The caller must set Ot_Id, Area_Id and xemp_id before saving, because any of them
''' left at 0 blocks the insert. Each change to the search text refilters the grid to at most 50
''' rows. Double-click or Enter on a row copies its first column into lblArt_id and shows the
''' quantity group. A successful save hides that group and calls FrmSolPedidos.ListarRepuestosOT
''' with the same order and area.
''' </summary>
Public Class FrmRegRepuestosOT
    Public Ot_Id As Integer = 0
    Public Area_Id As Integer = 0
    Public xemp_id As Integer = 0

    Private Sub DgvOTs_DoubleClick(sender As Object, e As EventArgs) Handles DgvArticulos.DoubleClick
        If DgvArticulos.CurrentCell Is Nothing Then Exit Sub
        ' Column 0 is art_id, because the filter query lists art_id first.
        lblArt_id.Text = DgvArticulos.Item(0, DgvArticulos.CurrentCell.RowIndex).Value
        txtCantidadArticulo.Enabled = True
        txtCantidadArticulo.Select()
        btnRegArticulo.Enabled = True
        grpcantidad.Visible = True
        txtCantidadArticulo.Text = ""
        txtCantidadArticulo.Focus()
    End Sub

    Private Sub txtRepuesto_TextChanged(sender As Object, e As EventArgs) Handles txtRepuesto.TextChanged
        FiltrarArticulos(txtRepuesto.Text.Trim)
    End Sub

    Private Sub FiltrarArticulos(buscart As String)
        Dim qr As String = "Select top 50 art_id,Codigo,Descripcion,stock,precioCompra from V_Articulos "
        ' Doubling single quotes keeps a search such as O'Ring inside the literal as 'O''Ring'. An
        ' empty search becomes '%%', which matches every active article that has a code.
        qr = qr & "where Codigo<>'' and Estado='Activo' and Descripcion like '%" & buscart.Replace("'", "''") & "%'"
        Dim bd As New clsBd
        bd.LLenarGridview(DgvArticulos, qr)
    End Sub

    Private Sub BtnBuscar_Click(sender As Object, e As EventArgs) Handles BtnBuscar.Click
        FiltrarArticulos(txtRepuesto.Text.Trim)
    End Sub

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        Close()
    End Sub

    Private Sub FrmRegRepuestosOT_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtRepuesto.Text = String.Empty
        txtCantidadArticulo.Text = String.Empty
    End Sub

    Private Sub btnRegArticulo_Click(sender As Object, e As EventArgs) Handles btnRegArticulo.Click
        ' Val yields 0 for an empty or non-numeric label, and the completeness check below rejects
        ' 0.
        Dim art_id As String = Val(lblArt_id.Text)
        Dim cantidad As Decimal

        ' Only a positive decimal in the current culture passes. Zero, negative or non-numeric
        ' input shows a warning and saves nothing.
        If Decimal.TryParse(txtCantidadArticulo.Text, cantidad) AndAlso cantidad > 0 Then
        Else
            MessageBox.Show("Ingrese un número válido en Cantidad", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            cantidad = 0
            Exit Sub
        End If
        If art_id = 0 Or Ot_Id = 0 Or Area_Id = 0 Or xemp_id = 0 Then
            MsgBox("Datos incompletos, no se guardo el registro", vbCritical, "E R R O R")
        Else
            ' Arguments go in this order: order, article, area, employee, quantity. Invariant
            ' formatting keeps the quantity's decimal point as a dot, so 2,5 typed under a comma
            ' culture is sent as 2.5.
            Dim qr As String = Ot_Id & "," & art_id & "," & Area_Id & "," & xemp_id & "," & cantidad.ToString(System.Globalization.CultureInfo.InvariantCulture)
            Dim db As New clsBd
            db.GuardarDatos("spSolRepuestos_insert " & qr)
            grpcantidad.Visible = False
            FrmSolPedidos.ListarRepuestosOT(Ot_Id, Area_Id)

        End If
    End Sub

    Private Sub FrmRegRepuestosOT_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
    End Sub

    Private Sub txtRepuesto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtRepuesto.KeyDown
        If e.KeyCode = Keys.Enter Then
            DgvArticulos.Focus()
        End If
    End Sub

    Private Sub DgvArticulos_KeyDown(sender As Object, e As KeyEventArgs) Handles DgvArticulos.KeyDown
        If e.KeyCode = Keys.Enter AndAlso DgvArticulos.CurrentCell IsNot Nothing Then
            lblArt_id.Text = DgvArticulos.Item(0, DgvArticulos.CurrentCell.RowIndex).Value
            grpcantidad.Visible = True
            txtCantidadArticulo.Text = ""
            txtCantidadArticulo.Focus()
        End If
    End Sub

    Private Sub txtCantidadArticulo_TextChanged(sender As Object, e As EventArgs) Handles txtCantidadArticulo.TextChanged
        ' Val reads only the leading number, so "abc" disables the button while "3x" enables it.
        ' The later TryParse still rejects "3x".
        If txtCantidadArticulo.Text = "" Or Val(txtCantidadArticulo.Text) = 0 Then
            btnRegArticulo.Enabled = False
        Else
            btnRegArticulo.Enabled = True
        End If
    End Sub

    Private Sub txtCantidadArticulo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCantidadArticulo.KeyDown
        ' Escape cancels quantity entry and returns focus to the search box.
        If e.KeyCode = Keys.Escape Then
            grpcantidad.Visible = False
            txtRepuesto.Focus()
            Exit Sub
        End If
        If e.KeyCode = Keys.Enter Then
            ' Enter goes through the same save handler, so keyboard saves get the same validation.
            Call btnRegArticulo_Click(sender, e)
        End If
    End Sub

    Private Sub btncerrarventana_Click(sender As Object, e As EventArgs) Handles btncerrarventana.Click
        grpcantidad.Visible = False
    End Sub
End Class
