<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRegCombustible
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.BtnConsultar = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.BtnCombustible = New System.Windows.Forms.Button()
        Me.ChkTodosReg = New System.Windows.Forms.CheckBox()
        Me.BtnNuevo = New System.Windows.Forms.Button()
        Me.BtnGuardar = New System.Windows.Forms.Button()
        Me.BtnCerrar = New System.Windows.Forms.Button()
        Me.BtnModifica = New System.Windows.Forms.Button()
        Me.BtnVerReg = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TxtCantGal = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TxtMontoTotal = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TxtTunidades = New System.Windows.Forms.TextBox()
        Me.PnlIngreso = New System.Windows.Forms.Panel()
        Me.GrpEdit1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TxtCorrelativo = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.DtpFecha = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CboProveedor = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtUnidad = New System.Windows.Forms.TextBox()
        Me.TxtPlaca = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtCantidad = New System.Windows.Forms.TextBox()
        Me.TxtPrecio = New System.Windows.Forms.TextBox()
        Me.TxtKM = New System.Windows.Forms.TextBox()
        Me.GrpConsulta = New System.Windows.Forms.GroupBox()
        Me.CboUsuario = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.CboPlaca = New System.Windows.Forms.ComboBox()
        Me.BtnExporta = New System.Windows.Forms.Button()
        Me.BtnConsulta = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.CboBuscaProvedor = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.DtpHasta = New System.Windows.Forms.DateTimePicker()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.DtpDesde = New System.Windows.Forms.DateTimePicker()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GrpEdit2 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtNumDoc = New System.Windows.Forms.TextBox()
        Me.CboTipoDoc = New System.Windows.Forms.ComboBox()
        Me.GrpEdit3 = New System.Windows.Forms.GroupBox()
        Me.LblCcostos = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CboCCostos = New System.Windows.Forms.ComboBox()
        Me.CboLocal = New System.Windows.Forms.ComboBox()
        Me.CboRegistrado = New System.Windows.Forms.ComboBox()
        Me.GrpCombustible = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.LblNroUnidades = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TxtMax = New System.Windows.Forms.TextBox()
        Me.TxtMin = New System.Windows.Forms.TextBox()
        Me.BtnVer = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.DgvCombustible = New System.Windows.Forms.DataGridView()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PnlImporta = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.DgvDatExport = New System.Windows.Forms.DataGridView()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.BtnGuardarDatos = New System.Windows.Forms.Button()
        Me.BtnCargarDatos = New System.Windows.Forms.Button()
        Me.DgvConsumos = New System.Windows.Forms.DataGridView()
        Me.Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Fecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Hora = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Placa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cantidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Precio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importe = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Proveedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Usuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CCostos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Km = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.PnlIngreso.SuspendLayout()
        Me.GrpEdit1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GrpConsulta.SuspendLayout()
        Me.GrpEdit2.SuspendLayout()
        Me.GrpEdit3.SuspendLayout()
        Me.GrpCombustible.SuspendLayout()
        CType(Me.DgvCombustible, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.PnlImporta.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.DgvDatExport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.DgvConsumos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.GroupBox5)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(1033, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(152, 562)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.BtnConsultar)
        Me.GroupBox4.Controls.Add(Me.Button1)
        Me.GroupBox4.Controls.Add(Me.BtnCombustible)
        Me.GroupBox4.Controls.Add(Me.ChkTodosReg)
        Me.GroupBox4.Controls.Add(Me.BtnNuevo)
        Me.GroupBox4.Controls.Add(Me.BtnGuardar)
        Me.GroupBox4.Controls.Add(Me.BtnCerrar)
        Me.GroupBox4.Controls.Add(Me.BtnModifica)
        Me.GroupBox4.Controls.Add(Me.BtnVerReg)
        Me.GroupBox4.Location = New System.Drawing.Point(7, -7)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Size = New System.Drawing.Size(138, 377)
        Me.GroupBox4.TabIndex = 8
        Me.GroupBox4.TabStop = False
        '
        'BtnConsultar
        '
        Me.BtnConsultar.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnConsultar.Location = New System.Drawing.Point(15, 123)
        Me.BtnConsultar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnConsultar.Name = "BtnConsultar"
        Me.BtnConsultar.Size = New System.Drawing.Size(110, 30)
        Me.BtnConsultar.TabIndex = 96
        Me.BtnConsultar.Text = "&Consultar"
        Me.BtnConsultar.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(12, 161)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(110, 30)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "&Importar"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'BtnCombustible
        '
        Me.BtnCombustible.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCombustible.Location = New System.Drawing.Point(7, 279)
        Me.BtnCombustible.Name = "BtnCombustible"
        Me.BtnCombustible.Size = New System.Drawing.Size(121, 44)
        Me.BtnCombustible.TabIndex = 95
        Me.BtnCombustible.Text = "Ver Registros" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Combustible"
        Me.BtnCombustible.UseVisualStyleBackColor = True
        '
        'ChkTodosReg
        '
        Me.ChkTodosReg.AutoSize = True
        Me.ChkTodosReg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkTodosReg.Location = New System.Drawing.Point(8, 256)
        Me.ChkTodosReg.Name = "ChkTodosReg"
        Me.ChkTodosReg.Size = New System.Drawing.Size(129, 19)
        Me.ChkTodosReg.TabIndex = 5
        Me.ChkTodosReg.Text = "Todos los registros"
        Me.ChkTodosReg.UseVisualStyleBackColor = True
        '
        'BtnNuevo
        '
        Me.BtnNuevo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNuevo.Location = New System.Drawing.Point(15, 18)
        Me.BtnNuevo.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnNuevo.Name = "BtnNuevo"
        Me.BtnNuevo.Size = New System.Drawing.Size(110, 30)
        Me.BtnNuevo.TabIndex = 0
        Me.BtnNuevo.Text = "&Nuevo"
        Me.BtnNuevo.UseVisualStyleBackColor = True
        '
        'BtnGuardar
        '
        Me.BtnGuardar.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGuardar.Location = New System.Drawing.Point(15, 52)
        Me.BtnGuardar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnGuardar.Name = "BtnGuardar"
        Me.BtnGuardar.Size = New System.Drawing.Size(110, 30)
        Me.BtnGuardar.TabIndex = 4
        Me.BtnGuardar.Text = "&Guardar"
        Me.BtnGuardar.UseVisualStyleBackColor = True
        '
        'BtnCerrar
        '
        Me.BtnCerrar.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCerrar.Location = New System.Drawing.Point(12, 330)
        Me.BtnCerrar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnCerrar.Name = "BtnCerrar"
        Me.BtnCerrar.Size = New System.Drawing.Size(110, 30)
        Me.BtnCerrar.TabIndex = 1
        Me.BtnCerrar.Text = "&Cerrar"
        Me.BtnCerrar.UseVisualStyleBackColor = True
        '
        'BtnModifica
        '
        Me.BtnModifica.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnModifica.Location = New System.Drawing.Point(15, 86)
        Me.BtnModifica.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnModifica.Name = "BtnModifica"
        Me.BtnModifica.Size = New System.Drawing.Size(110, 30)
        Me.BtnModifica.TabIndex = 3
        Me.BtnModifica.Text = "&Modificar"
        Me.BtnModifica.UseVisualStyleBackColor = True
        '
        'BtnVerReg
        '
        Me.BtnVerReg.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnVerReg.Location = New System.Drawing.Point(15, 217)
        Me.BtnVerReg.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnVerReg.Name = "BtnVerReg"
        Me.BtnVerReg.Size = New System.Drawing.Size(110, 30)
        Me.BtnVerReg.TabIndex = 2
        Me.BtnVerReg.Text = "Ver &Registros"
        Me.BtnVerReg.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label15)
        Me.GroupBox5.Controls.Add(Me.TxtCantGal)
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.GroupBox5.Controls.Add(Me.TxtMontoTotal)
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.TxtTunidades)
        Me.GroupBox5.Location = New System.Drawing.Point(10, 378)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Size = New System.Drawing.Size(138, 177)
        Me.GroupBox5.TabIndex = 9
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Resumenes"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(21, 73)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(98, 17)
        Me.Label15.TabIndex = 24
        Me.Label15.Text = "Cant. Galones"
        '
        'TxtCantGal
        '
        Me.TxtCantGal.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCantGal.Location = New System.Drawing.Point(12, 93)
        Me.TxtCantGal.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCantGal.Name = "TxtCantGal"
        Me.TxtCantGal.Size = New System.Drawing.Size(116, 23)
        Me.TxtCantGal.TabIndex = 23
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(29, 123)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(83, 17)
        Me.Label14.TabIndex = 22
        Me.Label14.Text = "Monto Total"
        '
        'TxtMontoTotal
        '
        Me.TxtMontoTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMontoTotal.Location = New System.Drawing.Point(12, 143)
        Me.TxtMontoTotal.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtMontoTotal.Name = "TxtMontoTotal"
        Me.TxtMontoTotal.Size = New System.Drawing.Size(116, 23)
        Me.TxtMontoTotal.TabIndex = 21
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(18, 24)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(104, 17)
        Me.Label13.TabIndex = 20
        Me.Label13.Text = "Total Unidades"
        '
        'TxtTunidades
        '
        Me.TxtTunidades.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTunidades.Location = New System.Drawing.Point(12, 46)
        Me.TxtTunidades.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTunidades.Name = "TxtTunidades"
        Me.TxtTunidades.Size = New System.Drawing.Size(116, 23)
        Me.TxtTunidades.TabIndex = 8
        '
        'PnlIngreso
        '
        Me.PnlIngreso.Controls.Add(Me.GrpEdit1)
        Me.PnlIngreso.Controls.Add(Me.GrpConsulta)
        Me.PnlIngreso.Controls.Add(Me.GrpEdit2)
        Me.PnlIngreso.Controls.Add(Me.GrpEdit3)
        Me.PnlIngreso.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlIngreso.Enabled = False
        Me.PnlIngreso.Location = New System.Drawing.Point(0, 0)
        Me.PnlIngreso.Margin = New System.Windows.Forms.Padding(4)
        Me.PnlIngreso.Name = "PnlIngreso"
        Me.PnlIngreso.Size = New System.Drawing.Size(1033, 180)
        Me.PnlIngreso.TabIndex = 1
        '
        'GrpEdit1
        '
        Me.GrpEdit1.Controls.Add(Me.Label3)
        Me.GrpEdit1.Controls.Add(Me.GroupBox2)
        Me.GrpEdit1.Controls.Add(Me.Label12)
        Me.GrpEdit1.Controls.Add(Me.Label1)
        Me.GrpEdit1.Controls.Add(Me.Label6)
        Me.GrpEdit1.Controls.Add(Me.DtpFecha)
        Me.GrpEdit1.Controls.Add(Me.Label5)
        Me.GrpEdit1.Controls.Add(Me.CboProveedor)
        Me.GrpEdit1.Controls.Add(Me.Label4)
        Me.GrpEdit1.Controls.Add(Me.TxtUnidad)
        Me.GrpEdit1.Controls.Add(Me.TxtPlaca)
        Me.GrpEdit1.Controls.Add(Me.Label2)
        Me.GrpEdit1.Controls.Add(Me.TxtCantidad)
        Me.GrpEdit1.Controls.Add(Me.TxtPrecio)
        Me.GrpEdit1.Controls.Add(Me.TxtKM)
        Me.GrpEdit1.Location = New System.Drawing.Point(3, 1)
        Me.GrpEdit1.Name = "GrpEdit1"
        Me.GrpEdit1.Size = New System.Drawing.Size(808, 98)
        Me.GrpEdit1.TabIndex = 21
        Me.GrpEdit1.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(31, 46)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(69, 15)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Proveedor :"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TxtCorrelativo)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 4)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(79, 40)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Correlativo"
        '
        'TxtCorrelativo
        '
        Me.TxtCorrelativo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCorrelativo.Location = New System.Drawing.Point(10, 16)
        Me.TxtCorrelativo.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCorrelativo.Name = "TxtCorrelativo"
        Me.TxtCorrelativo.Size = New System.Drawing.Size(58, 20)
        Me.TxtCorrelativo.TabIndex = 8
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(348, 11)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(406, 25)
        Me.Label12.TabIndex = 19
        Me.Label12.Text = "REGISTRO CONSUMO DE COMBUSTIBLE"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(376, 45)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 15)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Fecha y Hora :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(598, 72)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(73, 15)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "Kilomentros"
        '
        'DtpFecha
        '
        Me.DtpFecha.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.DtpFecha.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpFecha.Location = New System.Drawing.Point(461, 42)
        Me.DtpFecha.Margin = New System.Windows.Forms.Padding(4)
        Me.DtpFecha.Name = "DtpFecha"
        Me.DtpFecha.Size = New System.Drawing.Size(140, 21)
        Me.DtpFecha.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(433, 72)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 15)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "Precio :"
        '
        'CboProveedor
        '
        Me.CboProveedor.FormattingEnabled = True
        Me.CboProveedor.Location = New System.Drawing.Point(100, 42)
        Me.CboProveedor.Margin = New System.Windows.Forms.Padding(4)
        Me.CboProveedor.Name = "CboProveedor"
        Me.CboProveedor.Size = New System.Drawing.Size(268, 23)
        Me.CboProveedor.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(258, 72)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 15)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "Cantidad :"
        '
        'TxtUnidad
        '
        Me.TxtUnidad.Location = New System.Drawing.Point(100, 69)
        Me.TxtUnidad.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtUnidad.Name = "TxtUnidad"
        Me.TxtUnidad.Size = New System.Drawing.Size(51, 21)
        Me.TxtUnidad.TabIndex = 1
        '
        'TxtPlaca
        '
        Me.TxtPlaca.Location = New System.Drawing.Point(150, 69)
        Me.TxtPlaca.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtPlaca.Name = "TxtPlaca"
        Me.TxtPlaca.Size = New System.Drawing.Size(90, 21)
        Me.TxtPlaca.TabIndex = 8
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 72)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(93, 15)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Unidad / Placa :"
        '
        'TxtCantidad
        '
        Me.TxtCantidad.Location = New System.Drawing.Point(322, 69)
        Me.TxtCantidad.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCantidad.Name = "TxtCantidad"
        Me.TxtCantidad.Size = New System.Drawing.Size(88, 21)
        Me.TxtCantidad.TabIndex = 9
        '
        'TxtPrecio
        '
        Me.TxtPrecio.Location = New System.Drawing.Point(486, 69)
        Me.TxtPrecio.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtPrecio.Name = "TxtPrecio"
        Me.TxtPrecio.Size = New System.Drawing.Size(80, 21)
        Me.TxtPrecio.TabIndex = 10
        '
        'TxtKM
        '
        Me.TxtKM.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKM.Location = New System.Drawing.Point(674, 66)
        Me.TxtKM.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKM.Name = "TxtKM"
        Me.TxtKM.Size = New System.Drawing.Size(129, 26)
        Me.TxtKM.TabIndex = 11
        '
        'GrpConsulta
        '
        Me.GrpConsulta.Controls.Add(Me.CboUsuario)
        Me.GrpConsulta.Controls.Add(Me.Label22)
        Me.GrpConsulta.Controls.Add(Me.CboPlaca)
        Me.GrpConsulta.Controls.Add(Me.BtnExporta)
        Me.GrpConsulta.Controls.Add(Me.BtnConsulta)
        Me.GrpConsulta.Controls.Add(Me.Label21)
        Me.GrpConsulta.Controls.Add(Me.CboBuscaProvedor)
        Me.GrpConsulta.Controls.Add(Me.Label18)
        Me.GrpConsulta.Controls.Add(Me.DtpHasta)
        Me.GrpConsulta.Controls.Add(Me.Label17)
        Me.GrpConsulta.Controls.Add(Me.DtpDesde)
        Me.GrpConsulta.Controls.Add(Me.Label11)
        Me.GrpConsulta.Enabled = False
        Me.GrpConsulta.Location = New System.Drawing.Point(7, 98)
        Me.GrpConsulta.Name = "GrpConsulta"
        Me.GrpConsulta.Size = New System.Drawing.Size(804, 72)
        Me.GrpConsulta.TabIndex = 20
        Me.GrpConsulta.TabStop = False
        Me.GrpConsulta.Text = "Consutas y Exportación"
        '
        'CboUsuario
        '
        Me.CboUsuario.FormattingEnabled = True
        Me.CboUsuario.Location = New System.Drawing.Point(499, 37)
        Me.CboUsuario.Margin = New System.Windows.Forms.Padding(4)
        Me.CboUsuario.Name = "CboUsuario"
        Me.CboUsuario.Size = New System.Drawing.Size(112, 23)
        Me.CboUsuario.TabIndex = 100
        Me.CboUsuario.Visible = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(501, 20)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(56, 15)
        Me.Label22.TabIndex = 99
        Me.Label22.Text = "Usuario :"
        Me.Label22.Visible = False
        '
        'CboPlaca
        '
        Me.CboPlaca.FormattingEnabled = True
        Me.CboPlaca.Location = New System.Drawing.Point(271, 37)
        Me.CboPlaca.Margin = New System.Windows.Forms.Padding(4)
        Me.CboPlaca.Name = "CboPlaca"
        Me.CboPlaca.Size = New System.Drawing.Size(99, 23)
        Me.CboPlaca.TabIndex = 98
        '
        'BtnExporta
        '
        Me.BtnExporta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExporta.Location = New System.Drawing.Point(711, 23)
        Me.BtnExporta.Name = "BtnExporta"
        Me.BtnExporta.Size = New System.Drawing.Size(83, 28)
        Me.BtnExporta.TabIndex = 97
        Me.BtnExporta.Text = "Exporta"
        Me.BtnExporta.UseVisualStyleBackColor = True
        '
        'BtnConsulta
        '
        Me.BtnConsulta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnConsulta.Location = New System.Drawing.Point(622, 23)
        Me.BtnConsulta.Name = "BtnConsulta"
        Me.BtnConsulta.Size = New System.Drawing.Size(83, 28)
        Me.BtnConsulta.TabIndex = 96
        Me.BtnConsulta.Text = "Consulta"
        Me.BtnConsulta.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(395, 20)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(69, 15)
        Me.Label21.TabIndex = 17
        Me.Label21.Text = "Proveedor :"
        '
        'CboBuscaProvedor
        '
        Me.CboBuscaProvedor.FormattingEnabled = True
        Me.CboBuscaProvedor.Location = New System.Drawing.Point(397, 38)
        Me.CboBuscaProvedor.Margin = New System.Windows.Forms.Padding(4)
        Me.CboBuscaProvedor.Name = "CboBuscaProvedor"
        Me.CboBuscaProvedor.Size = New System.Drawing.Size(213, 23)
        Me.CboBuscaProvedor.TabIndex = 16
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(271, 20)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(44, 15)
        Me.Label18.TabIndex = 15
        Me.Label18.Text = "Placa :"
        '
        'DtpHasta
        '
        Me.DtpHasta.CustomFormat = "dd/MM/yyyy"
        Me.DtpHasta.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpHasta.Location = New System.Drawing.Point(138, 38)
        Me.DtpHasta.Margin = New System.Windows.Forms.Padding(4)
        Me.DtpHasta.Name = "DtpHasta"
        Me.DtpHasta.Size = New System.Drawing.Size(106, 21)
        Me.DtpHasta.TabIndex = 7
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(138, 20)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(45, 15)
        Me.Label17.TabIndex = 8
        Me.Label17.Text = "Hasta :"
        '
        'DtpDesde
        '
        Me.DtpDesde.CustomFormat = "dd/MM/yyyy"
        Me.DtpDesde.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpDesde.Location = New System.Drawing.Point(10, 38)
        Me.DtpDesde.Margin = New System.Windows.Forms.Padding(4)
        Me.DtpDesde.Name = "DtpDesde"
        Me.DtpDesde.Size = New System.Drawing.Size(101, 21)
        Me.DtpDesde.TabIndex = 5
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(7, 20)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(49, 15)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "Desde :"
        '
        'GrpEdit2
        '
        Me.GrpEdit2.Controls.Add(Me.Label8)
        Me.GrpEdit2.Controls.Add(Me.Label7)
        Me.GrpEdit2.Controls.Add(Me.TxtNumDoc)
        Me.GrpEdit2.Controls.Add(Me.CboTipoDoc)
        Me.GrpEdit2.Enabled = False
        Me.GrpEdit2.Location = New System.Drawing.Point(834, 5)
        Me.GrpEdit2.Margin = New System.Windows.Forms.Padding(4)
        Me.GrpEdit2.Name = "GrpEdit2"
        Me.GrpEdit2.Padding = New System.Windows.Forms.Padding(4)
        Me.GrpEdit2.Size = New System.Drawing.Size(193, 68)
        Me.GrpEdit2.TabIndex = 6
        Me.GrpEdit2.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(4, 41)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 15)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "Num Doc :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(7, 15)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(62, 15)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "Tipo Doc :"
        '
        'TxtNumDoc
        '
        Me.TxtNumDoc.Location = New System.Drawing.Point(71, 37)
        Me.TxtNumDoc.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNumDoc.Name = "TxtNumDoc"
        Me.TxtNumDoc.Size = New System.Drawing.Size(116, 21)
        Me.TxtNumDoc.TabIndex = 14
        '
        'CboTipoDoc
        '
        Me.CboTipoDoc.FormattingEnabled = True
        Me.CboTipoDoc.Location = New System.Drawing.Point(71, 11)
        Me.CboTipoDoc.Margin = New System.Windows.Forms.Padding(4)
        Me.CboTipoDoc.Name = "CboTipoDoc"
        Me.CboTipoDoc.Size = New System.Drawing.Size(116, 23)
        Me.CboTipoDoc.TabIndex = 12
        '
        'GrpEdit3
        '
        Me.GrpEdit3.Controls.Add(Me.LblCcostos)
        Me.GrpEdit3.Controls.Add(Me.Label10)
        Me.GrpEdit3.Controls.Add(Me.Label9)
        Me.GrpEdit3.Controls.Add(Me.CboCCostos)
        Me.GrpEdit3.Controls.Add(Me.CboLocal)
        Me.GrpEdit3.Controls.Add(Me.CboRegistrado)
        Me.GrpEdit3.Enabled = False
        Me.GrpEdit3.Location = New System.Drawing.Point(819, 75)
        Me.GrpEdit3.Margin = New System.Windows.Forms.Padding(4)
        Me.GrpEdit3.Name = "GrpEdit3"
        Me.GrpEdit3.Padding = New System.Windows.Forms.Padding(4)
        Me.GrpEdit3.Size = New System.Drawing.Size(210, 93)
        Me.GrpEdit3.TabIndex = 13
        Me.GrpEdit3.TabStop = False
        '
        'LblCcostos
        '
        Me.LblCcostos.AutoSize = True
        Me.LblCcostos.Location = New System.Drawing.Point(21, 67)
        Me.LblCcostos.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblCcostos.Name = "LblCcostos"
        Me.LblCcostos.Size = New System.Drawing.Size(58, 15)
        Me.LblCcostos.TabIndex = 23
        Me.LblCcostos.Text = "CCostos :"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 41)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(67, 15)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "Localidad :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(4, 15)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(77, 15)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "Registrador :"
        '
        'CboCCostos
        '
        Me.CboCCostos.FormattingEnabled = True
        Me.CboCCostos.Location = New System.Drawing.Point(83, 63)
        Me.CboCCostos.Margin = New System.Windows.Forms.Padding(4)
        Me.CboCCostos.Name = "CboCCostos"
        Me.CboCCostos.Size = New System.Drawing.Size(116, 23)
        Me.CboCCostos.TabIndex = 14
        '
        'CboLocal
        '
        Me.CboLocal.FormattingEnabled = True
        Me.CboLocal.Location = New System.Drawing.Point(83, 37)
        Me.CboLocal.Margin = New System.Windows.Forms.Padding(4)
        Me.CboLocal.Name = "CboLocal"
        Me.CboLocal.Size = New System.Drawing.Size(116, 23)
        Me.CboLocal.TabIndex = 13
        '
        'CboRegistrado
        '
        Me.CboRegistrado.FormattingEnabled = True
        Me.CboRegistrado.Location = New System.Drawing.Point(83, 11)
        Me.CboRegistrado.Margin = New System.Windows.Forms.Padding(4)
        Me.CboRegistrado.Name = "CboRegistrado"
        Me.CboRegistrado.Size = New System.Drawing.Size(116, 23)
        Me.CboRegistrado.TabIndex = 12
        '
        'GrpCombustible
        '
        Me.GrpCombustible.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GrpCombustible.Controls.Add(Me.Label16)
        Me.GrpCombustible.Controls.Add(Me.LblNroUnidades)
        Me.GrpCombustible.Controls.Add(Me.Label19)
        Me.GrpCombustible.Controls.Add(Me.Label20)
        Me.GrpCombustible.Controls.Add(Me.TxtMax)
        Me.GrpCombustible.Controls.Add(Me.TxtMin)
        Me.GrpCombustible.Controls.Add(Me.BtnVer)
        Me.GrpCombustible.Controls.Add(Me.Button3)
        Me.GrpCombustible.Controls.Add(Me.DgvCombustible)
        Me.GrpCombustible.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpCombustible.Location = New System.Drawing.Point(810, 3)
        Me.GrpCombustible.Name = "GrpCombustible"
        Me.GrpCombustible.Size = New System.Drawing.Size(215, 378)
        Me.GrpCombustible.TabIndex = 94
        Me.GrpCombustible.TabStop = False
        Me.GrpCombustible.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label16.Location = New System.Drawing.Point(29, 4)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(162, 17)
        Me.Label16.TabIndex = 95
        Me.Label16.Text = "Registro de Combustible"
        '
        'LblNroUnidades
        '
        Me.LblNroUnidades.AutoSize = True
        Me.LblNroUnidades.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNroUnidades.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.LblNroUnidades.Location = New System.Drawing.Point(135, 325)
        Me.LblNroUnidades.Name = "LblNroUnidades"
        Me.LblNroUnidades.Size = New System.Drawing.Size(16, 17)
        Me.LblNroUnidades.TabIndex = 94
        Me.LblNroUnidades.Text = "0"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label19.Location = New System.Drawing.Point(6, 325)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(103, 17)
        Me.Label19.TabIndex = 93
        Me.Label19.Text = "Nro Unidades: "
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label20.Location = New System.Drawing.Point(6, 26)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(89, 13)
        Me.Label20.TabIndex = 92
        Me.Label20.Text = "Dias:  Min     Max"
        Me.Label20.Visible = False
        '
        'TxtMax
        '
        Me.TxtMax.Location = New System.Drawing.Point(72, 40)
        Me.TxtMax.Name = "TxtMax"
        Me.TxtMax.Size = New System.Drawing.Size(30, 21)
        Me.TxtMax.TabIndex = 91
        Me.TxtMax.Text = "365"
        Me.TxtMax.Visible = False
        '
        'TxtMin
        '
        Me.TxtMin.Location = New System.Drawing.Point(37, 40)
        Me.TxtMin.Name = "TxtMin"
        Me.TxtMin.Size = New System.Drawing.Size(30, 21)
        Me.TxtMin.TabIndex = 90
        Me.TxtMin.Text = "3"
        Me.TxtMin.Visible = False
        '
        'BtnVer
        '
        Me.BtnVer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnVer.ForeColor = System.Drawing.Color.Red
        Me.BtnVer.Location = New System.Drawing.Point(138, 26)
        Me.BtnVer.Name = "BtnVer"
        Me.BtnVer.Size = New System.Drawing.Size(63, 27)
        Me.BtnVer.TabIndex = 88
        Me.BtnVer.Text = "Ver"
        Me.BtnVer.UseVisualStyleBackColor = True
        Me.BtnVer.Visible = False
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Red
        Me.Button3.Location = New System.Drawing.Point(56, 343)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(112, 27)
        Me.Button3.TabIndex = 87
        Me.Button3.Text = "Cerrar"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'DgvCombustible
        '
        Me.DgvCombustible.AllowUserToAddRows = False
        Me.DgvCombustible.AllowUserToDeleteRows = False
        Me.DgvCombustible.AllowUserToOrderColumns = True
        Me.DgvCombustible.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DgvCombustible.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvCombustible.Location = New System.Drawing.Point(5, 23)
        Me.DgvCombustible.Name = "DgvCombustible"
        Me.DgvCombustible.ReadOnly = True
        Me.DgvCombustible.RowHeadersVisible = False
        Me.DgvCombustible.RowHeadersWidth = 51
        Me.DgvCombustible.Size = New System.Drawing.Size(204, 299)
        Me.DgvCombustible.TabIndex = 89
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.PnlImporta)
        Me.Panel3.Controls.Add(Me.GrpCombustible)
        Me.Panel3.Controls.Add(Me.DgvConsumos)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 180)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1033, 382)
        Me.Panel3.TabIndex = 2
        '
        'PnlImporta
        '
        Me.PnlImporta.Controls.Add(Me.Panel5)
        Me.PnlImporta.Controls.Add(Me.Panel4)
        Me.PnlImporta.Location = New System.Drawing.Point(4, 5)
        Me.PnlImporta.Name = "PnlImporta"
        Me.PnlImporta.Size = New System.Drawing.Size(1021, 367)
        Me.PnlImporta.TabIndex = 20
        Me.PnlImporta.Visible = False
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.DgvDatExport)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 46)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1021, 321)
        Me.Panel5.TabIndex = 1
        '
        'DgvDatExport
        '
        Me.DgvDatExport.AllowUserToAddRows = False
        Me.DgvDatExport.AllowUserToDeleteRows = False
        Me.DgvDatExport.AllowUserToOrderColumns = True
        Me.DgvDatExport.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvDatExport.Location = New System.Drawing.Point(0, 0)
        Me.DgvDatExport.Name = "DgvDatExport"
        Me.DgvDatExport.ReadOnly = True
        Me.DgvDatExport.RowHeadersWidth = 51
        Me.DgvDatExport.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvDatExport.Size = New System.Drawing.Size(1014, 321)
        Me.DgvDatExport.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Button2)
        Me.Panel4.Controls.Add(Me.BtnGuardarDatos)
        Me.Panel4.Controls.Add(Me.BtnCargarDatos)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1021, 46)
        Me.Panel4.TabIndex = 0
        '
        'Button2
        '
        Me.Button2.BackgroundImage = My.Resources.Resources.btncerrar
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.Location = New System.Drawing.Point(989, 0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(35, 25)
        Me.Button2.TabIndex = 22
        Me.Button2.UseVisualStyleBackColor = True
        '
        'BtnGuardarDatos
        '
        Me.BtnGuardarDatos.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGuardarDatos.Location = New System.Drawing.Point(837, 9)
        Me.BtnGuardarDatos.Name = "BtnGuardarDatos"
        Me.BtnGuardarDatos.Size = New System.Drawing.Size(122, 31)
        Me.BtnGuardarDatos.TabIndex = 1
        Me.BtnGuardarDatos.Text = "Guardar Datos"
        Me.BtnGuardarDatos.UseVisualStyleBackColor = True
        '
        'BtnCargarDatos
        '
        Me.BtnCargarDatos.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCargarDatos.Location = New System.Drawing.Point(667, 9)
        Me.BtnCargarDatos.Name = "BtnCargarDatos"
        Me.BtnCargarDatos.Size = New System.Drawing.Size(140, 31)
        Me.BtnCargarDatos.TabIndex = 0
        Me.BtnCargarDatos.Text = "Cargar Datos"
        Me.BtnCargarDatos.UseVisualStyleBackColor = True
        '
        'DgvConsumos
        '
        Me.DgvConsumos.AllowUserToAddRows = False
        Me.DgvConsumos.AllowUserToDeleteRows = False
        Me.DgvConsumos.AllowUserToOrderColumns = True
        Me.DgvConsumos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvConsumos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Id, Me.Fecha, Me.Hora, Me.Unidad, Me.Placa, Me.TDoc, Me.NDoc, Me.Cantidad, Me.Precio, Me.Importe, Me.Proveedor, Me.Usuario, Me.CCostos, Me.Km})
        Me.DgvConsumos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvConsumos.Location = New System.Drawing.Point(0, 0)
        Me.DgvConsumos.Margin = New System.Windows.Forms.Padding(4)
        Me.DgvConsumos.Name = "DgvConsumos"
        Me.DgvConsumos.ReadOnly = True
        Me.DgvConsumos.RowHeadersVisible = False
        Me.DgvConsumos.RowHeadersWidth = 51
        Me.DgvConsumos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvConsumos.Size = New System.Drawing.Size(1033, 382)
        Me.DgvConsumos.TabIndex = 5
        '
        'Id
        '
        Me.Id.DataPropertyName = "pet_id"
        Me.Id.HeaderText = "pet_id"
        Me.Id.MinimumWidth = 6
        Me.Id.Name = "Id"
        Me.Id.ReadOnly = True
        Me.Id.Visible = False
        Me.Id.Width = 125
        '
        'Fecha
        '
        Me.Fecha.DataPropertyName = "Fecha"
        Me.Fecha.HeaderText = "Fecha"
        Me.Fecha.MinimumWidth = 6
        Me.Fecha.Name = "Fecha"
        Me.Fecha.ReadOnly = True
        Me.Fecha.Width = 80
        '
        'Hora
        '
        Me.Hora.DataPropertyName = "Hora"
        Me.Hora.HeaderText = "Hora"
        Me.Hora.MinimumWidth = 6
        Me.Hora.Name = "Hora"
        Me.Hora.ReadOnly = True
        Me.Hora.Width = 60
        '
        'Unidad
        '
        Me.Unidad.DataPropertyName = "Bus"
        Me.Unidad.HeaderText = "Unidad"
        Me.Unidad.MinimumWidth = 6
        Me.Unidad.Name = "Unidad"
        Me.Unidad.ReadOnly = True
        Me.Unidad.Width = 60
        '
        'Placa
        '
        Me.Placa.DataPropertyName = "Placa"
        Me.Placa.HeaderText = "Placa"
        Me.Placa.MinimumWidth = 6
        Me.Placa.Name = "Placa"
        Me.Placa.ReadOnly = True
        Me.Placa.Width = 60
        '
        'TDoc
        '
        Me.TDoc.DataPropertyName = "TipoDocumento"
        Me.TDoc.HeaderText = "T. Doc"
        Me.TDoc.MinimumWidth = 6
        Me.TDoc.Name = "TDoc"
        Me.TDoc.ReadOnly = True
        Me.TDoc.Width = 80
        '
        'NDoc
        '
        Me.NDoc.DataPropertyName = "NumDoc"
        Me.NDoc.HeaderText = "N. Doc"
        Me.NDoc.MinimumWidth = 6
        Me.NDoc.Name = "NDoc"
        Me.NDoc.ReadOnly = True
        Me.NDoc.Width = 80
        '
        'Cantidad
        '
        Me.Cantidad.DataPropertyName = "Cantidad"
        Me.Cantidad.HeaderText = "Cantidad"
        Me.Cantidad.MinimumWidth = 6
        Me.Cantidad.Name = "Cantidad"
        Me.Cantidad.ReadOnly = True
        Me.Cantidad.Width = 70
        '
        'Precio
        '
        Me.Precio.DataPropertyName = "Precio"
        Me.Precio.HeaderText = "Precio"
        Me.Precio.MinimumWidth = 6
        Me.Precio.Name = "Precio"
        Me.Precio.ReadOnly = True
        Me.Precio.Width = 50
        '
        'Importe
        '
        Me.Importe.DataPropertyName = "Importe"
        Me.Importe.HeaderText = "Importe"
        Me.Importe.MinimumWidth = 6
        Me.Importe.Name = "Importe"
        Me.Importe.ReadOnly = True
        Me.Importe.Width = 80
        '
        'Proveedor
        '
        Me.Proveedor.DataPropertyName = "Proveedor"
        Me.Proveedor.HeaderText = "Proveedor"
        Me.Proveedor.MinimumWidth = 6
        Me.Proveedor.Name = "Proveedor"
        Me.Proveedor.ReadOnly = True
        Me.Proveedor.Width = 150
        '
        'Usuario
        '
        Me.Usuario.DataPropertyName = "Usuario"
        Me.Usuario.HeaderText = "Usuario"
        Me.Usuario.MinimumWidth = 6
        Me.Usuario.Name = "Usuario"
        Me.Usuario.ReadOnly = True
        Me.Usuario.Width = 70
        '
        'CCostos
        '
        Me.CCostos.DataPropertyName = "CCostos"
        Me.CCostos.HeaderText = "CCostos"
        Me.CCostos.MinimumWidth = 6
        Me.CCostos.Name = "CCostos"
        Me.CCostos.ReadOnly = True
        Me.CCostos.Width = 70
        '
        'Km
        '
        Me.Km.DataPropertyName = "Km"
        Me.Km.HeaderText = "Km"
        Me.Km.MinimumWidth = 6
        Me.Km.Name = "Km"
        Me.Km.ReadOnly = True
        Me.Km.Width = 80
        '
        'FrmRegCombustible
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DodgerBlue
        Me.ClientSize = New System.Drawing.Size(1185, 562)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.PnlIngreso)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmRegCombustible"
        Me.Text = "Registro Consumo Petroleo"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.PnlIngreso.ResumeLayout(False)
        Me.GrpEdit1.ResumeLayout(False)
        Me.GrpEdit1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GrpConsulta.ResumeLayout(False)
        Me.GrpConsulta.PerformLayout()
        Me.GrpEdit2.ResumeLayout(False)
        Me.GrpEdit2.PerformLayout()
        Me.GrpEdit3.ResumeLayout(False)
        Me.GrpEdit3.PerformLayout()
        Me.GrpCombustible.ResumeLayout(False)
        Me.GrpCombustible.PerformLayout()
        CType(Me.DgvCombustible, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.PnlImporta.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        CType(Me.DgvDatExport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        CType(Me.DgvConsumos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents BtnNuevo As Button
    Friend WithEvents PnlIngreso As Panel
    Friend WithEvents GrpEdit2 As GroupBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents TxtNumDoc As TextBox
    Friend WithEvents CboTipoDoc As ComboBox
    Friend WithEvents Label12 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents GrpEdit3 As GroupBox
    Friend WithEvents Label9 As Label
    Friend WithEvents CboRegistrado As ComboBox
    Friend WithEvents TxtKM As TextBox
    Friend WithEvents TxtPrecio As TextBox
    Friend WithEvents TxtCantidad As TextBox
    Friend WithEvents TxtPlaca As TextBox
    Friend WithEvents TxtUnidad As TextBox
    Friend WithEvents CboProveedor As ComboBox
    Friend WithEvents DtpFecha As DateTimePicker
    Friend WithEvents Label1 As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents TxtCorrelativo As TextBox
    Friend WithEvents Panel3 As Panel
    Friend WithEvents DgvConsumos As DataGridView
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents ChkTodosReg As CheckBox
    Friend WithEvents BtnGuardar As Button
    Friend WithEvents BtnCerrar As Button
    Friend WithEvents BtnModifica As Button
    Friend WithEvents BtnVerReg As Button
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents Label15 As Label
    Friend WithEvents TxtCantGal As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents TxtMontoTotal As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents TxtTunidades As TextBox
    Friend WithEvents Id As DataGridViewTextBoxColumn
    Friend WithEvents Fecha As DataGridViewTextBoxColumn
    Friend WithEvents Hora As DataGridViewTextBoxColumn
    Friend WithEvents Unidad As DataGridViewTextBoxColumn
    Friend WithEvents Placa As DataGridViewTextBoxColumn
    Friend WithEvents TDoc As DataGridViewTextBoxColumn
    Friend WithEvents NDoc As DataGridViewTextBoxColumn
    Friend WithEvents Cantidad As DataGridViewTextBoxColumn
    Friend WithEvents Precio As DataGridViewTextBoxColumn
    Friend WithEvents Importe As DataGridViewTextBoxColumn
    Friend WithEvents Proveedor As DataGridViewTextBoxColumn
    Friend WithEvents Usuario As DataGridViewTextBoxColumn
    Friend WithEvents CCostos As DataGridViewTextBoxColumn
    Friend WithEvents Km As DataGridViewTextBoxColumn
    Friend WithEvents Button1 As Button
    Friend WithEvents PnlImporta As Panel
    Friend WithEvents Panel5 As Panel
    Friend WithEvents DgvDatExport As DataGridView
    Friend WithEvents Panel4 As Panel
    Friend WithEvents BtnCargarDatos As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents BtnGuardarDatos As Button
    Friend WithEvents BtnCombustible As Button
    Friend WithEvents GrpCombustible As GroupBox
    Friend WithEvents Label16 As Label
    Friend WithEvents LblNroUnidades As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents TxtMax As TextBox
    Friend WithEvents TxtMin As TextBox
    Friend WithEvents DgvCombustible As DataGridView
    Friend WithEvents BtnVer As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Label10 As Label
    Friend WithEvents CboLocal As ComboBox
    Friend WithEvents LblCcostos As Label
    Friend WithEvents CboCCostos As ComboBox
    Friend WithEvents GrpConsulta As GroupBox
    Friend WithEvents BtnExporta As Button
    Friend WithEvents BtnConsulta As Button
    Friend WithEvents Label21 As Label
    Friend WithEvents CboBuscaProvedor As ComboBox
    Friend WithEvents Label18 As Label
    Friend WithEvents DtpHasta As DateTimePicker
    Friend WithEvents Label17 As Label
    Friend WithEvents DtpDesde As DateTimePicker
    Friend WithEvents Label11 As Label
    Friend WithEvents CboPlaca As ComboBox
    Friend WithEvents GrpEdit1 As GroupBox
    Friend WithEvents BtnConsultar As Button
    Friend WithEvents CboUsuario As ComboBox
    Friend WithEvents Label22 As Label
End Class
