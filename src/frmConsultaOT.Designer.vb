<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmConsultaOT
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btn_consultar = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.DtFechaInicio = New System.Windows.Forms.DateTimePicker()
        Me.DtFechaFinal = New System.Windows.Forms.DateTimePicker()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.cboLocal = New System.Windows.Forms.ComboBox()
        Me.ChkTodos = New System.Windows.Forms.CheckBox()
        Me.ChkUnidades = New System.Windows.Forms.CheckBox()
        Me.txtUnidad = New System.Windows.Forms.TextBox()
        Me.btnReporte = New System.Windows.Forms.Button()
        Me.cboEstadoOT = New System.Windows.Forms.ComboBox()
        Me.Chkestado = New System.Windows.Forms.CheckBox()
        Me.Taller = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Estado_Bus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Estado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Diagnostico = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Comentario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tipo_Mantenimiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Bus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaIng = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NroOt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(17, 27)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(113, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "FECHA INICIO:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(157, 27)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(111, 17)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "FECHA FINAL:"
        '
        'btn_consultar
        '
        Me.btn_consultar.BackColor = System.Drawing.SystemColors.Control
        Me.btn_consultar.Location = New System.Drawing.Point(940, 25)
        Me.btn_consultar.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btn_consultar.Name = "btn_consultar"
        Me.btn_consultar.Size = New System.Drawing.Size(153, 44)
        Me.btn_consultar.TabIndex = 2
        Me.btn_consultar.Text = "CONSULTAR"
        Me.btn_consultar.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Red
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(1309, 21)
        Me.Button5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(109, 45)
        Me.Button5.TabIndex = 6
        Me.Button5.Text = "CERRAR"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button5.UseVisualStyleBackColor = False
        '
        'DtFechaInicio
        '
        Me.DtFechaInicio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtFechaInicio.Location = New System.Drawing.Point(20, 50)
        Me.DtFechaInicio.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DtFechaInicio.Name = "DtFechaInicio"
        Me.DtFechaInicio.Size = New System.Drawing.Size(117, 22)
        Me.DtFechaInicio.TabIndex = 7
        '
        'DtFechaFinal
        '
        Me.DtFechaFinal.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtFechaFinal.Location = New System.Drawing.Point(160, 48)
        Me.DtFechaFinal.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DtFechaFinal.Name = "DtFechaFinal"
        Me.DtFechaFinal.Size = New System.Drawing.Size(115, 22)
        Me.DtFechaFinal.TabIndex = 8
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NroOt, Me.FechaIng, Me.Bus, Me.Tipo_Mantenimiento, Me.Comentario, Me.Diagnostico, Me.Estado, Me.Estado_Bus, Me.Taller})
        Me.DataGridView1.Location = New System.Drawing.Point(4, 74)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowHeadersWidth = 51
        Me.DataGridView1.Size = New System.Drawing.Size(1414, 623)
        Me.DataGridView1.TabIndex = 9
        '
        'cboLocal
        '
        Me.cboLocal.FormattingEnabled = True
        Me.cboLocal.Location = New System.Drawing.Point(355, 45)
        Me.cboLocal.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboLocal.Name = "cboLocal"
        Me.cboLocal.Size = New System.Drawing.Size(212, 24)
        Me.cboLocal.TabIndex = 10
        '
        'ChkTodos
        '
        Me.ChkTodos.AutoSize = True
        Me.ChkTodos.Location = New System.Drawing.Point(355, 21)
        Me.ChkTodos.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ChkTodos.Name = "ChkTodos"
        Me.ChkTodos.Size = New System.Drawing.Size(143, 20)
        Me.ChkTodos.TabIndex = 11
        Me.ChkTodos.Text = "Todos los Talleres"
        Me.ChkTodos.UseVisualStyleBackColor = True
        '
        'ChkUnidades
        '
        Me.ChkUnidades.AutoSize = True
        Me.ChkUnidades.Location = New System.Drawing.Point(576, 23)
        Me.ChkUnidades.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ChkUnidades.Name = "ChkUnidades"
        Me.ChkUnidades.Size = New System.Drawing.Size(152, 20)
        Me.ChkUnidades.TabIndex = 12
        Me.ChkUnidades.Text = "Todas las Unidades"
        Me.ChkUnidades.UseVisualStyleBackColor = True
        '
        'txtUnidad
        '
        Me.txtUnidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUnidad.Location = New System.Drawing.Point(576, 47)
        Me.txtUnidad.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtUnidad.Name = "txtUnidad"
        Me.txtUnidad.Size = New System.Drawing.Size(167, 22)
        Me.txtUnidad.TabIndex = 13
        '
        'btnReporte
        '
        Me.btnReporte.Location = New System.Drawing.Point(1120, 23)
        Me.btnReporte.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnReporte.Name = "btnReporte"
        Me.btnReporte.Size = New System.Drawing.Size(116, 46)
        Me.btnReporte.TabIndex = 14
        Me.btnReporte.Text = "EXPORTAR"
        Me.btnReporte.UseVisualStyleBackColor = True
        '
        'cboEstadoOT
        '
        Me.cboEstadoOT.FormattingEnabled = True
        Me.cboEstadoOT.Location = New System.Drawing.Point(752, 48)
        Me.cboEstadoOT.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboEstadoOT.Name = "cboEstadoOT"
        Me.cboEstadoOT.Size = New System.Drawing.Size(160, 24)
        Me.cboEstadoOT.TabIndex = 15
        '
        'Chkestado
        '
        Me.Chkestado.AutoSize = True
        Me.Chkestado.Location = New System.Drawing.Point(752, 26)
        Me.Chkestado.Name = "Chkestado"
        Me.Chkestado.Size = New System.Drawing.Size(142, 20)
        Me.Chkestado.TabIndex = 16
        Me.Chkestado.Text = "Todos los estados"
        Me.Chkestado.UseVisualStyleBackColor = True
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
        'Estado_Bus
        '
        Me.Estado_Bus.DataPropertyName = "EstadoBus"
        Me.Estado_Bus.HeaderText = "Estado_Bus"
        Me.Estado_Bus.MinimumWidth = 6
        Me.Estado_Bus.Name = "Estado_Bus"
        Me.Estado_Bus.ReadOnly = True
        Me.Estado_Bus.Width = 125
        '
        'Estado
        '
        Me.Estado.DataPropertyName = "estado"
        Me.Estado.HeaderText = "Estado"
        Me.Estado.MinimumWidth = 6
        Me.Estado.Name = "Estado"
        Me.Estado.ReadOnly = True
        Me.Estado.Width = 125
        '
        'Diagnostico
        '
        Me.Diagnostico.DataPropertyName = "Diagnostico"
        Me.Diagnostico.HeaderText = "Diagnostico"
        Me.Diagnostico.MinimumWidth = 6
        Me.Diagnostico.Name = "Diagnostico"
        Me.Diagnostico.ReadOnly = True
        Me.Diagnostico.Width = 125
        '
        'Comentario
        '
        Me.Comentario.DataPropertyName = "Comentario"
        Me.Comentario.HeaderText = "Comentario"
        Me.Comentario.MinimumWidth = 6
        Me.Comentario.Name = "Comentario"
        Me.Comentario.ReadOnly = True
        Me.Comentario.Width = 125
        '
        'Tipo_Mantenimiento
        '
        Me.Tipo_Mantenimiento.DataPropertyName = "tipoman"
        Me.Tipo_Mantenimiento.HeaderText = "Tipo_Mantenimiento"
        Me.Tipo_Mantenimiento.MinimumWidth = 6
        Me.Tipo_Mantenimiento.Name = "Tipo_Mantenimiento"
        Me.Tipo_Mantenimiento.ReadOnly = True
        Me.Tipo_Mantenimiento.Width = 125
        '
        'Bus
        '
        Me.Bus.DataPropertyName = "Bus"
        Me.Bus.HeaderText = "Bus"
        Me.Bus.MinimumWidth = 6
        Me.Bus.Name = "Bus"
        Me.Bus.ReadOnly = True
        Me.Bus.Width = 125
        '
        'FechaIng
        '
        Me.FechaIng.DataPropertyName = "FechaIng"
        Me.FechaIng.HeaderText = "FechaOT"
        Me.FechaIng.MinimumWidth = 6
        Me.FechaIng.Name = "FechaIng"
        Me.FechaIng.ReadOnly = True
        Me.FechaIng.Width = 80
        '
        'NroOt
        '
        Me.NroOt.DataPropertyName = "NroOt"
        Me.NroOt.HeaderText = "NroOt"
        Me.NroOt.MinimumWidth = 6
        Me.NroOt.Name = "NroOt"
        Me.NroOt.ReadOnly = True
        Me.NroOt.Width = 60
        '
        'FrmConsultaOT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1431, 710)
        Me.ControlBox = False
        Me.Controls.Add(Me.Chkestado)
        Me.Controls.Add(Me.cboEstadoOT)
        Me.Controls.Add(Me.btnReporte)
        Me.Controls.Add(Me.txtUnidad)
        Me.Controls.Add(Me.ChkUnidades)
        Me.Controls.Add(Me.ChkTodos)
        Me.Controls.Add(Me.cboLocal)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.DtFechaFinal)
        Me.Controls.Add(Me.DtFechaInicio)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.btn_consultar)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "FrmConsultaOT"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CONSULTA_OT"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents btn_consultar As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents DtFechaInicio As DateTimePicker
    Friend WithEvents DtFechaFinal As DateTimePicker
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents cboLocal As ComboBox
    Friend WithEvents ChkTodos As CheckBox
    Friend WithEvents ChkUnidades As CheckBox
    Friend WithEvents txtUnidad As TextBox
    Friend WithEvents btnReporte As Button
    Friend WithEvents cboEstadoOT As ComboBox
    Friend WithEvents Chkestado As CheckBox
    Friend WithEvents NroOt As DataGridViewTextBoxColumn
    Friend WithEvents FechaIng As DataGridViewTextBoxColumn
    Friend WithEvents Bus As DataGridViewTextBoxColumn
    Friend WithEvents Tipo_Mantenimiento As DataGridViewTextBoxColumn
    Friend WithEvents Comentario As DataGridViewTextBoxColumn
    Friend WithEvents Diagnostico As DataGridViewTextBoxColumn
    Friend WithEvents Estado As DataGridViewTextBoxColumn
    Friend WithEvents Estado_Bus As DataGridViewTextBoxColumn
    Friend WithEvents Taller As DataGridViewTextBoxColumn
End Class
