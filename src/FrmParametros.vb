' Shows and edits payroll parameters. On load, two grids are filled with pension fund commission
' rows through the clsBd helper: one grid for the 'Mixta' commission type and one for 'Flujo'. An
' edited grid cell is written back to AfpComisiones one field at a time, keyed by the id in the
' row's first column. Pressing Enter in either text box, after a Yes/No confirmation, stores a
' positive amount and today's date in row 1 or 2 of ParametroPlanilla. Every handler reuses the
' shared cad field for its SQL text.
Imports System.Data.SqlClient
Public Class FrmParametros
    Dim cad As String
    Dim cls As New clsBd
    Dim posicion As Long
    Private Sub FrmParametros_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Both queries return afpcomi_id as the first column, and CellValueChanged reads the row
        ' id from column 0.
        cad = "Select afpcomi_id,Afp,Fondo,Comision,Prima,Total From V_AfpComision where NombreComision='Mixta' Order by Afp Asc"
        cls.LLenarGridview(DgvMixta, cad)
        cad = "Select afpcomi_id,Afp,Fondo,Comision,Prima,Total From V_AfpComision where NombreComision='Flujo' Order by Afp Asc"
        cls.LLenarGridview(DgvFlujo, cad)

    End Sub

    Private Sub DgvMixta_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvMixta.CellContentClick

        ' Re-selects the clicked row and moves the current cell to its first column, so the whole
        ' row is highlighted.
        posicion = DgvMixta.CurrentRow.Index
        DgvMixta.Rows(posicion).Selected = True
        DgvMixta.CurrentCell = DgvMixta.Rows(posicion).Cells(0)

    End Sub

    Private Sub GuardarImporte(ByVal id As Integer, ByVal Rubro As String, ByVal Importe As Double)
        Dim campo As String = ""

        ' Only the Fondo, Comision and Prima columns map to a table field. For example, id 7,
        ' Rubro "Prima" and Importe 1.5 build UPDATE AfpComisiones Set afpcomi_Prima=1.5 WHERE
        ' afpcomi_id=7.
        If Rubro = "Fondo" Then
            campo = "afpcomi_Fondo"
        ElseIf Rubro = "Comision" Then
            campo = "afpcomi_Comision"
        ElseIf Rubro = "Prima" Then
            campo = "afpcomi_Prima"
        End If
        cad = "UPDATE AfpComisiones Set " & campo & "=" & Importe & " WHERE afpcomi_id=" & id
        cls.actualizaDato(cad)
    End Sub


    Private Sub DgvMixta_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DgvMixta.CellValueChanged, DgvFlujo.CellValueChanged
        Dim Dgv As DataGridView = sender
        ' One handler serves both grids through sender. It skips empty grids and header changes,
        ' where RowIndex is -1.
        If Dgv.Rows.Count = 0 Or e.RowIndex < 0 Then Exit Sub
        Dim IdAfpcomi As Integer = Dgv(0, e.RowIndex).Value
        Dim Importe As Double = Dgv(e.ColumnIndex, e.RowIndex).Value
        ' DataPropertyName is the bound source column, such as Comision, which GuardarImporte
        ' turns into its table field.
        GuardarImporte(IdAfpcomi, Dgv.Columns(e.ColumnIndex).DataPropertyName, Importe)
    End Sub


    Private Sub Txtrmv_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txtrmv.KeyPress
        Dim fecha As String
        ' Character code 13 is Enter, so nothing happens until the user presses Enter.
        If Convert.ToInt32(e.KeyChar) = Convert.ToInt32(13) Then

            Dim Importe As Double
            Dim Resultado As String

            ' Val reads the leading number and gives 0 for non-numeric text, and the Importe > 0
            ' check then skips the update.
            Importe = Val(Txtrmv.Text)
            fecha = Format(Now.Date, "dd/MM/yyyy")

            If Importe > 0 Then
                cad = "Update ParametroPlanilla SET parpla_valor1=" & Importe & ", parpla_fecha='" & fecha & "' " & " where parpla_id=1"
                Resultado = MsgBox("Se va actualizar el Importe de: " & Importe & " para la Remuneracion Minima Vital" & vbNewLine &
                    "Esta seguro continuar con el proceso ?", vbYesNo, "Actualizar Remuneracion Minima Vital")
                If Resultado = vbNo Then
                    Exit Sub
                Else
                    cls.actualizaDato(cad)
                End If
            End If
        End If
    End Sub

    Private Sub Txtrma_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txtrma.KeyPress
        Dim fecha As String
        If Convert.ToInt32(e.KeyChar) = Convert.ToInt32(13) Then

            Dim Importe As Double
            Dim Resultado As String

            Importe = Val(Txtrma.Text)
            fecha = Format(Now.Date, "dd/MM/yyyy")

            If Importe > 0 Then
                ' Same flow as Txtrmv_KeyPress, but it writes the row with parpla_id=2.
                cad = "Update ParametroPlanilla SET parpla_valor1=" & Importe & ", parpla_fecha='" & fecha & "' " & " where parpla_id=2"
                Resultado = MsgBox("Se va actualizar el Importe de: " & Importe & " para la Remuneracion Minima Vital" & vbNewLine &
                    "Esta seguro continuar con el proceso ?", vbYesNo, "Actualizar Remuneracion Minima Vital")
                If Resultado = vbNo Then
                    Exit Sub
                Else
                    cls.actualizaDato(cad)
                End If
            End If
        End If
    End Sub

    Private Sub Txtrma_TextChanged(sender As Object, e As EventArgs) Handles Txtrma.TextChanged

    End Sub
End Class
