''' <summary>
''' When Button1 is clicked, lists work orders from the V_Ot view whose Estado is 'OT Aperturada' in
''' the DgvOts grid. The click builds the query and passes it to VEROTS. VEROTS fills the grid
''' through clsBd and keeps the previous row selected where it can. It then counts rows of
''' V_AlertasKM with valorsemaforo above 1.
''' </summary>
Public Class Prueba
    Private Sub Prueba_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim sql As String

        sql = "Select  NroOt,FechaIng,TipoMan,bus_id,Bus,Placa,Comentario,Diagnostico,Modelo,Km,taller,estado From V_Ot " &
  "Where Estado='OT Aperturada' Or  Estado='OT Aperturada' ORDER BY NroOt"
        VEROTS(sql)
    End Sub

    Private Sub VEROTS(ByVal cad As String)
        Dim cls As New clsBd
        Try

            Dim mcad As Integer
            Dim p As Long
            If DgvOts.Rows.Count > 0 Then
                ' Row position is kept across the refill and reselected afterwards when the new
                ' result still has that row.
                p = DgvOts.CurrentRow.Index
                cls.LLenarGridview(DgvOts, cad)
                'selecciona la fila anterior
                If p < DgvOts.Rows.Count Then
                    DgvOts.Rows(p).Selected = True
                    DgvOts.CurrentCell = DgvOts.Rows(p).Cells(0)
                End If
            Else
                ' An empty grid has no current row to remember, so the grid is filled with no
                ' reselection.
                cls.LLenarGridview(DgvOts, cad)
            End If

            cad = "SELECT  count(bus_id) FROM V_AlertasKM  where valorsemaforo > 1"
            mcad = Val(cls.buscarDato(cad))

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

End Class
