Imports System.Data.SqlClient

''' <summary>
''' Creates the opening stock of a warehouse in bulk: every active article with the quantity and
''' unit price typed for it, through spSaldoInicial, for the articles that have no balance in that
''' warehouse yet (the same rule as "Ver Existencias" of the article form).
''' </summary>
Public Class inventario2020
    Dim cls As New clsBd
    ''' <summary>
    ''' dt is the article list with the typed quantity and price. It is Nothing until BtnVer first
    ''' loads it, which is why the search and save handlers check it.
    ''' </summary>
    Dim dt As DataTable

    Private Sub inventario2020_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cls.LlenarCBO(CboAlmacen, "Select Loc_Nombre from Locales Where loc_TipoArea Like 'Almacen%' and loc_estado='Activo' order by 1")
    End Sub

    ''' <summary>
    ''' Returns the loc_id of the warehouse named in the combo, or 0 when no row matches, because
    ''' Val("") is 0. BtnGuardar treats 0 as no warehouse chosen.
    ''' </summary>
    Private Function idAlmacen() As Long
        Using cn As New SqlConnection(cadenasql)
            Dim cmd As New SqlCommand("Select loc_id From Locales Where loc_tipoArea like 'Almacen%' And loc_nombre=@alm", cn)
            cmd.Parameters.AddWithValue("@alm", CboAlmacen.Text)
            cn.Open()
            Return Val("" & cmd.ExecuteScalar())
        End Using
    End Function

    Private Sub BtnVer_Click(sender As Object, e As EventArgs) Handles BtnVer.Click
        If CboAlmacen.Text = "" Then
            MsgBox("Elija el almacen", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The left join keeps every active article and gives StockActual 0 where this warehouse
        ' has no balance for it.
        Dim da As New SqlDataAdapter("Select a.art_id, a.Codigo, a.Articulo, isnull(s.Stock,0) As StockActual From V_Articulos a " &
            "Left Join V_SaldosArticulo s On s.art_id=a.art_id And s.Almacen=@alm Where a.Estado='Activo' Order by a.Articulo", cadenasql)
        da.SelectCommand.Parameters.AddWithValue("@alm", CboAlmacen.Text)
        dt = New DataTable
        da.Fill(dt)
        ' DefaultValue is set only after the column is added, so rows that Fill already loaded
        ' hold DBNull until the loop below writes 0.
        dt.Columns.Add("Cantidad", GetType(Double)).DefaultValue = 0
        dt.Columns.Add("Precio", GetType(Double)).DefaultValue = 0
        For Each fila As DataRow In dt.Rows
            fila("Cantidad") = 0
            fila("Precio") = 0
        Next
        ' Setting TxtBuscar to "" raises TextChanged only when it held text, so mostrar("") is
        ' called to bind the new table in every case.
        TxtBuscar.Text = ""
        mostrar("")
    End Sub

    ''' <summary>
    ''' Binds a new view of the list for each filter: edits typed into a view whose filter changed
    ''' after binding could land on other rows.
    ''' </summary>
    Private Sub mostrar(filtro As String)
        ' Hidden rows keep their typed values in dt, so a quantity entered before a search changes
        ' the filter is still saved.
        DgvArticulos.DataSource = New DataView(dt, filtro, "", DataViewRowState.CurrentRows)
        For Each col As DataGridViewColumn In DgvArticulos.Columns
            col.ReadOnly = Not (col.Name = "Cantidad" Or col.Name = "Precio")
        Next
    End Sub

    Private Sub TxtBuscar_TextChanged(sender As Object, e As EventArgs) Handles TxtBuscar.TextChanged
        If dt Is Nothing Then Exit Sub
        ' Doubles quotes and strips the RowFilter wildcard and bracket characters, so the typed
        ' text matches literally anywhere in the name. For example, "caja 1" becomes Articulo like
        ' '%caja 1%'.
        mostrar("Articulo like '%" & TxtBuscar.Text.Replace("'", "''").Replace("[", "").Replace("]", "").Replace("%", "").Replace("*", "") & "%'")
    End Sub

    Private Sub BtnGuardar_Click(sender As Object, e As EventArgs) Handles BtnGuardar.Click
        If dt Is Nothing Then Exit Sub
        ' Commits the cell being edited into dt; otherwise the last typed value would be missed by
        ' Select.
        DgvArticulos.EndEdit()
        Dim loc As Long = idAlmacen()
        If loc = 0 Then
            MsgBox("Elija el almacen", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Select runs on dt, not on the bound view, so rows hidden by the search filter are
        ' included.
        Dim filas As DataRow() = dt.Select("Cantidad>0")
        If filas.Length = 0 Then
            MsgBox("Ingrese la cantidad de al menos un articulo", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If MsgBox("Se creara el saldo inicial de " & filas.Length & " articulos en " & CboAlmacen.Text & ". Continuar?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Crear Inventario") = MsgBoxResult.No Then
            Exit Sub
        End If

        Dim registrados As Integer = 0
        Dim omitidos As Integer = 0
        Using cn As New SqlConnection(cadenasql)
            cn.Open()
            For Each fila As DataRow In filas
                Dim da As New SqlDataAdapter("spSaldosxAlmacen_art @art", cn)
                da.SelectCommand.Parameters.AddWithValue("@art", fila("art_id"))
                Dim saldos As New DataTable
                da.Fill(saldos)
                Dim sinSaldo As Boolean = False
                For Each s As DataRow In saldos.Rows
                    ' An article is saved only when the procedure reports status "sinsaldo" (in
                    ' any case) for this loc_id. An article with no row for the warehouse is
                    ' counted as omitted.
                    If Val("" & s("loc_id")) = loc And LCase("" & s("Saldo_status")) = "sinsaldo" Then sinSaldo = True
                Next
                If sinSaldo Then
                    ' Each balance is written by its own call, outside any transaction, so if a
                    ' later call fails the earlier ones stay saved.
                    Dim cmd As New SqlCommand("spSaldoInicial @loc, @art, @cant, @precio", cn)
                    cmd.Parameters.AddWithValue("@loc", loc)
                    cmd.Parameters.AddWithValue("@art", fila("art_id"))
                    cmd.Parameters.AddWithValue("@cant", fila("Cantidad"))
                    cmd.Parameters.AddWithValue("@precio", fila("Precio"))
                    cmd.ExecuteNonQuery()
                    registrados += 1
                Else
                    omitidos += 1
                End If
            Next
        End Using

        MsgBox("Saldos iniciales registrados: " & registrados & vbCrLf & "Omitidos (ya tienen saldo en el almacen): " & omitidos, MsgBoxStyle.Information, "Crear Inventario")
        ' Reloads the list so StockActual shows the new balances and every quantity returns to 0.
        BtnVer.PerformClick()
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Close()
    End Sub
End Class
