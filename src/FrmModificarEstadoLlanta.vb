Imports System.Data.SqlClient

Public Class FrmModificarEstadoLlanta
    '---------------variables de la llanta arrastrada----------------
    Dim llanta_id As Integer = FrmControlLlantas.id_llanta
    ''' <summary>
    ''' Like llanta_id above, these fields are copied from the FrmControlLlantas default instance
    ''' when this form is constructed, so that form must set them before creating it.
    ''' </summary>
    Dim bus_id As Integer = FrmControlLlantas.bus_id
    Dim unidad As String = FrmControlLlantas.unidad
    Dim posicionAct As Integer = FrmControlLlantas.posicionAct
    Dim codLlanta As String = FrmControlLlantas.codLlanta
    Dim tipo_mov As String = FrmControlLlantas.tipo_mov
    '----------------------------------------------
    Private Sub FrmModificarEstadoLlanta_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LabelIDLLANTA.Text = codLlanta
        LabelUnidad.Text = unidad
        LabelActual.Text = posicionAct
        ' tipo_mov is both the displayed target and, in btnAceptar, the condi_nombre looked up in
        ' Condicionllanta.
        LabelEstado.Text = UCase(tipo_mov)
    End Sub

    Private Sub FrmModificarEstadoLlanta_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Runs on every close, including the one after a save, so FrmControlLlantas is re-enabled
        ' and its resetLlantas runs whichever way this form ends.
        FrmControlLlantas.Enabled = True
        FrmControlLlantas.resetLlantas()
        Me.Dispose()
    End Sub

    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        ' All four labels are filled in Load from the dragged tire; an empty one means a value was
        ' not set there.
        If LabelUnidad.Text = "" Or LabelIDLLANTA.Text = "" Or LabelActual.Text = "" Or LabelEstado.Text = "" Then
            MsgBox("DEBE ESTAR TODOS LOS CAMPOS COMPLETADOS, ARRASTRE BIEN LA LLANTA", vbCritical, "ERROR")
            Exit Sub
        End If

        Dim validar As MsgBoxResult = MsgBox("ESTA SEGURO DE DESMONTAR LA LLANTA HACIA " & LabelEstado.Text & "?", vbQuestion + vbYesNo, "VALIDACION")
        If validar <> vbYes Then
            MsgBox("VERIFIQUE LA INFORMACION Y VUELVA A REALIZAR LA OPERACION", vbExclamation, "ANULACION DE OPERACION")
            Exit Sub
        End If

        Using cn As New SqlConnection(cadenasql)
            cn.Open()
            Dim cmd As New SqlCommand("Select condi_id from Condicionllanta where condi_nombre=@nombre", cn)
            cmd.Parameters.AddWithValue("@nombre", tipo_mov)
            ' A condition name with no row yields Nothing, which "" & turns into an empty string
            ' and Val then turns into 0.
            Dim condi_id As Integer = CInt(Val("" & cmd.ExecuteScalar()))

            cmd = New SqlCommand("EXEC sp_InsertarLlantaMontada @bus_id,@ll_id,@posicion,@fecha,@condi_id,@usuario,@estado", cn)
            cmd.Parameters.AddWithValue("@bus_id", bus_id)
            cmd.Parameters.AddWithValue("@ll_id", llanta_id)
            cmd.Parameters.AddWithValue("@posicion", posicionAct)
            ' The date goes to the procedure as yyyyMMdd text, not as a DateTime.
            cmd.Parameters.AddWithValue("@fecha", Format(DTFecha.Value, "yyyyMMdd"))
            cmd.Parameters.AddWithValue("@condi_id", condi_id)
            cmd.Parameters.AddWithValue("@usuario", "" & Xus)
            ' Each call sends the fixed state 'Ultimo' together with the current user Xus.
            cmd.Parameters.AddWithValue("@estado", "Ultimo")
            cmd.ExecuteNonQuery()
        End Using

        MsgBox("SE MODIFICO CORRECTAMENTE EL ESTADO DE LA LLANTA", vbInformation, "EXITOSO")

        ' The caller is re-enabled and runs its Button1_Click before Close, which then triggers
        ' FormClosed as well.
        FrmControlLlantas.Enabled = True
        FrmControlLlantas.resetLlantas()
        FrmControlLlantas.Button1_Click()
        Me.Close()
    End Sub
End Class
