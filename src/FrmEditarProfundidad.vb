' Lets the user correct the four depth readings (m1 to m4) of tire depth records found by the
' search query held in FrmControlProfundidadLlantas.cadenaq. Load fills the grid from that query,
' leaves only the four reading columns editable and hides selection highlighting. The edit button
' reads the first grid row, sends the values to a stored procedure through clsBd.actualizaDato,
' closes the form and reruns the parent form's search. The parent form is re-enabled both on
' closing and after editing.
Imports System.Globalization

Public Class FrmEditarProfundidad
    Dim cls As New clsBd
    Dim cad As String
    Private Sub FrmEditarProfundidad_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Por si se refuerza en el load
        DataGridViewProfundidadEditar.DataSource = Nothing
        ' Aqui se recarga el grid segun la busqueda realizada
        cls.LLenarGridview(DataGridViewProfundidadEditar, FrmControlProfundidadLlantas.cadenaq)
        ' Configuracion de grilla
        With DataGridViewProfundidadEditar
            .SelectionMode = DataGridViewSelectionMode.CellSelect
            ' Selection colors match the normal colors, so selected cells look unselected.
            .DefaultCellStyle.SelectionBackColor = .DefaultCellStyle.BackColor
            .DefaultCellStyle.SelectionForeColor = .DefaultCellStyle.ForeColor
            .RowHeadersVisible = True
            .MultiSelect = False
        End With

        ' Only m1 to m4 accept input; the loop below locks every other column.
        DataGridViewProfundidadEditar.Columns("m1").ReadOnly = False
        DataGridViewProfundidadEditar.Columns("m2").ReadOnly = False
        DataGridViewProfundidadEditar.Columns("m3").ReadOnly = False
        DataGridViewProfundidadEditar.Columns("m4").ReadOnly = False
        For Each col As DataGridViewColumn In DataGridViewProfundidadEditar.Columns
            If col.Name <> "m1" AndAlso col.Name <> "m2" AndAlso col.Name <> "m3" AndAlso col.Name <> "m4" Then
                col.ReadOnly = True
            End If
        Next
        ' The first three columns are hidden by position, whatever their names.
        DataGridViewProfundidadEditar.Columns(0).Visible = False
        DataGridViewProfundidadEditar.Columns(1).Visible = False
        DataGridViewProfundidadEditar.Columns(2).Visible = False
        ' EditOnEnter starts editing as soon as a cell gets focus.
        DataGridViewProfundidadEditar.EditMode = DataGridViewEditMode.EditOnEnter
        DataGridViewProfundidadEditar.ClearSelection()
    End Sub

    Private Sub DataGridViewProfundidadEditar_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridViewProfundidadEditar.SelectionChanged
        ' Selection is cleared on every change, so no cell stays selected.
        DataGridViewProfundidadEditar.ClearSelection()
    End Sub

    Private Sub FrmEditarProfundidad_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        FrmControlProfundidadLlantas.Enabled = True

    End Sub

    Private Sub btnEditar_Click(sender As Object, e As EventArgs) Handles btnEditar.Click
        Dim resp As MsgBoxResult
        resp = MsgBox("¿Desea editar registro seleccionado de la profundidad de las llantas?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.Question, "ADVERTENCIA")
        If resp = MsgBoxResult.Yes Then
            ' Only row 0 is read and saved; each cell value is implicitly converted to Double.
            Dim m1 As Double = DataGridViewProfundidadEditar.Rows(0).Cells("m1").Value
            Dim m2 As Double = DataGridViewProfundidadEditar.Rows(0).Cells("m2").Value
            Dim m3 As Double = DataGridViewProfundidadEditar.Rows(0).Cells("m3").Value
            Dim m4 As Double = DataGridViewProfundidadEditar.Rows(0).Cells("m4").Value
            Dim prof_id As Integer = DataGridViewProfundidadEditar.Rows(0).Cells("prof_id").Value

            ' Invariant culture keeps a dot decimal separator: 3.5 becomes "3.5", not "3,5", which
            ' would add an extra comma-separated argument.
            Dim cad As String = "sptt_updateProfundidadxID " & m1.ToString(CultureInfo.InvariantCulture) & "," & m2.ToString(CultureInfo.InvariantCulture) & "," & m3.ToString(CultureInfo.InvariantCulture) & "," & m4.ToString(CultureInfo.InvariantCulture) & "," & prof_id.ToString(CultureInfo.InvariantCulture)

            cls.actualizaDato(cad)
            MessageBox.Show("Edición correcta.", "Editar", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Me.Close()

            If (FrmControlProfundidadLlantas IsNot Nothing) Then
                FrmControlProfundidadLlantas.Enabled = True
                ' Reruns the parent's search so its grid shows the saved values.
                FrmControlProfundidadLlantas.btnBuscar_Click(Nothing, Nothing)
            End If
        End If


    End Sub
End Class
