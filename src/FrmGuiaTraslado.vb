Imports System.Data.SqlClient

''' <summary>
''' Moves stock from one warehouse to another on one slip (OTArticulos, no OT): each line leaves
''' the origin (Inventario type 2, document = slip) and enters the destination (type 1, no
''' document) at the origin's price, and the ArticuloAlmacen stock of both warehouses is updated.
''' </summary>
Public Class FrmGuiaTraslado
    Dim cls As New clsBd
    ''' <summary>
    ''' Slip lines (art_id, name, quantity, price) bound to the grid; they are cleared whenever the
    ''' origin warehouse changes, because stock and prices come from that warehouse.
    ''' </summary>
    Dim lineas As New DataTable

    Private Sub FrmGuiaTraslado_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim cad As String = "Select Loc_Nombre from Locales Where loc_TipoArea Like 'Almacen%' and loc_estado='Activo' order by 1"
        cls.LlenarCBO(CboOrigen, cad)
        ' Both lists hold the same active warehouses; BtnGuardar rejects choosing the same one
        ' twice.
        cls.LlenarCBO(CboDestino, cad)
        DtpFecha.Value = Now.Date
        lineas.Columns.Add("art_id", GetType(Long))
        lineas.Columns.Add("Articulo", GetType(String))
        lineas.Columns.Add("Cantidad", GetType(Double))
        lineas.Columns.Add("Precio", GetType(Double))
        DgvTraslado.DataSource = lineas
    End Sub

    ''' <summary>
    ''' Returns 0 when no warehouse-type location has that name, because Val of an empty string is
    ''' 0; BtnGuardar treats 0 as no choice.
    ''' </summary>
    Private Function idAlmacen(nombre As String) As Long
        Using cn As New SqlConnection(cadenasql)
            Dim cmd As New SqlCommand("Select loc_id From Locales Where loc_tipoArea like 'Almacen%' And loc_nombre=@alm", cn)
            cmd.Parameters.AddWithValue("@alm", nombre)
            cn.Open()
            Return Val("" & cmd.ExecuteScalar())
        End Using
    End Function

    Private Sub CboOrigen_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboOrigen.SelectedIndexChanged
        ' The article list holds "name|art_id|stock|price" of the origin warehouse.
        Dim col As New AutoCompleteStringCollection
        ' Only articles with positive stock in the origin are offered. An entry such as
        ' "Filtro|125|8|35.5" gives art_id 125, stock 8 and price 35.5.
        Dim da As New SqlDataAdapter("Select Articulo+'|'+cast(art_id as varchar)+'|'+cast(Stock as varchar)+'|'+cast(Precio as varchar) as Articulo From V_SaldosArticulo Where Almacen=@alm And Stock>0 Order by Articulo", cadenasql)
        da.SelectCommand.Parameters.AddWithValue("@alm", CboOrigen.Text)
        Dim dt As New DataTable
        da.Fill(dt)
        For Each fila As DataRow In dt.Rows
            col.Add(fila("Articulo").ToString)
        Next
        TxtArticulo.AutoCompleteSource = AutoCompleteSource.CustomSource
        TxtArticulo.AutoCompleteCustomSource = col
        TxtArticulo.AutoCompleteMode = AutoCompleteMode.Suggest
        TxtArticulo.Text = ""
        LblStock.Text = ""
        lineas.Rows.Clear()
    End Sub

    Private Sub TxtArticulo_TextChanged(sender As Object, e As EventArgs) Handles TxtArticulo.TextChanged
        Dim s() As String = TxtArticulo.Text.Split("|"c)
        ' Only text with exactly four parts counts as a list choice; a name that itself contains
        ' "|" splits into more parts and is treated as typed text.
        If s.Length = 4 Then LblStock.Text = s(2) Else LblStock.Text = ""
    End Sub

    Private Sub TxtArticulo_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtArticulo.KeyDown
        If e.KeyCode = Keys.Enter Then TxtCantidad.Focus()
    End Sub

    Private Sub BtnAgregar_Click(sender As Object, e As EventArgs) Handles BtnAgregar.Click
        Dim s() As String = TxtArticulo.Text.Split("|"c)
        Dim cant As Double = Val(TxtCantidad.Text)
        If s.Length <> 4 Then
            MsgBox("Elija el articulo de la lista", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The quantity is checked against the stock carried in the entry, that is, the stock read
        ' when the origin was chosen.
        If cant <= 0 Or cant > Val(s(2)) Then
            MsgBox("La cantidad debe ser mayor a cero y no mayor al stock", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Each article may appear once on the slip, so a second quantity for it is refused rather
        ' than added.
        If lineas.Select("art_id=" & Val(s(1))).Length > 0 Then
            MsgBox("El articulo ya esta en la lista", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        lineas.Rows.Add(CLng(Val(s(1))), s(0), cant, Val(s(3)))
        TxtArticulo.Text = ""
        TxtCantidad.Text = ""
        TxtArticulo.Focus()
    End Sub

    Private Sub BtnQuitar_Click(sender As Object, e As EventArgs) Handles BtnQuitar.Click
        If DgvTraslado.CurrentRow Is Nothing Then Exit Sub
        lineas.Rows.RemoveAt(DgvTraslado.CurrentRow.Index)
    End Sub

    Private Sub BtnGuardar_Click(sender As Object, e As EventArgs) Handles BtnGuardar.Click
        Dim origen As Long = idAlmacen(CboOrigen.Text)
        Dim destino As Long = idAlmacen(CboDestino.Text)
        ' 0 means the name was not found, and equal ids mean the same warehouse.
        If origen = 0 Or destino = 0 Or origen = destino Then
            MsgBox("Elija dos almacenes distintos", MsgBoxStyle.Critical, "E R R O R")
            Exit Sub
        End If
        If lineas.Rows.Count = 0 Then
            MsgBox("Agregue los articulos a trasladar", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If MsgBox("Confirma el traslado de " & lineas.Rows.Count & " articulos de " & CboOrigen.Text & " a " & CboDestino.Text & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Traslado") = MsgBoxResult.No Then
            Exit Sub
        End If

        Dim total As Double = 0
        For Each fila As DataRow In lineas.Rows
            ' Slip value at origin prices; for example, 2 units at 35.5 plus 1 unit at 10 gives
            ' 81.
            total += fila("Cantidad") * fila("Precio")
        Next
        Dim iddoc As Long = cls.generarCodigo("Select isnull(max(otart_id),0) from OTArticulos")

        Using cn As New SqlConnection(cadenasql)
            cn.Open()
            ' The motive and cost centre are looked up by name inside the insert and fall back to
            ' 0 when absent; @id serves both as the slip id and as its document number, and the OT
            ' is 0.
            Dim cmd As New SqlCommand("insert into OTArticulos(otart_id,otart_fecha,otart_motivo_id,otart_tipodoc_id,otart_numdoc,otart_ot_id,otart_cc_id,otart_almO_id,otart_almD_id,otart_resp_id,otart_monto,otart_us_id,otart_estado,otart_area_id) " &
                "values(@id, @fecha, (select isnull(max(msal_id),0) from MotivoSalidaArticulo where msal_nombre='Traslado'), 4, @id, 0, " &
                "(select isnull(max(cc_id),0) from CCostos where cc_nombre='ObteniaPasajes'), @origen, @destino, @resp, @monto, @us, 'TRASLADO', 0)", cn)
            cmd.Parameters.AddWithValue("@id", iddoc)
            cmd.Parameters.AddWithValue("@fecha", DtpFecha.Value.Date)
            cmd.Parameters.AddWithValue("@origen", origen)
            cmd.Parameters.AddWithValue("@destino", destino)
            cmd.Parameters.AddWithValue("@resp", emp_id)
            cmd.Parameters.AddWithValue("@monto", Math.Round(total, 2))
            cmd.Parameters.AddWithValue("@us", xus_id)
            cmd.ExecuteNonQuery()

            For Each fila As DataRow In lineas.Rows
                ' Each line makes one exit from the origin, with the slip as document, and one
                ' entry into the destination at the same price, so the value that leaves is the
                ' value that arrives.
                moverStock(cn, origen, 2, iddoc, fila("art_id"), fila("Cantidad"), fila("Precio"))
                ' The entry carries no document: purchase entries use the OC id there.
                moverStock(cn, destino, 1, 0, fila("art_id"), fila("Cantidad"), fila("Precio"))
            Next
        End Using

        LblNroGuia.Text = "Guia de traslado Nro " & iddoc
        MsgBox("Registro Guardado Numero " & iddoc, MsgBoxStyle.Information, "TRASLADO")
        ' Rerunning the origin handler reloads the article list with the new stock and clears the
        ' lines for the next slip.
        CboOrigen_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    ''' <summary>Type 1 enters the warehouse, type 2 leaves it.</summary>
    Private Sub moverStock(cn As SqlConnection, alm As Long, tipo As Integer, doc As Long, art As Long, cant As Double, precio As Double)
        ' Values are positional, so their order must follow the Inventario columns.
        Dim cmd As New SqlCommand("Insert Into Inventario Values (@id, @alm, @doc, @fecha, @tipo, @art, @cant, @precio, 4, 0)", cn)
        cmd.Parameters.AddWithValue("@id", cls.generarCodigo("Select isnull(max(inv_id),0) from Inventario"))
        cmd.Parameters.AddWithValue("@alm", alm)
        cmd.Parameters.AddWithValue("@doc", doc)
        cmd.Parameters.AddWithValue("@fecha", DtpFecha.Value.Date)
        cmd.Parameters.AddWithValue("@tipo", tipo)
        cmd.Parameters.AddWithValue("@art", art)
        cmd.Parameters.AddWithValue("@cant", cant)
        cmd.Parameters.AddWithValue("@precio", precio)
        cmd.ExecuteNonQuery()

        ' The same command is reused: @art and @alm are already on it, so the lookup and
        ' spArtAlm_insert need no new parameters.
        cmd.CommandText = "Select ArtAlm_id from ArticuloAlmacen where ArtAlm_Art_id=@art and ArtAlm_Alm_id=@alm"
        Dim artalm As Object = cmd.ExecuteScalar()
        ' With no ArticuloAlmacen row for this article and warehouse, spArtAlm_insert is run and
        ' its scalar result is used as the row id.
        If artalm Is Nothing Then
            cmd.CommandText = "spArtAlm_insert @art, @alm"
            artalm = cmd.ExecuteScalar()
        End If
        cmd.Parameters.Clear()
        cmd.CommandText = "spArtAlm_update @artalm, @cant"
        cmd.Parameters.AddWithValue("@artalm", artalm)
        ' Type 1 adds the quantity and type 2 subtracts it; moving 5 units gives -5 at the origin
        ' and +5 at the destination.
        cmd.Parameters.AddWithValue("@cant", If(tipo = 1, cant, -cant))
        cmd.ExecuteNonQuery()
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Close()
    End Sub
End Class
