' The controls of FrmConsultaOC are declared in FrmConsultaOC.vb and FrmConsultaOC.Designer.vb;
' this piece creates and lays them out.
Partial Public Class FrmConsultaOC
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.BtnPendiente = New System.Windows.Forms.Button
        Me.BtnAutorizadas = New System.Windows.Forms.Button
        Me.BtnAnuladas = New System.Windows.Forms.Button
        Me.BtnTodas = New System.Windows.Forms.Button
        Me.BtnCombustible = New System.Windows.Forms.Button
        Me.BtnCerrar = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.DgvPedidos = New System.Windows.Forms.DataGridView
        Me.Label12 = New System.Windows.Forms.Label
        Me.DgvCompras = New System.Windows.Forms.DataGridView
        Me.Label3 = New System.Windows.Forms.Label
        Me.DgvDetPedidos = New System.Windows.Forms.DataGridView
        Me.Label18 = New System.Windows.Forms.Label
        Me.TxtDetItem = New System.Windows.Forms.TextBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label11 = New System.Windows.Forms.Label
        Me.TxtNroPedido = New System.Windows.Forms.TextBox
        Me.LblNroComp = New System.Windows.Forms.Label
        Me.LblOT = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.TxtMontoPedido = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TxtProveedor = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TxtRuc = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.TxtCondicion = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TxtMoneda = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TxtMontoOC = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.DtpFecAprov = New System.Windows.Forms.DateTimePicker
        Me.TxtAdministrador = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.TxtObservaciones = New System.Windows.Forms.TextBox
        Me.TxtDetalleOT = New System.Windows.Forms.TextBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.DTFecOC = New System.Windows.Forms.DateTimePicker
        Me.BtnAutorizar = New System.Windows.Forms.Button
        Me.BtnVerificarOC = New System.Windows.Forms.Button
        Me.BtnAnular = New System.Windows.Forms.Button
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label13 = New System.Windows.Forms.Label
        Me.DtpFecTotal = New System.Windows.Forms.DateTimePicker
        Me.Label15 = New System.Windows.Forms.Label
        Me.LblImporteSH = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.LblImporteSA = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.LblTotalSoles = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.LblImporteDH = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.LblImporteDA = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.LblTotalDolar = New System.Windows.Forms.Label
        Me.BtnVerDetalle = New System.Windows.Forms.Button
        Me.BtnPP = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PnlNotas = New System.Windows.Forms.Panel
        Me.Label25 = New System.Windows.Forms.Label
        Me.TxtNotasAdmin = New System.Windows.Forms.TextBox
        Me.BtnAceptar = New System.Windows.Forms.Button
        Me.BtnCancelar = New System.Windows.Forms.Button
        Me.PnlAutorizar = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.BtnUna = New System.Windows.Forms.Button
        Me.BtnTodos = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.GrpCombustible = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.LblNroUnidades = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.TxtMin = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.TxtMax = New System.Windows.Forms.TextBox
        Me.BtnVer = New System.Windows.Forms.Button
        Me.DgvCombustible = New System.Windows.Forms.DataGridView
        Me.BtnExport = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.DgvExpPet = New System.Windows.Forms.DataGridView
        Me.PnlDetalle = New System.Windows.Forms.Panel
        Me.DgvDetalle = New System.Windows.Forms.DataGridView
        Me.BtnCerrar2 = New System.Windows.Forms.Button
        Me.BtnExporta = New System.Windows.Forms.Button
        Me.PnlDetPP = New System.Windows.Forms.Panel
        Me.DgvProgramados = New System.Windows.Forms.DataGridView
        Me.BtnCerrar3 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.ped_id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.fechasolped = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.observacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ccostoped = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.unidadped = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.placaped = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.nomtallerped = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Observaciones = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.importanciaped = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tpedidoped = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.nroot = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.estadoped = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Cliente = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.oc_id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.nrocompra = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FechaAutoriza = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Proveedor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.rucprov = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.formapago = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Tipomoneda = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DTFormapago = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.monto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TPedido = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NroPedido = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.usuariolog = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.locallog = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Estado = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.fechaorden = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cantsol = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.articulo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.precio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.importe = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.detitem = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.nropedidodet = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.fechasoldet = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.proveedordet = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ccostosdet = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.placadet = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.montodet = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tipomonedadet = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.oc_iddet = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FechaAutoriza1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.PnlNotas.SuspendLayout()
        Me.PnlAutorizar.SuspendLayout()
        Me.GrpCombustible.SuspendLayout()
        Me.PnlDetalle.SuspendLayout()
        Me.PnlDetPP.SuspendLayout()
        CType(Me.DgvPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvCompras, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvDetPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvCombustible, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvExpPet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvProgramados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnCerrar)
        Me.Panel1.Controls.Add(Me.BtnCombustible)
        Me.Panel1.Controls.Add(Me.BtnTodas)
        Me.Panel1.Controls.Add(Me.BtnAnuladas)
        Me.Panel1.Controls.Add(Me.BtnAutorizadas)
        Me.Panel1.Controls.Add(Me.BtnPendiente)
        Me.Panel1.Location = New System.Drawing.Point(10, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1205, 38)
        Me.Panel1.TabIndex = 0
        '
        'BtnPendiente
        '
        Me.BtnPendiente.Location = New System.Drawing.Point(5, 5)
        Me.BtnPendiente.Name = "BtnPendiente"
        Me.BtnPendiente.Size = New System.Drawing.Size(110, 28)
        Me.BtnPendiente.TabIndex = 0
        Me.BtnPendiente.Text = "&Pendientes"
        Me.BtnPendiente.UseVisualStyleBackColor = True
        '
        'BtnAutorizadas
        '
        Me.BtnAutorizadas.Location = New System.Drawing.Point(120, 5)
        Me.BtnAutorizadas.Name = "BtnAutorizadas"
        Me.BtnAutorizadas.Size = New System.Drawing.Size(110, 28)
        Me.BtnAutorizadas.TabIndex = 1
        Me.BtnAutorizadas.Text = "A&utorizadas"
        Me.BtnAutorizadas.UseVisualStyleBackColor = True
        '
        'BtnAnuladas
        '
        Me.BtnAnuladas.Location = New System.Drawing.Point(235, 5)
        Me.BtnAnuladas.Name = "BtnAnuladas"
        Me.BtnAnuladas.Size = New System.Drawing.Size(110, 28)
        Me.BtnAnuladas.TabIndex = 2
        Me.BtnAnuladas.Text = "A&nuladas"
        Me.BtnAnuladas.UseVisualStyleBackColor = True
        '
        'BtnTodas
        '
        Me.BtnTodas.Location = New System.Drawing.Point(350, 5)
        Me.BtnTodas.Name = "BtnTodas"
        Me.BtnTodas.Size = New System.Drawing.Size(110, 28)
        Me.BtnTodas.TabIndex = 3
        Me.BtnTodas.Text = "&Todas"
        Me.BtnTodas.UseVisualStyleBackColor = True
        '
        'BtnCombustible
        '
        Me.BtnCombustible.Location = New System.Drawing.Point(470, 5)
        Me.BtnCombustible.Name = "BtnCombustible"
        Me.BtnCombustible.Size = New System.Drawing.Size(200, 28)
        Me.BtnCombustible.TabIndex = 4
        Me.BtnCombustible.Text = "Ver Registros Combustible"
        Me.BtnCombustible.UseVisualStyleBackColor = True
        '
        'BtnCerrar
        '
        Me.BtnCerrar.Location = New System.Drawing.Point(1100, 5)
        Me.BtnCerrar.Name = "BtnCerrar"
        Me.BtnCerrar.Size = New System.Drawing.Size(100, 28)
        Me.BtnCerrar.TabIndex = 5
        Me.BtnCerrar.Text = "&Cerrar"
        Me.BtnCerrar.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 15)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Pedidos"
        '
        'DgvPedidos
        '
        Me.DgvPedidos.AllowUserToAddRows = False
        Me.DgvPedidos.AllowUserToDeleteRows = False
        Me.DgvPedidos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvPedidos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ped_id, Me.fechasolped, Me.observacion, Me.ccostoped, Me.unidadped, Me.placaped, Me.nomtallerped, Me.Observaciones, Me.importanciaped, Me.tpedidoped, Me.nroot, Me.estadoped, Me.Cliente})
        Me.DgvPedidos.MultiSelect = False
        Me.DgvPedidos.ReadOnly = True
        Me.DgvPedidos.RowHeadersWidth = 25
        Me.DgvPedidos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvPedidos.Location = New System.Drawing.Point(10, 70)
        Me.DgvPedidos.Name = "DgvPedidos"
        Me.DgvPedidos.Size = New System.Drawing.Size(620, 250)
        Me.DgvPedidos.TabIndex = 2
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(640, 52)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(200, 15)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "Ordenes de Compra"
        '
        'DgvCompras
        '
        Me.DgvCompras.AllowUserToAddRows = False
        Me.DgvCompras.AllowUserToDeleteRows = False
        Me.DgvCompras.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvCompras.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.oc_id, Me.nrocompra, Me.FechaAutoriza, Me.Proveedor, Me.rucprov, Me.formapago, Me.Tipomoneda, Me.DTFormapago, Me.monto, Me.TPedido, Me.NroPedido, Me.usuariolog, Me.locallog, Me.Estado, Me.fechaorden})
        Me.DgvCompras.MultiSelect = False
        Me.DgvCompras.ReadOnly = True
        Me.DgvCompras.RowHeadersWidth = 25
        Me.DgvCompras.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvCompras.Location = New System.Drawing.Point(640, 70)
        Me.DgvCompras.Name = "DgvCompras"
        Me.DgvCompras.Size = New System.Drawing.Size(575, 170)
        Me.DgvCompras.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(640, 245)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(200, 15)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Detalle de la Orden"
        '
        'DgvDetPedidos
        '
        Me.DgvDetPedidos.AllowUserToAddRows = False
        Me.DgvDetPedidos.AllowUserToDeleteRows = False
        Me.DgvDetPedidos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvDetPedidos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cantsol, Me.articulo, Me.precio, Me.importe, Me.detitem})
        Me.DgvDetPedidos.MultiSelect = False
        Me.DgvDetPedidos.ReadOnly = True
        Me.DgvDetPedidos.RowHeadersWidth = 25
        Me.DgvDetPedidos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvDetPedidos.Location = New System.Drawing.Point(640, 263)
        Me.DgvDetPedidos.Name = "DgvDetPedidos"
        Me.DgvDetPedidos.Size = New System.Drawing.Size(575, 160)
        Me.DgvDetPedidos.TabIndex = 6
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(640, 428)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(80, 15)
        Me.Label18.TabIndex = 7
        Me.Label18.Text = "Detalle Item :"
        '
        'TxtDetItem
        '
        Me.TxtDetItem.Multiline = True
        Me.TxtDetItem.ReadOnly = True
        Me.TxtDetItem.Location = New System.Drawing.Point(725, 426)
        Me.TxtDetItem.Name = "TxtDetItem"
        Me.TxtDetItem.Size = New System.Drawing.Size(490, 40)
        Me.TxtDetItem.TabIndex = 8
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.TxtObservaciones)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.TxtAdministrador)
        Me.Panel2.Controls.Add(Me.DtpFecAprov)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.TxtMontoOC)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.TxtMoneda)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.TxtCondicion)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.TxtRuc)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.TxtProveedor)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.TxtMontoPedido)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.LblOT)
        Me.Panel2.Controls.Add(Me.LblNroComp)
        Me.Panel2.Controls.Add(Me.TxtNroPedido)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Location = New System.Drawing.Point(10, 326)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(620, 200)
        Me.Panel2.TabIndex = 9
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(8, 10)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(70, 15)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Nro Pedido :"
        '
        'TxtNroPedido
        '
        Me.TxtNroPedido.ReadOnly = True
        Me.TxtNroPedido.Location = New System.Drawing.Point(95, 7)
        Me.TxtNroPedido.Name = "TxtNroPedido"
        Me.TxtNroPedido.Size = New System.Drawing.Size(90, 20)
        Me.TxtNroPedido.TabIndex = 1
        '
        'LblNroComp
        '
        Me.LblNroComp.AutoSize = True
        Me.LblNroComp.Location = New System.Drawing.Point(200, 10)
        Me.LblNroComp.Name = "LblNroComp"
        Me.LblNroComp.Size = New System.Drawing.Size(120, 15)
        Me.LblNroComp.TabIndex = 2
        Me.LblNroComp.Text = ""
        '
        'LblOT
        '
        Me.LblOT.AutoSize = True
        Me.LblOT.Location = New System.Drawing.Point(330, 10)
        Me.LblOT.Name = "LblOT"
        Me.LblOT.Size = New System.Drawing.Size(120, 15)
        Me.LblOT.TabIndex = 3
        Me.LblOT.Text = ""
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(8, 36)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(85, 15)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "Monto Pedido :"
        '
        'TxtMontoPedido
        '
        Me.TxtMontoPedido.ReadOnly = True
        Me.TxtMontoPedido.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtMontoPedido.Location = New System.Drawing.Point(95, 33)
        Me.TxtMontoPedido.Name = "TxtMontoPedido"
        Me.TxtMontoPedido.Size = New System.Drawing.Size(120, 20)
        Me.TxtMontoPedido.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 62)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 15)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Proveedor :"
        '
        'TxtProveedor
        '
        Me.TxtProveedor.ReadOnly = True
        Me.TxtProveedor.Location = New System.Drawing.Point(95, 59)
        Me.TxtProveedor.Name = "TxtProveedor"
        Me.TxtProveedor.Size = New System.Drawing.Size(300, 20)
        Me.TxtProveedor.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(405, 62)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 15)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "RUC :"
        '
        'TxtRuc
        '
        Me.TxtRuc.ReadOnly = True
        Me.TxtRuc.Location = New System.Drawing.Point(450, 59)
        Me.TxtRuc.Name = "TxtRuc"
        Me.TxtRuc.Size = New System.Drawing.Size(160, 20)
        Me.TxtRuc.TabIndex = 9
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(8, 88)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(65, 15)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "Condicion :"
        '
        'TxtCondicion
        '
        Me.TxtCondicion.ReadOnly = True
        Me.TxtCondicion.Location = New System.Drawing.Point(95, 85)
        Me.TxtCondicion.Name = "TxtCondicion"
        Me.TxtCondicion.Size = New System.Drawing.Size(300, 20)
        Me.TxtCondicion.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(405, 88)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(50, 15)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Moneda :"
        '
        'TxtMoneda
        '
        Me.TxtMoneda.ReadOnly = True
        Me.TxtMoneda.Location = New System.Drawing.Point(460, 85)
        Me.TxtMoneda.Name = "TxtMoneda"
        Me.TxtMoneda.Size = New System.Drawing.Size(150, 20)
        Me.TxtMoneda.TabIndex = 13
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(8, 114)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 15)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Monto OC :"
        '
        'TxtMontoOC
        '
        Me.TxtMontoOC.ReadOnly = True
        Me.TxtMontoOC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtMontoOC.Location = New System.Drawing.Point(95, 111)
        Me.TxtMontoOC.Name = "TxtMontoOC"
        Me.TxtMontoOC.Size = New System.Drawing.Size(120, 20)
        Me.TxtMontoOC.TabIndex = 15
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(230, 114)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(90, 15)
        Me.Label14.TabIndex = 16
        Me.Label14.Text = "F. Autorizacion :"
        '
        'DtpFecAprov
        '
        Me.DtpFecAprov.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DtpFecAprov.Enabled = False
        Me.DtpFecAprov.Location = New System.Drawing.Point(325, 111)
        Me.DtpFecAprov.Name = "DtpFecAprov"
        Me.DtpFecAprov.Size = New System.Drawing.Size(110, 20)
        Me.DtpFecAprov.TabIndex = 17
        '
        'TxtAdministrador
        '
        Me.TxtAdministrador.ReadOnly = True
        Me.TxtAdministrador.Location = New System.Drawing.Point(95, 137)
        Me.TxtAdministrador.Name = "TxtAdministrador"
        Me.TxtAdministrador.Size = New System.Drawing.Size(515, 20)
        Me.TxtAdministrador.TabIndex = 18
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(8, 140)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(80, 15)
        Me.Label20.TabIndex = 19
        Me.Label20.Text = "Notas Adm. :"
        '
        'TxtObservaciones
        '
        Me.TxtObservaciones.Multiline = True
        Me.TxtObservaciones.ReadOnly = True
        Me.TxtObservaciones.Location = New System.Drawing.Point(95, 163)
        Me.TxtObservaciones.Name = "TxtObservaciones"
        Me.TxtObservaciones.Size = New System.Drawing.Size(515, 30)
        Me.TxtObservaciones.TabIndex = 20
        '
        'TxtDetalleOT
        '
        Me.TxtDetalleOT.Multiline = True
        Me.TxtDetalleOT.ReadOnly = True
        Me.TxtDetalleOT.Location = New System.Drawing.Point(10, 532)
        Me.TxtDetalleOT.Name = "TxtDetalleOT"
        Me.TxtDetalleOT.Size = New System.Drawing.Size(620, 40)
        Me.TxtDetalleOT.TabIndex = 10
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.BtnAnular)
        Me.Panel3.Controls.Add(Me.BtnVerificarOC)
        Me.Panel3.Controls.Add(Me.BtnAutorizar)
        Me.Panel3.Controls.Add(Me.DTFecOC)
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Location = New System.Drawing.Point(10, 580)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(620, 40)
        Me.Panel3.TabIndex = 11
        '
        'DTFecOC
        '
        Me.DTFecOC.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.DTFecOC.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTFecOC.Location = New System.Drawing.Point(5, 8)
        Me.DTFecOC.Name = "DTFecOC"
        Me.DTFecOC.Size = New System.Drawing.Size(150, 20)
        Me.DTFecOC.TabIndex = 0
        '
        'BtnAutorizar
        '
        Me.BtnAutorizar.Location = New System.Drawing.Point(165, 5)
        Me.BtnAutorizar.Name = "BtnAutorizar"
        Me.BtnAutorizar.Size = New System.Drawing.Size(140, 28)
        Me.BtnAutorizar.TabIndex = 1
        Me.BtnAutorizar.Text = "&Autorizar OC"
        Me.BtnAutorizar.UseVisualStyleBackColor = True
        '
        'BtnVerificarOC
        '
        Me.BtnVerificarOC.Location = New System.Drawing.Point(310, 5)
        Me.BtnVerificarOC.Name = "BtnVerificarOC"
        Me.BtnVerificarOC.Size = New System.Drawing.Size(140, 28)
        Me.BtnVerificarOC.TabIndex = 2
        Me.BtnVerificarOC.Text = "&Verificar OC"
        Me.BtnVerificarOC.UseVisualStyleBackColor = True
        '
        'BtnAnular
        '
        Me.BtnAnular.Location = New System.Drawing.Point(455, 5)
        Me.BtnAnular.Name = "BtnAnular"
        Me.BtnAnular.Size = New System.Drawing.Size(140, 28)
        Me.BtnAnular.TabIndex = 3
        Me.BtnAnular.Text = "Anular OC:::"
        Me.BtnAnular.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.PictureBox1)
        Me.Panel4.Controls.Add(Me.BtnPP)
        Me.Panel4.Controls.Add(Me.BtnVerDetalle)
        Me.Panel4.Controls.Add(Me.LblTotalDolar)
        Me.Panel4.Controls.Add(Me.Label23)
        Me.Panel4.Controls.Add(Me.LblImporteDA)
        Me.Panel4.Controls.Add(Me.Label21)
        Me.Panel4.Controls.Add(Me.LblImporteDH)
        Me.Panel4.Controls.Add(Me.Label16)
        Me.Panel4.Controls.Add(Me.LblTotalSoles)
        Me.Panel4.Controls.Add(Me.Label19)
        Me.Panel4.Controls.Add(Me.LblImporteSA)
        Me.Panel4.Controls.Add(Me.Label17)
        Me.Panel4.Controls.Add(Me.LblImporteSH)
        Me.Panel4.Controls.Add(Me.Label15)
        Me.Panel4.Controls.Add(Me.DtpFecTotal)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Location = New System.Drawing.Point(640, 472)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(575, 150)
        Me.Panel4.TabIndex = 12
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(8, 10)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 15)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Autorizados del dia :"
        '
        'DtpFecTotal
        '
        Me.DtpFecTotal.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DtpFecTotal.Location = New System.Drawing.Point(130, 7)
        Me.DtpFecTotal.Name = "DtpFecTotal"
        Me.DtpFecTotal.Size = New System.Drawing.Size(110, 20)
        Me.DtpFecTotal.TabIndex = 1
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(8, 40)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(110, 15)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "Soles pago inmediato :"
        '
        'LblImporteSH
        '
        Me.LblImporteSH.Location = New System.Drawing.Point(130, 40)
        Me.LblImporteSH.Name = "LblImporteSH"
        Me.LblImporteSH.Size = New System.Drawing.Size(100, 15)
        Me.LblImporteSH.TabIndex = 3
        Me.LblImporteSH.Text = "0.00"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(8, 62)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(110, 15)
        Me.Label17.TabIndex = 4
        Me.Label17.Text = "Soles vencen hoy :"
        '
        'LblImporteSA
        '
        Me.LblImporteSA.Location = New System.Drawing.Point(130, 62)
        Me.LblImporteSA.Name = "LblImporteSA"
        Me.LblImporteSA.Size = New System.Drawing.Size(100, 15)
        Me.LblImporteSA.TabIndex = 5
        Me.LblImporteSA.Text = "0.00"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(8, 84)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(110, 15)
        Me.Label19.TabIndex = 6
        Me.Label19.Text = "Total Soles :"
        '
        'LblTotalSoles
        '
        Me.LblTotalSoles.Location = New System.Drawing.Point(130, 84)
        Me.LblTotalSoles.Name = "LblTotalSoles"
        Me.LblTotalSoles.Size = New System.Drawing.Size(100, 15)
        Me.LblTotalSoles.TabIndex = 7
        Me.LblTotalSoles.Text = "0.00"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(250, 40)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(120, 15)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "Dolares pago inmediato :"
        '
        'LblImporteDH
        '
        Me.LblImporteDH.Location = New System.Drawing.Point(385, 40)
        Me.LblImporteDH.Name = "LblImporteDH"
        Me.LblImporteDH.Size = New System.Drawing.Size(100, 15)
        Me.LblImporteDH.TabIndex = 9
        Me.LblImporteDH.Text = "0.00"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(250, 62)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(120, 15)
        Me.Label21.TabIndex = 10
        Me.Label21.Text = "Dolares vencen hoy :"
        '
        'LblImporteDA
        '
        Me.LblImporteDA.Location = New System.Drawing.Point(385, 62)
        Me.LblImporteDA.Name = "LblImporteDA"
        Me.LblImporteDA.Size = New System.Drawing.Size(100, 15)
        Me.LblImporteDA.TabIndex = 11
        Me.LblImporteDA.Text = "0.00"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(250, 84)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(120, 15)
        Me.Label23.TabIndex = 12
        Me.Label23.Text = "Total Dolares :"
        '
        'LblTotalDolar
        '
        Me.LblTotalDolar.Location = New System.Drawing.Point(385, 84)
        Me.LblTotalDolar.Name = "LblTotalDolar"
        Me.LblTotalDolar.Size = New System.Drawing.Size(100, 15)
        Me.LblTotalDolar.TabIndex = 13
        Me.LblTotalDolar.Text = "0.00"
        '
        'BtnVerDetalle
        '
        Me.BtnVerDetalle.Location = New System.Drawing.Point(8, 112)
        Me.BtnVerDetalle.Name = "BtnVerDetalle"
        Me.BtnVerDetalle.Size = New System.Drawing.Size(140, 28)
        Me.BtnVerDetalle.TabIndex = 14
        Me.BtnVerDetalle.Text = "Ver &Detalle"
        Me.BtnVerDetalle.UseVisualStyleBackColor = True
        '
        'BtnPP
        '
        Me.BtnPP.Location = New System.Drawing.Point(155, 112)
        Me.BtnPP.Name = "BtnPP"
        Me.BtnPP.Size = New System.Drawing.Size(160, 28)
        Me.BtnPP.TabIndex = 15
        Me.BtnPP.Text = "Pagos &Programados"
        Me.BtnPP.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Visible = False
        Me.PictureBox1.Location = New System.Drawing.Point(535, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox1.TabIndex = 16
        '
        'PnlNotas
        '
        Me.PnlNotas.Controls.Add(Me.BtnCancelar)
        Me.PnlNotas.Controls.Add(Me.BtnAceptar)
        Me.PnlNotas.Controls.Add(Me.TxtNotasAdmin)
        Me.PnlNotas.Controls.Add(Me.Label25)
        Me.PnlNotas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlNotas.Visible = False
        Me.PnlNotas.Location = New System.Drawing.Point(330, 200)
        Me.PnlNotas.Name = "PnlNotas"
        Me.PnlNotas.Size = New System.Drawing.Size(420, 170)
        Me.PnlNotas.TabIndex = 13
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(8, 8)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(200, 15)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "Notas del Administrador :"
        '
        'TxtNotasAdmin
        '
        Me.TxtNotasAdmin.Multiline = True
        Me.TxtNotasAdmin.Location = New System.Drawing.Point(8, 28)
        Me.TxtNotasAdmin.Name = "TxtNotasAdmin"
        Me.TxtNotasAdmin.Size = New System.Drawing.Size(400, 90)
        Me.TxtNotasAdmin.TabIndex = 1
        '
        'BtnAceptar
        '
        Me.BtnAceptar.Location = New System.Drawing.Point(220, 128)
        Me.BtnAceptar.Name = "BtnAceptar"
        Me.BtnAceptar.Size = New System.Drawing.Size(90, 28)
        Me.BtnAceptar.TabIndex = 2
        Me.BtnAceptar.Text = "Aceptar"
        Me.BtnAceptar.UseVisualStyleBackColor = True
        '
        'BtnCancelar
        '
        Me.BtnCancelar.Location = New System.Drawing.Point(318, 128)
        Me.BtnCancelar.Name = "BtnCancelar"
        Me.BtnCancelar.Size = New System.Drawing.Size(90, 28)
        Me.BtnCancelar.TabIndex = 3
        Me.BtnCancelar.Text = "Cancelar"
        Me.BtnCancelar.UseVisualStyleBackColor = True
        '
        'PnlAutorizar
        '
        Me.PnlAutorizar.Controls.Add(Me.TextBox1)
        Me.PnlAutorizar.Controls.Add(Me.Button1)
        Me.PnlAutorizar.Controls.Add(Me.BtnTodos)
        Me.PnlAutorizar.Controls.Add(Me.BtnUna)
        Me.PnlAutorizar.Controls.Add(Me.Label2)
        Me.PnlAutorizar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlAutorizar.Location = New System.Drawing.Point(1230, 380)
        Me.PnlAutorizar.Name = "PnlAutorizar"
        Me.PnlAutorizar.Size = New System.Drawing.Size(300, 130)
        Me.PnlAutorizar.TabIndex = 14
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(280, 15)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "El pedido tiene varias OC :"
        '
        'BtnUna
        '
        Me.BtnUna.Location = New System.Drawing.Point(8, 35)
        Me.BtnUna.Name = "BtnUna"
        Me.BtnUna.Size = New System.Drawing.Size(280, 28)
        Me.BtnUna.TabIndex = 1
        Me.BtnUna.Text = "Autorizar solo la OC seleccionada"
        Me.BtnUna.UseVisualStyleBackColor = True
        '
        'BtnTodos
        '
        Me.BtnTodos.Location = New System.Drawing.Point(8, 70)
        Me.BtnTodos.Name = "BtnTodos"
        Me.BtnTodos.Size = New System.Drawing.Size(280, 28)
        Me.BtnTodos.TabIndex = 2
        Me.BtnTodos.Text = "Autorizar todas las OC del pedido"
        Me.BtnTodos.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Visible = False
        Me.Button1.Location = New System.Drawing.Point(8, 100)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(90, 25)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = ""
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Visible = False
        Me.TextBox1.Location = New System.Drawing.Point(110, 100)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(90, 20)
        Me.TextBox1.TabIndex = 4
        '
        'GrpCombustible
        '
        Me.GrpCombustible.Controls.Add(Me.DgvExpPet)
        Me.GrpCombustible.Controls.Add(Me.Button3)
        Me.GrpCombustible.Controls.Add(Me.BtnExport)
        Me.GrpCombustible.Controls.Add(Me.DgvCombustible)
        Me.GrpCombustible.Controls.Add(Me.BtnVer)
        Me.GrpCombustible.Controls.Add(Me.TxtMax)
        Me.GrpCombustible.Controls.Add(Me.Label27)
        Me.GrpCombustible.Controls.Add(Me.TxtMin)
        Me.GrpCombustible.Controls.Add(Me.Label26)
        Me.GrpCombustible.Controls.Add(Me.LblNroUnidades)
        Me.GrpCombustible.Controls.Add(Me.Label4)
        Me.GrpCombustible.Visible = False
        Me.GrpCombustible.Location = New System.Drawing.Point(1230, 5)
        Me.GrpCombustible.Name = "GrpCombustible"
        Me.GrpCombustible.Size = New System.Drawing.Size(385, 420)
        Me.GrpCombustible.TabIndex = 15
        Me.GrpCombustible.TabStop = False
        Me.GrpCombustible.Text = "Registros de Combustible Incompletos"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 15)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Nro Unidades :"
        '
        'LblNroUnidades
        '
        Me.LblNroUnidades.Location = New System.Drawing.Point(100, 22)
        Me.LblNroUnidades.Name = "LblNroUnidades"
        Me.LblNroUnidades.Size = New System.Drawing.Size(60, 15)
        Me.LblNroUnidades.TabIndex = 1
        Me.LblNroUnidades.Text = "0"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(170, 22)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(40, 15)
        Me.Label26.TabIndex = 2
        Me.Label26.Text = "Dias :"
        '
        'TxtMin
        '
        Me.TxtMin.Location = New System.Drawing.Point(210, 19)
        Me.TxtMin.Name = "TxtMin"
        Me.TxtMin.Size = New System.Drawing.Size(40, 20)
        Me.TxtMin.TabIndex = 3
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(255, 22)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(15, 15)
        Me.Label27.TabIndex = 4
        Me.Label27.Text = "a"
        '
        'TxtMax
        '
        Me.TxtMax.Location = New System.Drawing.Point(272, 19)
        Me.TxtMax.Name = "TxtMax"
        Me.TxtMax.Size = New System.Drawing.Size(40, 20)
        Me.TxtMax.TabIndex = 5
        '
        'BtnVer
        '
        Me.BtnVer.Location = New System.Drawing.Point(318, 17)
        Me.BtnVer.Name = "BtnVer"
        Me.BtnVer.Size = New System.Drawing.Size(60, 25)
        Me.BtnVer.TabIndex = 6
        Me.BtnVer.Text = "Ver"
        Me.BtnVer.UseVisualStyleBackColor = True
        '
        'DgvCombustible
        '
        Me.DgvCombustible.AllowUserToAddRows = False
        Me.DgvCombustible.AllowUserToDeleteRows = False
        Me.DgvCombustible.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvCombustible.MultiSelect = False
        Me.DgvCombustible.ReadOnly = True
        Me.DgvCombustible.RowHeadersWidth = 25
        Me.DgvCombustible.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvCombustible.Location = New System.Drawing.Point(8, 48)
        Me.DgvCombustible.Name = "DgvCombustible"
        Me.DgvCombustible.Size = New System.Drawing.Size(370, 325)
        Me.DgvCombustible.TabIndex = 7
        '
        'BtnExport
        '
        Me.BtnExport.Location = New System.Drawing.Point(8, 380)
        Me.BtnExport.Name = "BtnExport"
        Me.BtnExport.Size = New System.Drawing.Size(100, 28)
        Me.BtnExport.TabIndex = 8
        Me.BtnExport.Text = "Exportar"
        Me.BtnExport.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(278, 380)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(100, 28)
        Me.Button3.TabIndex = 9
        Me.Button3.Text = "Cerrar"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'DgvExpPet
        '
        Me.DgvExpPet.AllowUserToAddRows = False
        Me.DgvExpPet.AllowUserToDeleteRows = False
        Me.DgvExpPet.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvExpPet.MultiSelect = False
        Me.DgvExpPet.ReadOnly = True
        Me.DgvExpPet.RowHeadersWidth = 25
        Me.DgvExpPet.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvExpPet.Visible = False
        Me.DgvExpPet.Location = New System.Drawing.Point(120, 380)
        Me.DgvExpPet.Name = "DgvExpPet"
        Me.DgvExpPet.Size = New System.Drawing.Size(20, 20)
        Me.DgvExpPet.TabIndex = 10
        '
        'PnlDetalle
        '
        Me.PnlDetalle.Controls.Add(Me.BtnExporta)
        Me.PnlDetalle.Controls.Add(Me.BtnCerrar2)
        Me.PnlDetalle.Controls.Add(Me.DgvDetalle)
        Me.PnlDetalle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlDetalle.Visible = False
        Me.PnlDetalle.Location = New System.Drawing.Point(10, 70)
        Me.PnlDetalle.Name = "PnlDetalle"
        Me.PnlDetalle.Size = New System.Drawing.Size(1205, 400)
        Me.PnlDetalle.TabIndex = 16
        '
        'DgvDetalle
        '
        Me.DgvDetalle.AllowUserToAddRows = False
        Me.DgvDetalle.AllowUserToDeleteRows = False
        Me.DgvDetalle.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvDetalle.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.nropedidodet, Me.fechasoldet, Me.proveedordet, Me.ccostosdet, Me.placadet, Me.montodet, Me.tipomonedadet, Me.oc_iddet, Me.FechaAutoriza1})
        Me.DgvDetalle.MultiSelect = False
        Me.DgvDetalle.ReadOnly = True
        Me.DgvDetalle.RowHeadersWidth = 25
        Me.DgvDetalle.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvDetalle.Location = New System.Drawing.Point(5, 5)
        Me.DgvDetalle.Name = "DgvDetalle"
        Me.DgvDetalle.Size = New System.Drawing.Size(1190, 350)
        Me.DgvDetalle.TabIndex = 0
        '
        'BtnCerrar2
        '
        Me.BtnCerrar2.Location = New System.Drawing.Point(1095, 362)
        Me.BtnCerrar2.Name = "BtnCerrar2"
        Me.BtnCerrar2.Size = New System.Drawing.Size(100, 28)
        Me.BtnCerrar2.TabIndex = 1
        Me.BtnCerrar2.Text = "Cerrar"
        Me.BtnCerrar2.UseVisualStyleBackColor = True
        '
        'BtnExporta
        '
        Me.BtnExporta.Visible = False
        Me.BtnExporta.Location = New System.Drawing.Point(985, 362)
        Me.BtnExporta.Name = "BtnExporta"
        Me.BtnExporta.Size = New System.Drawing.Size(100, 28)
        Me.BtnExporta.TabIndex = 2
        Me.BtnExporta.Text = "Exportar"
        Me.BtnExporta.UseVisualStyleBackColor = True
        '
        'PnlDetPP
        '
        Me.PnlDetPP.Controls.Add(Me.Button2)
        Me.PnlDetPP.Controls.Add(Me.BtnCerrar3)
        Me.PnlDetPP.Controls.Add(Me.DgvProgramados)
        Me.PnlDetPP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlDetPP.Visible = False
        Me.PnlDetPP.Location = New System.Drawing.Point(640, 70)
        Me.PnlDetPP.Name = "PnlDetPP"
        Me.PnlDetPP.Size = New System.Drawing.Size(575, 400)
        Me.PnlDetPP.TabIndex = 17
        '
        'DgvProgramados
        '
        Me.DgvProgramados.AllowUserToAddRows = False
        Me.DgvProgramados.AllowUserToDeleteRows = False
        Me.DgvProgramados.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvProgramados.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn9})
        Me.DgvProgramados.MultiSelect = False
        Me.DgvProgramados.ReadOnly = True
        Me.DgvProgramados.RowHeadersWidth = 25
        Me.DgvProgramados.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvProgramados.Location = New System.Drawing.Point(5, 5)
        Me.DgvProgramados.Name = "DgvProgramados"
        Me.DgvProgramados.Size = New System.Drawing.Size(560, 350)
        Me.DgvProgramados.TabIndex = 0
        '
        'BtnCerrar3
        '
        Me.BtnCerrar3.Location = New System.Drawing.Point(465, 362)
        Me.BtnCerrar3.Name = "BtnCerrar3"
        Me.BtnCerrar3.Size = New System.Drawing.Size(100, 28)
        Me.BtnCerrar3.TabIndex = 1
        Me.BtnCerrar3.Text = "Cerrar"
        Me.BtnCerrar3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Visible = False
        Me.Button2.Location = New System.Drawing.Point(355, 362)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 28)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = ""
        Me.Button2.UseVisualStyleBackColor = True
        '
        'ped_id
        '
        Me.ped_id.DataPropertyName = "ped_id"
        Me.ped_id.HeaderText = "Nro Pedido"
        Me.ped_id.Name = "ped_id"
        Me.ped_id.ReadOnly = True
        '
        'fechasolped
        '
        Me.fechasolped.DataPropertyName = "Fechasol"
        Me.fechasolped.HeaderText = "Fecha Sol."
        Me.fechasolped.Name = "fechasolped"
        Me.fechasolped.ReadOnly = True
        '
        'observacion
        '
        Me.observacion.DataPropertyName = "FechaAutoriza"
        Me.observacion.HeaderText = "Fecha Autoriza"
        Me.observacion.Name = "observacion"
        Me.observacion.ReadOnly = True
        '
        'ccostoped
        '
        Me.ccostoped.DataPropertyName = "CCOSTOS"
        Me.ccostoped.HeaderText = "Sede"
        Me.ccostoped.Name = "ccostoped"
        Me.ccostoped.ReadOnly = True
        '
        'unidadped
        '
        Me.unidadped.DataPropertyName = "Unidad"
        Me.unidadped.HeaderText = "Unidad"
        Me.unidadped.Name = "unidadped"
        Me.unidadped.ReadOnly = True
        '
        'placaped
        '
        Me.placaped.DataPropertyName = "Placa"
        Me.placaped.HeaderText = "Placa"
        Me.placaped.Name = "placaped"
        Me.placaped.ReadOnly = True
        '
        'nomtallerped
        '
        Me.nomtallerped.DataPropertyName = "NomTaller"
        Me.nomtallerped.HeaderText = "Taller"
        Me.nomtallerped.Name = "nomtallerped"
        Me.nomtallerped.ReadOnly = True
        '
        'Observaciones
        '
        Me.Observaciones.DataPropertyName = "Observaciones"
        Me.Observaciones.HeaderText = "Observaciones"
        Me.Observaciones.Name = "Observaciones"
        Me.Observaciones.ReadOnly = True
        '
        'importanciaped
        '
        Me.importanciaped.DataPropertyName = "Importancia"
        Me.importanciaped.HeaderText = "Importancia"
        Me.importanciaped.Name = "importanciaped"
        Me.importanciaped.ReadOnly = True
        '
        'tpedidoped
        '
        Me.tpedidoped.DataPropertyName = "TPedido"
        Me.tpedidoped.HeaderText = "Tipo"
        Me.tpedidoped.Name = "tpedidoped"
        Me.tpedidoped.ReadOnly = True
        '
        'nroot
        '
        Me.nroot.DataPropertyName = "NroCompra"
        Me.nroot.HeaderText = "OT"
        Me.nroot.Name = "nroot"
        Me.nroot.ReadOnly = True
        '
        'estadoped
        '
        Me.estadoped.DataPropertyName = "Estado"
        Me.estadoped.HeaderText = "Estado"
        Me.estadoped.Name = "estadoped"
        Me.estadoped.ReadOnly = True
        '
        'Cliente
        '
        Me.Cliente.DataPropertyName = "Cliente"
        Me.Cliente.HeaderText = "Cliente"
        Me.Cliente.Name = "Cliente"
        Me.Cliente.ReadOnly = True
        '
        'oc_id
        '
        Me.oc_id.DataPropertyName = "Oc_id"
        Me.oc_id.HeaderText = "Nro OC"
        Me.oc_id.Name = "oc_id"
        Me.oc_id.ReadOnly = True
        '
        'nrocompra
        '
        Me.nrocompra.DataPropertyName = "NroOrden"
        Me.nrocompra.HeaderText = "Nro Orden"
        Me.nrocompra.Name = "nrocompra"
        Me.nrocompra.ReadOnly = True
        '
        'FechaAutoriza
        '
        Me.FechaAutoriza.DataPropertyName = "FechaAutoriza"
        Me.FechaAutoriza.HeaderText = "Fecha Autoriza"
        Me.FechaAutoriza.Name = "FechaAutoriza"
        Me.FechaAutoriza.ReadOnly = True
        '
        'Proveedor
        '
        Me.Proveedor.DataPropertyName = "Proveedor"
        Me.Proveedor.HeaderText = "Proveedor"
        Me.Proveedor.Name = "Proveedor"
        Me.Proveedor.ReadOnly = True
        '
        'rucprov
        '
        Me.rucprov.DataPropertyName = "RucProv"
        Me.rucprov.HeaderText = "RUC"
        Me.rucprov.Name = "rucprov"
        Me.rucprov.ReadOnly = True
        '
        'formapago
        '
        Me.formapago.DataPropertyName = "FormaPago"
        Me.formapago.HeaderText = "Forma Pago"
        Me.formapago.Name = "formapago"
        Me.formapago.ReadOnly = True
        '
        'Tipomoneda
        '
        Me.Tipomoneda.DataPropertyName = "Tipomoneda"
        Me.Tipomoneda.HeaderText = "Moneda"
        Me.Tipomoneda.Name = "Tipomoneda"
        Me.Tipomoneda.ReadOnly = True
        '
        'DTFormapago
        '
        Me.DTFormapago.DataPropertyName = "DTFormapago"
        Me.DTFormapago.HeaderText = "Condicion"
        Me.DTFormapago.Name = "DTFormapago"
        Me.DTFormapago.ReadOnly = True
        '
        'monto
        '
        Me.monto.DataPropertyName = "monto"
        Me.monto.HeaderText = "Monto"
        Me.monto.Name = "monto"
        Me.monto.ReadOnly = True
        '
        'TPedido
        '
        Me.TPedido.DataPropertyName = "TPedido"
        Me.TPedido.HeaderText = "Tipo"
        Me.TPedido.Name = "TPedido"
        Me.TPedido.ReadOnly = True
        '
        'NroPedido
        '
        Me.NroPedido.DataPropertyName = "NroPedido"
        Me.NroPedido.HeaderText = "Nro Pedido"
        Me.NroPedido.Name = "NroPedido"
        Me.NroPedido.ReadOnly = True
        '
        'usuariolog
        '
        Me.usuariolog.DataPropertyName = "usuariolog"
        Me.usuariolog.HeaderText = "Observacion"
        Me.usuariolog.Name = "usuariolog"
        Me.usuariolog.ReadOnly = True
        '
        'locallog
        '
        Me.locallog.DataPropertyName = "locallog"
        Me.locallog.HeaderText = "Notas Adm."
        Me.locallog.Name = "locallog"
        Me.locallog.ReadOnly = True
        '
        'Estado
        '
        Me.Estado.DataPropertyName = "Estado"
        Me.Estado.HeaderText = "Estado"
        Me.Estado.Name = "Estado"
        Me.Estado.ReadOnly = True
        '
        'fechaorden
        '
        Me.fechaorden.DataPropertyName = "fechaorden"
        Me.fechaorden.HeaderText = "Fecha Orden"
        Me.fechaorden.Name = "fechaorden"
        Me.fechaorden.ReadOnly = True
        Me.fechaorden.Visible = False
        '
        'cantsol
        '
        Me.cantsol.DataPropertyName = "cantcomp"
        Me.cantsol.HeaderText = "Cant."
        Me.cantsol.Name = "cantsol"
        Me.cantsol.ReadOnly = True
        '
        'articulo
        '
        Me.articulo.DataPropertyName = "Articulo"
        Me.articulo.HeaderText = "Articulo"
        Me.articulo.Name = "articulo"
        Me.articulo.ReadOnly = True
        '
        'precio
        '
        Me.precio.DataPropertyName = "Precio"
        Me.precio.HeaderText = "Precio"
        Me.precio.Name = "precio"
        Me.precio.ReadOnly = True
        '
        'importe
        '
        Me.importe.DataPropertyName = "importe"
        Me.importe.HeaderText = "Importe"
        Me.importe.Name = "importe"
        Me.importe.ReadOnly = True
        '
        'detitem
        '
        Me.detitem.DataPropertyName = "DetItem"
        Me.detitem.HeaderText = "Detalle Item"
        Me.detitem.Name = "detitem"
        Me.detitem.ReadOnly = True
        '
        'nropedidodet
        '
        Me.nropedidodet.DataPropertyName = "NroPedido"
        Me.nropedidodet.HeaderText = "Nro Pedido"
        Me.nropedidodet.Name = "nropedidodet"
        Me.nropedidodet.ReadOnly = True
        '
        'fechasoldet
        '
        Me.fechasoldet.DataPropertyName = "Fechasol"
        Me.fechasoldet.HeaderText = "Fecha Sol."
        Me.fechasoldet.Name = "fechasoldet"
        Me.fechasoldet.ReadOnly = True
        '
        'proveedordet
        '
        Me.proveedordet.DataPropertyName = "Proveedor"
        Me.proveedordet.HeaderText = "Proveedor"
        Me.proveedordet.Name = "proveedordet"
        Me.proveedordet.ReadOnly = True
        '
        'ccostosdet
        '
        Me.ccostosdet.DataPropertyName = "CCostos"
        Me.ccostosdet.HeaderText = "CCostos"
        Me.ccostosdet.Name = "ccostosdet"
        Me.ccostosdet.ReadOnly = True
        '
        'placadet
        '
        Me.placadet.DataPropertyName = "Placa"
        Me.placadet.HeaderText = "Placa"
        Me.placadet.Name = "placadet"
        Me.placadet.ReadOnly = True
        '
        'montodet
        '
        Me.montodet.DataPropertyName = "Monto"
        Me.montodet.HeaderText = "Monto"
        Me.montodet.Name = "montodet"
        Me.montodet.ReadOnly = True
        '
        'tipomonedadet
        '
        Me.tipomonedadet.DataPropertyName = "Tipomoneda"
        Me.tipomonedadet.HeaderText = "Moneda"
        Me.tipomonedadet.Name = "tipomonedadet"
        Me.tipomonedadet.ReadOnly = True
        '
        'oc_iddet
        '
        Me.oc_iddet.DataPropertyName = "Oc_id"
        Me.oc_iddet.HeaderText = "Nro OC"
        Me.oc_iddet.Name = "oc_iddet"
        Me.oc_iddet.ReadOnly = True
        '
        'FechaAutoriza1
        '
        Me.FechaAutoriza1.DataPropertyName = "FechaAutoriza"
        Me.FechaAutoriza1.HeaderText = "Fecha Autoriza"
        Me.FechaAutoriza1.Name = "FechaAutoriza1"
        Me.FechaAutoriza1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "prov_fechavence"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Fecha Vence"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "prov_tpmoneda"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Moneda"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "monto"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Monto"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'FrmConsultaOC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1225, 630)
        Me.Controls.Add(Me.PnlNotas)
        Me.Controls.Add(Me.PnlAutorizar)
        Me.Controls.Add(Me.GrpCombustible)
        Me.Controls.Add(Me.PnlDetalle)
        Me.Controls.Add(Me.PnlDetPP)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DgvPedidos)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.DgvCompras)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.DgvDetPedidos)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.TxtDetItem)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.TxtDetalleOT)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel4)
        Me.Name = "FrmConsultaOC"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Consulta de Ordenes de Compra"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.PnlNotas.ResumeLayout(False)
        Me.PnlNotas.PerformLayout()
        Me.PnlAutorizar.ResumeLayout(False)
        Me.PnlAutorizar.PerformLayout()
        Me.GrpCombustible.ResumeLayout(False)
        Me.GrpCombustible.PerformLayout()
        Me.PnlDetalle.ResumeLayout(False)
        Me.PnlDetalle.PerformLayout()
        Me.PnlDetPP.ResumeLayout(False)
        Me.PnlDetPP.PerformLayout()
        CType(Me.DgvPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvCompras, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvDetPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvCombustible, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvExpPet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvProgramados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
