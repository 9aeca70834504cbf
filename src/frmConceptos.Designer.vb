<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConceptos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConceptos))
        Me.GrpDatos = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtSubsistema = New System.Windows.Forms.TextBox()
        Me.cboEstado = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.LblHoras = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtTmpEjec = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CboTMante = New System.Windows.Forms.ComboBox()
        Me.btnGuardar = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtnotas = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cboSistema = New System.Windows.Forms.ComboBox()
        Me.cboArea = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtnombre = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblId = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.concep_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NombreActividad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AreaTaller = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sistema = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.subsistema = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Notas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Mantenimiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Estado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmdNuevo = New System.Windows.Forms.Button()
        Me.btnModificar = New System.Windows.Forms.Button()
        Me.btncerrar = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtdato = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GrpDatos.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrpDatos
        '
        Me.GrpDatos.BackColor = System.Drawing.Color.Transparent
        Me.GrpDatos.Controls.Add(Me.Label10)
        Me.GrpDatos.Controls.Add(Me.TxtSubsistema)
        Me.GrpDatos.Controls.Add(Me.cboEstado)
        Me.GrpDatos.Controls.Add(Me.Label11)
        Me.GrpDatos.Controls.Add(Me.LblHoras)
        Me.GrpDatos.Controls.Add(Me.Label9)
        Me.GrpDatos.Controls.Add(Me.Label7)
        Me.GrpDatos.Controls.Add(Me.TxtTmpEjec)
        Me.GrpDatos.Controls.Add(Me.Label3)
        Me.GrpDatos.Controls.Add(Me.CboTMante)
        Me.GrpDatos.Controls.Add(Me.btnGuardar)
        Me.GrpDatos.Controls.Add(Me.Label8)
        Me.GrpDatos.Controls.Add(Me.txtnotas)
        Me.GrpDatos.Controls.Add(Me.Label6)
        Me.GrpDatos.Controls.Add(Me.cboSistema)
        Me.GrpDatos.Controls.Add(Me.cboArea)
        Me.GrpDatos.Controls.Add(Me.Label5)
        Me.GrpDatos.Controls.Add(Me.txtnombre)
        Me.GrpDatos.Controls.Add(Me.Label4)
        Me.GrpDatos.Controls.Add(Me.Label2)
        Me.GrpDatos.Controls.Add(Me.lblId)
        Me.GrpDatos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpDatos.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.GrpDatos.Location = New System.Drawing.Point(5, 1)
        Me.GrpDatos.Name = "GrpDatos"
        Me.GrpDatos.Size = New System.Drawing.Size(636, 158)
        Me.GrpDatos.TabIndex = 0
        Me.GrpDatos.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(64, 109)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(85, 13)
        Me.Label10.TabIndex = 23
        Me.Label10.Text = "Sub Sistema :"
        '
        'TxtSubsistema
        '
        Me.TxtSubsistema.Location = New System.Drawing.Point(155, 106)
        Me.TxtSubsistema.Name = "TxtSubsistema"
        Me.TxtSubsistema.Size = New System.Drawing.Size(320, 20)
        Me.TxtSubsistema.TabIndex = 22
        '
        'cboEstado
        '
        Me.cboEstado.FormattingEnabled = True
        Me.cboEstado.Items.AddRange(New Object() {"Activo", "Inactivo"})
        Me.cboEstado.Location = New System.Drawing.Point(403, 130)
        Me.cboEstado.Name = "cboEstado"
        Me.cboEstado.Size = New System.Drawing.Size(72, 21)
        Me.cboEstado.TabIndex = 14
        Me.cboEstado.Text = "Inactivo"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(299, 134)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(50, 13)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "[ hh:mm ]"
        '
        'LblHoras
        '
        Me.LblHoras.AutoSize = True
        Me.LblHoras.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHoras.ForeColor = System.Drawing.Color.Red
        Me.LblHoras.Location = New System.Drawing.Point(255, 132)
        Me.LblHoras.Name = "LblHoras"
        Me.LblHoras.Size = New System.Drawing.Size(44, 17)
        Me.LblHoras.TabIndex = 20
        Me.LblHoras.Text = "00:00"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(205, 134)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(50, 13)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Reg. Min"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(15, 134)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(134, 13)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "Tiempo de Ejecución :"
        '
        'TxtTmpEjec
        '
        Me.TxtTmpEjec.Location = New System.Drawing.Point(155, 130)
        Me.TxtTmpEjec.Name = "TxtTmpEjec"
        Me.TxtTmpEjec.Size = New System.Drawing.Size(50, 20)
        Me.TxtTmpEjec.TabIndex = 18
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(5, 87)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(144, 13)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "Tipo de Mantenimiento :"
        '
        'CboTMante
        '
        Me.CboTMante.FormattingEnabled = True
        Me.CboTMante.Items.AddRange(New Object() {"Activo", "Inactivo"})
        Me.CboTMante.Location = New System.Drawing.Point(155, 83)
        Me.CboTMante.Name = "CboTMante"
        Me.CboTMante.Size = New System.Drawing.Size(320, 21)
        Me.CboTMante.TabIndex = 16
        '
        'btnGuardar
        '
        Me.btnGuardar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnGuardar.Location = New System.Drawing.Point(484, 118)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(137, 30)
        Me.btnGuardar.TabIndex = 15
        Me.btnGuardar.Text = "Guardar"
        Me.btnGuardar.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(349, 134)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(54, 13)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "Estado :"
        '
        'txtnotas
        '
        Me.txtnotas.Location = New System.Drawing.Point(484, 39)
        Me.txtnotas.Multiline = True
        Me.txtnotas.Name = "txtnotas"
        Me.txtnotas.Size = New System.Drawing.Size(137, 73)
        Me.txtnotas.TabIndex = 12
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(481, 17)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(140, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Notas para la Actividad"
        '
        'cboSistema
        '
        Me.cboSistema.FormattingEnabled = True
        Me.cboSistema.Location = New System.Drawing.Point(155, 59)
        Me.cboSistema.Name = "cboSistema"
        Me.cboSistema.Size = New System.Drawing.Size(320, 21)
        Me.cboSistema.TabIndex = 9
        '
        'cboArea
        '
        Me.cboArea.FormattingEnabled = True
        Me.cboArea.Location = New System.Drawing.Point(155, 35)
        Me.cboArea.Name = "cboArea"
        Me.cboArea.Size = New System.Drawing.Size(320, 21)
        Me.cboArea.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(25, 63)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(124, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Nombre de Sistema :"
        '
        'txtnombre
        '
        Me.txtnombre.Location = New System.Drawing.Point(155, 12)
        Me.txtnombre.Name = "txtnombre"
        Me.txtnombre.Size = New System.Drawing.Size(320, 20)
        Me.txtnombre.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(43, 39)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(106, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Nombre de Area :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(133, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Nombre de Actividad :"
        '
        'lblId
        '
        Me.lblId.AutoSize = True
        Me.lblId.Location = New System.Drawing.Point(419, 16)
        Me.lblId.Name = "lblId"
        Me.lblId.Size = New System.Drawing.Size(45, 13)
        Me.lblId.TabIndex = 0
        Me.lblId.Text = "Label1"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.concep_id, Me.NombreActividad, Me.AreaTaller, Me.Sistema, Me.subsistema, Me.Notas, Me.Mantenimiento, Me.Estado})
        Me.DataGridView1.Location = New System.Drawing.Point(5, 209)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.Size = New System.Drawing.Size(710, 282)
        Me.DataGridView1.TabIndex = 1
        '
        'concep_id
        '
        Me.concep_id.DataPropertyName = "Concepto_Id"
        Me.concep_id.HeaderText = "Id"
        Me.concep_id.MinimumWidth = 2
        Me.concep_id.Name = "concep_id"
        Me.concep_id.ReadOnly = True
        Me.concep_id.Width = 2
        '
        'NombreActividad
        '
        Me.NombreActividad.DataPropertyName = "Nombre"
        Me.NombreActividad.HeaderText = "Nombre de Actividad"
        Me.NombreActividad.Name = "NombreActividad"
        Me.NombreActividad.ReadOnly = True
        Me.NombreActividad.Width = 250
        '
        'AreaTaller
        '
        Me.AreaTaller.DataPropertyName = "AreaTaller"
        Me.AreaTaller.HeaderText = "AreaTaller"
        Me.AreaTaller.Name = "AreaTaller"
        Me.AreaTaller.ReadOnly = True
        '
        'Sistema
        '
        Me.Sistema.DataPropertyName = "sistema"
        Me.Sistema.HeaderText = "Sistema"
        Me.Sistema.Name = "Sistema"
        Me.Sistema.ReadOnly = True
        Me.Sistema.Width = 140
        '
        'subsistema
        '
        Me.subsistema.DataPropertyName = "SubSistema"
        Me.subsistema.HeaderText = "Sub Sistema"
        Me.subsistema.Name = "subsistema"
        Me.subsistema.ReadOnly = True
        '
        'Notas
        '
        Me.Notas.DataPropertyName = "notas"
        Me.Notas.HeaderText = "Notas de actividad"
        Me.Notas.MinimumWidth = 2
        Me.Notas.Name = "Notas"
        Me.Notas.ReadOnly = True
        Me.Notas.Width = 2
        '
        'Mantenimiento
        '
        Me.Mantenimiento.DataPropertyName = "Mantenimiento"
        Me.Mantenimiento.HeaderText = "Mantenimiento"
        Me.Mantenimiento.Name = "Mantenimiento"
        Me.Mantenimiento.ReadOnly = True
        '
        'Estado
        '
        Me.Estado.DataPropertyName = "estado"
        Me.Estado.HeaderText = "Estado"
        Me.Estado.Name = "Estado"
        Me.Estado.ReadOnly = True
        Me.Estado.Width = 80
        '
        'cmdNuevo
        '
        Me.cmdNuevo.Location = New System.Drawing.Point(647, 6)
        Me.cmdNuevo.Name = "cmdNuevo"
        Me.cmdNuevo.Size = New System.Drawing.Size(68, 30)
        Me.cmdNuevo.TabIndex = 2
        Me.cmdNuevo.Text = "Nuevo"
        Me.cmdNuevo.UseVisualStyleBackColor = True
        '
        'btnModificar
        '
        Me.btnModificar.Location = New System.Drawing.Point(647, 42)
        Me.btnModificar.Name = "btnModificar"
        Me.btnModificar.Size = New System.Drawing.Size(69, 27)
        Me.btnModificar.TabIndex = 4
        Me.btnModificar.Text = "Modificar"
        Me.btnModificar.UseVisualStyleBackColor = True
        '
        'btncerrar
        '
        Me.btncerrar.Location = New System.Drawing.Point(647, 177)
        Me.btncerrar.Name = "btncerrar"
        Me.btncerrar.Size = New System.Drawing.Size(69, 29)
        Me.btncerrar.TabIndex = 5
        Me.btncerrar.Text = "Cerrar"
        Me.btncerrar.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Actividad a buscar :"
        '
        'txtdato
        '
        Me.txtdato.Location = New System.Drawing.Point(117, 16)
        Me.txtdato.Name = "txtdato"
        Me.txtdato.Size = New System.Drawing.Size(504, 20)
        Me.txtdato.TabIndex = 7
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.txtdato)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox1.Location = New System.Drawing.Point(5, 165)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(636, 41)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Opciones de Búsqueda"
        '
        'frmConceptos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(717, 493)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btncerrar)
        Me.Controls.Add(Me.btnModificar)
        Me.Controls.Add(Me.cmdNuevo)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.GrpDatos)
        Me.Name = "frmConceptos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Listado de Conceptos (Nombre de Actividades)"
        Me.GrpDatos.ResumeLayout(False)
        Me.GrpDatos.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GrpDatos As GroupBox
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents btnGuardar As Button
    Friend WithEvents cboEstado As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txtnotas As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents cboSistema As ComboBox
    Friend WithEvents cboArea As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtnombre As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents lblId As Label
    Friend WithEvents cmdNuevo As Button
    Friend WithEvents btnModificar As Button
    Friend WithEvents btncerrar As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents txtdato As TextBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label3 As Label
    Friend WithEvents CboTMante As ComboBox
    Friend WithEvents Label11 As Label
    Friend WithEvents LblHoras As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents TxtTmpEjec As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents TxtSubsistema As TextBox
    Friend WithEvents concep_id As DataGridViewTextBoxColumn
    Friend WithEvents NombreActividad As DataGridViewTextBoxColumn
    Friend WithEvents AreaTaller As DataGridViewTextBoxColumn
    Friend WithEvents Sistema As DataGridViewTextBoxColumn
    Friend WithEvents subsistema As DataGridViewTextBoxColumn
    Friend WithEvents Notas As DataGridViewTextBoxColumn
    Friend WithEvents Mantenimiento As DataGridViewTextBoxColumn
    Friend WithEvents Estado As DataGridViewTextBoxColumn
End Class
