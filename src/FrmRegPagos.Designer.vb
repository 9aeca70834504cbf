<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmRegPagos
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.BtnTodos = New System.Windows.Forms.Button()
        Me.BtnLetras = New System.Windows.Forms.Button()
        Me.BtnCreditos = New System.Windows.Forms.Button()
        Me.BtnContado = New System.Windows.Forms.Button()
        Me.DgvProvision = New System.Windows.Forms.DataGridView()
        Me.EstChk = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaAutoriza = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ccostos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Placa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Moneda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Monto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NroCuotas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ruc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Proveedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Banco = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NroCuenta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Titular = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Oc_Serie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Correlativo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaProvision = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Concepto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaVcto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Documento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NroDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MotivoOc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CEgreso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoCuenta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TEgreso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Estado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EstPago = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MotivoPed = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NroPed = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoPedido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaSolicita = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Solicitante = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Origenid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FormaPago = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrpFecha = New System.Windows.Forms.GroupBox()
        Me.DTVencimiento = New System.Windows.Forms.DateTimePicker()
        Me.DTProvision = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GrpMovimiento = New System.Windows.Forms.GroupBox()
        Me.cborubro = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CboCCosto = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CboClase = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GrpDocumento = New System.Windows.Forms.GroupBox()
        Me.TxtNroDoc = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CboTDocumento = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GrpCuenta = New System.Windows.Forms.GroupBox()
        Me.TxtRuc = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CboProvedor = New System.Windows.Forms.ComboBox()
        Me.CboTCuenta = New System.Windows.Forms.ComboBox()
        Me.lbltitular = New System.Windows.Forms.Label()
        Me.CboBanco = New System.Windows.Forms.ComboBox()
        Me.TxtNroCta = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblidprov = New System.Windows.Forms.Label()
        Me.LblId = New System.Windows.Forms.Label()
        Me.TxtMotivoOc = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CboEstado = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxtImporte = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.BtnNuevo = New System.Windows.Forms.Button()
        Me.BtnModificar = New System.Windows.Forms.Button()
        Me.BtnGuardar = New System.Windows.Forms.Button()
        Me.btnpagar = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.btnexportar = New System.Windows.Forms.Button()
        Me.GrpDatos = New System.Windows.Forms.GroupBox()
        Me.TxtTotal = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.RdbSol = New System.Windows.Forms.RadioButton()
        Me.RdbUsd = New System.Windows.Forms.RadioButton()
        Me.BtnCancelados = New System.Windows.Forms.Button()
        Me.TxtMotivoPed = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.LblNroPed = New System.Windows.Forms.Label()
        Me.LstProvisiones = New System.Windows.Forms.ListBox()
        Me.LblRegistros = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        CType(Me.DgvProvision, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpFecha.SuspendLayout()
        Me.GrpMovimiento.SuspendLayout()
        Me.GrpDocumento.SuspendLayout()
        Me.GrpCuenta.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GrpDatos.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnTodos
        '
        Me.BtnTodos.BackColor = System.Drawing.SystemColors.Control
        Me.BtnTodos.Location = New System.Drawing.Point(291, 555)
        Me.BtnTodos.Name = "BtnTodos"
        Me.BtnTodos.Size = New System.Drawing.Size(97, 23)
        Me.BtnTodos.TabIndex = 85
        Me.BtnTodos.Text = "Todos"
        Me.BtnTodos.UseVisualStyleBackColor = False
        '
        'BtnLetras
        '
        Me.BtnLetras.Location = New System.Drawing.Point(196, 555)
        Me.BtnLetras.Name = "BtnLetras"
        Me.BtnLetras.Size = New System.Drawing.Size(97, 23)
        Me.BtnLetras.TabIndex = 81
        Me.BtnLetras.Text = "Letras"
        Me.BtnLetras.UseVisualStyleBackColor = True
        '
        'BtnCreditos
        '
        Me.BtnCreditos.Location = New System.Drawing.Point(101, 555)
        Me.BtnCreditos.Name = "BtnCreditos"
        Me.BtnCreditos.Size = New System.Drawing.Size(97, 23)
        Me.BtnCreditos.TabIndex = 79
        Me.BtnCreditos.Text = "Creditos"
        Me.BtnCreditos.UseVisualStyleBackColor = True
        '
        'BtnContado
        '
        Me.BtnContado.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.BtnContado.Location = New System.Drawing.Point(6, 555)
        Me.BtnContado.Name = "BtnContado"
        Me.BtnContado.Size = New System.Drawing.Size(97, 23)
        Me.BtnContado.TabIndex = 78
        Me.BtnContado.Text = "Contado"
        Me.BtnContado.UseVisualStyleBackColor = False
        '
        'DgvProvision
        '
        Me.DgvProvision.AllowUserToAddRows = False
        Me.DgvProvision.AllowUserToDeleteRows = False
        Me.DgvProvision.AllowUserToOrderColumns = True
        Me.DgvProvision.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvProvision.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.EstChk, Me.Id, Me.FechaAutoriza, Me.Ccostos, Me.Placa, Me.Moneda, Me.Monto, Me.NroCuotas, Me.Ruc, Me.Proveedor, Me.Banco, Me.NroCuenta, Me.Titular, Me.Oc_Serie, Me.Correlativo, Me.FechaProvision, Me.Concepto, Me.FechaVcto, Me.Documento, Me.NroDoc, Me.MotivoOc, Me.CEgreso, Me.TipoCuenta, Me.TEgreso, Me.Estado, Me.EstPago, Me.MotivoPed, Me.NroPed, Me.TipoPedido, Me.FechaSolicita, Me.Solicitante, Me.Origenid, Me.FormaPago})
        Me.DgvProvision.Location = New System.Drawing.Point(6, 140)
        Me.DgvProvision.Name = "DgvProvision"
        Me.DgvProvision.RowHeadersVisible = False
        Me.DgvProvision.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvProvision.Size = New System.Drawing.Size(1238, 412)
        Me.DgvProvision.TabIndex = 86
        '
        'EstChk
        '
        Me.EstChk.HeaderText = "CHK"
        Me.EstChk.Name = "EstChk"
        Me.EstChk.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.EstChk.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.EstChk.Width = 35
        '
        'Id
        '
        Me.Id.DataPropertyName = "Id"
        Me.Id.HeaderText = "Id"
        Me.Id.MinimumWidth = 2
        Me.Id.Name = "Id"
        Me.Id.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Id.Visible = False
        Me.Id.Width = 2
        '
        'FechaAutoriza
        '
        Me.FechaAutoriza.DataPropertyName = "FechaAutoriza"
        Me.FechaAutoriza.HeaderText = "FechaAutoriza"
        Me.FechaAutoriza.Name = "FechaAutoriza"
        '
        'Ccostos
        '
        Me.Ccostos.DataPropertyName = "Ccostos"
        Me.Ccostos.HeaderText = "C. Costos"
        Me.Ccostos.Name = "Ccostos"
        Me.Ccostos.Width = 110
        '
        'Placa
        '
        Me.Placa.DataPropertyName = "Placa"
        Me.Placa.HeaderText = "Placa"
        Me.Placa.Name = "Placa"
        Me.Placa.Width = 60
        '
        'Moneda
        '
        Me.Moneda.DataPropertyName = "Moneda"
        Me.Moneda.HeaderText = "Moneda"
        Me.Moneda.Name = "Moneda"
        Me.Moneda.Width = 50
        '
        'Monto
        '
        Me.Monto.DataPropertyName = "Monto"
        Me.Monto.HeaderText = "Monto"
        Me.Monto.Name = "Monto"
        Me.Monto.Width = 50
        '
        'NroCuotas
        '
        Me.NroCuotas.DataPropertyName = "NroCuotas"
        Me.NroCuotas.HeaderText = "CUO"
        Me.NroCuotas.Name = "NroCuotas"
        Me.NroCuotas.Width = 35
        '
        'Ruc
        '
        Me.Ruc.DataPropertyName = "NroRuc"
        Me.Ruc.HeaderText = "Ruc"
        Me.Ruc.Name = "Ruc"
        Me.Ruc.Width = 80
        '
        'Proveedor
        '
        Me.Proveedor.DataPropertyName = "Proveedor"
        Me.Proveedor.HeaderText = "Proveedor"
        Me.Proveedor.Name = "Proveedor"
        Me.Proveedor.Width = 200
        '
        'Banco
        '
        Me.Banco.DataPropertyName = "Banco"
        Me.Banco.HeaderText = "Banco"
        Me.Banco.Name = "Banco"
        Me.Banco.Width = 40
        '
        'NroCuenta
        '
        Me.NroCuenta.DataPropertyName = "NroCuenta"
        Me.NroCuenta.HeaderText = "N. Cuenta"
        Me.NroCuenta.Name = "NroCuenta"
        '
        'Titular
        '
        Me.Titular.DataPropertyName = "Titular"
        Me.Titular.HeaderText = "Titular"
        Me.Titular.Name = "Titular"
        Me.Titular.Width = 150
        '
        'Oc_Serie
        '
        Me.Oc_Serie.DataPropertyName = "Oc_Serie"
        Me.Oc_Serie.HeaderText = "Serie"
        Me.Oc_Serie.Name = "Oc_Serie"
        Me.Oc_Serie.Width = 60
        '
        'Correlativo
        '
        Me.Correlativo.DataPropertyName = "Correlativo"
        Me.Correlativo.HeaderText = "Correlat."
        Me.Correlativo.Name = "Correlativo"
        Me.Correlativo.Width = 60
        '
        'FechaProvision
        '
        Me.FechaProvision.DataPropertyName = "FechaProvision"
        Me.FechaProvision.HeaderText = "F. Provision"
        Me.FechaProvision.Name = "FechaProvision"
        Me.FechaProvision.Visible = False
        Me.FechaProvision.Width = 70
        '
        'Concepto
        '
        Me.Concepto.DataPropertyName = "Concepto"
        Me.Concepto.HeaderText = "Concepto"
        Me.Concepto.Name = "Concepto"
        Me.Concepto.Visible = False
        Me.Concepto.Width = 70
        '
        'FechaVcto
        '
        Me.FechaVcto.DataPropertyName = "FechaVcto"
        Me.FechaVcto.HeaderText = "Vencimiento"
        Me.FechaVcto.Name = "FechaVcto"
        Me.FechaVcto.Width = 80
        '
        'Documento
        '
        Me.Documento.DataPropertyName = "Documento"
        Me.Documento.HeaderText = "Documento"
        Me.Documento.Name = "Documento"
        Me.Documento.Visible = False
        Me.Documento.Width = 65
        '
        'NroDoc
        '
        Me.NroDoc.DataPropertyName = "NroDoc"
        Me.NroDoc.HeaderText = "Numero"
        Me.NroDoc.Name = "NroDoc"
        Me.NroDoc.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.NroDoc.Visible = False
        '
        'MotivoOc
        '
        Me.MotivoOc.DataPropertyName = "MotivoOc"
        Me.MotivoOc.HeaderText = "Motivo"
        Me.MotivoOc.Name = "MotivoOc"
        Me.MotivoOc.Visible = False
        '
        'CEgreso
        '
        Me.CEgreso.DataPropertyName = "CEgreso"
        Me.CEgreso.HeaderText = "Rubro"
        Me.CEgreso.Name = "CEgreso"
        Me.CEgreso.Visible = False
        '
        'TipoCuenta
        '
        Me.TipoCuenta.DataPropertyName = "TipoCuenta"
        Me.TipoCuenta.HeaderText = "T. Cuenta"
        Me.TipoCuenta.Name = "TipoCuenta"
        Me.TipoCuenta.Visible = False
        '
        'TEgreso
        '
        Me.TEgreso.DataPropertyName = "TEgreso"
        Me.TEgreso.HeaderText = "T_Egreso"
        Me.TEgreso.Name = "TEgreso"
        Me.TEgreso.Visible = False
        Me.TEgreso.Width = 90
        '
        'Estado
        '
        Me.Estado.DataPropertyName = "Estado"
        Me.Estado.HeaderText = "Estado"
        Me.Estado.Name = "Estado"
        '
        'EstPago
        '
        Me.EstPago.DataPropertyName = "EstPago"
        Me.EstPago.HeaderText = "EstPago"
        Me.EstPago.Name = "EstPago"
        Me.EstPago.Visible = False
        '
        'MotivoPed
        '
        Me.MotivoPed.DataPropertyName = "MotivoPed"
        Me.MotivoPed.HeaderText = "MotivoPed"
        Me.MotivoPed.Name = "MotivoPed"
        Me.MotivoPed.Visible = False
        '
        'NroPed
        '
        Me.NroPed.DataPropertyName = "NroPed"
        Me.NroPed.HeaderText = "NroPed"
        Me.NroPed.MinimumWidth = 2
        Me.NroPed.Name = "NroPed"
        Me.NroPed.Visible = False
        Me.NroPed.Width = 2
        '
        'TipoPedido
        '
        Me.TipoPedido.DataPropertyName = "TipoPedido"
        Me.TipoPedido.HeaderText = "TipoPedido"
        Me.TipoPedido.Name = "TipoPedido"
        Me.TipoPedido.Visible = False
        '
        'FechaSolicita
        '
        Me.FechaSolicita.DataPropertyName = "FechaSolicita"
        Me.FechaSolicita.HeaderText = "FechaSolicita"
        Me.FechaSolicita.Name = "FechaSolicita"
        '
        'Solicitante
        '
        Me.Solicitante.DataPropertyName = "Solicitante"
        Me.Solicitante.HeaderText = "Solicitante"
        Me.Solicitante.Name = "Solicitante"
        '
        'Origenid
        '
        Me.Origenid.DataPropertyName = "Origenid"
        Me.Origenid.HeaderText = "Origenid"
        Me.Origenid.Name = "Origenid"
        Me.Origenid.Visible = False
        '
        'FormaPago
        '
        Me.FormaPago.DataPropertyName = "FormaPago"
        Me.FormaPago.HeaderText = "FormaPago"
        Me.FormaPago.Name = "FormaPago"
        Me.FormaPago.Visible = False
        '
        'GrpFecha
        '
        Me.GrpFecha.Controls.Add(Me.DTVencimiento)
        Me.GrpFecha.Controls.Add(Me.DTProvision)
        Me.GrpFecha.Controls.Add(Me.Label2)
        Me.GrpFecha.Controls.Add(Me.Label1)
        Me.GrpFecha.Location = New System.Drawing.Point(73, 2)
        Me.GrpFecha.Name = "GrpFecha"
        Me.GrpFecha.Size = New System.Drawing.Size(333, 42)
        Me.GrpFecha.TabIndex = 87
        Me.GrpFecha.TabStop = False
        Me.GrpFecha.Text = "FECHA"
        '
        'DTVencimiento
        '
        Me.DTVencimiento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTVencimiento.Location = New System.Drawing.Point(228, 12)
        Me.DTVencimiento.Name = "DTVencimiento"
        Me.DTVencimiento.Size = New System.Drawing.Size(99, 20)
        Me.DTVencimiento.TabIndex = 91
        '
        'DTProvision
        '
        Me.DTProvision.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTProvision.Location = New System.Drawing.Point(58, 12)
        Me.DTProvision.Name = "DTProvision"
        Me.DTProvision.Size = New System.Drawing.Size(97, 20)
        Me.DTProvision.TabIndex = 88
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(157, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 13)
        Me.Label2.TabIndex = 90
        Me.Label2.Text = "Vencimiento :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 13)
        Me.Label1.TabIndex = 89
        Me.Label1.Text = "Provision :"
        '
        'GrpMovimiento
        '
        Me.GrpMovimiento.Controls.Add(Me.cborubro)
        Me.GrpMovimiento.Controls.Add(Me.Label11)
        Me.GrpMovimiento.Controls.Add(Me.CboCCosto)
        Me.GrpMovimiento.Controls.Add(Me.Label4)
        Me.GrpMovimiento.Controls.Add(Me.CboClase)
        Me.GrpMovimiento.Controls.Add(Me.Label3)
        Me.GrpMovimiento.Enabled = False
        Me.GrpMovimiento.Location = New System.Drawing.Point(323, 44)
        Me.GrpMovimiento.Name = "GrpMovimiento"
        Me.GrpMovimiento.Size = New System.Drawing.Size(489, 44)
        Me.GrpMovimiento.TabIndex = 88
        Me.GrpMovimiento.TabStop = False
        Me.GrpMovimiento.Text = "EGRESO"
        '
        'cborubro
        '
        Me.cborubro.FormattingEnabled = True
        Me.cborubro.Location = New System.Drawing.Point(211, 14)
        Me.cborubro.Name = "cborubro"
        Me.cborubro.Size = New System.Drawing.Size(102, 21)
        Me.cborubro.TabIndex = 5
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(173, 18)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(36, 13)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "T. Egr"
        '
        'CboCCosto
        '
        Me.CboCCosto.FormattingEnabled = True
        Me.CboCCosto.Location = New System.Drawing.Point(367, 14)
        Me.CboCCosto.Name = "CboCCosto"
        Me.CboCCosto.Size = New System.Drawing.Size(111, 21)
        Me.CboCCosto.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(315, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "C.Costo :"
        '
        'CboClase
        '
        Me.CboClase.FormattingEnabled = True
        Me.CboClase.Location = New System.Drawing.Point(44, 14)
        Me.CboClase.Name = "CboClase"
        Me.CboClase.Size = New System.Drawing.Size(127, 21)
        Me.CboClase.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Clase :"
        '
        'GrpDocumento
        '
        Me.GrpDocumento.Controls.Add(Me.TxtNroDoc)
        Me.GrpDocumento.Controls.Add(Me.Label5)
        Me.GrpDocumento.Controls.Add(Me.CboTDocumento)
        Me.GrpDocumento.Controls.Add(Me.Label6)
        Me.GrpDocumento.Enabled = False
        Me.GrpDocumento.Location = New System.Drawing.Point(21, 44)
        Me.GrpDocumento.Name = "GrpDocumento"
        Me.GrpDocumento.Size = New System.Drawing.Size(293, 44)
        Me.GrpDocumento.TabIndex = 89
        Me.GrpDocumento.TabStop = False
        Me.GrpDocumento.Text = "DOCUMENTO"
        '
        'TxtNroDoc
        '
        Me.TxtNroDoc.Location = New System.Drawing.Point(193, 14)
        Me.TxtNroDoc.Name = "TxtNroDoc"
        Me.TxtNroDoc.Size = New System.Drawing.Size(83, 20)
        Me.TxtNroDoc.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(166, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(30, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Nro :"
        '
        'CboTDocumento
        '
        Me.CboTDocumento.FormattingEnabled = True
        Me.CboTDocumento.Location = New System.Drawing.Point(33, 14)
        Me.CboTDocumento.Name = "CboTDocumento"
        Me.CboTDocumento.Size = New System.Drawing.Size(131, 21)
        Me.CboTDocumento.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(2, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(34, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Tipo :"
        '
        'GrpCuenta
        '
        Me.GrpCuenta.Controls.Add(Me.TxtRuc)
        Me.GrpCuenta.Controls.Add(Me.Label8)
        Me.GrpCuenta.Controls.Add(Me.CboProvedor)
        Me.GrpCuenta.Controls.Add(Me.CboTCuenta)
        Me.GrpCuenta.Controls.Add(Me.lbltitular)
        Me.GrpCuenta.Controls.Add(Me.CboBanco)
        Me.GrpCuenta.Controls.Add(Me.TxtNroCta)
        Me.GrpCuenta.Controls.Add(Me.Label9)
        Me.GrpCuenta.Controls.Add(Me.Label7)
        Me.GrpCuenta.Enabled = False
        Me.GrpCuenta.Location = New System.Drawing.Point(1, 89)
        Me.GrpCuenta.Name = "GrpCuenta"
        Me.GrpCuenta.Size = New System.Drawing.Size(811, 44)
        Me.GrpCuenta.TabIndex = 90
        Me.GrpCuenta.TabStop = False
        Me.GrpCuenta.Text = "PROVEEDOR"
        '
        'TxtRuc
        '
        Me.TxtRuc.Location = New System.Drawing.Point(251, 15)
        Me.TxtRuc.Name = "TxtRuc"
        Me.TxtRuc.Size = New System.Drawing.Size(81, 20)
        Me.TxtRuc.TabIndex = 105
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(218, 19)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(33, 13)
        Me.Label8.TabIndex = 104
        Me.Label8.Text = "Ruc :"
        '
        'CboProvedor
        '
        Me.CboProvedor.FormattingEnabled = True
        Me.CboProvedor.Location = New System.Drawing.Point(6, 15)
        Me.CboProvedor.Name = "CboProvedor"
        Me.CboProvedor.Size = New System.Drawing.Size(210, 21)
        Me.CboProvedor.TabIndex = 4
        '
        'CboTCuenta
        '
        Me.CboTCuenta.FormattingEnabled = True
        Me.CboTCuenta.Location = New System.Drawing.Point(375, 15)
        Me.CboTCuenta.Name = "CboTCuenta"
        Me.CboTCuenta.Size = New System.Drawing.Size(79, 21)
        Me.CboTCuenta.TabIndex = 1
        '
        'lbltitular
        '
        Me.lbltitular.AutoSize = True
        Me.lbltitular.Location = New System.Drawing.Point(672, 19)
        Me.lbltitular.Name = "lbltitular"
        Me.lbltitular.Size = New System.Drawing.Size(36, 13)
        Me.lbltitular.TabIndex = 93
        Me.lbltitular.Text = "Titular"
        '
        'CboBanco
        '
        Me.CboBanco.FormattingEnabled = True
        Me.CboBanco.Location = New System.Drawing.Point(453, 15)
        Me.CboBanco.Name = "CboBanco"
        Me.CboBanco.Size = New System.Drawing.Size(68, 21)
        Me.CboBanco.TabIndex = 92
        '
        'TxtNroCta
        '
        Me.TxtNroCta.Location = New System.Drawing.Point(551, 15)
        Me.TxtNroCta.Name = "TxtNroCta"
        Me.TxtNroCta.Size = New System.Drawing.Size(118, 20)
        Me.TxtNroCta.TabIndex = 3
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(333, 19)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(44, 13)
        Me.Label9.TabIndex = 91
        Me.Label9.Text = "Banco :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(523, 19)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(30, 13)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Nro :"
        '
        'lblidprov
        '
        Me.lblidprov.AutoSize = True
        Me.lblidprov.Location = New System.Drawing.Point(34, 27)
        Me.lblidprov.Name = "lblidprov"
        Me.lblidprov.Size = New System.Drawing.Size(36, 13)
        Me.lblidprov.TabIndex = 106
        Me.lblidprov.Text = "idprov"
        '
        'LblId
        '
        Me.LblId.AutoSize = True
        Me.LblId.Location = New System.Drawing.Point(52, 16)
        Me.LblId.Name = "LblId"
        Me.LblId.Size = New System.Drawing.Size(18, 13)
        Me.LblId.TabIndex = 94
        Me.LblId.Text = "ID"
        '
        'TxtMotivoOc
        '
        Me.TxtMotivoOc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMotivoOc.Location = New System.Drawing.Point(817, 12)
        Me.TxtMotivoOc.Multiline = True
        Me.TxtMotivoOc.Name = "TxtMotivoOc"
        Me.TxtMotivoOc.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtMotivoOc.Size = New System.Drawing.Size(165, 126)
        Me.TxtMotivoOc.TabIndex = 92
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(988, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(68, 13)
        Me.Label10.TabIndex = 91
        Me.Label10.Text = "Obs Pedido :"
        '
        'CboEstado
        '
        Me.CboEstado.FormattingEnabled = True
        Me.CboEstado.Items.AddRange(New Object() {"Activo", "Inactivo", "AUTORIZADO"})
        Me.CboEstado.Location = New System.Drawing.Point(298, 15)
        Me.CboEstado.Name = "CboEstado"
        Me.CboEstado.Size = New System.Drawing.Size(98, 21)
        Me.CboEstado.TabIndex = 94
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(255, 20)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(46, 13)
        Me.Label12.TabIndex = 93
        Me.Label12.Text = "Estado :"
        '
        'TxtImporte
        '
        Me.TxtImporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImporte.Location = New System.Drawing.Point(117, 21)
        Me.TxtImporte.Name = "TxtImporte"
        Me.TxtImporte.Size = New System.Drawing.Size(61, 21)
        Me.TxtImporte.TabIndex = 96
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(117, 8)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(42, 13)
        Me.Label13.TabIndex = 95
        Me.Label13.Text = "Importe"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(3, 16)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(49, 13)
        Me.Label14.TabIndex = 97
        Me.Label14.Text = "Registro:"
        '
        'BtnNuevo
        '
        Me.BtnNuevo.Location = New System.Drawing.Point(6, 9)
        Me.BtnNuevo.Name = "BtnNuevo"
        Me.BtnNuevo.Size = New System.Drawing.Size(75, 23)
        Me.BtnNuevo.TabIndex = 98
        Me.BtnNuevo.Text = "Nuevo"
        Me.BtnNuevo.UseVisualStyleBackColor = True
        '
        'BtnModificar
        '
        Me.BtnModificar.Enabled = False
        Me.BtnModificar.Location = New System.Drawing.Point(6, 35)
        Me.BtnModificar.Name = "BtnModificar"
        Me.BtnModificar.Size = New System.Drawing.Size(75, 23)
        Me.BtnModificar.TabIndex = 99
        Me.BtnModificar.Text = "Modifcar"
        Me.BtnModificar.UseVisualStyleBackColor = True
        '
        'BtnGuardar
        '
        Me.BtnGuardar.Enabled = False
        Me.BtnGuardar.Location = New System.Drawing.Point(6, 61)
        Me.BtnGuardar.Name = "BtnGuardar"
        Me.BtnGuardar.Size = New System.Drawing.Size(75, 23)
        Me.BtnGuardar.TabIndex = 100
        Me.BtnGuardar.Text = "Guardar"
        Me.BtnGuardar.UseVisualStyleBackColor = True
        '
        'btnpagar
        '
        Me.btnpagar.Location = New System.Drawing.Point(6, 113)
        Me.btnpagar.Name = "btnpagar"
        Me.btnpagar.Size = New System.Drawing.Size(75, 23)
        Me.btnpagar.TabIndex = 101
        Me.btnpagar.Text = "Pagar"
        Me.btnpagar.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.btnexportar)
        Me.GroupBox4.Controls.Add(Me.BtnModificar)
        Me.GroupBox4.Controls.Add(Me.btnpagar)
        Me.GroupBox4.Controls.Add(Me.BtnNuevo)
        Me.GroupBox4.Controls.Add(Me.BtnGuardar)
        Me.GroupBox4.Location = New System.Drawing.Point(1155, -5)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(87, 144)
        Me.GroupBox4.TabIndex = 102
        Me.GroupBox4.TabStop = False
        '
        'btnexportar
        '
        Me.btnexportar.Location = New System.Drawing.Point(6, 87)
        Me.btnexportar.Name = "btnexportar"
        Me.btnexportar.Size = New System.Drawing.Size(75, 23)
        Me.btnexportar.TabIndex = 102
        Me.btnexportar.Text = "Exportar"
        Me.btnexportar.UseVisualStyleBackColor = True
        '
        'GrpDatos
        '
        Me.GrpDatos.Controls.Add(Me.TxtTotal)
        Me.GrpDatos.Controls.Add(Me.Label17)
        Me.GrpDatos.Controls.Add(Me.RdbSol)
        Me.GrpDatos.Controls.Add(Me.CboEstado)
        Me.GrpDatos.Controls.Add(Me.RdbUsd)
        Me.GrpDatos.Controls.Add(Me.TxtImporte)
        Me.GrpDatos.Controls.Add(Me.Label12)
        Me.GrpDatos.Controls.Add(Me.Label13)
        Me.GrpDatos.Enabled = False
        Me.GrpDatos.Location = New System.Drawing.Point(412, 2)
        Me.GrpDatos.Name = "GrpDatos"
        Me.GrpDatos.Size = New System.Drawing.Size(400, 131)
        Me.GrpDatos.TabIndex = 103
        Me.GrpDatos.TabStop = False
        '
        'TxtTotal
        '
        Me.TxtTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotal.Location = New System.Drawing.Point(185, 21)
        Me.TxtTotal.Name = "TxtTotal"
        Me.TxtTotal.Size = New System.Drawing.Size(61, 21)
        Me.TxtTotal.TabIndex = 106
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(185, 8)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(31, 13)
        Me.Label17.TabIndex = 105
        Me.Label17.Text = "Total"
        '
        'RdbSol
        '
        Me.RdbSol.AutoSize = True
        Me.RdbSol.Checked = True
        Me.RdbSol.Location = New System.Drawing.Point(53, 18)
        Me.RdbSol.Name = "RdbSol"
        Me.RdbSol.Size = New System.Drawing.Size(60, 17)
        Me.RdbSol.TabIndex = 97
        Me.RdbSol.TabStop = True
        Me.RdbSol.Text = "SOLES"
        Me.RdbSol.UseVisualStyleBackColor = True
        '
        'RdbUsd
        '
        Me.RdbUsd.AutoSize = True
        Me.RdbUsd.Location = New System.Drawing.Point(3, 18)
        Me.RdbUsd.Name = "RdbUsd"
        Me.RdbUsd.Size = New System.Drawing.Size(48, 17)
        Me.RdbUsd.TabIndex = 104
        Me.RdbUsd.Text = "USD"
        Me.RdbUsd.UseVisualStyleBackColor = True
        '
        'BtnCancelados
        '
        Me.BtnCancelados.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BtnCancelados.Location = New System.Drawing.Point(385, 555)
        Me.BtnCancelados.Name = "BtnCancelados"
        Me.BtnCancelados.Size = New System.Drawing.Size(97, 23)
        Me.BtnCancelados.TabIndex = 104
        Me.BtnCancelados.Text = "Cancelados"
        Me.BtnCancelados.UseVisualStyleBackColor = False
        '
        'TxtMotivoPed
        '
        Me.TxtMotivoPed.Enabled = False
        Me.TxtMotivoPed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMotivoPed.Location = New System.Drawing.Point(988, 14)
        Me.TxtMotivoPed.Multiline = True
        Me.TxtMotivoPed.Name = "TxtMotivoPed"
        Me.TxtMotivoPed.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtMotivoPed.Size = New System.Drawing.Size(165, 108)
        Me.TxtMotivoPed.TabIndex = 107
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(818, -1)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(50, 13)
        Me.Label15.TabIndex = 107
        Me.Label15.Text = "Obs OC :"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(987, 125)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(66, 13)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = "Pedido Nro: "
        '
        'LblNroPed
        '
        Me.LblNroPed.AutoSize = True
        Me.LblNroPed.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNroPed.ForeColor = System.Drawing.Color.Crimson
        Me.LblNroPed.Location = New System.Drawing.Point(1050, 123)
        Me.LblNroPed.Name = "LblNroPed"
        Me.LblNroPed.Size = New System.Drawing.Size(14, 15)
        Me.LblNroPed.TabIndex = 108
        Me.LblNroPed.Text = "0"
        '
        'LstProvisiones
        '
        Me.LstProvisiones.FormattingEnabled = True
        Me.LstProvisiones.Location = New System.Drawing.Point(871, 30)
        Me.LstProvisiones.Name = "LstProvisiones"
        Me.LstProvisiones.Size = New System.Drawing.Size(59, 56)
        Me.LstProvisiones.TabIndex = 109
        '
        'LblRegistros
        '
        Me.LblRegistros.AutoSize = True
        Me.LblRegistros.Location = New System.Drawing.Point(1205, 559)
        Me.LblRegistros.Name = "LblRegistros"
        Me.LblRegistros.Size = New System.Drawing.Size(13, 13)
        Me.LblRegistros.TabIndex = 112
        Me.LblRegistros.Text = "0"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(1125, 559)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(74, 13)
        Me.Label18.TabIndex = 111
        Me.Label18.Text = "Nro Registros:"
        '
        'FrmRegPagos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DodgerBlue
        Me.ClientSize = New System.Drawing.Size(1256, 581)
        Me.Controls.Add(Me.LblRegistros)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.TxtMotivoOc)
        Me.Controls.Add(Me.LstProvisiones)
        Me.Controls.Add(Me.LblNroPed)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lblidprov)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.BtnCancelados)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.LblId)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.GrpCuenta)
        Me.Controls.Add(Me.GrpDocumento)
        Me.Controls.Add(Me.GrpMovimiento)
        Me.Controls.Add(Me.TxtMotivoPed)
        Me.Controls.Add(Me.GrpFecha)
        Me.Controls.Add(Me.BtnTodos)
        Me.Controls.Add(Me.BtnLetras)
        Me.Controls.Add(Me.BtnCreditos)
        Me.Controls.Add(Me.BtnContado)
        Me.Controls.Add(Me.DgvProvision)
        Me.Controls.Add(Me.GrpDatos)
        Me.Name = "FrmRegPagos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Registro de Pagos"
        CType(Me.DgvProvision, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpFecha.ResumeLayout(False)
        Me.GrpFecha.PerformLayout()
        Me.GrpMovimiento.ResumeLayout(False)
        Me.GrpMovimiento.PerformLayout()
        Me.GrpDocumento.ResumeLayout(False)
        Me.GrpDocumento.PerformLayout()
        Me.GrpCuenta.ResumeLayout(False)
        Me.GrpCuenta.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GrpDatos.ResumeLayout(False)
        Me.GrpDatos.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BtnTodos As Button
    Friend WithEvents BtnLetras As Button
    Friend WithEvents BtnCreditos As Button
    Friend WithEvents BtnContado As Button
    Friend WithEvents DgvProvision As DataGridView
    Friend WithEvents GrpFecha As GroupBox
    Friend WithEvents DTProvision As DateTimePicker
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents DTVencimiento As DateTimePicker
    Friend WithEvents GrpMovimiento As GroupBox
    Friend WithEvents CboCCosto As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents CboClase As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents GrpDocumento As GroupBox
    Friend WithEvents TxtNroDoc As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents CboTDocumento As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents GrpCuenta As GroupBox
    Friend WithEvents lbltitular As Label
    Friend WithEvents CboBanco As ComboBox
    Friend WithEvents TxtNroCta As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents CboTCuenta As ComboBox
    Friend WithEvents TxtMotivoOc As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents CboEstado As ComboBox
    Friend WithEvents Label12 As Label
    Friend WithEvents TxtImporte As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents LblId As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents BtnNuevo As Button
    Friend WithEvents BtnModificar As Button
    Friend WithEvents BtnGuardar As Button
    Friend WithEvents btnpagar As Button
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents GrpDatos As GroupBox
    Friend WithEvents TxtRuc As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents CboProvedor As ComboBox
    Friend WithEvents lblidprov As Label
    Friend WithEvents RdbUsd As RadioButton
    Friend WithEvents RdbSol As RadioButton
    Friend WithEvents cborubro As ComboBox
    Friend WithEvents Label11 As Label
    Friend WithEvents btnexportar As Button
    Friend WithEvents BtnCancelados As Button
    Friend WithEvents Label15 As Label
    Friend WithEvents TxtMotivoPed As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents LblNroPed As Label
    Friend WithEvents TxtTotal As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents LstProvisiones As ListBox
    Friend WithEvents EstChk As DataGridViewCheckBoxColumn
    Friend WithEvents Id As DataGridViewTextBoxColumn
    Friend WithEvents FechaAutoriza As DataGridViewTextBoxColumn
    Friend WithEvents Ccostos As DataGridViewTextBoxColumn
    Friend WithEvents Placa As DataGridViewTextBoxColumn
    Friend WithEvents Moneda As DataGridViewTextBoxColumn
    Friend WithEvents Monto As DataGridViewTextBoxColumn
    Friend WithEvents NroCuotas As DataGridViewTextBoxColumn
    Friend WithEvents Ruc As DataGridViewTextBoxColumn
    Friend WithEvents Proveedor As DataGridViewTextBoxColumn
    Friend WithEvents Banco As DataGridViewTextBoxColumn
    Friend WithEvents NroCuenta As DataGridViewTextBoxColumn
    Friend WithEvents Titular As DataGridViewTextBoxColumn
    Friend WithEvents Oc_Serie As DataGridViewTextBoxColumn
    Friend WithEvents Correlativo As DataGridViewTextBoxColumn
    Friend WithEvents FechaProvision As DataGridViewTextBoxColumn
    Friend WithEvents Concepto As DataGridViewTextBoxColumn
    Friend WithEvents FechaVcto As DataGridViewTextBoxColumn
    Friend WithEvents Documento As DataGridViewTextBoxColumn
    Friend WithEvents NroDoc As DataGridViewTextBoxColumn
    Friend WithEvents MotivoOc As DataGridViewTextBoxColumn
    Friend WithEvents CEgreso As DataGridViewTextBoxColumn
    Friend WithEvents TipoCuenta As DataGridViewTextBoxColumn
    Friend WithEvents TEgreso As DataGridViewTextBoxColumn
    Friend WithEvents Estado As DataGridViewTextBoxColumn
    Friend WithEvents EstPago As DataGridViewTextBoxColumn
    Friend WithEvents MotivoPed As DataGridViewTextBoxColumn
    Friend WithEvents NroPed As DataGridViewTextBoxColumn
    Friend WithEvents TipoPedido As DataGridViewTextBoxColumn
    Friend WithEvents FechaSolicita As DataGridViewTextBoxColumn
    Friend WithEvents Solicitante As DataGridViewTextBoxColumn
    Friend WithEvents Origenid As DataGridViewTextBoxColumn
    Friend WithEvents FormaPago As DataGridViewTextBoxColumn
    Friend WithEvents LblRegistros As Label
    Friend WithEvents Label18 As Label
End Class
