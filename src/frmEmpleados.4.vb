' Reacts to changes in the document list and the status checkbox by resetting a checkbox or
' building a filter clause, then reloading through VerCtrlDocumentos or Verdatos.
Imports VB = Microsoft.VisualBasic
Partial Public Class frmEmpleados
    Inherits System.Windows.Forms.Form

    Private Sub listDoc_SelectedIndexChanged(sender As Object, e As EventArgs) Handles listDoc.SelectedIndexChanged
        ' Unchecks chkvertodos before VerCtrlDocumentos runs for the new selection.
        chkvertodos.Checked = False
        VerCtrlDocumentos()
    End Sub

    Private Sub ChkEstado_CheckedChanged(sender As Object, e As EventArgs) Handles ChkEstado.CheckedChanged
        Dim cond As String
        If ChkEstado.Checked = True Then
            ' Verdatos receives the whole clause, and "order by 2" sorts by the second column of
            ' the result.
            cond = " Where Estado='Activo' OR Estado='Inactivo' order by 2"
            Verdatos(cond)
        Else
            cond = ""
            Verdatos(cond)
        End If
    End Sub


    Private Sub cbotpdoc_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbotpdoc.SelectedIndexChanged
    End Sub

    Private Sub txtnombre_TextChanged(sender As Object, e As EventArgs) Handles txtnombre.TextChanged
    End Sub


End Class
