Imports System.Data.SqlClient

''' <summary>
''' Schedules maintenance for operative buses and shows the OTs still waiting in the 'OT Programada'
''' state.
''' </summary>
Public Class FrmProgMant
    Dim cls As New clsBd
    Dim cad As String

    Private Sub FrmProgMant_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cls.LlenarCBO(CboUnidad, "select Unidad From v_buses Where Estado='OPERATIVO' Order by unidad")
        cls.LlenarCBO(CboMantenimiento, "Select tipoman_nombre From TipoMantenimiento")
        ' CboTaller is filled from the spTalleres procedure. Its SelectedValue is later sent as
        ' the OT's loc_id through CInt, so it must hold a number.
        cls.LlenarCBO2(CboTaller, "spTalleres")
        verprogramadas()
    End Sub

    Private Sub verprogramadas()
        ' Lists OTs from V_OT in the 'OT Programada' state, oldest FechaIng first.
        cad = "Select NroOt,FechaIng as FechaProg,TipoMan,Bus,Placa,Comentario,Km,taller from V_OT where estado='OT Programada' order by FechaIng"
        cls.LLenarGridview(DgvProgramadas, cad)
    End Sub

    Private Sub BtnProgramar_Click(sender As Object, e As EventArgs) Handles BtnProgramar.Click
        ' SelectedValue is checked rather than Text because the taller id, not its name, is what
        ' gets saved.
        If CboUnidad.Text = "" Or CboMantenimiento.Text = "" Or CboTaller.SelectedValue Is Nothing Then
            MsgBox("Complete Unidad, Tipo de Mantenimiento y Taller", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' IsNumeric guards the CDbl conversion of the kilometers below.
        If Not IsNumeric(TxtKm.Text) Then
            MsgBox("El kilometraje debe ser numerico", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim codUnidad As Integer
        Dim codTipoMante As Integer
        Using cn As New SqlConnection(cadenasql)
            cn.Open()
            ' Unit and maintenance names are turned into ids. A name with no row reads as Nothing,
            ' which becomes 0 through "" & and Val.
            Dim cmd As New SqlCommand("Select bus_id from t_buses where bus_nro=@unidad", cn)
            cmd.Parameters.AddWithValue("@unidad", CboUnidad.Text.Trim)
            codUnidad = CInt(Val("" & cmd.ExecuteScalar()))
            cmd = New SqlCommand("Select tipoman_id from tipomantenimiento where tipoman_nombre=@tipo", cn)
            cmd.Parameters.AddWithValue("@tipo", CboMantenimiento.Text)
            codTipoMante = CInt(Val("" & cmd.ExecuteScalar()))
        End Using
        ' Stops before inserting an OT for bus 0 when the unit name matched no t_buses row.
        If codUnidad = 0 Then
            MsgBox("La unidad no existe", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' The programmed OT is stored like any OT, with the state 'OT Programada'; its driver and
        ' mechanic are chosen later when the OT is edited from the board.
        Dim parameters As New List(Of SqlParameter) From {
            New SqlParameter("@ot_fechaIngreso", DtFecha.Value.Date),
            New SqlParameter("@ot_tipoMante", codTipoMante),
            New SqlParameter("@ot_bus_id", codUnidad),
            New SqlParameter("@ot_emp_id", 0),
            New SqlParameter("@ot_emp_id2", 0),
            New SqlParameter("@ot_Comentario", TxtAsunto.Text),
            New SqlParameter("@ot_Diagnostico", ""),
            New SqlParameter("@ot_usuario", "" & Xus),
            New SqlParameter("@ot_estado", "OT Programada"),
            New SqlParameter("@ot_km", CDbl(TxtKm.Text)),
            New SqlParameter("@ot_loc_id", CInt(CboTaller.SelectedValue)),
            New SqlParameter("@ot_inversion", 0.0),
            New SqlParameter("@NuevoID", SqlDbType.Int) With {
                .Direction = ParameterDirection.Output
            }
        }
        ' clsBd.EjecutarSPOutput runs the insert procedure with this list, and the board is then
        ' reloaded from V_OT.
        cls.EjecutarSPOutput("sp_InsertarOrdenTrabajo", parameters)
        verprogramadas()
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Me.Close()
    End Sub
End Class
