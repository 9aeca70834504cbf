Partial Class frmEmpleados
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnnuevo = New System.Windows.Forms.Button()
        Me.btnmodificar = New System.Windows.Forms.Button()
        Me.btncerrar = New System.Windows.Forms.Button()
        Me.txtdato = New System.Windows.Forms.TextBox()
        Me.dgvdatos = New System.Windows.Forms.DataGridView()
        Me.emp_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Apellidos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Nombres = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tpDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Documento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Estadocivil = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Nrohijos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.hijosmenores = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Fechanac = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Nacionalidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cargo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LicenciaCategoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Licencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Estado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.foto = New System.Windows.Forms.DataGridViewImageColumn()
        Me.puntoslic = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nomlocal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.grupo1 = New System.Windows.Forms.GroupBox()
        Me.txthijosmenores = New System.Windows.Forms.TextBox()
        Me.txtnrohijos = New System.Windows.Forms.TextBox()
        Me.cboestadocivil = New System.Windows.Forms.ComboBox()
        Me.txtdnrodoc = New System.Windows.Forms.TextBox()
        Me.cbotpdoc = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtnombre = New System.Windows.Forms.TextBox()
        Me.txtapellido = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtID = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.grupo2 = New System.Windows.Forms.GroupBox()
        Me.txtpuntoslic = New System.Windows.Forms.TextBox()
        Me.CboLocalasig = New System.Windows.Forms.ComboBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.cbonacion = New System.Windows.Forms.ComboBox()
        Me.dtfechanac = New System.Windows.Forms.DateTimePicker()
        Me.txtnrolicencia = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.btnfoto = New System.Windows.Forms.Button()
        Me.cbocargo = New System.Windows.Forms.ComboBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.btnguardar1 = New System.Windows.Forms.Button()
        Me.picFoto = New System.Windows.Forms.PictureBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cboestado = New System.Windows.Forms.ComboBox()
        Me.cbocatego = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.btnGuardarDU = New System.Windows.Forms.Button()
        Me.cboDistrito = New System.Windows.Forms.ComboBox()
        Me.cboprov = New System.Windows.Forms.ComboBox()
        Me.cbodepa = New System.Windows.Forms.ComboBox()
        Me.txtcorreo = New System.Windows.Forms.TextBox()
        Me.txttelefono = New System.Windows.Forms.TextBox()
        Me.txtdireccion = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.DateTimePicker3 = New System.Windows.Forms.DateTimePicker()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.DateTimePicker4 = New System.Windows.Forms.DateTimePicker()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.btnGuardarDC = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.cboMotivocese = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtMotivo = New System.Windows.Forms.TextBox()
        Me.dtfechaSal = New System.Windows.Forms.DateTimePicker()
        Me.dtfechaIng = New System.Windows.Forms.DateTimePicker()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.cboresponsable = New System.Windows.Forms.ComboBox()
        Me.dtfechaInduc2 = New System.Windows.Forms.DateTimePicker()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.dtfechaInduc1 = New System.Windows.Forms.DateTimePicker()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.btnGuardarDL = New System.Windows.Forms.Button()
        Me.CboEmpresa = New System.Windows.Forms.ComboBox()
        Me.cboTipoServ = New System.Windows.Forms.ComboBox()
        Me.CboSituacionlab = New System.Windows.Forms.ComboBox()
        Me.cboEstructuraPago = New System.Windows.Forms.ComboBox()
        Me.cboCcostos = New System.Windows.Forms.ComboBox()
        Me.cbomodalidad = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cboJefeinmediato = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.TxtAdePantado = New System.Windows.Forms.TextBox()
        Me.txtProductividad = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.txtMovilidad = New System.Windows.Forms.TextBox()
        Me.TxtRefrigerio = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.txtSueldoBasico = New System.Windows.Forms.TextBox()
        Me.txtSueldoPactado = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.btnguardarDP = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.txtcodigoAfp = New System.Windows.Forms.TextBox()
        Me.txtMontocomi = New System.Windows.Forms.TextBox()
        Me.cboTipoComi = New System.Windows.Forms.ComboBox()
        Me.cboAfp = New System.Windows.Forms.ComboBox()
        Me.cboSistemaPension = New System.Windows.Forms.ComboBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.txtNroCts = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.cbobancocts = New System.Windows.Forms.ComboBox()
        Me.txtNroCta = New System.Windows.Forms.TextBox()
        Me.cbobancocta = New System.Windows.Forms.ComboBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.cmdagregar = New System.Windows.Forms.Button()
        Me.lblDocumento = New System.Windows.Forms.Label()
        Me.listDoc = New System.Windows.Forms.ListBox()
        Me.datagridDocs = New System.Windows.Forms.DataGridView()
        Me.NroDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaIni = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Fechafin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Observacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Estadodoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.chkvertodos = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.optnombre = New System.Windows.Forms.RadioButton()
        Me.optdni = New System.Windows.Forms.RadioButton()
        Me.lblempleado = New System.Windows.Forms.Label()
        Me.picCopia = New System.Windows.Forms.PictureBox()
        Me.ChkEstado = New System.Windows.Forms.CheckBox()
        CType(Me.dgvdatos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.grupo1.SuspendLayout()
        Me.grupo2.SuspendLayout()
        CType(Me.picFoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        CType(Me.datagridDocs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.picCopia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnnuevo
        '
        Me.btnnuevo.Location = New System.Drawing.Point(895, 12)
        Me.btnnuevo.Name = "btnnuevo"
        Me.btnnuevo.Size = New System.Drawing.Size(98, 30)
        Me.btnnuevo.TabIndex = 1
        Me.btnnuevo.Text = "&Nuevo"
        Me.btnnuevo.UseVisualStyleBackColor = True
        '
        'btnmodificar
        '
        Me.btnmodificar.Location = New System.Drawing.Point(895, 41)
        Me.btnmodificar.Name = "btnmodificar"
        Me.btnmodificar.Size = New System.Drawing.Size(98, 30)
        Me.btnmodificar.TabIndex = 2
        Me.btnmodificar.Text = "&Modificar"
        Me.btnmodificar.UseVisualStyleBackColor = True
        '
        'btncerrar
        '
        Me.btncerrar.Location = New System.Drawing.Point(894, 224)
        Me.btncerrar.Name = "btncerrar"
        Me.btncerrar.Size = New System.Drawing.Size(98, 29)
        Me.btncerrar.TabIndex = 4
        Me.btncerrar.Text = "&Cerrar"
        Me.btncerrar.UseVisualStyleBackColor = True
        '
        'txtdato
        '
        Me.txtdato.Location = New System.Drawing.Point(13, 55)
        Me.txtdato.Name = "txtdato"
        Me.txtdato.Size = New System.Drawing.Size(89, 21)
        Me.txtdato.TabIndex = 5
        '
        'dgvdatos
        '
        Me.dgvdatos.AllowUserToAddRows = False
        Me.dgvdatos.AllowUserToDeleteRows = False
        Me.dgvdatos.AllowUserToOrderColumns = True
        Me.dgvdatos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvdatos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.emp_id, Me.Apellidos, Me.Nombres, Me.tpDocumento, Me.Documento, Me.Estadocivil, Me.Nrohijos, Me.hijosmenores, Me.Fechanac, Me.Nacionalidad, Me.Cargo, Me.LicenciaCategoria, Me.Licencia, Me.Estado, Me.foto, Me.puntoslic, Me.nomlocal})
        Me.dgvdatos.GridColor = System.Drawing.SystemColors.ActiveCaption
        Me.dgvdatos.Location = New System.Drawing.Point(6, 282)
        Me.dgvdatos.Name = "dgvdatos"
        Me.dgvdatos.ReadOnly = True
        Me.dgvdatos.RowHeadersVisible = False
        Me.dgvdatos.RowHeadersWidth = 51
        Me.dgvdatos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvdatos.Size = New System.Drawing.Size(990, 296)
        Me.dgvdatos.TabIndex = 6
        '
        'emp_id
        '
        Me.emp_id.DataPropertyName = "emp_id"
        Me.emp_id.HeaderText = "IDUnico"
        Me.emp_id.MinimumWidth = 6
        Me.emp_id.Name = "emp_id"
        Me.emp_id.ReadOnly = True
        Me.emp_id.Width = 54
        '
        'Apellidos
        '
        Me.Apellidos.DataPropertyName = "Apellidos"
        Me.Apellidos.HeaderText = "Apellidos"
        Me.Apellidos.MinimumWidth = 6
        Me.Apellidos.Name = "Apellidos"
        Me.Apellidos.ReadOnly = True
        Me.Apellidos.Width = 150
        '
        'Nombres
        '
        Me.Nombres.DataPropertyName = "Nombres"
        Me.Nombres.HeaderText = "Nombres"
        Me.Nombres.MinimumWidth = 6
        Me.Nombres.Name = "Nombres"
        Me.Nombres.ReadOnly = True
        Me.Nombres.Width = 150
        '
        'tpDocumento
        '
        Me.tpDocumento.DataPropertyName = "tpDocumento"
        Me.tpDocumento.HeaderText = "TipoDoc."
        Me.tpDocumento.MinimumWidth = 6
        Me.tpDocumento.Name = "tpDocumento"
        Me.tpDocumento.ReadOnly = True
        Me.tpDocumento.Width = 70
        '
        'Documento
        '
        Me.Documento.DataPropertyName = "Documento"
        Me.Documento.HeaderText = "NºDocumento"
        Me.Documento.MinimumWidth = 6
        Me.Documento.Name = "Documento"
        Me.Documento.ReadOnly = True
        Me.Documento.Width = 86
        '
        'Estadocivil
        '
        Me.Estadocivil.DataPropertyName = "Estadocivil"
        Me.Estadocivil.HeaderText = "EC"
        Me.Estadocivil.MinimumWidth = 6
        Me.Estadocivil.Name = "Estadocivil"
        Me.Estadocivil.ReadOnly = True
        Me.Estadocivil.Width = 25
        '
        'Nrohijos
        '
        Me.Nrohijos.DataPropertyName = "Nrohijos"
        Me.Nrohijos.HeaderText = "NºHijos"
        Me.Nrohijos.MinimumWidth = 6
        Me.Nrohijos.Name = "Nrohijos"
        Me.Nrohijos.ReadOnly = True
        Me.Nrohijos.Width = 50
        '
        'hijosmenores
        '
        Me.hijosmenores.DataPropertyName = "hijosmenores"
        Me.hijosmenores.HeaderText = "Hijos<18"
        Me.hijosmenores.MinimumWidth = 6
        Me.hijosmenores.Name = "hijosmenores"
        Me.hijosmenores.ReadOnly = True
        Me.hijosmenores.Width = 60
        '
        'Fechanac
        '
        Me.Fechanac.DataPropertyName = "Fechanac"
        Me.Fechanac.HeaderText = "FechaNac"
        Me.Fechanac.MinimumWidth = 6
        Me.Fechanac.Name = "Fechanac"
        Me.Fechanac.ReadOnly = True
        Me.Fechanac.Width = 80
        '
        'Nacionalidad
        '
        Me.Nacionalidad.DataPropertyName = "Nacionalidad"
        Me.Nacionalidad.HeaderText = "Nacionalidad"
        Me.Nacionalidad.MinimumWidth = 2
        Me.Nacionalidad.Name = "Nacionalidad"
        Me.Nacionalidad.ReadOnly = True
        Me.Nacionalidad.Width = 2
        '
        'Cargo
        '
        Me.Cargo.DataPropertyName = "Cargo"
        Me.Cargo.HeaderText = "Cargo"
        Me.Cargo.MinimumWidth = 6
        Me.Cargo.Name = "Cargo"
        Me.Cargo.ReadOnly = True
        Me.Cargo.Width = 120
        '
        'LicenciaCategoria
        '
        Me.LicenciaCategoria.DataPropertyName = "LicenciaCategoria"
        Me.LicenciaCategoria.HeaderText = "Cat_Lic"
        Me.LicenciaCategoria.MinimumWidth = 6
        Me.LicenciaCategoria.Name = "LicenciaCategoria"
        Me.LicenciaCategoria.ReadOnly = True
        Me.LicenciaCategoria.Width = 50
        '
        'Licencia
        '
        Me.Licencia.DataPropertyName = "Licencia"
        Me.Licencia.HeaderText = "Nrolicencia"
        Me.Licencia.MinimumWidth = 2
        Me.Licencia.Name = "Licencia"
        Me.Licencia.ReadOnly = True
        Me.Licencia.Width = 2
        '
        'Estado
        '
        Me.Estado.DataPropertyName = "Estado"
        Me.Estado.HeaderText = "Estado"
        Me.Estado.MinimumWidth = 6
        Me.Estado.Name = "Estado"
        Me.Estado.ReadOnly = True
        Me.Estado.Width = 70
        '
        'foto
        '
        Me.foto.DataPropertyName = "foto"
        Me.foto.HeaderText = "Foto"
        Me.foto.MinimumWidth = 2
        Me.foto.Name = "foto"
        Me.foto.ReadOnly = True
        Me.foto.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.foto.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.foto.Width = 2
        '
        'puntoslic
        '
        Me.puntoslic.DataPropertyName = "puntoslic"
        Me.puntoslic.HeaderText = "Ptos Lic"
        Me.puntoslic.MinimumWidth = 2
        Me.puntoslic.Name = "puntoslic"
        Me.puntoslic.ReadOnly = True
        Me.puntoslic.Width = 2
        '
        'nomlocal
        '
        Me.nomlocal.DataPropertyName = "Nomlocal"
        Me.nomlocal.HeaderText = "LocalAsignado"
        Me.nomlocal.MinimumWidth = 2
        Me.nomlocal.Name = "nomlocal"
        Me.nomlocal.ReadOnly = True
        Me.nomlocal.Width = 2
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Location = New System.Drawing.Point(2, 5)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(886, 271)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.SlateBlue
        Me.TabPage1.Controls.Add(Me.grupo1)
        Me.TabPage1.Controls.Add(Me.grupo2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(878, 243)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Datos Generales"
        '
        'grupo1
        '
        Me.grupo1.BackColor = System.Drawing.Color.RoyalBlue
        Me.grupo1.Controls.Add(Me.txthijosmenores)
        Me.grupo1.Controls.Add(Me.txtnrohijos)
        Me.grupo1.Controls.Add(Me.cboestadocivil)
        Me.grupo1.Controls.Add(Me.txtdnrodoc)
        Me.grupo1.Controls.Add(Me.cbotpdoc)
        Me.grupo1.Controls.Add(Me.Label9)
        Me.grupo1.Controls.Add(Me.Label8)
        Me.grupo1.Controls.Add(Me.Label7)
        Me.grupo1.Controls.Add(Me.Label6)
        Me.grupo1.Controls.Add(Me.Label5)
        Me.grupo1.Controls.Add(Me.txtnombre)
        Me.grupo1.Controls.Add(Me.txtapellido)
        Me.grupo1.Controls.Add(Me.Label3)
        Me.grupo1.Controls.Add(Me.Label2)
        Me.grupo1.Controls.Add(Me.txtID)
        Me.grupo1.Controls.Add(Me.Label1)
        Me.grupo1.Enabled = False
        Me.grupo1.Location = New System.Drawing.Point(3, -4)
        Me.grupo1.Name = "grupo1"
        Me.grupo1.Size = New System.Drawing.Size(388, 238)
        Me.grupo1.TabIndex = 24
        Me.grupo1.TabStop = False
        '
        'txthijosmenores
        '
        Me.txthijosmenores.Location = New System.Drawing.Point(121, 197)
        Me.txthijosmenores.Name = "txthijosmenores"
        Me.txthijosmenores.Size = New System.Drawing.Size(263, 21)
        Me.txthijosmenores.TabIndex = 37
        '
        'txtnrohijos
        '
        Me.txtnrohijos.Location = New System.Drawing.Point(121, 170)
        Me.txtnrohijos.Name = "txtnrohijos"
        Me.txtnrohijos.Size = New System.Drawing.Size(263, 21)
        Me.txtnrohijos.TabIndex = 36
        '
        'cboestadocivil
        '
        Me.cboestadocivil.FormattingEnabled = True
        Me.cboestadocivil.Items.AddRange(New Object() {"S", "C", "V", "D"})
        Me.cboestadocivil.Location = New System.Drawing.Point(121, 142)
        Me.cboestadocivil.Name = "cboestadocivil"
        Me.cboestadocivil.Size = New System.Drawing.Size(263, 23)
        Me.cboestadocivil.TabIndex = 35
        '
        'txtdnrodoc
        '
        Me.txtdnrodoc.Location = New System.Drawing.Point(121, 117)
        Me.txtdnrodoc.Name = "txtdnrodoc"
        Me.txtdnrodoc.Size = New System.Drawing.Size(263, 21)
        Me.txtdnrodoc.TabIndex = 34
        '
        'cbotpdoc
        '
        Me.cbotpdoc.FormattingEnabled = True
        Me.cbotpdoc.Location = New System.Drawing.Point(121, 88)
        Me.cbotpdoc.Name = "cbotpdoc"
        Me.cbotpdoc.Size = New System.Drawing.Size(263, 23)
        Me.cbotpdoc.TabIndex = 33
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(1, 196)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(109, 15)
        Me.Label9.TabIndex = 32
        Me.Label9.Text = "Nº Hijos Menores :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(27, 169)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(77, 15)
        Me.Label8.TabIndex = 31
        Me.Label8.Text = "Nº  de Hijos :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(14, 113)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(93, 15)
        Me.Label7.TabIndex = 30
        Me.Label7.Text = "Nº Documento :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(13, 88)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(92, 15)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "Tipo Doc Ident :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(29, 139)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 15)
        Me.Label5.TabIndex = 28
        Me.Label5.Text = "Estado Civil :"
        '
        'txtnombre
        '
        Me.txtnombre.Location = New System.Drawing.Point(121, 63)
        Me.txtnombre.Name = "txtnombre"
        Me.txtnombre.Size = New System.Drawing.Size(263, 21)
        Me.txtnombre.TabIndex = 27
        '
        'txtapellido
        '
        Me.txtapellido.Location = New System.Drawing.Point(121, 37)
        Me.txtapellido.Name = "txtapellido"
        Me.txtapellido.Size = New System.Drawing.Size(263, 21)
        Me.txtapellido.TabIndex = 26
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(40, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 15)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "Nombres :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(39, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 15)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "Apellidos :"
        '
        'txtID
        '
        Me.txtID.Location = New System.Drawing.Point(121, 11)
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(263, 21)
        Me.txtID.TabIndex = 23
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(19, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 15)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "Codigo único : "
        '
        'grupo2
        '
        Me.grupo2.BackColor = System.Drawing.Color.RoyalBlue
        Me.grupo2.Controls.Add(Me.txtpuntoslic)
        Me.grupo2.Controls.Add(Me.CboLocalasig)
        Me.grupo2.Controls.Add(Me.Label49)
        Me.grupo2.Controls.Add(Me.cbonacion)
        Me.grupo2.Controls.Add(Me.dtfechanac)
        Me.grupo2.Controls.Add(Me.txtnrolicencia)
        Me.grupo2.Controls.Add(Me.Label16)
        Me.grupo2.Controls.Add(Me.btnfoto)
        Me.grupo2.Controls.Add(Me.cbocargo)
        Me.grupo2.Controls.Add(Me.Label36)
        Me.grupo2.Controls.Add(Me.btnguardar1)
        Me.grupo2.Controls.Add(Me.picFoto)
        Me.grupo2.Controls.Add(Me.Label14)
        Me.grupo2.Controls.Add(Me.Label13)
        Me.grupo2.Controls.Add(Me.Label12)
        Me.grupo2.Controls.Add(Me.Label11)
        Me.grupo2.Controls.Add(Me.Label10)
        Me.grupo2.Controls.Add(Me.cboestado)
        Me.grupo2.Controls.Add(Me.cbocatego)
        Me.grupo2.Controls.Add(Me.Label4)
        Me.grupo2.Enabled = False
        Me.grupo2.Location = New System.Drawing.Point(396, -3)
        Me.grupo2.Name = "grupo2"
        Me.grupo2.Size = New System.Drawing.Size(480, 237)
        Me.grupo2.TabIndex = 23
        Me.grupo2.TabStop = False
        '
        'txtpuntoslic
        '
        Me.txtpuntoslic.Location = New System.Drawing.Point(113, 151)
        Me.txtpuntoslic.Name = "txtpuntoslic"
        Me.txtpuntoslic.Size = New System.Drawing.Size(188, 21)
        Me.txtpuntoslic.TabIndex = 41
        '
        'CboLocalasig
        '
        Me.CboLocalasig.FormattingEnabled = True
        Me.CboLocalasig.Location = New System.Drawing.Point(112, 175)
        Me.CboLocalasig.Name = "CboLocalasig"
        Me.CboLocalasig.Size = New System.Drawing.Size(190, 23)
        Me.CboLocalasig.TabIndex = 15
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(22, 154)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(92, 15)
        Me.Label49.TabIndex = 40
        Me.Label49.Text = "Puntaje de Ing :"
        '
        'cbonacion
        '
        Me.cbonacion.FormattingEnabled = True
        Me.cbonacion.Location = New System.Drawing.Point(113, 42)
        Me.cbonacion.Name = "cbonacion"
        Me.cbonacion.Size = New System.Drawing.Size(188, 23)
        Me.cbonacion.TabIndex = 18
        '
        'dtfechanac
        '
        Me.dtfechanac.CustomFormat = "dd, MMMM, yyyy"
        Me.dtfechanac.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtfechanac.Location = New System.Drawing.Point(113, 17)
        Me.dtfechanac.Name = "dtfechanac"
        Me.dtfechanac.Size = New System.Drawing.Size(188, 21)
        Me.dtfechanac.TabIndex = 39
        '
        'txtnrolicencia
        '
        Me.txtnrolicencia.Location = New System.Drawing.Point(113, 126)
        Me.txtnrolicencia.Name = "txtnrolicencia"
        Me.txtnrolicencia.Size = New System.Drawing.Size(188, 21)
        Me.txtnrolicencia.TabIndex = 31
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(3, 17)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(113, 15)
        Me.Label16.TabIndex = 38
        Me.Label16.Text = "Fecha Nacimiento :"
        '
        'btnfoto
        '
        Me.btnfoto.Location = New System.Drawing.Point(310, 197)
        Me.btnfoto.Name = "btnfoto"
        Me.btnfoto.Size = New System.Drawing.Size(88, 32)
        Me.btnfoto.TabIndex = 30
        Me.btnfoto.Text = "Subir foto..."
        Me.btnfoto.UseVisualStyleBackColor = True
        '
        'cbocargo
        '
        Me.cbocargo.FormattingEnabled = True
        Me.cbocargo.Location = New System.Drawing.Point(113, 68)
        Me.cbocargo.Name = "cbocargo"
        Me.cbocargo.Size = New System.Drawing.Size(188, 23)
        Me.cbocargo.TabIndex = 29
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(12, 178)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(87, 15)
        Me.Label36.TabIndex = 8
        Me.Label36.Text = "Loc.Asignado :"
        '
        'btnguardar1
        '
        Me.btnguardar1.Location = New System.Drawing.Point(407, 195)
        Me.btnguardar1.Name = "btnguardar1"
        Me.btnguardar1.Size = New System.Drawing.Size(67, 32)
        Me.btnguardar1.TabIndex = 28
        Me.btnguardar1.Text = "&Guardar"
        Me.btnguardar1.UseVisualStyleBackColor = True
        '
        'picFoto
        '
        Me.picFoto.Image = My.Resources.Resources.anonymousmann
        Me.picFoto.InitialImage = My.Resources.Resources.anonymousmann
        Me.picFoto.Location = New System.Drawing.Point(310, 14)
        Me.picFoto.Name = "picFoto"
        Me.picFoto.Size = New System.Drawing.Size(161, 163)
        Me.picFoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picFoto.TabIndex = 27
        Me.picFoto.TabStop = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(32, 209)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(51, 15)
        Me.Label14.TabIndex = 26
        Me.Label14.Text = "Estado :"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(32, 129)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(82, 15)
        Me.Label13.TabIndex = 25
        Me.Label13.Text = "Nro Licencia :"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(13, 100)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(83, 15)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "Cat. Licencia :"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 93)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(0, 15)
        Me.Label11.TabIndex = 23
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 71)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(103, 15)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "Cargo Asignado  :"
        '
        'cboestado
        '
        Me.cboestado.FormattingEnabled = True
        Me.cboestado.Items.AddRange(New Object() {"Activo", "Inactivo"})
        Me.cboestado.Location = New System.Drawing.Point(112, 202)
        Me.cboestado.Name = "cboestado"
        Me.cboestado.Size = New System.Drawing.Size(189, 23)
        Me.cboestado.TabIndex = 21
        '
        'cbocatego
        '
        Me.cbocatego.FormattingEnabled = True
        Me.cbocatego.Items.AddRange(New Object() {"AI", "AIIA", "AIIB", "AIIIA", "AIIIB", "AIIIC"})
        Me.cbocatego.Location = New System.Drawing.Point(113, 97)
        Me.cbocatego.Name = "cbocatego"
        Me.cbocatego.Size = New System.Drawing.Size(188, 23)
        Me.cbocatego.TabIndex = 19
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(30, 45)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(86, 15)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Nacionalidad :"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.CornflowerBlue
        Me.TabPage2.Controls.Add(Me.btnGuardarDU)
        Me.TabPage2.Controls.Add(Me.cboDistrito)
        Me.TabPage2.Controls.Add(Me.cboprov)
        Me.TabPage2.Controls.Add(Me.cbodepa)
        Me.TabPage2.Controls.Add(Me.txtcorreo)
        Me.TabPage2.Controls.Add(Me.txttelefono)
        Me.TabPage2.Controls.Add(Me.txtdireccion)
        Me.TabPage2.Controls.Add(Me.Label34)
        Me.TabPage2.Controls.Add(Me.Label33)
        Me.TabPage2.Controls.Add(Me.Label32)
        Me.TabPage2.Controls.Add(Me.Label31)
        Me.TabPage2.Controls.Add(Me.Label30)
        Me.TabPage2.Controls.Add(Me.Label29)
        Me.TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(878, 243)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Ubicación"
        Me.TabPage2.ToolTipText = "No disponible en esta versión"
        '
        'btnGuardarDU
        '
        Me.btnGuardarDU.Location = New System.Drawing.Point(779, 184)
        Me.btnGuardarDU.Name = "btnGuardarDU"
        Me.btnGuardarDU.Size = New System.Drawing.Size(92, 30)
        Me.btnGuardarDU.TabIndex = 15
        Me.btnGuardarDU.Text = "GuardarDU"
        Me.btnGuardarDU.UseVisualStyleBackColor = True
        '
        'cboDistrito
        '
        Me.cboDistrito.FormattingEnabled = True
        Me.cboDistrito.Location = New System.Drawing.Point(145, 104)
        Me.cboDistrito.Name = "cboDistrito"
        Me.cboDistrito.Size = New System.Drawing.Size(330, 23)
        Me.cboDistrito.TabIndex = 14
        '
        'cboprov
        '
        Me.cboprov.FormattingEnabled = True
        Me.cboprov.Location = New System.Drawing.Point(144, 76)
        Me.cboprov.Name = "cboprov"
        Me.cboprov.Size = New System.Drawing.Size(331, 23)
        Me.cboprov.TabIndex = 13
        '
        'cbodepa
        '
        Me.cbodepa.FormattingEnabled = True
        Me.cbodepa.Location = New System.Drawing.Point(145, 48)
        Me.cbodepa.Name = "cbodepa"
        Me.cbodepa.Size = New System.Drawing.Size(331, 23)
        Me.cbodepa.TabIndex = 12
        '
        'txtcorreo
        '
        Me.txtcorreo.Location = New System.Drawing.Point(144, 159)
        Me.txtcorreo.Name = "txtcorreo"
        Me.txtcorreo.Size = New System.Drawing.Size(331, 21)
        Me.txtcorreo.TabIndex = 11
        '
        'txttelefono
        '
        Me.txttelefono.Location = New System.Drawing.Point(145, 133)
        Me.txttelefono.Name = "txttelefono"
        Me.txttelefono.Size = New System.Drawing.Size(330, 21)
        Me.txttelefono.TabIndex = 10
        '
        'txtdireccion
        '
        Me.txtdireccion.Location = New System.Drawing.Point(144, 21)
        Me.txtdireccion.Name = "txtdireccion"
        Me.txtdireccion.Size = New System.Drawing.Size(332, 21)
        Me.txtdireccion.TabIndex = 6
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(83, 162)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(56, 15)
        Me.Label34.TabIndex = 5
        Me.Label34.Text = "Correos :"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(72, 136)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(67, 15)
        Me.Label33.TabIndex = 4
        Me.Label33.Text = "Telefonos :"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(92, 107)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(51, 15)
        Me.Label32.TabIndex = 3
        Me.Label32.Text = "Distrito :"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(80, 79)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(63, 15)
        Me.Label31.TabIndex = 2
        Me.Label31.Text = "Provincia :"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(51, 51)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(92, 15)
        Me.Label30.TabIndex = 1
        Me.Label30.Text = "Departamento :"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(8, 24)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(135, 15)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "Domicilio (Av,Jr, Calle) :"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.TabPage3.Controls.Add(Me.GroupBox8)
        Me.TabPage3.Controls.Add(Me.btnGuardarDC)
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Controls.Add(Me.GroupBox4)
        Me.TabPage3.Location = New System.Drawing.Point(4, 24)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(878, 243)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Datos Cronológicos"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.ComboBox3)
        Me.GroupBox8.Controls.Add(Me.DateTimePicker3)
        Me.GroupBox8.Controls.Add(Me.Label57)
        Me.GroupBox8.Controls.Add(Me.Label58)
        Me.GroupBox8.Controls.Add(Me.Label59)
        Me.GroupBox8.Controls.Add(Me.DateTimePicker4)
        Me.GroupBox8.Controls.Add(Me.Label60)
        Me.GroupBox8.Location = New System.Drawing.Point(6, 107)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(332, 105)
        Me.GroupBox8.TabIndex = 10
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Fecha de Registro en Planilla"
        '
        'ComboBox3
        '
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(9, 74)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(261, 23)
        Me.ComboBox3.TabIndex = 5
        '
        'DateTimePicker3
        '
        Me.DateTimePicker3.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker3.Location = New System.Drawing.Point(147, 33)
        Me.DateTimePicker3.Name = "DateTimePicker3"
        Me.DateTimePicker3.Size = New System.Drawing.Size(123, 21)
        Me.DateTimePicker3.TabIndex = 4
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(144, 17)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(30, 15)
        Me.Label57.TabIndex = 3
        Me.Label57.Text = "Fin :"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(5, 15)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(42, 15)
        Me.Label58.TabIndex = 2
        Me.Label58.Text = "Inicio :"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(6, 57)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(86, 15)
        Me.Label59.TabIndex = 4
        Me.Label59.Text = "Responsable :"
        '
        'DateTimePicker4
        '
        Me.DateTimePicker4.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker4.Location = New System.Drawing.Point(9, 33)
        Me.DateTimePicker4.Name = "DateTimePicker4"
        Me.DateTimePicker4.Size = New System.Drawing.Size(111, 21)
        Me.DateTimePicker4.TabIndex = 1
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(47, 53)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(0, 15)
        Me.Label60.TabIndex = 3
        '
        'btnGuardarDC
        '
        Me.btnGuardarDC.Location = New System.Drawing.Point(784, 175)
        Me.btnGuardarDC.Name = "btnGuardarDC"
        Me.btnGuardarDC.Size = New System.Drawing.Size(87, 32)
        Me.btnGuardarDC.TabIndex = 9
        Me.btnGuardarDC.Text = "Guardar DC"
        Me.btnGuardarDC.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label52)
        Me.GroupBox5.Controls.Add(Me.cboMotivocese)
        Me.GroupBox5.Controls.Add(Me.Label22)
        Me.GroupBox5.Controls.Add(Me.txtMotivo)
        Me.GroupBox5.Controls.Add(Me.dtfechaSal)
        Me.GroupBox5.Controls.Add(Me.dtfechaIng)
        Me.GroupBox5.Controls.Add(Me.Label26)
        Me.GroupBox5.Controls.Add(Me.Label27)
        Me.GroupBox5.Location = New System.Drawing.Point(370, 7)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(408, 205)
        Me.GroupBox5.TabIndex = 8
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Datos de Permanencia"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(11, 116)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(98, 15)
        Me.Label52.TabIndex = 12
        Me.Label52.Text = "Detalle de cese :"
        '
        'cboMotivocese
        '
        Me.cboMotivocese.FormattingEnabled = True
        Me.cboMotivocese.Location = New System.Drawing.Point(101, 80)
        Me.cboMotivocese.Name = "cboMotivocese"
        Me.cboMotivocese.Size = New System.Drawing.Size(285, 23)
        Me.cboMotivocese.TabIndex = 11
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(7, 80)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(94, 15)
        Me.Label22.TabIndex = 10
        Me.Label22.Text = "Motivo de Cese:"
        '
        'txtMotivo
        '
        Me.txtMotivo.Location = New System.Drawing.Point(10, 133)
        Me.txtMotivo.Multiline = True
        Me.txtMotivo.Name = "txtMotivo"
        Me.txtMotivo.Size = New System.Drawing.Size(377, 43)
        Me.txtMotivo.TabIndex = 9
        '
        'dtfechaSal
        '
        Me.dtfechaSal.Location = New System.Drawing.Point(100, 53)
        Me.dtfechaSal.Name = "dtfechaSal"
        Me.dtfechaSal.Size = New System.Drawing.Size(287, 21)
        Me.dtfechaSal.TabIndex = 8
        '
        'dtfechaIng
        '
        Me.dtfechaIng.Location = New System.Drawing.Point(99, 23)
        Me.dtfechaIng.Name = "dtfechaIng"
        Me.dtfechaIng.Size = New System.Drawing.Size(288, 21)
        Me.dtfechaIng.TabIndex = 7
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(5, 20)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(80, 15)
        Me.Label26.TabIndex = 5
        Me.Label26.Text = "Fec: Ingreso :"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(5, 53)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(96, 15)
        Me.Label27.TabIndex = 6
        Me.Label27.Text = "Fecha de cese:  "
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cboresponsable)
        Me.GroupBox4.Controls.Add(Me.dtfechaInduc2)
        Me.GroupBox4.Controls.Add(Me.Label28)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Controls.Add(Me.dtfechaInduc1)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 7)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(332, 100)
        Me.GroupBox4.TabIndex = 7
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Datos de Induccion:"
        '
        'cboresponsable
        '
        Me.cboresponsable.FormattingEnabled = True
        Me.cboresponsable.Location = New System.Drawing.Point(8, 71)
        Me.cboresponsable.Name = "cboresponsable"
        Me.cboresponsable.Size = New System.Drawing.Size(262, 23)
        Me.cboresponsable.TabIndex = 5
        '
        'dtfechaInduc2
        '
        Me.dtfechaInduc2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtfechaInduc2.Location = New System.Drawing.Point(147, 33)
        Me.dtfechaInduc2.Name = "dtfechaInduc2"
        Me.dtfechaInduc2.Size = New System.Drawing.Size(123, 21)
        Me.dtfechaInduc2.TabIndex = 4
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(144, 17)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(30, 15)
        Me.Label28.TabIndex = 3
        Me.Label28.Text = "Fin :"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(5, 18)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(42, 15)
        Me.Label23.TabIndex = 2
        Me.Label23.Text = "Inicio :"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(6, 56)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(86, 15)
        Me.Label25.TabIndex = 4
        Me.Label25.Text = "Responsable :"
        '
        'dtfechaInduc1
        '
        Me.dtfechaInduc1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtfechaInduc1.Location = New System.Drawing.Point(9, 33)
        Me.dtfechaInduc1.Name = "dtfechaInduc1"
        Me.dtfechaInduc1.Size = New System.Drawing.Size(116, 21)
        Me.dtfechaInduc1.TabIndex = 1
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(47, 53)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(0, 15)
        Me.Label24.TabIndex = 3
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.RoyalBlue
        Me.TabPage4.Controls.Add(Me.btnGuardarDL)
        Me.TabPage4.Controls.Add(Me.CboEmpresa)
        Me.TabPage4.Controls.Add(Me.cboTipoServ)
        Me.TabPage4.Controls.Add(Me.CboSituacionlab)
        Me.TabPage4.Controls.Add(Me.cboEstructuraPago)
        Me.TabPage4.Controls.Add(Me.cboCcostos)
        Me.TabPage4.Controls.Add(Me.cbomodalidad)
        Me.TabPage4.Controls.Add(Me.Label35)
        Me.TabPage4.Controls.Add(Me.Label21)
        Me.TabPage4.Controls.Add(Me.Label20)
        Me.TabPage4.Controls.Add(Me.Label19)
        Me.TabPage4.Controls.Add(Me.cboJefeinmediato)
        Me.TabPage4.Controls.Add(Me.Label18)
        Me.TabPage4.Controls.Add(Me.Label17)
        Me.TabPage4.Controls.Add(Me.Label15)
        Me.TabPage4.Location = New System.Drawing.Point(4, 24)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(878, 243)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Datos Laborales"
        '
        'btnGuardarDL
        '
        Me.btnGuardarDL.Location = New System.Drawing.Point(791, 167)
        Me.btnGuardarDL.Name = "btnGuardarDL"
        Me.btnGuardarDL.Size = New System.Drawing.Size(80, 35)
        Me.btnGuardarDL.TabIndex = 16
        Me.btnGuardarDL.Text = "Guardar DL"
        Me.btnGuardarDL.UseVisualStyleBackColor = True
        '
        'CboEmpresa
        '
        Me.CboEmpresa.FormattingEnabled = True
        Me.CboEmpresa.Location = New System.Drawing.Point(506, 104)
        Me.CboEmpresa.Name = "CboEmpresa"
        Me.CboEmpresa.Size = New System.Drawing.Size(234, 23)
        Me.CboEmpresa.TabIndex = 14
        '
        'cboTipoServ
        '
        Me.cboTipoServ.FormattingEnabled = True
        Me.cboTipoServ.Location = New System.Drawing.Point(505, 68)
        Me.cboTipoServ.Name = "cboTipoServ"
        Me.cboTipoServ.Size = New System.Drawing.Size(234, 23)
        Me.cboTipoServ.TabIndex = 13
        '
        'CboSituacionlab
        '
        Me.CboSituacionlab.FormattingEnabled = True
        Me.CboSituacionlab.Location = New System.Drawing.Point(505, 27)
        Me.CboSituacionlab.Name = "CboSituacionlab"
        Me.CboSituacionlab.Size = New System.Drawing.Size(235, 23)
        Me.CboSituacionlab.TabIndex = 12
        '
        'cboEstructuraPago
        '
        Me.cboEstructuraPago.FormattingEnabled = True
        Me.cboEstructuraPago.Location = New System.Drawing.Point(122, 149)
        Me.cboEstructuraPago.Name = "cboEstructuraPago"
        Me.cboEstructuraPago.Size = New System.Drawing.Size(234, 23)
        Me.cboEstructuraPago.TabIndex = 11
        '
        'cboCcostos
        '
        Me.cboCcostos.FormattingEnabled = True
        Me.cboCcostos.Location = New System.Drawing.Point(122, 109)
        Me.cboCcostos.Name = "cboCcostos"
        Me.cboCcostos.Size = New System.Drawing.Size(234, 23)
        Me.cboCcostos.TabIndex = 10
        '
        'cbomodalidad
        '
        Me.cbomodalidad.FormattingEnabled = True
        Me.cbomodalidad.Location = New System.Drawing.Point(122, 68)
        Me.cbomodalidad.Name = "cbomodalidad"
        Me.cbomodalidad.Size = New System.Drawing.Size(234, 23)
        Me.cbomodalidad.TabIndex = 9
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(44, 71)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(72, 15)
        Me.Label35.TabIndex = 7
        Me.Label35.Text = "Modalidad :"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(385, 117)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(117, 15)
        Me.Label21.TabIndex = 6
        Me.Label21.Text = "Grupo Empresarial :"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(390, 71)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(109, 15)
        Me.Label20.TabIndex = 5
        Me.Label20.Text = "Tipo Servicio asig :"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(391, 30)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(109, 15)
        Me.Label19.TabIndex = 4
        Me.Label19.Text = "Situacion Laboral :"
        '
        'cboJefeinmediato
        '
        Me.cboJefeinmediato.FormattingEnabled = True
        Me.cboJefeinmediato.Location = New System.Drawing.Point(122, 32)
        Me.cboJefeinmediato.Name = "cboJefeinmediato"
        Me.cboJefeinmediato.Size = New System.Drawing.Size(234, 23)
        Me.cboJefeinmediato.TabIndex = 3
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(16, 154)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(103, 15)
        Me.Label18.TabIndex = 2
        Me.Label18.Text = "Estructura Pago : "
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(10, 112)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(106, 15)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "Centro de Costos :"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(22, 35)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(94, 15)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Jefe Inmediato :"
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.SkyBlue
        Me.TabPage5.Controls.Add(Me.GroupBox2)
        Me.TabPage5.Controls.Add(Me.btnguardarDP)
        Me.TabPage5.Controls.Add(Me.GroupBox6)
        Me.TabPage5.Controls.Add(Me.GroupBox3)
        Me.TabPage5.Location = New System.Drawing.Point(4, 24)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(878, 243)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Planilla"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label61)
        Me.GroupBox2.Controls.Add(Me.TxtAdePantado)
        Me.GroupBox2.Controls.Add(Me.txtProductividad)
        Me.GroupBox2.Controls.Add(Me.Label56)
        Me.GroupBox2.Controls.Add(Me.txtMovilidad)
        Me.GroupBox2.Controls.Add(Me.TxtRefrigerio)
        Me.GroupBox2.Controls.Add(Me.Label55)
        Me.GroupBox2.Controls.Add(Me.Label54)
        Me.GroupBox2.Controls.Add(Me.txtSueldoBasico)
        Me.GroupBox2.Controls.Add(Me.txtSueldoPactado)
        Me.GroupBox2.Controls.Add(Me.Label51)
        Me.GroupBox2.Controls.Add(Me.Label50)
        Me.GroupBox2.Location = New System.Drawing.Point(577, 7)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(183, 207)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Datos Planilla"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(10, 179)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(85, 15)
        Me.Label61.TabIndex = 12
        Me.Label61.Text = "Ade. Pactado :"
        '
        'TxtAdePantado
        '
        Me.TxtAdePantado.Location = New System.Drawing.Point(94, 176)
        Me.TxtAdePantado.Name = "TxtAdePantado"
        Me.TxtAdePantado.Size = New System.Drawing.Size(82, 21)
        Me.TxtAdePantado.TabIndex = 11
        '
        'txtProductividad
        '
        Me.txtProductividad.Location = New System.Drawing.Point(94, 148)
        Me.txtProductividad.Name = "txtProductividad"
        Me.txtProductividad.Size = New System.Drawing.Size(82, 21)
        Me.txtProductividad.TabIndex = 10
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(9, 150)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(87, 15)
        Me.Label56.TabIndex = 9
        Me.Label56.Text = "Productividad :"
        '
        'txtMovilidad
        '
        Me.txtMovilidad.Location = New System.Drawing.Point(94, 93)
        Me.txtMovilidad.Name = "txtMovilidad"
        Me.txtMovilidad.Size = New System.Drawing.Size(82, 21)
        Me.txtMovilidad.TabIndex = 7
        '
        'TxtRefrigerio
        '
        Me.TxtRefrigerio.Location = New System.Drawing.Point(94, 120)
        Me.TxtRefrigerio.Name = "TxtRefrigerio"
        Me.TxtRefrigerio.Size = New System.Drawing.Size(82, 21)
        Me.TxtRefrigerio.TabIndex = 8
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(29, 120)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(67, 15)
        Me.Label55.TabIndex = 7
        Me.Label55.Text = "Refrigerio :"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(30, 93)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(66, 15)
        Me.Label54.TabIndex = 6
        Me.Label54.Text = "Movilidad :"
        '
        'txtSueldoBasico
        '
        Me.txtSueldoBasico.Location = New System.Drawing.Point(94, 66)
        Me.txtSueldoBasico.Name = "txtSueldoBasico"
        Me.txtSueldoBasico.Size = New System.Drawing.Size(82, 21)
        Me.txtSueldoBasico.TabIndex = 5
        '
        'txtSueldoPactado
        '
        Me.txtSueldoPactado.Location = New System.Drawing.Point(11, 35)
        Me.txtSueldoPactado.Name = "txtSueldoPactado"
        Me.txtSueldoPactado.Size = New System.Drawing.Size(166, 21)
        Me.txtSueldoPactado.TabIndex = 6
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(4, 68)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(92, 15)
        Me.Label51.TabIndex = 3
        Me.Label51.Text = "Sueldo Básico :"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(6, 17)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(100, 15)
        Me.Label50.TabIndex = 2
        Me.Label50.Text = "Sueldo Pactado :"
        '
        'btnguardarDP
        '
        Me.btnguardarDP.Location = New System.Drawing.Point(785, 161)
        Me.btnguardarDP.Name = "btnguardarDP"
        Me.btnguardarDP.Size = New System.Drawing.Size(86, 33)
        Me.btnguardarDP.TabIndex = 2
        Me.btnguardarDP.Text = "Guardar DP"
        Me.btnguardarDP.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.txtcodigoAfp)
        Me.GroupBox6.Controls.Add(Me.txtMontocomi)
        Me.GroupBox6.Controls.Add(Me.cboTipoComi)
        Me.GroupBox6.Controls.Add(Me.cboAfp)
        Me.GroupBox6.Controls.Add(Me.cboSistemaPension)
        Me.GroupBox6.Controls.Add(Me.Label48)
        Me.GroupBox6.Controls.Add(Me.Label47)
        Me.GroupBox6.Controls.Add(Me.Label46)
        Me.GroupBox6.Controls.Add(Me.Label45)
        Me.GroupBox6.Controls.Add(Me.Label44)
        Me.GroupBox6.Location = New System.Drawing.Point(257, 6)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(314, 208)
        Me.GroupBox6.TabIndex = 1
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Datos de Pensión  :"
        '
        'txtcodigoAfp
        '
        Me.txtcodigoAfp.Location = New System.Drawing.Point(119, 134)
        Me.txtcodigoAfp.Name = "txtcodigoAfp"
        Me.txtcodigoAfp.Size = New System.Drawing.Size(152, 21)
        Me.txtcodigoAfp.TabIndex = 9
        '
        'txtMontocomi
        '
        Me.txtMontocomi.Enabled = False
        Me.txtMontocomi.Location = New System.Drawing.Point(119, 108)
        Me.txtMontocomi.Name = "txtMontocomi"
        Me.txtMontocomi.Size = New System.Drawing.Size(152, 21)
        Me.txtMontocomi.TabIndex = 8
        '
        'cboTipoComi
        '
        Me.cboTipoComi.FormattingEnabled = True
        Me.cboTipoComi.Location = New System.Drawing.Point(119, 80)
        Me.cboTipoComi.Name = "cboTipoComi"
        Me.cboTipoComi.Size = New System.Drawing.Size(152, 23)
        Me.cboTipoComi.TabIndex = 7
        '
        'cboAfp
        '
        Me.cboAfp.FormattingEnabled = True
        Me.cboAfp.Location = New System.Drawing.Point(119, 52)
        Me.cboAfp.Name = "cboAfp"
        Me.cboAfp.Size = New System.Drawing.Size(152, 23)
        Me.cboAfp.TabIndex = 6
        '
        'cboSistemaPension
        '
        Me.cboSistemaPension.FormattingEnabled = True
        Me.cboSistemaPension.Items.AddRange(New Object() {"AFP", "ONP"})
        Me.cboSistemaPension.Location = New System.Drawing.Point(119, 23)
        Me.cboSistemaPension.Name = "cboSistemaPension"
        Me.cboSistemaPension.Size = New System.Drawing.Size(152, 23)
        Me.cboSistemaPension.TabIndex = 5
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(13, 137)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(99, 15)
        Me.Label48.TabIndex = 4
        Me.Label48.Text = "Codigo  CUSPP :"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(33, 111)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(79, 15)
        Me.Label47.TabIndex = 3
        Me.Label47.Text = "% Comisión :"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(25, 84)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(92, 15)
        Me.Label46.TabIndex = 2
        Me.Label46.Text = "Tipo Comisión :"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(27, 56)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(89, 15)
        Me.Label45.TabIndex = 1
        Me.Label45.Text = " Nombre. AFP :"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(15, 26)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(101, 15)
        Me.Label44.TabIndex = 0
        Me.Label44.Text = "Sist pensionario :"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label43)
        Me.GroupBox3.Controls.Add(Me.txtNroCts)
        Me.GroupBox3.Controls.Add(Me.Label42)
        Me.GroupBox3.Controls.Add(Me.Label41)
        Me.GroupBox3.Controls.Add(Me.cbobancocts)
        Me.GroupBox3.Controls.Add(Me.txtNroCta)
        Me.GroupBox3.Controls.Add(Me.cbobancocta)
        Me.GroupBox3.Controls.Add(Me.Label40)
        Me.GroupBox3.Controls.Add(Me.Label39)
        Me.GroupBox3.Controls.Add(Me.Label38)
        Me.GroupBox3.Controls.Add(Me.Label37)
        Me.GroupBox3.Location = New System.Drawing.Point(5, 7)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(242, 207)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Datos de Cuenta :"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(5, 131)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(71, 15)
        Me.Label43.TabIndex = 10
        Me.Label43.Text = "Nº Cuenta  :"
        '
        'txtNroCts
        '
        Me.txtNroCts.Location = New System.Drawing.Point(78, 128)
        Me.txtNroCts.Name = "txtNroCts"
        Me.txtNroCts.Size = New System.Drawing.Size(160, 21)
        Me.txtNroCts.TabIndex = 9
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(8, 72)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(81, 15)
        Me.Label42.TabIndex = 8
        Me.Label42.Text = "Cuenta C.T.S."
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(10, 128)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(0, 15)
        Me.Label41.TabIndex = 7
        '
        'cbobancocts
        '
        Me.cbobancocts.FormattingEnabled = True
        Me.cbobancocts.Location = New System.Drawing.Point(77, 99)
        Me.cbobancocts.Name = "cbobancocts"
        Me.cbobancocts.Size = New System.Drawing.Size(161, 23)
        Me.cbobancocts.TabIndex = 6
        '
        'txtNroCta
        '
        Me.txtNroCta.Location = New System.Drawing.Point(78, 50)
        Me.txtNroCta.Name = "txtNroCta"
        Me.txtNroCta.Size = New System.Drawing.Size(160, 21)
        Me.txtNroCta.TabIndex = 5
        '
        'cbobancocta
        '
        Me.cbobancocta.FormattingEnabled = True
        Me.cbobancocta.Location = New System.Drawing.Point(78, 22)
        Me.cbobancocta.Name = "cbobancocta"
        Me.cbobancocta.Size = New System.Drawing.Size(160, 23)
        Me.cbobancocta.TabIndex = 4
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(5, 82)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(183, 15)
        Me.Label40.TabIndex = 3
        Me.Label40.Text = "--------------------------------------------"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(25, 102)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(48, 15)
        Me.Label39.TabIndex = 2
        Me.Label39.Text = "Banco :"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(5, 51)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(71, 15)
        Me.Label38.TabIndex = 1
        Me.Label38.Text = "Nº  Cuenta :"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(26, 25)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(48, 15)
        Me.Label37.TabIndex = 0
        Me.Label37.Text = "Banco :"
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.Color.Khaki
        Me.TabPage6.Controls.Add(Me.cmdagregar)
        Me.TabPage6.Controls.Add(Me.lblDocumento)
        Me.TabPage6.Controls.Add(Me.listDoc)
        Me.TabPage6.Controls.Add(Me.datagridDocs)
        Me.TabPage6.Controls.Add(Me.chkvertodos)
        Me.TabPage6.Location = New System.Drawing.Point(4, 24)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(878, 243)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Vencimientos"
        '
        'cmdagregar
        '
        Me.cmdagregar.Location = New System.Drawing.Point(785, 142)
        Me.cmdagregar.Name = "cmdagregar"
        Me.cmdagregar.Size = New System.Drawing.Size(80, 26)
        Me.cmdagregar.TabIndex = 6
        Me.cmdagregar.Text = "Agregar Docs"
        Me.cmdagregar.UseVisualStyleBackColor = True
        '
        'lblDocumento
        '
        Me.lblDocumento.AutoSize = True
        Me.lblDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDocumento.ForeColor = System.Drawing.Color.Blue
        Me.lblDocumento.Location = New System.Drawing.Point(157, 24)
        Me.lblDocumento.Name = "lblDocumento"
        Me.lblDocumento.Size = New System.Drawing.Size(218, 20)
        Me.lblDocumento.TabIndex = 4
        Me.lblDocumento.Text = "Nombre o Tipo de documento"
        '
        'listDoc
        '
        Me.listDoc.FormattingEnabled = True
        Me.listDoc.ItemHeight = 15
        Me.listDoc.Location = New System.Drawing.Point(5, 26)
        Me.listDoc.Name = "listDoc"
        Me.listDoc.Size = New System.Drawing.Size(152, 184)
        Me.listDoc.TabIndex = 3
        '
        'datagridDocs
        '
        Me.datagridDocs.AllowUserToAddRows = False
        Me.datagridDocs.AllowUserToDeleteRows = False
        Me.datagridDocs.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.datagridDocs.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NroDoc, Me.TipoDocumento, Me.FechaIni, Me.Fechafin, Me.Observacion, Me.Estadodoc})
        Me.datagridDocs.Location = New System.Drawing.Point(159, 46)
        Me.datagridDocs.Name = "datagridDocs"
        Me.datagridDocs.ReadOnly = True
        Me.datagridDocs.RowHeadersVisible = False
        Me.datagridDocs.RowHeadersWidth = 51
        Me.datagridDocs.Size = New System.Drawing.Size(620, 164)
        Me.datagridDocs.TabIndex = 2
        '
        'NroDoc
        '
        Me.NroDoc.DataPropertyName = "ncd_id"
        Me.NroDoc.HeaderText = "Reg"
        Me.NroDoc.MinimumWidth = 6
        Me.NroDoc.Name = "NroDoc"
        Me.NroDoc.ReadOnly = True
        Me.NroDoc.Width = 40
        '
        'TipoDocumento
        '
        Me.TipoDocumento.DataPropertyName = "Documento"
        Me.TipoDocumento.HeaderText = "TipoDocumento"
        Me.TipoDocumento.MinimumWidth = 6
        Me.TipoDocumento.Name = "TipoDocumento"
        Me.TipoDocumento.ReadOnly = True
        Me.TipoDocumento.Width = 160
        '
        'FechaIni
        '
        Me.FechaIni.DataPropertyName = "FechaInicio"
        Me.FechaIni.HeaderText = "Fecha Ini"
        Me.FechaIni.MinimumWidth = 6
        Me.FechaIni.Name = "FechaIni"
        Me.FechaIni.ReadOnly = True
        Me.FechaIni.Width = 85
        '
        'Fechafin
        '
        Me.Fechafin.DataPropertyName = "FechaFinal"
        Me.Fechafin.HeaderText = "Fecha Fin"
        Me.Fechafin.MinimumWidth = 6
        Me.Fechafin.Name = "Fechafin"
        Me.Fechafin.ReadOnly = True
        Me.Fechafin.Width = 85
        '
        'Observacion
        '
        Me.Observacion.DataPropertyName = "Observacion"
        Me.Observacion.HeaderText = "Observacion"
        Me.Observacion.MinimumWidth = 6
        Me.Observacion.Name = "Observacion"
        Me.Observacion.ReadOnly = True
        Me.Observacion.Width = 120
        '
        'Estadodoc
        '
        Me.Estadodoc.DataPropertyName = "Estado"
        Me.Estadodoc.HeaderText = "Estado Doc"
        Me.Estadodoc.MinimumWidth = 6
        Me.Estadodoc.Name = "Estadodoc"
        Me.Estadodoc.ReadOnly = True
        Me.Estadodoc.Width = 125
        '
        'chkvertodos
        '
        Me.chkvertodos.AutoSize = True
        Me.chkvertodos.Location = New System.Drawing.Point(5, 9)
        Me.chkvertodos.Name = "chkvertodos"
        Me.chkvertodos.Size = New System.Drawing.Size(77, 19)
        Me.chkvertodos.TabIndex = 5
        Me.chkvertodos.Text = "Ver todos"
        Me.chkvertodos.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label53)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.optnombre)
        Me.GroupBox1.Controls.Add(Me.optdni)
        Me.GroupBox1.Controls.Add(Me.txtdato)
        Me.GroupBox1.Location = New System.Drawing.Point(890, 71)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(108, 127)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Buscar por .."
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(6, 77)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(40, 15)
        Me.Label53.TabIndex = 9
        Me.Label53.Text = "Cargo"
        Me.Label53.Visible = False
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(6, 95)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(96, 23)
        Me.ComboBox1.TabIndex = 8
        Me.ComboBox1.Visible = False
        '
        'optnombre
        '
        Me.optnombre.AutoSize = True
        Me.optnombre.Location = New System.Drawing.Point(6, 36)
        Me.optnombre.Name = "optnombre"
        Me.optnombre.Size = New System.Drawing.Size(97, 19)
        Me.optnombre.TabIndex = 7
        Me.optnombre.Text = "Por Apellidos"
        Me.optnombre.UseVisualStyleBackColor = True
        '
        'optdni
        '
        Me.optdni.AutoSize = True
        Me.optdni.Checked = True
        Me.optdni.Location = New System.Drawing.Point(6, 16)
        Me.optdni.Name = "optdni"
        Me.optdni.Size = New System.Drawing.Size(68, 19)
        Me.optdni.TabIndex = 6
        Me.optdni.TabStop = True
        Me.optdni.Text = "Por DNI"
        Me.optdni.UseVisualStyleBackColor = True
        '
        'lblempleado
        '
        Me.lblempleado.AutoSize = True
        Me.lblempleado.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblempleado.ForeColor = System.Drawing.Color.White
        Me.lblempleado.Location = New System.Drawing.Point(565, 8)
        Me.lblempleado.Name = "lblempleado"
        Me.lblempleado.Size = New System.Drawing.Size(82, 15)
        Me.lblempleado.TabIndex = 8
        Me.lblempleado.Text = "Nº | Alguien"
        '
        'picCopia
        '
        Me.picCopia.BackColor = System.Drawing.Color.Transparent
        Me.picCopia.InitialImage = My.Resources.Resources.anonymousmann
        Me.picCopia.Location = New System.Drawing.Point(791, 36)
        Me.picCopia.Name = "picCopia"
        Me.picCopia.Size = New System.Drawing.Size(86, 91)
        Me.picCopia.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCopia.TabIndex = 9
        Me.picCopia.TabStop = False
        '
        'ChkEstado
        '
        Me.ChkEstado.AutoSize = True
        Me.ChkEstado.Location = New System.Drawing.Point(898, 202)
        Me.ChkEstado.Name = "ChkEstado"
        Me.ChkEstado.Size = New System.Drawing.Size(94, 19)
        Me.ChkEstado.TabIndex = 11
        Me.ChkEstado.Text = "Ver Inactivos"
        Me.ChkEstado.UseVisualStyleBackColor = True
        '
        'frmEmpleados
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.CornflowerBlue
        Me.ClientSize = New System.Drawing.Size(1004, 581)
        Me.Controls.Add(Me.ChkEstado)
        Me.Controls.Add(Me.picCopia)
        Me.Controls.Add(Me.lblempleado)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.dgvdatos)
        Me.Controls.Add(Me.btncerrar)
        Me.Controls.Add(Me.btnmodificar)
        Me.Controls.Add(Me.btnnuevo)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmEmpleados"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Formulario Registro de Empleados"
        CType(Me.dgvdatos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.grupo1.ResumeLayout(False)
        Me.grupo1.PerformLayout()
        Me.grupo2.ResumeLayout(False)
        Me.grupo2.PerformLayout()
        CType(Me.picFoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        CType(Me.datagridDocs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.picCopia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
