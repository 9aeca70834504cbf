''' <summary>
''' Queries spare-part inventory for one warehouse and starts stock adjustments. On load, users
''' whose xlocal is one of four central areas pick from active warehouse locales, while others are
''' locked to xcopera; active article names then become autocomplete suggestions. Consulting
''' resolves the chosen warehouse name to its loc_id and runs sp_InventarioRepuestos into the grid,
''' adding the typed article name as a second argument only when one is given. The adjustment button
''' opens FrmAsignacionArticulos titled as entry or exit of stock.
''' </summary>
Public Class FrmInventarioRepuesto
    Dim cls As New clsBd()
    Dim cad As String
    Private Sub FrmInventarioRepuesto_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim xlocalM As String = UCase(xlocal)
        ' UCase makes the area match case-insensitive; users from any other area see only their
        ' own warehouse.
        If xlocalM = "SISTEMAS" Or xlocalM = "OPERACIONES" Or xlocalM = "LOGISTICA" Or xlocalM = "ADMINISTRACION" Then
            cad = "Select  Loc_Nombre from Locales Where loc_TipoArea Like 'Almacen%' and loc_estado='Activo' order by 1"
            cls.LlenarCBO(CboAlmacen, cad)
        Else
            CboAlmacen.Text = xcopera
            CboAlmacen.Enabled = False
        End If
        CargarArticulos()
    End Sub
    Private Sub CargarArticulos()
        Dim i As Integer
        Dim cad As String
        Dim col As New AutoCompleteStringCollection
        Dim dt As New DataTable
        cad = "Select art_nombre as Articulo from Articulos A" &
              " Inner Join FamiliaArt Fa on fa.fam_id=a.art_fam_id "
        cad += " Where a.art_estado='Activo'  Order by 1"
        dt = cls.LlenarDT(cad)
        For i = 0 To dt.Rows.Count - 1
            col.Add(dt(i)("Articulo").ToString)
        Next
        'Y la almacenamos en la coleccion de fuentes de datos
        txtArticulo.AutoCompleteSource = AutoCompleteSource.CustomSource
        txtArticulo.AutoCompleteCustomSource = col
        txtArticulo.AutoCompleteMode = AutoCompleteMode.Suggest
    End Sub
    Private Sub BtnConsultar_Click(sender As Object, e As EventArgs) Handles BtnConsultar.Click
        Dim co As Integer
        ' Single quotes are doubled so a name containing one still forms a valid SQL literal.
        cad = "Select loc_id From Locales Where loc_nombre='" & Replace(CboAlmacen.Text, "'", "''") & "'"
        co = cls.buscarDato(cad)
        Dim nom As String
        nom = txtArticulo.Text
        ' An empty article box calls the procedure with only the warehouse id.
        If nom = "" Then
            cls.LLenarGridview(Me.DgvDatos, "sp_InventarioRepuestos " & co)
        Else
            cls.LLenarGridview(Me.DgvDatos, "sp_InventarioRepuestos " & co & ",'" & Replace(nom, "'", "''") & "'")
        End If

    End Sub

    Private Sub btnAjustarinventario_Click(sender As Object, e As EventArgs) Handles btnAjustarinventario.Click
        ' Yes shows the form as stock entry in blue, No as stock exit in red, and Cancel does
        ' nothing.
        Dim result = MsgBox("Si desea agregar Stock Presione SI, si desea Disminuir Stock presione NO", MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel, "AJUSTAR INVENTARIO")
        Select Case result
            Case MsgBoxResult.Yes
                FrmAsignacionArticulos.lbtitulo.Text = "INGRESO DE EXISTENCIAS"
                FrmAsignacionArticulos.lbtitulo.ForeColor = Color.Blue
                FrmAsignacionArticulos.Show()
            Case MsgBoxResult.No
                FrmAsignacionArticulos.lbtitulo.Text = "SALIDA DE EXISTENCIAS"
                FrmAsignacionArticulos.lbtitulo.ForeColor = Color.Red
                FrmAsignacionArticulos.Show()
            Case Else
        End Select
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Me.Close()
    End Sub
End Class
