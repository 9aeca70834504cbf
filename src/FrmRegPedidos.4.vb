' Handles the order-request screen. Status buttons set the shared xestado value and reload the
' order list through cargardata1, while the approve and send buttons update the PedidosTaller
' status for the id in TxtId and then reload. The model and maintenance-plan combos fill from
' active rows when opened, and keep the chosen names and ids in labels. BtnCargar reads those
' label texts to insert each article of the matching model and plan as a detail line of the order
' selected in DgvPedidos. All database work goes through cls and the form-level cad string, which
' each handler overwrites before use.
Imports System.Data.SqlClient

Partial Public Class FrmRegPedidos
    Inherits System.Windows.Forms.Form

    Private Sub BtnRequiere_Click(sender As Object, e As EventArgs) Handles BtnRequiere.Click
        Call ColorBoton()
        xestado = "Solicita"
        cargardata1(xestado)
        BtnRequiere.BackColor = SystemColors.ActiveCaption
        ' The approve button is shown only for users whose xnivel is not 1.
        If xnivel <> 1 Then
            BtnAprobar.Visible = True
        End If
    End Sub

    Private Sub BtnAprobar_Click(sender As Object, e As EventArgs) Handles BtnAprobar.Click
        Dim idusu As Integer
        idusu = 5
        ' Only users whose xlocal is Operaciones or Administracion can approve; everyone else gets
        ' a message and nothing is changed.
        If xlocal = "Operaciones" Or xlocal = "Administracion" Then
            Dim Cod As Integer
            ' Val returns 0 for empty or non-numeric text, so the UPDATE then targets PED_ID=0.
            Cod = Val(TxtId.Text)
            cad = "UPDATE PedidosTaller set ped_estado='PREPEDIDO' WHERE PED_ID=" & Cod
            cls.actualizaDato(cad)
            ' This reload passes "SOLICITA" in upper case, while BtnRequiere passes "Solicita";
            ' whether both match the same rows depends on cargardata1 and on how the database
            ' compares text.
            xestado = "SOLICITA"
            cargardata1(xestado)
        Else
            MsgBox("No tienes Autorizacion para Este Proceso", vbInformation, "Sin Autorizacion")
        End If

    End Sub

    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click
        ' Moves the panel to x 1149 and hides it.
        PnlPendientes.Location = New System.Drawing.Point(1149, 288)
        PnlPendientes.Visible = False
    End Sub

    Private Sub BtnAnulado_Click(sender As Object, e As EventArgs) Handles BtnAnulado.Click
        Call ColorBoton()
        xestado = "ANULADO OC"
        cargardata1(xestado)
        BtnAnulado.BackColor = SystemColors.ActiveCaption
    End Sub

    Private Sub DgvCompras_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvCompras.CellContentClick

    End Sub

    Private Sub DgvCompras_SelectionChanged(sender As Object, e As EventArgs) Handles DgvCompras.SelectionChanged
        Dim xcod As Long
        ' Guards against having no current cell, which the line below needs.
        If DgvCompras.CurrentCell Is Nothing Then Exit Sub
        xcod = DgvCompras.Item(0, DgvCompras.CurrentCell.RowIndex).Value
        ' The OC_ESTADO filter means only annulled purchases yield an oc_locallog value for the
        ' label.
        cad = "Select Oc_locallog From COMPRAS where OC_ESTADO='ANULADO OC' and oc_id=" & xcod
        LblNotAdmin.Text = cls.buscarDatostr(cad)
    End Sub

    Private Sub CboMoledo_DropDown(sender As Object, e As EventArgs) Handles CboMoledo.DropDown
        ' Refilled on every dropdown, so the list reflects the current active models.
        cad = "Select mod_nombre  From ModeloBus where mod_estado='Activo'"
        cls.LlenarCBO(CboMoledo, cad)
    End Sub

    Private Sub CboMant_DropDown(sender As Object, e As EventArgs) Handles CboMant.DropDown
        cad = "Select pm_nombre From PlanMantenimiento where pm_estado='Activo' and pm_prioridad>=1"
        cls.LlenarCBO(CboMant, cad)
    End Sub

    Private Sub CboMoledo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboMoledo.SelectedIndexChanged
        Dim xPlan As String
        Dim xmodelo As String
        xmodelo = CboMoledo.Text
        xPlan = CboMant.Text
        LblModelo.Text = xmodelo
        ' Doubling quotes keeps names with apostrophes inside the SQL literal: O'Neil becomes
        ' O''Neil.
        cad = "Select mod_id From ModeloBus where mod_estado='Activo' and mod_nombre='" & xmodelo.Replace("'", "''") & "'"
        LblIdMod.Text = cls.buscarCodigo(cad)

    End Sub

    Private Sub CboMant_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboMant.SelectedIndexChanged
        Dim xPlan As String
        Dim xmodelo As String
        xPlan = CboMant.Text
        xmodelo = CboMoledo.Text
        LblPLan.Text = xPlan
        ' Uses the same filters as the dropdown query, so the id matches the name that was listed.
        cad = "Select pm_id From PlanMantenimiento where pm_estado='Activo' and pm_prioridad>=1  and pm_nombre='" & xPlan.Replace("'", "''") & "'"
        LblIdPlan.Text = cls.buscarCodigo(cad)
    End Sub

    Private Sub BtnCargar_Click(sender As Object, e As EventArgs) Handles BtnCargar.Click
        Dim xid As Long
        Dim xart As Long = 0
        Dim xcan As Double = 0
        Dim xprec As Double = 0
        Dim xdtpitem As Double = 0
        Dim dt As DataTable
        ' Needs a current row in DgvPedidos; column 0 holds the order id.
        xid = DgvPedidos.Item(0, DgvPedidos.CurrentCell.RowIndex).Value
        BtnCargar.Enabled = False
        dt = New DataTable
        ' Model and plan come from the labels set by the combo handlers, not from the combo text.
        cad = "select IdArt,Cantidad  from  V_ModeloArticulo Where Modelo='" & LblModelo.Text.Replace("'", "''") & "' and PlanMant='" & LblPLan.Text.Replace("'", "''") & "'"
        dt = cls.LlenarDT(cad)

        For i As Integer = 0 To dt.Rows.Count - 1
            xart = dt(i)(0)
            xcan = dt(i)(1)
            ' Arguments are order id, article, price (0 here), quantity and item (0 here).
            ' Invariant culture keeps the decimal point a dot, so 2.5 is sent as "2.5" rather than
            ' "2,5", which would split into two arguments.
            cad = xid & "," & xart & "," & xprec & "," & xcan.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & xdtpitem
            ' Level 1 users insert through the Solicita procedure; all others use the regular one.
            If xnivel = 1 Then
                cls.GuardarDatos("spDtpedidosSolicita_insert " & cad)
            Else
                cls.GuardarDatos("spDtpedidos_insert " & cad)
            End If
        Next
        ' After this clears the plan label, clicking again searches for PlanMant='' until a new
        ' plan is chosen.
        LblPLan.Text = ""
        CboMant.Text = ""
        Call cargardgvdetpedido()
        Call cargardgvcompras()
        renewdtped()
        BtnCargar.Enabled = True
    End Sub

    Private Sub BtnSolicita_Click(sender As Object, e As EventArgs) Handles BtnSolicita.Click
        Call ColorBoton()
        xestado = "PrePedido"
        cargardata1(xestado)
        BtnSolicita.BackColor = SystemColors.ActiveCaption
    End Sub

    Private Sub BtnEnvPedido_Click(sender As Object, e As EventArgs) Handles BtnEnvPedido.Click
        Dim Codp As Integer
        Dim xprdp As Integer = 0
        Codp = Val(TxtId.Text)
        ' Only detail lines in state 'Pedido' are counted; a count of zero blocks sending.
        cad = "select count(dtp_id) from DTPedidostaller where dtp_estado='Pedido' and dtp_ped_id =" & Codp
        xprdp = cls.buscarDato(cad)
        If xprdp = 0 Then
            MsgBox("Pedido sin Productos " & vbCrLf & " O Productos no Autorizados" & vbCrLf & "Verificar Pedido", vbCritical, "Sin Registros")
        Else
            ' If any line belongs to the SERVICIO family, the order is also marked with
            ' ped_tipopedido 'Servicio'.
            cad = "Select COUNT(pED_ID) From V_DTPedidos where ped_id=" & Codp & " AND fam_nombre='SERVICIO'"
            If cls.buscarDato(cad) > 0 Then
                cad = "UPDATE PedidosTaller set ped_estado='PEDIDO',ped_tipopedido ='Servicio' WHERE PED_ID=" & Codp
            Else
                cad = "UPDATE PedidosTaller set ped_estado='PEDIDO' WHERE PED_ID=" & Codp

            End If
            cls.actualizaDato(cad)
            ' Reloads the PREPEDIDO list, the state from which the order was just moved.
            xestado = "PREPEDIDO"
            cargardata1(xestado)
        End If

    End Sub

    Private Sub DgvDetPedidos_Click(sender As Object, e As EventArgs) Handles DgvDetPedidos.Click
        Dim xcod As Integer
        Dim xart As Integer
        Dim xarticulo As String
        Dim xcant As Integer
        Dim xpre As Double
        Dim xitem As String
        ' Cells are read by column name from the current row, so the grid must have these columns.
        xcod = DgvDetPedidos.Item("id", DgvDetPedidos.CurrentCell.RowIndex).Value
        xart = DgvDetPedidos.Item("art_id", DgvDetPedidos.CurrentCell.RowIndex).Value
        xarticulo = DgvDetPedidos.Item("articulo", DgvDetPedidos.CurrentCell.RowIndex).Value
        xcant = DgvDetPedidos.Item("cantsol", DgvDetPedidos.CurrentCell.RowIndex).Value
        xpre = DgvDetPedidos.Item("precio", DgvDetPedidos.CurrentCell.RowIndex).Value
        xcant = DgvDetPedidos.Item("cantsol", DgvDetPedidos.CurrentCell.RowIndex).Value
        ' Joining the cell to "" gives an empty string for an empty cell instead of raising an
        ' error.
        xitem = "" & DgvDetPedidos.Item("detitem", DgvDetPedidos.CurrentCell.RowIndex).Value

        lbldtpid.Text = xcod
        TxtCodigo.Text = xart
        TxtArticulos.Text = xarticulo
        TxtCantidad.Text = xcant
        TxtPrecio.Text = xpre
        TxtDetItem.Text = xitem
        xnew2 = False

    End Sub

    Private Sub DgvDetPedidos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvDetPedidos.CellContentClick

    End Sub

    Private Sub DgvPedidos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvPedidos.CellContentClick

    End Sub

    Private Sub CboCostos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboCostos.SelectedIndexChanged

    End Sub

    Private Sub OptMedio_CheckedChanged(sender As Object, e As EventArgs) Handles OptMedio.CheckedChanged

    End Sub

    Private Sub TxtOT_TextChanged(sender As Object, e As EventArgs) Handles TxtOT.TextChanged

    End Sub
End Class
