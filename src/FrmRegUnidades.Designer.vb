<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRegUnidades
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
        Me.TxtID = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TxtAFab = New System.Windows.Forms.TextBox()
        Me.txtejes = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.BtnModelo = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CboModelo = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cbomarca = New System.Windows.Forms.ComboBox()
        Me.TxtColor = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtMotor = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtChasis = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtTUC = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TxtPlaca = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtCodigo = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtPaxNivel1 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtPisos = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.CboSedes = New System.Windows.Forms.ComboBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.BtnServicios = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.CboEstado = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.DtReg = New System.Windows.Forms.DateTimePicker()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.CboPropietario = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TxtObs = New System.Windows.Forms.TextBox()
        Me.BtnCta = New System.Windows.Forms.Button()
        Me.BtnCC = New System.Windows.Forms.Button()
        Me.TxtCta = New System.Windows.Forms.TextBox()
        Me.TxtCC = New System.Windows.Forms.TextBox()
        Me.TxtRendimiento = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TxtGalonaje = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TxtGPS = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TxtPax = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxtAsientos = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CboServicio = New System.Windows.Forms.ComboBox()
        Me.BtnNuevo = New System.Windows.Forms.Button()
        Me.BtnGuardar = New System.Windows.Forms.Button()
        Me.BtnModificar = New System.Windows.Forms.Button()
        Me.BtnCerrar = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btntolerancia0 = New System.Windows.Forms.Button()
        Me.BtnBusca = New System.Windows.Forms.Button()
        Me.TxtBusca = New System.Windows.Forms.TextBox()
        Me.RdBPlaca = New System.Windows.Forms.RadioButton()
        Me.RdBCodigo = New System.Windows.Forms.RadioButton()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.bus_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fechareg = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Placa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Marca = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Modelo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Chasis = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Motor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AñoFab = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Colores = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Asientos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Pax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoServicio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Estado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Observaciones = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.galonaje = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tanqueo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReceptorGps = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Pisos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Paxpiso1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BtnExportar = New System.Windows.Forms.Button()
        Me.DgvExportUnidades = New System.Windows.Forms.DataGridView()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvExportUnidades, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 22)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(115, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "ID Automatico"
        '
        'TxtID
        '
        Me.TxtID.Location = New System.Drawing.Point(104, 19)
        Me.TxtID.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtID.Name = "TxtID"
        Me.TxtID.Size = New System.Drawing.Size(166, 26)
        Me.TxtID.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.TxtAFab)
        Me.GroupBox1.Controls.Add(Me.txtejes)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.BtnModelo)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.CboModelo)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.cbomarca)
        Me.GroupBox1.Controls.Add(Me.TxtColor)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.TxtMotor)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.TxtChasis)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.TxtTUC)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.TxtPlaca)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.TxtCodigo)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.TxtID)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Enabled = False
        Me.GroupBox1.Location = New System.Drawing.Point(9, 1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(883, 320)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(251, 99)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(24, 21)
        Me.Button1.TabIndex = 25
        Me.Button1.Text = "..."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TxtAFab
        '
        Me.TxtAFab.Location = New System.Drawing.Point(104, 229)
        Me.TxtAFab.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtAFab.Name = "TxtAFab"
        Me.TxtAFab.Size = New System.Drawing.Size(166, 26)
        Me.TxtAFab.TabIndex = 24
        '
        'txtejes
        '
        Me.txtejes.Location = New System.Drawing.Point(104, 203)
        Me.txtejes.Margin = New System.Windows.Forms.Padding(4)
        Me.txtejes.Name = "txtejes"
        Me.txtejes.Size = New System.Drawing.Size(166, 26)
        Me.txtejes.TabIndex = 23
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(32, 206)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(84, 20)
        Me.Label21.TabIndex = 22
        Me.Label21.Text = "Nro Ejes :"
        '
        'BtnModelo
        '
        Me.BtnModelo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnModelo.Location = New System.Drawing.Point(251, 126)
        Me.BtnModelo.Name = "BtnModelo"
        Me.BtnModelo.Size = New System.Drawing.Size(24, 21)
        Me.BtnModelo.TabIndex = 21
        Me.BtnModelo.Text = "..."
        Me.BtnModelo.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(2, 232)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(119, 20)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "Año / Fabrica :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(40, 128)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(73, 20)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Modelo :"
        '
        'CboModelo
        '
        Me.CboModelo.FormattingEnabled = True
        Me.CboModelo.Location = New System.Drawing.Point(104, 124)
        Me.CboModelo.Name = "CboModelo"
        Me.CboModelo.Size = New System.Drawing.Size(147, 28)
        Me.CboModelo.TabIndex = 16
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(47, 101)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(66, 20)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Marca :"
        '
        'cbomarca
        '
        Me.cbomarca.FormattingEnabled = True
        Me.cbomarca.Location = New System.Drawing.Point(104, 97)
        Me.cbomarca.Name = "cbomarca"
        Me.cbomarca.Size = New System.Drawing.Size(147, 28)
        Me.cbomarca.TabIndex = 14
        '
        'TxtColor
        '
        Me.TxtColor.Location = New System.Drawing.Point(104, 255)
        Me.TxtColor.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtColor.Multiline = True
        Me.TxtColor.Name = "TxtColor"
        Me.TxtColor.Size = New System.Drawing.Size(166, 36)
        Me.TxtColor.TabIndex = 13
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(32, 259)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 20)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Colores :"
        '
        'TxtMotor
        '
        Me.TxtMotor.Location = New System.Drawing.Point(104, 177)
        Me.TxtMotor.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtMotor.Name = "TxtMotor"
        Me.TxtMotor.Size = New System.Drawing.Size(166, 26)
        Me.TxtMotor.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(23, 180)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(94, 20)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Nro Motor :"
        '
        'TxtChasis
        '
        Me.TxtChasis.Location = New System.Drawing.Point(104, 151)
        Me.TxtChasis.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtChasis.Name = "TxtChasis"
        Me.TxtChasis.Size = New System.Drawing.Size(166, 26)
        Me.TxtChasis.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(17, 154)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(103, 20)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Nro Chasis :"
        '
        'TxtTUC
        '
        Me.TxtTUC.Location = New System.Drawing.Point(104, 297)
        Me.TxtTUC.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTUC.Name = "TxtTUC"
        Me.TxtTUC.Size = New System.Drawing.Size(100, 26)
        Me.TxtTUC.TabIndex = 34
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(32, 293)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(65, 20)
        Me.Label16.TabIndex = 35
        Me.Label16.Text = "T. U. C."
        '
        'TxtPlaca
        '
        Me.TxtPlaca.Location = New System.Drawing.Point(104, 71)
        Me.TxtPlaca.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtPlaca.Name = "TxtPlaca"
        Me.TxtPlaca.Size = New System.Drawing.Size(166, 26)
        Me.TxtPlaca.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(24, 74)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(93, 20)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Nro Placa :"
        '
        'TxtCodigo
        '
        Me.TxtCodigo.Location = New System.Drawing.Point(104, 45)
        Me.TxtCodigo.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCodigo.Name = "TxtCodigo"
        Me.TxtCodigo.Size = New System.Drawing.Size(166, 26)
        Me.TxtCodigo.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 48)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 20)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Cod. Unidad :"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtPaxNivel1)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.txtPisos)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.CboSedes)
        Me.GroupBox2.Controls.Add(Me.Button4)
        Me.GroupBox2.Controls.Add(Me.BtnServicios)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.CboEstado)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.DtReg)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.CboPropietario)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.TxtObs)
        Me.GroupBox2.Controls.Add(Me.BtnCta)
        Me.GroupBox2.Controls.Add(Me.BtnCC)
        Me.GroupBox2.Controls.Add(Me.TxtCta)
        Me.GroupBox2.Controls.Add(Me.TxtCC)
        Me.GroupBox2.Controls.Add(Me.TxtRendimiento)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.TxtGalonaje)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.TxtGPS)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.TxtPax)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.TxtAsientos)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.CboServicio)
        Me.GroupBox2.Location = New System.Drawing.Point(277, 23)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(597, 287)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "OTROS DATOS :"
        '
        'txtPaxNivel1
        '
        Me.txtPaxNivel1.Enabled = False
        Me.txtPaxNivel1.Location = New System.Drawing.Point(211, 92)
        Me.txtPaxNivel1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPaxNivel1.Name = "txtPaxNivel1"
        Me.txtPaxNivel1.Size = New System.Drawing.Size(70, 26)
        Me.txtPaxNivel1.TabIndex = 51
        Me.txtPaxNivel1.Visible = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Enabled = False
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(208, 74)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(77, 18)
        Me.Label24.TabIndex = 50
        Me.Label24.Text = "PaxNivel 1"
        Me.Label24.Visible = False
        '
        'txtPisos
        '
        Me.txtPisos.Location = New System.Drawing.Point(7, 92)
        Me.txtPisos.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPisos.Name = "txtPisos"
        Me.txtPisos.Size = New System.Drawing.Size(37, 26)
        Me.txtPisos.TabIndex = 49
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(7, 73)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(46, 18)
        Me.Label23.TabIndex = 48
        Me.Label23.Text = "Pisos"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(7, 182)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(57, 20)
        Me.Label22.TabIndex = 27
        Me.Label22.Text = "Sede :"
        Me.Label22.Visible = False
        '
        'CboSedes
        '
        Me.CboSedes.Enabled = False
        Me.CboSedes.FormattingEnabled = True
        Me.CboSedes.Location = New System.Drawing.Point(63, 177)
        Me.CboSedes.Name = "CboSedes"
        Me.CboSedes.Size = New System.Drawing.Size(151, 28)
        Me.CboSedes.TabIndex = 26
        Me.CboSedes.Visible = False
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(567, 251)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(24, 21)
        Me.Button4.TabIndex = 47
        Me.Button4.Text = "..."
        Me.Button4.UseVisualStyleBackColor = True
        '
        'BtnServicios
        '
        Me.BtnServicios.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnServicios.Location = New System.Drawing.Point(282, 28)
        Me.BtnServicios.Name = "BtnServicios"
        Me.BtnServicios.Size = New System.Drawing.Size(24, 21)
        Me.BtnServicios.TabIndex = 26
        Me.BtnServicios.Text = "..."
        Me.BtnServicios.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnServicios.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(321, 254)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(71, 20)
        Me.Label20.TabIndex = 45
        Me.Label20.Text = "Estado :"
        '
        'CboEstado
        '
        Me.CboEstado.FormattingEnabled = True
        Me.CboEstado.Location = New System.Drawing.Point(399, 249)
        Me.CboEstado.Name = "CboEstado"
        Me.CboEstado.Size = New System.Drawing.Size(165, 28)
        Me.CboEstado.TabIndex = 44
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(285, 182)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(133, 20)
        Me.Label19.TabIndex = 43
        Me.Label19.Text = "Fecha Registro :"
        '
        'DtReg
        '
        Me.DtReg.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtReg.Location = New System.Drawing.Point(415, 178)
        Me.DtReg.Name = "DtReg"
        Me.DtReg.Size = New System.Drawing.Size(103, 26)
        Me.DtReg.TabIndex = 42
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(274, 149)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(124, 20)
        Me.Label18.TabIndex = 41
        Me.Label18.Text = "Prop/CCostos :"
        '
        'CboPropietario
        '
        Me.CboPropietario.FormattingEnabled = True
        Me.CboPropietario.Items.AddRange(New Object() {"Transportes Norte", "Empresa Sur"})
        Me.CboPropietario.Location = New System.Drawing.Point(399, 145)
        Me.CboPropietario.Name = "CboPropietario"
        Me.CboPropietario.Size = New System.Drawing.Size(192, 28)
        Me.CboPropietario.TabIndex = 40
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(313, 19)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(121, 20)
        Me.Label17.TabIndex = 39
        Me.Label17.Text = "Observaciones"
        '
        'TxtObs
        '
        Me.TxtObs.Location = New System.Drawing.Point(316, 40)
        Me.TxtObs.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtObs.Multiline = True
        Me.TxtObs.Name = "TxtObs"
        Me.TxtObs.Size = New System.Drawing.Size(274, 98)
        Me.TxtObs.TabIndex = 22
        '
        'BtnCta
        '
        Me.BtnCta.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCta.Location = New System.Drawing.Point(10, 249)
        Me.BtnCta.Name = "BtnCta"
        Me.BtnCta.Size = New System.Drawing.Size(110, 30)
        Me.BtnCta.TabIndex = 38
        Me.BtnCta.Text = "Cuenta Asignada"
        Me.BtnCta.UseVisualStyleBackColor = True
        Me.BtnCta.Visible = False
        '
        'BtnCC
        '
        Me.BtnCC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCC.Location = New System.Drawing.Point(10, 212)
        Me.BtnCC.Name = "BtnCC"
        Me.BtnCC.Size = New System.Drawing.Size(110, 30)
        Me.BtnCC.TabIndex = 22
        Me.BtnCC.Text = "Centro de Costo"
        Me.BtnCC.UseVisualStyleBackColor = True
        Me.BtnCC.Visible = False
        '
        'TxtCta
        '
        Me.TxtCta.Enabled = False
        Me.TxtCta.Location = New System.Drawing.Point(127, 251)
        Me.TxtCta.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCta.Name = "TxtCta"
        Me.TxtCta.Size = New System.Drawing.Size(151, 26)
        Me.TxtCta.TabIndex = 37
        Me.TxtCta.Visible = False
        '
        'TxtCC
        '
        Me.TxtCC.Enabled = False
        Me.TxtCC.Location = New System.Drawing.Point(127, 215)
        Me.TxtCC.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCC.Name = "TxtCC"
        Me.TxtCC.Size = New System.Drawing.Size(151, 26)
        Me.TxtCC.TabIndex = 36
        Me.TxtCC.Visible = False
        '
        'TxtRendimiento
        '
        Me.TxtRendimiento.Location = New System.Drawing.Point(169, 146)
        Me.TxtRendimiento.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtRendimiento.Name = "TxtRendimiento"
        Me.TxtRendimiento.Size = New System.Drawing.Size(80, 26)
        Me.TxtRendimiento.TabIndex = 33
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(169, 127)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(97, 20)
        Me.Label15.TabIndex = 32
        Me.Label15.Text = "Rend. gl/km"
        '
        'TxtGalonaje
        '
        Me.TxtGalonaje.Location = New System.Drawing.Point(88, 146)
        Me.TxtGalonaje.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtGalonaje.Name = "TxtGalonaje"
        Me.TxtGalonaje.Size = New System.Drawing.Size(80, 26)
        Me.TxtGalonaje.TabIndex = 31
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(88, 127)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(75, 20)
        Me.Label14.TabIndex = 30
        Me.Label14.Text = "Galonaje"
        '
        'TxtGPS
        '
        Me.TxtGPS.Location = New System.Drawing.Point(7, 146)
        Me.TxtGPS.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtGPS.Name = "TxtGPS"
        Me.TxtGPS.Size = New System.Drawing.Size(80, 26)
        Me.TxtGPS.TabIndex = 29
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(7, 127)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(76, 20)
        Me.Label13.TabIndex = 28
        Me.Label13.Text = "Nro GPS"
        '
        'TxtPax
        '
        Me.TxtPax.Enabled = False
        Me.TxtPax.Location = New System.Drawing.Point(130, 92)
        Me.TxtPax.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtPax.Name = "TxtPax"
        Me.TxtPax.Size = New System.Drawing.Size(70, 26)
        Me.TxtPax.TabIndex = 27
        Me.TxtPax.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Enabled = False
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(127, 74)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(81, 18)
        Me.Label12.TabIndex = 26
        Me.Label12.Text = "Pax's Total"
        Me.Label12.Visible = False
        '
        'TxtAsientos
        '
        Me.TxtAsientos.Location = New System.Drawing.Point(52, 92)
        Me.TxtAsientos.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtAsientos.Name = "TxtAsientos"
        Me.TxtAsientos.Size = New System.Drawing.Size(70, 26)
        Me.TxtAsientos.TabIndex = 25
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(49, 73)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(95, 18)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "Tot. Asientos"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(1, 28)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(129, 20)
        Me.Label10.TabIndex = 23
        Me.Label10.Text = "Tipo de Servicio"
        '
        'CboServicio
        '
        Me.CboServicio.FormattingEnabled = True
        Me.CboServicio.Location = New System.Drawing.Point(137, 28)
        Me.CboServicio.Name = "CboServicio"
        Me.CboServicio.Size = New System.Drawing.Size(141, 28)
        Me.CboServicio.TabIndex = 22
        '
        'BtnNuevo
        '
        Me.BtnNuevo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNuevo.Location = New System.Drawing.Point(905, 6)
        Me.BtnNuevo.Name = "BtnNuevo"
        Me.BtnNuevo.Size = New System.Drawing.Size(90, 30)
        Me.BtnNuevo.TabIndex = 23
        Me.BtnNuevo.Text = "Nuevo"
        Me.BtnNuevo.UseVisualStyleBackColor = True
        '
        'BtnGuardar
        '
        Me.BtnGuardar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGuardar.Location = New System.Drawing.Point(905, 38)
        Me.BtnGuardar.Name = "BtnGuardar"
        Me.BtnGuardar.Size = New System.Drawing.Size(90, 30)
        Me.BtnGuardar.TabIndex = 24
        Me.BtnGuardar.Text = "Guardar"
        Me.BtnGuardar.UseVisualStyleBackColor = True
        '
        'BtnModificar
        '
        Me.BtnModificar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnModificar.Location = New System.Drawing.Point(905, 70)
        Me.BtnModificar.Name = "BtnModificar"
        Me.BtnModificar.Size = New System.Drawing.Size(90, 30)
        Me.BtnModificar.TabIndex = 25
        Me.BtnModificar.Text = "Modificar"
        Me.BtnModificar.UseVisualStyleBackColor = True
        '
        'BtnCerrar
        '
        Me.BtnCerrar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCerrar.Location = New System.Drawing.Point(905, 293)
        Me.BtnCerrar.Name = "BtnCerrar"
        Me.BtnCerrar.Size = New System.Drawing.Size(90, 30)
        Me.BtnCerrar.TabIndex = 26
        Me.BtnCerrar.Text = "Cerrar"
        Me.BtnCerrar.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btntolerancia0)
        Me.GroupBox3.Controls.Add(Me.BtnBusca)
        Me.GroupBox3.Controls.Add(Me.TxtBusca)
        Me.GroupBox3.Controls.Add(Me.RdBPlaca)
        Me.GroupBox3.Controls.Add(Me.RdBCodigo)
        Me.GroupBox3.Location = New System.Drawing.Point(898, 137)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(131, 155)
        Me.GroupBox3.TabIndex = 27
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Busqueda"
        '
        'btntolerancia0
        '
        Me.btntolerancia0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btntolerancia0.Location = New System.Drawing.Point(11, 126)
        Me.btntolerancia0.Name = "btntolerancia0"
        Me.btntolerancia0.Size = New System.Drawing.Size(109, 24)
        Me.btntolerancia0.TabIndex = 47
        Me.btntolerancia0.Text = "Tolerancia(0)"
        Me.btntolerancia0.UseVisualStyleBackColor = True
        '
        'BtnBusca
        '
        Me.BtnBusca.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBusca.Location = New System.Drawing.Point(11, 103)
        Me.BtnBusca.Name = "BtnBusca"
        Me.BtnBusca.Size = New System.Drawing.Size(109, 24)
        Me.BtnBusca.TabIndex = 28
        Me.BtnBusca.Text = "Buscar"
        Me.BtnBusca.UseVisualStyleBackColor = True
        '
        'TxtBusca
        '
        Me.TxtBusca.Location = New System.Drawing.Point(7, 74)
        Me.TxtBusca.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtBusca.Name = "TxtBusca"
        Me.TxtBusca.Size = New System.Drawing.Size(87, 26)
        Me.TxtBusca.TabIndex = 46
        '
        'RdBPlaca
        '
        Me.RdBPlaca.AutoSize = True
        Me.RdBPlaca.Location = New System.Drawing.Point(7, 46)
        Me.RdBPlaca.Name = "RdBPlaca"
        Me.RdBPlaca.Size = New System.Drawing.Size(103, 24)
        Me.RdBPlaca.TabIndex = 1
        Me.RdBPlaca.TabStop = True
        Me.RdBPlaca.Text = "Por Placa"
        Me.RdBPlaca.UseVisualStyleBackColor = True
        '
        'RdBCodigo
        '
        Me.RdBCodigo.AutoSize = True
        Me.RdBCodigo.Checked = True
        Me.RdBCodigo.Location = New System.Drawing.Point(7, 24)
        Me.RdBCodigo.Name = "RdBCodigo"
        Me.RdBCodigo.Size = New System.Drawing.Size(113, 24)
        Me.RdBCodigo.TabIndex = 0
        Me.RdBCodigo.TabStop = True
        Me.RdBCodigo.Text = "Por Codigo"
        Me.RdBCodigo.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.bus_id, Me.fechareg, Me.Unidad, Me.Placa, Me.Marca, Me.Modelo, Me.Chasis, Me.Motor, Me.AñoFab, Me.Colores, Me.Asientos, Me.Pax, Me.TipoServicio, Me.Estado, Me.Observaciones, Me.galonaje, Me.tanqueo, Me.ReceptorGps, Me.Pisos, Me.Paxpiso1})
        Me.DataGridView1.Location = New System.Drawing.Point(9, 328)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowHeadersWidth = 51
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(996, 265)
        Me.DataGridView1.TabIndex = 28
        '
        'bus_id
        '
        Me.bus_id.DataPropertyName = "bus_id"
        Me.bus_id.HeaderText = "ID"
        Me.bus_id.MinimumWidth = 2
        Me.bus_id.Name = "bus_id"
        Me.bus_id.ReadOnly = True
        Me.bus_id.Width = 2
        '
        'fechareg
        '
        Me.fechareg.DataPropertyName = "fechareg"
        Me.fechareg.HeaderText = "Registrado"
        Me.fechareg.MinimumWidth = 6
        Me.fechareg.Name = "fechareg"
        Me.fechareg.ReadOnly = True
        Me.fechareg.Width = 125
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
        'Placa
        '
        Me.Placa.DataPropertyName = "Placa"
        Me.Placa.HeaderText = "Placa"
        Me.Placa.MinimumWidth = 6
        Me.Placa.Name = "Placa"
        Me.Placa.ReadOnly = True
        Me.Placa.Width = 60
        '
        'Marca
        '
        Me.Marca.DataPropertyName = "Marca"
        Me.Marca.HeaderText = "Marca"
        Me.Marca.MinimumWidth = 6
        Me.Marca.Name = "Marca"
        Me.Marca.ReadOnly = True
        Me.Marca.Width = 70
        '
        'Modelo
        '
        Me.Modelo.DataPropertyName = "Modelo"
        Me.Modelo.HeaderText = "Modelo"
        Me.Modelo.MinimumWidth = 6
        Me.Modelo.Name = "Modelo"
        Me.Modelo.ReadOnly = True
        Me.Modelo.Width = 80
        '
        'Chasis
        '
        Me.Chasis.DataPropertyName = "Chasis"
        Me.Chasis.HeaderText = "Chasis"
        Me.Chasis.MinimumWidth = 6
        Me.Chasis.Name = "Chasis"
        Me.Chasis.ReadOnly = True
        Me.Chasis.Width = 120
        '
        'Motor
        '
        Me.Motor.DataPropertyName = "Motor"
        Me.Motor.HeaderText = "Motor"
        Me.Motor.MinimumWidth = 6
        Me.Motor.Name = "Motor"
        Me.Motor.ReadOnly = True
        Me.Motor.Width = 120
        '
        'AñoFab
        '
        Me.AñoFab.DataPropertyName = "AñoFab"
        Me.AñoFab.HeaderText = "Año"
        Me.AñoFab.MinimumWidth = 6
        Me.AñoFab.Name = "AñoFab"
        Me.AñoFab.ReadOnly = True
        Me.AñoFab.Width = 70
        '
        'Colores
        '
        Me.Colores.DataPropertyName = "Colores"
        Me.Colores.HeaderText = "Color"
        Me.Colores.MinimumWidth = 6
        Me.Colores.Name = "Colores"
        Me.Colores.ReadOnly = True
        Me.Colores.Width = 125
        '
        'Asientos
        '
        Me.Asientos.DataPropertyName = "Asientos"
        Me.Asientos.HeaderText = "Asientos"
        Me.Asientos.MinimumWidth = 6
        Me.Asientos.Name = "Asientos"
        Me.Asientos.ReadOnly = True
        Me.Asientos.Width = 125
        '
        'Pax
        '
        Me.Pax.DataPropertyName = "Pax"
        Me.Pax.HeaderText = "Pasajeros"
        Me.Pax.MinimumWidth = 6
        Me.Pax.Name = "Pax"
        Me.Pax.ReadOnly = True
        Me.Pax.Width = 125
        '
        'TipoServicio
        '
        Me.TipoServicio.DataPropertyName = "TipoServicio"
        Me.TipoServicio.HeaderText = "Servicio"
        Me.TipoServicio.MinimumWidth = 6
        Me.TipoServicio.Name = "TipoServicio"
        Me.TipoServicio.ReadOnly = True
        Me.TipoServicio.Width = 125
        '
        'Estado
        '
        Me.Estado.DataPropertyName = "Estado"
        Me.Estado.HeaderText = "Estado"
        Me.Estado.MinimumWidth = 6
        Me.Estado.Name = "Estado"
        Me.Estado.ReadOnly = True
        Me.Estado.Width = 125
        '
        'Observaciones
        '
        Me.Observaciones.DataPropertyName = "Observaciones"
        Me.Observaciones.HeaderText = "Observaciones"
        Me.Observaciones.MinimumWidth = 6
        Me.Observaciones.Name = "Observaciones"
        Me.Observaciones.ReadOnly = True
        Me.Observaciones.Width = 125
        '
        'galonaje
        '
        Me.galonaje.DataPropertyName = "galonaje"
        Me.galonaje.HeaderText = "Galonaje"
        Me.galonaje.MinimumWidth = 6
        Me.galonaje.Name = "galonaje"
        Me.galonaje.ReadOnly = True
        Me.galonaje.Width = 125
        '
        'tanqueo
        '
        Me.tanqueo.DataPropertyName = "tanqueo"
        Me.tanqueo.HeaderText = "Tanqueo"
        Me.tanqueo.MinimumWidth = 6
        Me.tanqueo.Name = "tanqueo"
        Me.tanqueo.ReadOnly = True
        Me.tanqueo.Width = 125
        '
        'ReceptorGps
        '
        Me.ReceptorGps.DataPropertyName = "ReceptorGps"
        Me.ReceptorGps.HeaderText = "GPS"
        Me.ReceptorGps.MinimumWidth = 6
        Me.ReceptorGps.Name = "ReceptorGps"
        Me.ReceptorGps.ReadOnly = True
        Me.ReceptorGps.Width = 125
        '
        'Pisos
        '
        Me.Pisos.DataPropertyName = "pisos"
        Me.Pisos.HeaderText = "NºPisos"
        Me.Pisos.MinimumWidth = 20
        Me.Pisos.Name = "Pisos"
        Me.Pisos.ReadOnly = True
        Me.Pisos.Width = 20
        '
        'Paxpiso1
        '
        Me.Paxpiso1.DataPropertyName = "paxpiso1"
        Me.Paxpiso1.HeaderText = "PaxsP1"
        Me.Paxpiso1.MinimumWidth = 20
        Me.Paxpiso1.Name = "Paxpiso1"
        Me.Paxpiso1.ReadOnly = True
        Me.Paxpiso1.Width = 20
        '
        'BtnExportar
        '
        Me.BtnExportar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExportar.Location = New System.Drawing.Point(898, 102)
        Me.BtnExportar.Name = "BtnExportar"
        Me.BtnExportar.Size = New System.Drawing.Size(103, 30)
        Me.BtnExportar.TabIndex = 29
        Me.BtnExportar.Text = "Exportar todo..."
        Me.BtnExportar.UseVisualStyleBackColor = True
        '
        'DgvExportUnidades
        '
        Me.DgvExportUnidades.AllowUserToAddRows = False
        Me.DgvExportUnidades.AllowUserToDeleteRows = False
        Me.DgvExportUnidades.AllowUserToOrderColumns = True
        Me.DgvExportUnidades.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvExportUnidades.Location = New System.Drawing.Point(14, 395)
        Me.DgvExportUnidades.Name = "DgvExportUnidades"
        Me.DgvExportUnidades.ReadOnly = True
        Me.DgvExportUnidades.RowHeadersVisible = False
        Me.DgvExportUnidades.RowHeadersWidth = 51
        Me.DgvExportUnidades.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvExportUnidades.Size = New System.Drawing.Size(987, 123)
        Me.DgvExportUnidades.TabIndex = 30
        '
        'FrmRegUnidades
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DodgerBlue
        Me.ClientSize = New System.Drawing.Size(1065, 605)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.DgvExportUnidades)
        Me.Controls.Add(Me.BtnExportar)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.BtnCerrar)
        Me.Controls.Add(Me.BtnModificar)
        Me.Controls.Add(Me.BtnGuardar)
        Me.Controls.Add(Me.BtnNuevo)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmRegUnidades"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "REGISTRO Y CONTROL DE UNIDADES"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvExportUnidades, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtID As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cbomarca As System.Windows.Forms.ComboBox
    Friend WithEvents TxtColor As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtMotor As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtChasis As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxtPlaca As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtCodigo As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CboModelo As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents BtnModelo As System.Windows.Forms.Button
    Friend WithEvents TxtPax As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TxtAsientos As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CboServicio As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TxtObs As System.Windows.Forms.TextBox
    Friend WithEvents BtnCta As System.Windows.Forms.Button
    Friend WithEvents BtnCC As System.Windows.Forms.Button
    Friend WithEvents TxtCta As System.Windows.Forms.TextBox
    Friend WithEvents TxtCC As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TxtTUC As System.Windows.Forms.TextBox
    Friend WithEvents TxtRendimiento As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TxtGalonaje As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TxtGPS As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents CboEstado As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents DtReg As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents CboPropietario As System.Windows.Forms.ComboBox
    Friend WithEvents BtnNuevo As System.Windows.Forms.Button
    Friend WithEvents BtnGuardar As System.Windows.Forms.Button
    Friend WithEvents BtnModificar As System.Windows.Forms.Button
    Friend WithEvents BtnCerrar As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtBusca As System.Windows.Forms.TextBox
    Friend WithEvents RdBPlaca As System.Windows.Forms.RadioButton
    Friend WithEvents RdBCodigo As System.Windows.Forms.RadioButton
    Friend WithEvents BtnBusca As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents txtejes As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents TxtAFab As TextBox
    Friend WithEvents Button1 As Button
    Friend WithEvents BtnServicios As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Label22 As Label
    Friend WithEvents CboSedes As ComboBox
    Friend WithEvents BtnExportar As Button
    Friend WithEvents DgvExportUnidades As DataGridView
    Friend WithEvents txtPaxNivel1 As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents txtPisos As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents bus_id As DataGridViewTextBoxColumn
    Friend WithEvents fechareg As DataGridViewTextBoxColumn
    Friend WithEvents Unidad As DataGridViewTextBoxColumn
    Friend WithEvents Placa As DataGridViewTextBoxColumn
    Friend WithEvents Marca As DataGridViewTextBoxColumn
    Friend WithEvents Modelo As DataGridViewTextBoxColumn
    Friend WithEvents Chasis As DataGridViewTextBoxColumn
    Friend WithEvents Motor As DataGridViewTextBoxColumn
    Friend WithEvents AñoFab As DataGridViewTextBoxColumn
    Friend WithEvents Colores As DataGridViewTextBoxColumn
    Friend WithEvents Asientos As DataGridViewTextBoxColumn
    Friend WithEvents Pax As DataGridViewTextBoxColumn
    Friend WithEvents TipoServicio As DataGridViewTextBoxColumn
    Friend WithEvents Estado As DataGridViewTextBoxColumn
    Friend WithEvents Observaciones As DataGridViewTextBoxColumn
    Friend WithEvents galonaje As DataGridViewTextBoxColumn
    Friend WithEvents tanqueo As DataGridViewTextBoxColumn
    Friend WithEvents ReceptorGps As DataGridViewTextBoxColumn
    Friend WithEvents Pisos As DataGridViewTextBoxColumn
    Friend WithEvents Paxpiso1 As DataGridViewTextBoxColumn
    Friend WithEvents btntolerancia0 As Button
End Class
