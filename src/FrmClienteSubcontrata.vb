''' <summary>
''' Links a non-master client to one or more master clients in ClienteSubContrata. Picking a
''' sub-contract client stores its id in LblIdCli and reloads the grid. BtnCCosto copies the chosen
''' row into LblItem and CboCliMaster for editing. BtnAgregar inserts when LblItem is empty and
''' updates otherwise, then reloads the grid.
''' </summary>
Public Class FrmClienteSubcontrata

    Private cls As New clsBd
    ''' <summary>
    ''' Shared SQL text, overwritten by each method before use.
    ''' </summary>
    Dim cad As String

    Private Sub FrmClienteSubcontrata_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Val gives 0 for an empty label, so the grid first loads for id 0.
        Dim subc_id As Integer = Val(LblIdCli.Text)
        cad = "Select  cli_RazonSocial From Cliente where cli_tipocliente='MASTER'"

        cls.LlenarCBO(CboCliMaster, cad)
        cls.LlenarCBO(CboSubContrata, "Select cli_RazonSocial From Cliente where cli_tipocliente<>'MASTER' Order by 1")

        cargardata(subc_id)


    End Sub

    Private Sub BtnAgregar_Click(sender As Object, e As EventArgs) Handles BtnAgregar.Click
        Dim RazonSocial As String = CboCliMaster.Text
        Dim clisub_id As Integer = Val(LblIdCli.Text)
        ' Holds the subc_id copied by BtnCCosto; an empty label gives 0 and so takes the insert
        ' branch.
        Dim Item As Integer = Val(LblItem.Text)


        ' Doubling single quotes keeps a name such as O'Hara inside the SQL literal.
        Dim clientemaster_id As Integer = cls.buscarDato("Select cli_id From Cliente Where cli_RazonSocial='" & RazonSocial.Replace("'", "''") & "'")

        If Item = 0 Then
            ' Values follow the table's column order: sub-contract id, master id, state.
            cad = "INSERT INTO ClienteSubContrata Values ( " & clisub_id & ", " & clientemaster_id & ",'Activo')"
        Else
            cad = "UPDATE ClienteSubContrata Set subc_clisub_id= " & clisub_id & ", subc_climaster_id=" & clientemaster_id & "Where subc_id=" & Item
        End If

        cls.actualizaDato(cad)
        cargardata(clisub_id)

        ' Clearing LblItem makes the next Agregar an insert again.
        CboCliMaster.Text = ""
        LblItem.Text = ""
    End Sub

    Private Sub cargardata(clisubc_id As Integer)
        ' BtnCCosto reads column 0 as subc_id and column 1 as the master name.
        cad = "Select subc_id,clientemaster,estado From V_ClienteSubContrata where clisub_id=" & clisubc_id
        cls.LLenarGridview(DgvSubContrata, cad)
    End Sub

    Private Sub DgvSubContrata_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvSubContrata.CellContentClick
    End Sub

    Private Sub DgvSubContrata_SelectionChanged(sender As Object, e As EventArgs) Handles DgvSubContrata.SelectionChanged
        Try
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Picking the sub-contract client sets LblIdCli, which Agregar saves the links for.
    ''' </summary>
    Private Sub CboSubContrata_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboSubContrata.SelectedIndexChanged
        Dim da As New SqlClient.SqlDataAdapter("Select cli_id From Cliente Where cli_RazonSocial=@nombre", cadenasql)
        da.SelectCommand.Parameters.AddWithValue("@nombre", CboSubContrata.Text)
        Dim dt As New DataTable
        da.Fill(dt)
        ' When no client matches, the id falls back to 0.
        LblIdCli.Text = If(dt.Rows.Count > 0, dt.Rows(0)(0), 0)
        cargardata(Val(LblIdCli.Text))
    End Sub

    Private Sub CboCliMaster_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboCliMaster.SelectedIndexChanged

    End Sub

    Private Sub BtnCCosto_Click(sender As Object, e As EventArgs) Handles BtnCCosto.Click
        If DgvSubContrata.CurrentCell Is Nothing Then Exit Sub
        LblItem.Text = DgvSubContrata.Item(0, DgvSubContrata.CurrentCell.RowIndex).Value
        CboCliMaster.Text = DgvSubContrata.Item(1, DgvSubContrata.CurrentCell.RowIndex).Value
    End Sub
End Class
