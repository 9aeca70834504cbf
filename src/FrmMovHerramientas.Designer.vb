<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMovHerramientas
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.DtpFecEnt = New System.Windows.Forms.DateTimePicker()
        Me.LblID = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.BtnDevolver = New System.Windows.Forms.Button()
        Me.ChkVerTodos = New System.Windows.Forms.CheckBox()
        Me.BtnExporta = New System.Windows.Forms.Button()
        Me.BtnModificar = New System.Windows.Forms.Button()
        Me.BtnNuevo = New System.Windows.Forms.Button()
        Me.GrpDatos1 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxtStock = New System.Windows.Forms.TextBox()
        Me.BtnRegistrar = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CboHerramientas = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CboResponsable = New System.Windows.Forms.ComboBox()
        Me.CboSede = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtCantidad = New System.Windows.Forms.TextBox()
        Me.DgvHerramientas = New System.Windows.Forms.DataGridView()
        Me.id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fechaEntr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cantidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Herramienta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TallerUbica = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.empAsig = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaDev = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CantDev = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Observacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Estado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrpDatos2 = New System.Windows.Forms.GroupBox()
        Me.TxtObserva = New System.Windows.Forms.TextBox()
        Me.BtnActualiza = New System.Windows.Forms.Button()
        Me.TxtCantDev = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.DtpFecDev = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnbuscar2 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.BtnCerrar = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GrpDatos1.SuspendLayout()
        CType(Me.DgvHerramientas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpDatos2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(2, 9)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1124, 430)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.DodgerBlue
        Me.TabPage1.Controls.Add(Me.DtpFecEnt)
        Me.TabPage1.Controls.Add(Me.LblID)
        Me.TabPage1.Controls.Add(Me.Button1)
        Me.TabPage1.Controls.Add(Me.BtnDevolver)
        Me.TabPage1.Controls.Add(Me.ChkVerTodos)
        Me.TabPage1.Controls.Add(Me.BtnExporta)
        Me.TabPage1.Controls.Add(Me.BtnModificar)
        Me.TabPage1.Controls.Add(Me.BtnNuevo)
        Me.TabPage1.Controls.Add(Me.GrpDatos1)
        Me.TabPage1.Controls.Add(Me.DgvHerramientas)
        Me.TabPage1.Controls.Add(Me.GrpDatos2)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1116, 404)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "REGISTRO ENTREGA DE HERRAMIENTAS"
        '
        'DtpFecEnt
        '
        Me.DtpFecEnt.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpFecEnt.Location = New System.Drawing.Point(91, 4)
        Me.DtpFecEnt.Name = "DtpFecEnt"
        Me.DtpFecEnt.Size = New System.Drawing.Size(100, 20)
        Me.DtpFecEnt.TabIndex = 1
        '
        'LblID
        '
        Me.LblID.AutoSize = True
        Me.LblID.Location = New System.Drawing.Point(466, 10)
        Me.LblID.Name = "LblID"
        Me.LblID.Size = New System.Drawing.Size(18, 13)
        Me.LblID.TabIndex = 14
        Me.LblID.Text = "ID"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(197, 5)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(49, 22)
        Me.Button1.TabIndex = 15
        Me.Button1.Text = "Ver..."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'BtnDevolver
        '
        Me.BtnDevolver.Location = New System.Drawing.Point(1024, 70)
        Me.BtnDevolver.Name = "BtnDevolver"
        Me.BtnDevolver.Size = New System.Drawing.Size(86, 26)
        Me.BtnDevolver.TabIndex = 9
        Me.BtnDevolver.Text = "Devolver"
        Me.BtnDevolver.UseVisualStyleBackColor = True
        '
        'ChkVerTodos
        '
        Me.ChkVerTodos.AutoSize = True
        Me.ChkVerTodos.Location = New System.Drawing.Point(943, 10)
        Me.ChkVerTodos.Name = "ChkVerTodos"
        Me.ChkVerTodos.Size = New System.Drawing.Size(75, 17)
        Me.ChkVerTodos.TabIndex = 13
        Me.ChkVerTodos.Text = "Ver Todos"
        Me.ChkVerTodos.UseVisualStyleBackColor = True
        '
        'BtnExporta
        '
        Me.BtnExporta.Location = New System.Drawing.Point(1024, 100)
        Me.BtnExporta.Name = "BtnExporta"
        Me.BtnExporta.Size = New System.Drawing.Size(86, 26)
        Me.BtnExporta.TabIndex = 5
        Me.BtnExporta.Text = "Exportar"
        Me.BtnExporta.UseVisualStyleBackColor = True
        '
        'BtnModificar
        '
        Me.BtnModificar.Location = New System.Drawing.Point(1024, 38)
        Me.BtnModificar.Name = "BtnModificar"
        Me.BtnModificar.Size = New System.Drawing.Size(86, 26)
        Me.BtnModificar.TabIndex = 4
        Me.BtnModificar.Text = "Modificar"
        Me.BtnModificar.UseVisualStyleBackColor = True
        '
        'BtnNuevo
        '
        Me.BtnNuevo.Location = New System.Drawing.Point(1024, 6)
        Me.BtnNuevo.Name = "BtnNuevo"
        Me.BtnNuevo.Size = New System.Drawing.Size(86, 26)
        Me.BtnNuevo.TabIndex = 2
        Me.BtnNuevo.Text = "Nuevo"
        Me.BtnNuevo.UseVisualStyleBackColor = True
        '
        'GrpDatos1
        '
        Me.GrpDatos1.Controls.Add(Me.Label9)
        Me.GrpDatos1.Controls.Add(Me.TxtStock)
        Me.GrpDatos1.Controls.Add(Me.BtnRegistrar)
        Me.GrpDatos1.Controls.Add(Me.Label8)
        Me.GrpDatos1.Controls.Add(Me.CboHerramientas)
        Me.GrpDatos1.Controls.Add(Me.Label4)
        Me.GrpDatos1.Controls.Add(Me.CboResponsable)
        Me.GrpDatos1.Controls.Add(Me.CboSede)
        Me.GrpDatos1.Controls.Add(Me.Label3)
        Me.GrpDatos1.Controls.Add(Me.Label2)
        Me.GrpDatos1.Controls.Add(Me.TxtCantidad)
        Me.GrpDatos1.Enabled = False
        Me.GrpDatos1.ForeColor = System.Drawing.Color.Gold
        Me.GrpDatos1.Location = New System.Drawing.Point(7, 23)
        Me.GrpDatos1.Name = "GrpDatos1"
        Me.GrpDatos1.Size = New System.Drawing.Size(486, 107)
        Me.GrpDatos1.TabIndex = 1
        Me.GrpDatos1.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Silver
        Me.Label9.ForeColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label9.Location = New System.Drawing.Point(174, 85)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(48, 13)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "Asignar :"
        '
        'TxtStock
        '
        Me.TxtStock.Enabled = False
        Me.TxtStock.Location = New System.Drawing.Point(84, 81)
        Me.TxtStock.Name = "TxtStock"
        Me.TxtStock.Size = New System.Drawing.Size(79, 20)
        Me.TxtStock.TabIndex = 11
        '
        'BtnRegistrar
        '
        Me.BtnRegistrar.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.BtnRegistrar.Location = New System.Drawing.Point(314, 80)
        Me.BtnRegistrar.Name = "BtnRegistrar"
        Me.BtnRegistrar.Size = New System.Drawing.Size(73, 22)
        Me.BtnRegistrar.TabIndex = 3
        Me.BtnRegistrar.Text = "Registrar"
        Me.BtnRegistrar.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(13, 61)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(70, 13)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "Herramienta :"
        '
        'CboHerramientas
        '
        Me.CboHerramientas.FormattingEnabled = True
        Me.CboHerramientas.Location = New System.Drawing.Point(84, 57)
        Me.CboHerramientas.Name = "CboHerramientas"
        Me.CboHerramientas.Size = New System.Drawing.Size(303, 21)
        Me.CboHerramientas.TabIndex = 9
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(41, 85)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Stock :"
        '
        'CboResponsable
        '
        Me.CboResponsable.FormattingEnabled = True
        Me.CboResponsable.Location = New System.Drawing.Point(84, 33)
        Me.CboResponsable.Name = "CboResponsable"
        Me.CboResponsable.Size = New System.Drawing.Size(303, 21)
        Me.CboResponsable.TabIndex = 6
        '
        'CboSede
        '
        Me.CboSede.FormattingEnabled = True
        Me.CboSede.Location = New System.Drawing.Point(84, 9)
        Me.CboSede.Name = "CboSede"
        Me.CboSede.Size = New System.Drawing.Size(121, 21)
        Me.CboSede.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(8, 37)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Responsable :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(4, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Nombre Taller :"
        '
        'TxtCantidad
        '
        Me.TxtCantidad.Location = New System.Drawing.Point(225, 81)
        Me.TxtCantidad.Name = "TxtCantidad"
        Me.TxtCantidad.Size = New System.Drawing.Size(79, 20)
        Me.TxtCantidad.TabIndex = 0
        '
        'DgvHerramientas
        '
        Me.DgvHerramientas.AllowUserToAddRows = False
        Me.DgvHerramientas.AllowUserToDeleteRows = False
        Me.DgvHerramientas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvHerramientas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id, Me.fechaEntr, Me.Cantidad, Me.Herramienta, Me.TallerUbica, Me.empAsig, Me.FechaDev, Me.CantDev, Me.Observacion, Me.Estado})
        Me.DgvHerramientas.Location = New System.Drawing.Point(6, 135)
        Me.DgvHerramientas.Name = "DgvHerramientas"
        Me.DgvHerramientas.ReadOnly = True
        Me.DgvHerramientas.RowHeadersVisible = False
        Me.DgvHerramientas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvHerramientas.Size = New System.Drawing.Size(1106, 263)
        Me.DgvHerramientas.TabIndex = 0
        '
        'id
        '
        Me.id.DataPropertyName = "Id"
        Me.id.HeaderText = "id"
        Me.id.MinimumWidth = 2
        Me.id.Name = "id"
        Me.id.ReadOnly = True
        Me.id.Width = 2
        '
        'fechaEntr
        '
        Me.fechaEntr.DataPropertyName = "Fecha"
        Me.fechaEntr.HeaderText = "FechaEntrega"
        Me.fechaEntr.Name = "fechaEntr"
        Me.fechaEntr.ReadOnly = True
        '
        'Cantidad
        '
        Me.Cantidad.DataPropertyName = "Cantidad"
        Me.Cantidad.HeaderText = "Cant Ent"
        Me.Cantidad.Name = "Cantidad"
        Me.Cantidad.ReadOnly = True
        Me.Cantidad.Width = 40
        '
        'Herramienta
        '
        Me.Herramienta.DataPropertyName = "Herramienta"
        Me.Herramienta.HeaderText = "Nombre de Herramienta"
        Me.Herramienta.Name = "Herramienta"
        Me.Herramienta.ReadOnly = True
        Me.Herramienta.Width = 250
        '
        'TallerUbica
        '
        Me.TallerUbica.DataPropertyName = "Sede"
        Me.TallerUbica.HeaderText = "Taller Ubicacion"
        Me.TallerUbica.Name = "TallerUbica"
        Me.TallerUbica.ReadOnly = True
        Me.TallerUbica.Width = 90
        '
        'empAsig
        '
        Me.empAsig.DataPropertyName = "Nombres"
        Me.empAsig.HeaderText = "Empleado Asignado"
        Me.empAsig.Name = "empAsig"
        Me.empAsig.ReadOnly = True
        Me.empAsig.Width = 250
        '
        'FechaDev
        '
        Me.FechaDev.DataPropertyName = "FechaDev"
        Me.FechaDev.HeaderText = "Fecha Dev"
        Me.FechaDev.Name = "FechaDev"
        Me.FechaDev.ReadOnly = True
        '
        'CantDev
        '
        Me.CantDev.DataPropertyName = "CantDev"
        Me.CantDev.HeaderText = "Cant Dev"
        Me.CantDev.Name = "CantDev"
        Me.CantDev.ReadOnly = True
        Me.CantDev.Width = 40
        '
        'Observacion
        '
        Me.Observacion.DataPropertyName = "Observa"
        Me.Observacion.HeaderText = "Observacion"
        Me.Observacion.Name = "Observacion"
        Me.Observacion.ReadOnly = True
        Me.Observacion.Width = 150
        '
        'Estado
        '
        Me.Estado.HeaderText = "Estado"
        Me.Estado.Name = "Estado"
        Me.Estado.ReadOnly = True
        Me.Estado.Width = 60
        '
        'GrpDatos2
        '
        Me.GrpDatos2.BackColor = System.Drawing.Color.Transparent
        Me.GrpDatos2.Controls.Add(Me.TxtObserva)
        Me.GrpDatos2.Controls.Add(Me.BtnActualiza)
        Me.GrpDatos2.Controls.Add(Me.TxtCantDev)
        Me.GrpDatos2.Controls.Add(Me.Label7)
        Me.GrpDatos2.Controls.Add(Me.DtpFecDev)
        Me.GrpDatos2.Controls.Add(Me.Label6)
        Me.GrpDatos2.Controls.Add(Me.Label5)
        Me.GrpDatos2.Enabled = False
        Me.GrpDatos2.Location = New System.Drawing.Point(499, 15)
        Me.GrpDatos2.Name = "GrpDatos2"
        Me.GrpDatos2.Size = New System.Drawing.Size(355, 111)
        Me.GrpDatos2.TabIndex = 8
        Me.GrpDatos2.TabStop = False
        '
        'TxtObserva
        '
        Me.TxtObserva.Location = New System.Drawing.Point(78, 65)
        Me.TxtObserva.Multiline = True
        Me.TxtObserva.Name = "TxtObserva"
        Me.TxtObserva.Size = New System.Drawing.Size(262, 37)
        Me.TxtObserva.TabIndex = 6
        '
        'BtnActualiza
        '
        Me.BtnActualiza.Location = New System.Drawing.Point(260, 14)
        Me.BtnActualiza.Name = "BtnActualiza"
        Me.BtnActualiza.Size = New System.Drawing.Size(84, 27)
        Me.BtnActualiza.TabIndex = 5
        Me.BtnActualiza.Text = "Actualizar"
        Me.BtnActualiza.UseVisualStyleBackColor = True
        '
        'TxtCantDev
        '
        Me.TxtCantDev.Location = New System.Drawing.Point(78, 39)
        Me.TxtCantDev.Name = "TxtCantDev"
        Me.TxtCantDev.Size = New System.Drawing.Size(120, 20)
        Me.TxtCantDev.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(5, 65)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(73, 13)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Observacion :"
        '
        'DtpFecDev
        '
        Me.DtpFecDev.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpFecDev.Location = New System.Drawing.Point(78, 13)
        Me.DtpFecDev.Name = "DtpFecDev"
        Me.DtpFecDev.Size = New System.Drawing.Size(120, 20)
        Me.DtpFecDev.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(20, 43)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(58, 13)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Cant Dev :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 17)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(66, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Fecha Dev :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(11, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Fecha entrega:"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.DodgerBlue
        Me.TabPage2.Controls.Add(Me.DataGridView2)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1116, 404)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Busquedas"
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10})
        Me.DataGridView2.Location = New System.Drawing.Point(3, 109)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.Size = New System.Drawing.Size(864, 276)
        Me.DataGridView2.TabIndex = 3
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "id"
        Me.DataGridViewTextBoxColumn1.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 2
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Nombre de Herramienta"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 180
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Taller Ubicacion"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 130
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Empleado Asignado"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 130
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Cant Ent"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 50
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "FechaEntrega"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 70
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Fecha Dev"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 70
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Cant Dev"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 50
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Estado"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 60
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Observacion"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.ComboBox2)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(419, 17)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(245, 77)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Nombre de Empleado"
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(7, 21)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(165, 21)
        Me.ComboBox2.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ComboBox1)
        Me.GroupBox3.Location = New System.Drawing.Point(213, 17)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(200, 77)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Nombre de Taller"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(1, 21)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(193, 21)
        Me.ComboBox1.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnbuscar2)
        Me.GroupBox2.Controls.Add(Me.Button4)
        Me.GroupBox2.Controls.Add(Me.TextBox1)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(7, 17)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(200, 77)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Nombre de Herramienta"
        '
        'btnbuscar2
        '
        Me.btnbuscar2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnbuscar2.Location = New System.Drawing.Point(7, 49)
        Me.btnbuscar2.Name = "btnbuscar2"
        Me.btnbuscar2.Size = New System.Drawing.Size(75, 23)
        Me.btnbuscar2.TabIndex = 2
        Me.btnbuscar2.Text = "Buscar"
        Me.btnbuscar2.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button4.Location = New System.Drawing.Point(157, 20)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(37, 23)
        Me.Button4.TabIndex = 1
        Me.Button4.Text = "***"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(7, 22)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(143, 20)
        Me.TextBox1.TabIndex = 0
        '
        'BtnCerrar
        '
        Me.BtnCerrar.BackColor = System.Drawing.Color.Red
        Me.BtnCerrar.Location = New System.Drawing.Point(1047, 1)
        Me.BtnCerrar.Name = "BtnCerrar"
        Me.BtnCerrar.Size = New System.Drawing.Size(75, 28)
        Me.BtnCerrar.TabIndex = 3
        Me.BtnCerrar.Text = "Cerrar"
        Me.BtnCerrar.UseVisualStyleBackColor = False
        '
        'FrmMovHerramientas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(1128, 443)
        Me.Controls.Add(Me.BtnCerrar)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "FrmMovHerramientas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Formulario Control de Herramientas"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GrpDatos1.ResumeLayout(False)
        Me.GrpDatos1.PerformLayout()
        CType(Me.DgvHerramientas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpDatos2.ResumeLayout(False)
        Me.GrpDatos2.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents BtnModificar As System.Windows.Forms.Button
    Friend WithEvents BtnRegistrar As System.Windows.Forms.Button
    Friend WithEvents BtnNuevo As System.Windows.Forms.Button
    Friend WithEvents GrpDatos1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CboResponsable As System.Windows.Forms.ComboBox
    Friend WithEvents CboSede As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DtpFecEnt As System.Windows.Forms.DateTimePicker
    Friend WithEvents TxtCantidad As System.Windows.Forms.TextBox
    Friend WithEvents DgvHerramientas As System.Windows.Forms.DataGridView
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents BtnCerrar As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnbuscar2 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents BtnExporta As System.Windows.Forms.Button
    Friend WithEvents GrpDatos2 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtObserva As System.Windows.Forms.TextBox
    Friend WithEvents BtnActualiza As System.Windows.Forms.Button
    Friend WithEvents TxtCantDev As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents DtpFecDev As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CboHerramientas As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TxtStock As System.Windows.Forms.TextBox
    Friend WithEvents ChkVerTodos As System.Windows.Forms.CheckBox
    Friend WithEvents LblID As System.Windows.Forms.Label
    Friend WithEvents id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents fechaEntr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cantidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Herramienta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TallerUbica As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents empAsig As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FechaDev As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CantDev As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Observacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Estado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BtnDevolver As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
