Imports System.Data.SqlClient

Public Class FrmOTdetalleAct
    Dim cad As String

    ' FrmOTActividad fills the controls of this default instance before Show, so the stored state
    ' of the activity is read each time the activity id changes.
    Private Sub lblactividad_TextChanged(sender As Object, e As EventArgs) Handles lblactividad.TextChanged
        ' Blank or non-numeric ids give Val 0 and are skipped; an activity with no row leaves
        ' CboEstado empty.
        If Val(lblactividad.Text) = 0 Then Exit Sub
        cad = "Select Estado from V_OTActividades where Act_id=@id"
        Using cn As New SqlConnection(cadenasql)
            Dim cmd As New SqlCommand(cad, cn)
            cmd.Parameters.AddWithValue("@id", CInt(Val(lblactividad.Text)))
            cn.Open()
            CboEstado.Text = "" & cmd.ExecuteScalar()
        End Using
    End Sub

    ''' <summary>
    ''' Dates, observation, hours and state overwrite the stored activity whose id is in
    ''' lblactividad.
    ''' </summary>
    Private Sub BtnGuardar_Click(sender As Object, e As EventArgs) Handles BtnGuardar.Click
        If CboEstado.Text = "" Then
            MsgBox("Seleccione el estado de la actividad", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The leading "0" lets an empty box pass as zero while still rejecting a sign: "-1"
        ' becomes "0-1", which is not numeric.
        If Not IsNumeric("0" & TxtHoras.Text) Then
            MsgBox("El tiempo ejecutado debe ser numerico", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The next-revision km and date (Km_Rev, Fec_Rev) are only shown: V_OTActividades computes them.
        cad = "UPDATE OTActividades SET act_fechainicio=@ini, act_fechatermino=@fin, act_observacion=@obs, " &
              "act_tiempoEjec=@tiempo, act_estado=@estado WHERE act_id=@id"
        Using cn As New SqlConnection(cadenasql)
            Dim cmd As New SqlCommand(cad, cn)
            ' Only the date part of both pickers is stored.
            cmd.Parameters.AddWithValue("@ini", DtFechaini.Value.Date)
            cmd.Parameters.AddWithValue("@fin", dtfechafin.Value.Date)
            cmd.Parameters.AddWithValue("@obs", TxtObserva.Text)
            ' CInt rounds half to even, so 3.5 hours is saved as 4 and 2.5 as 2.
            cmd.Parameters.AddWithValue("@tiempo", CInt(Val(TxtHoras.Text)))
            cmd.Parameters.AddWithValue("@estado", CboEstado.Text)
            cmd.Parameters.AddWithValue("@id", CInt(Val(lblactividad.Text)))
            cn.Open()
            cmd.ExecuteNonQuery()
        End Using
        MsgBox("Actividad actualizada", MsgBoxStyle.Information)

        ' After the update, the activity list of the OT in lblot is read again and bound to
        ' FrmOTActividad.DgvDatos, so that grid shows the new values before this form closes.
        cad = "Select Act_id,Actividad,Tiempo_Ejec,NroDias,FechaInicio,FechaTermino,Observacion,Estado,TipoPlan,Km_Rev,Fec_Rev,EstadoTiempo,TiempoEstimado from V_OTActividades where OT=@ot"
        Dim da As New SqlDataAdapter(cad, cadenasql)
        da.SelectCommand.Parameters.AddWithValue("@ot", CInt(Val(lblot.Text)))
        Dim dt As New DataTable
        da.Fill(dt)
        FrmOTActividad.DgvDatos.DataSource = dt
        Me.Close()
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Me.Close()
    End Sub

    Private Sub FrmOTdetalleAct_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Disposing the default instance makes the next use of FrmOTdetalleAct create a fresh form
        ' with empty controls.
        Me.Dispose()
    End Sub
End Class
