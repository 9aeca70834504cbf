<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPlanMante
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPlanMante))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TxtActiv = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cboBuscarMod = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txttpm = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btncerrar = New System.Windows.Forms.Button()
        Me.btnModificar = New System.Windows.Forms.Button()
        Me.cmdNuevo = New System.Windows.Forms.Button()
        Me.btnGuardar = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtdias = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cboPlan = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblId = New System.Windows.Forms.Label()
        Me.Grupo1 = New System.Windows.Forms.GroupBox()
        Me.btnActividad = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboConceptos = New System.Windows.Forms.ComboBox()
        Me.txtkmsaviso = New System.Windows.Forms.TextBox()
        Me.txtkmsmaximo = New System.Windows.Forms.TextBox()
        Me.cboModelo = New System.Windows.Forms.ComboBox()
        Me.DgvPlanMante = New System.Windows.Forms.DataGridView()
        Me.BtnDelete = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.Grupo1.SuspendLayout()
        CType(Me.DgvPlanMante, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.TxtActiv)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.cboBuscarMod)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txttpm)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Gold
        Me.GroupBox1.Location = New System.Drawing.Point(3, 161)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(738, 41)
        Me.GroupBox1.TabIndex = 16
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Opciones de Búsqueda"
        '
        'TxtActiv
        '
        Me.TxtActiv.Location = New System.Drawing.Point(507, 15)
        Me.TxtActiv.Name = "TxtActiv"
        Me.TxtActiv.Size = New System.Drawing.Size(225, 20)
        Me.TxtActiv.TabIndex = 21
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(453, 19)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(57, 13)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "Actividad :"
        '
        'cboBuscarMod
        '
        Me.cboBuscarMod.FormattingEnabled = True
        Me.cboBuscarMod.Location = New System.Drawing.Point(54, 15)
        Me.cboBuscarMod.Name = "cboBuscarMod"
        Me.cboBuscarMod.Size = New System.Drawing.Size(140, 21)
        Me.cboBuscarMod.TabIndex = 8
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(5, 19)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 13)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Modelo :"
        '
        'txttpm
        '
        Me.txttpm.Location = New System.Drawing.Point(359, 15)
        Me.txttpm.Name = "txttpm"
        Me.txttpm.Size = New System.Drawing.Size(88, 20)
        Me.txttpm.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(200, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(154, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Tipo de Plan de Mantenimiento"
        '
        'btncerrar
        '
        Me.btncerrar.Location = New System.Drawing.Point(747, 169)
        Me.btncerrar.Name = "btncerrar"
        Me.btncerrar.Size = New System.Drawing.Size(68, 29)
        Me.btncerrar.TabIndex = 15
        Me.btncerrar.Text = "Cerrar"
        Me.btncerrar.UseVisualStyleBackColor = True
        '
        'btnModificar
        '
        Me.btnModificar.Location = New System.Drawing.Point(719, 42)
        Me.btnModificar.Name = "btnModificar"
        Me.btnModificar.Size = New System.Drawing.Size(98, 27)
        Me.btnModificar.TabIndex = 14
        Me.btnModificar.Text = "Modificar"
        Me.btnModificar.UseVisualStyleBackColor = True
        '
        'cmdNuevo
        '
        Me.cmdNuevo.Location = New System.Drawing.Point(719, 6)
        Me.cmdNuevo.Name = "cmdNuevo"
        Me.cmdNuevo.Size = New System.Drawing.Size(97, 30)
        Me.cmdNuevo.TabIndex = 13
        Me.cmdNuevo.Text = "Nuevo"
        Me.cmdNuevo.UseVisualStyleBackColor = True
        '
        'btnGuardar
        '
        Me.btnGuardar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnGuardar.Location = New System.Drawing.Point(530, 74)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(137, 30)
        Me.btnGuardar.TabIndex = 15
        Me.btnGuardar.Text = "Guardar"
        Me.btnGuardar.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(83, 131)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(78, 13)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "KMS Alerta :"
        '
        'txtdias
        '
        Me.txtdias.Location = New System.Drawing.Point(530, 33)
        Me.txtdias.Multiline = True
        Me.txtdias.Name = "txtdias"
        Me.txtdias.Size = New System.Drawing.Size(137, 33)
        Me.txtdias.TabIndex = 12
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(530, 14)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(136, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Alerta por Fecha (dias)"
        '
        'cboPlan
        '
        Me.cboPlan.FormattingEnabled = True
        Me.cboPlan.Location = New System.Drawing.Point(167, 70)
        Me.cboPlan.Name = "cboPlan"
        Me.cboPlan.Size = New System.Drawing.Size(296, 21)
        Me.cboPlan.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(74, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(87, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "KMS Maximo :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(5, 74)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(156, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Tipo Plan Mantenmiento  :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(43, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(118, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Modelo de Unidad :"
        '
        'lblId
        '
        Me.lblId.AutoSize = True
        Me.lblId.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblId.Location = New System.Drawing.Point(504, 131)
        Me.lblId.Name = "lblId"
        Me.lblId.Size = New System.Drawing.Size(45, 13)
        Me.lblId.TabIndex = 0
        Me.lblId.Text = "Label1"
        '
        'Grupo1
        '
        Me.Grupo1.BackColor = System.Drawing.Color.Transparent
        Me.Grupo1.Controls.Add(Me.btnActividad)
        Me.Grupo1.Controls.Add(Me.Label2)
        Me.Grupo1.Controls.Add(Me.cboConceptos)
        Me.Grupo1.Controls.Add(Me.txtkmsaviso)
        Me.Grupo1.Controls.Add(Me.txtkmsmaximo)
        Me.Grupo1.Controls.Add(Me.btnGuardar)
        Me.Grupo1.Controls.Add(Me.Label8)
        Me.Grupo1.Controls.Add(Me.txtdias)
        Me.Grupo1.Controls.Add(Me.Label6)
        Me.Grupo1.Controls.Add(Me.cboPlan)
        Me.Grupo1.Controls.Add(Me.cboModelo)
        Me.Grupo1.Controls.Add(Me.Label5)
        Me.Grupo1.Controls.Add(Me.Label4)
        Me.Grupo1.Controls.Add(Me.Label3)
        Me.Grupo1.Controls.Add(Me.lblId)
        Me.Grupo1.Enabled = False
        Me.Grupo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grupo1.ForeColor = System.Drawing.Color.Gold
        Me.Grupo1.Location = New System.Drawing.Point(3, 1)
        Me.Grupo1.Name = "Grupo1"
        Me.Grupo1.Size = New System.Drawing.Size(710, 154)
        Me.Grupo1.TabIndex = 11
        Me.Grupo1.TabStop = False
        '
        'btnActividad
        '
        Me.btnActividad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnActividad.Location = New System.Drawing.Point(463, 45)
        Me.btnActividad.Name = "btnActividad"
        Me.btnActividad.Size = New System.Drawing.Size(28, 17)
        Me.btnActividad.TabIndex = 20
        Me.btnActividad.Text = "***"
        Me.btnActividad.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(93, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 13)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Actividad :"
        '
        'cboConceptos
        '
        Me.cboConceptos.FormattingEnabled = True
        Me.cboConceptos.Location = New System.Drawing.Point(167, 41)
        Me.cboConceptos.Name = "cboConceptos"
        Me.cboConceptos.Size = New System.Drawing.Size(296, 21)
        Me.cboConceptos.TabIndex = 18
        '
        'txtkmsaviso
        '
        Me.txtkmsaviso.Location = New System.Drawing.Point(167, 125)
        Me.txtkmsaviso.Name = "txtkmsaviso"
        Me.txtkmsaviso.Size = New System.Drawing.Size(297, 20)
        Me.txtkmsaviso.TabIndex = 17
        '
        'txtkmsmaximo
        '
        Me.txtkmsmaximo.Location = New System.Drawing.Point(167, 98)
        Me.txtkmsmaximo.Name = "txtkmsmaximo"
        Me.txtkmsmaximo.Size = New System.Drawing.Size(296, 20)
        Me.txtkmsmaximo.TabIndex = 16
        '
        'cboModelo
        '
        Me.cboModelo.FormattingEnabled = True
        Me.cboModelo.Location = New System.Drawing.Point(167, 14)
        Me.cboModelo.Name = "cboModelo"
        Me.cboModelo.Size = New System.Drawing.Size(297, 21)
        Me.cboModelo.TabIndex = 7
        '
        'DgvPlanMante
        '
        Me.DgvPlanMante.AllowUserToAddRows = False
        Me.DgvPlanMante.AllowUserToDeleteRows = False
        Me.DgvPlanMante.AllowUserToOrderColumns = True
        Me.DgvPlanMante.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvPlanMante.Location = New System.Drawing.Point(7, 210)
        Me.DgvPlanMante.Name = "DgvPlanMante"
        Me.DgvPlanMante.ReadOnly = True
        Me.DgvPlanMante.RowHeadersVisible = False
        Me.DgvPlanMante.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvPlanMante.Size = New System.Drawing.Size(814, 372)
        Me.DgvPlanMante.TabIndex = 17
        '
        'BtnDelete
        '
        Me.BtnDelete.Location = New System.Drawing.Point(719, 78)
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(96, 27)
        Me.BtnDelete.TabIndex = 18
        Me.BtnDelete.Text = "Eliminar"
        Me.BtnDelete.UseVisualStyleBackColor = True
        '
        'FrmPlanMante
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(829, 588)
        Me.Controls.Add(Me.BtnDelete)
        Me.Controls.Add(Me.DgvPlanMante)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btncerrar)
        Me.Controls.Add(Me.btnModificar)
        Me.Controls.Add(Me.cmdNuevo)
        Me.Controls.Add(Me.Grupo1)
        Me.Name = "FrmPlanMante"
        Me.Text = "Programacion Plan Mantenimiento"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Grupo1.ResumeLayout(False)
        Me.Grupo1.PerformLayout()
        CType(Me.DgvPlanMante, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cboBuscarMod As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txttpm As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btncerrar As System.Windows.Forms.Button
    Friend WithEvents btnModificar As System.Windows.Forms.Button
    Friend WithEvents cmdNuevo As System.Windows.Forms.Button
    Friend WithEvents btnGuardar As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtdias As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboPlan As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblId As System.Windows.Forms.Label
    Friend WithEvents Grupo1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtkmsaviso As System.Windows.Forms.TextBox
    Friend WithEvents txtkmsmaximo As System.Windows.Forms.TextBox
    Friend WithEvents cboModelo As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboConceptos As System.Windows.Forms.ComboBox
    Friend WithEvents TxtActiv As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents DgvPlanMante As System.Windows.Forms.DataGridView
    Friend WithEvents btnActividad As System.Windows.Forms.Button
    Friend WithEvents BtnDelete As System.Windows.Forms.Button
End Class
