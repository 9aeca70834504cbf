<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGenerarOC
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblUltimoCambio = New System.Windows.Forms.Label()
        Me.btnExportar = New System.Windows.Forms.Button()
        Me.grupo1 = New System.Windows.Forms.GroupBox()
        Me.Lblultimoprecio = New System.Windows.Forms.Label()
        Me.lblvers_id = New System.Windows.Forms.Label()
        Me.btnCompararPrecio = New System.Windows.Forms.Button()
        Me.btnmasart = New System.Windows.Forms.Button()
        Me.lblCantSolicitada = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.DgvversionArticulo = New System.Windows.Forms.DataGridView()
        Me.vers_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.vers_nombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnAtenderStock = New System.Windows.Forms.Button()
        Me.btnanularSol = New System.Windows.Forms.Button()
        Me.lblArt_id = New System.Windows.Forms.Label()
        Me.lblArticulo = New System.Windows.Forms.Label()
        Me.lblSolitem = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.btnEnviar = New System.Windows.Forms.Button()
        Me.txtPrecio = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnCerrar = New System.Windows.Forms.Button()
        Me.txtCantidad = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.sol_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.art_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Repuesto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaSol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CantSol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EstadoSol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.emp_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.area_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Empleado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AreaTaller = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EstadoCompra = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Monto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cbotpm = New System.Windows.Forms.ComboBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cboProveedor = New System.Windows.Forms.ComboBox()
        Me.txtNroCorrelativo = New System.Windows.Forms.TextBox()
        Me.txtnrocoti = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cboFormaPago = New System.Windows.Forms.ComboBox()
        Me.cboTipoMoneda = New System.Windows.Forms.ComboBox()
        Me.btnProv = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkIgv = New System.Windows.Forms.CheckBox()
        Me.lblSolId = New System.Windows.Forms.Label()
        Me.txtobserva = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lbl_oc_id = New System.Windows.Forms.Label()
        Me.btnGenerarOC = New System.Windows.Forms.Button()
        Me.cboareataller = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cboCentroCosto = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cboUnidad = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboAlmacen = New System.Windows.Forms.ComboBox()
        Me.DtFechaCompraOC = New System.Windows.Forms.DateTimePicker()
        Me.cboTipoPedido = New System.Windows.Forms.ComboBox()
        Me.btnImprimir = New System.Windows.Forms.Button()
        Me.cboEstado = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.LBLMONTO = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lblSolicita = New System.Windows.Forms.Label()
        Me.lbldtp_oc = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.grupo1.SuspendLayout()
        CType(Me.DgvversionArticulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.lblUltimoCambio)
        Me.GroupBox1.Controls.Add(Me.btnExportar)
        Me.GroupBox1.Controls.Add(Me.grupo1)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.DataGridView1)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(16, 15)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(607, 761)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Articulos Autorizado"
        '
        'lblUltimoCambio
        '
        Me.lblUltimoCambio.AutoSize = True
        Me.lblUltimoCambio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUltimoCambio.ForeColor = System.Drawing.Color.Red
        Me.lblUltimoCambio.Location = New System.Drawing.Point(8, 694)
        Me.lblUltimoCambio.Name = "lblUltimoCambio"
        Me.lblUltimoCambio.Size = New System.Drawing.Size(32, 17)
        Me.lblUltimoCambio.TabIndex = 12
        Me.lblUltimoCambio.Text = "xxxx"
        '
        'btnExportar
        '
        Me.btnExportar.Location = New System.Drawing.Point(510, 715)
        Me.btnExportar.Name = "btnExportar"
        Me.btnExportar.Size = New System.Drawing.Size(91, 44)
        Me.btnExportar.TabIndex = 11
        Me.btnExportar.Text = "Exportar"
        Me.btnExportar.UseVisualStyleBackColor = True
        '
        'grupo1
        '
        Me.grupo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grupo1.Controls.Add(Me.Lblultimoprecio)
        Me.grupo1.Controls.Add(Me.lblvers_id)
        Me.grupo1.Controls.Add(Me.btnCompararPrecio)
        Me.grupo1.Controls.Add(Me.btnmasart)
        Me.grupo1.Controls.Add(Me.lblCantSolicitada)
        Me.grupo1.Controls.Add(Me.Label16)
        Me.grupo1.Controls.Add(Me.DgvversionArticulo)
        Me.grupo1.Controls.Add(Me.btnAtenderStock)
        Me.grupo1.Controls.Add(Me.btnanularSol)
        Me.grupo1.Controls.Add(Me.lblArt_id)
        Me.grupo1.Controls.Add(Me.lblArticulo)
        Me.grupo1.Controls.Add(Me.lblSolitem)
        Me.grupo1.Controls.Add(Me.Label13)
        Me.grupo1.Controls.Add(Me.btnEnviar)
        Me.grupo1.Controls.Add(Me.txtPrecio)
        Me.grupo1.Controls.Add(Me.Label8)
        Me.grupo1.Controls.Add(Me.btnCerrar)
        Me.grupo1.Controls.Add(Me.txtCantidad)
        Me.grupo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grupo1.Location = New System.Drawing.Point(8, 192)
        Me.grupo1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grupo1.Name = "grupo1"
        Me.grupo1.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grupo1.Size = New System.Drawing.Size(591, 402)
        Me.grupo1.TabIndex = 10
        Me.grupo1.TabStop = False
        '
        'Lblultimoprecio
        '
        Me.Lblultimoprecio.AutoSize = True
        Me.Lblultimoprecio.ForeColor = System.Drawing.Color.Green
        Me.Lblultimoprecio.Location = New System.Drawing.Point(10, 70)
        Me.Lblultimoprecio.Name = "Lblultimoprecio"
        Me.Lblultimoprecio.Size = New System.Drawing.Size(32, 18)
        Me.Lblultimoprecio.TabIndex = 82
        Me.Lblultimoprecio.Text = "xxx"
        '
        'lblvers_id
        '
        Me.lblvers_id.AutoSize = True
        Me.lblvers_id.Location = New System.Drawing.Point(484, 99)
        Me.lblvers_id.Name = "lblvers_id"
        Me.lblvers_id.Size = New System.Drawing.Size(26, 18)
        Me.lblvers_id.TabIndex = 81
        Me.lblvers_id.Text = "00"
        '
        'btnCompararPrecio
        '
        Me.btnCompararPrecio.Location = New System.Drawing.Point(159, 359)
        Me.btnCompararPrecio.Name = "btnCompararPrecio"
        Me.btnCompararPrecio.Size = New System.Drawing.Size(52, 39)
        Me.btnCompararPrecio.TabIndex = 80
        Me.btnCompararPrecio.Text = "Vs"
        Me.btnCompararPrecio.UseVisualStyleBackColor = True
        '
        'btnmasart
        '
        Me.btnmasart.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnmasart.Location = New System.Drawing.Point(468, 42)
        Me.btnmasart.Name = "btnmasart"
        Me.btnmasart.Size = New System.Drawing.Size(42, 26)
        Me.btnmasart.TabIndex = 79
        Me.btnmasart.Text = "+"
        Me.btnmasart.UseVisualStyleBackColor = True
        '
        'lblCantSolicitada
        '
        Me.lblCantSolicitada.AutoSize = True
        Me.lblCantSolicitada.Location = New System.Drawing.Point(149, 304)
        Me.lblCantSolicitada.Name = "lblCantSolicitada"
        Me.lblCantSolicitada.Size = New System.Drawing.Size(26, 18)
        Me.lblCantSolicitada.TabIndex = 78
        Me.lblCantSolicitada.Text = "00"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(6, 304)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(137, 18)
        Me.Label16.TabIndex = 77
        Me.Label16.Text = "Cant. Solicitada :"
        '
        'DgvversionArticulo
        '
        Me.DgvversionArticulo.AllowUserToAddRows = False
        Me.DgvversionArticulo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvversionArticulo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.vers_id, Me.vers_nombre})
        Me.DgvversionArticulo.Location = New System.Drawing.Point(5, 120)
        Me.DgvversionArticulo.Name = "DgvversionArticulo"
        Me.DgvversionArticulo.RowHeadersVisible = False
        Me.DgvversionArticulo.RowHeadersWidth = 51
        Me.DgvversionArticulo.RowTemplate.Height = 24
        Me.DgvversionArticulo.Size = New System.Drawing.Size(505, 178)
        Me.DgvversionArticulo.TabIndex = 76
        '
        'vers_id
        '
        Me.vers_id.DataPropertyName = "vers_id"
        Me.vers_id.HeaderText = "versionart_id"
        Me.vers_id.MinimumWidth = 2
        Me.vers_id.Name = "vers_id"
        Me.vers_id.Width = 2
        '
        'vers_nombre
        '
        Me.vers_nombre.DataPropertyName = "NombreVersion"
        Me.vers_nombre.HeaderText = "Nombre de repuesto"
        Me.vers_nombre.MinimumWidth = 6
        Me.vers_nombre.Name = "vers_nombre"
        Me.vers_nombre.Width = 450
        '
        'btnAtenderStock
        '
        Me.btnAtenderStock.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAtenderStock.Location = New System.Drawing.Point(282, 361)
        Me.btnAtenderStock.Name = "btnAtenderStock"
        Me.btnAtenderStock.Size = New System.Drawing.Size(160, 36)
        Me.btnAtenderStock.TabIndex = 75
        Me.btnAtenderStock.Text = "Atendido d/stock"
        Me.btnAtenderStock.UseVisualStyleBackColor = True
        '
        'btnanularSol
        '
        Me.btnanularSol.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnanularSol.Location = New System.Drawing.Point(211, 360)
        Me.btnanularSol.Name = "btnanularSol"
        Me.btnanularSol.Size = New System.Drawing.Size(73, 39)
        Me.btnanularSol.TabIndex = 74
        Me.btnanularSol.Text = "Anular"
        Me.btnanularSol.UseVisualStyleBackColor = True
        '
        'lblArt_id
        '
        Me.lblArt_id.AutoSize = True
        Me.lblArt_id.Location = New System.Drawing.Point(3, 9)
        Me.lblArt_id.Name = "lblArt_id"
        Me.lblArt_id.Size = New System.Drawing.Size(26, 18)
        Me.lblArt_id.TabIndex = 73
        Me.lblArt_id.Text = "00"
        '
        'lblArticulo
        '
        Me.lblArticulo.AutoSize = True
        Me.lblArticulo.ForeColor = System.Drawing.Color.Red
        Me.lblArticulo.Location = New System.Drawing.Point(7, 33)
        Me.lblArticulo.Name = "lblArticulo"
        Me.lblArticulo.Size = New System.Drawing.Size(26, 18)
        Me.lblArticulo.TabIndex = 72
        Me.lblArticulo.Text = "00"
        '
        'lblSolitem
        '
        Me.lblSolitem.AutoSize = True
        Me.lblSolitem.Location = New System.Drawing.Point(2, 99)
        Me.lblSolitem.Name = "lblSolitem"
        Me.lblSolitem.Size = New System.Drawing.Size(26, 18)
        Me.lblSolitem.TabIndex = 71
        Me.lblSolitem.Text = "00"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Rockwell", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(6, 336)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(55, 20)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "Cant."
        '
        'btnEnviar
        '
        Me.btnEnviar.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEnviar.ForeColor = System.Drawing.Color.White
        Me.btnEnviar.Location = New System.Drawing.Point(440, 359)
        Me.btnEnviar.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnEnviar.Name = "btnEnviar"
        Me.btnEnviar.Size = New System.Drawing.Size(72, 38)
        Me.btnEnviar.TabIndex = 3
        Me.btnEnviar.Text = ">>"
        Me.btnEnviar.UseVisualStyleBackColor = False
        '
        'txtPrecio
        '
        Me.txtPrecio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPrecio.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecio.Location = New System.Drawing.Point(66, 358)
        Me.txtPrecio.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPrecio.Multiline = True
        Me.txtPrecio.Name = "txtPrecio"
        Me.txtPrecio.Size = New System.Drawing.Size(89, 40)
        Me.txtPrecio.TabIndex = 70
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Rockwell", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(63, 337)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 20)
        Me.Label8.TabIndex = 69
        Me.Label8.Text = "Precio"
        '
        'btnCerrar
        '
        Me.btnCerrar.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnCerrar.ForeColor = System.Drawing.Color.White
        Me.btnCerrar.Location = New System.Drawing.Point(468, -1)
        Me.btnCerrar.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(49, 38)
        Me.btnCerrar.TabIndex = 2
        Me.btnCerrar.Text = "X"
        Me.btnCerrar.UseVisualStyleBackColor = False
        '
        'txtCantidad
        '
        Me.txtCantidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCantidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCantidad.Location = New System.Drawing.Point(4, 358)
        Me.txtCantidad.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCantidad.Multiline = True
        Me.txtCantidad.Name = "txtCantidad"
        Me.txtCantidad.Size = New System.Drawing.Size(57, 41)
        Me.txtCantidad.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(-3, 741)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(66, 17)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "Solicita:"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.sol_id, Me.art_id, Me.OT, Me.Unidad, Me.Repuesto, Me.FechaSol, Me.CantSol, Me.EstadoSol, Me.emp_id, Me.area_id, Me.Empleado, Me.AreaTaller, Me.EstadoCompra, Me.Monto})
        Me.DataGridView1.GridColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.DataGridView1.Location = New System.Drawing.Point(8, 15)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowHeadersWidth = 51
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(591, 661)
        Me.DataGridView1.TabIndex = 0
        '
        'sol_id
        '
        Me.sol_id.DataPropertyName = "sol_id"
        Me.sol_id.HeaderText = "sol_id"
        Me.sol_id.MinimumWidth = 2
        Me.sol_id.Name = "sol_id"
        Me.sol_id.ReadOnly = True
        Me.sol_id.Width = 2
        '
        'art_id
        '
        Me.art_id.DataPropertyName = "art_id"
        Me.art_id.HeaderText = "art_id"
        Me.art_id.MinimumWidth = 2
        Me.art_id.Name = "art_id"
        Me.art_id.ReadOnly = True
        Me.art_id.Width = 2
        '
        'OT
        '
        Me.OT.DataPropertyName = "OT"
        Me.OT.HeaderText = "OT"
        Me.OT.MinimumWidth = 6
        Me.OT.Name = "OT"
        Me.OT.ReadOnly = True
        Me.OT.Width = 60
        '
        'Unidad
        '
        Me.Unidad.DataPropertyName = "Unidad"
        Me.Unidad.HeaderText = "Unidad"
        Me.Unidad.MinimumWidth = 6
        Me.Unidad.Name = "Unidad"
        Me.Unidad.ReadOnly = True
        Me.Unidad.Width = 60
        '
        'Repuesto
        '
        Me.Repuesto.DataPropertyName = "Repuesto"
        Me.Repuesto.HeaderText = "Repuesto"
        Me.Repuesto.MinimumWidth = 6
        Me.Repuesto.Name = "Repuesto"
        Me.Repuesto.ReadOnly = True
        Me.Repuesto.Width = 250
        '
        'FechaSol
        '
        Me.FechaSol.DataPropertyName = "FechaSol"
        Me.FechaSol.HeaderText = "FechaSol"
        Me.FechaSol.MinimumWidth = 6
        Me.FechaSol.Name = "FechaSol"
        Me.FechaSol.ReadOnly = True
        Me.FechaSol.Width = 125
        '
        'CantSol
        '
        Me.CantSol.DataPropertyName = "CantSol"
        Me.CantSol.HeaderText = "CantSol"
        Me.CantSol.MinimumWidth = 6
        Me.CantSol.Name = "CantSol"
        Me.CantSol.ReadOnly = True
        Me.CantSol.Width = 50
        '
        'EstadoSol
        '
        Me.EstadoSol.DataPropertyName = "EstadoSol"
        Me.EstadoSol.HeaderText = "EstadoSol"
        Me.EstadoSol.MinimumWidth = 6
        Me.EstadoSol.Name = "EstadoSol"
        Me.EstadoSol.ReadOnly = True
        Me.EstadoSol.Width = 125
        '
        'emp_id
        '
        Me.emp_id.DataPropertyName = "emp_id"
        Me.emp_id.HeaderText = "emp_id"
        Me.emp_id.MinimumWidth = 2
        Me.emp_id.Name = "emp_id"
        Me.emp_id.ReadOnly = True
        Me.emp_id.Width = 2
        '
        'area_id
        '
        Me.area_id.DataPropertyName = "area_id"
        Me.area_id.HeaderText = "area_id"
        Me.area_id.MinimumWidth = 2
        Me.area_id.Name = "area_id"
        Me.area_id.ReadOnly = True
        Me.area_id.Width = 2
        '
        'Empleado
        '
        Me.Empleado.DataPropertyName = "Empleado"
        Me.Empleado.HeaderText = "Empleado"
        Me.Empleado.MinimumWidth = 2
        Me.Empleado.Name = "Empleado"
        Me.Empleado.ReadOnly = True
        Me.Empleado.Width = 2
        '
        'AreaTaller
        '
        Me.AreaTaller.DataPropertyName = "AreaTaller"
        Me.AreaTaller.HeaderText = "AreaTaller"
        Me.AreaTaller.MinimumWidth = 2
        Me.AreaTaller.Name = "AreaTaller"
        Me.AreaTaller.ReadOnly = True
        Me.AreaTaller.Width = 2
        '
        'EstadoCompra
        '
        Me.EstadoCompra.DataPropertyName = "EstadoCompra"
        Me.EstadoCompra.HeaderText = "EstadoCompra"
        Me.EstadoCompra.MinimumWidth = 2
        Me.EstadoCompra.Name = "EstadoCompra"
        Me.EstadoCompra.ReadOnly = True
        Me.EstadoCompra.Width = 2
        '
        'Monto
        '
        Me.Monto.DataPropertyName = "Monto"
        Me.Monto.HeaderText = "Monto"
        Me.Monto.MinimumWidth = 2
        Me.Monto.Name = "Monto"
        Me.Monto.ReadOnly = True
        Me.Monto.Width = 2
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.cbotpm)
        Me.GroupBox2.Controls.Add(Me.GroupBox4)
        Me.GroupBox2.Controls.Add(Me.chkIgv)
        Me.GroupBox2.Controls.Add(Me.lblSolId)
        Me.GroupBox2.Controls.Add(Me.txtobserva)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.lbl_oc_id)
        Me.GroupBox2.Controls.Add(Me.btnGenerarOC)
        Me.GroupBox2.Controls.Add(Me.cboareataller)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.cboCentroCosto)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.cboUnidad)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.cboAlmacen)
        Me.GroupBox2.Controls.Add(Me.DtFechaCompraOC)
        Me.GroupBox2.Controls.Add(Me.cboTipoPedido)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(657, 15)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(613, 346)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Datos de Ordenes de Compra"
        '
        'cbotpm
        '
        Me.cbotpm.FormattingEnabled = True
        Me.cbotpm.Location = New System.Drawing.Point(99, 130)
        Me.cbotpm.Name = "cbotpm"
        Me.cbotpm.Size = New System.Drawing.Size(184, 25)
        Me.cbotpm.TabIndex = 86
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.cboProveedor)
        Me.GroupBox4.Controls.Add(Me.txtNroCorrelativo)
        Me.GroupBox4.Controls.Add(Me.txtnrocoti)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.cboFormaPago)
        Me.GroupBox4.Controls.Add(Me.cboTipoMoneda)
        Me.GroupBox4.Controls.Add(Me.btnProv)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Red
        Me.GroupBox4.Location = New System.Drawing.Point(11, 149)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(566, 108)
        Me.GroupBox4.TabIndex = 85
        Me.GroupBox4.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(31, 19)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(88, 17)
        Me.Label9.TabIndex = 63
        Me.Label9.Text = "Proveedor:"
        '
        'cboProveedor
        '
        Me.cboProveedor.FormattingEnabled = True
        Me.cboProveedor.Location = New System.Drawing.Point(124, 14)
        Me.cboProveedor.Margin = New System.Windows.Forms.Padding(4)
        Me.cboProveedor.Name = "cboProveedor"
        Me.cboProveedor.Size = New System.Drawing.Size(378, 25)
        Me.cboProveedor.TabIndex = 64
        '
        'txtNroCorrelativo
        '
        Me.txtNroCorrelativo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNroCorrelativo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNroCorrelativo.Location = New System.Drawing.Point(348, 67)
        Me.txtNroCorrelativo.Margin = New System.Windows.Forms.Padding(4)
        Me.txtNroCorrelativo.Multiline = True
        Me.txtNroCorrelativo.Name = "txtNroCorrelativo"
        Me.txtNroCorrelativo.Size = New System.Drawing.Size(154, 29)
        Me.txtNroCorrelativo.TabIndex = 78
        '
        'txtnrocoti
        '
        Me.txtnrocoti.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtnrocoti.Location = New System.Drawing.Point(125, 44)
        Me.txtnrocoti.Margin = New System.Windows.Forms.Padding(4)
        Me.txtnrocoti.Name = "txtnrocoti"
        Me.txtnrocoti.Size = New System.Drawing.Size(125, 23)
        Me.txtnrocoti.TabIndex = 76
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(9, 46)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(110, 17)
        Me.Label11.TabIndex = 75
        Me.Label11.Text = "Nº Cotización:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(5, 74)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(119, 17)
        Me.Label14.TabIndex = 79
        Me.Label14.Text = "Forma d/Pago :"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(257, 47)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(70, 17)
        Me.Label12.TabIndex = 72
        Me.Label12.Text = "Moneda:"
        '
        'cboFormaPago
        '
        Me.cboFormaPago.FormattingEnabled = True
        Me.cboFormaPago.Location = New System.Drawing.Point(125, 74)
        Me.cboFormaPago.Margin = New System.Windows.Forms.Padding(4)
        Me.cboFormaPago.Name = "cboFormaPago"
        Me.cboFormaPago.Size = New System.Drawing.Size(125, 25)
        Me.cboFormaPago.TabIndex = 80
        '
        'cboTipoMoneda
        '
        Me.cboTipoMoneda.FormattingEnabled = True
        Me.cboTipoMoneda.Items.AddRange(New Object() {"Soles", "Dolares"})
        Me.cboTipoMoneda.Location = New System.Drawing.Point(348, 43)
        Me.cboTipoMoneda.Margin = New System.Windows.Forms.Padding(4)
        Me.cboTipoMoneda.Name = "cboTipoMoneda"
        Me.cboTipoMoneda.Size = New System.Drawing.Size(154, 25)
        Me.cboTipoMoneda.TabIndex = 73
        '
        'btnProv
        '
        Me.btnProv.Location = New System.Drawing.Point(510, 14)
        Me.btnProv.Margin = New System.Windows.Forms.Padding(4)
        Me.btnProv.Name = "btnProv"
        Me.btnProv.Size = New System.Drawing.Size(40, 28)
        Me.btnProv.TabIndex = 65
        Me.btnProv.Text = "..."
        Me.btnProv.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(258, 74)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 17)
        Me.Label2.TabIndex = 77
        Me.Label2.Text = "Nº de OC :"
        '
        'chkIgv
        '
        Me.chkIgv.AutoSize = True
        Me.chkIgv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIgv.Location = New System.Drawing.Point(267, 262)
        Me.chkIgv.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkIgv.Name = "chkIgv"
        Me.chkIgv.Size = New System.Drawing.Size(195, 21)
        Me.chkIgv.TabIndex = 71
        Me.chkIgv.Text = "Digitar precios Sin IGV"
        Me.chkIgv.UseVisualStyleBackColor = True
        '
        'lblSolId
        '
        Me.lblSolId.AutoSize = True
        Me.lblSolId.Location = New System.Drawing.Point(560, 264)
        Me.lblSolId.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSolId.Name = "lblSolId"
        Me.lblSolId.Size = New System.Drawing.Size(17, 17)
        Me.lblSolId.TabIndex = 84
        Me.lblSolId.Text = "0"
        '
        'txtobserva
        '
        Me.txtobserva.Location = New System.Drawing.Point(8, 286)
        Me.txtobserva.Margin = New System.Windows.Forms.Padding(4)
        Me.txtobserva.Multiline = True
        Me.txtobserva.Name = "txtobserva"
        Me.txtobserva.Size = New System.Drawing.Size(454, 56)
        Me.txtobserva.TabIndex = 82
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(3, 260)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(99, 17)
        Me.Label23.TabIndex = 81
        Me.Label23.Text = "Observación"
        '
        'lbl_oc_id
        '
        Me.lbl_oc_id.AutoSize = True
        Me.lbl_oc_id.Location = New System.Drawing.Point(529, 16)
        Me.lbl_oc_id.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_oc_id.Name = "lbl_oc_id"
        Me.lbl_oc_id.Size = New System.Drawing.Size(44, 17)
        Me.lbl_oc_id.TabIndex = 74
        Me.lbl_oc_id.Text = "0000"
        '
        'btnGenerarOC
        '
        Me.btnGenerarOC.Location = New System.Drawing.Point(486, 285)
        Me.btnGenerarOC.Margin = New System.Windows.Forms.Padding(4)
        Me.btnGenerarOC.Name = "btnGenerarOC"
        Me.btnGenerarOC.Size = New System.Drawing.Size(117, 56)
        Me.btnGenerarOC.TabIndex = 71
        Me.btnGenerarOC.Text = "Generar OC"
        Me.btnGenerarOC.UseVisualStyleBackColor = True
        '
        'cboareataller
        '
        Me.cboareataller.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboareataller.FormattingEnabled = True
        Me.cboareataller.Location = New System.Drawing.Point(99, 94)
        Me.cboareataller.Margin = New System.Windows.Forms.Padding(4)
        Me.cboareataller.Name = "cboareataller"
        Me.cboareataller.Size = New System.Drawing.Size(184, 28)
        Me.cboareataller.TabIndex = 51
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(312, 129)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(74, 17)
        Me.Label6.TabIndex = 57
        Me.Label6.Text = "Almacen:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(3, 66)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(95, 17)
        Me.Label7.TabIndex = 58
        Me.Label7.Text = "Tipo de OC:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(312, 96)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 17)
        Me.Label5.TabIndex = 55
        Me.Label5.Text = "Unidad:"
        '
        'cboCentroCosto
        '
        Me.cboCentroCosto.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCentroCosto.FormattingEnabled = True
        Me.cboCentroCosto.Location = New System.Drawing.Point(391, 63)
        Me.cboCentroCosto.Margin = New System.Windows.Forms.Padding(4)
        Me.cboCentroCosto.Name = "cboCentroCosto"
        Me.cboCentroCosto.Size = New System.Drawing.Size(184, 28)
        Me.cboCentroCosto.TabIndex = 52
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(312, 64)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(69, 17)
        Me.Label4.TabIndex = 54
        Me.Label4.Text = "C.Costo:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(3, 133)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(99, 17)
        Me.Label17.TabIndex = 61
        Me.Label17.Text = "Tipo Mante :"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(5, 94)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(94, 17)
        Me.Label21.TabIndex = 61
        Me.Label21.Text = "Area Taller:"
        '
        'cboUnidad
        '
        Me.cboUnidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboUnidad.FormattingEnabled = True
        Me.cboUnidad.Location = New System.Drawing.Point(391, 94)
        Me.cboUnidad.Margin = New System.Windows.Forms.Padding(4)
        Me.cboUnidad.Name = "cboUnidad"
        Me.cboUnidad.Size = New System.Drawing.Size(184, 28)
        Me.cboUnidad.TabIndex = 53
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 36)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 17)
        Me.Label3.TabIndex = 46
        Me.Label3.Text = "Fecha :"
        '
        'cboAlmacen
        '
        Me.cboAlmacen.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAlmacen.FormattingEnabled = True
        Me.cboAlmacen.Location = New System.Drawing.Point(391, 124)
        Me.cboAlmacen.Margin = New System.Windows.Forms.Padding(4)
        Me.cboAlmacen.Name = "cboAlmacen"
        Me.cboAlmacen.Size = New System.Drawing.Size(184, 28)
        Me.cboAlmacen.TabIndex = 56
        '
        'DtFechaCompraOC
        '
        Me.DtFechaCompraOC.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtFechaCompraOC.Location = New System.Drawing.Point(99, 36)
        Me.DtFechaCompraOC.Margin = New System.Windows.Forms.Padding(4)
        Me.DtFechaCompraOC.Name = "DtFechaCompraOC"
        Me.DtFechaCompraOC.Size = New System.Drawing.Size(184, 23)
        Me.DtFechaCompraOC.TabIndex = 47
        '
        'cboTipoPedido
        '
        Me.cboTipoPedido.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTipoPedido.FormattingEnabled = True
        Me.cboTipoPedido.Items.AddRange(New Object() {"Compra", "Servicio"})
        Me.cboTipoPedido.Location = New System.Drawing.Point(99, 62)
        Me.cboTipoPedido.Margin = New System.Windows.Forms.Padding(4)
        Me.cboTipoPedido.Name = "cboTipoPedido"
        Me.cboTipoPedido.Size = New System.Drawing.Size(184, 28)
        Me.cboTipoPedido.TabIndex = 50
        '
        'btnImprimir
        '
        Me.btnImprimir.Location = New System.Drawing.Point(151, 367)
        Me.btnImprimir.Margin = New System.Windows.Forms.Padding(4)
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(161, 37)
        Me.btnImprimir.TabIndex = 85
        Me.btnImprimir.Text = "Imprimir"
        Me.btnImprimir.UseVisualStyleBackColor = True
        '
        'cboEstado
        '
        Me.cboEstado.FormattingEnabled = True
        Me.cboEstado.Items.AddRange(New Object() {"OC-Nueva", "OC-Anulada"})
        Me.cboEstado.Location = New System.Drawing.Point(7, 378)
        Me.cboEstado.Margin = New System.Windows.Forms.Padding(4)
        Me.cboEstado.Name = "cboEstado"
        Me.cboEstado.Size = New System.Drawing.Size(136, 25)
        Me.cboEstado.TabIndex = 68
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 361)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 17)
        Me.Label1.TabIndex = 67
        Me.Label1.Text = "Estado:"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox3.Controls.Add(Me.LBLMONTO)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.btnImprimir)
        Me.GroupBox3.Controls.Add(Me.ListView1)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.cboEstado)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.GroupBox3.Location = New System.Drawing.Point(657, 363)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Size = New System.Drawing.Size(613, 413)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Detalle Pedido"
        '
        'LBLMONTO
        '
        Me.LBLMONTO.AutoSize = True
        Me.LBLMONTO.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLMONTO.Location = New System.Drawing.Point(501, 380)
        Me.LBLMONTO.Name = "LBLMONTO"
        Me.LBLMONTO.Size = New System.Drawing.Size(83, 29)
        Me.LBLMONTO.TabIndex = 2
        Me.LBLMONTO.Text = "00000"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(387, 386)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(96, 17)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "TOTAL OC :"
        '
        'ListView1
        '
        Me.ListView1.BackColor = System.Drawing.SystemColors.Window
        Me.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader1, Me.ColumnHeader8, Me.ColumnHeader2, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader3, Me.ColumnHeader6})
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(5, 17)
        Me.ListView1.Margin = New System.Windows.Forms.Padding(4)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(581, 340)
        Me.ListView1.TabIndex = 0
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Vers_id"
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "dtp_art_id"
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Articulo"
        Me.ColumnHeader8.Width = 267
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Cant."
        Me.ColumnHeader2.Width = 65
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Precio"
        Me.ColumnHeader4.Width = 77
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "dtp_detitem"
        Me.ColumnHeader5.Width = 0
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Importe"
        Me.ColumnHeader3.Width = 100
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Estado"
        Me.ColumnHeader6.Width = 90
        '
        'lblSolicita
        '
        Me.lblSolicita.AutoSize = True
        Me.lblSolicita.Location = New System.Drawing.Point(97, 779)
        Me.lblSolicita.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSolicita.Name = "lblSolicita"
        Me.lblSolicita.Size = New System.Drawing.Size(59, 16)
        Me.lblSolicita.TabIndex = 4
        Me.lblSolicita.Text = "-------------"
        '
        'lbldtp_oc
        '
        Me.lbldtp_oc.AutoSize = True
        Me.lbldtp_oc.Location = New System.Drawing.Point(1220, 779)
        Me.lbldtp_oc.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbldtp_oc.Name = "lbldtp_oc"
        Me.lbldtp_oc.Size = New System.Drawing.Size(14, 16)
        Me.lbldtp_oc.TabIndex = 5
        Me.lbldtp_oc.Text = "0"
        '
        'FrmGenerarOC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1276, 849)
        Me.Controls.Add(Me.lbldtp_oc)
        Me.Controls.Add(Me.lblSolicita)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmGenerarOC"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmGenerarCotizacion"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.grupo1.ResumeLayout(False)
        Me.grupo1.PerformLayout()
        CType(Me.DgvversionArticulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents grupo1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnEnviar As System.Windows.Forms.Button
    Friend WithEvents btnCerrar As System.Windows.Forms.Button
    Friend WithEvents txtCantidad As System.Windows.Forms.TextBox
    Friend WithEvents cboareataller As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents cboTipoPedido As System.Windows.Forms.ComboBox
    Friend WithEvents cboAlmacen As System.Windows.Forms.ComboBox
    Friend WithEvents cboUnidad As System.Windows.Forms.ComboBox
    Friend WithEvents cboCentroCosto As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DtFechaCompraOC As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnProv As System.Windows.Forms.Button
    Friend WithEvents cboProveedor As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtPrecio As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cboEstado As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblSolicita As System.Windows.Forms.Label
    Friend WithEvents btnGenerarOC As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cboTipoMoneda As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_oc_id As System.Windows.Forms.Label
    Friend WithEvents txtnrocoti As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtNroCorrelativo As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboFormaPago As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtobserva As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblSolId As System.Windows.Forms.Label
    Friend WithEvents btnImprimir As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lbldtp_oc As System.Windows.Forms.Label
    Friend WithEvents LBLMONTO As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents chkIgv As System.Windows.Forms.CheckBox
    Friend WithEvents sol_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents art_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Repuesto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FechaSol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CantSol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EstadoSol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents emp_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents area_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Empleado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AreaTaller As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EstadoCompra As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Monto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblArt_id As System.Windows.Forms.Label
    Friend WithEvents lblArticulo As System.Windows.Forms.Label
    Friend WithEvents lblSolitem As System.Windows.Forms.Label
    Friend WithEvents btnAtenderStock As System.Windows.Forms.Button
    Friend WithEvents btnanularSol As System.Windows.Forms.Button
    Friend WithEvents btnExportar As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents cbotpm As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As Label
    Friend WithEvents DgvversionArticulo As DataGridView
    Friend WithEvents lblCantSolicitada As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents btnmasart As Button
    Friend WithEvents btnCompararPrecio As Button
    Friend WithEvents lblvers_id As Label
    Friend WithEvents ColumnHeader7 As ColumnHeader
    Friend WithEvents vers_id As DataGridViewTextBoxColumn
    Friend WithEvents vers_nombre As DataGridViewTextBoxColumn
    Friend WithEvents Lblultimoprecio As Label
    Friend WithEvents lblUltimoCambio As Label
End Class
