''' <summary>
''' Tracks working time for one activity row, whose id is read from LblID, by writing to the
''' OTACTIVIDADES table. Start sets the status to 'En Proceso' and stamps act_fechaCrono. Pause and
''' stop add the minutes since that stamp to act_tiempoEjec. Timing state lives only in that
''' database row, not in this form. Every action then reloads FrmOTActividad's grid for the OT
''' number in its lblot label and closes this form, so that form must already be loaded.
''' </summary>
Public Class FrmCronometroActividad
    ''' <summary>
    ''' One database helper shared by all handlers for reads, updates and grid loading.
    ''' </summary>
    Dim ctrl As New clsBd
    Private Sub FrmCronometroActividad_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnIniciar_Click(sender As Object, e As EventArgs) Handles btnIniciar.Click
        Dim sql As String
        Dim fecha As String
        Dim ActId As Long

        ActId = Val(LblID.Text)
        ' SQL Server reads the separator-free yyyyMMdd form the same way under any language
        ' setting.
        fecha = Format(Now, "yyyyMMdd HH:mm:ss")
        ' Start only replaces the stamp and adds no minutes; act_tiempoEjec grows only on pause or
        ' stop.
        sql = "UPDATE OTACTIVIDADES SET act_estadotiempo='En Proceso', act_fechaCrono='" & fecha & "' Where act_id=" & ActId
        ctrl.actualizaDato(sql)
        Dim IdOT As Integer = Val(FrmOTActividad.lblot.Text)
        sql = "Select Act_id,Actividad,Tiempo_Ejec,NroDias,FechaInicio,FechaTermino,Observacion,Estado,TipoPlan,Km_Rev,Fec_Rev,EstadoTiempo,TiempoEstimado from V_OTActividades where OT=" & IdOT
        ctrl.LLenarGridview(FrmOTActividad.DgvDatos, sql)
        Me.Close()

    End Sub

    Private Sub BtnPause_Click(sender As Object, e As EventArgs) Handles BtnPause.Click
        Dim sql As String
        Dim fecha As String
        Dim ActId As Long

        ActId = Val(LblID.Text)
        fecha = Format(Now, "yyyyMMdd HH:mm:ss")
        ' DATEDIFF counts minute boundaries crossed, so a start at 09:59:50 and a pause at
        ' 10:00:10 add 1. A zero total stops the pause before anything is written.
        sql = "SELECT act_tiempoEjec + DATEDIFF( minute ,act_fechaCrono,'" & fecha & "') FROM OTACTIVIDADES Where act_id=" & ActId
        If Val(ctrl.buscarDato(sql)) = 0 Then
            MsgBox("DAto Asterisco")
            Exit Sub
        End If

        ' The status condition makes a repeated pause change nothing, so its minutes are not added
        ' twice.
        sql = "UPDATE OTACTIVIDADES SET act_estadotiempo='Pausado', act_tiempoEjec=act_tiempoEjec + DATEDIFF( minute ,act_fechaCrono,'" & fecha & "') Where act_id=" & ActId & " AND ISNULL(act_estadotiempo,'')<>'Pausado'"
        ctrl.actualizaDato(sql)
        Dim IdOT As Integer = Val(FrmOTActividad.lblot.Text)
        sql = "Select Act_id,Actividad,Tiempo_Ejec,NroDias,FechaInicio,FechaTermino,Observacion,Estado,TipoPlan,Km_Rev,Fec_Rev,EstadoTiempo,TiempoEstimado from V_OTActividades where OT=" & IdOT
        ctrl.LLenarGridview(FrmOTActividad.DgvDatos, sql)
        Me.Close()

    End Sub

    Private Sub BtnStop_Click(sender As Object, e As EventArgs) Handles BtnStop.Click
        Dim sql As String
        Dim fecha As String
        Dim ActId As Long

        ActId = Val(LblID.Text)
        fecha = Format(Now, "yyyyMMdd HH:mm:ss")
        sql = "Select Act_EstadoTiempo  From OTActividades Where act_id=" & ActId
        ' When already paused or finished, the pause or stop added the elapsed minutes and
        ' act_fechaCrono still holds the old start, so adding them again would count them twice.
        Dim estado As String = ctrl.buscarDatostr(sql)
        If estado = "Pausado" OrElse estado = "Terminado" Then
            sql = "UPDATE OTACTIVIDADES SET act_estadotiempo='Terminado' Where act_id=" & ActId
        Else
            sql = "UPDATE OTACTIVIDADES SET act_estadotiempo='Terminado', act_tiempoEjec=act_tiempoEjec + DATEDIFF( minute ,act_fechaCrono,'" & fecha & "') Where act_id=" & ActId
        End If

        ctrl.actualizaDato(sql)
        Dim IdOT As Integer = Val(FrmOTActividad.lblot.Text)
        sql = "Select Act_id,Actividad,Tiempo_Ejec,NroDias,FechaInicio,FechaTermino,Observacion,Estado,TipoPlan,Km_Rev,Fec_Rev,EstadoTiempo,TiempoEstimado from V_OTActividades where OT=" & IdOT
        ctrl.LLenarGridview(FrmOTActividad.DgvDatos, sql)
        Me.Close()

    End Sub

    ''' <summary>
    ''' Closes without touching the database or refreshing the grid.
    ''' </summary>
    Private Sub BtnCancelar_Click(sender As Object, e As EventArgs) Handles BtnCancelar.Click
        Me.Close()
    End Sub
End Class
