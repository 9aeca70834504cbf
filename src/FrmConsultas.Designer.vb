<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmConsultas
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
        Me.ChkPendientes = New System.Windows.Forms.CheckBox()
        Me.ChkCancelados = New System.Windows.Forms.CheckBox()
        Me.BtnCredito = New System.Windows.Forms.Button()
        Me.GrpEstado = New System.Windows.Forms.GroupBox()
        Me.ChkAutorizado = New System.Windows.Forms.CheckBox()
        Me.ChkOc = New System.Windows.Forms.CheckBox()
        Me.ChkCotiza = New System.Windows.Forms.CheckBox()
        Me.GrpTipoPago = New System.Windows.Forms.GroupBox()
        Me.ChkLetras = New System.Windows.Forms.CheckBox()
        Me.ChkCredito = New System.Windows.Forms.CheckBox()
        Me.ChkContado = New System.Windows.Forms.CheckBox()
        Me.BtnExpDet = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RdbAbono = New System.Windows.Forms.RadioButton()
        Me.RdBAuto = New System.Windows.Forms.RadioButton()
        Me.RdBOc = New System.Windows.Forms.RadioButton()
        Me.RdBPed = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DtpInicio = New System.Windows.Forms.DateTimePicker()
        Me.DtpFin = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ChkDolar = New System.Windows.Forms.CheckBox()
        Me.ChkSoles = New System.Windows.Forms.CheckBox()
        Me.TxtRuc = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ChkSolicita = New System.Windows.Forms.CheckBox()
        Me.ChkProveedor = New System.Windows.Forms.CheckBox()
        Me.GrpModalidad = New System.Windows.Forms.GroupBox()
        Me.ChkServicios = New System.Windows.Forms.CheckBox()
        Me.ChkCompras = New System.Windows.Forms.CheckBox()
        Me.CboProveedor = New System.Windows.Forms.ComboBox()
        Me.CboSolicita = New System.Windows.Forms.ComboBox()
        Me.BtnExporta = New System.Windows.Forms.Button()
        Me.BtnBuscar = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtPlaca = New System.Windows.Forms.TextBox()
        Me.ChkUnidades = New System.Windows.Forms.CheckBox()
        Me.CboUnidad = New System.Windows.Forms.ComboBox()
        Me.ChkCCostos = New System.Windows.Forms.CheckBox()
        Me.ChkLocales = New System.Windows.Forms.CheckBox()
        Me.CboCCostos = New System.Windows.Forms.ComboBox()
        Me.CboLocales = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.OptAno = New System.Windows.Forms.RadioButton()
        Me.OptMes = New System.Windows.Forms.RadioButton()
        Me.OptFecha = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.DgvConsulta = New System.Windows.Forms.DataGridView()
        Me.DgvCredito = New System.Windows.Forms.DataGridView()
        Me.DgvDetConsulta = New System.Windows.Forms.DataGridView()
        Me.Panel1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GrpEstado.SuspendLayout()
        Me.GrpTipoPago.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GrpModalidad.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.DgvConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvCredito, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvDetConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.DodgerBlue
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.BtnCredito)
        Me.Panel1.Controls.Add(Me.GrpEstado)
        Me.Panel1.Controls.Add(Me.GrpTipoPago)
        Me.Panel1.Controls.Add(Me.BtnExpDet)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.TxtRuc)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.ChkSolicita)
        Me.Panel1.Controls.Add(Me.ChkProveedor)
        Me.Panel1.Controls.Add(Me.GrpModalidad)
        Me.Panel1.Controls.Add(Me.CboProveedor)
        Me.Panel1.Controls.Add(Me.CboSolicita)
        Me.Panel1.Controls.Add(Me.BtnExporta)
        Me.Panel1.Controls.Add(Me.BtnBuscar)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.TxtPlaca)
        Me.Panel1.Controls.Add(Me.ChkUnidades)
        Me.Panel1.Controls.Add(Me.CboUnidad)
        Me.Panel1.Controls.Add(Me.ChkCCostos)
        Me.Panel1.Controls.Add(Me.ChkLocales)
        Me.Panel1.Controls.Add(Me.CboCCostos)
        Me.Panel1.Controls.Add(Me.CboLocales)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1186, 119)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.ChkPendientes)
        Me.GroupBox4.Controls.Add(Me.ChkCancelados)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(951, 2)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(113, 71)
        Me.GroupBox4.TabIndex = 17
        Me.GroupBox4.TabStop = False
        '
        'ChkPendientes
        '
        Me.ChkPendientes.AutoSize = True
        Me.ChkPendientes.Location = New System.Drawing.Point(4, 39)
        Me.ChkPendientes.Name = "ChkPendientes"
        Me.ChkPendientes.Size = New System.Drawing.Size(103, 19)
        Me.ChkPendientes.TabIndex = 2
        Me.ChkPendientes.Text = "PENDIENTES"
        Me.ChkPendientes.UseVisualStyleBackColor = True
        '
        'ChkCancelados
        '
        Me.ChkCancelados.AutoSize = True
        Me.ChkCancelados.Location = New System.Drawing.Point(4, 12)
        Me.ChkCancelados.Name = "ChkCancelados"
        Me.ChkCancelados.Size = New System.Drawing.Size(106, 19)
        Me.ChkCancelados.TabIndex = 0
        Me.ChkCancelados.Text = "CANCELADOS"
        Me.ChkCancelados.UseVisualStyleBackColor = True
        '
        'BtnCredito
        '
        Me.BtnCredito.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCredito.Location = New System.Drawing.Point(1070, 44)
        Me.BtnCredito.Name = "BtnCredito"
        Me.BtnCredito.Size = New System.Drawing.Size(110, 30)
        Me.BtnCredito.TabIndex = 26
        Me.BtnCredito.Text = "Exp Crédito"
        Me.BtnCredito.UseVisualStyleBackColor = True
        '
        'GrpEstado
        '
        Me.GrpEstado.Controls.Add(Me.ChkAutorizado)
        Me.GrpEstado.Controls.Add(Me.ChkOc)
        Me.GrpEstado.Controls.Add(Me.ChkCotiza)
        Me.GrpEstado.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpEstado.Location = New System.Drawing.Point(820, 1)
        Me.GrpEstado.Name = "GrpEstado"
        Me.GrpEstado.Size = New System.Drawing.Size(125, 73)
        Me.GrpEstado.TabIndex = 14
        Me.GrpEstado.TabStop = False
        '
        'ChkAutorizado
        '
        Me.ChkAutorizado.AutoSize = True
        Me.ChkAutorizado.Checked = True
        Me.ChkAutorizado.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkAutorizado.Location = New System.Drawing.Point(6, 9)
        Me.ChkAutorizado.Name = "ChkAutorizado"
        Me.ChkAutorizado.Size = New System.Drawing.Size(118, 21)
        Me.ChkAutorizado.TabIndex = 3
        Me.ChkAutorizado.Text = "AUTORIZADO"
        Me.ChkAutorizado.UseVisualStyleBackColor = True
        '
        'ChkOc
        '
        Me.ChkOc.AutoSize = True
        Me.ChkOc.Location = New System.Drawing.Point(6, 29)
        Me.ChkOc.Name = "ChkOc"
        Me.ChkOc.Size = New System.Drawing.Size(47, 21)
        Me.ChkOc.TabIndex = 2
        Me.ChkOc.Text = "OC"
        Me.ChkOc.UseVisualStyleBackColor = True
        '
        'ChkCotiza
        '
        Me.ChkCotiza.AutoSize = True
        Me.ChkCotiza.Location = New System.Drawing.Point(6, 49)
        Me.ChkCotiza.Name = "ChkCotiza"
        Me.ChkCotiza.Size = New System.Drawing.Size(110, 21)
        Me.ChkCotiza.TabIndex = 1
        Me.ChkCotiza.Text = "COTIZACION"
        Me.ChkCotiza.UseVisualStyleBackColor = True
        '
        'GrpTipoPago
        '
        Me.GrpTipoPago.Controls.Add(Me.ChkLetras)
        Me.GrpTipoPago.Controls.Add(Me.ChkCredito)
        Me.GrpTipoPago.Controls.Add(Me.ChkContado)
        Me.GrpTipoPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpTipoPago.Location = New System.Drawing.Point(720, 1)
        Me.GrpTipoPago.Name = "GrpTipoPago"
        Me.GrpTipoPago.Size = New System.Drawing.Size(97, 73)
        Me.GrpTipoPago.TabIndex = 15
        Me.GrpTipoPago.TabStop = False
        '
        'ChkLetras
        '
        Me.ChkLetras.AutoSize = True
        Me.ChkLetras.Location = New System.Drawing.Point(7, 50)
        Me.ChkLetras.Name = "ChkLetras"
        Me.ChkLetras.Size = New System.Drawing.Size(72, 19)
        Me.ChkLetras.TabIndex = 4
        Me.ChkLetras.Text = "LETRAS"
        Me.ChkLetras.UseVisualStyleBackColor = True
        '
        'ChkCredito
        '
        Me.ChkCredito.AutoSize = True
        Me.ChkCredito.Location = New System.Drawing.Point(7, 30)
        Me.ChkCredito.Name = "ChkCredito"
        Me.ChkCredito.Size = New System.Drawing.Size(79, 19)
        Me.ChkCredito.TabIndex = 2
        Me.ChkCredito.Text = "CREDITO"
        Me.ChkCredito.UseVisualStyleBackColor = True
        '
        'ChkContado
        '
        Me.ChkContado.AutoSize = True
        Me.ChkContado.Checked = True
        Me.ChkContado.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkContado.Location = New System.Drawing.Point(7, 10)
        Me.ChkContado.Name = "ChkContado"
        Me.ChkContado.Size = New System.Drawing.Size(84, 19)
        Me.ChkContado.TabIndex = 0
        Me.ChkContado.Text = "CONTADO"
        Me.ChkContado.UseVisualStyleBackColor = True
        '
        'BtnExpDet
        '
        Me.BtnExpDet.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExpDet.Location = New System.Drawing.Point(1070, 80)
        Me.BtnExpDet.Name = "BtnExpDet"
        Me.BtnExpDet.Size = New System.Drawing.Size(110, 30)
        Me.BtnExpDet.TabIndex = 25
        Me.BtnExpDet.Text = "Exp. Contado"
        Me.BtnExpDet.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Silver
        Me.GroupBox3.Controls.Add(Me.RdbAbono)
        Me.GroupBox3.Controls.Add(Me.RdBAuto)
        Me.GroupBox3.Controls.Add(Me.RdBOc)
        Me.GroupBox3.Controls.Add(Me.RdBPed)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.DtpInicio)
        Me.GroupBox3.Controls.Add(Me.DtpFin)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox3.Location = New System.Drawing.Point(5, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(189, 107)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Criterio Fechas"
        '
        'RdbAbono
        '
        Me.RdbAbono.AutoSize = True
        Me.RdbAbono.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdbAbono.Location = New System.Drawing.Point(5, 78)
        Me.RdbAbono.Name = "RdbAbono"
        Me.RdbAbono.Size = New System.Drawing.Size(73, 19)
        Me.RdbAbono.TabIndex = 4
        Me.RdbAbono.Text = "F. Abono"
        Me.RdbAbono.UseVisualStyleBackColor = True
        '
        'RdBAuto
        '
        Me.RdBAuto.AutoSize = True
        Me.RdBAuto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdBAuto.Location = New System.Drawing.Point(5, 57)
        Me.RdBAuto.Name = "RdBAuto"
        Me.RdBAuto.Size = New System.Drawing.Size(82, 19)
        Me.RdBAuto.TabIndex = 2
        Me.RdBAuto.Text = "F. Autoriza"
        Me.RdBAuto.UseVisualStyleBackColor = True
        '
        'RdBOc
        '
        Me.RdBOc.AutoSize = True
        Me.RdBOc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdBOc.Location = New System.Drawing.Point(5, 37)
        Me.RdBOc.Name = "RdBOc"
        Me.RdBOc.Size = New System.Drawing.Size(55, 19)
        Me.RdBOc.TabIndex = 1
        Me.RdBOc.Text = "F. OC"
        Me.RdBOc.UseVisualStyleBackColor = True
        '
        'RdBPed
        '
        Me.RdBPed.AutoSize = True
        Me.RdBPed.Checked = True
        Me.RdBPed.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdBPed.Location = New System.Drawing.Point(5, 19)
        Me.RdBPed.Name = "RdBPed"
        Me.RdBPed.Size = New System.Drawing.Size(77, 19)
        Me.RdBPed.TabIndex = 0
        Me.RdBPed.TabStop = True
        Me.RdBPed.Text = "F. Pedido"
        Me.RdBPed.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(89, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 17)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Fecha Inicio"
        '
        'DtpInicio
        '
        Me.DtpInicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtpInicio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpInicio.Location = New System.Drawing.Point(89, 25)
        Me.DtpInicio.Name = "DtpInicio"
        Me.DtpInicio.Size = New System.Drawing.Size(94, 23)
        Me.DtpInicio.TabIndex = 0
        '
        'DtpFin
        '
        Me.DtpFin.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtpFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpFin.Location = New System.Drawing.Point(89, 74)
        Me.DtpFin.Name = "DtpFin"
        Me.DtpFin.Size = New System.Drawing.Size(94, 23)
        Me.DtpFin.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(89, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 17)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Fecha Fin"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ChkDolar)
        Me.GroupBox2.Controls.Add(Me.ChkSoles)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(720, 70)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(97, 47)
        Me.GroupBox2.TabIndex = 17
        Me.GroupBox2.TabStop = False
        '
        'ChkDolar
        '
        Me.ChkDolar.AutoSize = True
        Me.ChkDolar.Checked = True
        Me.ChkDolar.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkDolar.Location = New System.Drawing.Point(7, 26)
        Me.ChkDolar.Name = "ChkDolar"
        Me.ChkDolar.Size = New System.Drawing.Size(83, 19)
        Me.ChkDolar.TabIndex = 2
        Me.ChkDolar.Text = "DOLARES"
        Me.ChkDolar.UseVisualStyleBackColor = True
        '
        'ChkSoles
        '
        Me.ChkSoles.AutoSize = True
        Me.ChkSoles.Checked = True
        Me.ChkSoles.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkSoles.Location = New System.Drawing.Point(7, 9)
        Me.ChkSoles.Name = "ChkSoles"
        Me.ChkSoles.Size = New System.Drawing.Size(66, 19)
        Me.ChkSoles.TabIndex = 0
        Me.ChkSoles.Text = "SOLES"
        Me.ChkSoles.UseVisualStyleBackColor = True
        '
        'TxtRuc
        '
        Me.TxtRuc.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRuc.Location = New System.Drawing.Point(627, 57)
        Me.TxtRuc.Name = "TxtRuc"
        Me.TxtRuc.Size = New System.Drawing.Size(88, 23)
        Me.TxtRuc.TabIndex = 19
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(602, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(28, 13)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "RUC"
        '
        'ChkSolicita
        '
        Me.ChkSolicita.AutoSize = True
        Me.ChkSolicita.Checked = True
        Me.ChkSolicita.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkSolicita.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkSolicita.Location = New System.Drawing.Point(460, 5)
        Me.ChkSolicita.Name = "ChkSolicita"
        Me.ChkSolicita.Size = New System.Drawing.Size(143, 21)
        Me.ChkSolicita.TabIndex = 24
        Me.ChkSolicita.Text = "Todos Solicitantes"
        Me.ChkSolicita.UseVisualStyleBackColor = True
        '
        'ChkProveedor
        '
        Me.ChkProveedor.AutoSize = True
        Me.ChkProveedor.Checked = True
        Me.ChkProveedor.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkProveedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkProveedor.Location = New System.Drawing.Point(460, 58)
        Me.ChkProveedor.Name = "ChkProveedor"
        Me.ChkProveedor.Size = New System.Drawing.Size(152, 21)
        Me.ChkProveedor.TabIndex = 23
        Me.ChkProveedor.Text = "Todos Proveedores"
        Me.ChkProveedor.UseVisualStyleBackColor = True
        '
        'GrpModalidad
        '
        Me.GrpModalidad.Controls.Add(Me.ChkServicios)
        Me.GrpModalidad.Controls.Add(Me.ChkCompras)
        Me.GrpModalidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpModalidad.Location = New System.Drawing.Point(823, 70)
        Me.GrpModalidad.Name = "GrpModalidad"
        Me.GrpModalidad.Size = New System.Drawing.Size(122, 47)
        Me.GrpModalidad.TabIndex = 16
        Me.GrpModalidad.TabStop = False
        '
        'ChkServicios
        '
        Me.ChkServicios.AutoSize = True
        Me.ChkServicios.Checked = True
        Me.ChkServicios.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkServicios.Location = New System.Drawing.Point(7, 26)
        Me.ChkServicios.Name = "ChkServicios"
        Me.ChkServicios.Size = New System.Drawing.Size(89, 19)
        Me.ChkServicios.TabIndex = 2
        Me.ChkServicios.Text = "SERVICIOS"
        Me.ChkServicios.UseVisualStyleBackColor = True
        '
        'ChkCompras
        '
        Me.ChkCompras.AutoSize = True
        Me.ChkCompras.Checked = True
        Me.ChkCompras.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkCompras.Location = New System.Drawing.Point(7, 9)
        Me.ChkCompras.Name = "ChkCompras"
        Me.ChkCompras.Size = New System.Drawing.Size(86, 19)
        Me.ChkCompras.TabIndex = 0
        Me.ChkCompras.Text = "COMPRAS"
        Me.ChkCompras.UseVisualStyleBackColor = True
        '
        'CboProveedor
        '
        Me.CboProveedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboProveedor.FormattingEnabled = True
        Me.CboProveedor.Location = New System.Drawing.Point(460, 81)
        Me.CboProveedor.Name = "CboProveedor"
        Me.CboProveedor.Size = New System.Drawing.Size(255, 24)
        Me.CboProveedor.TabIndex = 18
        '
        'CboSolicita
        '
        Me.CboSolicita.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboSolicita.FormattingEnabled = True
        Me.CboSolicita.Location = New System.Drawing.Point(460, 27)
        Me.CboSolicita.Name = "CboSolicita"
        Me.CboSolicita.Size = New System.Drawing.Size(255, 24)
        Me.CboSolicita.TabIndex = 17
        '
        'BtnExporta
        '
        Me.BtnExporta.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExporta.Location = New System.Drawing.Point(1070, 8)
        Me.BtnExporta.Name = "BtnExporta"
        Me.BtnExporta.Size = New System.Drawing.Size(110, 30)
        Me.BtnExporta.TabIndex = 15
        Me.BtnExporta.Text = "Exp Resumen"
        Me.BtnExporta.UseVisualStyleBackColor = True
        '
        'BtnBuscar
        '
        Me.BtnBuscar.BackColor = System.Drawing.SystemColors.ControlLight
        Me.BtnBuscar.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBuscar.Location = New System.Drawing.Point(949, 79)
        Me.BtnBuscar.Name = "BtnBuscar"
        Me.BtnBuscar.Size = New System.Drawing.Size(115, 30)
        Me.BtnBuscar.TabIndex = 14
        Me.BtnBuscar.Text = "Buscar"
        Me.BtnBuscar.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(346, 60)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 17)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Placa"
        '
        'TxtPlaca
        '
        Me.TxtPlaca.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPlaca.Location = New System.Drawing.Point(343, 82)
        Me.TxtPlaca.Name = "TxtPlaca"
        Me.TxtPlaca.Size = New System.Drawing.Size(108, 23)
        Me.TxtPlaca.TabIndex = 11
        '
        'ChkUnidades
        '
        Me.ChkUnidades.AutoSize = True
        Me.ChkUnidades.Checked = True
        Me.ChkUnidades.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkUnidades.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkUnidades.Location = New System.Drawing.Point(330, 4)
        Me.ChkUnidades.Name = "ChkUnidades"
        Me.ChkUnidades.Size = New System.Drawing.Size(131, 21)
        Me.ChkUnidades.TabIndex = 10
        Me.ChkUnidades.Text = "Todas Unidades"
        Me.ChkUnidades.UseVisualStyleBackColor = True
        '
        'CboUnidad
        '
        Me.CboUnidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboUnidad.FormattingEnabled = True
        Me.CboUnidad.Location = New System.Drawing.Point(330, 27)
        Me.CboUnidad.Name = "CboUnidad"
        Me.CboUnidad.Size = New System.Drawing.Size(121, 24)
        Me.CboUnidad.TabIndex = 8
        '
        'ChkCCostos
        '
        Me.ChkCCostos.AutoSize = True
        Me.ChkCCostos.Checked = True
        Me.ChkCCostos.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkCCostos.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkCCostos.Location = New System.Drawing.Point(200, 58)
        Me.ChkCCostos.Name = "ChkCCostos"
        Me.ChkCCostos.Size = New System.Drawing.Size(123, 21)
        Me.ChkCCostos.TabIndex = 7
        Me.ChkCCostos.Text = "Todos CCostos"
        Me.ChkCCostos.UseVisualStyleBackColor = True
        '
        'ChkLocales
        '
        Me.ChkLocales.AutoSize = True
        Me.ChkLocales.Checked = True
        Me.ChkLocales.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkLocales.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkLocales.Location = New System.Drawing.Point(200, 4)
        Me.ChkLocales.Name = "ChkLocales"
        Me.ChkLocales.Size = New System.Drawing.Size(120, 21)
        Me.ChkLocales.TabIndex = 6
        Me.ChkLocales.Text = "Todos Locales"
        Me.ChkLocales.UseVisualStyleBackColor = True
        '
        'CboCCostos
        '
        Me.CboCCostos.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboCCostos.FormattingEnabled = True
        Me.CboCCostos.Location = New System.Drawing.Point(200, 81)
        Me.CboCCostos.Name = "CboCCostos"
        Me.CboCCostos.Size = New System.Drawing.Size(121, 24)
        Me.CboCCostos.TabIndex = 5
        '
        'CboLocales
        '
        Me.CboLocales.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboLocales.FormattingEnabled = True
        Me.CboLocales.Location = New System.Drawing.Point(200, 27)
        Me.CboLocales.Name = "CboLocales"
        Me.CboLocales.Size = New System.Drawing.Size(121, 24)
        Me.CboLocales.TabIndex = 4
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.OptAno)
        Me.GroupBox1.Controls.Add(Me.OptMes)
        Me.GroupBox1.Controls.Add(Me.OptFecha)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(931, 54)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(78, 73)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        '
        'OptAno
        '
        Me.OptAno.AutoSize = True
        Me.OptAno.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptAno.Location = New System.Drawing.Point(9, 48)
        Me.OptAno.Name = "OptAno"
        Me.OptAno.Size = New System.Drawing.Size(51, 21)
        Me.OptAno.TabIndex = 2
        Me.OptAno.Text = "Año"
        Me.OptAno.UseVisualStyleBackColor = True
        '
        'OptMes
        '
        Me.OptMes.AutoSize = True
        Me.OptMes.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptMes.Location = New System.Drawing.Point(9, 28)
        Me.OptMes.Name = "OptMes"
        Me.OptMes.Size = New System.Drawing.Size(52, 21)
        Me.OptMes.TabIndex = 1
        Me.OptMes.Text = "Mes"
        Me.OptMes.UseVisualStyleBackColor = True
        '
        'OptFecha
        '
        Me.OptFecha.AutoSize = True
        Me.OptFecha.Checked = True
        Me.OptFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptFecha.Location = New System.Drawing.Point(9, 9)
        Me.OptFecha.Name = "OptFecha"
        Me.OptFecha.Size = New System.Drawing.Size(65, 21)
        Me.OptFecha.TabIndex = 0
        Me.OptFecha.TabStop = True
        Me.OptFecha.Text = "Fecha"
        Me.OptFecha.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.DgvConsulta)
        Me.Panel2.Controls.Add(Me.DgvCredito)
        Me.Panel2.Controls.Add(Me.DgvDetConsulta)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 119)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1186, 414)
        Me.Panel2.TabIndex = 1
        '
        'DgvConsulta
        '
        Me.DgvConsulta.AllowUserToAddRows = False
        Me.DgvConsulta.AllowUserToDeleteRows = False
        Me.DgvConsulta.AllowUserToOrderColumns = True
        Me.DgvConsulta.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvConsulta.Location = New System.Drawing.Point(0, 0)
        Me.DgvConsulta.Name = "DgvConsulta"
        Me.DgvConsulta.ReadOnly = True
        Me.DgvConsulta.Size = New System.Drawing.Size(1177, 402)
        Me.DgvConsulta.TabIndex = 0
        '
        'DgvCredito
        '
        Me.DgvCredito.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvCredito.Location = New System.Drawing.Point(6, 133)
        Me.DgvCredito.Name = "DgvCredito"
        Me.DgvCredito.Size = New System.Drawing.Size(1166, 133)
        Me.DgvCredito.TabIndex = 2
        '
        'DgvDetConsulta
        '
        Me.DgvDetConsulta.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvDetConsulta.Location = New System.Drawing.Point(6, 272)
        Me.DgvDetConsulta.Name = "DgvDetConsulta"
        Me.DgvDetConsulta.Size = New System.Drawing.Size(1166, 107)
        Me.DgvDetConsulta.TabIndex = 1
        '
        'FrmConsultas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1186, 533)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Location = New System.Drawing.Point(1, 1)
        Me.Name = "FrmConsultas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Consulta Multiples"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GrpEstado.ResumeLayout(False)
        Me.GrpEstado.PerformLayout()
        Me.GrpTipoPago.ResumeLayout(False)
        Me.GrpTipoPago.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GrpModalidad.ResumeLayout(False)
        Me.GrpModalidad.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.DgvConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvCredito, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvDetConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DtpFin As System.Windows.Forms.DateTimePicker
    Friend WithEvents DtpInicio As System.Windows.Forms.DateTimePicker
    Friend WithEvents BtnExporta As System.Windows.Forms.Button
    Friend WithEvents BtnBuscar As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents OptAno As System.Windows.Forms.RadioButton
    Friend WithEvents OptMes As System.Windows.Forms.RadioButton
    Friend WithEvents OptFecha As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtPlaca As System.Windows.Forms.TextBox
    Friend WithEvents ChkUnidades As System.Windows.Forms.CheckBox
    Friend WithEvents CboUnidad As System.Windows.Forms.ComboBox
    Friend WithEvents ChkCCostos As System.Windows.Forms.CheckBox
    Friend WithEvents ChkLocales As System.Windows.Forms.CheckBox
    Friend WithEvents CboCCostos As System.Windows.Forms.ComboBox
    Friend WithEvents CboLocales As System.Windows.Forms.ComboBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents DgvConsulta As System.Windows.Forms.DataGridView
    Friend WithEvents GrpEstado As System.Windows.Forms.GroupBox
    Friend WithEvents ChkAutorizado As System.Windows.Forms.CheckBox
    Friend WithEvents ChkOc As System.Windows.Forms.CheckBox
    Friend WithEvents ChkCotiza As System.Windows.Forms.CheckBox
    Friend WithEvents GrpModalidad As System.Windows.Forms.GroupBox
    Friend WithEvents ChkServicios As System.Windows.Forms.CheckBox
    Friend WithEvents ChkCompras As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxtRuc As System.Windows.Forms.TextBox
    Friend WithEvents CboProveedor As System.Windows.Forms.ComboBox
    Friend WithEvents CboSolicita As System.Windows.Forms.ComboBox
    Friend WithEvents GrpTipoPago As System.Windows.Forms.GroupBox
    Friend WithEvents ChkLetras As System.Windows.Forms.CheckBox
    Friend WithEvents ChkCredito As System.Windows.Forms.CheckBox
    Friend WithEvents ChkContado As System.Windows.Forms.CheckBox
    Friend WithEvents ChkSolicita As System.Windows.Forms.CheckBox
    Friend WithEvents ChkProveedor As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkDolar As System.Windows.Forms.CheckBox
    Friend WithEvents ChkSoles As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents RdBAuto As System.Windows.Forms.RadioButton
    Friend WithEvents RdBOc As System.Windows.Forms.RadioButton
    Friend WithEvents RdBPed As System.Windows.Forms.RadioButton
    Friend WithEvents DgvDetConsulta As System.Windows.Forms.DataGridView
    Friend WithEvents BtnExpDet As System.Windows.Forms.Button
    Friend WithEvents RdbAbono As System.Windows.Forms.RadioButton
    Friend WithEvents BtnCredito As System.Windows.Forms.Button
    Friend WithEvents DgvCredito As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkPendientes As System.Windows.Forms.CheckBox
    Friend WithEvents ChkCancelados As System.Windows.Forms.CheckBox
End Class
