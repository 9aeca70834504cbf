''' <summary>
''' Moves the undelivered part requests of one work order (OT) onto the current OT shown in LbOT. On
''' load, the unit number in LbUnidad is turned into a bus id, and the stored procedure fills DgvOts
''' with that bus's open OTs that still have items to deliver. Selecting an OT row fills
''' DgvArticulos with that OT's requests that are not ENTREGADO. The move button then rewrites the
''' OT of every row in DgvArticulos. So DgvArticulos must be filled by a selection before moving.
''' The field cad is reused as the SQL text by every handler.
''' </summary>
Public Class FrmtrasladoPedidosOT
    ' trasladar los pedidos pendientes de una OT a otra OT
    Dim cad As String
    Dim cls As New clsBd

    Private Sub FrmtrasladoPedidosOT_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim unidad As String
        unidad = LbUnidad.Text
        Dim lg As Integer
        ' Single quotes are doubled so a unit number such as O'1 becomes O''1 and stays inside the
        ' literal.
        cad = "Select bus_id From T_Buses Where bus_nro='" & Replace(unidad, "'", "''") & "'"
        lg = cls.buscarCodigo(cad)

        'Lenar el Datagrif con las Ot's abiertas, pendientes de entrega de artículos
        cls.LLenarGridview(DgvOts, "spOTpedidosporEntregar " & lg)
    End Sub

    Private Sub DgvOts_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvOts.CellContentClick

    End Sub

    Private Sub DgvOts_SelectionChanged(sender As Object, e As EventArgs) Handles DgvOts.SelectionChanged
        Try
            Dim ot As Long
            ' Column 0 holds the OT number. If there is no current cell, the exception is
            ' swallowed and DgvArticulos keeps its previous rows.
            ot = DgvOts.Item(0, DgvOts.CurrentCell.RowIndex).Value

            'Lenar el Datagrif con el detalle de Articulos de la OT selecta
            cad = "Select  sol_id NroSol,Repuesto,CantSol,CantEntrega,FechaSol,EstadoSol,Taller, Empleado  from V_OTSolRptos"
            cad = cad & " Where EstadoSol<>'ENTREGADO' and OT = " & ot
            cls.LLenarGridview(DgvArticulos, cad)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Btncerrar_Click(sender As Object, e As EventArgs) Handles Btncerrar.Click
        Me.Close()
    End Sub

    Private Sub BtnMoverpedidos_Click(sender As Object, e As EventArgs) Handles BtnMoverpedidos.Click
        Try
            Dim rp As Object
            Dim lgOTselecta As Long
            lgOTselecta = DgvOts.Item(0, DgvOts.CurrentCell.RowIndex).Value
            Dim lgOT As Long
            ' Val gives 0 when the label text is not numeric.
            lgOT = Val(LbOT.Text)
            If lgOTselecta = lgOT Then
                MsgBox("La OT selecciona es la misma que la OT Actual,no se pudo mover", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "ADVERTENCIA")
                Exit Sub
            End If
            rp = MsgBox("Desea mover los pedidos a la OT Actual, manteniendo su fecha de Solicitud?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "CONSULTA")
            If rp = vbYes Then

                Dim lgSolicitud As Long
                ' Each row gets its own UPDATE. If one fails, the rows already updated stay moved
                ' and the Catch reports the error. Only sol_ot_id changes, so the request date is
                ' kept, as the prompt says.
                For Each filas As DataGridViewRow In DgvArticulos.Rows
                    lgSolicitud = filas.Cells(0).Value
                    cad = "Update OTSOLRPTOS set sol_ot_id=" & lgOT & " Where sol_id=" & lgSolicitud
                    cls.actualizaDato(cad)
                Next
                MsgBox("Se hizo el cambio de OT a los pedidos", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "INFORMACION")
            End If
        Catch ex As Exception
            MsgBox("No se pudo completar el cambio de OT de los pedidos: " & ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "ERROR")

        End Try
    End Sub
End Class
