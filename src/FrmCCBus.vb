Imports System.Data.SqlClient

Public Class FrmCCBus
    Dim cls As New clsBd
    Dim cad As String

    Private Sub FrmCCBus_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The unit is the one shown in FrmRegUnidades.
        TxtUnidad.Text = FrmRegUnidades.TxtCodigo.Text
        ' Read-only because the unit always comes from FrmRegUnidades.
        TxtUnidad.ReadOnly = True
        ' DropDownList blocks free text, so the sede and the cost centre can only be chosen from
        ' their lists.
        CboSede.DropDownStyle = ComboBoxStyle.DropDownList
        CboCCosto.DropDownStyle = ComboBoxStyle.DropDownList
        cls.LlenarCBO(CboSede, "Select Distinct Loc_Terminal From V_CcostoClicorp where Loc_Terminal is not null order by 1")
        verhistorial()
    End Sub

    Private Sub CboSede_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboSede.SelectedIndexChanged
        cad = "Select ccclicorp_id,clicorp_nombre from V_CcostoClicorp where Loc_Terminal=@sede order by clicorp_nombre"
        Dim da As New SqlDataAdapter(cad, cadenasql)
        da.SelectCommand.Parameters.AddWithValue("@sede", CboSede.Text)
        Dim dt As New DataTable
        da.Fill(dt)
        ' The cost centres are reloaded for the chosen sede; SelectedValue then holds the
        ' ccclicorp_id that BtnGuardar_Click saves.
        CboCCosto.DataSource = dt
        CboCCosto.DisplayMember = "clicorp_nombre"
        CboCCosto.ValueMember = "ccclicorp_id"
    End Sub

    Private Sub verhistorial()
        ' Newest first; id desc breaks ties between records of the same date, so the latest one is
        ' on top.
        cad = "Select Unidad,CCosto,Sede,Fec_Ingreso from V_BusCCostos where Unidad=@unidad order by Fec_Ingreso desc, id desc"
        Dim da As New SqlDataAdapter(cad, cadenasql)
        da.SelectCommand.Parameters.AddWithValue("@unidad", TxtUnidad.Text)
        Dim dt As New DataTable
        da.Fill(dt)
        DgvHistorial.DataSource = dt
    End Sub

    Private Sub BtnGuardar_Click(sender As Object, e As EventArgs) Handles BtnGuardar.Click
        ' No selected value means that no sede was chosen or that the sede has no cost centres.
        If CboCCosto.SelectedValue Is Nothing Then
            MsgBox("Seleccione la sede y el centro de costo", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Using cn As New SqlConnection(cadenasql)
            cn.Open()
            Dim cmd As New SqlCommand("Select bus_id from T_BUSES where bus_nro=@unidad", cn)
            cmd.Parameters.AddWithValue("@unidad", TxtUnidad.Text)
            ' An unknown unit gives Nothing, which Val turns into 0, and the check below stops the
            ' save.
            Dim bus_id As Integer = CInt(Val("" & cmd.ExecuteScalar()))
            If bus_id = 0 Then
                MsgBox("La unidad no existe, guarde primero la unidad", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            ' sp_ccbus_insert receives the cost centre, the bus and the date from DtFecha.
            cmd = New SqlCommand("EXEC sp_ccbus_insert @cc_id,@bus_id,@fecha", cn)
            cmd.Parameters.AddWithValue("@cc_id", CInt(CboCCosto.SelectedValue))
            cmd.Parameters.AddWithValue("@bus_id", bus_id)
            cmd.Parameters.AddWithValue("@fecha", DtFecha.Value.Date)
            cmd.ExecuteNonQuery()
        End Using
        MsgBox("Centro de costo registrado", MsgBoxStyle.Information)
        ' Reloads the history so the new assignment shows at the top.
        verhistorial()
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Me.Close()
    End Sub
End Class
