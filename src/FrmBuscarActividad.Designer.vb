<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmBuscarActividad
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmBuscarActividad))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.DtpFecActividad = New System.Windows.Forms.DateTimePicker()
        Me.ChkFecha = New System.Windows.Forms.CheckBox()
        Me.lblbusid = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TxtBusca = New System.Windows.Forms.TextBox()
        Me.BtnAgregar = New System.Windows.Forms.Button()
        Me.ChkTodos = New System.Windows.Forms.CheckBox()
        Me.BtnLlenarActividad = New System.Windows.Forms.Button()
        Me.CboPlan = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.DgvActividades = New System.Windows.Forms.DataGridView()
        Me.Actividad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Area = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sistema = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.concepto_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PlanM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pm_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.DgvActividades, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.Controls.Add(Me.DtpFecActividad)
        Me.Panel1.Controls.Add(Me.ChkFecha)
        Me.Panel1.Controls.Add(Me.lblbusid)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.TxtBusca)
        Me.Panel1.Controls.Add(Me.BtnAgregar)
        Me.Panel1.Controls.Add(Me.ChkTodos)
        Me.Panel1.Controls.Add(Me.BtnLlenarActividad)
        Me.Panel1.Controls.Add(Me.CboPlan)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(710, 97)
        Me.Panel1.TabIndex = 0
        '
        'DtpFecActividad
        '
        Me.DtpFecActividad.Enabled = False
        Me.DtpFecActividad.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpFecActividad.Location = New System.Drawing.Point(560, 23)
        Me.DtpFecActividad.Name = "DtpFecActividad"
        Me.DtpFecActividad.Size = New System.Drawing.Size(134, 26)
        Me.DtpFecActividad.TabIndex = 18
        '
        'ChkFecha
        '
        Me.ChkFecha.AutoSize = True
        Me.ChkFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkFecha.Location = New System.Drawing.Point(544, 4)
        Me.ChkFecha.Name = "ChkFecha"
        Me.ChkFecha.Size = New System.Drawing.Size(159, 17)
        Me.ChkFecha.TabIndex = 19
        Me.ChkFecha.Text = "Cambiar Fecha de Actividad"
        Me.ChkFecha.UseVisualStyleBackColor = True
        '
        'lblbusid
        '
        Me.lblbusid.AutoSize = True
        Me.lblbusid.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblbusid.Location = New System.Drawing.Point(22, 36)
        Me.lblbusid.Name = "lblbusid"
        Me.lblbusid.Size = New System.Drawing.Size(33, 13)
        Me.lblbusid.TabIndex = 17
        Me.lblbusid.Text = "Busid"
        Me.lblbusid.Visible = False
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(579, 67)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(40, 23)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "..."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TxtBusca
        '
        Me.TxtBusca.Location = New System.Drawing.Point(113, 65)
        Me.TxtBusca.Name = "TxtBusca"
        Me.TxtBusca.Size = New System.Drawing.Size(460, 26)
        Me.TxtBusca.TabIndex = 5
        '
        'BtnAgregar
        '
        Me.BtnAgregar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAgregar.Location = New System.Drawing.Point(621, 65)
        Me.BtnAgregar.Name = "BtnAgregar"
        Me.BtnAgregar.Size = New System.Drawing.Size(76, 26)
        Me.BtnAgregar.TabIndex = 4
        Me.BtnAgregar.Text = "Agregar"
        Me.BtnAgregar.UseVisualStyleBackColor = True
        '
        'ChkTodos
        '
        Me.ChkTodos.AutoSize = True
        Me.ChkTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkTodos.Location = New System.Drawing.Point(11, 69)
        Me.ChkTodos.Name = "ChkTodos"
        Me.ChkTodos.Size = New System.Drawing.Size(102, 19)
        Me.ChkTodos.TabIndex = 3
        Me.ChkTodos.Text = "Marcar Todos"
        Me.ChkTodos.UseVisualStyleBackColor = True
        '
        'BtnLlenarActividad
        '
        Me.BtnLlenarActividad.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnLlenarActividad.Location = New System.Drawing.Point(384, 8)
        Me.BtnLlenarActividad.Name = "BtnLlenarActividad"
        Me.BtnLlenarActividad.Size = New System.Drawing.Size(101, 35)
        Me.BtnLlenarActividad.TabIndex = 2
        Me.BtnLlenarActividad.Text = "Mostrar"
        Me.BtnLlenarActividad.UseVisualStyleBackColor = True
        '
        'CboPlan
        '
        Me.CboPlan.FormattingEnabled = True
        Me.CboPlan.Location = New System.Drawing.Point(189, 12)
        Me.CboPlan.Name = "CboPlan"
        Me.CboPlan.Size = New System.Drawing.Size(189, 28)
        Me.CboPlan.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(12, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(171, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Plan de Mantenimiento"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.DgvActividades)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 97)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(710, 456)
        Me.Panel2.TabIndex = 1
        '
        'DgvActividades
        '
        Me.DgvActividades.AllowUserToAddRows = False
        Me.DgvActividades.AllowUserToDeleteRows = False
        Me.DgvActividades.AllowUserToOrderColumns = True
        Me.DgvActividades.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvActividades.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Actividad, Me.Area, Me.Sistema, Me.concepto_id, Me.PlanM, Me.pm_id})
        Me.DgvActividades.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvActividades.Location = New System.Drawing.Point(0, 0)
        Me.DgvActividades.Name = "DgvActividades"
        Me.DgvActividades.RowHeadersVisible = False
        Me.DgvActividades.Size = New System.Drawing.Size(710, 456)
        Me.DgvActividades.TabIndex = 0
        '
        'Actividad
        '
        Me.Actividad.DataPropertyName = "Actividad"
        Me.Actividad.HeaderText = "Actividad"
        Me.Actividad.Name = "Actividad"
        Me.Actividad.ReadOnly = True
        Me.Actividad.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Actividad.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Actividad.Width = 300
        '
        'Area
        '
        Me.Area.DataPropertyName = "Area"
        Me.Area.HeaderText = "Area"
        Me.Area.Name = "Area"
        Me.Area.ReadOnly = True
        Me.Area.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Area.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Area.Width = 150
        '
        'Sistema
        '
        Me.Sistema.DataPropertyName = "Sistema"
        Me.Sistema.HeaderText = "Sistema"
        Me.Sistema.Name = "Sistema"
        Me.Sistema.ReadOnly = True
        Me.Sistema.Width = 200
        '
        'concepto_id
        '
        Me.concepto_id.DataPropertyName = "concepto_id"
        Me.concepto_id.HeaderText = "concepto_id"
        Me.concepto_id.MinimumWidth = 2
        Me.concepto_id.Name = "concepto_id"
        Me.concepto_id.Width = 2
        '
        'PlanM
        '
        Me.PlanM.DataPropertyName = "PlanM"
        Me.PlanM.HeaderText = "PlanM"
        Me.PlanM.Name = "PlanM"
        Me.PlanM.Width = 50
        '
        'pm_id
        '
        Me.pm_id.DataPropertyName = "pm_id"
        Me.pm_id.HeaderText = "pm_id"
        Me.pm_id.MinimumWidth = 2
        Me.pm_id.Name = "pm_id"
        Me.pm_id.Width = 2
        '
        'FrmBuscarActividad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(710, 553)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmBuscarActividad"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Buscar Actividad"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.DgvActividades, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents BtnLlenarActividad As Button
    Friend WithEvents CboPlan As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents DgvActividades As DataGridView
    Friend WithEvents ChkTodos As CheckBox
    Friend WithEvents BtnAgregar As Button
    Friend WithEvents TxtBusca As TextBox
    Friend WithEvents Button1 As Button
    Friend WithEvents lblbusid As Label
    Friend WithEvents Actividad As DataGridViewTextBoxColumn
    Friend WithEvents Area As DataGridViewTextBoxColumn
    Friend WithEvents Sistema As DataGridViewTextBoxColumn
    Friend WithEvents concepto_id As DataGridViewTextBoxColumn
    Friend WithEvents PlanM As DataGridViewTextBoxColumn
    Friend WithEvents pm_id As DataGridViewTextBoxColumn
    Friend WithEvents DtpFecActividad As DateTimePicker
    Friend WithEvents ChkFecha As CheckBox
End Class
