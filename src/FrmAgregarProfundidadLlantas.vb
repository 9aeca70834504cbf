Imports System.Data.SqlClient

Public Class FrmAgregarProfundidadLlantas
    Dim cls As New clsBd
    ''' <summary>
    ''' Editable copy bound to the grid; btnGuardar_Click validates its m1 to m4 values and inserts
    ''' one row for each of its rows.
    ''' </summary>
    Dim dt As DataTable

    Private Sub FrmAgregarProfundidadLlantas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Una fila por llanta montada de la unidad buscada en FrmControlProfundidadLlantas; las
        ' columnas m1 a m4 traen la ultima lectura como valor inicial y se editan como decimales.
        Dim origen As DataTable = cls.LlenarDT(FrmControlProfundidadLlantas.cadenaq)
        ' Clone copies only the schema, so the depth columns can still be retyped to Double; a
        ' DataColumn's DataType cannot be changed once the table holds rows.
        dt = origen.Clone()
        For Each nombre As String In New String() {"m1", "m2", "m3", "m4"}
            ' A depth column that the query does not return is added, so the grid always offers
            ' the four measurements m1 to m4.
            If Not dt.Columns.Contains(nombre) Then dt.Columns.Add(nombre)
            dt.Columns(nombre).DataType = GetType(Double)
            dt.Columns(nombre).DefaultValue = 0.0
            dt.Columns(nombre).ReadOnly = False
        Next
        For Each fila As DataRow In origen.Rows
            dt.ImportRow(fila)
        Next
        DataGridViewProfundidadAgregar.DataSource = dt

        ' Solo quedan visibles las columnas 4 y 5 del procedimiento y las cuatro profundidades.
        For Each col As DataGridViewColumn In DataGridViewProfundidadAgregar.Columns
            If col.Name = "m1" Or col.Name = "m2" Or col.Name = "m3" Or col.Name = "m4" Then
                col.ReadOnly = False
            Else
                col.ReadOnly = True
                col.Visible = (col.Index = 4 Or col.Index = 5)
            End If
            col.SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        ' EditOnEnter opens a cell for editing as soon as it gets focus, so the depths can be
        ' typed while moving from cell to cell.
        DataGridViewProfundidadAgregar.EditMode = DataGridViewEditMode.EditOnEnter
    End Sub

    Private Sub FrmAgregarProfundidadLlantas_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Re-enables FrmControlProfundidadLlantas whenever this form closes, whether after saving
        ' or by closing it directly.
        FrmControlProfundidadLlantas.Enabled = True
    End Sub

    Private Sub btnGuardar_Click(sender As Object, e As EventArgs) Handles btnGuardar.Click
        ' EndEdit commits the cell still being edited into dt; without it the last typed value
        ' would be missing from both the check and the inserts.
        DataGridViewProfundidadAgregar.EndEdit()
        For Each fila As DataRow In dt.Rows
            For Each nombre As String In New String() {"m1", "m2", "m3", "m4"}
                ' Concatenating with "" turns DBNull into an empty string, which IsNumeric
                ' rejects, so a cleared cell stops the save before anything is written.
                If Not IsNumeric("" & fila(nombre)) Then
                    MsgBox("Las profundidades deben ser numericas", MsgBoxStyle.Exclamation, "Aviso")
                    Exit Sub
                End If
            Next
        Next
        Dim resp As MsgBoxResult = MsgBox("¿Desea guardar las profundidades de las llantas?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "ADVERTENCIA")
        If resp <> MsgBoxResult.Yes Then Exit Sub

        Dim cad As String = "INSERT INTO ProfundidadLlanta (prof_bus_id, prof_ll_id, prof_fecha, prof_m1, prof_m2, prof_m3, prof_m4) " &
                            "VALUES (@bus_id, @ll_id, @fecha, @m1, @m2, @m3, @m4)"
        ' Each row is inserted by its own command over one open connection, and every row gets the
        ' same date taken from DTFecha.
        Using cn As New SqlConnection(cadenasql)
            cn.Open()
            For Each fila As DataRow In dt.Rows
                Dim cmd As New SqlCommand(cad, cn)
                cmd.Parameters.AddWithValue("@bus_id", CInt(fila("mon_bus_id")))
                cmd.Parameters.AddWithValue("@ll_id", CInt(fila("mon_ll_id")))
                cmd.Parameters.AddWithValue("@fecha", DTFecha.Value.Date)
                ' CDec converts the Double depth held in the column to Decimal for the parameter.
                cmd.Parameters.AddWithValue("@m1", CDec(fila("m1")))
                cmd.Parameters.AddWithValue("@m2", CDec(fila("m2")))
                cmd.Parameters.AddWithValue("@m3", CDec(fila("m3")))
                cmd.Parameters.AddWithValue("@m4", CDec(fila("m4")))
                cmd.ExecuteNonQuery()
            Next
        End Using
        MessageBox.Show("Profundidades registradas.", "Agregar", MessageBoxButtons.OK, MessageBoxIcon.Information)

        ' After closing, the caller is enabled again and its search re-run, so its list shows the
        ' readings just saved.
        Me.Close()
        FrmControlProfundidadLlantas.Enabled = True
        FrmControlProfundidadLlantas.btnBuscar_Click(Nothing, Nothing)
    End Sub
End Class
