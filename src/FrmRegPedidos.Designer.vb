Partial Class FrmRegPedidos
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GrpDatos = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CboUnidad = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TxtOT = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CboSolicita = New System.Windows.Forms.ComboBox()
        Me.DtFecPedido = New System.Windows.Forms.DateTimePicker()
        Me.CboCOperaciones = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbldtpid = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CboPlaca = New System.Windows.Forms.ComboBox()
        Me.lblplaca = New System.Windows.Forms.Label()
        Me.TxtId = New System.Windows.Forms.TextBox()
        Me.BtnElimina = New System.Windows.Forms.Button()
        Me.BtnGuarda = New System.Windows.Forms.Button()
        Me.CboCostos = New System.Windows.Forms.ComboBox()
        Me.BtnPedidos = New System.Windows.Forms.Button()
        Me.BtnCerrar = New System.Windows.Forms.Button()
        Me.BtnModifica = New System.Windows.Forms.Button()
        Me.BtnNuevo = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GrpPedido = New System.Windows.Forms.GroupBox()
        Me.BtnSolicita = New System.Windows.Forms.Button()
        Me.BtnAnulado = New System.Windows.Forms.Button()
        Me.BtnAprobar = New System.Windows.Forms.Button()
        Me.BtnRequiere = New System.Windows.Forms.Button()
        Me.BtnOC = New System.Windows.Forms.Button()
        Me.BtnAutoriza = New System.Windows.Forms.Button()
        Me.BtnPendiente = New System.Windows.Forms.Button()
        Me.BtnCotiza = New System.Windows.Forms.Button()
        Me.BtnPedido = New System.Windows.Forms.Button()
        Me.DgvCompras = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImpAbonado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Moneda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FecAbono = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EstPago = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NroCta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DepositoA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgvPedidos = New System.Windows.Forms.DataGridView()
        Me.nrocompra = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fechasol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CCostos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Placa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NomTaller = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmpSol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Estado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.importancia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UsuarioSol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ot = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LblPLan = New System.Windows.Forms.Label()
        Me.LblIdPlan = New System.Windows.Forms.Label()
        Me.PanelOT = New System.Windows.Forms.Panel()
        Me.BtnCloseOt = New System.Windows.Forms.Button()
        Me.LstOTLoc = New System.Windows.Forms.ListView()
        Me.LstOTs = New System.Windows.Forms.ListView()
        Me.BtnCancelaOT = New System.Windows.Forms.Button()
        Me.BntOk = New System.Windows.Forms.Button()
        Me.ChkOtCerradas = New System.Windows.Forms.CheckBox()
        Me.GrpDetPedido = New System.Windows.Forms.GroupBox()
        Me.TxtDetItem = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtArticulos = New System.Windows.Forms.TextBox()
        Me.TxtPrecio = New System.Windows.Forms.TextBox()
        Me.DgvDetPedidos = New System.Windows.Forms.DataGridView()
        Me.id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cantsol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.articulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.precio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importe = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.estadodetalle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.confirm = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.detitem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.art_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BtnAdd = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxtCantidad = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtCodigo = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GrpImportancia = New System.Windows.Forms.GroupBox()
        Me.OptAlto = New System.Windows.Forms.RadioButton()
        Me.OptMedio = New System.Windows.Forms.RadioButton()
        Me.OptBajo = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtObservacion = New System.Windows.Forms.TextBox()
        Me.PnlExporta = New System.Windows.Forms.Panel()
        Me.CboRPlaca = New System.Windows.Forms.ComboBox()
        Me.ChkBuses = New System.Windows.Forms.CheckBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.LblCantidad = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.DgvConsulta = New System.Windows.Forms.DataGridView()
        Me.BtnCloseRep = New System.Windows.Forms.Button()
        Me.BtnExpRep = New System.Windows.Forms.Button()
        Me.ChkTodos = New System.Windows.Forms.CheckBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CboRepSede = New System.Windows.Forms.ComboBox()
        Me.DtpDesde = New System.Windows.Forms.DateTimePicker()
        Me.DtpHasta = New System.Windows.Forms.DateTimePicker()
        Me.BtnRepPedido = New System.Windows.Forms.Button()
        Me.PnlPendientes = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.DgvPendientes = New System.Windows.Forms.DataGridView()
        Me.LblNotAdmin = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GrpModArt = New System.Windows.Forms.GroupBox()
        Me.BtnCargar = New System.Windows.Forms.Button()
        Me.CboMoledo = New System.Windows.Forms.ComboBox()
        Me.LblIdMod = New System.Windows.Forms.Label()
        Me.CboMant = New System.Windows.Forms.ComboBox()
        Me.LblModelo = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.BtnEnvPedido = New System.Windows.Forms.Button()
        Me.GrpDatos.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GrpPedido.SuspendLayout()
        CType(Me.DgvCompras, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelOT.SuspendLayout()
        Me.GrpDetPedido.SuspendLayout()
        CType(Me.DgvDetPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpImportancia.SuspendLayout()
        Me.PnlExporta.SuspendLayout()
        CType(Me.DgvConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlPendientes.SuspendLayout()
        CType(Me.DgvPendientes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpModArt.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrpDatos
        '
        Me.GrpDatos.Controls.Add(Me.Label6)
        Me.GrpDatos.Controls.Add(Me.Label1)
        Me.GrpDatos.Controls.Add(Me.Label2)
        Me.GrpDatos.Controls.Add(Me.CboUnidad)
        Me.GrpDatos.Controls.Add(Me.Button1)
        Me.GrpDatos.Controls.Add(Me.TxtOT)
        Me.GrpDatos.Controls.Add(Me.Label10)
        Me.GrpDatos.Controls.Add(Me.CboSolicita)
        Me.GrpDatos.Controls.Add(Me.DtFecPedido)
        Me.GrpDatos.Controls.Add(Me.CboCOperaciones)
        Me.GrpDatos.Controls.Add(Me.Label4)
        Me.GrpDatos.Controls.Add(Me.lbldtpid)
        Me.GrpDatos.Controls.Add(Me.Label3)
        Me.GrpDatos.Controls.Add(Me.CboPlaca)
        Me.GrpDatos.Controls.Add(Me.lblplaca)
        Me.GrpDatos.Controls.Add(Me.TxtId)
        Me.GrpDatos.Controls.Add(Me.BtnElimina)
        Me.GrpDatos.Controls.Add(Me.BtnGuarda)
        Me.GrpDatos.Controls.Add(Me.CboCostos)
        Me.GrpDatos.Enabled = False
        Me.GrpDatos.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpDatos.Location = New System.Drawing.Point(12, -6)
        Me.GrpDatos.Name = "GrpDatos"
        Me.GrpDatos.Size = New System.Drawing.Size(1011, 93)
        Me.GrpDatos.TabIndex = 0
        Me.GrpDatos.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(94, 46)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(47, 15)
        Me.Label6.TabIndex = 43
        Me.Label6.Text = "Unidad"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(441, 45)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 15)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "Cliente"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(173, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 15)
        Me.Label2.TabIndex = 32
        Me.Label2.Text = "O.T."
        '
        'CboUnidad
        '
        Me.CboUnidad.FormattingEnabled = True
        Me.CboUnidad.Location = New System.Drawing.Point(94, 64)
        Me.CboUnidad.Name = "CboUnidad"
        Me.CboUnidad.Size = New System.Drawing.Size(69, 24)
        Me.CboUnidad.TabIndex = 33
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Crimson
        Me.Button1.Location = New System.Drawing.Point(922, 67)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(83, 25)
        Me.Button1.TabIndex = 40
        Me.Button1.Text = "&Cancelar"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TxtOT
        '
        Me.TxtOT.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOT.Location = New System.Drawing.Point(173, 64)
        Me.TxtOT.Name = "TxtOT"
        Me.TxtOT.Size = New System.Drawing.Size(68, 24)
        Me.TxtOT.TabIndex = 41
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(253, 18)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(103, 17)
        Me.Label10.TabIndex = 39
        Me.Label10.Text = "Fecha Pedido :"
        '
        'CboSolicita
        '
        Me.CboSolicita.FormattingEnabled = True
        Me.CboSolicita.Location = New System.Drawing.Point(631, 64)
        Me.CboSolicita.Name = "CboSolicita"
        Me.CboSolicita.Size = New System.Drawing.Size(279, 24)
        Me.CboSolicita.TabIndex = 39
        '
        'DtFecPedido
        '
        Me.DtFecPedido.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.DtFecPedido.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtFecPedido.Location = New System.Drawing.Point(361, 15)
        Me.DtFecPedido.Name = "DtFecPedido"
        Me.DtFecPedido.Size = New System.Drawing.Size(145, 23)
        Me.DtFecPedido.TabIndex = 38
        '
        'CboCOperaciones
        '
        Me.CboCOperaciones.FormattingEnabled = True
        Me.CboCOperaciones.Location = New System.Drawing.Point(251, 64)
        Me.CboCOperaciones.Name = "CboCOperaciones"
        Me.CboCOperaciones.Size = New System.Drawing.Size(180, 24)
        Me.CboCOperaciones.TabIndex = 37
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(631, 45)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 15)
        Me.Label4.TabIndex = 38
        Me.Label4.Text = "Solicita"
        '
        'lbldtpid
        '
        Me.lbldtpid.AutoSize = True
        Me.lbldtpid.Location = New System.Drawing.Point(512, 15)
        Me.lbldtpid.Name = "lbldtpid"
        Me.lbldtpid.Size = New System.Drawing.Size(47, 17)
        Me.lbldtpid.TabIndex = 50
        Me.lbldtpid.Text = "dtp_id"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(251, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(101, 15)
        Me.Label3.TabIndex = 36
        Me.Label3.Text = "Lugar de Trabajo"
        '
        'CboPlaca
        '
        Me.CboPlaca.FormattingEnabled = True
        Me.CboPlaca.Location = New System.Drawing.Point(4, 64)
        Me.CboPlaca.Name = "CboPlaca"
        Me.CboPlaca.Size = New System.Drawing.Size(80, 24)
        Me.CboPlaca.TabIndex = 35
        '
        'lblplaca
        '
        Me.lblplaca.AutoSize = True
        Me.lblplaca.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblplaca.Location = New System.Drawing.Point(4, 45)
        Me.lblplaca.Name = "lblplaca"
        Me.lblplaca.Size = New System.Drawing.Size(38, 15)
        Me.lblplaca.TabIndex = 34
        Me.lblplaca.Text = "Placa"
        '
        'TxtId
        '
        Me.TxtId.ForeColor = System.Drawing.Color.Red
        Me.TxtId.Location = New System.Drawing.Point(106, 15)
        Me.TxtId.Name = "TxtId"
        Me.TxtId.Size = New System.Drawing.Size(81, 23)
        Me.TxtId.TabIndex = 29
        Me.TxtId.Text = "(Automático)"
        '
        'BtnElimina
        '
        Me.BtnElimina.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnElimina.Location = New System.Drawing.Point(922, 40)
        Me.BtnElimina.Name = "BtnElimina"
        Me.BtnElimina.Size = New System.Drawing.Size(83, 25)
        Me.BtnElimina.TabIndex = 28
        Me.BtnElimina.Text = "&Borrar"
        Me.BtnElimina.UseVisualStyleBackColor = True
        '
        'BtnGuarda
        '
        Me.BtnGuarda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGuarda.Location = New System.Drawing.Point(922, 13)
        Me.BtnGuarda.Name = "BtnGuarda"
        Me.BtnGuarda.Size = New System.Drawing.Size(83, 25)
        Me.BtnGuarda.TabIndex = 27
        Me.BtnGuarda.Text = "&Guardar"
        Me.BtnGuarda.UseVisualStyleBackColor = True
        '
        'CboCostos
        '
        Me.CboCostos.Enabled = False
        Me.CboCostos.FormattingEnabled = True
        Me.CboCostos.Location = New System.Drawing.Point(441, 64)
        Me.CboCostos.Name = "CboCostos"
        Me.CboCostos.Size = New System.Drawing.Size(180, 24)
        Me.CboCostos.TabIndex = 31
        '
        'BtnPedidos
        '
        Me.BtnPedidos.Location = New System.Drawing.Point(16, 11)
        Me.BtnPedidos.Name = "BtnPedidos"
        Me.BtnPedidos.Size = New System.Drawing.Size(98, 30)
        Me.BtnPedidos.TabIndex = 2
        Me.BtnPedidos.Text = "Ver Pedidos..."
        Me.BtnPedidos.UseVisualStyleBackColor = True
        '
        'BtnCerrar
        '
        Me.BtnCerrar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCerrar.ForeColor = System.Drawing.Color.Crimson
        Me.BtnCerrar.Location = New System.Drawing.Point(7, 66)
        Me.BtnCerrar.Name = "BtnCerrar"
        Me.BtnCerrar.Size = New System.Drawing.Size(90, 30)
        Me.BtnCerrar.TabIndex = 24
        Me.BtnCerrar.Text = "&Cerrar"
        Me.BtnCerrar.UseVisualStyleBackColor = True
        '
        'BtnModifica
        '
        Me.BtnModifica.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnModifica.ForeColor = System.Drawing.Color.Coral
        Me.BtnModifica.Location = New System.Drawing.Point(7, 37)
        Me.BtnModifica.Name = "BtnModifica"
        Me.BtnModifica.Size = New System.Drawing.Size(90, 30)
        Me.BtnModifica.TabIndex = 25
        Me.BtnModifica.Text = "&Modificar"
        Me.BtnModifica.UseVisualStyleBackColor = True
        '
        'BtnNuevo
        '
        Me.BtnNuevo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNuevo.ForeColor = System.Drawing.Color.DarkCyan
        Me.BtnNuevo.Location = New System.Drawing.Point(7, 8)
        Me.BtnNuevo.Name = "BtnNuevo"
        Me.BtnNuevo.Size = New System.Drawing.Size(90, 30)
        Me.BtnNuevo.TabIndex = 26
        Me.BtnNuevo.Text = "&Nuevo"
        Me.BtnNuevo.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.BtnNuevo)
        Me.GroupBox3.Controls.Add(Me.BtnCerrar)
        Me.GroupBox3.Controls.Add(Me.BtnModifica)
        Me.GroupBox3.Location = New System.Drawing.Point(1029, -4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(104, 100)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        '
        'GrpPedido
        '
        Me.GrpPedido.Controls.Add(Me.BtnSolicita)
        Me.GrpPedido.Controls.Add(Me.BtnAnulado)
        Me.GrpPedido.Controls.Add(Me.BtnAprobar)
        Me.GrpPedido.Controls.Add(Me.BtnRequiere)
        Me.GrpPedido.Controls.Add(Me.BtnOC)
        Me.GrpPedido.Controls.Add(Me.BtnAutoriza)
        Me.GrpPedido.Controls.Add(Me.BtnPendiente)
        Me.GrpPedido.Controls.Add(Me.BtnCotiza)
        Me.GrpPedido.Controls.Add(Me.BtnPedido)
        Me.GrpPedido.Controls.Add(Me.DgvCompras)
        Me.GrpPedido.Controls.Add(Me.DgvPedidos)
        Me.GrpPedido.Controls.Add(Me.LblPLan)
        Me.GrpPedido.Controls.Add(Me.LblIdPlan)
        Me.GrpPedido.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpPedido.Location = New System.Drawing.Point(12, 87)
        Me.GrpPedido.Name = "GrpPedido"
        Me.GrpPedido.Size = New System.Drawing.Size(710, 485)
        Me.GrpPedido.TabIndex = 2
        Me.GrpPedido.TabStop = False
        Me.GrpPedido.Text = "Pedidos Pendientes"
        '
        'BtnSolicita
        '
        Me.BtnSolicita.Location = New System.Drawing.Point(87, 360)
        Me.BtnSolicita.Name = "BtnSolicita"
        Me.BtnSolicita.Size = New System.Drawing.Size(65, 23)
        Me.BtnSolicita.TabIndex = 58
        Me.BtnSolicita.Text = "PrePedido"
        Me.BtnSolicita.UseVisualStyleBackColor = True
        '
        'BtnAnulado
        '
        Me.BtnAnulado.Location = New System.Drawing.Point(501, 360)
        Me.BtnAnulado.Name = "BtnAnulado"
        Me.BtnAnulado.Size = New System.Drawing.Size(65, 23)
        Me.BtnAnulado.TabIndex = 9
        Me.BtnAnulado.Text = "Anulados"
        Me.BtnAnulado.UseVisualStyleBackColor = True
        '
        'BtnAprobar
        '
        Me.BtnAprobar.Location = New System.Drawing.Point(570, 360)
        Me.BtnAprobar.Name = "BtnAprobar"
        Me.BtnAprobar.Size = New System.Drawing.Size(126, 23)
        Me.BtnAprobar.TabIndex = 8
        Me.BtnAprobar.Text = "Aprobar Requerimiento"
        Me.BtnAprobar.UseVisualStyleBackColor = True
        Me.BtnAprobar.Visible = False
        '
        'BtnRequiere
        '
        Me.BtnRequiere.Location = New System.Drawing.Point(0, 360)
        Me.BtnRequiere.Name = "BtnRequiere"
        Me.BtnRequiere.Size = New System.Drawing.Size(83, 23)
        Me.BtnRequiere.TabIndex = 7
        Me.BtnRequiere.Text = "Solicitud"
        Me.BtnRequiere.UseVisualStyleBackColor = True
        '
        'BtnOC
        '
        Me.BtnOC.Location = New System.Drawing.Point(294, 360)
        Me.BtnOC.Name = "BtnOC"
        Me.BtnOC.Size = New System.Drawing.Size(65, 23)
        Me.BtnOC.TabIndex = 6
        Me.BtnOC.Text = "OC"
        Me.BtnOC.UseVisualStyleBackColor = True
        '
        'BtnAutoriza
        '
        Me.BtnAutoriza.Location = New System.Drawing.Point(432, 360)
        Me.BtnAutoriza.Name = "BtnAutoriza"
        Me.BtnAutoriza.Size = New System.Drawing.Size(65, 23)
        Me.BtnAutoriza.TabIndex = 5
        Me.BtnAutoriza.Text = "Autorizado"
        Me.BtnAutoriza.UseVisualStyleBackColor = True
        '
        'BtnPendiente
        '
        Me.BtnPendiente.Location = New System.Drawing.Point(363, 360)
        Me.BtnPendiente.Name = "BtnPendiente"
        Me.BtnPendiente.Size = New System.Drawing.Size(65, 23)
        Me.BtnPendiente.TabIndex = 4
        Me.BtnPendiente.Text = "Pendiente"
        Me.BtnPendiente.UseVisualStyleBackColor = True
        '
        'BtnCotiza
        '
        Me.BtnCotiza.Location = New System.Drawing.Point(225, 360)
        Me.BtnCotiza.Name = "BtnCotiza"
        Me.BtnCotiza.Size = New System.Drawing.Size(65, 23)
        Me.BtnCotiza.TabIndex = 3
        Me.BtnCotiza.Text = "Cotización"
        Me.BtnCotiza.UseVisualStyleBackColor = True
        '
        'BtnPedido
        '
        Me.BtnPedido.Location = New System.Drawing.Point(156, 360)
        Me.BtnPedido.Name = "BtnPedido"
        Me.BtnPedido.Size = New System.Drawing.Size(65, 23)
        Me.BtnPedido.TabIndex = 2
        Me.BtnPedido.Text = "Pedido"
        Me.BtnPedido.UseVisualStyleBackColor = True
        '
        'DgvCompras
        '
        Me.DgvCompras.AllowUserToAddRows = False
        Me.DgvCompras.AllowUserToDeleteRows = False
        Me.DgvCompras.AllowUserToOrderColumns = True
        Me.DgvCompras.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvCompras.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn8, Me.ImpAbonado, Me.Moneda, Me.FecAbono, Me.EstPago, Me.NroCta, Me.DepositoA})
        Me.DgvCompras.Location = New System.Drawing.Point(1, 384)
        Me.DgvCompras.Name = "DgvCompras"
        Me.DgvCompras.ReadOnly = True
        Me.DgvCompras.RowHeadersVisible = False
        Me.DgvCompras.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvCompras.Size = New System.Drawing.Size(703, 98)
        Me.DgvCompras.TabIndex = 1
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "NroOrden"
        Me.DataGridViewTextBoxColumn1.FillWeight = 70.0!
        Me.DataGridViewTextBoxColumn1.HeaderText = "Nro OC"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 70
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Estado"
        Me.DataGridViewTextBoxColumn8.FillWeight = 90.0!
        Me.DataGridViewTextBoxColumn8.HeaderText = "Estado"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 80
        '
        'ImpAbonado
        '
        Me.ImpAbonado.DataPropertyName = "Monto"
        Me.ImpAbonado.FillWeight = 70.0!
        Me.ImpAbonado.HeaderText = "Importe"
        Me.ImpAbonado.Name = "ImpAbonado"
        Me.ImpAbonado.ReadOnly = True
        Me.ImpAbonado.Width = 60
        '
        'Moneda
        '
        Me.Moneda.DataPropertyName = "Moneda"
        Me.Moneda.FillWeight = 60.0!
        Me.Moneda.HeaderText = "Moneda"
        Me.Moneda.Name = "Moneda"
        Me.Moneda.ReadOnly = True
        Me.Moneda.Width = 60
        '
        'FecAbono
        '
        Me.FecAbono.DataPropertyName = "FechaAbono"
        Me.FecAbono.HeaderText = "F. Abono"
        Me.FecAbono.Name = "FecAbono"
        Me.FecAbono.ReadOnly = True
        Me.FecAbono.Width = 75
        '
        'EstPago
        '
        Me.EstPago.DataPropertyName = "EstadoPago"
        Me.EstPago.HeaderText = "Est_Pago"
        Me.EstPago.Name = "EstPago"
        Me.EstPago.ReadOnly = True
        Me.EstPago.Width = 80
        '
        'NroCta
        '
        Me.NroCta.DataPropertyName = "Caja"
        Me.NroCta.HeaderText = "Cuenta Origen"
        Me.NroCta.Name = "NroCta"
        Me.NroCta.ReadOnly = True
        Me.NroCta.Width = 150
        '
        'DepositoA
        '
        Me.DepositoA.DataPropertyName = "DepositoA"
        Me.DepositoA.HeaderText = "Deposito A"
        Me.DepositoA.Name = "DepositoA"
        Me.DepositoA.ReadOnly = True
        Me.DepositoA.Width = 150
        '
        'DgvPedidos
        '
        Me.DgvPedidos.AllowUserToAddRows = False
        Me.DgvPedidos.AllowUserToDeleteRows = False
        Me.DgvPedidos.AllowUserToOrderColumns = True
        Me.DgvPedidos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvPedidos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.nrocompra, Me.fechasol, Me.CCostos, Me.Unidad, Me.Placa, Me.NomTaller, Me.EmpSol, Me.Estado, Me.importancia, Me.UsuarioSol, Me.ot})
        Me.DgvPedidos.Location = New System.Drawing.Point(0, 14)
        Me.DgvPedidos.Name = "DgvPedidos"
        Me.DgvPedidos.ReadOnly = True
        Me.DgvPedidos.RowHeadersVisible = False
        Me.DgvPedidos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvPedidos.Size = New System.Drawing.Size(704, 345)
        Me.DgvPedidos.TabIndex = 0
        '
        'nrocompra
        '
        Me.nrocompra.DataPropertyName = "ped_id"
        Me.nrocompra.HeaderText = "Nro Pedido"
        Me.nrocompra.Name = "nrocompra"
        Me.nrocompra.ReadOnly = True
        Me.nrocompra.Width = 50
        '
        'fechasol
        '
        Me.fechasol.DataPropertyName = "fechasol"
        Me.fechasol.HeaderText = "Fecha"
        Me.fechasol.Name = "fechasol"
        Me.fechasol.ReadOnly = True
        Me.fechasol.Width = 80
        '
        'CCostos
        '
        Me.CCostos.DataPropertyName = "CCostos"
        Me.CCostos.HeaderText = "CCostos"
        Me.CCostos.Name = "CCostos"
        Me.CCostos.ReadOnly = True
        Me.CCostos.Width = 80
        '
        'Unidad
        '
        Me.Unidad.DataPropertyName = "Unidad"
        Me.Unidad.HeaderText = "Unidad"
        Me.Unidad.Name = "Unidad"
        Me.Unidad.ReadOnly = True
        Me.Unidad.Width = 50
        '
        'Placa
        '
        Me.Placa.DataPropertyName = "Placa"
        Me.Placa.HeaderText = "Placa"
        Me.Placa.Name = "Placa"
        Me.Placa.ReadOnly = True
        Me.Placa.Width = 50
        '
        'NomTaller
        '
        Me.NomTaller.DataPropertyName = "NomTaller"
        Me.NomTaller.HeaderText = "Taller / Almacen"
        Me.NomTaller.Name = "NomTaller"
        Me.NomTaller.ReadOnly = True
        '
        'EmpSol
        '
        Me.EmpSol.DataPropertyName = "EmpSol"
        Me.EmpSol.HeaderText = "Solicitante"
        Me.EmpSol.Name = "EmpSol"
        Me.EmpSol.ReadOnly = True
        Me.EmpSol.Width = 150
        '
        'Estado
        '
        Me.Estado.DataPropertyName = "Estado"
        Me.Estado.HeaderText = "Estado"
        Me.Estado.Name = "Estado"
        Me.Estado.ReadOnly = True
        Me.Estado.Width = 80
        '
        'importancia
        '
        Me.importancia.DataPropertyName = "importancia"
        Me.importancia.HeaderText = "Prioridad"
        Me.importancia.MinimumWidth = 2
        Me.importancia.Name = "importancia"
        Me.importancia.ReadOnly = True
        Me.importancia.Visible = False
        Me.importancia.Width = 60
        '
        'UsuarioSol
        '
        Me.UsuarioSol.DataPropertyName = "UsuarioSol"
        Me.UsuarioSol.HeaderText = "Usuario"
        Me.UsuarioSol.Name = "UsuarioSol"
        Me.UsuarioSol.ReadOnly = True
        Me.UsuarioSol.Visible = False
        Me.UsuarioSol.Width = 50
        '
        'ot
        '
        Me.ot.DataPropertyName = "NroCompra"
        Me.ot.HeaderText = "OT"
        Me.ot.Name = "ot"
        Me.ot.ReadOnly = True
        Me.ot.Visible = False
        '
        'LblPLan
        '
        Me.LblPLan.AutoSize = True
        Me.LblPLan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPLan.Location = New System.Drawing.Point(609, 290)
        Me.LblPLan.Name = "LblPLan"
        Me.LblPLan.Size = New System.Drawing.Size(46, 13)
        Me.LblPLan.TabIndex = 55
        Me.LblPLan.Text = "LblPLan"
        '
        'LblIdPlan
        '
        Me.LblIdPlan.AutoSize = True
        Me.LblIdPlan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIdPlan.Location = New System.Drawing.Point(609, 303)
        Me.LblIdPlan.Name = "LblIdPlan"
        Me.LblIdPlan.Size = New System.Drawing.Size(51, 13)
        Me.LblIdPlan.TabIndex = 57
        Me.LblIdPlan.Text = "LblIdPlan"
        '
        'PanelOT
        '
        Me.PanelOT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PanelOT.Controls.Add(Me.BtnCloseOt)
        Me.PanelOT.Controls.Add(Me.LstOTLoc)
        Me.PanelOT.Controls.Add(Me.LstOTs)
        Me.PanelOT.Controls.Add(Me.BtnCancelaOT)
        Me.PanelOT.Controls.Add(Me.BntOk)
        Me.PanelOT.Controls.Add(Me.ChkOtCerradas)
        Me.PanelOT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelOT.Location = New System.Drawing.Point(186, 85)
        Me.PanelOT.Name = "PanelOT"
        Me.PanelOT.Size = New System.Drawing.Size(175, 361)
        Me.PanelOT.TabIndex = 1
        Me.PanelOT.Visible = False
        '
        'BtnCloseOt
        '
        Me.BtnCloseOt.BackColor = System.Drawing.Color.Red
        Me.BtnCloseOt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCloseOt.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.BtnCloseOt.Location = New System.Drawing.Point(141, 3)
        Me.BtnCloseOt.Name = "BtnCloseOt"
        Me.BtnCloseOt.Size = New System.Drawing.Size(31, 23)
        Me.BtnCloseOt.TabIndex = 51
        Me.BtnCloseOt.Text = "X"
        Me.BtnCloseOt.UseVisualStyleBackColor = False
        '
        'LstOTLoc
        '
        Me.LstOTLoc.HideSelection = False
        Me.LstOTLoc.Location = New System.Drawing.Point(5, 28)
        Me.LstOTLoc.Name = "LstOTLoc"
        Me.LstOTLoc.Size = New System.Drawing.Size(165, 23)
        Me.LstOTLoc.TabIndex = 47
        Me.LstOTLoc.UseCompatibleStateImageBehavior = False
        Me.LstOTLoc.View = System.Windows.Forms.View.SmallIcon
        '
        'LstOTs
        '
        Me.LstOTs.HideSelection = False
        Me.LstOTs.Location = New System.Drawing.Point(5, 50)
        Me.LstOTs.Name = "LstOTs"
        Me.LstOTs.Size = New System.Drawing.Size(165, 278)
        Me.LstOTs.TabIndex = 46
        Me.LstOTs.UseCompatibleStateImageBehavior = False
        Me.LstOTs.View = System.Windows.Forms.View.SmallIcon
        '
        'BtnCancelaOT
        '
        Me.BtnCancelaOT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCancelaOT.Location = New System.Drawing.Point(94, 330)
        Me.BtnCancelaOT.Name = "BtnCancelaOT"
        Me.BtnCancelaOT.Size = New System.Drawing.Size(65, 25)
        Me.BtnCancelaOT.TabIndex = 45
        Me.BtnCancelaOT.Text = "&Cancelar"
        Me.BtnCancelaOT.UseVisualStyleBackColor = True
        '
        'BntOk
        '
        Me.BntOk.Enabled = False
        Me.BntOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BntOk.Location = New System.Drawing.Point(13, 330)
        Me.BntOk.Name = "BntOk"
        Me.BntOk.Size = New System.Drawing.Size(66, 25)
        Me.BntOk.TabIndex = 44
        Me.BntOk.Text = "&OK"
        Me.BntOk.UseVisualStyleBackColor = True
        Me.BntOk.Visible = False
        '
        'ChkOtCerradas
        '
        Me.ChkOtCerradas.AutoSize = True
        Me.ChkOtCerradas.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkOtCerradas.Location = New System.Drawing.Point(11, 5)
        Me.ChkOtCerradas.Name = "ChkOtCerradas"
        Me.ChkOtCerradas.Size = New System.Drawing.Size(109, 21)
        Me.ChkOtCerradas.TabIndex = 1
        Me.ChkOtCerradas.Text = "OT Cerradas"
        Me.ChkOtCerradas.UseVisualStyleBackColor = True
        '
        'GrpDetPedido
        '
        Me.GrpDetPedido.Controls.Add(Me.TxtDetItem)
        Me.GrpDetPedido.Controls.Add(Me.Label11)
        Me.GrpDetPedido.Controls.Add(Me.TxtArticulos)
        Me.GrpDetPedido.Controls.Add(Me.TxtPrecio)
        Me.GrpDetPedido.Controls.Add(Me.DgvDetPedidos)
        Me.GrpDetPedido.Controls.Add(Me.BtnAdd)
        Me.GrpDetPedido.Controls.Add(Me.Label9)
        Me.GrpDetPedido.Controls.Add(Me.TxtCantidad)
        Me.GrpDetPedido.Controls.Add(Me.Label8)
        Me.GrpDetPedido.Controls.Add(Me.TxtCodigo)
        Me.GrpDetPedido.Controls.Add(Me.Label7)
        Me.GrpDetPedido.Enabled = False
        Me.GrpDetPedido.Location = New System.Drawing.Point(722, 151)
        Me.GrpDetPedido.Name = "GrpDetPedido"
        Me.GrpDetPedido.Size = New System.Drawing.Size(411, 318)
        Me.GrpDetPedido.TabIndex = 3
        Me.GrpDetPedido.TabStop = False
        '
        'TxtDetItem
        '
        Me.TxtDetItem.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.TxtDetItem.Location = New System.Drawing.Point(6, 53)
        Me.TxtDetItem.Multiline = True
        Me.TxtDetItem.Name = "TxtDetItem"
        Me.TxtDetItem.Size = New System.Drawing.Size(401, 40)
        Me.TxtDetItem.TabIndex = 49
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(318, 10)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(39, 13)
        Me.Label11.TabIndex = 48
        Me.Label11.Text = "P. Unit"
        '
        'TxtArticulos
        '
        Me.TxtArticulos.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtArticulos.Location = New System.Drawing.Point(47, 24)
        Me.TxtArticulos.Name = "TxtArticulos"
        Me.TxtArticulos.Size = New System.Drawing.Size(235, 24)
        Me.TxtArticulos.TabIndex = 44
        '
        'TxtPrecio
        '
        Me.TxtPrecio.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPrecio.Location = New System.Drawing.Point(318, 23)
        Me.TxtPrecio.Name = "TxtPrecio"
        Me.TxtPrecio.Size = New System.Drawing.Size(50, 26)
        Me.TxtPrecio.TabIndex = 47
        '
        'DgvDetPedidos
        '
        Me.DgvDetPedidos.AllowUserToAddRows = False
        Me.DgvDetPedidos.AllowUserToDeleteRows = False
        Me.DgvDetPedidos.AllowUserToOrderColumns = True
        Me.DgvDetPedidos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvDetPedidos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id, Me.cantsol, Me.articulo, Me.precio, Me.Importe, Me.estadodetalle, Me.confirm, Me.detitem, Me.art_id})
        Me.DgvDetPedidos.Location = New System.Drawing.Point(5, 100)
        Me.DgvDetPedidos.Name = "DgvDetPedidos"
        Me.DgvDetPedidos.ReadOnly = True
        Me.DgvDetPedidos.RowHeadersVisible = False
        Me.DgvDetPedidos.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DgvDetPedidos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvDetPedidos.Size = New System.Drawing.Size(404, 212)
        Me.DgvDetPedidos.TabIndex = 1
        '
        'id
        '
        Me.id.DataPropertyName = "dtp_id"
        Me.id.HeaderText = "id"
        Me.id.MinimumWidth = 2
        Me.id.Name = "id"
        Me.id.ReadOnly = True
        Me.id.Width = 2
        '
        'cantsol
        '
        Me.cantsol.DataPropertyName = "cantsol"
        Me.cantsol.HeaderText = "Cant"
        Me.cantsol.Name = "cantsol"
        Me.cantsol.ReadOnly = True
        Me.cantsol.Width = 40
        '
        'articulo
        '
        Me.articulo.DataPropertyName = "Articulo"
        Me.articulo.HeaderText = "Articulo"
        Me.articulo.Name = "articulo"
        Me.articulo.ReadOnly = True
        Me.articulo.Width = 140
        '
        'precio
        '
        Me.precio.DataPropertyName = "precio"
        Me.precio.HeaderText = "Precio"
        Me.precio.Name = "precio"
        Me.precio.ReadOnly = True
        Me.precio.Width = 50
        '
        'Importe
        '
        Me.Importe.DataPropertyName = "Importe"
        Me.Importe.HeaderText = "Importe"
        Me.Importe.Name = "Importe"
        Me.Importe.ReadOnly = True
        Me.Importe.Width = 50
        '
        'estadodetalle
        '
        Me.estadodetalle.DataPropertyName = "estadodetalle"
        Me.estadodetalle.HeaderText = "Estado"
        Me.estadodetalle.Name = "estadodetalle"
        Me.estadodetalle.ReadOnly = True
        Me.estadodetalle.Width = 70
        '
        'confirm
        '
        Me.confirm.HeaderText = "Chk"
        Me.confirm.Name = "confirm"
        Me.confirm.ReadOnly = True
        Me.confirm.Text = "X"
        Me.confirm.Width = 30
        '
        'detitem
        '
        Me.detitem.DataPropertyName = "DetItem"
        Me.detitem.HeaderText = "Detalle Item"
        Me.detitem.MinimumWidth = 2
        Me.detitem.Name = "detitem"
        Me.detitem.ReadOnly = True
        Me.detitem.Width = 2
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
        'BtnAdd
        '
        Me.BtnAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAdd.Location = New System.Drawing.Point(367, 23)
        Me.BtnAdd.Name = "BtnAdd"
        Me.BtnAdd.Size = New System.Drawing.Size(41, 25)
        Me.BtnAdd.TabIndex = 38
        Me.BtnAdd.Text = "<<"
        Me.BtnAdd.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(283, 10)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(29, 13)
        Me.Label9.TabIndex = 46
        Me.Label9.Text = "Cant"
        '
        'TxtCantidad
        '
        Me.TxtCantidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCantidad.Location = New System.Drawing.Point(283, 23)
        Me.TxtCantidad.Name = "TxtCantidad"
        Me.TxtCantidad.Size = New System.Drawing.Size(35, 26)
        Me.TxtCantidad.TabIndex = 45
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(5, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(26, 13)
        Me.Label8.TabIndex = 42
        Me.Label8.Text = "Cod"
        '
        'TxtCodigo
        '
        Me.TxtCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodigo.Location = New System.Drawing.Point(5, 23)
        Me.TxtCodigo.Name = "TxtCodigo"
        Me.TxtCodigo.Size = New System.Drawing.Size(42, 26)
        Me.TxtCodigo.TabIndex = 41
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(47, 10)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(101, 13)
        Me.Label7.TabIndex = 43
        Me.Label7.Text = "Articulos / Servicios"
        '
        'GrpImportancia
        '
        Me.GrpImportancia.Controls.Add(Me.OptAlto)
        Me.GrpImportancia.Controls.Add(Me.OptMedio)
        Me.GrpImportancia.Controls.Add(Me.OptBajo)
        Me.GrpImportancia.Enabled = False
        Me.GrpImportancia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpImportancia.Location = New System.Drawing.Point(729, 86)
        Me.GrpImportancia.Name = "GrpImportancia"
        Me.GrpImportancia.Size = New System.Drawing.Size(294, 39)
        Me.GrpImportancia.TabIndex = 4
        Me.GrpImportancia.TabStop = False
        Me.GrpImportancia.Text = "Prioridad"
        '
        'OptAlto
        '
        Me.OptAlto.AutoSize = True
        Me.OptAlto.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptAlto.ForeColor = System.Drawing.Color.Red
        Me.OptAlto.Location = New System.Drawing.Point(222, 13)
        Me.OptAlto.Name = "OptAlto"
        Me.OptAlto.Size = New System.Drawing.Size(54, 21)
        Me.OptAlto.TabIndex = 2
        Me.OptAlto.Text = "Alto"
        Me.OptAlto.UseVisualStyleBackColor = True
        '
        'OptMedio
        '
        Me.OptMedio.AutoSize = True
        Me.OptMedio.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptMedio.ForeColor = System.Drawing.Color.ForestGreen
        Me.OptMedio.Location = New System.Drawing.Point(119, 13)
        Me.OptMedio.Name = "OptMedio"
        Me.OptMedio.Size = New System.Drawing.Size(69, 21)
        Me.OptMedio.TabIndex = 1
        Me.OptMedio.Text = "Medio"
        Me.OptMedio.UseVisualStyleBackColor = True
        '
        'OptBajo
        '
        Me.OptBajo.AutoSize = True
        Me.OptBajo.Checked = True
        Me.OptBajo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptBajo.ForeColor = System.Drawing.Color.Black
        Me.OptBajo.Location = New System.Drawing.Point(8, 13)
        Me.OptBajo.Name = "OptBajo"
        Me.OptBajo.Size = New System.Drawing.Size(77, 21)
        Me.OptBajo.TabIndex = 0
        Me.OptBajo.TabStop = True
        Me.OptBajo.Text = "Normal"
        Me.OptBajo.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(730, 472)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 13)
        Me.Label5.TabIndex = 46
        Me.Label5.Text = "Observaciones"
        '
        'TxtObservacion
        '
        Me.TxtObservacion.Enabled = False
        Me.TxtObservacion.Location = New System.Drawing.Point(728, 488)
        Me.TxtObservacion.Multiline = True
        Me.TxtObservacion.Name = "TxtObservacion"
        Me.TxtObservacion.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtObservacion.Size = New System.Drawing.Size(217, 81)
        Me.TxtObservacion.TabIndex = 45
        '
        'PnlExporta
        '
        Me.PnlExporta.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PnlExporta.Controls.Add(Me.CboRPlaca)
        Me.PnlExporta.Controls.Add(Me.ChkBuses)
        Me.PnlExporta.Controls.Add(Me.Label17)
        Me.PnlExporta.Controls.Add(Me.LblCantidad)
        Me.PnlExporta.Controls.Add(Me.Label15)
        Me.PnlExporta.Controls.Add(Me.DgvConsulta)
        Me.PnlExporta.Controls.Add(Me.BtnCloseRep)
        Me.PnlExporta.Controls.Add(Me.BtnExpRep)
        Me.PnlExporta.Controls.Add(Me.ChkTodos)
        Me.PnlExporta.Controls.Add(Me.Label14)
        Me.PnlExporta.Controls.Add(Me.Label13)
        Me.PnlExporta.Controls.Add(Me.Label12)
        Me.PnlExporta.Controls.Add(Me.CboRepSede)
        Me.PnlExporta.Controls.Add(Me.DtpDesde)
        Me.PnlExporta.Controls.Add(Me.DtpHasta)
        Me.PnlExporta.Location = New System.Drawing.Point(1149, 20)
        Me.PnlExporta.Name = "PnlExporta"
        Me.PnlExporta.Size = New System.Drawing.Size(179, 262)
        Me.PnlExporta.TabIndex = 47
        Me.PnlExporta.Visible = False
        '
        'CboRPlaca
        '
        Me.CboRPlaca.FormattingEnabled = True
        Me.CboRPlaca.Location = New System.Drawing.Point(90, 118)
        Me.CboRPlaca.Name = "CboRPlaca"
        Me.CboRPlaca.Size = New System.Drawing.Size(83, 21)
        Me.CboRPlaca.TabIndex = 56
        '
        'ChkBuses
        '
        Me.ChkBuses.AutoSize = True
        Me.ChkBuses.Checked = True
        Me.ChkBuses.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkBuses.Location = New System.Drawing.Point(7, 120)
        Me.ChkBuses.Name = "ChkBuses"
        Me.ChkBuses.Size = New System.Drawing.Size(88, 17)
        Me.ChkBuses.TabIndex = 57
        Me.ChkBuses.Text = "Todos Buses"
        Me.ChkBuses.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(87, 101)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(34, 13)
        Me.Label17.TabIndex = 55
        Me.Label17.Text = "Placa"
        '
        'LblCantidad
        '
        Me.LblCantidad.AutoSize = True
        Me.LblCantidad.Location = New System.Drawing.Point(120, 239)
        Me.LblCantidad.Name = "LblCantidad"
        Me.LblCantidad.Size = New System.Drawing.Size(43, 13)
        Me.LblCantidad.TabIndex = 53
        Me.LblCantidad.Text = "000000"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(10, 238)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(111, 13)
        Me.Label15.TabIndex = 52
        Me.Label15.Text = "Nro de Coincidencias:"
        '
        'DgvConsulta
        '
        Me.DgvConsulta.AllowUserToAddRows = False
        Me.DgvConsulta.AllowUserToDeleteRows = False
        Me.DgvConsulta.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvConsulta.ColumnHeadersVisible = False
        Me.DgvConsulta.Location = New System.Drawing.Point(10, 261)
        Me.DgvConsulta.Name = "DgvConsulta"
        Me.DgvConsulta.ReadOnly = True
        Me.DgvConsulta.Size = New System.Drawing.Size(157, 150)
        Me.DgvConsulta.TabIndex = 51
        '
        'BtnCloseRep
        '
        Me.BtnCloseRep.BackColor = System.Drawing.Color.Red
        Me.BtnCloseRep.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCloseRep.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.BtnCloseRep.Location = New System.Drawing.Point(144, 3)
        Me.BtnCloseRep.Name = "BtnCloseRep"
        Me.BtnCloseRep.Size = New System.Drawing.Size(31, 23)
        Me.BtnCloseRep.TabIndex = 50
        Me.BtnCloseRep.Text = "X"
        Me.BtnCloseRep.UseVisualStyleBackColor = False
        '
        'BtnExpRep
        '
        Me.BtnExpRep.Location = New System.Drawing.Point(15, 208)
        Me.BtnExpRep.Name = "BtnExpRep"
        Me.BtnExpRep.Size = New System.Drawing.Size(149, 23)
        Me.BtnExpRep.TabIndex = 49
        Me.BtnExpRep.Text = "Exportar Reporte"
        Me.BtnExpRep.UseVisualStyleBackColor = True
        '
        'ChkTodos
        '
        Me.ChkTodos.AutoSize = True
        Me.ChkTodos.Checked = True
        Me.ChkTodos.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkTodos.Location = New System.Drawing.Point(15, 190)
        Me.ChkTodos.Name = "ChkTodos"
        Me.ChkTodos.Size = New System.Drawing.Size(56, 17)
        Me.ChkTodos.TabIndex = 45
        Me.ChkTodos.Text = "Todos"
        Me.ChkTodos.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 151)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(153, 13)
        Me.Label14.TabIndex = 44
        Me.Label14.Text = "Taller / Centro de Operaciones"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(13, 58)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(41, 13)
        Me.Label13.TabIndex = 43
        Me.Label13.Text = "Hasta :"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(13, 11)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(44, 13)
        Me.Label12.TabIndex = 42
        Me.Label12.Text = "Desde :"
        '
        'CboRepSede
        '
        Me.CboRepSede.FormattingEnabled = True
        Me.CboRepSede.Location = New System.Drawing.Point(14, 166)
        Me.CboRepSede.Name = "CboRepSede"
        Me.CboRepSede.Size = New System.Drawing.Size(150, 21)
        Me.CboRepSede.TabIndex = 41
        '
        'DtpDesde
        '
        Me.DtpDesde.CustomFormat = "dd/MM/yyyy"
        Me.DtpDesde.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpDesde.Location = New System.Drawing.Point(13, 28)
        Me.DtpDesde.Name = "DtpDesde"
        Me.DtpDesde.Size = New System.Drawing.Size(96, 20)
        Me.DtpDesde.TabIndex = 40
        '
        'DtpHasta
        '
        Me.DtpHasta.CustomFormat = "dd/MM/yyyy"
        Me.DtpHasta.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpHasta.Location = New System.Drawing.Point(13, 75)
        Me.DtpHasta.Name = "DtpHasta"
        Me.DtpHasta.Size = New System.Drawing.Size(96, 20)
        Me.DtpHasta.TabIndex = 39
        '
        'BtnRepPedido
        '
        Me.BtnRepPedido.Location = New System.Drawing.Point(780, 16)
        Me.BtnRepPedido.Name = "BtnRepPedido"
        Me.BtnRepPedido.Size = New System.Drawing.Size(149, 23)
        Me.BtnRepPedido.TabIndex = 48
        Me.BtnRepPedido.Text = "Reporte Estado Pedido"
        Me.BtnRepPedido.UseVisualStyleBackColor = True
        '
        'PnlPendientes
        '
        Me.PnlPendientes.BackColor = System.Drawing.Color.Yellow
        Me.PnlPendientes.Controls.Add(Me.Button2)
        Me.PnlPendientes.Controls.Add(Me.DgvPendientes)
        Me.PnlPendientes.Location = New System.Drawing.Point(1149, 287)
        Me.PnlPendientes.Name = "PnlPendientes"
        Me.PnlPendientes.Size = New System.Drawing.Size(328, 176)
        Me.PnlPendientes.TabIndex = 9
        Me.PnlPendientes.Visible = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Red
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button2.Location = New System.Drawing.Point(261, 148)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(62, 25)
        Me.Button2.TabIndex = 52
        Me.Button2.Text = "Cerrar"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'DgvPendientes
        '
        Me.DgvPendientes.AllowUserToAddRows = False
        Me.DgvPendientes.AllowUserToDeleteRows = False
        Me.DgvPendientes.AllowUserToOrderColumns = True
        Me.DgvPendientes.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DgvPendientes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvPendientes.Location = New System.Drawing.Point(7, 5)
        Me.DgvPendientes.Name = "DgvPendientes"
        Me.DgvPendientes.ReadOnly = True
        Me.DgvPendientes.RowHeadersVisible = False
        Me.DgvPendientes.Size = New System.Drawing.Size(315, 143)
        Me.DgvPendientes.TabIndex = 0
        '
        'LblNotAdmin
        '
        Me.LblNotAdmin.Enabled = False
        Me.LblNotAdmin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNotAdmin.Location = New System.Drawing.Point(951, 488)
        Me.LblNotAdmin.Multiline = True
        Me.LblNotAdmin.Name = "LblNotAdmin"
        Me.LblNotAdmin.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.LblNotAdmin.Size = New System.Drawing.Size(181, 81)
        Me.LblNotAdmin.TabIndex = 49
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(951, 472)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(35, 13)
        Me.Label16.TabIndex = 50
        Me.Label16.Text = "Notas"
        '
        'GrpModArt
        '
        Me.GrpModArt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.GrpModArt.Controls.Add(Me.BtnCargar)
        Me.GrpModArt.Controls.Add(Me.CboMoledo)
        Me.GrpModArt.Controls.Add(Me.LblIdMod)
        Me.GrpModArt.Controls.Add(Me.CboMant)
        Me.GrpModArt.Controls.Add(Me.LblModelo)
        Me.GrpModArt.Controls.Add(Me.Label19)
        Me.GrpModArt.Controls.Add(Me.Label18)
        Me.GrpModArt.Enabled = False
        Me.GrpModArt.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpModArt.Location = New System.Drawing.Point(729, 121)
        Me.GrpModArt.Name = "GrpModArt"
        Me.GrpModArt.Size = New System.Drawing.Size(402, 40)
        Me.GrpModArt.TabIndex = 5
        Me.GrpModArt.TabStop = False
        '
        'BtnCargar
        '
        Me.BtnCargar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCargar.Location = New System.Drawing.Point(336, 9)
        Me.BtnCargar.Name = "BtnCargar"
        Me.BtnCargar.Size = New System.Drawing.Size(60, 26)
        Me.BtnCargar.TabIndex = 49
        Me.BtnCargar.Text = "Cargar"
        Me.BtnCargar.UseVisualStyleBackColor = True
        '
        'CboMoledo
        '
        Me.CboMoledo.Enabled = False
        Me.CboMoledo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboMoledo.FormattingEnabled = True
        Me.CboMoledo.Location = New System.Drawing.Point(53, 12)
        Me.CboMoledo.Name = "CboMoledo"
        Me.CboMoledo.Size = New System.Drawing.Size(172, 21)
        Me.CboMoledo.TabIndex = 52
        '
        'LblIdMod
        '
        Me.LblIdMod.AutoSize = True
        Me.LblIdMod.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIdMod.Location = New System.Drawing.Point(115, 17)
        Me.LblIdMod.Name = "LblIdMod"
        Me.LblIdMod.Size = New System.Drawing.Size(51, 13)
        Me.LblIdMod.TabIndex = 56
        Me.LblIdMod.Text = "LblIdMod"
        '
        'CboMant
        '
        Me.CboMant.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboMant.FormattingEnabled = True
        Me.CboMant.Location = New System.Drawing.Point(264, 12)
        Me.CboMant.Name = "CboMant"
        Me.CboMant.Size = New System.Drawing.Size(67, 21)
        Me.CboMant.TabIndex = 54
        '
        'LblModelo
        '
        Me.LblModelo.AutoSize = True
        Me.LblModelo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblModelo.Location = New System.Drawing.Point(50, 16)
        Me.LblModelo.Name = "LblModelo"
        Me.LblModelo.Size = New System.Drawing.Size(56, 13)
        Me.LblModelo.TabIndex = 55
        Me.LblModelo.Text = "LblModelo"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(6, 16)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(45, 13)
        Me.Label19.TabIndex = 51
        Me.Label19.Text = "Modelo:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(233, 16)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(26, 13)
        Me.Label18.TabIndex = 53
        Me.Label18.Text = "PM:"
        '
        'BtnEnvPedido
        '
        Me.BtnEnvPedido.BackColor = System.Drawing.Color.Coral
        Me.BtnEnvPedido.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEnvPedido.ForeColor = System.Drawing.Color.Transparent
        Me.BtnEnvPedido.Location = New System.Drawing.Point(1032, 97)
        Me.BtnEnvPedido.Name = "BtnEnvPedido"
        Me.BtnEnvPedido.Size = New System.Drawing.Size(100, 30)
        Me.BtnEnvPedido.TabIndex = 51
        Me.BtnEnvPedido.Text = "Enviar Pedido"
        Me.BtnEnvPedido.UseVisualStyleBackColor = False
        '
        'FrmRegPedidos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DodgerBlue
        Me.ClientSize = New System.Drawing.Size(1138, 573)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.PanelOT)
        Me.Controls.Add(Me.BtnEnvPedido)
        Me.Controls.Add(Me.PnlExporta)
        Me.Controls.Add(Me.GrpImportancia)
        Me.Controls.Add(Me.GrpModArt)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.LblNotAdmin)
        Me.Controls.Add(Me.PnlPendientes)
        Me.Controls.Add(Me.BtnRepPedido)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TxtObservacion)
        Me.Controls.Add(Me.BtnPedidos)
        Me.Controls.Add(Me.GrpPedido)
        Me.Controls.Add(Me.GrpDetPedido)
        Me.Controls.Add(Me.GrpDatos)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(119, 73)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmRegPedidos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Formulario Registro de Pedidos"
        Me.GrpDatos.ResumeLayout(False)
        Me.GrpDatos.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GrpPedido.ResumeLayout(False)
        Me.GrpPedido.PerformLayout()
        CType(Me.DgvCompras, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelOT.ResumeLayout(False)
        Me.PanelOT.PerformLayout()
        Me.GrpDetPedido.ResumeLayout(False)
        Me.GrpDetPedido.PerformLayout()
        CType(Me.DgvDetPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpImportancia.ResumeLayout(False)
        Me.GrpImportancia.PerformLayout()
        Me.PnlExporta.ResumeLayout(False)
        Me.PnlExporta.PerformLayout()
        CType(Me.DgvConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlPendientes.ResumeLayout(False)
        CType(Me.DgvPendientes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpModArt.ResumeLayout(False)
        Me.GrpModArt.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
