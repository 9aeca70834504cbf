<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSolPedidos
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
        Me.gbAreasTaller = New System.Windows.Forms.GroupBox()
        Me.optSupervisor = New System.Windows.Forms.RadioButton()
        Me.rbPintura = New System.Windows.Forms.RadioButton()
        Me.rbMecanica = New System.Windows.Forms.RadioButton()
        Me.rbElectrica = New System.Windows.Forms.RadioButton()
        Me.rbCarroceria = New System.Windows.Forms.RadioButton()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.Tablogin = New System.Windows.Forms.TabPage()
        Me.Btnsiguiente = New System.Windows.Forms.Button()
        Me.TXTCODIGO = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tabactividades = New System.Windows.Forms.TabPage()
        Me.GrupoTaller = New System.Windows.Forms.GroupBox()
        Me.optPintura = New System.Windows.Forms.RadioButton()
        Me.optCarro = New System.Windows.Forms.RadioButton()
        Me.optElectrico = New System.Windows.Forms.RadioButton()
        Me.optMeca = New System.Windows.Forms.RadioButton()
        Me.btnVerPedidosAnteriores = New System.Windows.Forms.Button()
        Me.btnverOtcerrada = New System.Windows.Forms.Button()
        Me.lblarea = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblsolicitante = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblactividades = New System.Windows.Forms.Label()
        Me.btnQuitarRepuesto = New System.Windows.Forms.Button()
        Me.btnAgregarRepuesto = New System.Windows.Forms.Button()
        Me.DgvRepuestosOTs = New System.Windows.Forms.DataGridView()
        Me.sol_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.art_nombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sol_cantidad_solicitada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sol_estado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnQuitarActividad = New System.Windows.Forms.Button()
        Me.btnAgregarActividad = New System.Windows.Forms.Button()
        Me.lblEstadoOT = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblFechaApertura = New System.Windows.Forms.Label()
        Me.lblPlaca = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DgvActividadesOTs = New System.Windows.Forms.DataGridView()
        Me.Actividad_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Actividad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoPlan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BtnVer = New System.Windows.Forms.Button()
        Me.txtNBus = New System.Windows.Forms.TextBox()
        Me.lblnbus = New System.Windows.Forms.Label()
        Me.DgvOTs = New System.Windows.Forms.DataGridView()
        Me.NroOt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Bus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Placa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Estado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaIng = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Modelo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Taller = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btncerrar = New System.Windows.Forms.Button()
        Me.gbAreasTaller.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.Tablogin.SuspendLayout()
        Me.tabactividades.SuspendLayout()
        Me.GrupoTaller.SuspendLayout()
        CType(Me.DgvRepuestosOTs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvActividadesOTs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvOTs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbAreasTaller
        '
        Me.gbAreasTaller.Controls.Add(Me.optSupervisor)
        Me.gbAreasTaller.Controls.Add(Me.rbPintura)
        Me.gbAreasTaller.Controls.Add(Me.rbMecanica)
        Me.gbAreasTaller.Controls.Add(Me.rbElectrica)
        Me.gbAreasTaller.Controls.Add(Me.rbCarroceria)
        Me.gbAreasTaller.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbAreasTaller.ForeColor = System.Drawing.Color.Yellow
        Me.gbAreasTaller.Location = New System.Drawing.Point(91, 44)
        Me.gbAreasTaller.Margin = New System.Windows.Forms.Padding(4)
        Me.gbAreasTaller.Name = "gbAreasTaller"
        Me.gbAreasTaller.Padding = New System.Windows.Forms.Padding(4)
        Me.gbAreasTaller.Size = New System.Drawing.Size(911, 107)
        Me.gbAreasTaller.TabIndex = 113
        Me.gbAreasTaller.TabStop = False
        Me.gbAreasTaller.Text = "Areas Taller"
        '
        'optSupervisor
        '
        Me.optSupervisor.AutoSize = True
        Me.optSupervisor.Location = New System.Drawing.Point(639, 47)
        Me.optSupervisor.Margin = New System.Windows.Forms.Padding(4)
        Me.optSupervisor.Name = "optSupervisor"
        Me.optSupervisor.Size = New System.Drawing.Size(160, 33)
        Me.optSupervisor.TabIndex = 4
        Me.optSupervisor.TabStop = True
        Me.optSupervisor.Text = "Supervisor"
        Me.optSupervisor.UseVisualStyleBackColor = True
        '
        'rbPintura
        '
        Me.rbPintura.AutoSize = True
        Me.rbPintura.Location = New System.Drawing.Point(499, 47)
        Me.rbPintura.Margin = New System.Windows.Forms.Padding(4)
        Me.rbPintura.Name = "rbPintura"
        Me.rbPintura.Size = New System.Drawing.Size(116, 33)
        Me.rbPintura.TabIndex = 3
        Me.rbPintura.TabStop = True
        Me.rbPintura.Text = "Pintura"
        Me.rbPintura.UseVisualStyleBackColor = True
        '
        'rbMecanica
        '
        Me.rbMecanica.AutoSize = True
        Me.rbMecanica.Location = New System.Drawing.Point(346, 47)
        Me.rbMecanica.Margin = New System.Windows.Forms.Padding(4)
        Me.rbMecanica.Name = "rbMecanica"
        Me.rbMecanica.Size = New System.Drawing.Size(145, 33)
        Me.rbMecanica.TabIndex = 2
        Me.rbMecanica.TabStop = True
        Me.rbMecanica.Text = "Mecanica"
        Me.rbMecanica.UseVisualStyleBackColor = True
        '
        'rbElectrica
        '
        Me.rbElectrica.AutoSize = True
        Me.rbElectrica.Location = New System.Drawing.Point(202, 47)
        Me.rbElectrica.Margin = New System.Windows.Forms.Padding(4)
        Me.rbElectrica.Name = "rbElectrica"
        Me.rbElectrica.Size = New System.Drawing.Size(136, 33)
        Me.rbElectrica.TabIndex = 1
        Me.rbElectrica.TabStop = True
        Me.rbElectrica.Text = "Electrica"
        Me.rbElectrica.UseVisualStyleBackColor = True
        '
        'rbCarroceria
        '
        Me.rbCarroceria.AutoSize = True
        Me.rbCarroceria.Location = New System.Drawing.Point(23, 47)
        Me.rbCarroceria.Margin = New System.Windows.Forms.Padding(4)
        Me.rbCarroceria.Name = "rbCarroceria"
        Me.rbCarroceria.Size = New System.Drawing.Size(157, 33)
        Me.rbCarroceria.TabIndex = 0
        Me.rbCarroceria.TabStop = True
        Me.rbCarroceria.Text = "Carroceria"
        Me.rbCarroceria.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.Tablogin)
        Me.TabControl1.Controls.Add(Me.tabactividades)
        Me.TabControl1.Location = New System.Drawing.Point(-2, 75)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1350, 660)
        Me.TabControl1.TabIndex = 114
        '
        'Tablogin
        '
        Me.Tablogin.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Tablogin.Controls.Add(Me.Btnsiguiente)
        Me.Tablogin.Controls.Add(Me.TXTCODIGO)
        Me.Tablogin.Controls.Add(Me.Label6)
        Me.Tablogin.Controls.Add(Me.gbAreasTaller)
        Me.Tablogin.Location = New System.Drawing.Point(4, 25)
        Me.Tablogin.Name = "Tablogin"
        Me.Tablogin.Padding = New System.Windows.Forms.Padding(3)
        Me.Tablogin.Size = New System.Drawing.Size(1342, 631)
        Me.Tablogin.TabIndex = 0
        Me.Tablogin.Text = "Login"
        '
        'Btnsiguiente
        '
        Me.Btnsiguiente.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Btnsiguiente.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btnsiguiente.ForeColor = System.Drawing.Color.Yellow
        Me.Btnsiguiente.Location = New System.Drawing.Point(780, 336)
        Me.Btnsiguiente.Name = "Btnsiguiente"
        Me.Btnsiguiente.Size = New System.Drawing.Size(205, 63)
        Me.Btnsiguiente.TabIndex = 116
        Me.Btnsiguiente.Text = "Suiente..."
        Me.Btnsiguiente.UseVisualStyleBackColor = False
        '
        'TXTCODIGO
        '
        Me.TXTCODIGO.BackColor = System.Drawing.Color.Black
        Me.TXTCODIGO.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTCODIGO.ForeColor = System.Drawing.Color.Yellow
        Me.TXTCODIGO.Location = New System.Drawing.Point(166, 227)
        Me.TXTCODIGO.Name = "TXTCODIGO"
        Me.TXTCODIGO.PasswordChar = Global.Microsoft.VisualBasic.ChrW(8962)
        Me.TXTCODIGO.Size = New System.Drawing.Size(819, 53)
        Me.TXTCODIGO.TabIndex = 115
        Me.TXTCODIGO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(404, 193)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(598, 31)
        Me.Label6.TabIndex = 114
        Me.Label6.Text = "INGRESE SU CODIGO DE VERIFICACION :"
        '
        'tabactividades
        '
        Me.tabactividades.BackColor = System.Drawing.Color.Yellow
        Me.tabactividades.Controls.Add(Me.GrupoTaller)
        Me.tabactividades.Controls.Add(Me.btnVerPedidosAnteriores)
        Me.tabactividades.Controls.Add(Me.btnverOtcerrada)
        Me.tabactividades.Controls.Add(Me.lblarea)
        Me.tabactividades.Controls.Add(Me.Label8)
        Me.tabactividades.Controls.Add(Me.lblsolicitante)
        Me.tabactividades.Controls.Add(Me.Label7)
        Me.tabactividades.Controls.Add(Me.Label5)
        Me.tabactividades.Controls.Add(Me.lblactividades)
        Me.tabactividades.Controls.Add(Me.btnQuitarRepuesto)
        Me.tabactividades.Controls.Add(Me.btnAgregarRepuesto)
        Me.tabactividades.Controls.Add(Me.DgvRepuestosOTs)
        Me.tabactividades.Controls.Add(Me.btnQuitarActividad)
        Me.tabactividades.Controls.Add(Me.btnAgregarActividad)
        Me.tabactividades.Controls.Add(Me.lblEstadoOT)
        Me.tabactividades.Controls.Add(Me.Label4)
        Me.tabactividades.Controls.Add(Me.lblFechaApertura)
        Me.tabactividades.Controls.Add(Me.lblPlaca)
        Me.tabactividades.Controls.Add(Me.Label2)
        Me.tabactividades.Controls.Add(Me.Label1)
        Me.tabactividades.Controls.Add(Me.DgvActividadesOTs)
        Me.tabactividades.Controls.Add(Me.BtnVer)
        Me.tabactividades.Controls.Add(Me.txtNBus)
        Me.tabactividades.Controls.Add(Me.lblnbus)
        Me.tabactividades.Controls.Add(Me.DgvOTs)
        Me.tabactividades.Location = New System.Drawing.Point(4, 25)
        Me.tabactividades.Name = "tabactividades"
        Me.tabactividades.Padding = New System.Windows.Forms.Padding(3)
        Me.tabactividades.Size = New System.Drawing.Size(1342, 631)
        Me.tabactividades.TabIndex = 1
        Me.tabactividades.Text = "Actividades y Pedidos"
        '
        'GrupoTaller
        '
        Me.GrupoTaller.Controls.Add(Me.optPintura)
        Me.GrupoTaller.Controls.Add(Me.optCarro)
        Me.GrupoTaller.Controls.Add(Me.optElectrico)
        Me.GrupoTaller.Controls.Add(Me.optMeca)
        Me.GrupoTaller.Location = New System.Drawing.Point(4, 6)
        Me.GrupoTaller.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GrupoTaller.Name = "GrupoTaller"
        Me.GrupoTaller.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GrupoTaller.Size = New System.Drawing.Size(215, 66)
        Me.GrupoTaller.TabIndex = 137
        Me.GrupoTaller.TabStop = False
        Me.GrupoTaller.Text = "Area Taller"
        '
        'optPintura
        '
        Me.optPintura.AutoSize = True
        Me.optPintura.Location = New System.Drawing.Point(107, 41)
        Me.optPintura.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.optPintura.Name = "optPintura"
        Me.optPintura.Size = New System.Drawing.Size(69, 20)
        Me.optPintura.TabIndex = 3
        Me.optPintura.Text = "Pintura"
        Me.optPintura.UseVisualStyleBackColor = True
        '
        'optCarro
        '
        Me.optCarro.AutoSize = True
        Me.optCarro.Location = New System.Drawing.Point(107, 21)
        Me.optCarro.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.optCarro.Name = "optCarro"
        Me.optCarro.Size = New System.Drawing.Size(91, 20)
        Me.optCarro.TabIndex = 2
        Me.optCarro.Text = "Carroceria"
        Me.optCarro.UseVisualStyleBackColor = True
        '
        'optElectrico
        '
        Me.optElectrico.AutoSize = True
        Me.optElectrico.Location = New System.Drawing.Point(5, 41)
        Me.optElectrico.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.optElectrico.Name = "optElectrico"
        Me.optElectrico.Size = New System.Drawing.Size(99, 20)
        Me.optElectrico.TabIndex = 1
        Me.optElectrico.Text = "Electricidad"
        Me.optElectrico.UseVisualStyleBackColor = True
        '
        'optMeca
        '
        Me.optMeca.AutoSize = True
        Me.optMeca.Location = New System.Drawing.Point(5, 21)
        Me.optMeca.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.optMeca.Name = "optMeca"
        Me.optMeca.Size = New System.Drawing.Size(87, 20)
        Me.optMeca.TabIndex = 0
        Me.optMeca.Text = "Mecanica"
        Me.optMeca.UseVisualStyleBackColor = True
        '
        'btnVerPedidosAnteriores
        '
        Me.btnVerPedidosAnteriores.Location = New System.Drawing.Point(1089, 55)
        Me.btnVerPedidosAnteriores.Name = "btnVerPedidosAnteriores"
        Me.btnVerPedidosAnteriores.Size = New System.Drawing.Size(95, 47)
        Me.btnVerPedidosAnteriores.TabIndex = 136
        Me.btnVerPedidosAnteriores.Text = "Ver Pedidos Anteriores"
        Me.btnVerPedidosAnteriores.UseVisualStyleBackColor = True
        '
        'btnverOtcerrada
        '
        Me.btnverOtcerrada.Location = New System.Drawing.Point(138, 91)
        Me.btnverOtcerrada.Name = "btnverOtcerrada"
        Me.btnverOtcerrada.Size = New System.Drawing.Size(140, 31)
        Me.btnverOtcerrada.TabIndex = 135
        Me.btnverOtcerrada.Text = "Ver OT's Cerradas"
        Me.btnverOtcerrada.UseVisualStyleBackColor = True
        '
        'lblarea
        '
        Me.lblarea.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblarea.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblarea.Location = New System.Drawing.Point(794, 35)
        Me.lblarea.Name = "lblarea"
        Me.lblarea.Size = New System.Drawing.Size(218, 23)
        Me.lblarea.TabIndex = 134
        Me.lblarea.Text = "XXXXX"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(679, 35)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(109, 16)
        Me.Label8.TabIndex = 133
        Me.Label8.Text = "Area de taller :"
        '
        'lblsolicitante
        '
        Me.lblsolicitante.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsolicitante.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblsolicitante.Location = New System.Drawing.Point(794, 12)
        Me.lblsolicitante.Name = "lblsolicitante"
        Me.lblsolicitante.Size = New System.Drawing.Size(355, 23)
        Me.lblsolicitante.TabIndex = 132
        Me.lblsolicitante.Text = "00|0000"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(700, 12)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 16)
        Me.Label7.TabIndex = 131
        Me.Label7.Text = "Solicitante :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(778, 85)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(114, 25)
        Me.Label5.TabIndex = 130
        Me.Label5.Text = "Repuestos"
        '
        'lblactividades
        '
        Me.lblactividades.AutoSize = True
        Me.lblactividades.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblactividades.Location = New System.Drawing.Point(289, 85)
        Me.lblactividades.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblactividades.Name = "lblactividades"
        Me.lblactividades.Size = New System.Drawing.Size(124, 25)
        Me.lblactividades.TabIndex = 129
        Me.lblactividades.Text = "Actividades"
        '
        'btnQuitarRepuesto
        '
        Me.btnQuitarRepuesto.Enabled = False
        Me.btnQuitarRepuesto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuitarRepuesto.Location = New System.Drawing.Point(1005, 55)
        Me.btnQuitarRepuesto.Margin = New System.Windows.Forms.Padding(4)
        Me.btnQuitarRepuesto.Name = "btnQuitarRepuesto"
        Me.btnQuitarRepuesto.Size = New System.Drawing.Size(77, 50)
        Me.btnQuitarRepuesto.TabIndex = 128
        Me.btnQuitarRepuesto.Text = "Quitar"
        Me.btnQuitarRepuesto.UseVisualStyleBackColor = True
        '
        'btnAgregarRepuesto
        '
        Me.btnAgregarRepuesto.Enabled = False
        Me.btnAgregarRepuesto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgregarRepuesto.Location = New System.Drawing.Point(920, 53)
        Me.btnAgregarRepuesto.Margin = New System.Windows.Forms.Padding(4)
        Me.btnAgregarRepuesto.Name = "btnAgregarRepuesto"
        Me.btnAgregarRepuesto.Size = New System.Drawing.Size(77, 52)
        Me.btnAgregarRepuesto.TabIndex = 127
        Me.btnAgregarRepuesto.Text = "Agregar"
        Me.btnAgregarRepuesto.UseVisualStyleBackColor = True
        '
        'DgvRepuestosOTs
        '
        Me.DgvRepuestosOTs.AllowUserToAddRows = False
        Me.DgvRepuestosOTs.AllowUserToDeleteRows = False
        Me.DgvRepuestosOTs.AllowUserToOrderColumns = True
        Me.DgvRepuestosOTs.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvRepuestosOTs.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.sol_id, Me.art_nombre, Me.sol_cantidad_solicitada, Me.sol_estado})
        Me.DgvRepuestosOTs.Location = New System.Drawing.Point(781, 109)
        Me.DgvRepuestosOTs.Margin = New System.Windows.Forms.Padding(4)
        Me.DgvRepuestosOTs.Name = "DgvRepuestosOTs"
        Me.DgvRepuestosOTs.ReadOnly = True
        Me.DgvRepuestosOTs.RowHeadersVisible = False
        Me.DgvRepuestosOTs.RowHeadersWidth = 51
        Me.DgvRepuestosOTs.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvRepuestosOTs.Size = New System.Drawing.Size(559, 535)
        Me.DgvRepuestosOTs.TabIndex = 126
        '
        'sol_id
        '
        Me.sol_id.DataPropertyName = "sol_id"
        Me.sol_id.HeaderText = "Id"
        Me.sol_id.MinimumWidth = 2
        Me.sol_id.Name = "sol_id"
        Me.sol_id.ReadOnly = True
        Me.sol_id.Visible = False
        Me.sol_id.Width = 2
        '
        'art_nombre
        '
        Me.art_nombre.DataPropertyName = "Repuesto"
        Me.art_nombre.HeaderText = "Repuesto"
        Me.art_nombre.MinimumWidth = 6
        Me.art_nombre.Name = "art_nombre"
        Me.art_nombre.ReadOnly = True
        Me.art_nombre.Width = 250
        '
        'sol_cantidad_solicitada
        '
        Me.sol_cantidad_solicitada.DataPropertyName = "CantSol"
        Me.sol_cantidad_solicitada.HeaderText = "Cantidad"
        Me.sol_cantidad_solicitada.MinimumWidth = 6
        Me.sol_cantidad_solicitada.Name = "sol_cantidad_solicitada"
        Me.sol_cantidad_solicitada.ReadOnly = True
        Me.sol_cantidad_solicitada.Width = 60
        '
        'sol_estado
        '
        Me.sol_estado.DataPropertyName = "EstadoSol"
        Me.sol_estado.HeaderText = "Estado"
        Me.sol_estado.MinimumWidth = 6
        Me.sol_estado.Name = "sol_estado"
        Me.sol_estado.ReadOnly = True
        Me.sol_estado.Width = 60
        '
        'btnQuitarActividad
        '
        Me.btnQuitarActividad.Enabled = False
        Me.btnQuitarActividad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuitarActividad.Location = New System.Drawing.Point(589, 64)
        Me.btnQuitarActividad.Margin = New System.Windows.Forms.Padding(4)
        Me.btnQuitarActividad.Name = "btnQuitarActividad"
        Me.btnQuitarActividad.Size = New System.Drawing.Size(77, 46)
        Me.btnQuitarActividad.TabIndex = 125
        Me.btnQuitarActividad.Text = "Quitar"
        Me.btnQuitarActividad.UseVisualStyleBackColor = True
        '
        'btnAgregarActividad
        '
        Me.btnAgregarActividad.Enabled = False
        Me.btnAgregarActividad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgregarActividad.Location = New System.Drawing.Point(481, 65)
        Me.btnAgregarActividad.Margin = New System.Windows.Forms.Padding(4)
        Me.btnAgregarActividad.Name = "btnAgregarActividad"
        Me.btnAgregarActividad.Size = New System.Drawing.Size(77, 45)
        Me.btnAgregarActividad.TabIndex = 124
        Me.btnAgregarActividad.Text = "Agregar"
        Me.btnAgregarActividad.UseVisualStyleBackColor = True
        '
        'lblEstadoOT
        '
        Me.lblEstadoOT.AutoSize = True
        Me.lblEstadoOT.Location = New System.Drawing.Point(408, 59)
        Me.lblEstadoOT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblEstadoOT.Name = "lblEstadoOT"
        Me.lblEstadoOT.Size = New System.Drawing.Size(83, 16)
        Me.lblEstadoOT.TabIndex = 123
        Me.lblEstadoOT.Text = "lblEstadoOT"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(290, 59)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 16)
        Me.Label4.TabIndex = 122
        Me.Label4.Text = "Estado OT:"
        '
        'lblFechaApertura
        '
        Me.lblFechaApertura.AutoSize = True
        Me.lblFechaApertura.Location = New System.Drawing.Point(406, 35)
        Me.lblFechaApertura.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFechaApertura.Name = "lblFechaApertura"
        Me.lblFechaApertura.Size = New System.Drawing.Size(110, 16)
        Me.lblFechaApertura.TabIndex = 121
        Me.lblFechaApertura.Text = "lblFechaApertura"
        '
        'lblPlaca
        '
        Me.lblPlaca.AutoSize = True
        Me.lblPlaca.Location = New System.Drawing.Point(408, 12)
        Me.lblPlaca.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPlaca.Name = "lblPlaca"
        Me.lblPlaca.Size = New System.Drawing.Size(56, 16)
        Me.lblPlaca.TabIndex = 120
        Me.lblPlaca.Text = "lblPlaca"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(290, 35)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(102, 16)
        Me.Label2.TabIndex = 119
        Me.Label2.Text = "Fecha Apertura:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(290, 12)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 16)
        Me.Label1.TabIndex = 118
        Me.Label1.Text = "Placa:"
        '
        'DgvActividadesOTs
        '
        Me.DgvActividadesOTs.AllowUserToAddRows = False
        Me.DgvActividadesOTs.AllowUserToDeleteRows = False
        Me.DgvActividadesOTs.AllowUserToOrderColumns = True
        Me.DgvActividadesOTs.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvActividadesOTs.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Actividad_id, Me.Actividad, Me.TipoPlan, Me.OT})
        Me.DgvActividadesOTs.Location = New System.Drawing.Point(290, 111)
        Me.DgvActividadesOTs.Margin = New System.Windows.Forms.Padding(4)
        Me.DgvActividadesOTs.Name = "DgvActividadesOTs"
        Me.DgvActividadesOTs.ReadOnly = True
        Me.DgvActividadesOTs.RowHeadersVisible = False
        Me.DgvActividadesOTs.RowHeadersWidth = 51
        Me.DgvActividadesOTs.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvActividadesOTs.Size = New System.Drawing.Size(485, 537)
        Me.DgvActividadesOTs.TabIndex = 117
        '
        'Actividad_id
        '
        Me.Actividad_id.DataPropertyName = "Act_id"
        Me.Actividad_id.HeaderText = "Act_id"
        Me.Actividad_id.MinimumWidth = 6
        Me.Actividad_id.Name = "Actividad_id"
        Me.Actividad_id.ReadOnly = True
        Me.Actividad_id.Visible = False
        Me.Actividad_id.Width = 125
        '
        'Actividad
        '
        Me.Actividad.DataPropertyName = "Actividad"
        Me.Actividad.HeaderText = "Actividad"
        Me.Actividad.MinimumWidth = 6
        Me.Actividad.Name = "Actividad"
        Me.Actividad.ReadOnly = True
        Me.Actividad.Width = 300
        '
        'TipoPlan
        '
        Me.TipoPlan.DataPropertyName = "TipoPlan"
        Me.TipoPlan.HeaderText = "Tipo Mantenimiento"
        Me.TipoPlan.MinimumWidth = 6
        Me.TipoPlan.Name = "TipoPlan"
        Me.TipoPlan.ReadOnly = True
        Me.TipoPlan.Width = 125
        '
        'OT
        '
        Me.OT.DataPropertyName = "OT"
        Me.OT.HeaderText = "OT"
        Me.OT.MinimumWidth = 6
        Me.OT.Name = "OT"
        Me.OT.ReadOnly = True
        Me.OT.Visible = False
        Me.OT.Width = 125
        '
        'BtnVer
        '
        Me.BtnVer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnVer.Location = New System.Drawing.Point(81, 92)
        Me.BtnVer.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnVer.Name = "BtnVer"
        Me.BtnVer.Size = New System.Drawing.Size(51, 31)
        Me.BtnVer.TabIndex = 116
        Me.BtnVer.Text = "Ver"
        Me.BtnVer.UseVisualStyleBackColor = True
        '
        'txtNBus
        '
        Me.txtNBus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNBus.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNBus.Location = New System.Drawing.Point(3, 96)
        Me.txtNBus.Margin = New System.Windows.Forms.Padding(4)
        Me.txtNBus.Name = "txtNBus"
        Me.txtNBus.Size = New System.Drawing.Size(79, 26)
        Me.txtNBus.TabIndex = 115
        '
        'lblnbus
        '
        Me.lblnbus.AutoSize = True
        Me.lblnbus.Location = New System.Drawing.Point(3, 77)
        Me.lblnbus.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblnbus.Name = "lblnbus"
        Me.lblnbus.Size = New System.Drawing.Size(50, 16)
        Me.lblnbus.TabIndex = 114
        Me.lblnbus.Text = "N° Bus:"
        '
        'DgvOTs
        '
        Me.DgvOTs.AllowUserToAddRows = False
        Me.DgvOTs.AllowUserToDeleteRows = False
        Me.DgvOTs.AllowUserToOrderColumns = True
        Me.DgvOTs.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvOTs.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NroOt, Me.Bus, Me.Placa, Me.Estado, Me.FechaIng, Me.Modelo, Me.Taller})
        Me.DgvOTs.Location = New System.Drawing.Point(2, 132)
        Me.DgvOTs.Margin = New System.Windows.Forms.Padding(4)
        Me.DgvOTs.Name = "DgvOTs"
        Me.DgvOTs.ReadOnly = True
        Me.DgvOTs.RowHeadersVisible = False
        Me.DgvOTs.RowHeadersWidth = 51
        Me.DgvOTs.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvOTs.Size = New System.Drawing.Size(283, 512)
        Me.DgvOTs.TabIndex = 113
        '
        'NroOt
        '
        Me.NroOt.DataPropertyName = "NroOt"
        Me.NroOt.HeaderText = "N° OT"
        Me.NroOt.MinimumWidth = 6
        Me.NroOt.Name = "NroOt"
        Me.NroOt.ReadOnly = True
        Me.NroOt.Width = 75
        '
        'Bus
        '
        Me.Bus.DataPropertyName = "Bus"
        Me.Bus.HeaderText = "Bus"
        Me.Bus.MinimumWidth = 6
        Me.Bus.Name = "Bus"
        Me.Bus.ReadOnly = True
        Me.Bus.Width = 75
        '
        'Placa
        '
        Me.Placa.DataPropertyName = "Placa"
        Me.Placa.HeaderText = "Placa"
        Me.Placa.MinimumWidth = 6
        Me.Placa.Name = "Placa"
        Me.Placa.ReadOnly = True
        Me.Placa.Visible = False
        Me.Placa.Width = 125
        '
        'Estado
        '
        Me.Estado.DataPropertyName = "Estado"
        Me.Estado.HeaderText = "Estado"
        Me.Estado.MinimumWidth = 6
        Me.Estado.Name = "Estado"
        Me.Estado.ReadOnly = True
        Me.Estado.Visible = False
        Me.Estado.Width = 125
        '
        'FechaIng
        '
        Me.FechaIng.DataPropertyName = "FechaIng"
        Me.FechaIng.HeaderText = "FechaIng"
        Me.FechaIng.MinimumWidth = 6
        Me.FechaIng.Name = "FechaIng"
        Me.FechaIng.ReadOnly = True
        Me.FechaIng.Visible = False
        Me.FechaIng.Width = 125
        '
        'Modelo
        '
        Me.Modelo.DataPropertyName = "Modelo"
        Me.Modelo.HeaderText = "Modelo"
        Me.Modelo.MinimumWidth = 6
        Me.Modelo.Name = "Modelo"
        Me.Modelo.ReadOnly = True
        Me.Modelo.Visible = False
        Me.Modelo.Width = 125
        '
        'Taller
        '
        Me.Taller.DataPropertyName = "Taller"
        Me.Taller.HeaderText = "Taller"
        Me.Taller.MinimumWidth = 6
        Me.Taller.Name = "Taller"
        Me.Taller.ReadOnly = True
        Me.Taller.Width = 125
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(-2, -7)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(1350, 79)
        Me.Label9.TabIndex = 115
        Me.Label9.Text = "REGISTRO DE PEDIDOS - AREA TECNICA"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btncerrar
        '
        Me.btncerrar.BackColor = System.Drawing.Color.Red
        Me.btncerrar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btncerrar.ForeColor = System.Drawing.Color.White
        Me.btncerrar.Location = New System.Drawing.Point(1246, 152)
        Me.btncerrar.Name = "btncerrar"
        Me.btncerrar.Size = New System.Drawing.Size(90, 47)
        Me.btncerrar.TabIndex = 116
        Me.btncerrar.Text = "Cerrar"
        Me.btncerrar.UseVisualStyleBackColor = False
        '
        'FrmSolPedidos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.PaleTurquoise
        Me.ClientSize = New System.Drawing.Size(1348, 736)
        Me.ControlBox = False
        Me.Controls.Add(Me.btncerrar)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TabControl1)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmSolPedidos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Solicitud de Pedidos"
        Me.gbAreasTaller.ResumeLayout(False)
        Me.gbAreasTaller.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.Tablogin.ResumeLayout(False)
        Me.Tablogin.PerformLayout()
        Me.tabactividades.ResumeLayout(False)
        Me.tabactividades.PerformLayout()
        Me.GrupoTaller.ResumeLayout(False)
        Me.GrupoTaller.PerformLayout()
        CType(Me.DgvRepuestosOTs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvActividadesOTs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvOTs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbAreasTaller As GroupBox
    Friend WithEvents optSupervisor As RadioButton
    Friend WithEvents rbPintura As RadioButton
    Friend WithEvents rbMecanica As RadioButton
    Friend WithEvents rbElectrica As RadioButton
    Friend WithEvents rbCarroceria As RadioButton
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents Tablogin As TabPage
    Friend WithEvents tabactividades As TabPage
    Friend WithEvents Label5 As Label
    Friend WithEvents lblactividades As Label
    Friend WithEvents btnQuitarRepuesto As Button
    Friend WithEvents btnAgregarRepuesto As Button
    Friend WithEvents DgvRepuestosOTs As DataGridView
    Friend WithEvents btnQuitarActividad As Button
    Friend WithEvents btnAgregarActividad As Button
    Friend WithEvents lblEstadoOT As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents lblFechaApertura As Label
    Friend WithEvents lblPlaca As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents DgvActividadesOTs As DataGridView
    Friend WithEvents BtnVer As Button
    Friend WithEvents txtNBus As TextBox
    Friend WithEvents lblnbus As Label
    Friend WithEvents DgvOTs As DataGridView
    Friend WithEvents TXTCODIGO As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Btnsiguiente As Button
    Friend WithEvents lblsolicitante As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents lblarea As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents btncerrar As Button
    Friend WithEvents sol_id As DataGridViewTextBoxColumn
    Friend WithEvents art_nombre As DataGridViewTextBoxColumn
    Friend WithEvents sol_cantidad_solicitada As DataGridViewTextBoxColumn
    Friend WithEvents sol_estado As DataGridViewTextBoxColumn
    Friend WithEvents NroOt As DataGridViewTextBoxColumn
    Friend WithEvents Bus As DataGridViewTextBoxColumn
    Friend WithEvents Placa As DataGridViewTextBoxColumn
    Friend WithEvents Estado As DataGridViewTextBoxColumn
    Friend WithEvents FechaIng As DataGridViewTextBoxColumn
    Friend WithEvents Modelo As DataGridViewTextBoxColumn
    Friend WithEvents Taller As DataGridViewTextBoxColumn
    Friend WithEvents Actividad_id As DataGridViewTextBoxColumn
    Friend WithEvents Actividad As DataGridViewTextBoxColumn
    Friend WithEvents TipoPlan As DataGridViewTextBoxColumn
    Friend WithEvents OT As DataGridViewTextBoxColumn
    Friend WithEvents btnverOtcerrada As Button
    Friend WithEvents btnVerPedidosAnteriores As Button
    Friend WithEvents GrupoTaller As GroupBox
    Friend WithEvents optPintura As RadioButton
    Friend WithEvents optCarro As RadioButton
    Friend WithEvents optElectrico As RadioButton
    Friend WithEvents optMeca As RadioButton
End Class
