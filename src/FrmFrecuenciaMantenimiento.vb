''' <summary>
''' Lists every bus with its mileage columns and alert level, which is 0 when the alert view has no
''' row for it. Unit names are sorted by padding them to ten characters, with zeros for numeric ones
''' and A's for the others, so numeric units sort by value ahead of the rest. Buttons open the
''' alert, history and expiry forms. For the history form, the selected bus is stored in shared
''' fields first. The list form disables itself while the alert or history form is open and relies
''' on those forms to enable it again.
''' </summary>
Public Class FrmFrecuenciaMantenimiento
    Dim cls As New clsBd
    Dim cad As String
    ' FrmHistoricoMantxBus reads the chosen bus from these shared members when it loads.
    Public Shared bus_id_externo As Integer
    Public Shared unidad As String

    Private Sub FrmFrecuenciaMantenimiento_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        verbuses()
    End Sub

    Private Sub verbuses()
        cad = "Select c.bus_id,c.Unidad,c.M,c.C1,c.C2,isnull(a.valorsemaforo,0) as Semaforo " &
              "from V_CONTROLKILOMETRAJExBuses c left join V_AlertasKM a on a.bus_id=c.bus_id " &
              "order by CASE WHEN ISNUMERIC(c.Unidad) = 1 THEN RIGHT( '0000000000' + c.Unidad, 10 ) " &
              "ELSE RIGHT( 'AAAAAAAAAA' + c.Unidad, 10 ) END"
        cls.LLenarGridview(DgvBuses, cad)
        ' bus_id stays in the grid only for the history button to read, so it is hidden from view.
        DgvBuses.Columns("bus_id").Visible = False
    End Sub

    Private Sub BtnSemaforo_Click(sender As Object, e As EventArgs) Handles BtnSemaforo.Click
        ' FrmAlertasMantenimiento enables this form again when it closes.
        FrmAlertasMantenimiento.Show()
        Me.Enabled = False
    End Sub

    Private Sub BtnHistorico_Click(sender As Object, e As EventArgs) Handles BtnHistorico.Click
        If DgvBuses.CurrentRow Is Nothing Then
            MsgBox("Seleccione una unidad de la lista", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        bus_id_externo = DgvBuses.CurrentRow.Cells("bus_id").Value
        unidad = "" & DgvBuses.CurrentRow.Cells("Unidad").Value
        ' FrmHistoricoMantxBus enables this form again when it closes.
        FrmHistoricoMantxBus.Show()
        Me.Enabled = False
    End Sub

    Private Sub BtnVencimientos_Click(sender As Object, e As EventArgs) Handles BtnVencimientos.Click
        FrmConsultaVencimiento.Show()
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Me.Close()
    End Sub
End Class
