' On load, the form lists purchase orders with pending status, enables the authorize, cancel and
' verify buttons, turns the fuel button red when the fuel grid has rows, and then sets the total
' date before calling TotalAutorizados.
Partial Public Class FrmConsultaOC
    Inherits System.Windows.Forms.Form

    Private Sub FrmConsultaOC_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        xprocompra = "PENDIENTE"
        cargardgvpedido("OC", "PENDIENTE_OC")

        BtnAutorizar.Enabled = True
        BtnAnular.Enabled = True
        BtnVerificarOC.Enabled = True
        anular = True

        'Para avisos de combustible
        vercombustible(4, 365)
        ' The row count is read after vercombustible returns, so it reflects the grid as that call
        ' leaves it; with zero rows the button keeps the system colours.
        Dim nrounidades As Integer = DgvCombustible.RowCount
        LblNroUnidades.Text = nrounidades

        If nrounidades > 0 Then
            BtnCombustible.BackColor = Color.Red
            BtnCombustible.ForeColor = Color.White
            BtnCombustible.Text = "Combustible Incompletos"
            ' 4 and 365 are copied into TxtMin and TxtMax only when rows exist; otherwise those
            ' boxes keep whatever they held.
            TxtMin.Text = 4
            TxtMax.Text = 365

        Else
            BtnCombustible.BackColor = SystemColors.Control
            BtnCombustible.ForeColor = SystemColors.ControlText
            BtnCombustible.Text = "Ver Registros Combustible"

        End If

        ' Only the date part of the order date is kept, and it is set before TotalAutorizados is
        ' called.
        DtpFecTotal.Value = DTFecOC.Value.Date
        TotalAutorizados()

    End Sub

End Class
