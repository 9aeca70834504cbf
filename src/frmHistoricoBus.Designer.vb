<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHistoricoBus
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
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtplaca = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DataOts = New System.Windows.Forms.DataGridView()
        Me.NroOt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Placa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaOt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KmEntrada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoOT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Taller = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Diagnostico = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Comentario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Estadoot = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgvActividad = New System.Windows.Forms.DataGridView()
        Me.OT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaOTs = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaTerm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoPlan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SISTEMA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Actividad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Estado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtpadron = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ChkFecha = New System.Windows.Forms.CheckBox()
        Me.ChkTaller = New System.Windows.Forms.CheckBox()
        Me.CboTaller = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.DtFFin = New System.Windows.Forms.DateTimePicker()
        Me.DtFInicio = New System.Windows.Forms.DateTimePicker()
        Me.btncerrar = New System.Windows.Forms.Button()
        Me.ListHistorico = New System.Windows.Forms.ListBox()
        Me.grupoHistorico = New System.Windows.Forms.GroupBox()
        Me.DgvDatos = New System.Windows.Forms.DataGridView()
        Me.btnCerrarH = New System.Windows.Forms.Button()
        Me.btnexportarH = New System.Windows.Forms.Button()
        Me.BtnExport = New System.Windows.Forms.Button()
        Me.btnHistorico = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.btnMp = New System.Windows.Forms.Button()
        Me.btnOts = New System.Windows.Forms.Button()
        Me.btnDatosAntiguos = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataOts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvActividad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.grupoHistorico.SuspendLayout()
        CType(Me.DgvDatos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 1)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(731, 82)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Datos de Unidad"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(151, 14)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(51, 16)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "Placa : "
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(616, 15)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(90, 16)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Estado Actual"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(473, 14)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(108, 16)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Fecha Ultima OT"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(355, 15)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 16)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Km Actual"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(248, 15)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Modelo"
        '
        'txtplaca
        '
        Me.txtplaca.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtplaca.Location = New System.Drawing.Point(84, 50)
        Me.txtplaca.Margin = New System.Windows.Forms.Padding(4)
        Me.txtplaca.Name = "txtplaca"
        Me.txtplaca.Size = New System.Drawing.Size(81, 22)
        Me.txtplaca.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(81, 29)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Placa : "
        '
        'DataOts
        '
        Me.DataOts.AllowUserToAddRows = False
        Me.DataOts.AllowUserToOrderColumns = True
        Me.DataOts.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataOts.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.Transparent
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataOts.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.DataOts.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataOts.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NroOt, Me.Placa, Me.FechaOt, Me.KmEntrada, Me.TipoOT, Me.Taller, Me.Diagnostico, Me.Comentario, Me.Estadoot})
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataOts.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataOts.Location = New System.Drawing.Point(112, 91)
        Me.DataOts.Margin = New System.Windows.Forms.Padding(4)
        Me.DataOts.Name = "DataOts"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.Transparent
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataOts.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.DataOts.RowHeadersVisible = False
        Me.DataOts.RowHeadersWidth = 51
        Me.DataOts.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataOts.Size = New System.Drawing.Size(1444, 449)
        Me.DataOts.TabIndex = 2
        '
        'NroOt
        '
        Me.NroOt.DataPropertyName = "nroot"
        Me.NroOt.HeaderText = "Nº OT"
        Me.NroOt.MinimumWidth = 6
        Me.NroOt.Name = "NroOt"
        Me.NroOt.Width = 60
        '
        'Placa
        '
        Me.Placa.DataPropertyName = "Placa"
        Me.Placa.HeaderText = "Placa"
        Me.Placa.MinimumWidth = 6
        Me.Placa.Name = "Placa"
        Me.Placa.Width = 80
        '
        'FechaOt
        '
        Me.FechaOt.DataPropertyName = "fechaing"
        Me.FechaOt.HeaderText = "Fecha OT"
        Me.FechaOt.MinimumWidth = 6
        Me.FechaOt.Name = "FechaOt"
        Me.FechaOt.Width = 125
        '
        'KmEntrada
        '
        Me.KmEntrada.DataPropertyName = "km"
        Me.KmEntrada.HeaderText = "KmEntrada"
        Me.KmEntrada.MinimumWidth = 6
        Me.KmEntrada.Name = "KmEntrada"
        Me.KmEntrada.Width = 80
        '
        'TipoOT
        '
        Me.TipoOT.DataPropertyName = "tipoman"
        Me.TipoOT.HeaderText = "Tipo OT"
        Me.TipoOT.MinimumWidth = 6
        Me.TipoOT.Name = "TipoOT"
        Me.TipoOT.Width = 125
        '
        'Taller
        '
        Me.Taller.DataPropertyName = "taller"
        Me.Taller.HeaderText = "Taller"
        Me.Taller.MinimumWidth = 6
        Me.Taller.Name = "Taller"
        Me.Taller.Width = 125
        '
        'Diagnostico
        '
        Me.Diagnostico.DataPropertyName = "diagnostico"
        Me.Diagnostico.HeaderText = "Diagnostico"
        Me.Diagnostico.MinimumWidth = 6
        Me.Diagnostico.Name = "Diagnostico"
        Me.Diagnostico.Width = 225
        '
        'Comentario
        '
        Me.Comentario.DataPropertyName = "Comentario"
        Me.Comentario.HeaderText = "Comentario"
        Me.Comentario.MinimumWidth = 6
        Me.Comentario.Name = "Comentario"
        Me.Comentario.Width = 225
        '
        'Estadoot
        '
        Me.Estadoot.DataPropertyName = "estado"
        Me.Estadoot.HeaderText = "EstadoOT"
        Me.Estadoot.MinimumWidth = 6
        Me.Estadoot.Name = "Estadoot"
        Me.Estadoot.Width = 125
        '
        'DgvActividad
        '
        Me.DgvActividad.AllowUserToAddRows = False
        Me.DgvActividad.AllowUserToDeleteRows = False
        Me.DgvActividad.AllowUserToOrderColumns = True
        Me.DgvActividad.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvActividad.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.OT, Me.FechaOTs, Me.FechaTerm, Me.TipoPlan, Me.SISTEMA, Me.Actividad, Me.Estado})
        Me.DgvActividad.Location = New System.Drawing.Point(112, 117)
        Me.DgvActividad.Margin = New System.Windows.Forms.Padding(4)
        Me.DgvActividad.Name = "DgvActividad"
        Me.DgvActividad.ReadOnly = True
        Me.DgvActividad.RowHeadersVisible = False
        Me.DgvActividad.RowHeadersWidth = 51
        Me.DgvActividad.Size = New System.Drawing.Size(1323, 423)
        Me.DgvActividad.TabIndex = 3
        '
        'OT
        '
        Me.OT.DataPropertyName = "OT"
        Me.OT.HeaderText = "Nº OT"
        Me.OT.MinimumWidth = 6
        Me.OT.Name = "OT"
        Me.OT.ReadOnly = True
        Me.OT.Width = 60
        '
        'FechaOTs
        '
        Me.FechaOTs.DataPropertyName = "FECHAOT"
        Me.FechaOTs.HeaderText = "Fecha OT"
        Me.FechaOTs.MinimumWidth = 6
        Me.FechaOTs.Name = "FechaOTs"
        Me.FechaOTs.ReadOnly = True
        Me.FechaOTs.Width = 125
        '
        'FechaTerm
        '
        Me.FechaTerm.DataPropertyName = "FECHATERMINO"
        Me.FechaTerm.HeaderText = "Fecha Term"
        Me.FechaTerm.MinimumWidth = 6
        Me.FechaTerm.Name = "FechaTerm"
        Me.FechaTerm.ReadOnly = True
        Me.FechaTerm.Width = 125
        '
        'TipoPlan
        '
        Me.TipoPlan.DataPropertyName = "TIPOPLAN"
        Me.TipoPlan.HeaderText = "TipoPlan"
        Me.TipoPlan.MinimumWidth = 6
        Me.TipoPlan.Name = "TipoPlan"
        Me.TipoPlan.ReadOnly = True
        Me.TipoPlan.Width = 60
        '
        'SISTEMA
        '
        Me.SISTEMA.DataPropertyName = "sistema"
        Me.SISTEMA.HeaderText = "Sistema"
        Me.SISTEMA.MinimumWidth = 6
        Me.SISTEMA.Name = "SISTEMA"
        Me.SISTEMA.ReadOnly = True
        Me.SISTEMA.Width = 125
        '
        'Actividad
        '
        Me.Actividad.DataPropertyName = "ACTIVIDAD"
        Me.Actividad.HeaderText = "Nomb Actividad"
        Me.Actividad.MinimumWidth = 6
        Me.Actividad.Name = "Actividad"
        Me.Actividad.ReadOnly = True
        Me.Actividad.Width = 400
        '
        'Estado
        '
        Me.Estado.DataPropertyName = "ESTADO"
        Me.Estado.HeaderText = "Estado"
        Me.Estado.MinimumWidth = 6
        Me.Estado.Name = "Estado"
        Me.Estado.ReadOnly = True
        Me.Estado.Width = 125
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtpadron)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.ChkFecha)
        Me.GroupBox2.Controls.Add(Me.ChkTaller)
        Me.GroupBox2.Controls.Add(Me.CboTaller)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.txtplaca)
        Me.GroupBox2.Controls.Add(Me.DtFFin)
        Me.GroupBox2.Controls.Add(Me.DtFInicio)
        Me.GroupBox2.Location = New System.Drawing.Point(757, 1)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(678, 82)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Opciones de Consulta"
        '
        'txtpadron
        '
        Me.txtpadron.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtpadron.Location = New System.Drawing.Point(11, 49)
        Me.txtpadron.Name = "txtpadron"
        Me.txtpadron.Size = New System.Drawing.Size(66, 22)
        Me.txtpadron.TabIndex = 9
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(8, 28)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(51, 16)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Padron"
        '
        'ChkFecha
        '
        Me.ChkFecha.AutoSize = True
        Me.ChkFecha.Location = New System.Drawing.Point(204, 9)
        Me.ChkFecha.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkFecha.Name = "ChkFecha"
        Me.ChkFecha.Size = New System.Drawing.Size(91, 20)
        Me.ChkFecha.TabIndex = 7
        Me.ChkFecha.Text = "Por Fecha"
        Me.ChkFecha.UseVisualStyleBackColor = True
        '
        'ChkTaller
        '
        Me.ChkTaller.AutoSize = True
        Me.ChkTaller.Checked = True
        Me.ChkTaller.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkTaller.Location = New System.Drawing.Point(363, 25)
        Me.ChkTaller.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkTaller.Name = "ChkTaller"
        Me.ChkTaller.Size = New System.Drawing.Size(115, 20)
        Me.ChkTaller.TabIndex = 6
        Me.ChkTaller.Text = "Todos (Taller)"
        Me.ChkTaller.UseVisualStyleBackColor = True
        Me.ChkTaller.Visible = False
        '
        'CboTaller
        '
        Me.CboTaller.FormattingEnabled = True
        Me.CboTaller.Location = New System.Drawing.Point(363, 50)
        Me.CboTaller.Margin = New System.Windows.Forms.Padding(4)
        Me.CboTaller.Name = "CboTaller"
        Me.CboTaller.Size = New System.Drawing.Size(173, 24)
        Me.CboTaller.TabIndex = 5
        Me.CboTaller.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(183, 60)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(25, 16)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Fin"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(183, 34)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(38, 16)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Inicio"
        '
        'DtFFin
        '
        Me.DtFFin.Enabled = False
        Me.DtFFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtFFin.Location = New System.Drawing.Point(231, 55)
        Me.DtFFin.Margin = New System.Windows.Forms.Padding(4)
        Me.DtFFin.Name = "DtFFin"
        Me.DtFFin.Size = New System.Drawing.Size(105, 22)
        Me.DtFFin.TabIndex = 1
        '
        'DtFInicio
        '
        Me.DtFInicio.Enabled = False
        Me.DtFInicio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtFInicio.Location = New System.Drawing.Point(231, 30)
        Me.DtFInicio.Margin = New System.Windows.Forms.Padding(4)
        Me.DtFInicio.Name = "DtFInicio"
        Me.DtFInicio.Size = New System.Drawing.Size(105, 22)
        Me.DtFInicio.TabIndex = 0
        '
        'btncerrar
        '
        Me.btncerrar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btncerrar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btncerrar.Location = New System.Drawing.Point(1432, 16)
        Me.btncerrar.Margin = New System.Windows.Forms.Padding(4)
        Me.btncerrar.Name = "btncerrar"
        Me.btncerrar.Size = New System.Drawing.Size(116, 44)
        Me.btncerrar.TabIndex = 5
        Me.btncerrar.Text = "Cerrar"
        Me.btncerrar.UseVisualStyleBackColor = True
        '
        'ListHistorico
        '
        Me.ListHistorico.BackColor = System.Drawing.Color.Black
        Me.ListHistorico.ForeColor = System.Drawing.Color.White
        Me.ListHistorico.FormattingEnabled = True
        Me.ListHistorico.ItemHeight = 16
        Me.ListHistorico.Location = New System.Drawing.Point(8, 50)
        Me.ListHistorico.Margin = New System.Windows.Forms.Padding(4)
        Me.ListHistorico.Name = "ListHistorico"
        Me.ListHistorico.ScrollAlwaysVisible = True
        Me.ListHistorico.Size = New System.Drawing.Size(1419, 564)
        Me.ListHistorico.TabIndex = 6
        '
        'grupoHistorico
        '
        Me.grupoHistorico.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.grupoHistorico.Controls.Add(Me.btnDatosAntiguos)
        Me.grupoHistorico.Controls.Add(Me.DgvDatos)
        Me.grupoHistorico.Controls.Add(Me.btnCerrarH)
        Me.grupoHistorico.Controls.Add(Me.btnexportarH)
        Me.grupoHistorico.Controls.Add(Me.ListHistorico)
        Me.grupoHistorico.Location = New System.Drawing.Point(112, 94)
        Me.grupoHistorico.Margin = New System.Windows.Forms.Padding(4)
        Me.grupoHistorico.Name = "grupoHistorico"
        Me.grupoHistorico.Padding = New System.Windows.Forms.Padding(4)
        Me.grupoHistorico.Size = New System.Drawing.Size(1436, 619)
        Me.grupoHistorico.TabIndex = 7
        Me.grupoHistorico.TabStop = False
        Me.grupoHistorico.Text = "HISTORICO DE UNIDAD"
        Me.grupoHistorico.Visible = False
        '
        'DgvDatos
        '
        Me.DgvDatos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvDatos.Location = New System.Drawing.Point(369, 246)
        Me.DgvDatos.Margin = New System.Windows.Forms.Padding(4)
        Me.DgvDatos.Name = "DgvDatos"
        Me.DgvDatos.RowHeadersWidth = 51
        Me.DgvDatos.Size = New System.Drawing.Size(320, 185)
        Me.DgvDatos.TabIndex = 8
        Me.DgvDatos.Visible = False
        '
        'btnCerrarH
        '
        Me.btnCerrarH.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnCerrarH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCerrarH.ForeColor = System.Drawing.Color.White
        Me.btnCerrarH.Location = New System.Drawing.Point(1320, 6)
        Me.btnCerrarH.Margin = New System.Windows.Forms.Padding(4)
        Me.btnCerrarH.Name = "btnCerrarH"
        Me.btnCerrarH.Size = New System.Drawing.Size(100, 42)
        Me.btnCerrarH.TabIndex = 7
        Me.btnCerrarH.Text = "Cerrar"
        Me.btnCerrarH.UseVisualStyleBackColor = False
        '
        'btnexportarH
        '
        Me.btnexportarH.BackColor = System.Drawing.Color.Blue
        Me.btnexportarH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnexportarH.ForeColor = System.Drawing.Color.Yellow
        Me.btnexportarH.Location = New System.Drawing.Point(1212, 6)
        Me.btnexportarH.Margin = New System.Windows.Forms.Padding(4)
        Me.btnexportarH.Name = "btnexportarH"
        Me.btnexportarH.Size = New System.Drawing.Size(100, 42)
        Me.btnexportarH.TabIndex = 7
        Me.btnexportarH.Text = "Exportar"
        Me.btnexportarH.UseVisualStyleBackColor = False
        '
        'BtnExport
        '
        Me.BtnExport.BackgroundImage = My.Resources.Resources.FlechaDer
        Me.BtnExport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnExport.FlatAppearance.BorderSize = 0
        Me.BtnExport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnExport.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExport.ForeColor = System.Drawing.Color.Red
        Me.BtnExport.Location = New System.Drawing.Point(4, 472)
        Me.BtnExport.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnExport.Name = "BtnExport"
        Me.BtnExport.Size = New System.Drawing.Size(100, 80)
        Me.BtnExport.TabIndex = 1
        Me.BtnExport.Text = "Expor"
        Me.BtnExport.UseVisualStyleBackColor = True
        '
        'btnHistorico
        '
        Me.btnHistorico.BackgroundImage = My.Resources.Resources.FlechaDer
        Me.btnHistorico.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnHistorico.FlatAppearance.BorderSize = 0
        Me.btnHistorico.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHistorico.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHistorico.ForeColor = System.Drawing.Color.Red
        Me.btnHistorico.Location = New System.Drawing.Point(4, 388)
        Me.btnHistorico.Margin = New System.Windows.Forms.Padding(4)
        Me.btnHistorico.Name = "btnHistorico"
        Me.btnHistorico.Size = New System.Drawing.Size(100, 81)
        Me.btnHistorico.TabIndex = 1
        Me.btnHistorico.Text = "Historico"
        Me.btnHistorico.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackgroundImage = My.Resources.Resources.FlechaDer
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Red
        Me.Button1.Location = New System.Drawing.Point(4, 313)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 68)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Serv."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.BackgroundImage = My.Resources.Resources.FlechaDer
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Red
        Me.Button4.Location = New System.Drawing.Point(4, 239)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(100, 66)
        Me.Button4.TabIndex = 1
        Me.Button4.Text = "Rptos"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'btnMp
        '
        Me.btnMp.BackgroundImage = My.Resources.Resources.FlechaDer
        Me.btnMp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMp.FlatAppearance.BorderSize = 0
        Me.btnMp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMp.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMp.ForeColor = System.Drawing.Color.Red
        Me.btnMp.Location = New System.Drawing.Point(4, 165)
        Me.btnMp.Margin = New System.Windows.Forms.Padding(4)
        Me.btnMp.Name = "btnMp"
        Me.btnMp.Size = New System.Drawing.Size(100, 66)
        Me.btnMp.TabIndex = 1
        Me.btnMp.Text = "M.P."
        Me.btnMp.UseVisualStyleBackColor = True
        '
        'btnOts
        '
        Me.btnOts.BackgroundImage = My.Resources.Resources.FlechaDer
        Me.btnOts.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnOts.FlatAppearance.BorderSize = 0
        Me.btnOts.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOts.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOts.ForeColor = System.Drawing.Color.Red
        Me.btnOts.Location = New System.Drawing.Point(4, 91)
        Me.btnOts.Margin = New System.Windows.Forms.Padding(4)
        Me.btnOts.Name = "btnOts"
        Me.btnOts.Size = New System.Drawing.Size(100, 66)
        Me.btnOts.TabIndex = 1
        Me.btnOts.Text = "OT's"
        Me.btnOts.UseVisualStyleBackColor = True
        '
        'btnDatosAntiguos
        '
        Me.btnDatosAntiguos.Location = New System.Drawing.Point(754, 17)
        Me.btnDatosAntiguos.Name = "btnDatosAntiguos"
        Me.btnDatosAntiguos.Size = New System.Drawing.Size(161, 31)
        Me.btnDatosAntiguos.TabIndex = 9
        Me.btnDatosAntiguos.Text = "Datos Antiguos"
        Me.btnDatosAntiguos.UseVisualStyleBackColor = True
        '
        'frmHistoricoBus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1564, 726)
        Me.Controls.Add(Me.grupoHistorico)
        Me.Controls.Add(Me.btncerrar)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.DgvActividad)
        Me.Controls.Add(Me.DataOts)
        Me.Controls.Add(Me.BtnExport)
        Me.Controls.Add(Me.btnHistorico)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.btnMp)
        Me.Controls.Add(Me.btnOts)
        Me.Controls.Add(Me.GroupBox1)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmHistoricoBus"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Formulario : Datos Historicos  de Unidad"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DataOts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvActividad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.grupoHistorico.ResumeLayout(False)
        CType(Me.DgvDatos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txtplaca As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents btnOts As Button
    Friend WithEvents btnMp As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents BtnExport As Button
    Friend WithEvents DataOts As DataGridView
    Friend WithEvents DgvActividad As DataGridView
    Friend WithEvents Label8 As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents ChkTaller As CheckBox
    Friend WithEvents CboTaller As ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents DtFFin As DateTimePicker
    Friend WithEvents DtFInicio As DateTimePicker
    Friend WithEvents ChkFecha As CheckBox
    Friend WithEvents NroOt As DataGridViewTextBoxColumn
    Friend WithEvents Placa As DataGridViewTextBoxColumn
    Friend WithEvents FechaOt As DataGridViewTextBoxColumn
    Friend WithEvents KmEntrada As DataGridViewTextBoxColumn
    Friend WithEvents TipoOT As DataGridViewTextBoxColumn
    Friend WithEvents Taller As DataGridViewTextBoxColumn
    Friend WithEvents Diagnostico As DataGridViewTextBoxColumn
    Friend WithEvents Comentario As DataGridViewTextBoxColumn
    Friend WithEvents Estadoot As DataGridViewTextBoxColumn
    Friend WithEvents Button1 As Button
    Friend WithEvents btncerrar As Button
    Friend WithEvents btnHistorico As Button
    Friend WithEvents ListHistorico As ListBox
    Friend WithEvents grupoHistorico As GroupBox
    Friend WithEvents btnCerrarH As Button
    Friend WithEvents btnexportarH As Button
    Friend WithEvents DgvDatos As DataGridView
    Friend WithEvents OT As DataGridViewTextBoxColumn
    Friend WithEvents FechaOTs As DataGridViewTextBoxColumn
    Friend WithEvents FechaTerm As DataGridViewTextBoxColumn
    Friend WithEvents TipoPlan As DataGridViewTextBoxColumn
    Friend WithEvents SISTEMA As DataGridViewTextBoxColumn
    Friend WithEvents Actividad As DataGridViewTextBoxColumn
    Friend WithEvents Estado As DataGridViewTextBoxColumn
    Friend WithEvents txtpadron As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents btnDatosAntiguos As Button
End Class
