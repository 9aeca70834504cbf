<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOTActividades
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
        Me.DtFechaInicio = New System.Windows.Forms.DateTimePicker()
        Me.DtFechaFinal = New System.Windows.Forms.DateTimePicker()
        Me.txtUnidad = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtNomActividad = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnCerrar = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.OT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaOT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Nombre_Actividad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tipo_Plan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Estado_Actividad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Estado_Tiempo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cboMant = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(87, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "UNIDAD: "
        '
        'DtFechaInicio
        '
        Me.DtFechaInicio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtFechaInicio.Location = New System.Drawing.Point(148, 60)
        Me.DtFechaInicio.Name = "DtFechaInicio"
        Me.DtFechaInicio.Size = New System.Drawing.Size(98, 20)
        Me.DtFechaInicio.TabIndex = 1
        '
        'DtFechaFinal
        '
        Me.DtFechaFinal.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtFechaFinal.Location = New System.Drawing.Point(148, 86)
        Me.DtFechaFinal.Name = "DtFechaFinal"
        Me.DtFechaFinal.Size = New System.Drawing.Size(98, 20)
        Me.DtFechaFinal.TabIndex = 2
        '
        'txtUnidad
        '
        Me.txtUnidad.Location = New System.Drawing.Point(148, 26)
        Me.txtUnidad.Name = "txtUnidad"
        Me.txtUnidad.Size = New System.Drawing.Size(100, 20)
        Me.txtUnidad.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(62, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "FECHA INICIO:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(64, 91)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "FECHA FINAL:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(262, 66)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(132, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "NOMBRE DE ACTIVIDAD"
        '
        'txtNomActividad
        '
        Me.txtNomActividad.Location = New System.Drawing.Point(265, 84)
        Me.txtNomActividad.Name = "txtNomActividad"
        Me.txtNomActividad.Size = New System.Drawing.Size(350, 20)
        Me.txtNomActividad.TabIndex = 7
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(863, 75)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(88, 31)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "VER"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'btnCerrar
        '
        Me.btnCerrar.Location = New System.Drawing.Point(860, 26)
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(91, 30)
        Me.btnCerrar.TabIndex = 9
        Me.btnCerrar.Text = "CERRAR"
        Me.btnCerrar.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.OT, Me.FechaOT, Me.Unidad, Me.Nombre_Actividad, Me.Tipo_Plan, Me.Estado_Actividad, Me.Estado_Tiempo})
        Me.DataGridView1.Location = New System.Drawing.Point(12, 121)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(960, 328)
        Me.DataGridView1.TabIndex = 10
        '
        'OT
        '
        Me.OT.DataPropertyName = "OT"
        Me.OT.HeaderText = "OT"
        Me.OT.Name = "OT"
        Me.OT.ReadOnly = True
        '
        'FechaOT
        '
        Me.FechaOT.DataPropertyName = "FechaOT"
        Me.FechaOT.HeaderText = "FechaOT"
        Me.FechaOT.Name = "FechaOT"
        Me.FechaOT.ReadOnly = True
        '
        'Unidad
        '
        Me.Unidad.DataPropertyName = "Unidad"
        Me.Unidad.HeaderText = "Unidad"
        Me.Unidad.Name = "Unidad"
        Me.Unidad.ReadOnly = True
        '
        'Nombre_Actividad
        '
        Me.Nombre_Actividad.DataPropertyName = "Actividad"
        Me.Nombre_Actividad.HeaderText = "Nombre_Actividad"
        Me.Nombre_Actividad.Name = "Nombre_Actividad"
        Me.Nombre_Actividad.ReadOnly = True
        Me.Nombre_Actividad.Width = 300
        '
        'Tipo_Plan
        '
        Me.Tipo_Plan.DataPropertyName = "TipoPlan"
        Me.Tipo_Plan.HeaderText = "Tipo_Plan"
        Me.Tipo_Plan.Name = "Tipo_Plan"
        Me.Tipo_Plan.ReadOnly = True
        Me.Tipo_Plan.Width = 120
        '
        'Estado_Actividad
        '
        Me.Estado_Actividad.DataPropertyName = "Estado"
        Me.Estado_Actividad.HeaderText = "Estado_Actividad"
        Me.Estado_Actividad.Name = "Estado_Actividad"
        Me.Estado_Actividad.ReadOnly = True
        '
        'Estado_Tiempo
        '
        Me.Estado_Tiempo.DataPropertyName = "EstadoTiempo"
        Me.Estado_Tiempo.HeaderText = "Estado_Tiempo"
        Me.Estado_Tiempo.Name = "Estado_Tiempo"
        Me.Estado_Tiempo.ReadOnly = True
        '
        'cboMant
        '
        Me.cboMant.FormattingEnabled = True
        Me.cboMant.Location = New System.Drawing.Point(668, 81)
        Me.cboMant.Name = "cboMant"
        Me.cboMant.Size = New System.Drawing.Size(121, 21)
        Me.cboMant.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(665, 65)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(126, 13)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "TIPO MANTENIMIENTO"
        '
        'FrmOTActividades
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DodgerBlue
        Me.ClientSize = New System.Drawing.Size(984, 461)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cboMant)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.btnCerrar)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.txtNomActividad)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtUnidad)
        Me.Controls.Add(Me.DtFechaFinal)
        Me.Controls.Add(Me.DtFechaInicio)
        Me.Controls.Add(Me.Label1)
        Me.Name = "FrmOTActividades"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "OT Actividades"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents DtFechaInicio As DateTimePicker
    Friend WithEvents DtFechaFinal As DateTimePicker
    Friend WithEvents txtUnidad As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents txtNomActividad As TextBox
    Friend WithEvents Button1 As Button
    Friend WithEvents btnCerrar As Button
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents cboMant As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents OT As DataGridViewTextBoxColumn
    Friend WithEvents FechaOT As DataGridViewTextBoxColumn
    Friend WithEvents Unidad As DataGridViewTextBoxColumn
    Friend WithEvents Nombre_Actividad As DataGridViewTextBoxColumn
    Friend WithEvents Tipo_Plan As DataGridViewTextBoxColumn
    Friend WithEvents Estado_Actividad As DataGridViewTextBoxColumn
    Friend WithEvents Estado_Tiempo As DataGridViewTextBoxColumn
End Class
