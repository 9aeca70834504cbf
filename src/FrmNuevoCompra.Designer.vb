<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNuevoCompra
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
        Me.DtFechaCompra = New System.Windows.Forms.DateTimePicker()
        Me.txtIdNroPedido = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cboCentroCosto = New System.Windows.Forms.ComboBox()
        Me.cboUnidad = New System.Windows.Forms.ComboBox()
        Me.cboAlmacen = New System.Windows.Forms.ComboBox()
        Me.cboTipoPedido = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnbuscarOC = New System.Windows.Forms.Button()
        Me.btnProv = New System.Windows.Forms.Button()
        Me.txtTC = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.cboTipomoneda = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cboTipoDoc = New System.Windows.Forms.ComboBox()
        Me.txtNroFactura = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtSerieFactura = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtCorrelativoOC = New System.Windows.Forms.TextBox()
        Me.cboFormaPago = New System.Windows.Forms.ComboBox()
        Me.txtnrocoti = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cboProveedor = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtNroGuia = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtMonto = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.Vers_id = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.art_id = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Articulo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Precio = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cantsol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Importe = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.dtitem = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Cantstock = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnnuevo = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.btnGuardar = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cboEstado = New System.Windows.Forms.ComboBox()
        Me.btnVer = New System.Windows.Forms.Button()
        Me.txtLocal = New System.Windows.Forms.TextBox()
        Me.txtUsuario = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnAgregar = New System.Windows.Forms.Button()
        Me.txtImporte = New System.Windows.Forms.TextBox()
        Me.txtCantSolicitada = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cboareataller = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtPrecio = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtobserva = New System.Windows.Forms.TextBox()
        Me.txtArticulo = New System.Windows.Forms.TextBox()
        Me.btnrecargar = New System.Windows.Forms.Button()
        Me.btnmasarticulos = New System.Windows.Forms.Button()
        Me.txtIdNroCompra = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.lblfechasol = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(0, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(117, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Fecha Compra:"
        '
        'DtFechaCompra
        '
        Me.DtFechaCompra.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtFechaCompra.Location = New System.Drawing.Point(114, 14)
        Me.DtFechaCompra.Name = "DtFechaCompra"
        Me.DtFechaCompra.Size = New System.Drawing.Size(128, 23)
        Me.DtFechaCompra.TabIndex = 1
        '
        'txtIdNroPedido
        '
        Me.txtIdNroPedido.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIdNroPedido.Location = New System.Drawing.Point(114, 40)
        Me.txtIdNroPedido.Name = "txtIdNroPedido"
        Me.txtIdNroPedido.Size = New System.Drawing.Size(242, 26)
        Me.txtIdNroPedido.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 17)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Nro Pedido:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(11, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(85, 17)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = " Nº Cotiza:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(444, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(69, 17)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "C.Costo:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(444, 66)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 17)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Unidad:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(444, 93)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(74, 17)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Almacen:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(14, 75)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 17)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Tipo Pedido:"
        '
        'cboCentroCosto
        '
        Me.cboCentroCosto.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCentroCosto.FormattingEnabled = True
        Me.cboCentroCosto.Location = New System.Drawing.Point(532, 38)
        Me.cboCentroCosto.Name = "cboCentroCosto"
        Me.cboCentroCosto.Size = New System.Drawing.Size(264, 28)
        Me.cboCentroCosto.TabIndex = 5
        '
        'cboUnidad
        '
        Me.cboUnidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboUnidad.FormattingEnabled = True
        Me.cboUnidad.Location = New System.Drawing.Point(532, 63)
        Me.cboUnidad.Name = "cboUnidad"
        Me.cboUnidad.Size = New System.Drawing.Size(264, 28)
        Me.cboUnidad.TabIndex = 6
        '
        'cboAlmacen
        '
        Me.cboAlmacen.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAlmacen.FormattingEnabled = True
        Me.cboAlmacen.Location = New System.Drawing.Point(532, 87)
        Me.cboAlmacen.Name = "cboAlmacen"
        Me.cboAlmacen.Size = New System.Drawing.Size(264, 28)
        Me.cboAlmacen.TabIndex = 7
        '
        'cboTipoPedido
        '
        Me.cboTipoPedido.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTipoPedido.FormattingEnabled = True
        Me.cboTipoPedido.Items.AddRange(New Object() {"Compra", "Servicio"})
        Me.cboTipoPedido.Location = New System.Drawing.Point(114, 67)
        Me.cboTipoPedido.Name = "cboTipoPedido"
        Me.cboTipoPedido.Size = New System.Drawing.Size(243, 28)
        Me.cboTipoPedido.TabIndex = 3
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnbuscarOC)
        Me.Panel1.Controls.Add(Me.btnProv)
        Me.Panel1.Controls.Add(Me.txtTC)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.cboTipomoneda)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.txtCorrelativoOC)
        Me.Panel1.Controls.Add(Me.cboFormaPago)
        Me.Panel1.Controls.Add(Me.txtnrocoti)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.cboProveedor)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.txtNroGuia)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Location = New System.Drawing.Point(3, 124)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(831, 104)
        Me.Panel1.TabIndex = 14
        '
        'btnbuscarOC
        '
        Me.btnbuscarOC.AutoSize = True
        Me.btnbuscarOC.BackgroundImage = My.Resources.Resources.icobuscar
        Me.btnbuscarOC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnbuscarOC.Location = New System.Drawing.Point(527, 10)
        Me.btnbuscarOC.Name = "btnbuscarOC"
        Me.btnbuscarOC.Size = New System.Drawing.Size(32, 23)
        Me.btnbuscarOC.TabIndex = 39
        Me.btnbuscarOC.UseVisualStyleBackColor = True
        '
        'btnProv
        '
        Me.btnProv.Location = New System.Drawing.Point(533, 36)
        Me.btnProv.Name = "btnProv"
        Me.btnProv.Size = New System.Drawing.Size(30, 23)
        Me.btnProv.TabIndex = 38
        Me.btnProv.Text = "..."
        Me.btnProv.UseVisualStyleBackColor = True
        '
        'txtTC
        '
        Me.txtTC.Location = New System.Drawing.Point(168, 77)
        Me.txtTC.Margin = New System.Windows.Forms.Padding(2)
        Me.txtTC.Name = "txtTC"
        Me.txtTC.Size = New System.Drawing.Size(88, 23)
        Me.txtTC.TabIndex = 13
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(165, 59)
        Me.Label26.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(103, 17)
        Me.Label26.TabIndex = 36
        Me.Label26.Text = "Tipo Cambio:"
        '
        'cboTipomoneda
        '
        Me.cboTipomoneda.FormattingEnabled = True
        Me.cboTipomoneda.Items.AddRange(New Object() {"Soles", "Dolares"})
        Me.cboTipomoneda.Location = New System.Drawing.Point(25, 73)
        Me.cboTipomoneda.Margin = New System.Windows.Forms.Padding(2)
        Me.cboTipomoneda.Name = "cboTipomoneda"
        Me.cboTipomoneda.Size = New System.Drawing.Size(112, 25)
        Me.cboTipomoneda.TabIndex = 12
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cboTipoDoc)
        Me.GroupBox1.Controls.Add(Me.txtNroFactura)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.txtSerieFactura)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(576, -3)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Size = New System.Drawing.Size(247, 100)
        Me.GroupBox1.TabIndex = 34
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Tipo de Documento"
        '
        'cboTipoDoc
        '
        Me.cboTipoDoc.FormattingEnabled = True
        Me.cboTipoDoc.Location = New System.Drawing.Point(9, 18)
        Me.cboTipoDoc.Margin = New System.Windows.Forms.Padding(2)
        Me.cboTipoDoc.Name = "cboTipoDoc"
        Me.cboTipoDoc.Size = New System.Drawing.Size(233, 25)
        Me.cboTipoDoc.TabIndex = 15
        '
        'txtNroFactura
        '
        Me.txtNroFactura.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNroFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNroFactura.Location = New System.Drawing.Point(102, 67)
        Me.txtNroFactura.Name = "txtNroFactura"
        Me.txtNroFactura.Size = New System.Drawing.Size(136, 26)
        Me.txtNroFactura.TabIndex = 17
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(98, 49)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(75, 17)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "Nro Fact:"
        '
        'txtSerieFactura
        '
        Me.txtSerieFactura.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSerieFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSerieFactura.Location = New System.Drawing.Point(9, 69)
        Me.txtSerieFactura.Name = "txtSerieFactura"
        Me.txtSerieFactura.Size = New System.Drawing.Size(76, 26)
        Me.txtSerieFactura.TabIndex = 16
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 51)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(87, 17)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "Serie Fact:"
        '
        'txtCorrelativoOC
        '
        Me.txtCorrelativoOC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCorrelativoOC.Location = New System.Drawing.Point(432, 11)
        Me.txtCorrelativoOC.Margin = New System.Windows.Forms.Padding(2)
        Me.txtCorrelativoOC.Name = "txtCorrelativoOC"
        Me.txtCorrelativoOC.Size = New System.Drawing.Size(95, 23)
        Me.txtCorrelativoOC.TabIndex = 10
        '
        'cboFormaPago
        '
        Me.cboFormaPago.FormattingEnabled = True
        Me.cboFormaPago.Location = New System.Drawing.Point(315, 76)
        Me.cboFormaPago.Name = "cboFormaPago"
        Me.cboFormaPago.Size = New System.Drawing.Size(207, 25)
        Me.cboFormaPago.TabIndex = 14
        '
        'txtnrocoti
        '
        Me.txtnrocoti.Location = New System.Drawing.Point(94, 11)
        Me.txtnrocoti.Margin = New System.Windows.Forms.Padding(2)
        Me.txtnrocoti.Name = "txtnrocoti"
        Me.txtnrocoti.Size = New System.Drawing.Size(79, 23)
        Me.txtnrocoti.TabIndex = 8
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(340, 14)
        Me.Label25.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(85, 17)
        Me.Label25.TabIndex = 31
        Me.Label25.Text = "Nº de OC :"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(177, 12)
        Me.Label24.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(79, 17)
        Me.Label24.TabIndex = 30
        Me.Label24.Text = "Nº. Guia :"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(23, 58)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(70, 17)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "Modena:"
        '
        'cboProveedor
        '
        Me.cboProveedor.FormattingEnabled = True
        Me.cboProveedor.Location = New System.Drawing.Point(94, 35)
        Me.cboProveedor.Name = "cboProveedor"
        Me.cboProveedor.Size = New System.Drawing.Size(433, 25)
        Me.cboProveedor.TabIndex = 11
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 39)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(88, 17)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Proveedor:"
        '
        'txtNroGuia
        '
        Me.txtNroGuia.Location = New System.Drawing.Point(261, 12)
        Me.txtNroGuia.Name = "txtNroGuia"
        Me.txtNroGuia.Size = New System.Drawing.Size(69, 23)
        Me.txtNroGuia.TabIndex = 9
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(312, 59)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(128, 17)
        Me.Label13.TabIndex = 10
        Me.Label13.Text = "Forma de Pago :"
        '
        'txtMonto
        '
        Me.txtMonto.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMonto.Location = New System.Drawing.Point(845, 496)
        Me.txtMonto.Name = "txtMonto"
        Me.txtMonto.Size = New System.Drawing.Size(100, 34)
        Me.txtMonto.TabIndex = 13
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(735, 508)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(104, 17)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "Monto Total :"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(608, 9)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(99, 17)
        Me.Label15.TabIndex = 15
        Me.Label15.Text = "Nro Compra:"
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Vers_id, Me.art_id, Me.Articulo, Me.Precio, Me.cantsol, Me.Importe, Me.dtitem, Me.Cantstock})
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(3, 274)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(941, 209)
        Me.ListView1.TabIndex = 17
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'Vers_id
        '
        Me.Vers_id.Text = "Vers_id"
        '
        'art_id
        '
        Me.art_id.Text = "ArticuloID"
        Me.art_id.Width = 2
        '
        'Articulo
        '
        Me.Articulo.Text = "NombreArticulo"
        Me.Articulo.Width = 496
        '
        'Precio
        '
        Me.Precio.Text = "Precio"
        Me.Precio.Width = 73
        '
        'cantsol
        '
        Me.cantsol.Text = "Cantidad"
        Me.cantsol.Width = 154
        '
        'Importe
        '
        Me.Importe.Text = "Importe"
        Me.Importe.Width = 90
        '
        'dtitem
        '
        Me.dtitem.Text = "DetItem"
        Me.dtitem.Width = 10
        '
        'Cantstock
        '
        Me.Cantstock.Text = "CantStock"
        Me.Cantstock.Width = 2
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(14, 559)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(52, 17)
        Me.Label16.TabIndex = 18
        Me.Label16.Text = "Local:"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.btnnuevo)
        Me.Panel2.Controls.Add(Me.btnCancelar)
        Me.Panel2.Controls.Add(Me.btnGuardar)
        Me.Panel2.Location = New System.Drawing.Point(845, 28)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(123, 174)
        Me.Panel2.TabIndex = 20
        '
        'btnnuevo
        '
        Me.btnnuevo.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnnuevo.ForeColor = System.Drawing.Color.Yellow
        Me.btnnuevo.Location = New System.Drawing.Point(3, 14)
        Me.btnnuevo.Name = "btnnuevo"
        Me.btnnuevo.Size = New System.Drawing.Size(110, 45)
        Me.btnnuevo.TabIndex = 2
        Me.btnnuevo.Text = "Nuevo reg"
        Me.btnnuevo.UseVisualStyleBackColor = False
        '
        'btnCancelar
        '
        Me.btnCancelar.BackColor = System.Drawing.Color.Red
        Me.btnCancelar.ForeColor = System.Drawing.Color.Yellow
        Me.btnCancelar.Location = New System.Drawing.Point(12, 110)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(87, 50)
        Me.btnCancelar.TabIndex = 1
        Me.btnCancelar.Text = "CERRAR"
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'btnGuardar
        '
        Me.btnGuardar.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnGuardar.ForeColor = System.Drawing.Color.Yellow
        Me.btnGuardar.Location = New System.Drawing.Point(3, 64)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(110, 42)
        Me.btnGuardar.TabIndex = 0
        Me.btnGuardar.Text = "Guardar"
        Me.btnGuardar.UseVisualStyleBackColor = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(196, 551)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(69, 17)
        Me.Label18.TabIndex = 21
        Me.Label18.Text = "Usuario:"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(422, 551)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(63, 17)
        Me.Label20.TabIndex = 23
        Me.Label20.Text = "Estado:"
        '
        'cboEstado
        '
        Me.cboEstado.FormattingEnabled = True
        Me.cboEstado.Items.AddRange(New Object() {"Compra", "Anulado"})
        Me.cboEstado.Location = New System.Drawing.Point(491, 553)
        Me.cboEstado.Name = "cboEstado"
        Me.cboEstado.Size = New System.Drawing.Size(137, 25)
        Me.cboEstado.TabIndex = 24
        '
        'btnVer
        '
        Me.btnVer.Location = New System.Drawing.Point(359, 37)
        Me.btnVer.Name = "btnVer"
        Me.btnVer.Size = New System.Drawing.Size(43, 29)
        Me.btnVer.TabIndex = 26
        Me.btnVer.Text = "Ver"
        Me.btnVer.UseVisualStyleBackColor = True
        '
        'txtLocal
        '
        Me.txtLocal.Enabled = False
        Me.txtLocal.Location = New System.Drawing.Point(79, 551)
        Me.txtLocal.Name = "txtLocal"
        Me.txtLocal.Size = New System.Drawing.Size(89, 23)
        Me.txtLocal.TabIndex = 27
        '
        'txtUsuario
        '
        Me.txtUsuario.Enabled = False
        Me.txtUsuario.Location = New System.Drawing.Point(300, 551)
        Me.txtUsuario.Name = "txtUsuario"
        Me.txtUsuario.Size = New System.Drawing.Size(116, 23)
        Me.txtUsuario.TabIndex = 28
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(45, 227)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(131, 17)
        Me.Label8.TabIndex = 29
        Me.Label8.Text = "Agregar Articulo:"
        '
        'btnAgregar
        '
        Me.btnAgregar.Location = New System.Drawing.Point(849, 240)
        Me.btnAgregar.Name = "btnAgregar"
        Me.btnAgregar.Size = New System.Drawing.Size(92, 32)
        Me.btnAgregar.TabIndex = 22
        Me.btnAgregar.Text = "Agregar"
        Me.btnAgregar.UseVisualStyleBackColor = False
        '
        'txtImporte
        '
        Me.txtImporte.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtImporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImporte.Location = New System.Drawing.Point(747, 245)
        Me.txtImporte.Name = "txtImporte"
        Me.txtImporte.Size = New System.Drawing.Size(88, 26)
        Me.txtImporte.TabIndex = 21
        '
        'txtCantSolicitada
        '
        Me.txtCantSolicitada.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCantSolicitada.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCantSolicitada.Location = New System.Drawing.Point(611, 245)
        Me.txtCantSolicitada.Name = "txtCantSolicitada"
        Me.txtCantSolicitada.Size = New System.Drawing.Size(63, 26)
        Me.txtCantSolicitada.TabIndex = 19
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(743, 228)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(67, 17)
        Me.Label17.TabIndex = 34
        Me.Label17.Text = "Importe:"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(608, 228)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(74, 17)
        Me.Label19.TabIndex = 35
        Me.Label19.Text = "Cant.Sol:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(16, 101)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(94, 17)
        Me.Label21.TabIndex = 36
        Me.Label21.Text = "Area Taller:"
        '
        'cboareataller
        '
        Me.cboareataller.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboareataller.FormattingEnabled = True
        Me.cboareataller.Location = New System.Drawing.Point(114, 96)
        Me.cboareataller.Name = "cboareataller"
        Me.cboareataller.Size = New System.Drawing.Size(243, 28)
        Me.cboareataller.TabIndex = 4
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(672, 229)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(59, 17)
        Me.Label22.TabIndex = 38
        Me.Label22.Text = "Precio:"
        '
        'txtPrecio
        '
        Me.txtPrecio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPrecio.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecio.Location = New System.Drawing.Point(674, 245)
        Me.txtPrecio.Name = "txtPrecio"
        Me.txtPrecio.Size = New System.Drawing.Size(72, 26)
        Me.txtPrecio.TabIndex = 20
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(9, 482)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(99, 17)
        Me.Label23.TabIndex = 40
        Me.Label23.Text = "Observación"
        '
        'txtobserva
        '
        Me.txtobserva.Location = New System.Drawing.Point(14, 499)
        Me.txtobserva.Multiline = True
        Me.txtobserva.Name = "txtobserva"
        Me.txtobserva.Size = New System.Drawing.Size(614, 50)
        Me.txtobserva.TabIndex = 41
        '
        'txtArticulo
        '
        Me.txtArticulo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.txtArticulo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtArticulo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtArticulo.Location = New System.Drawing.Point(46, 247)
        Me.txtArticulo.Margin = New System.Windows.Forms.Padding(2)
        Me.txtArticulo.Name = "txtArticulo"
        Me.txtArticulo.Size = New System.Drawing.Size(517, 23)
        Me.txtArticulo.TabIndex = 18
        '
        'btnrecargar
        '
        Me.btnrecargar.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnrecargar.Location = New System.Drawing.Point(4, 243)
        Me.btnrecargar.Name = "btnrecargar"
        Me.btnrecargar.Size = New System.Drawing.Size(37, 28)
        Me.btnrecargar.TabIndex = 43
        Me.btnrecargar.Text = "»"
        Me.btnrecargar.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnrecargar.UseVisualStyleBackColor = True
        '
        'btnmasarticulos
        '
        Me.btnmasarticulos.Location = New System.Drawing.Point(568, 243)
        Me.btnmasarticulos.Name = "btnmasarticulos"
        Me.btnmasarticulos.Size = New System.Drawing.Size(28, 27)
        Me.btnmasarticulos.TabIndex = 44
        Me.btnmasarticulos.Text = "..."
        Me.btnmasarticulos.UseVisualStyleBackColor = True
        '
        'txtIdNroCompra
        '
        Me.txtIdNroCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIdNroCompra.ForeColor = System.Drawing.Color.Red
        Me.txtIdNroCompra.Location = New System.Drawing.Point(698, 9)
        Me.txtIdNroCompra.Name = "txtIdNroCompra"
        Me.txtIdNroCompra.Size = New System.Drawing.Size(99, 23)
        Me.txtIdNroCompra.TabIndex = 45
        Me.txtIdNroCompra.Text = "00000000"
        Me.txtIdNroCompra.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(248, 15)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(89, 17)
        Me.Label27.TabIndex = 46
        Me.Label27.Text = "Solicitado :"
        '
        'lblfechasol
        '
        Me.lblfechasol.AutoSize = True
        Me.lblfechasol.Location = New System.Drawing.Point(336, 15)
        Me.lblfechasol.Name = "lblfechasol"
        Me.lblfechasol.Size = New System.Drawing.Size(72, 17)
        Me.lblfechasol.TabIndex = 47
        Me.lblfechasol.Text = "00/00/00"
        '
        'FrmNuevoCompra
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightGreen
        Me.ClientSize = New System.Drawing.Size(971, 610)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblfechasol)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.txtIdNroCompra)
        Me.Controls.Add(Me.btnmasarticulos)
        Me.Controls.Add(Me.btnrecargar)
        Me.Controls.Add(Me.txtArticulo)
        Me.Controls.Add(Me.txtobserva)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.txtPrecio)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.cboareataller)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txtMonto)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.txtCantSolicitada)
        Me.Controls.Add(Me.txtImporte)
        Me.Controls.Add(Me.btnAgregar)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtUsuario)
        Me.Controls.Add(Me.txtLocal)
        Me.Controls.Add(Me.btnVer)
        Me.Controls.Add(Me.cboEstado)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cboTipoPedido)
        Me.Controls.Add(Me.cboAlmacen)
        Me.Controls.Add(Me.cboUnidad)
        Me.Controls.Add(Me.cboCentroCosto)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtIdNroPedido)
        Me.Controls.Add(Me.DtFechaCompra)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "FrmNuevoCompra"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "REGISTRO DE COMPRAS"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DtFechaCompra As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtIdNroPedido As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cboCentroCosto As System.Windows.Forms.ComboBox
    Friend WithEvents cboUnidad As System.Windows.Forms.ComboBox
    Friend WithEvents cboAlmacen As System.Windows.Forms.ComboBox
    Friend WithEvents cboTipoPedido As System.Windows.Forms.ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtMonto As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cboProveedor As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtNroGuia As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents btnGuardar As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cboEstado As System.Windows.Forms.ComboBox
    Friend WithEvents btnVer As System.Windows.Forms.Button
    Friend WithEvents txtLocal As System.Windows.Forms.TextBox
    Friend WithEvents txtUsuario As System.Windows.Forms.TextBox
    Friend WithEvents cboFormaPago As System.Windows.Forms.ComboBox
    Friend WithEvents art_id As System.Windows.Forms.ColumnHeader
    Friend WithEvents Articulo As System.Windows.Forms.ColumnHeader
    Friend WithEvents Precio As System.Windows.Forms.ColumnHeader
    Friend WithEvents cantsol As System.Windows.Forms.ColumnHeader
    Friend WithEvents Importe As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnAgregar As System.Windows.Forms.Button
    Friend WithEvents txtImporte As System.Windows.Forms.TextBox
    Friend WithEvents txtCantSolicitada As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents cboareataller As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtPrecio As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtobserva As System.Windows.Forms.TextBox
    Friend WithEvents txtArticulo As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cboTipoDoc As System.Windows.Forms.ComboBox
    Friend WithEvents txtNroFactura As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtSerieFactura As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtCorrelativoOC As System.Windows.Forms.TextBox
    Friend WithEvents txtnrocoti As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtTC As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents cboTipomoneda As System.Windows.Forms.ComboBox
    Friend WithEvents btnProv As System.Windows.Forms.Button
    Friend WithEvents btnrecargar As System.Windows.Forms.Button
    Friend WithEvents btnmasarticulos As System.Windows.Forms.Button
    Friend WithEvents btnnuevo As System.Windows.Forms.Button
    Friend WithEvents txtIdNroCompra As System.Windows.Forms.Label
    Friend WithEvents btnbuscarOC As System.Windows.Forms.Button
    Friend WithEvents dtitem As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents lblfechasol As System.Windows.Forms.Label
    Friend WithEvents Vers_id As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cantstock As System.Windows.Forms.ColumnHeader
End Class
