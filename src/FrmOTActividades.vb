''' <summary>
''' Searches work-order activities in the view V_OTActividades and shows the results in
''' DataGridView1 through the clsBd helper. On load, cboMant is filled with the names of active
''' maintenance plans. The search button combines the date range with optional unit, activity and
''' plan filters. Typing in the activity box or choosing a plan reruns a narrower query at once. All
''' handlers build their SQL in the shared cad field before passing it to cls.
''' </summary>
Public Class FrmOTActividades
    Dim cls As New clsBd
    Dim cad As String
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' The trailing space in the format lets the end date be written as "yyyyMMdd 23:59:59", so
        ' the whole final day is included.
        Dim FechaI As String = Format(DtFechaInicio.Value, "yyyyMMdd ")
        Dim FechaF As String = Format(DtFechaFinal.Value, "yyyyMMdd ")
        ' Doubling each apostrophe keeps typed text from closing the SQL string literal early.
        Dim Unidad As String = Replace(txtUnidad.Text, "'", "''")
        Dim Nombre As String = Replace(txtNomActividad.Text, "'", "''")
        Dim TipoMantn As String = cboMant.Text

        cad = "select  OT, FechaOT, Unidad, Actividad,TipoPlan,Estado,EstadoTiempo from V_OTActividades Where FechaOT>='" & FechaI & "' And FechaOT<='" & FechaF & "23:59:59'"
        ' An empty box adds no filter, and the trailing % makes the unit a prefix match.
        If txtUnidad.Text <> "" Then
            cad = cad & " and unidad like  '" & Unidad & "%'"
        End If

        If txtNomActividad.Text <> "" Then
            cad = cad & " and Actividad like  '" & Nombre & "%'"
        End If

        If cboMant.Text <> "" Then
            ' With no wildcard, LIKE here matches the plan name in full.
            cad = cad & " and TipoPlan like  '" & Replace(TipoMantn, "'", "''") & "'"
        End If

        cls.LLenarGridview(Me.DataGridView1, cad)
    End Sub

    Private Sub FrmOTActividades_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cad = "select pm_nombre from PlanMantenimiento where pm_estado = 'Activo'"
        cls.LlenarCBO(cboMant, cad)
    End Sub

    Private Sub txtNomActividad_TextChanged(sender As Object, e As EventArgs) Handles txtNomActividad.TextChanged
        Dim FechaI As String = Format(DtFechaInicio.Value, "yyyyMMdd ")
        Dim FechaF As String = Format(DtFechaFinal.Value, "yyyyMMdd ")
        Dim Unidad As String = txtUnidad.Text
        Dim Nombre As String = Replace(txtNomActividad.Text, "'", "''")

        ' This matches the text anywhere in the activity name and ignores the unit and plan
        ' filters. Clearing the box leaves the grid unchanged.
        If txtNomActividad.Text <> "" Then
            cad = "select  OT, FechaOT, Unidad, Actividad,Estado,EstadoTiempo from V_OTActividades Where FechaOT>='" & FechaI & "' And FechaOT<='" & FechaF & "23:59:59' and Actividad like  '%" & Nombre & "%'"
            cls.LLenarGridview(Me.DataGridView1, cad)

        End If
    End Sub

    Private Sub cboMant_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMant.SelectedIndexChanged
        Dim FechaI As String = Format(DtFechaInicio.Value, "yyyyMMdd ")
        Dim FechaF As String = Format(DtFechaFinal.Value, "yyyyMMdd ")
        Dim Unidad As String = Replace(txtUnidad.Text, "'", "''")
        Dim TipoMantni As String = Replace(cboMant.Text, "'", "''")
        ' This keeps the unit prefix filter but drops the activity filter.
        If cboMant.Text <> "" Then
            cad = "select OT, FechaOT, Unidad, Actividad,TipoPlan,Estado,EstadoTiempo from V_OTActividades where FechaOT>='" & FechaI & "' And FechaOT<='" & FechaF & "23:59:59' and TipoPlan like  '" & TipoMantni & "'and unidad like  '" & Unidad & "%'"
            cls.LLenarGridview(Me.DataGridView1, cad)

        End If
    End Sub

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub
End Class
