<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmUtiles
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtPedido = New System.Windows.Forms.TextBox()
        Me.BtnBuscar = New System.Windows.Forms.Button()
        Me.BtnAutoriza = New System.Windows.Forms.Button()
        Me.BtnOc = New System.Windows.Forms.Button()
        Me.BtnPedido = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.BtnRecalcular = New System.Windows.Forms.Button()
        Me.LblEstaPago = New System.Windows.Forms.Label()
        Me.LblCondVenta = New System.Windows.Forms.Label()
        Me.DgvDtOC = New System.Windows.Forms.DataGridView()
        Me.dtp_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cantcomp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Articulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Precio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importe = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgvOCs = New System.Windows.Forms.DataGridView()
        Me.Oc_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NroOC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Proveedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FormaPago = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoMoneda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Monto_OC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Estado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sede = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgvPedido = New System.Windows.Forms.DataGridView()
        Me.Unidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Placa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CCostos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Taller = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Monto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DgvDtPFaltantes = New System.Windows.Forms.DataGridView()
        Me.dtp_id_p = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cantcomp_p = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Articulo_p = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Precio_p = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importe_p = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.CboFormaPago = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtTC = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.LblEstPedido = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.BtnProvee = New System.Windows.Forms.Button()
        Me.CboProveedor = New System.Windows.Forms.ComboBox()
        Me.lblProveedor = New System.Windows.Forms.Label()
        Me.BtnActualiza = New System.Windows.Forms.Button()
        Me.CboMoneda = New System.Windows.Forms.ComboBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.LblFechaOpera = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblsubtotal = New System.Windows.Forms.Label()
        Me.LblTotal = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lbligv = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.DGVCCostos = New System.Windows.Forms.DataGridView()
        Me.BtnCargar = New System.Windows.Forms.Button()
        Me.BtnReparar = New System.Windows.Forms.Button()
        Me.LblNroOC = New System.Windows.Forms.Label()
        Me.LblProv = New System.Windows.Forms.Label()
        Me.DgvProvision = New System.Windows.Forms.DataGridView()
        Me.DgvCajaGen = New System.Windows.Forms.DataGridView()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lbltot = New System.Windows.Forms.Label()
        Me.lblpen = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DgvDtOC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvOCs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvPedido, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvDtPFaltantes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.DGVCCostos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvProvision, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvCajaGen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Nro Pedido"
        '
        'TxtPedido
        '
        Me.TxtPedido.Location = New System.Drawing.Point(75, 10)
        Me.TxtPedido.Name = "TxtPedido"
        Me.TxtPedido.Size = New System.Drawing.Size(100, 18)
        Me.TxtPedido.TabIndex = 1
        '
        'BtnBuscar
        '
        Me.BtnBuscar.Location = New System.Drawing.Point(181, 9)
        Me.BtnBuscar.Name = "BtnBuscar"
        Me.BtnBuscar.Size = New System.Drawing.Size(79, 21)
        Me.BtnBuscar.TabIndex = 2
        Me.BtnBuscar.Text = "Buscar"
        Me.BtnBuscar.UseVisualStyleBackColor = True
        '
        'BtnAutoriza
        '
        Me.BtnAutoriza.Location = New System.Drawing.Point(23, 58)
        Me.BtnAutoriza.Name = "BtnAutoriza"
        Me.BtnAutoriza.Size = New System.Drawing.Size(79, 21)
        Me.BtnAutoriza.TabIndex = 3
        Me.BtnAutoriza.Text = "Cambiar"
        Me.BtnAutoriza.UseVisualStyleBackColor = True
        '
        'BtnOc
        '
        Me.BtnOc.Location = New System.Drawing.Point(111, 15)
        Me.BtnOc.Name = "BtnOc"
        Me.BtnOc.Size = New System.Drawing.Size(79, 21)
        Me.BtnOc.TabIndex = 4
        Me.BtnOc.Text = "Oc"
        Me.BtnOc.UseVisualStyleBackColor = True
        '
        'BtnPedido
        '
        Me.BtnPedido.Location = New System.Drawing.Point(7, 16)
        Me.BtnPedido.Name = "BtnPedido"
        Me.BtnPedido.Size = New System.Drawing.Size(79, 21)
        Me.BtnPedido.TabIndex = 5
        Me.BtnPedido.Text = "Pedido"
        Me.BtnPedido.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.BtnPedido)
        Me.GroupBox1.Controls.Add(Me.BtnOc)
        Me.GroupBox1.Location = New System.Drawing.Point(354, 28)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(214, 43)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Convertir A:"
        '
        'BtnRecalcular
        '
        Me.BtnRecalcular.Location = New System.Drawing.Point(367, 432)
        Me.BtnRecalcular.Name = "BtnRecalcular"
        Me.BtnRecalcular.Size = New System.Drawing.Size(79, 21)
        Me.BtnRecalcular.TabIndex = 6
        Me.BtnRecalcular.Text = "Recalcular"
        Me.BtnRecalcular.UseVisualStyleBackColor = True
        '
        'LblEstaPago
        '
        Me.LblEstaPago.AutoSize = True
        Me.LblEstaPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEstaPago.ForeColor = System.Drawing.Color.Red
        Me.LblEstaPago.Location = New System.Drawing.Point(609, 8)
        Me.LblEstaPago.Name = "LblEstaPago"
        Me.LblEstaPago.Size = New System.Drawing.Size(101, 17)
        Me.LblEstaPago.TabIndex = 7
        Me.LblEstaPago.Text = "Mesaje Pedido"
        '
        'LblCondVenta
        '
        Me.LblCondVenta.AutoSize = True
        Me.LblCondVenta.Location = New System.Drawing.Point(39, 16)
        Me.LblCondVenta.Name = "LblCondVenta"
        Me.LblCondVenta.Size = New System.Drawing.Size(47, 13)
        Me.LblCondVenta.TabIndex = 8
        Me.LblCondVenta.Text = "Mensaje"
        '
        'DgvDtOC
        '
        Me.DgvDtOC.AllowUserToAddRows = False
        Me.DgvDtOC.AllowUserToDeleteRows = False
        Me.DgvDtOC.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DgvDtOC.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvDtOC.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dtp_id, Me.Cantcomp, Me.Articulo, Me.Precio, Me.Importe})
        Me.DgvDtOC.Location = New System.Drawing.Point(3, 269)
        Me.DgvDtOC.Name = "DgvDtOC"
        Me.DgvDtOC.RowHeadersVisible = False
        Me.DgvDtOC.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvDtOC.Size = New System.Drawing.Size(489, 161)
        Me.DgvDtOC.TabIndex = 9
        '
        'dtp_id
        '
        Me.dtp_id.DataPropertyName = "dtp_id"
        Me.dtp_id.HeaderText = "dtp_id"
        Me.dtp_id.Name = "dtp_id"
        Me.dtp_id.ReadOnly = True
        Me.dtp_id.Visible = False
        Me.dtp_id.Width = 42
        '
        'Cantcomp
        '
        Me.Cantcomp.DataPropertyName = "Cantcomp"
        Me.Cantcomp.HeaderText = "Cantidad"
        Me.Cantcomp.Name = "Cantcomp"
        Me.Cantcomp.Width = 74
        '
        'Articulo
        '
        Me.Articulo.DataPropertyName = "Articulo"
        Me.Articulo.HeaderText = "Articulo"
        Me.Articulo.Name = "Articulo"
        Me.Articulo.ReadOnly = True
        Me.Articulo.Width = 66
        '
        'Precio
        '
        Me.Precio.DataPropertyName = "Precio"
        Me.Precio.HeaderText = "Precio"
        Me.Precio.Name = "Precio"
        Me.Precio.Width = 61
        '
        'Importe
        '
        Me.Importe.DataPropertyName = "Importe"
        Me.Importe.HeaderText = "Importe"
        Me.Importe.Name = "Importe"
        Me.Importe.ReadOnly = True
        Me.Importe.Width = 67
        '
        'DgvOCs
        '
        Me.DgvOCs.AllowUserToAddRows = False
        Me.DgvOCs.AllowUserToDeleteRows = False
        Me.DgvOCs.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DgvOCs.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvOCs.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Oc_id, Me.NroOC, Me.Proveedor, Me.FormaPago, Me.TipoMoneda, Me.tc, Me.Monto_OC, Me.Estado, Me.Sede})
        Me.DgvOCs.Location = New System.Drawing.Point(2, 128)
        Me.DgvOCs.Name = "DgvOCs"
        Me.DgvOCs.ReadOnly = True
        Me.DgvOCs.RowHeadersVisible = False
        Me.DgvOCs.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvOCs.Size = New System.Drawing.Size(604, 122)
        Me.DgvOCs.TabIndex = 10
        '
        'Oc_id
        '
        Me.Oc_id.DataPropertyName = "Oc_id"
        Me.Oc_id.HeaderText = "Oc_id"
        Me.Oc_id.Name = "Oc_id"
        Me.Oc_id.ReadOnly = True
        Me.Oc_id.Visible = False
        Me.Oc_id.Width = 40
        '
        'NroOC
        '
        Me.NroOC.DataPropertyName = "Correlativo"
        Me.NroOC.HeaderText = "Nro Orden"
        Me.NroOC.Name = "NroOC"
        Me.NroOC.ReadOnly = True
        Me.NroOC.Width = 80
        '
        'Proveedor
        '
        Me.Proveedor.DataPropertyName = "Proveedor"
        Me.Proveedor.HeaderText = "Proveedor"
        Me.Proveedor.Name = "Proveedor"
        Me.Proveedor.ReadOnly = True
        Me.Proveedor.Width = 81
        '
        'FormaPago
        '
        Me.FormaPago.DataPropertyName = "FormaPago"
        Me.FormaPago.HeaderText = "Forma Pago"
        Me.FormaPago.Name = "FormaPago"
        Me.FormaPago.ReadOnly = True
        Me.FormaPago.Width = 89
        '
        'TipoMoneda
        '
        Me.TipoMoneda.DataPropertyName = "TipoMoneda"
        Me.TipoMoneda.HeaderText = "Moneda"
        Me.TipoMoneda.Name = "TipoMoneda"
        Me.TipoMoneda.ReadOnly = True
        Me.TipoMoneda.Width = 71
        '
        'tc
        '
        Me.tc.DataPropertyName = "tc"
        Me.tc.HeaderText = "TC"
        Me.tc.Name = "tc"
        Me.tc.ReadOnly = True
        Me.tc.Width = 44
        '
        'Monto_OC
        '
        Me.Monto_OC.DataPropertyName = "Monto"
        Me.Monto_OC.HeaderText = "Importe"
        Me.Monto_OC.Name = "Monto_OC"
        Me.Monto_OC.ReadOnly = True
        Me.Monto_OC.Width = 67
        '
        'Estado
        '
        Me.Estado.DataPropertyName = "Estado"
        Me.Estado.HeaderText = "Estado"
        Me.Estado.Name = "Estado"
        Me.Estado.ReadOnly = True
        Me.Estado.Width = 65
        '
        'Sede
        '
        Me.Sede.DataPropertyName = "Sede"
        Me.Sede.HeaderText = "Sede"
        Me.Sede.Name = "Sede"
        Me.Sede.ReadOnly = True
        Me.Sede.Width = 57
        '
        'DgvPedido
        '
        Me.DgvPedido.AllowUserToAddRows = False
        Me.DgvPedido.AllowUserToDeleteRows = False
        Me.DgvPedido.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DgvPedido.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvPedido.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Unidad, Me.Placa, Me.CCostos, Me.Taller, Me.Monto})
        Me.DgvPedido.Location = New System.Drawing.Point(2, 47)
        Me.DgvPedido.Name = "DgvPedido"
        Me.DgvPedido.ReadOnly = True
        Me.DgvPedido.RowHeadersVisible = False
        Me.DgvPedido.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvPedido.Size = New System.Drawing.Size(340, 64)
        Me.DgvPedido.TabIndex = 11
        '
        'Unidad
        '
        Me.Unidad.DataPropertyName = "Unidad"
        Me.Unidad.HeaderText = "Unidad"
        Me.Unidad.Name = "Unidad"
        Me.Unidad.ReadOnly = True
        Me.Unidad.Width = 65
        '
        'Placa
        '
        Me.Placa.DataPropertyName = "Placa"
        Me.Placa.HeaderText = "Placa"
        Me.Placa.Name = "Placa"
        Me.Placa.ReadOnly = True
        Me.Placa.Width = 58
        '
        'CCostos
        '
        Me.CCostos.DataPropertyName = "CCostos"
        Me.CCostos.HeaderText = "CCostos"
        Me.CCostos.Name = "CCostos"
        Me.CCostos.ReadOnly = True
        Me.CCostos.Width = 71
        '
        'Taller
        '
        Me.Taller.DataPropertyName = "NomTaller"
        Me.Taller.HeaderText = "Taller"
        Me.Taller.Name = "Taller"
        Me.Taller.ReadOnly = True
        Me.Taller.Width = 56
        '
        'Monto
        '
        Me.Monto.DataPropertyName = "Monto"
        Me.Monto.HeaderText = "Monto"
        Me.Monto.Name = "Monto"
        Me.Monto.ReadOnly = True
        Me.Monto.Width = 62
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(2, 113)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(27, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "OCs"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(-1, 458)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 13)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Faltante Pedido"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(2, 253)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(81, 13)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Detalles Pedido"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(2, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 13)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "PEDIDO"
        '
        'DgvDtPFaltantes
        '
        Me.DgvDtPFaltantes.AllowUserToAddRows = False
        Me.DgvDtPFaltantes.AllowUserToDeleteRows = False
        Me.DgvDtPFaltantes.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DgvDtPFaltantes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvDtPFaltantes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dtp_id_p, Me.Cantcomp_p, Me.Articulo_p, Me.Precio_p, Me.Importe_p})
        Me.DgvDtPFaltantes.Location = New System.Drawing.Point(2, 474)
        Me.DgvDtPFaltantes.Name = "DgvDtPFaltantes"
        Me.DgvDtPFaltantes.RowHeadersVisible = False
        Me.DgvDtPFaltantes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvDtPFaltantes.Size = New System.Drawing.Size(490, 97)
        Me.DgvDtPFaltantes.TabIndex = 17
        '
        'dtp_id_p
        '
        Me.dtp_id_p.DataPropertyName = "dtp_id"
        Me.dtp_id_p.HeaderText = "dtp_id"
        Me.dtp_id_p.Name = "dtp_id_p"
        Me.dtp_id_p.Visible = False
        Me.dtp_id_p.Width = 42
        '
        'Cantcomp_p
        '
        Me.Cantcomp_p.DataPropertyName = "Cantcomp"
        Me.Cantcomp_p.HeaderText = "Cantidad"
        Me.Cantcomp_p.Name = "Cantcomp_p"
        Me.Cantcomp_p.Width = 74
        '
        'Articulo_p
        '
        Me.Articulo_p.DataPropertyName = "Articulo"
        Me.Articulo_p.HeaderText = "Articulo"
        Me.Articulo_p.Name = "Articulo_p"
        Me.Articulo_p.Width = 66
        '
        'Precio_p
        '
        Me.Precio_p.DataPropertyName = "Precio"
        Me.Precio_p.HeaderText = "Precio"
        Me.Precio_p.Name = "Precio_p"
        Me.Precio_p.Width = 61
        '
        'Importe_p
        '
        Me.Importe_p.DataPropertyName = "Importe"
        Me.Importe_p.HeaderText = "Importe"
        Me.Importe_p.Name = "Importe_p"
        Me.Importe_p.Width = 67
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CboFormaPago)
        Me.GroupBox2.Controls.Add(Me.LblCondVenta)
        Me.GroupBox2.Controls.Add(Me.BtnAutoriza)
        Me.GroupBox2.Location = New System.Drawing.Point(513, 492)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(123, 90)
        Me.GroupBox2.TabIndex = 18
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Cambiar A :"
        '
        'CboFormaPago
        '
        Me.CboFormaPago.FormattingEnabled = True
        Me.CboFormaPago.Location = New System.Drawing.Point(6, 33)
        Me.CboFormaPago.Name = "CboFormaPago"
        Me.CboFormaPago.Size = New System.Drawing.Size(112, 20)
        Me.CboFormaPago.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(575, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(38, 13)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = "Pago :"
        '
        'TxtTC
        '
        Me.TxtTC.Location = New System.Drawing.Point(31, 42)
        Me.TxtTC.Name = "TxtTC"
        Me.TxtTC.Size = New System.Drawing.Size(51, 18)
        Me.TxtTC.TabIndex = 21
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 44)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(25, 13)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "TC :"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.LblEstPedido)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.LblEstaPago)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Location = New System.Drawing.Point(325, -1)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(716, 31)
        Me.GroupBox3.TabIndex = 22
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Estado de"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Red
        Me.Label15.Location = New System.Drawing.Point(205, 7)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(101, 17)
        Me.Label15.TabIndex = 22
        Me.Label15.Text = "Mesaje Pedido"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(176, 9)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(28, 13)
        Me.Label16.TabIndex = 23
        Me.Label16.Text = "OC :"
        '
        'LblEstPedido
        '
        Me.LblEstPedido.AutoSize = True
        Me.LblEstPedido.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEstPedido.ForeColor = System.Drawing.Color.Blue
        Me.LblEstPedido.Location = New System.Drawing.Point(57, 9)
        Me.LblEstPedido.Name = "LblEstPedido"
        Me.LblEstPedido.Size = New System.Drawing.Size(101, 17)
        Me.LblEstPedido.TabIndex = 20
        Me.LblEstPedido.Text = "Mesaje Pedido"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(16, 11)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(46, 13)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "Pedido :"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.BtnProvee)
        Me.GroupBox4.Controls.Add(Me.CboProveedor)
        Me.GroupBox4.Controls.Add(Me.lblProveedor)
        Me.GroupBox4.Location = New System.Drawing.Point(348, 69)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(219, 57)
        Me.GroupBox4.TabIndex = 19
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Cambiar Proveedor :"
        '
        'BtnProvee
        '
        Me.BtnProvee.Location = New System.Drawing.Point(159, 9)
        Me.BtnProvee.Name = "BtnProvee"
        Me.BtnProvee.Size = New System.Drawing.Size(53, 21)
        Me.BtnProvee.TabIndex = 3
        Me.BtnProvee.Text = "Cambiar"
        Me.BtnProvee.UseVisualStyleBackColor = True
        '
        'CboProveedor
        '
        Me.CboProveedor.FormattingEnabled = True
        Me.CboProveedor.Location = New System.Drawing.Point(6, 32)
        Me.CboProveedor.Name = "CboProveedor"
        Me.CboProveedor.Size = New System.Drawing.Size(202, 20)
        Me.CboProveedor.TabIndex = 9
        '
        'lblProveedor
        '
        Me.lblProveedor.AutoSize = True
        Me.lblProveedor.Location = New System.Drawing.Point(6, 15)
        Me.lblProveedor.Name = "lblProveedor"
        Me.lblProveedor.Size = New System.Drawing.Size(47, 13)
        Me.lblProveedor.TabIndex = 8
        Me.lblProveedor.Text = "Mensaje"
        '
        'BtnActualiza
        '
        Me.BtnActualiza.Location = New System.Drawing.Point(87, 40)
        Me.BtnActualiza.Name = "BtnActualiza"
        Me.BtnActualiza.Size = New System.Drawing.Size(34, 21)
        Me.BtnActualiza.TabIndex = 23
        Me.BtnActualiza.Text = "Act."
        Me.BtnActualiza.UseVisualStyleBackColor = True
        '
        'CboMoneda
        '
        Me.CboMoneda.FormattingEnabled = True
        Me.CboMoneda.Items.AddRange(New Object() {"SOLES", "DOLAR"})
        Me.CboMoneda.Location = New System.Drawing.Point(17, 16)
        Me.CboMoneda.Name = "CboMoneda"
        Me.CboMoneda.Size = New System.Drawing.Size(84, 20)
        Me.CboMoneda.TabIndex = 10
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.LblFechaOpera)
        Me.GroupBox5.Controls.Add(Me.CboMoneda)
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.GroupBox5.Controls.Add(Me.TxtTC)
        Me.GroupBox5.Controls.Add(Me.BtnActualiza)
        Me.GroupBox5.Location = New System.Drawing.Point(511, 363)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(125, 99)
        Me.GroupBox5.TabIndex = 7
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Cambio MONEDA :"
        '
        'LblFechaOpera
        '
        Me.LblFechaOpera.AutoSize = True
        Me.LblFechaOpera.Location = New System.Drawing.Point(30, 72)
        Me.LblFechaOpera.Name = "LblFechaOpera"
        Me.LblFechaOpera.Size = New System.Drawing.Size(65, 13)
        Me.LblFechaOpera.TabIndex = 22
        Me.LblFechaOpera.Text = "FechaOpera"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(13, 436)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(54, 13)
        Me.Label8.TabIndex = 23
        Me.Label8.Text = "SubTotal :"
        '
        'lblsubtotal
        '
        Me.lblsubtotal.AutoSize = True
        Me.lblsubtotal.Location = New System.Drawing.Point(81, 436)
        Me.lblsubtotal.Name = "lblsubtotal"
        Me.lblsubtotal.Size = New System.Drawing.Size(28, 13)
        Me.lblsubtotal.TabIndex = 24
        Me.lblsubtotal.Text = "0.00"
        '
        'LblTotal
        '
        Me.LblTotal.AutoSize = True
        Me.LblTotal.Location = New System.Drawing.Point(296, 436)
        Me.LblTotal.Name = "LblTotal"
        Me.LblTotal.Size = New System.Drawing.Size(28, 13)
        Me.LblTotal.TabIndex = 25
        Me.LblTotal.Text = "0.00"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(247, 436)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(35, 13)
        Me.Label12.TabIndex = 26
        Me.Label12.Text = "Total :"
        '
        'lbligv
        '
        Me.lbligv.AutoSize = True
        Me.lbligv.Location = New System.Drawing.Point(185, 436)
        Me.lbligv.Name = "lbligv"
        Me.lbligv.Size = New System.Drawing.Size(28, 13)
        Me.lbligv.TabIndex = 27
        Me.lbligv.Text = "0.00"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(143, 436)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(28, 13)
        Me.Label14.TabIndex = 28
        Me.Label14.Text = "Igv :"
        '
        'DGVCCostos
        '
        Me.DGVCCostos.AllowUserToAddRows = False
        Me.DGVCCostos.AllowUserToDeleteRows = False
        Me.DGVCCostos.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DGVCCostos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVCCostos.Location = New System.Drawing.Point(635, 395)
        Me.DGVCCostos.Name = "DGVCCostos"
        Me.DGVCCostos.ReadOnly = True
        Me.DGVCCostos.RowHeadersVisible = False
        Me.DGVCCostos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVCCostos.Size = New System.Drawing.Size(582, 150)
        Me.DGVCCostos.TabIndex = 29
        '
        'BtnCargar
        '
        Me.BtnCargar.Location = New System.Drawing.Point(653, 560)
        Me.BtnCargar.Name = "BtnCargar"
        Me.BtnCargar.Size = New System.Drawing.Size(141, 23)
        Me.BtnCargar.TabIndex = 30
        Me.BtnCargar.Text = "Cargar CCostos Errados"
        Me.BtnCargar.UseVisualStyleBackColor = True
        '
        'BtnReparar
        '
        Me.BtnReparar.Location = New System.Drawing.Point(920, 559)
        Me.BtnReparar.Name = "BtnReparar"
        Me.BtnReparar.Size = New System.Drawing.Size(141, 23)
        Me.BtnReparar.TabIndex = 31
        Me.BtnReparar.Text = "Reparar CCostos"
        Me.BtnReparar.UseVisualStyleBackColor = True
        '
        'LblNroOC
        '
        Me.LblNroOC.AutoSize = True
        Me.LblNroOC.Location = New System.Drawing.Point(1044, 5)
        Me.LblNroOC.Name = "LblNroOC"
        Me.LblNroOC.Size = New System.Drawing.Size(36, 13)
        Me.LblNroOC.TabIndex = 32
        Me.LblNroOC.Text = "NroOc"
        '
        'LblProv
        '
        Me.LblProv.AutoSize = True
        Me.LblProv.Location = New System.Drawing.Point(1169, 31)
        Me.LblProv.Name = "LblProv"
        Me.LblProv.Size = New System.Drawing.Size(45, 13)
        Me.LblProv.TabIndex = 33
        Me.LblProv.Text = "NroProv"
        '
        'DgvProvision
        '
        Me.DgvProvision.AllowUserToAddRows = False
        Me.DgvProvision.AllowUserToDeleteRows = False
        Me.DgvProvision.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DgvProvision.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvProvision.Location = New System.Drawing.Point(635, 51)
        Me.DgvProvision.Name = "DgvProvision"
        Me.DgvProvision.ReadOnly = True
        Me.DgvProvision.RowHeadersVisible = False
        Me.DgvProvision.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvProvision.Size = New System.Drawing.Size(582, 144)
        Me.DgvProvision.TabIndex = 34
        '
        'DgvCajaGen
        '
        Me.DgvCajaGen.AllowUserToAddRows = False
        Me.DgvCajaGen.AllowUserToDeleteRows = False
        Me.DgvCajaGen.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DgvCajaGen.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvCajaGen.Location = New System.Drawing.Point(638, 243)
        Me.DgvCajaGen.Name = "DgvCajaGen"
        Me.DgvCajaGen.ReadOnly = True
        Me.DgvCajaGen.RowHeadersVisible = False
        Me.DgvCajaGen.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvCajaGen.Size = New System.Drawing.Size(579, 122)
        Me.DgvCajaGen.TabIndex = 35
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(633, 35)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(64, 13)
        Me.Label10.TabIndex = 36
        Me.Label10.Text = "PROVISION"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(635, 227)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(85, 13)
        Me.Label11.TabIndex = 37
        Me.Label11.Text = "CAJA GENERAL"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(632, 377)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(111, 13)
        Me.Label13.TabIndex = 38
        Me.Label13.Text = "CENTRO DE COSTOS"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(1243, 47)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(70, 18)
        Me.TextBox1.TabIndex = 40
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(1240, 8)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(59, 13)
        Me.Label17.TabIndex = 39
        Me.Label17.Text = "Nro Pedido"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(1340, 46)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(70, 18)
        Me.TextBox2.TabIndex = 41
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(1337, 28)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(34, 13)
        Me.Label18.TabIndex = 42
        Me.Label18.Text = "Hasta"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(1240, 31)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(38, 13)
        Me.Label19.TabIndex = 43
        Me.Label19.Text = "Desde"
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(1243, 113)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(167, 266)
        Me.DataGridView1.TabIndex = 44
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(1269, 76)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(116, 21)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "Aplicar"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(1252, 388)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(29, 13)
        Me.Label20.TabIndex = 45
        Me.Label20.Text = "Total"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(1253, 410)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(60, 13)
        Me.Label21.TabIndex = 46
        Me.Label21.Text = "Pendientes"
        '
        'lbltot
        '
        Me.lbltot.AutoSize = True
        Me.lbltot.Location = New System.Drawing.Point(1287, 388)
        Me.lbltot.Name = "lbltot"
        Me.lbltot.Size = New System.Drawing.Size(29, 13)
        Me.lbltot.TabIndex = 47
        Me.lbltot.Text = "Total"
        '
        'lblpen
        '
        Me.lblpen.AutoSize = True
        Me.lblpen.Location = New System.Drawing.Point(1311, 410)
        Me.lblpen.Name = "lblpen"
        Me.lblpen.Size = New System.Drawing.Size(60, 13)
        Me.lblpen.TabIndex = 48
        Me.lblpen.Text = "Pendientes"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(1269, 432)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(116, 21)
        Me.Button2.TabIndex = 49
        Me.Button2.Text = "Aplicar"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(1044, 27)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(119, 21)
        Me.Button3.TabIndex = 50
        Me.Button3.Text = "Cancelar Provision"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'FrmUtiles
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DodgerBlue
        Me.ClientSize = New System.Drawing.Size(1229, 588)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.lblpen)
        Me.Controls.Add(Me.lbltot)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.DgvCajaGen)
        Me.Controls.Add(Me.DgvProvision)
        Me.Controls.Add(Me.LblProv)
        Me.Controls.Add(Me.LblNroOC)
        Me.Controls.Add(Me.BtnReparar)
        Me.Controls.Add(Me.BtnCargar)
        Me.Controls.Add(Me.DGVCCostos)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.lbligv)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.LblTotal)
        Me.Controls.Add(Me.lblsubtotal)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.DgvDtPFaltantes)
        Me.Controls.Add(Me.BtnRecalcular)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DgvPedido)
        Me.Controls.Add(Me.DgvOCs)
        Me.Controls.Add(Me.DgvDtOC)
        Me.Controls.Add(Me.BtnBuscar)
        Me.Controls.Add(Me.TxtPedido)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmUtiles"
        Me.Text = "Utilitarios"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.DgvDtOC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvOCs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvPedido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvDtPFaltantes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.DGVCCostos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvProvision, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvCajaGen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents TxtPedido As TextBox
    Friend WithEvents BtnBuscar As Button
    Friend WithEvents BtnAutoriza As Button
    Friend WithEvents BtnOc As Button
    Friend WithEvents BtnPedido As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents LblEstaPago As Label
    Friend WithEvents LblCondVenta As Label
    Friend WithEvents DgvDtOC As DataGridView
    Friend WithEvents DgvOCs As DataGridView
    Friend WithEvents DgvPedido As DataGridView
    Friend WithEvents BtnRecalcular As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Unidad As DataGridViewTextBoxColumn
    Friend WithEvents Placa As DataGridViewTextBoxColumn
    Friend WithEvents CCostos As DataGridViewTextBoxColumn
    Friend WithEvents Taller As DataGridViewTextBoxColumn
    Friend WithEvents Monto As DataGridViewTextBoxColumn
    Friend WithEvents Oc_id As DataGridViewTextBoxColumn
    Friend WithEvents NroOC As DataGridViewTextBoxColumn
    Friend WithEvents Proveedor As DataGridViewTextBoxColumn
    Friend WithEvents FormaPago As DataGridViewTextBoxColumn
    Friend WithEvents TipoMoneda As DataGridViewTextBoxColumn
    Friend WithEvents tc As DataGridViewTextBoxColumn
    Friend WithEvents Monto_OC As DataGridViewTextBoxColumn
    Friend WithEvents Estado As DataGridViewTextBoxColumn
    Friend WithEvents Sede As DataGridViewTextBoxColumn
    Friend WithEvents DgvDtPFaltantes As DataGridView
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents CboFormaPago As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents TxtTC As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents LblEstPedido As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents dtp_id_p As DataGridViewTextBoxColumn
    Friend WithEvents Cantcomp_p As DataGridViewTextBoxColumn
    Friend WithEvents Articulo_p As DataGridViewTextBoxColumn
    Friend WithEvents Precio_p As DataGridViewTextBoxColumn
    Friend WithEvents Importe_p As DataGridViewTextBoxColumn
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents CboProveedor As ComboBox
    Friend WithEvents lblProveedor As Label
    Friend WithEvents BtnProvee As Button
    Friend WithEvents BtnActualiza As Button
    Friend WithEvents CboMoneda As ComboBox
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents Label8 As Label
    Friend WithEvents lblsubtotal As Label
    Friend WithEvents LblTotal As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents lbligv As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents LblFechaOpera As Label
    Friend WithEvents DGVCCostos As DataGridView
    Friend WithEvents BtnCargar As Button
    Friend WithEvents BtnReparar As Button
    Friend WithEvents dtp_id As DataGridViewTextBoxColumn
    Friend WithEvents Cantcomp As DataGridViewTextBoxColumn
    Friend WithEvents Articulo As DataGridViewTextBoxColumn
    Friend WithEvents Precio As DataGridViewTextBoxColumn
    Friend WithEvents Importe As DataGridViewTextBoxColumn
    Friend WithEvents LblNroOC As Label
    Friend WithEvents LblProv As Label
    Friend WithEvents DgvProvision As DataGridView
    Friend WithEvents DgvCajaGen As DataGridView
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents Button1 As Button
    Friend WithEvents Label20 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents lbltot As Label
    Friend WithEvents lblpen As Label
    Friend WithEvents Button2 As Button
    Friend WithEvents Button3 As Button
End Class
