''' <summary>
''' Shows one bus's maintenance history and its kilometres per month. On load it takes the bus id
''' and unit from FrmFrecuenciaMantenimiento, fills the year and month combos from queries, and
''' fills three grids with maintenance dates for type ids 1, 2 and 3, newest first. When either
''' combo holds a listed value, both selections go to completarMesesxKM, which refills the kilometre
''' grid. Closing re-enables the calling form.
''' </summary>
Public Class FrmHistoricoMantxBus
    Dim cad As String
    Dim cls As New clsBd
    Dim id_bus, año As Integer
    Dim unidad As String

    Dim mess As Integer
    Private Sub cboMes_DropDown()
        ' Adding n = 0..11 months to 2000-01-01 yields the twelve month names from January on,
        ' named in the server's language.
        cad = "SELECT DATENAME(MONTH,DATEADD(MONTH,n,'20000101')) 'Mes' " &
              "FROM (SELECT 0 n UNION ALL SELECT 1 UNION ALL SELECT 2 UNION ALL SELECT 3 UNION ALL SELECT 4 UNION ALL SELECT 5 " &
              "UNION ALL SELECT 6 UNION ALL SELECT 7 UNION ALL SELECT 8 UNION ALL SELECT 9 UNION ALL SELECT 10 UNION ALL SELECT 11) M" & vbCrLf &
              "ORDER BY n ASC"
        cls.LlenarCBO(cboMes, cad)
    End Sub

    Private Sub cboAño_DropDown()
        ' Lists only the years that have kilometre rows, in ascending order.
        cad = "SELECT DISTINCT YEAR(FECHA) 'Año' " &
              "FROM V_HRKilometraje " &
              "ORDER BY YEAR(FECHA)"
        cls.LlenarCBO(cboAño, cad)
    End Sub
    Private Sub FrmHistoricoMantxBus_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        id_bus = FrmFrecuenciaMantenimiento.bus_id_externo
        unidad = FrmFrecuenciaMantenimiento.unidad
        LabelUnidad.Text = "UNIDAD: " & unidad
        cboAño_DropDown()
        cboAño.DropDownStyle = ComboBoxStyle.DropDownList
        cboMes_DropDown()
        cboMes.SelectedIndex = 0
        ' Selecting a year fires cboAño_SelectedIndexChanged; with a month already selected, the
        ' kilometre grid gets its first fill here.
        cboAño.SelectedIndex = 0

        cboMes.DropDownStyle = ComboBoxStyle.DropDownList


        'variables
        año = Integer.Parse(cboAño.Items(0))
        ' Gives 1 when the names come back in Spanish; the combo handlers overwrite mess with the
        ' selected month.
        mess = Integer.Parse(cboMes.Items.IndexOf("Enero")) + 1

        'Grid M
        cad = "SELECT his_fechaMant 'M' " &
               "FROM HistoricoMant " &
               "where his_bus_id=" & id_bus & " and his_tipoMant_id=1 " &
               "order by his_fechaMant desc"
        cls.LLenarGridview(DataGridViewM, cad)
        'Grid C1
        cad = "SELECT his_fechaMant 'C1' " &
               "FROM HistoricoMant " &
               "where his_bus_id=" & id_bus & " and his_tipoMant_id=2 " &
               "order by his_fechaMant desc"
        cls.LLenarGridview(DataGridViewC1, cad)
        'Grid C2
        cad = "SELECT his_fechaMant 'C2' " &
               "FROM HistoricoMant " &
               "where his_bus_id=" & id_bus & " and his_tipoMant_id=3 " &
               "order by his_fechaMant desc"
        cls.LLenarGridview(DataGridViewC2, cad)

    End Sub

    Private Sub FrmHistoricoMantxBus_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FrmFrecuenciaMantenimiento.Enabled = True
        Me.Dispose()
    End Sub

    Private Sub cboAño_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboAño.SelectedIndexChanged
        ' Text must exactly match a listed item in both combos, otherwise no query runs.
        If cboMes.FindStringExact(cboMes.Text) >= 0 And cboAño.FindStringExact(cboAño.Text) >= 0 Then
            año = Integer.Parse(cboAño.Text)
            ' The month number is the list position plus one, which matches the calendar month
            ' because cboMes always lists all twelve months from January on.
            mess = Integer.Parse(cboMes.FindStringExact(cboMes.Text)) + 1
            completarMesesxKM(id_bus, año, mess)

        Else
            Exit Sub
        End If
    End Sub

    Private Sub cboMes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMes.SelectedIndexChanged
        If cboMes.FindStringExact(cboMes.Text) >= 0 And cboAño.FindStringExact(cboAño.Text) >= 0 Then

            año = Integer.Parse(cboAño.Text)
            mess = Integer.Parse(cboMes.FindStringExact(cboMes.Text)) + 1
            completarMesesxKM(id_bus, año, mess)
        Else
            Exit Sub
        End If
    End Sub

    Private Sub completarMesesxKM(buss_id As Integer, anio As Integer, meses As Integer)

        ' For anio 2021 and meses 3, CONCAT builds '2021-3-1', so this sums Kms per month from
        ' 2021-03-01 on, later years included, newest month first.
        cad = "select DATENAME(MONTH,Fecha) 'Mes',year(fecha) 'Anio', SUM(Kms) 'KM' from V_HRKilometraje where bus_id=" & buss_id & " and (Fecha>=cast(CONCAT(" & anio & ",'-'," & meses & ",'-',1) as date)) group by DATENAME(MONTH,Fecha),year(fecha),MONTH(FECHA) order by year(fecha) desc,MONTH(FECHA) desc"
        cls.LLenarGridview(DataGridViewKm, cad)
    End Sub
End Class
