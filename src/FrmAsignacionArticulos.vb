Imports System.Data.SqlClient

''' <summary>
''' Enters (lbtitulo "INGRESO DE EXISTENCIAS") or removes ("SALIDA DE EXISTENCIAS") stock of one
''' article in the warehouse chosen in FrmInventarioRepuesto: an Inventario movement (type 1 in,
''' type 2 out, no document) and the ArticuloAlmacen stock.
''' </summary>
Public Class FrmAsignacionArticulos
    Dim cls As New clsBd
    ''' <summary>
    ''' Warehouse id resolved from its name at load; 0 means no warehouse matched, and
    ''' BtnGuardar_Click refuses to save in that case.
    ''' </summary>
    Dim alm_id As Long
    ''' <summary>
    ''' Article id parsed when TxtArticulo loses focus; it is reset to 0 after each save, so the
    ''' next entry needs a new pick.
    ''' </summary>
    Dim art_id As Long

    Private Sub FrmAsignacionArticulos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LblAlmacen.Text = FrmInventarioRepuesto.CboAlmacen.Text
        Using cn As New SqlConnection(cadenasql)
            Dim cmd As New SqlCommand("Select loc_id From Locales Where loc_tipoArea like 'Almacen%' And loc_nombre=@alm", cn)
            cmd.Parameters.AddWithValue("@alm", LblAlmacen.Text)
            cn.Open()
            ' When no row matches, ExecuteScalar gives Nothing, "" & Nothing is an empty string
            ' and Val turns it into 0.
            alm_id = Val("" & cmd.ExecuteScalar())
        End Using
        DtpFecha.Value = Now.Date
        ' A price is typed only for an entry; for an exit the field is locked, and the price
        ' loaded from the current balance is the one saved.
        TxtPrecio.Enabled = esIngreso()

        Dim col As New AutoCompleteStringCollection
        ' Each suggestion ends in '|' followed by the id, e.g. "name|25", which TxtArticulo_Leave
        ' splits to recover art_id.
        Dim dt As DataTable = cls.LlenarDT("Select art_nombre+'|'+cast(art_id as varchar) as Articulo From Articulos Where art_estado='Activo' Order by 1")
        For Each fila As DataRow In dt.Rows
            col.Add(fila("Articulo").ToString)
        Next
        TxtArticulo.AutoCompleteSource = AutoCompleteSource.CustomSource
        TxtArticulo.AutoCompleteCustomSource = col
        TxtArticulo.AutoCompleteMode = AutoCompleteMode.Suggest
    End Sub

    Private Function esIngreso() As Boolean
        Return lbtitulo.Text = "INGRESO DE EXISTENCIAS"
    End Function

    Private Sub TxtArticulo_Leave(sender As Object, e As EventArgs) Handles TxtArticulo.Leave
        Dim s() As String = TxtArticulo.Text.Split("|"c)
        art_id = 0
        LblStock.Text = ""
        ' Text without a '|' (typed freely rather than taken from the list) leaves art_id at 0 and
        ' the stock blank.
        If s.Length < 2 Then Exit Sub
        ' The last piece is taken, so a name that itself contains '|' still yields the id after
        ' the final separator.
        art_id = Val(s(s.Length - 1))
        Dim da As New SqlDataAdapter("Select Stock, Precio From V_SaldosArticulo Where Almacen=@alm And art_id=@art", cadenasql)
        da.SelectCommand.Parameters.AddWithValue("@alm", LblAlmacen.Text)
        da.SelectCommand.Parameters.AddWithValue("@art", art_id)
        Dim dt As New DataTable
        da.Fill(dt)
        If dt.Rows.Count > 0 Then
            LblStock.Text = dt.Rows(0)("Stock")
            TxtPrecio.Text = dt.Rows(0)("Precio")
        Else
            ' With no balance row the stock shows 0, so any exit of that article is refused by the
            ' stock check.
            LblStock.Text = "0"
            TxtPrecio.Text = ""
        End If
    End Sub

    Private Sub TxtArticulo_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtArticulo.KeyDown
        If e.KeyCode = Keys.Enter Then TxtCantidad.Focus()
    End Sub

    Private Sub BtnGuardar_Click(sender As Object, e As EventArgs) Handles BtnGuardar.Click
        ' Val reads the leading number and gives 0 for empty or non-numeric text, which the checks
        ' below reject.
        Dim cant As Double = Val(TxtCantidad.Text)
        Dim precio As Double = Val(TxtPrecio.Text)
        If alm_id = 0 Then
            MsgBox("Elija el almacen en el inventario de repuestos", MsgBoxStyle.Critical, "E R R O R")
            Exit Sub
        End If
        If art_id = 0 Then
            MsgBox("Elija el articulo de la lista", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If cant <= 0 Then
            MsgBox("Ingrese la cantidad", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If esIngreso() And precio <= 0 Then
            MsgBox("Ingrese el precio unitario", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Exits are limited to the stock read when the article was chosen, e.g. stock 5 allows an
        ' exit of at most 5.
        If Not esIngreso() And cant > Val(LblStock.Text) Then
            MsgBox("La cantidad no puede ser mayor al stock actual", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If MsgBox(lbtitulo.Text & ": " & cant & " de " & TxtArticulo.Text & ". Continuar?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Ajustar Inventario") = MsgBoxResult.No Then
            Exit Sub
        End If

        Using cn As New SqlConnection(cadenasql)
            cn.Open()
            ' The insert lists no columns, so the values must follow the table's column order; the
            ' document column gets 0, as do the last two.
            Dim cmd As New SqlCommand("Insert Into Inventario Values (@id, @alm, 0, @fecha, @tipo, @art, @cant, @precio, 0, 0)", cn)
            ' The new id is computed by generarCodigo from the current maximum inv_id.
            cmd.Parameters.AddWithValue("@id", cls.generarCodigo("Select isnull(max(inv_id),0) from Inventario"))
            cmd.Parameters.AddWithValue("@alm", alm_id)
            cmd.Parameters.AddWithValue("@fecha", DtpFecha.Value.Date)
            cmd.Parameters.AddWithValue("@tipo", If(esIngreso(), 1, 2))
            cmd.Parameters.AddWithValue("@art", art_id)
            cmd.Parameters.AddWithValue("@cant", cant)
            cmd.Parameters.AddWithValue("@precio", precio)
            cmd.ExecuteNonQuery()

            ' The same command is reused, and its @art and @alm parameters are still attached, so
            ' both this lookup and spArtAlm_insert pick them up.
            cmd.CommandText = "Select ArtAlm_id from ArticuloAlmacen where ArtAlm_Art_id=@art and ArtAlm_Alm_id=@alm"
            Dim artalm As Object = cmd.ExecuteScalar()
            ' When the article has no stock row in this warehouse yet, spArtAlm_insert creates one
            ' and its scalar result is taken as the id to update.
            If artalm Is Nothing Then
                cmd.CommandText = "spArtAlm_insert @art, @alm"
                artalm = cmd.ExecuteScalar()
            End If
            ' The parameters are cleared because the collection already holds a @cant from the
            ' movement insert.
            cmd.Parameters.Clear()
            cmd.CommandText = "spArtAlm_update @artalm, @cant"
            cmd.Parameters.AddWithValue("@artalm", artalm)
            ' The stock change is signed: an entry of 3 passes 3 and an exit of 3 passes -3.
            cmd.Parameters.AddWithValue("@cant", If(esIngreso(), cant, -cant))
            cmd.ExecuteNonQuery()
        End Using

        MsgBox("Registro guardado", MsgBoxStyle.Information)
        TxtArticulo.Text = ""
        TxtCantidad.Text = ""
        TxtPrecio.Text = ""
        LblStock.Text = ""
        art_id = 0
        ' Refreshes the list in FrmInventarioRepuesto so it shows the new balance.
        FrmInventarioRepuesto.BtnConsultar.PerformClick()
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Close()
    End Sub
End Class
