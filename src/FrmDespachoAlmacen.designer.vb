<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmDespachoAlmacen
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
    'Se puede modificar en el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbPintura = New System.Windows.Forms.RadioButton()
        Me.rbCarroceria = New System.Windows.Forms.RadioButton()
        Me.rbElectricidad = New System.Windows.Forms.RadioButton()
        Me.rbMecanica = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Unidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Estado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.grupo1 = New System.Windows.Forms.GroupBox()
        Me.btnEnviaracompra = New System.Windows.Forms.Button()
        Me.lblpendienteAnt = New System.Windows.Forms.Label()
        Me.txtCantidad = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.LblSaldo = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.LblcantSol = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.rbRD = New System.Windows.Forms.RadioButton()
        Me.rbRR = New System.Windows.Forms.RadioButton()
        Me.btnEnviar = New System.Windows.Forms.Button()
        Me.btnCerrar = New System.Windows.Forms.Button()
        Me.btnVerOt = New System.Windows.Forms.Button()
        Me.ListArt1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CantSol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CantEnt = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CantPend = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.EstadoSol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.pendiente = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnEntrega = New System.Windows.Forms.Button()
        Me.btnImprimir = New System.Windows.Forms.Button()
        Me.btnInsumos = New System.Windows.Forms.Button()
        Me.lbl_art_id = New System.Windows.Forms.Label()
        Me.btnVerotoscerradas = New System.Windows.Forms.Button()
        Me.cboResponsableEntrega = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.cboAlmacen = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.dtfechasalida = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btncerrarform = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CboTaller = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtUnidad = New System.Windows.Forms.TextBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grupo1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbPintura)
        Me.GroupBox1.Controls.Add(Me.rbCarroceria)
        Me.GroupBox1.Controls.Add(Me.rbElectricidad)
        Me.GroupBox1.Controls.Add(Me.rbMecanica)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(309, 62)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Size = New System.Drawing.Size(281, 66)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Area Taller"
        '
        'rbPintura
        '
        Me.rbPintura.AutoSize = True
        Me.rbPintura.Location = New System.Drawing.Point(140, 42)
        Me.rbPintura.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rbPintura.Name = "rbPintura"
        Me.rbPintura.Size = New System.Drawing.Size(76, 20)
        Me.rbPintura.TabIndex = 3
        Me.rbPintura.Text = "Pintura"
        Me.rbPintura.UseVisualStyleBackColor = True
        '
        'rbCarroceria
        '
        Me.rbCarroceria.AutoSize = True
        Me.rbCarroceria.Location = New System.Drawing.Point(140, 21)
        Me.rbCarroceria.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rbCarroceria.Name = "rbCarroceria"
        Me.rbCarroceria.Size = New System.Drawing.Size(101, 20)
        Me.rbCarroceria.TabIndex = 2
        Me.rbCarroceria.Text = "Carroceria"
        Me.rbCarroceria.UseVisualStyleBackColor = True
        '
        'rbElectricidad
        '
        Me.rbElectricidad.AutoSize = True
        Me.rbElectricidad.Location = New System.Drawing.Point(5, 41)
        Me.rbElectricidad.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rbElectricidad.Name = "rbElectricidad"
        Me.rbElectricidad.Size = New System.Drawing.Size(111, 20)
        Me.rbElectricidad.TabIndex = 1
        Me.rbElectricidad.Text = "Electricidad"
        Me.rbElectricidad.UseVisualStyleBackColor = True
        '
        'rbMecanica
        '
        Me.rbMecanica.AutoSize = True
        Me.rbMecanica.Location = New System.Drawing.Point(5, 21)
        Me.rbMecanica.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rbMecanica.Name = "rbMecanica"
        Me.rbMecanica.Size = New System.Drawing.Size(95, 20)
        Me.rbMecanica.TabIndex = 0
        Me.rbMecanica.Text = "Mecanica"
        Me.rbMecanica.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(1222, 57)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "CONTROL DE DESPACHO (ALMACEN)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Unidad, Me.OT, Me.Estado})
        Me.DataGridView1.Location = New System.Drawing.Point(5, 214)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowHeadersWidth = 51
        Me.DataGridView1.RowTemplate.Height = 24
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(239, 519)
        Me.DataGridView1.TabIndex = 0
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
        'OT
        '
        Me.OT.DataPropertyName = "Ot"
        Me.OT.HeaderText = "OT"
        Me.OT.MinimumWidth = 6
        Me.OT.Name = "OT"
        Me.OT.ReadOnly = True
        Me.OT.Width = 60
        '
        'Estado
        '
        Me.Estado.DataPropertyName = "EstadoOt"
        Me.Estado.HeaderText = "Estado"
        Me.Estado.MinimumWidth = 6
        Me.Estado.Name = "Estado"
        Me.Estado.ReadOnly = True
        Me.Estado.Width = 125
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(248, 153)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(164, 16)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Repuestos Solicitados"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(774, 161)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(157, 16)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Repuestos a entregar"
        '
        'grupo1
        '
        Me.grupo1.BackColor = System.Drawing.Color.PaleGreen
        Me.grupo1.Controls.Add(Me.btnEnviaracompra)
        Me.grupo1.Controls.Add(Me.lblpendienteAnt)
        Me.grupo1.Controls.Add(Me.txtCantidad)
        Me.grupo1.Controls.Add(Me.GroupBox2)
        Me.grupo1.Controls.Add(Me.Label9)
        Me.grupo1.Controls.Add(Me.LblcantSol)
        Me.grupo1.Controls.Add(Me.Label8)
        Me.grupo1.Controls.Add(Me.Label7)
        Me.grupo1.Controls.Add(Me.rbRD)
        Me.grupo1.Controls.Add(Me.rbRR)
        Me.grupo1.Controls.Add(Me.btnEnviar)
        Me.grupo1.Controls.Add(Me.btnCerrar)
        Me.grupo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grupo1.Location = New System.Drawing.Point(309, 290)
        Me.grupo1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grupo1.Name = "grupo1"
        Me.grupo1.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grupo1.Size = New System.Drawing.Size(411, 300)
        Me.grupo1.TabIndex = 9
        Me.grupo1.TabStop = False
        Me.grupo1.Text = "Control Despacho"
        '
        'btnEnviaracompra
        '
        Me.btnEnviaracompra.BackColor = System.Drawing.Color.Yellow
        Me.btnEnviaracompra.Location = New System.Drawing.Point(26, 225)
        Me.btnEnviaracompra.Name = "btnEnviaracompra"
        Me.btnEnviaracompra.Size = New System.Drawing.Size(364, 57)
        Me.btnEnviaracompra.TabIndex = 13
        Me.btnEnviaracompra.Text = "Enivar Pedido a Compra >>"
        Me.btnEnviaracompra.UseVisualStyleBackColor = False
        '
        'lblpendienteAnt
        '
        Me.lblpendienteAnt.AutoSize = True
        Me.lblpendienteAnt.ForeColor = System.Drawing.Color.Blue
        Me.lblpendienteAnt.Location = New System.Drawing.Point(285, 40)
        Me.lblpendienteAnt.Name = "lblpendienteAnt"
        Me.lblpendienteAnt.Size = New System.Drawing.Size(36, 25)
        Me.lblpendienteAnt.TabIndex = 12
        Me.lblpendienteAnt.Text = "00"
        '
        'txtCantidad
        '
        Me.txtCantidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCantidad.Location = New System.Drawing.Point(114, 93)
        Me.txtCantidad.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCantidad.Name = "txtCantidad"
        Me.txtCantidad.Size = New System.Drawing.Size(78, 30)
        Me.txtCantidad.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.LblSaldo)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Location = New System.Drawing.Point(20, 135)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(259, 66)
        Me.GroupBox2.TabIndex = 11
        Me.GroupBox2.TabStop = False
        '
        'LblSaldo
        '
        Me.LblSaldo.AutoSize = True
        Me.LblSaldo.ForeColor = System.Drawing.Color.Blue
        Me.LblSaldo.Location = New System.Drawing.Point(170, 26)
        Me.LblSaldo.Name = "LblSaldo"
        Me.LblSaldo.Size = New System.Drawing.Size(36, 25)
        Me.LblSaldo.TabIndex = 11
        Me.LblSaldo.Text = "00"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(2, 26)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(162, 20)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "Nuevo Pendiente :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(15, 99)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(93, 20)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "Entergar :"
        '
        'LblcantSol
        '
        Me.LblcantSol.AutoSize = True
        Me.LblcantSol.ForeColor = System.Drawing.Color.Red
        Me.LblcantSol.Location = New System.Drawing.Point(111, 41)
        Me.LblcantSol.Name = "LblcantSol"
        Me.LblcantSol.Size = New System.Drawing.Size(36, 25)
        Me.LblcantSol.TabIndex = 9
        Me.LblcantSol.Text = "00"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(177, 41)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(102, 20)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "CantPend :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(13, 45)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(81, 20)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "CantSol:"
        '
        'rbRD
        '
        Me.rbRD.AutoSize = True
        Me.rbRD.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbRD.Location = New System.Drawing.Point(204, 109)
        Me.rbRD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rbRD.Name = "rbRD"
        Me.rbRD.Size = New System.Drawing.Size(84, 19)
        Me.rbRD.TabIndex = 7
        Me.rbRD.Text = "Desecho"
        Me.rbRD.UseVisualStyleBackColor = True
        '
        'rbRR
        '
        Me.rbRR.AutoSize = True
        Me.rbRR.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbRR.Location = New System.Drawing.Point(204, 90)
        Me.rbRR.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rbRR.Name = "rbRR"
        Me.rbRR.Size = New System.Drawing.Size(95, 19)
        Me.rbRR.TabIndex = 6
        Me.rbRR.Text = "Reparable"
        Me.rbRR.UseVisualStyleBackColor = True
        '
        'btnEnviar
        '
        Me.btnEnviar.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEnviar.ForeColor = System.Drawing.Color.White
        Me.btnEnviar.Location = New System.Drawing.Point(310, 90)
        Me.btnEnviar.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnEnviar.Name = "btnEnviar"
        Me.btnEnviar.Size = New System.Drawing.Size(91, 38)
        Me.btnEnviar.TabIndex = 3
        Me.btnEnviar.Text = ">>"
        Me.btnEnviar.UseVisualStyleBackColor = False
        '
        'btnCerrar
        '
        Me.btnCerrar.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnCerrar.ForeColor = System.Drawing.Color.White
        Me.btnCerrar.Location = New System.Drawing.Point(366, 9)
        Me.btnCerrar.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(39, 38)
        Me.btnCerrar.TabIndex = 2
        Me.btnCerrar.Text = "X"
        Me.btnCerrar.UseVisualStyleBackColor = False
        '
        'btnVerOt
        '
        Me.btnVerOt.Location = New System.Drawing.Point(5, 120)
        Me.btnVerOt.Margin = New System.Windows.Forms.Padding(4)
        Me.btnVerOt.Name = "btnVerOt"
        Me.btnVerOt.Size = New System.Drawing.Size(124, 55)
        Me.btnVerOt.TabIndex = 11
        Me.btnVerOt.Text = "OT'S Aperturada"
        Me.btnVerOt.UseVisualStyleBackColor = True
        '
        'ListArt1
        '
        Me.ListArt1.BackColor = System.Drawing.SystemColors.Window
        Me.ListArt1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListArt1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.CantSol, Me.CantEnt, Me.CantPend, Me.EstadoSol, Me.ColumnHeader11, Me.ColumnHeader9, Me.ColumnHeader13})
        Me.ListArt1.FullRowSelect = True
        Me.ListArt1.GridLines = True
        Me.ListArt1.HideSelection = False
        Me.ListArt1.Location = New System.Drawing.Point(254, 176)
        Me.ListArt1.Margin = New System.Windows.Forms.Padding(4)
        Me.ListArt1.Name = "ListArt1"
        Me.ListArt1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ListArt1.Size = New System.Drawing.Size(522, 558)
        Me.ListArt1.TabIndex = 12
        Me.ListArt1.UseCompatibleStateImageBehavior = False
        Me.ListArt1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Sol_id"
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Nombre de Repuesto"
        Me.ColumnHeader2.Width = 280
        '
        'CantSol
        '
        Me.CantSol.Text = "CantSol"
        '
        'CantEnt
        '
        Me.CantEnt.Text = "CantEnt"
        '
        'CantPend
        '
        Me.CantPend.DisplayIndex = 8
        Me.CantPend.Text = "CantPend"
        Me.CantPend.Width = 10
        '
        'EstadoSol
        '
        Me.EstadoSol.DisplayIndex = 4
        Me.EstadoSol.Text = "EstadoSol"
        Me.EstadoSol.Width = 150
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.DisplayIndex = 5
        Me.ColumnHeader11.Text = "art_id"
        Me.ColumnHeader11.Width = 0
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.DisplayIndex = 6
        Me.ColumnHeader9.Text = "ArtDestino"
        Me.ColumnHeader9.Width = 0
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.DisplayIndex = 7
        Me.ColumnHeader13.Text = "Estado"
        Me.ColumnHeader13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader13.Width = 0
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader12, Me.ColumnHeader10, Me.ColumnHeader14, Me.pendiente})
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(777, 176)
        Me.ListView1.Margin = New System.Windows.Forms.Padding(4)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(442, 557)
        Me.ListView1.TabIndex = 13
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Sol_id"
        Me.ColumnHeader6.Width = 0
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Respuesto"
        Me.ColumnHeader7.Width = 300
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Cantidad"
        Me.ColumnHeader8.Width = 65
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "art_id"
        Me.ColumnHeader12.Width = 0
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "ArtDestino"
        Me.ColumnHeader10.Width = 0
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "Precio"
        Me.ColumnHeader14.Width = 0
        '
        'pendiente
        '
        Me.pendiente.Text = "Pendiente"
        '
        'btnEntrega
        '
        Me.btnEntrega.BackColor = System.Drawing.Color.Green
        Me.btnEntrega.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEntrega.ForeColor = System.Drawing.Color.Yellow
        Me.btnEntrega.Location = New System.Drawing.Point(364, 11)
        Me.btnEntrega.Margin = New System.Windows.Forms.Padding(4)
        Me.btnEntrega.Name = "btnEntrega"
        Me.btnEntrega.Size = New System.Drawing.Size(110, 71)
        Me.btnEntrega.TabIndex = 14
        Me.btnEntrega.Text = "Guardar"
        Me.btnEntrega.UseVisualStyleBackColor = False
        '
        'btnImprimir
        '
        Me.btnImprimir.BackColor = System.Drawing.Color.Green
        Me.btnImprimir.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimir.ForeColor = System.Drawing.Color.Yellow
        Me.btnImprimir.Location = New System.Drawing.Point(597, 64)
        Me.btnImprimir.Margin = New System.Windows.Forms.Padding(4)
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(134, 68)
        Me.btnImprimir.TabIndex = 17
        Me.btnImprimir.Text = "Repuestos Entregados"
        Me.btnImprimir.UseVisualStyleBackColor = False
        '
        'btnInsumos
        '
        Me.btnInsumos.BackColor = System.Drawing.Color.Green
        Me.btnInsumos.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInsumos.ForeColor = System.Drawing.Color.Yellow
        Me.btnInsumos.Location = New System.Drawing.Point(597, 3)
        Me.btnInsumos.Margin = New System.Windows.Forms.Padding(4)
        Me.btnInsumos.Name = "btnInsumos"
        Me.btnInsumos.Size = New System.Drawing.Size(134, 57)
        Me.btnInsumos.TabIndex = 29
        Me.btnInsumos.Text = "Despacho a Unidad"
        Me.btnInsumos.UseVisualStyleBackColor = False
        '
        'lbl_art_id
        '
        Me.lbl_art_id.AutoSize = True
        Me.lbl_art_id.Location = New System.Drawing.Point(782, 84)
        Me.lbl_art_id.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_art_id.Name = "lbl_art_id"
        Me.lbl_art_id.Size = New System.Drawing.Size(18, 16)
        Me.lbl_art_id.TabIndex = 18
        Me.lbl_art_id.Text = "id"
        Me.lbl_art_id.Visible = False
        '
        'btnVerotoscerradas
        '
        Me.btnVerotoscerradas.Location = New System.Drawing.Point(136, 124)
        Me.btnVerotoscerradas.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnVerotoscerradas.Name = "btnVerotoscerradas"
        Me.btnVerotoscerradas.Size = New System.Drawing.Size(111, 53)
        Me.btnVerotoscerradas.TabIndex = 20
        Me.btnVerotoscerradas.Text = "OT'S Cerradas"
        Me.btnVerotoscerradas.UseVisualStyleBackColor = True
        '
        'cboResponsableEntrega
        '
        Me.cboResponsableEntrega.FormattingEnabled = True
        Me.cboResponsableEntrega.Location = New System.Drawing.Point(98, 38)
        Me.cboResponsableEntrega.Margin = New System.Windows.Forms.Padding(4)
        Me.cboResponsableEntrega.Name = "cboResponsableEntrega"
        Me.cboResponsableEntrega.Size = New System.Drawing.Size(239, 24)
        Me.cboResponsableEntrega.TabIndex = 21
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox3.Controls.Add(Me.cboAlmacen)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.dtfechasalida)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.btnEntrega)
        Me.GroupBox3.Controls.Add(Me.cboResponsableEntrega)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(738, 60)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(481, 94)
        Me.GroupBox3.TabIndex = 22
        Me.GroupBox3.TabStop = False
        '
        'cboAlmacen
        '
        Me.cboAlmacen.FormattingEnabled = True
        Me.cboAlmacen.Location = New System.Drawing.Point(98, 64)
        Me.cboAlmacen.Name = "cboAlmacen"
        Me.cboAlmacen.Size = New System.Drawing.Size(239, 24)
        Me.cboAlmacen.TabIndex = 28
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(4, 16)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(91, 16)
        Me.Label13.TabIndex = 27
        Me.Label13.Text = "Fecha Mov :"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(24, 44)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(71, 16)
        Me.Label12.TabIndex = 27
        Me.Label12.Text = "Tecnico :"
        '
        'dtfechasalida
        '
        Me.dtfechasalida.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtfechasalida.Location = New System.Drawing.Point(98, 11)
        Me.dtfechasalida.Name = "dtfechasalida"
        Me.dtfechasalida.Size = New System.Drawing.Size(175, 22)
        Me.dtfechasalida.TabIndex = 23
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(20, 68)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(75, 16)
        Me.Label6.TabIndex = 27
        Me.Label6.Text = "Almacen :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 63)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(91, 16)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "Fecha salida :"
        '
        'btncerrarform
        '
        Me.btncerrarform.BackColor = System.Drawing.Color.Red
        Me.btncerrarform.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btncerrarform.ForeColor = System.Drawing.Color.White
        Me.btncerrarform.Location = New System.Drawing.Point(1117, 3)
        Me.btncerrarform.Name = "btncerrarform"
        Me.btncerrarform.Size = New System.Drawing.Size(93, 51)
        Me.btncerrarform.TabIndex = 23
        Me.btncerrarform.Text = "Cerrar"
        Me.btncerrarform.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(4, 93)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 16)
        Me.Label5.TabIndex = 25
        Me.Label5.Text = "Taller :"
        '
        'CboTaller
        '
        Me.CboTaller.FormattingEnabled = True
        Me.CboTaller.Location = New System.Drawing.Point(59, 91)
        Me.CboTaller.Name = "CboTaller"
        Me.CboTaller.Size = New System.Drawing.Size(185, 24)
        Me.CboTaller.TabIndex = 26
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(4, 182)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 16)
        Me.Label11.TabIndex = 27
        Me.Label11.Text = "Unidad :"
        '
        'TxtUnidad
        '
        Me.TxtUnidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtUnidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtUnidad.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtUnidad.Location = New System.Drawing.Point(98, 182)
        Me.TxtUnidad.Name = "TxtUnidad"
        Me.TxtUnidad.Size = New System.Drawing.Size(146, 30)
        Me.TxtUnidad.TabIndex = 28
        '
        'FrmDespachoAlmacen
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1222, 744)
        Me.ControlBox = False
        Me.Controls.Add(Me.TxtUnidad)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.CboTaller)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.btncerrarform)
        Me.Controls.Add(Me.btnImprimir)
        Me.Controls.Add(Me.btnInsumos)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.btnVerotoscerradas)
        Me.Controls.Add(Me.lbl_art_id)
        Me.Controls.Add(Me.btnVerOt)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.grupo1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ListArt1)
        Me.Controls.Add(Me.ListView1)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "FrmDespachoAlmacen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grupo1.ResumeLayout(False)
        Me.grupo1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents rbPintura As RadioButton
    Friend WithEvents rbCarroceria As RadioButton
    Friend WithEvents rbElectricidad As RadioButton
    Friend WithEvents rbMecanica As RadioButton
    Friend WithEvents Label1 As Label
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents grupo1 As GroupBox
    Friend WithEvents btnEnviar As Button
    Friend WithEvents btnCerrar As Button
    Friend WithEvents txtCantidad As TextBox
    Friend WithEvents btnVerOt As Button
    Friend WithEvents ListArt1 As ListView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents CantSol As ColumnHeader
    Friend WithEvents EstadoSol As ColumnHeader
    Friend WithEvents ListView1 As ListView
    Friend WithEvents CantEnt As ColumnHeader
    Friend WithEvents ColumnHeader6 As ColumnHeader
    Friend WithEvents ColumnHeader7 As ColumnHeader
    Friend WithEvents ColumnHeader8 As ColumnHeader
    Friend WithEvents btnEntrega As Button
    Friend WithEvents ColumnHeader11 As ColumnHeader
    Friend WithEvents ColumnHeader12 As ColumnHeader
    Friend WithEvents btnImprimir As Button
    Friend WithEvents btnInsumos As Button
    Friend WithEvents lbl_art_id As Label
    Friend WithEvents rbRD As RadioButton
    Friend WithEvents rbRR As RadioButton
    Friend WithEvents ColumnHeader9 As ColumnHeader
    Friend WithEvents ColumnHeader10 As ColumnHeader
    Friend WithEvents ColumnHeader13 As ColumnHeader
    Friend WithEvents ColumnHeader14 As ColumnHeader
    Friend WithEvents btnVerotoscerradas As Button
    Friend WithEvents cboResponsableEntrega As ComboBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents btncerrarform As Button
    Friend WithEvents dtfechasalida As DateTimePicker
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents CboTaller As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents cboAlmacen As ComboBox
    Friend WithEvents Unidad As DataGridViewTextBoxColumn
    Friend WithEvents OT As DataGridViewTextBoxColumn
    Friend WithEvents Estado As DataGridViewTextBoxColumn
    Friend WithEvents CantPend As ColumnHeader
    Friend WithEvents Label9 As Label
    Friend WithEvents LblcantSol As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Label10 As Label
    Friend WithEvents LblSaldo As Label
    Friend WithEvents pendiente As ColumnHeader
    Friend WithEvents lblpendienteAnt As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents btnEnviaracompra As Button
    Friend WithEvents Label11 As Label
    Friend WithEvents TxtUnidad As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents Label12 As Label
End Class
