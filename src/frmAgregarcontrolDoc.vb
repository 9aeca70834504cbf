''' <summary>
''' Adds a renewable-document record for the employee whose id the caller sets in emp_id. Saving
''' turns the chosen document name into its id, calls the insert procedure, refreshes the employee
''' form's list and closes.
''' </summary>
Public Class frmAgregarcontrolDoc
    Dim ctrl As New clsBd
    Public emp_id As Long
    Private Sub frmAgregarcontrolDoc_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ctrl.LlenarCBO(cbodoc, "Select doc_nombre from docRenovable Order by 1")
    End Sub

    Private Sub btnagregar_Click(sender As Object, e As EventArgs) Handles btnagregar.Click
        Dim v
        Dim vdoc As Integer = ctrl.buscarid("Select doc_id from DocRenovable Where doc_nombre='" + Replace(cbodoc.Text, "'", "''") + "'")
        Dim _vdoc = vdoc
        ' The time of day is dropped, and both dates are sent as quoted yyyyMMdd text.
        Dim _fecha1 = Format(dtfecha1.Value.Date, "yyyyMMdd")
        Dim _fecha2 = Format(dtfecha2.Value.Date, "yyyyMMdd")
        Dim _obs = Replace(txtobserva.Text, "'", "''")
        Dim _estado = "Vigente"

        ' The positional arguments follow the procedure's parameter order: employee, document id,
        ' start, end, notes.
        v = emp_id & "," & _vdoc & ",'" & _fecha1 & "','" & _fecha2 & "','" & _obs & "'"
        ctrl.GuardarDatos("spCtrlDocumentos_insert " & v)
        frmEmpleados.VerCtrlDocumentos()
        Close()
    End Sub
End Class
