''' <summary>
''' Lists each plate's latest fuel date and highest km. Selecting a row looks up that plate's model,
''' fills two grids with its maintenance plan, and reloads the alert grid. The query text field is
''' shared by both handlers.
''' </summary>
Public Class FrmControlPlan
    Dim cls As New clsBd
    Dim cad As String
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Fecha and KM are separate maxima per plate, so they need not come from the same record.
        cad = "Select Placa,FORMAT(max(fecha),'dd/MM/yyyy') AS Fecha,max(km) as KM from V_Petroleo   group by Placa "
        cls.LLenarGridview(DgvCombustible, cad)
    End Sub

    Private Sub DgvCombustible_SelectionChanged(sender As Object, e As EventArgs) Handles DgvCombustible.SelectionChanged
        If DgvCombustible.CurrentRow Is Nothing Then
            Exit Sub
        End If
        Dim maquina As String
        maquina = "" & DgvCombustible.Rows(DgvCombustible.CurrentRow.Index).Cells("Placa").Value
        Dim modelo As String
        ' Single quotes are doubled so the plate and model stay inside their SQL string literals.
        modelo = cls.buscarDatostr("Select Modelo From V_Buses Where Placa='" & maquina.Replace("'", "''") & "'")
        cad = "select DISTINCT Modelo,PlanM,Km_Maximo ,Km_Alarma  from V_PlanManteModelo WHERE MODELO='" & modelo.Replace("'", "''") & "'"
        cls.LLenarGridview(DataGridView1, cad)
        cad = "select * from V_PlanManteModelo WHERE MODELO='" & modelo.Replace("'", "''") & "'"
        cls.LLenarGridview(DataGridView2, cad)

        ' The alert list does not depend on the selected row.
        cad = "Select * from V_Alerta"
        cls.LLenarGridview(DgvAlarma, cad)
    End Sub
End Class
