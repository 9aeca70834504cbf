<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRegistraArticulos
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.btncerrar = New System.Windows.Forms.Button
        Me.btnmodificar = New System.Windows.Forms.Button
        Me.btnnuevo = New System.Windows.Forms.Button
        Me.txtnombre = New System.Windows.Forms.TextBox
        Me.txtcodigo = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.art_id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Codigo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Articulo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Familia = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Marca = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PrecioCompra = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Stockmin = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Stock = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Umedida = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Presentacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.clase = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FecVcto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.KmVcto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Estado = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Sistema = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Alias1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Alias2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Servicio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.txtdato = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.btnfamilia = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.grupoVersion = New System.Windows.Forms.GroupBox
        Me.btnmarca = New System.Windows.Forms.Button
        Me.btnnuevaversion = New System.Windows.Forms.Button
        Me.DgvversionArticulo = New System.Windows.Forms.DataGridView
        Me.versionart_id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.vers_nombre = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CantidadCompra = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gridmarca = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.txtcantidad = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtnombreversion = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.lblvers_id = New System.Windows.Forms.Label
        Me.btnAgregarversion = New System.Windows.Forms.Button
        Me.cbomarca = New System.Windows.Forms.ComboBox
        Me.cboestado = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtAlias2 = New System.Windows.Forms.TextBox
        Me.txtAlias1 = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.cboSistema = New System.Windows.Forms.ComboBox
        Me.txtkmvcto = New System.Windows.Forms.TextBox
        Me.txtFecVcto = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.btnunidadmed = New System.Windows.Forms.Button
        Me.btnpresentacion = New System.Windows.Forms.Button
        Me.cbounidadmed = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.cbopresentacion = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.cboclase = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.btncolor = New System.Windows.Forms.Button
        Me.txtcod = New System.Windows.Forms.TextBox
        Me.btnguardar = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnverVersion = New System.Windows.Forms.Button
        Me.cbofamilia = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.LblTDetracc = New System.Windows.Forms.Label
        Me.BtnDetraccion = New System.Windows.Forms.Button
        Me.CboDetraccion = New System.Windows.Forms.ComboBox
        Me.txtstock = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.ChkInactivos = New System.Windows.Forms.CheckBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.txtstockmin = New System.Windows.Forms.TextBox
        Me.txtprecio = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtid = New System.Windows.Forms.Label
        Me.grupoStock = New System.Windows.Forms.GroupBox
        Me.btnclosestock = New System.Windows.Forms.Button
        Me.txtprecioUnit = New System.Windows.Forms.TextBox
        Me.txtcantstock = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.dgvSaldosArticulo = New System.Windows.Forms.DataGridView
        Me.alm_id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NombreAlmacen = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CantStock = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Precio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Status = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnAgregarinv = New System.Windows.Forms.Button
        Me.btnVerExistencias = New System.Windows.Forms.Button
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtAlias = New System.Windows.Forms.TextBox
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.grupoVersion.SuspendLayout()
        CType(Me.DgvversionArticulo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.grupoStock.SuspendLayout()
        CType(Me.dgvSaldosArticulo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(662, 29)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "REGISTRO DE NUEVOS ARTICULOS / REPUESTOS"
        '
        'btncerrar
        '
        Me.btncerrar.Location = New System.Drawing.Point(1227, 167)
        Me.btncerrar.Margin = New System.Windows.Forms.Padding(4)
        Me.btncerrar.Name = "btncerrar"
        Me.btncerrar.Size = New System.Drawing.Size(113, 36)
        Me.btncerrar.TabIndex = 35
        Me.btncerrar.Text = "Cerrar"
        Me.btncerrar.UseVisualStyleBackColor = True
        '
        'btnmodificar
        '
        Me.btnmodificar.Location = New System.Drawing.Point(1227, 124)
        Me.btnmodificar.Margin = New System.Windows.Forms.Padding(4)
        Me.btnmodificar.Name = "btnmodificar"
        Me.btnmodificar.Size = New System.Drawing.Size(113, 36)
        Me.btnmodificar.TabIndex = 34
        Me.btnmodificar.Text = "Modificar"
        Me.btnmodificar.UseVisualStyleBackColor = True
        '
        'btnnuevo
        '
        Me.btnnuevo.Location = New System.Drawing.Point(1227, 32)
        Me.btnnuevo.Margin = New System.Windows.Forms.Padding(4)
        Me.btnnuevo.Name = "btnnuevo"
        Me.btnnuevo.Size = New System.Drawing.Size(113, 36)
        Me.btnnuevo.TabIndex = 40
        Me.btnnuevo.Text = "&Nuevo"
        Me.btnnuevo.UseVisualStyleBackColor = True
        '
        'txtnombre
        '
        Me.txtnombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtnombre.Location = New System.Drawing.Point(107, 45)
        Me.txtnombre.Margin = New System.Windows.Forms.Padding(4)
        Me.txtnombre.Name = "txtnombre"
        Me.txtnombre.Size = New System.Drawing.Size(404, 22)
        Me.txtnombre.TabIndex = 3
        '
        'txtcodigo
        '
        Me.txtcodigo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtcodigo.Location = New System.Drawing.Point(107, 15)
        Me.txtcodigo.Margin = New System.Windows.Forms.Padding(4)
        Me.txtcodigo.Name = "txtcodigo"
        Me.txtcodigo.Size = New System.Drawing.Size(404, 22)
        Me.txtcodigo.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 46)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 16)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Articulo :"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.art_id, Me.Codigo, Me.Articulo, Me.Familia, Me.Marca, Me.PrecioCompra, Me.Stockmin, Me.Stock, Me.Umedida, Me.Presentacion, Me.clase, Me.FecVcto, Me.KmVcto, Me.Estado, Me.Sistema, Me.Alias1, Me.Alias2, Me.Servicio})
        Me.DataGridView1.Location = New System.Drawing.Point(3, 313)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowHeadersWidth = 51
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(1337, 475)
        Me.DataGridView1.TabIndex = 36
        '
        'art_id
        '
        Me.art_id.DataPropertyName = "art_id"
        Me.art_id.HeaderText = "Id"
        Me.art_id.MinimumWidth = 2
        Me.art_id.Name = "art_id"
        Me.art_id.ReadOnly = True
        Me.art_id.Width = 2
        '
        'Codigo
        '
        Me.Codigo.DataPropertyName = "codigo"
        Me.Codigo.HeaderText = "Codigo"
        Me.Codigo.MinimumWidth = 2
        Me.Codigo.Name = "Codigo"
        Me.Codigo.ReadOnly = True
        Me.Codigo.Width = 70
        '
        'Articulo
        '
        Me.Articulo.DataPropertyName = "Articulo"
        Me.Articulo.HeaderText = "Nombre de Insumo"
        Me.Articulo.MinimumWidth = 6
        Me.Articulo.Name = "Articulo"
        Me.Articulo.ReadOnly = True
        Me.Articulo.Width = 260
        '
        'Familia
        '
        Me.Familia.DataPropertyName = "Familia"
        Me.Familia.HeaderText = "Familia"
        Me.Familia.MinimumWidth = 6
        Me.Familia.Name = "Familia"
        Me.Familia.ReadOnly = True
        Me.Familia.Width = 90
        '
        'Marca
        '
        Me.Marca.DataPropertyName = "Marca"
        Me.Marca.HeaderText = "Marca"
        Me.Marca.MinimumWidth = 6
        Me.Marca.Name = "Marca"
        Me.Marca.ReadOnly = True
        Me.Marca.Width = 80
        '
        'PrecioCompra
        '
        Me.PrecioCompra.DataPropertyName = "PrecioCompra"
        Me.PrecioCompra.HeaderText = "PrecioCom"
        Me.PrecioCompra.MinimumWidth = 6
        Me.PrecioCompra.Name = "PrecioCompra"
        Me.PrecioCompra.ReadOnly = True
        Me.PrecioCompra.Width = 60
        '
        'Stockmin
        '
        Me.Stockmin.DataPropertyName = "stockmin"
        Me.Stockmin.HeaderText = "StockMin"
        Me.Stockmin.MinimumWidth = 6
        Me.Stockmin.Name = "Stockmin"
        Me.Stockmin.ReadOnly = True
        Me.Stockmin.Width = 50
        '
        'Stock
        '
        Me.Stock.DataPropertyName = "Stock"
        Me.Stock.HeaderText = "Stock"
        Me.Stock.MinimumWidth = 6
        Me.Stock.Name = "Stock"
        Me.Stock.ReadOnly = True
        Me.Stock.Width = 50
        '
        'Umedida
        '
        Me.Umedida.DataPropertyName = "UMedida"
        Me.Umedida.HeaderText = "UnidMed"
        Me.Umedida.MinimumWidth = 6
        Me.Umedida.Name = "Umedida"
        Me.Umedida.ReadOnly = True
        Me.Umedida.Width = 50
        '
        'Presentacion
        '
        Me.Presentacion.DataPropertyName = "Presentacion"
        Me.Presentacion.HeaderText = "Present."
        Me.Presentacion.MinimumWidth = 6
        Me.Presentacion.Name = "Presentacion"
        Me.Presentacion.ReadOnly = True
        Me.Presentacion.Width = 70
        '
        'clase
        '
        Me.clase.DataPropertyName = "Clasecatego"
        Me.clase.HeaderText = "Clase"
        Me.clase.MinimumWidth = 6
        Me.clase.Name = "clase"
        Me.clase.ReadOnly = True
        Me.clase.Width = 70
        '
        'FecVcto
        '
        Me.FecVcto.DataPropertyName = "FecVcto"
        Me.FecVcto.HeaderText = "Fecvcto/d"
        Me.FecVcto.MinimumWidth = 6
        Me.FecVcto.Name = "FecVcto"
        Me.FecVcto.ReadOnly = True
        Me.FecVcto.Width = 54
        '
        'KmVcto
        '
        Me.KmVcto.DataPropertyName = "kmvcto"
        Me.KmVcto.HeaderText = "KmVcto"
        Me.KmVcto.MinimumWidth = 6
        Me.KmVcto.Name = "KmVcto"
        Me.KmVcto.ReadOnly = True
        Me.KmVcto.Width = 50
        '
        'Estado
        '
        Me.Estado.DataPropertyName = "Estado"
        Me.Estado.HeaderText = "Estado"
        Me.Estado.MinimumWidth = 60
        Me.Estado.Name = "Estado"
        Me.Estado.ReadOnly = True
        Me.Estado.Width = 80
        '
        'Sistema
        '
        Me.Sistema.DataPropertyName = "Sistema"
        Me.Sistema.HeaderText = "Sistema"
        Me.Sistema.MinimumWidth = 6
        Me.Sistema.Name = "Sistema"
        Me.Sistema.ReadOnly = True
        Me.Sistema.Width = 125
        '
        'Alias1
        '
        Me.Alias1.DataPropertyName = "Alias1"
        Me.Alias1.HeaderText = "Alias01"
        Me.Alias1.MinimumWidth = 6
        Me.Alias1.Name = "Alias1"
        Me.Alias1.ReadOnly = True
        Me.Alias1.Width = 125
        '
        'Alias2
        '
        Me.Alias2.DataPropertyName = "Alias2"
        Me.Alias2.HeaderText = "Alias02"
        Me.Alias2.MinimumWidth = 6
        Me.Alias2.Name = "Alias2"
        Me.Alias2.ReadOnly = True
        Me.Alias2.Width = 125
        '
        'Servicio
        '
        Me.Servicio.DataPropertyName = "Servicio"
        Me.Servicio.HeaderText = "Servicio"
        Me.Servicio.MinimumWidth = 6
        Me.Servicio.Name = "Servicio"
        Me.Servicio.ReadOnly = True
        Me.Servicio.Width = 125
        '
        'txtdato
        '
        Me.txtdato.Location = New System.Drawing.Point(223, 282)
        Me.txtdato.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtdato.Name = "txtdato"
        Me.txtdato.Size = New System.Drawing.Size(508, 22)
        Me.txtdato.TabIndex = 38
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(15, 284)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(178, 20)
        Me.Label11.TabIndex = 37
        Me.Label11.Text = "Producto a Buscar :"
        '
        'btnfamilia
        '
        Me.btnfamilia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnfamilia.Location = New System.Drawing.Point(511, 76)
        Me.btnfamilia.Margin = New System.Windows.Forms.Padding(4)
        Me.btnfamilia.Name = "btnfamilia"
        Me.btnfamilia.Size = New System.Drawing.Size(37, 28)
        Me.btnfamilia.TabIndex = 29
        Me.btnfamilia.Text = "..."
        Me.btnfamilia.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.grupoVersion)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Red
        Me.GroupBox2.Location = New System.Drawing.Point(556, -1)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(648, 247)
        Me.GroupBox2.TabIndex = 13
        Me.GroupBox2.TabStop = False
        '
        'grupoVersion
        '
        Me.grupoVersion.Controls.Add(Me.btnmarca)
        Me.grupoVersion.Controls.Add(Me.btnnuevaversion)
        Me.grupoVersion.Controls.Add(Me.DgvversionArticulo)
        Me.grupoVersion.Controls.Add(Me.txtcantidad)
        Me.grupoVersion.Controls.Add(Me.Label22)
        Me.grupoVersion.Controls.Add(Me.txtnombreversion)
        Me.grupoVersion.Controls.Add(Me.Label21)
        Me.grupoVersion.Controls.Add(Me.lblvers_id)
        Me.grupoVersion.Controls.Add(Me.btnAgregarversion)
        Me.grupoVersion.Controls.Add(Me.cbomarca)
        Me.grupoVersion.Enabled = False
        Me.grupoVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grupoVersion.ForeColor = System.Drawing.Color.Red
        Me.grupoVersion.Location = New System.Drawing.Point(0, 10)
        Me.grupoVersion.Margin = New System.Windows.Forms.Padding(4)
        Me.grupoVersion.Name = "grupoVersion"
        Me.grupoVersion.Padding = New System.Windows.Forms.Padding(4)
        Me.grupoVersion.Size = New System.Drawing.Size(656, 207)
        Me.grupoVersion.TabIndex = 33
        Me.grupoVersion.TabStop = False
        Me.grupoVersion.Text = "VERSIONES DE REPUESTOS"
        '
        'btnmarca
        '
        Me.btnmarca.Location = New System.Drawing.Point(391, 8)
        Me.btnmarca.Name = "btnmarca"
        Me.btnmarca.Size = New System.Drawing.Size(75, 23)
        Me.btnmarca.TabIndex = 80
        Me.btnmarca.Text = "Marca"
        Me.btnmarca.UseVisualStyleBackColor = True
        '
        'btnnuevaversion
        '
        Me.btnnuevaversion.Location = New System.Drawing.Point(521, 27)
        Me.btnnuevaversion.Name = "btnnuevaversion"
        Me.btnnuevaversion.Size = New System.Drawing.Size(75, 26)
        Me.btnnuevaversion.TabIndex = 79
        Me.btnnuevaversion.Text = "Nuevo"
        Me.btnnuevaversion.UseVisualStyleBackColor = True
        '
        'DgvversionArticulo
        '
        Me.DgvversionArticulo.AllowUserToAddRows = False
        Me.DgvversionArticulo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvversionArticulo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.versionart_id, Me.vers_nombre, Me.CantidadCompra, Me.gridmarca})
        Me.DgvversionArticulo.Location = New System.Drawing.Point(7, 58)
        Me.DgvversionArticulo.Name = "DgvversionArticulo"
        Me.DgvversionArticulo.RowHeadersVisible = False
        Me.DgvversionArticulo.RowHeadersWidth = 51
        Me.DgvversionArticulo.RowTemplate.Height = 24
        Me.DgvversionArticulo.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvversionArticulo.Size = New System.Drawing.Size(641, 146)
        Me.DgvversionArticulo.TabIndex = 78
        '
        'versionart_id
        '
        Me.versionart_id.DataPropertyName = "Vers_id"
        Me.versionart_id.HeaderText = "versionart_id"
        Me.versionart_id.MinimumWidth = 2
        Me.versionart_id.Name = "versionart_id"
        Me.versionart_id.Width = 2
        '
        'vers_nombre
        '
        Me.vers_nombre.DataPropertyName = "NombreVersion"
        Me.vers_nombre.HeaderText = "Nombre de repuesto"
        Me.vers_nombre.MinimumWidth = 6
        Me.vers_nombre.Name = "vers_nombre"
        Me.vers_nombre.Width = 340
        '
        'CantidadCompra
        '
        Me.CantidadCompra.DataPropertyName = "Cantidad"
        Me.CantidadCompra.HeaderText = "Cant."
        Me.CantidadCompra.MinimumWidth = 6
        Me.CantidadCompra.Name = "CantidadCompra"
        Me.CantidadCompra.Width = 60
        '
        'gridmarca
        '
        Me.gridmarca.DataPropertyName = "Marca"
        Me.gridmarca.HeaderText = "Marca"
        Me.gridmarca.MinimumWidth = 6
        Me.gridmarca.Name = "gridmarca"
        Me.gridmarca.Width = 125
        '
        'txtcantidad
        '
        Me.txtcantidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtcantidad.Location = New System.Drawing.Point(323, 33)
        Me.txtcantidad.Name = "txtcantidad"
        Me.txtcantidad.Size = New System.Drawing.Size(62, 21)
        Me.txtcantidad.TabIndex = 40
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(319, 12)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(36, 15)
        Me.Label22.TabIndex = 39
        Me.Label22.Text = "Cant"
        '
        'txtnombreversion
        '
        Me.txtnombreversion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtnombreversion.Location = New System.Drawing.Point(6, 33)
        Me.txtnombreversion.Name = "txtnombreversion"
        Me.txtnombreversion.Size = New System.Drawing.Size(317, 21)
        Me.txtnombreversion.TabIndex = 38
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(2, 18)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(130, 15)
        Me.Label21.TabIndex = 37
        Me.Label21.Text = "Nombre de Version"
        '
        'lblvers_id
        '
        Me.lblvers_id.AutoSize = True
        Me.lblvers_id.Location = New System.Drawing.Point(546, 62)
        Me.lblvers_id.Name = "lblvers_id"
        Me.lblvers_id.Size = New System.Drawing.Size(23, 15)
        Me.lblvers_id.TabIndex = 36
        Me.lblvers_id.Text = "00"
        '
        'btnAgregarversion
        '
        Me.btnAgregarversion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgregarversion.Location = New System.Drawing.Point(603, 27)
        Me.btnAgregarversion.Margin = New System.Windows.Forms.Padding(4)
        Me.btnAgregarversion.Name = "btnAgregarversion"
        Me.btnAgregarversion.Size = New System.Drawing.Size(45, 28)
        Me.btnAgregarversion.TabIndex = 25
        Me.btnAgregarversion.Text = "<<"
        Me.btnAgregarversion.UseVisualStyleBackColor = True
        '
        'cbomarca
        '
        Me.cbomarca.FormattingEnabled = True
        Me.cbomarca.Location = New System.Drawing.Point(390, 31)
        Me.cbomarca.Margin = New System.Windows.Forms.Padding(4)
        Me.cbomarca.Name = "cbomarca"
        Me.cbomarca.Size = New System.Drawing.Size(116, 23)
        Me.cbomarca.TabIndex = 7
        '
        'cboestado
        '
        Me.cboestado.FormattingEnabled = True
        Me.cboestado.Items.AddRange(New Object() {"Activo", "Inactivo"})
        Me.cboestado.Location = New System.Drawing.Point(107, 224)
        Me.cboestado.Margin = New System.Windows.Forms.Padding(4)
        Me.cboestado.Name = "cboestado"
        Me.cboestado.Size = New System.Drawing.Size(252, 24)
        Me.cboestado.TabIndex = 16
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(43, 230)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 16)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "Estado :"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(39, 210)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(60, 16)
        Me.Label20.TabIndex = 3
        Me.Label20.Text = "Alias 02 :"
        '
        'txtAlias2
        '
        Me.txtAlias2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAlias2.Location = New System.Drawing.Point(107, 198)
        Me.txtAlias2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAlias2.Name = "txtAlias2"
        Me.txtAlias2.Size = New System.Drawing.Size(252, 22)
        Me.txtAlias2.TabIndex = 13
        '
        'txtAlias1
        '
        Me.txtAlias1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAlias1.Location = New System.Drawing.Point(107, 169)
        Me.txtAlias1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAlias1.Name = "txtAlias1"
        Me.txtAlias1.Size = New System.Drawing.Size(252, 22)
        Me.txtAlias1.TabIndex = 12
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(39, 177)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(60, 16)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "Alias 01 :"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(37, 113)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(62, 16)
        Me.Label18.TabIndex = 32
        Me.Label18.Text = "Sistema :"
        '
        'cboSistema
        '
        Me.cboSistema.FormattingEnabled = True
        Me.cboSistema.Location = New System.Drawing.Point(107, 110)
        Me.cboSistema.Margin = New System.Windows.Forms.Padding(4)
        Me.cboSistema.Name = "cboSistema"
        Me.cboSistema.Size = New System.Drawing.Size(404, 24)
        Me.cboSistema.TabIndex = 10
        '
        'txtkmvcto
        '
        Me.txtkmvcto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtkmvcto.Location = New System.Drawing.Point(447, 198)
        Me.txtkmvcto.Margin = New System.Windows.Forms.Padding(4)
        Me.txtkmvcto.Name = "txtkmvcto"
        Me.txtkmvcto.Size = New System.Drawing.Size(64, 22)
        Me.txtkmvcto.TabIndex = 15
        '
        'txtFecVcto
        '
        Me.txtFecVcto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFecVcto.Location = New System.Drawing.Point(447, 170)
        Me.txtFecVcto.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFecVcto.Name = "txtFecVcto"
        Me.txtFecVcto.Size = New System.Drawing.Size(64, 22)
        Me.txtFecVcto.TabIndex = 14
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(380, 200)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(59, 16)
        Me.Label16.TabIndex = 30
        Me.Label16.Text = "KmVcto :"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(358, 173)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(81, 16)
        Me.Label15.TabIndex = 29
        Me.Label15.Text = "Fecha Vcto :"
        '
        'btnunidadmed
        '
        Me.btnunidadmed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnunidadmed.Location = New System.Drawing.Point(508, 140)
        Me.btnunidadmed.Margin = New System.Windows.Forms.Padding(4)
        Me.btnunidadmed.Name = "btnunidadmed"
        Me.btnunidadmed.Size = New System.Drawing.Size(40, 27)
        Me.btnunidadmed.TabIndex = 27
        Me.btnunidadmed.Text = "..."
        Me.btnunidadmed.UseVisualStyleBackColor = True
        '
        'btnpresentacion
        '
        Me.btnpresentacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnpresentacion.Location = New System.Drawing.Point(188, 241)
        Me.btnpresentacion.Margin = New System.Windows.Forms.Padding(4)
        Me.btnpresentacion.Name = "btnpresentacion"
        Me.btnpresentacion.Size = New System.Drawing.Size(40, 28)
        Me.btnpresentacion.TabIndex = 26
        Me.btnpresentacion.Text = "..."
        Me.btnpresentacion.UseVisualStyleBackColor = True
        '
        'cbounidadmed
        '
        Me.cbounidadmed.FormattingEnabled = True
        Me.cbounidadmed.Location = New System.Drawing.Point(107, 141)
        Me.cbounidadmed.Margin = New System.Windows.Forms.Padding(4)
        Me.cbounidadmed.Name = "cbounidadmed"
        Me.cbounidadmed.Size = New System.Drawing.Size(404, 24)
        Me.cbounidadmed.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(24, 141)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(75, 16)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "U. Medida :"
        '
        'cbopresentacion
        '
        Me.cbopresentacion.FormattingEnabled = True
        Me.cbopresentacion.Location = New System.Drawing.Point(112, 241)
        Me.cbopresentacion.Margin = New System.Windows.Forms.Padding(4)
        Me.cbopresentacion.Name = "cbopresentacion"
        Me.cbopresentacion.Size = New System.Drawing.Size(68, 24)
        Me.cbopresentacion.TabIndex = 9
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(7, 246)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(92, 16)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Presentacion :"
        '
        'cboclase
        '
        Me.cboclase.FormattingEnabled = True
        Me.cboclase.Location = New System.Drawing.Point(112, 209)
        Me.cboclase.Margin = New System.Windows.Forms.Padding(4)
        Me.cboclase.Name = "cboclase"
        Me.cboclase.Size = New System.Drawing.Size(86, 24)
        Me.cboclase.TabIndex = 8
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(13, 213)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(93, 16)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "Clase/Catego:"
        '
        'btncolor
        '
        Me.btncolor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btncolor.Location = New System.Drawing.Point(206, 211)
        Me.btncolor.Margin = New System.Windows.Forms.Padding(4)
        Me.btncolor.Name = "btncolor"
        Me.btncolor.Size = New System.Drawing.Size(37, 26)
        Me.btncolor.TabIndex = 28
        Me.btncolor.Text = "..."
        Me.btncolor.UseVisualStyleBackColor = True
        '
        'txtcod
        '
        Me.txtcod.Location = New System.Drawing.Point(926, 283)
        Me.txtcod.Margin = New System.Windows.Forms.Padding(4)
        Me.txtcod.Name = "txtcod"
        Me.txtcod.Size = New System.Drawing.Size(117, 22)
        Me.txtcod.TabIndex = 42
        '
        'btnguardar
        '
        Me.btnguardar.Location = New System.Drawing.Point(1227, 75)
        Me.btnguardar.Margin = New System.Windows.Forms.Padding(4)
        Me.btnguardar.Name = "btnguardar"
        Me.btnguardar.Size = New System.Drawing.Size(113, 36)
        Me.btnguardar.TabIndex = 17
        Me.btnguardar.Text = "Guardar"
        Me.btnguardar.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 16)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Codigo :"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtAlias2)
        Me.GroupBox1.Controls.Add(Me.cboestado)
        Me.GroupBox1.Controls.Add(Me.txtkmvcto)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.btnverVersion)
        Me.GroupBox1.Controls.Add(Me.txtFecVcto)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.txtAlias1)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.btnfamilia)
        Me.GroupBox1.Controls.Add(Me.cboSistema)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.btnunidadmed)
        Me.GroupBox1.Controls.Add(Me.txtnombre)
        Me.GroupBox1.Controls.Add(Me.txtcodigo)
        Me.GroupBox1.Controls.Add(Me.cbounidadmed)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.cbofamilia)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Enabled = False
        Me.GroupBox1.Location = New System.Drawing.Point(7, 26)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(1212, 250)
        Me.GroupBox1.TabIndex = 33
        Me.GroupBox1.TabStop = False
        '
        'btnverVersion
        '
        Me.btnverVersion.Location = New System.Drawing.Point(508, 44)
        Me.btnverVersion.Name = "btnverVersion"
        Me.btnverVersion.Size = New System.Drawing.Size(41, 26)
        Me.btnverVersion.TabIndex = 34
        Me.btnverVersion.Text = "Versiones"
        Me.btnverVersion.UseVisualStyleBackColor = True
        '
        'cbofamilia
        '
        Me.cbofamilia.FormattingEnabled = True
        Me.cbofamilia.Location = New System.Drawing.Point(107, 78)
        Me.cbofamilia.Margin = New System.Windows.Forms.Padding(4)
        Me.cbofamilia.Name = "cbofamilia"
        Me.cbofamilia.Size = New System.Drawing.Size(404, 24)
        Me.cbofamilia.TabIndex = 6
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 82)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(93, 16)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Familia/Clase:"
        '
        'LblTDetracc
        '
        Me.LblTDetracc.AutoSize = True
        Me.LblTDetracc.Location = New System.Drawing.Point(3, 139)
        Me.LblTDetracc.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTDetracc.Name = "LblTDetracc"
        Me.LblTDetracc.Size = New System.Drawing.Size(87, 16)
        Me.LblTDetracc.TabIndex = 33
        Me.LblTDetracc.Text = "Tipo Servicio"
        '
        'BtnDetraccion
        '
        Me.BtnDetraccion.Enabled = False
        Me.BtnDetraccion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDetraccion.Location = New System.Drawing.Point(193, 158)
        Me.BtnDetraccion.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnDetraccion.Name = "BtnDetraccion"
        Me.BtnDetraccion.Size = New System.Drawing.Size(50, 28)
        Me.BtnDetraccion.TabIndex = 32
        Me.BtnDetraccion.Text = "..."
        Me.BtnDetraccion.UseVisualStyleBackColor = True
        '
        'CboDetraccion
        '
        Me.CboDetraccion.Enabled = False
        Me.CboDetraccion.FormattingEnabled = True
        Me.CboDetraccion.Location = New System.Drawing.Point(11, 162)
        Me.CboDetraccion.Margin = New System.Windows.Forms.Padding(4)
        Me.CboDetraccion.Name = "CboDetraccion"
        Me.CboDetraccion.Size = New System.Drawing.Size(182, 24)
        Me.CboDetraccion.TabIndex = 31
        '
        'txtstock
        '
        Me.txtstock.Location = New System.Drawing.Point(82, 25)
        Me.txtstock.Margin = New System.Windows.Forms.Padding(4)
        Me.txtstock.Name = "txtstock"
        Me.txtstock.ReadOnly = True
        Me.txtstock.Size = New System.Drawing.Size(28, 22)
        Me.txtstock.TabIndex = 30
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(7, 28)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(70, 16)
        Me.Label17.TabIndex = 5
        Me.Label17.Text = "Stock real:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(984, 2)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(110, 20)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Identificador :"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(752, 282)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(166, 20)
        Me.Label14.TabIndex = 41
        Me.Label14.Text = "Buscar por Codigo"
        '
        'ChkInactivos
        '
        Me.ChkInactivos.AutoSize = True
        Me.ChkInactivos.Location = New System.Drawing.Point(1230, 219)
        Me.ChkInactivos.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkInactivos.Name = "ChkInactivos"
        Me.ChkInactivos.Size = New System.Drawing.Size(106, 20)
        Me.ChkInactivos.TabIndex = 43
        Me.ChkInactivos.Text = "Ver Inactivos"
        Me.ChkInactivos.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtstockmin)
        Me.GroupBox4.Controls.Add(Me.LblTDetracc)
        Me.GroupBox4.Controls.Add(Me.txtprecio)
        Me.GroupBox4.Controls.Add(Me.btncolor)
        Me.GroupBox4.Controls.Add(Me.cboclase)
        Me.GroupBox4.Controls.Add(Me.BtnDetraccion)
        Me.GroupBox4.Controls.Add(Me.btnpresentacion)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.CboDetraccion)
        Me.GroupBox4.Controls.Add(Me.cbopresentacion)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Controls.Add(Me.txtstock)
        Me.GroupBox4.Location = New System.Drawing.Point(1374, 208)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(245, 354)
        Me.GroupBox4.TabIndex = 44
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "GroupBox4"
        '
        'txtstockmin
        '
        Me.txtstockmin.Location = New System.Drawing.Point(92, 68)
        Me.txtstockmin.Margin = New System.Windows.Forms.Padding(4)
        Me.txtstockmin.Name = "txtstockmin"
        Me.txtstockmin.Size = New System.Drawing.Size(65, 22)
        Me.txtstockmin.TabIndex = 33
        '
        'txtprecio
        '
        Me.txtprecio.Location = New System.Drawing.Point(92, 96)
        Me.txtprecio.Margin = New System.Windows.Forms.Padding(4)
        Me.txtprecio.Name = "txtprecio"
        Me.txtprecio.Size = New System.Drawing.Size(65, 22)
        Me.txtprecio.TabIndex = 31
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 71)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 16)
        Me.Label5.TabIndex = 34
        Me.Label5.Text = "Stock min :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(29, 100)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 16)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "Precio :"
        '
        'txtid
        '
        Me.txtid.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtid.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtid.Location = New System.Drawing.Point(1096, -1)
        Me.txtid.Name = "txtid"
        Me.txtid.Size = New System.Drawing.Size(100, 23)
        Me.txtid.TabIndex = 45
        Me.txtid.Text = "000"
        Me.txtid.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grupoStock
        '
        Me.grupoStock.Controls.Add(Me.btnclosestock)
        Me.grupoStock.Controls.Add(Me.txtprecioUnit)
        Me.grupoStock.Controls.Add(Me.txtcantstock)
        Me.grupoStock.Controls.Add(Me.Label23)
        Me.grupoStock.Controls.Add(Me.Label8)
        Me.grupoStock.Controls.Add(Me.dgvSaldosArticulo)
        Me.grupoStock.Controls.Add(Me.btnAgregarinv)
        Me.grupoStock.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grupoStock.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.grupoStock.Location = New System.Drawing.Point(289, 276)
        Me.grupoStock.Name = "grupoStock"
        Me.grupoStock.Size = New System.Drawing.Size(422, 256)
        Me.grupoStock.TabIndex = 46
        Me.grupoStock.TabStop = False
        Me.grupoStock.Text = "Control de Existencias (Inventario Inicial)"
        Me.grupoStock.Visible = False
        '
        'btnclosestock
        '
        Me.btnclosestock.Location = New System.Drawing.Point(380, 8)
        Me.btnclosestock.Name = "btnclosestock"
        Me.btnclosestock.Size = New System.Drawing.Size(35, 32)
        Me.btnclosestock.TabIndex = 6
        Me.btnclosestock.Text = "X"
        Me.btnclosestock.UseVisualStyleBackColor = True
        '
        'txtprecioUnit
        '
        Me.txtprecioUnit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtprecioUnit.Location = New System.Drawing.Point(113, 67)
        Me.txtprecioUnit.Name = "txtprecioUnit"
        Me.txtprecioUnit.Size = New System.Drawing.Size(81, 22)
        Me.txtprecioUnit.TabIndex = 5
        '
        'txtcantstock
        '
        Me.txtcantstock.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtcantstock.Location = New System.Drawing.Point(13, 67)
        Me.txtcantstock.Name = "txtcantstock"
        Me.txtcantstock.Size = New System.Drawing.Size(74, 22)
        Me.txtcantstock.TabIndex = 4
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(111, 49)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(83, 16)
        Me.Label23.TabIndex = 3
        Me.Label23.Text = "Precio Unit"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(10, 51)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(77, 16)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "CantStock"
        '
        'dgvSaldosArticulo
        '
        Me.dgvSaldosArticulo.AllowUserToAddRows = False
        Me.dgvSaldosArticulo.AllowUserToDeleteRows = False
        Me.dgvSaldosArticulo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSaldosArticulo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.alm_id, Me.NombreAlmacen, Me.CantStock, Me.Precio, Me.Status})
        Me.dgvSaldosArticulo.Location = New System.Drawing.Point(13, 94)
        Me.dgvSaldosArticulo.Name = "dgvSaldosArticulo"
        Me.dgvSaldosArticulo.ReadOnly = True
        Me.dgvSaldosArticulo.RowHeadersVisible = False
        Me.dgvSaldosArticulo.RowHeadersWidth = 51
        Me.dgvSaldosArticulo.RowTemplate.Height = 24
        Me.dgvSaldosArticulo.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvSaldosArticulo.Size = New System.Drawing.Size(398, 150)
        Me.dgvSaldosArticulo.TabIndex = 1
        '
        'alm_id
        '
        Me.alm_id.DataPropertyName = "loc_id"
        Me.alm_id.HeaderText = "Alm_id"
        Me.alm_id.MinimumWidth = 2
        Me.alm_id.Name = "alm_id"
        Me.alm_id.ReadOnly = True
        Me.alm_id.Width = 2
        '
        'NombreAlmacen
        '
        Me.NombreAlmacen.DataPropertyName = "Almacen"
        Me.NombreAlmacen.HeaderText = "Nombre Almacen"
        Me.NombreAlmacen.MinimumWidth = 6
        Me.NombreAlmacen.Name = "NombreAlmacen"
        Me.NombreAlmacen.ReadOnly = True
        Me.NombreAlmacen.Width = 160
        '
        'CantStock
        '
        Me.CantStock.DataPropertyName = "Stock"
        Me.CantStock.HeaderText = "CantStock"
        Me.CantStock.MinimumWidth = 6
        Me.CantStock.Name = "CantStock"
        Me.CantStock.ReadOnly = True
        Me.CantStock.Width = 80
        '
        'Precio
        '
        Me.Precio.DataPropertyName = "Precio"
        Me.Precio.HeaderText = "Precio"
        Me.Precio.MinimumWidth = 6
        Me.Precio.Name = "Precio"
        Me.Precio.ReadOnly = True
        Me.Precio.Width = 70
        '
        'Status
        '
        Me.Status.DataPropertyName = "Saldo_status"
        Me.Status.HeaderText = "Status"
        Me.Status.MinimumWidth = 2
        Me.Status.Name = "Status"
        Me.Status.ReadOnly = True
        Me.Status.Width = 2
        '
        'btnAgregarinv
        '
        Me.btnAgregarinv.Location = New System.Drawing.Point(304, 57)
        Me.btnAgregarinv.Name = "btnAgregarinv"
        Me.btnAgregarinv.Size = New System.Drawing.Size(107, 32)
        Me.btnAgregarinv.TabIndex = 0
        Me.btnAgregarinv.Text = "<<Agregar"
        Me.btnAgregarinv.UseVisualStyleBackColor = True
        '
        'btnVerExistencias
        '
        Me.btnVerExistencias.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerExistencias.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnVerExistencias.Location = New System.Drawing.Point(568, 244)
        Me.btnVerExistencias.Name = "btnVerExistencias"
        Me.btnVerExistencias.Size = New System.Drawing.Size(145, 24)
        Me.btnVerExistencias.TabIndex = 47
        Me.btnVerExistencias.Text = "Ver Existencias"
        Me.btnVerExistencias.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(1045, 283)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(98, 20)
        Me.Label24.TabIndex = 41
        Me.Label24.Text = "Por Alias :"
        '
        'txtAlias
        '
        Me.txtAlias.Location = New System.Drawing.Point(1150, 282)
        Me.txtAlias.Name = "txtAlias"
        Me.txtAlias.Size = New System.Drawing.Size(174, 22)
        Me.txtAlias.TabIndex = 48
        '
        'FrmRegistraArticulos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SkyBlue
        Me.ClientSize = New System.Drawing.Size(1349, 790)
        Me.Controls.Add(Me.txtAlias)
        Me.Controls.Add(Me.btnVerExistencias)
        Me.Controls.Add(Me.grupoStock)
        Me.Controls.Add(Me.txtid)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.ChkInactivos)
        Me.Controls.Add(Me.btncerrar)
        Me.Controls.Add(Me.btnmodificar)
        Me.Controls.Add(Me.btnnuevo)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.txtdato)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtcod)
        Me.Controls.Add(Me.btnguardar)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label7)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmRegistraArticulos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Regitro de Articulos"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.grupoVersion.ResumeLayout(False)
        Me.grupoVersion.PerformLayout()
        CType(Me.DgvversionArticulo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.grupoStock.ResumeLayout(False)
        Me.grupoStock.PerformLayout()
        CType(Me.dgvSaldosArticulo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btncerrar As System.Windows.Forms.Button
    Friend WithEvents btnmodificar As System.Windows.Forms.Button
    Friend WithEvents btnnuevo As System.Windows.Forms.Button
    Friend WithEvents txtnombre As System.Windows.Forms.TextBox
    Friend WithEvents txtcodigo As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents txtdato As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btnfamilia As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtkmvcto As System.Windows.Forms.TextBox
    Friend WithEvents txtFecVcto As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cboclase As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents btncolor As System.Windows.Forms.Button
    Friend WithEvents btnunidadmed As System.Windows.Forms.Button
    Friend WithEvents btnpresentacion As System.Windows.Forms.Button
    Friend WithEvents cboestado As System.Windows.Forms.ComboBox
    Friend WithEvents cbounidadmed As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cbopresentacion As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnAgregarversion As System.Windows.Forms.Button
    Friend WithEvents cbomarca As System.Windows.Forms.ComboBox
    Friend WithEvents txtcod As System.Windows.Forms.TextBox
    Friend WithEvents btnguardar As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cbofamilia As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtstock As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents grupoVersion As System.Windows.Forms.GroupBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtAlias2 As System.Windows.Forms.TextBox
    Friend WithEvents txtAlias1 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cboSistema As System.Windows.Forms.ComboBox
    Friend WithEvents LblTDetracc As System.Windows.Forms.Label
    Friend WithEvents BtnDetraccion As System.Windows.Forms.Button
    Friend WithEvents CboDetraccion As System.Windows.Forms.ComboBox
    Friend WithEvents art_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Codigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Articulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Familia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Marca As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrecioCompra As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Stockmin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Stock As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Umedida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Presentacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clase As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FecVcto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KmVcto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Estado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sistema As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Alias1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Alias2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Servicio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ChkInactivos As System.Windows.Forms.CheckBox
    Friend WithEvents btnverVersion As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txtstockmin As System.Windows.Forms.TextBox
    Friend WithEvents txtprecio As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lblvers_id As System.Windows.Forms.Label
    Friend WithEvents txtid As System.Windows.Forms.Label
    Friend WithEvents txtcantidad As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtnombreversion As System.Windows.Forms.TextBox
    Friend WithEvents DgvversionArticulo As System.Windows.Forms.DataGridView
    Friend WithEvents btnnuevaversion As System.Windows.Forms.Button
    Friend WithEvents versionart_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents vers_nombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CantidadCompra As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gridmarca As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnmarca As System.Windows.Forms.Button
    Friend WithEvents grupoStock As System.Windows.Forms.GroupBox
    Friend WithEvents txtprecioUnit As System.Windows.Forms.TextBox
    Friend WithEvents txtcantstock As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents dgvSaldosArticulo As System.Windows.Forms.DataGridView
    Friend WithEvents btnAgregarinv As System.Windows.Forms.Button
    Friend WithEvents btnclosestock As System.Windows.Forms.Button
    Friend WithEvents btnVerExistencias As System.Windows.Forms.Button
    Friend WithEvents alm_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NombreAlmacen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CantStock As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Precio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtAlias As System.Windows.Forms.TextBox
End Class
