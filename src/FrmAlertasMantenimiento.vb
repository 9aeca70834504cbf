''' <summary>
''' Lists every bus's maintenance mileage in a grid and colours three mileage columns as a
''' traffic-light warning. The form's load event fills the grid once from a database view through
''' clsBd, sorted by unit. Each activation of the form then walks the loaded rows and recolours
''' columns M, C1 and C2, each against its own limit. Closing the form re-enables
''' FrmFrecuenciaMantenimiento and disposes this form.
''' </summary>
Public Class FrmAlertasMantenimiento

    Dim cad As String
    Dim cls As New clsBd
    Private Sub FrmAlertasMantenimiento_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Unit codes are padded to ten characters so they sort in natural order, with numeric
        ' codes padded with zeros and all other codes padded with letters. For example, "7"
        ' becomes "0000000007" and "12" becomes "0000000012", so unit 7 sorts before unit 12.
        cad = "select * from V_CONTROLKILOMETRAJExBuses order by CASE WHEN ISNUMERIC(unidad) = 1
THEN RIGHT( '0000000000' + unidad, 10 )
ELSE RIGHT( 'AAAAAAAAAA' + unidad, 10 ) END "
        ' The grid must be filled here before the Activated handler runs, because that handler
        ' only reads the rows that are already in the grid.
        cls.LLenarGridview(DataGridViewSemaforo, cad)

    End Sub
    Private Sub FrmAlertasMantenimiento_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        Dim fila As New DataGridViewRow
        Dim km_recorrido, Auxcercano, Auxrepara As Double
        ' Column M is checked against 30000, column C1 against 60000, and column C2 against
        ' 120000.
        Dim km_ncm As Double = 30000
        Dim km_cmr As Integer = 60000
        Dim km_falla As Integer = 120000
        ' Half of each limit starts the yellow band. The halves are 15000, 30000 and 60000.
        Dim Auxcercano_ncm As Double = km_ncm / 2
        Dim Auxcercano_cmr As Double = km_cmr / 2
        Dim Auxcercano_falla As Double = km_falla / 2
        Dim km_repara As Double
        Dim i As Integer = 0
        For Each fila In DataGridViewSemaforo.Rows
            km_recorrido = fila.Cells("M").Value
            km_repara = fila.Cells("C1").Value
            Auxrepara = fila.Cells("C2").Value
            ' A zero reading turns gray. Any other value is green below half its limit, yellow
            ' from half up to the limit, and red at or above the limit. For example, M = 20000 is
            ' at least 15000 and below 30000, so the cell turns yellow.
            If km_recorrido = 0 Then
                ' The text colour matches the back colour, so the number is hidden and only the
                ' colour shows.
                fila.Cells("M").Style.BackColor = Color.Gray
                fila.Cells("M").Style.ForeColor = Color.Gray
            Else
                If km_recorrido < Auxcercano_ncm Then
                    fila.Cells("M").Style.BackColor = Color.Green
                    fila.Cells("M").Style.ForeColor = Color.Green
                Else
                    If km_recorrido < km_ncm Then
                        fila.Cells("M").Style.BackColor = Color.Yellow
                        fila.Cells("M").Style.ForeColor = Color.Yellow
                    Else
                        If km_recorrido >= km_ncm Then
                            fila.Cells("M").Style.BackColor = Color.Red
                            fila.Cells("M").Style.ForeColor = Color.Red
                        End If
                    End If
                End If
            End If
            ' For example, C1 = 45000 is at least 30000 and below 60000, so the cell turns yellow.
            If km_repara = 0 Then
                fila.Cells("C1").Style.BackColor = Color.Gray
                fila.Cells("C1").Style.ForeColor = Color.Gray
            Else
                If km_repara < Auxcercano_cmr Then
                    fila.Cells("C1").Style.BackColor = Color.Green
                    fila.Cells("C1").Style.ForeColor = Color.Green
                Else
                    If km_repara < km_cmr Then
                        fila.Cells("C1").Style.BackColor = Color.Yellow
                        fila.Cells("C1").Style.ForeColor = Color.Yellow
                    Else
                        If km_repara >= km_cmr Then
                            fila.Cells("C1").Style.BackColor = Color.Red
                            fila.Cells("C1").Style.ForeColor = Color.Red
                        End If
                    End If
                End If
            End If
            ' For example, C2 = 130000 is at least 120000, so the cell turns red.
            If Auxrepara = 0 Then
                fila.Cells("C2").Style.BackColor = Color.Gray
                fila.Cells("C2").Style.ForeColor = Color.Gray
            Else
                If Auxrepara < Auxcercano_falla Then
                    fila.Cells("C2").Style.BackColor = Color.Green
                    fila.Cells("C2").Style.ForeColor = Color.Green
                Else
                    If Auxrepara < km_falla Then
                        fila.Cells("C2").Style.BackColor = Color.Yellow
                        fila.Cells("C2").Style.ForeColor = Color.Yellow
                    Else
                        If Auxrepara >= km_falla Then
                            fila.Cells("C2").Style.BackColor = Color.Red
                            fila.Cells("C2").Style.ForeColor = Color.Red
                        End If
                    End If
                End If
            End If

        Next
    End Sub

    Private Sub FrmAlertasMantenimiento_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' The other form is re-enabled here so the user can work in it again once this one closes.
        FrmFrecuenciaMantenimiento.Enabled = True
        Me.Dispose()
    End Sub

End Class
