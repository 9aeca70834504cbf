<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOTActividad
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblbusid = New System.Windows.Forms.Label()
        Me.LblActId = New System.Windows.Forms.Label()
        Me.Lblplaca = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.BtnEliminar = New System.Windows.Forms.Button()
        Me.btncerrar = New System.Windows.Forms.Button()
        Me.btnagregar = New System.Windows.Forms.Button()
        Me.RdbPendiente = New System.Windows.Forms.RadioButton()
        Me.RdbFinalizado = New System.Windows.Forms.RadioButton()
        Me.RdbProceso = New System.Windows.Forms.RadioButton()
        Me.RdbTodos = New System.Windows.Forms.RadioButton()
        Me.lblmodelo = New System.Windows.Forms.Label()
        Me.lblunidad = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblot = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DgvDatos = New System.Windows.Forms.DataGridView()
        Me.Act_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Actividad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tiempo_Prog = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tiempo_Ejec = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NroDias = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaInicio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaTermino = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Observacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Estado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoPlan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Km_Rev = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Fec_Rev = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EstadoT = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DgvDatos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.lblbusid)
        Me.GroupBox1.Controls.Add(Me.LblActId)
        Me.GroupBox1.Controls.Add(Me.Lblplaca)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.BtnEliminar)
        Me.GroupBox1.Controls.Add(Me.btncerrar)
        Me.GroupBox1.Controls.Add(Me.btnagregar)
        Me.GroupBox1.Controls.Add(Me.RdbPendiente)
        Me.GroupBox1.Controls.Add(Me.RdbFinalizado)
        Me.GroupBox1.Controls.Add(Me.RdbProceso)
        Me.GroupBox1.Controls.Add(Me.RdbTodos)
        Me.GroupBox1.Controls.Add(Me.lblmodelo)
        Me.GroupBox1.Controls.Add(Me.lblunidad)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.lblot)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Location = New System.Drawing.Point(5, -5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1153, 62)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'lblbusid
        '
        Me.lblbusid.AutoSize = True
        Me.lblbusid.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblbusid.Location = New System.Drawing.Point(667, 37)
        Me.lblbusid.Name = "lblbusid"
        Me.lblbusid.Size = New System.Drawing.Size(33, 13)
        Me.lblbusid.TabIndex = 16
        Me.lblbusid.Text = "Busid"
        Me.lblbusid.Visible = False
        '
        'LblActId
        '
        Me.LblActId.AutoSize = True
        Me.LblActId.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblActId.Location = New System.Drawing.Point(706, 37)
        Me.LblActId.Name = "LblActId"
        Me.LblActId.Size = New System.Drawing.Size(31, 13)
        Me.LblActId.TabIndex = 15
        Me.LblActId.Text = "ActId"
        Me.LblActId.Visible = False
        '
        'Lblplaca
        '
        Me.Lblplaca.AutoSize = True
        Me.Lblplaca.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblplaca.ForeColor = System.Drawing.Color.White
        Me.Lblplaca.Location = New System.Drawing.Point(321, 11)
        Me.Lblplaca.Name = "Lblplaca"
        Me.Lblplaca.Size = New System.Drawing.Size(63, 15)
        Me.Lblplaca.TabIndex = 14
        Me.Lblplaca.Text = "LblPlaca"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(268, 11)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(44, 15)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Placa :"
        '
        'BtnEliminar
        '
        Me.BtnEliminar.ForeColor = System.Drawing.Color.Black
        Me.BtnEliminar.Location = New System.Drawing.Point(966, 15)
        Me.BtnEliminar.Name = "BtnEliminar"
        Me.BtnEliminar.Size = New System.Drawing.Size(92, 35)
        Me.BtnEliminar.TabIndex = 12
        Me.BtnEliminar.Text = "Eliminar..."
        Me.BtnEliminar.UseVisualStyleBackColor = True
        '
        'btncerrar
        '
        Me.btncerrar.ForeColor = System.Drawing.Color.Black
        Me.btncerrar.Location = New System.Drawing.Point(1061, 15)
        Me.btncerrar.Name = "btncerrar"
        Me.btncerrar.Size = New System.Drawing.Size(85, 35)
        Me.btncerrar.TabIndex = 11
        Me.btncerrar.Text = "Cerrar"
        Me.btncerrar.UseVisualStyleBackColor = True
        '
        'btnagregar
        '
        Me.btnagregar.ForeColor = System.Drawing.Color.Black
        Me.btnagregar.Location = New System.Drawing.Point(871, 15)
        Me.btnagregar.Name = "btnagregar"
        Me.btnagregar.Size = New System.Drawing.Size(92, 35)
        Me.btnagregar.TabIndex = 10
        Me.btnagregar.Text = "Agregar..."
        Me.btnagregar.UseVisualStyleBackColor = True
        '
        'RdbPendiente
        '
        Me.RdbPendiente.AutoSize = True
        Me.RdbPendiente.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdbPendiente.Location = New System.Drawing.Point(163, 30)
        Me.RdbPendiente.Name = "RdbPendiente"
        Me.RdbPendiente.Size = New System.Drawing.Size(107, 24)
        Me.RdbPendiente.TabIndex = 9
        Me.RdbPendiente.TabStop = True
        Me.RdbPendiente.Text = "Pendientes"
        Me.RdbPendiente.UseVisualStyleBackColor = True
        '
        'RdbFinalizado
        '
        Me.RdbFinalizado.AutoSize = True
        Me.RdbFinalizado.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdbFinalizado.Location = New System.Drawing.Point(300, 30)
        Me.RdbFinalizado.Name = "RdbFinalizado"
        Me.RdbFinalizado.Size = New System.Drawing.Size(99, 24)
        Me.RdbFinalizado.TabIndex = 8
        Me.RdbFinalizado.TabStop = True
        Me.RdbFinalizado.Text = "Finalizado"
        Me.RdbFinalizado.UseVisualStyleBackColor = True
        '
        'RdbProceso
        '
        Me.RdbProceso.AutoSize = True
        Me.RdbProceso.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdbProceso.Location = New System.Drawing.Point(24, 30)
        Me.RdbProceso.Name = "RdbProceso"
        Me.RdbProceso.Size = New System.Drawing.Size(109, 24)
        Me.RdbProceso.TabIndex = 7
        Me.RdbProceso.TabStop = True
        Me.RdbProceso.Text = "En Proceso"
        Me.RdbProceso.UseVisualStyleBackColor = True
        '
        'RdbTodos
        '
        Me.RdbTodos.AutoSize = True
        Me.RdbTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdbTodos.Location = New System.Drawing.Point(429, 30)
        Me.RdbTodos.Name = "RdbTodos"
        Me.RdbTodos.Size = New System.Drawing.Size(71, 24)
        Me.RdbTodos.TabIndex = 6
        Me.RdbTodos.TabStop = True
        Me.RdbTodos.Text = "Todas"
        Me.RdbTodos.UseVisualStyleBackColor = True
        '
        'lblmodelo
        '
        Me.lblmodelo.AutoSize = True
        Me.lblmodelo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblmodelo.Location = New System.Drawing.Point(466, 11)
        Me.lblmodelo.Name = "lblmodelo"
        Me.lblmodelo.Size = New System.Drawing.Size(51, 15)
        Me.lblmodelo.TabIndex = 5
        Me.lblmodelo.Text = "Label6"
        '
        'lblunidad
        '
        Me.lblunidad.AutoSize = True
        Me.lblunidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblunidad.ForeColor = System.Drawing.Color.Green
        Me.lblunidad.Location = New System.Drawing.Point(192, 11)
        Me.lblunidad.Name = "lblunidad"
        Me.lblunidad.Size = New System.Drawing.Size(51, 15)
        Me.lblunidad.TabIndex = 4
        Me.lblunidad.Text = "Label5"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(411, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 15)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Modelo :"
        '
        'lblot
        '
        Me.lblot.AutoSize = True
        Me.lblot.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblot.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblot.Location = New System.Drawing.Point(76, 11)
        Me.lblot.Name = "lblot"
        Me.lblot.Size = New System.Drawing.Size(51, 15)
        Me.lblot.TabIndex = 2
        Me.lblot.Text = "Label3"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(139, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 15)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Unidad :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Nro de OT :"
        '
        'DgvDatos
        '
        Me.DgvDatos.AllowUserToAddRows = False
        Me.DgvDatos.AllowUserToDeleteRows = False
        Me.DgvDatos.AllowUserToOrderColumns = True
        Me.DgvDatos.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DgvDatos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvDatos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Act_id, Me.Actividad, Me.Tiempo_Prog, Me.Tiempo_Ejec, Me.NroDias, Me.FechaInicio, Me.FechaTermino, Me.Observacion, Me.Estado, Me.TipoPlan, Me.Km_Rev, Me.Fec_Rev, Me.EstadoT})
        Me.DgvDatos.Location = New System.Drawing.Point(5, 55)
        Me.DgvDatos.MultiSelect = False
        Me.DgvDatos.Name = "DgvDatos"
        Me.DgvDatos.ReadOnly = True
        Me.DgvDatos.RowHeadersVisible = False
        Me.DgvDatos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvDatos.Size = New System.Drawing.Size(1153, 478)
        Me.DgvDatos.TabIndex = 1
        '
        'Act_id
        '
        Me.Act_id.DataPropertyName = "Act_id"
        Me.Act_id.HeaderText = "Act_id"
        Me.Act_id.MinimumWidth = 2
        Me.Act_id.Name = "Act_id"
        Me.Act_id.ReadOnly = True
        Me.Act_id.Width = 2
        '
        'Actividad
        '
        Me.Actividad.DataPropertyName = "Actividad"
        Me.Actividad.HeaderText = "Actividad"
        Me.Actividad.Name = "Actividad"
        Me.Actividad.ReadOnly = True
        Me.Actividad.Width = 350
        '
        'Tiempo_Prog
        '
        Me.Tiempo_Prog.DataPropertyName = "TiempoEstimado"
        Me.Tiempo_Prog.HeaderText = "Tiempo Prog"
        Me.Tiempo_Prog.Name = "Tiempo_Prog"
        Me.Tiempo_Prog.ReadOnly = True
        Me.Tiempo_Prog.Width = 55
        '
        'Tiempo_Ejec
        '
        Me.Tiempo_Ejec.DataPropertyName = "Tiempo_Ejec"
        Me.Tiempo_Ejec.HeaderText = "Tiempo Ejec"
        Me.Tiempo_Ejec.Name = "Tiempo_Ejec"
        Me.Tiempo_Ejec.ReadOnly = True
        Me.Tiempo_Ejec.Width = 55
        '
        'NroDias
        '
        Me.NroDias.DataPropertyName = "NroDias"
        Me.NroDias.HeaderText = "Dias"
        Me.NroDias.MinimumWidth = 2
        Me.NroDias.Name = "NroDias"
        Me.NroDias.ReadOnly = True
        Me.NroDias.Width = 2
        '
        'FechaInicio
        '
        Me.FechaInicio.DataPropertyName = "FechaInicio"
        Me.FechaInicio.HeaderText = "Fecha Inicio"
        Me.FechaInicio.Name = "FechaInicio"
        Me.FechaInicio.ReadOnly = True
        Me.FechaInicio.Width = 75
        '
        'FechaTermino
        '
        Me.FechaTermino.DataPropertyName = "FechaTermino"
        Me.FechaTermino.HeaderText = "Fecha Termino"
        Me.FechaTermino.Name = "FechaTermino"
        Me.FechaTermino.ReadOnly = True
        Me.FechaTermino.Width = 75
        '
        'Observacion
        '
        Me.Observacion.DataPropertyName = "Observacion"
        Me.Observacion.HeaderText = "Observacion"
        Me.Observacion.Name = "Observacion"
        Me.Observacion.ReadOnly = True
        Me.Observacion.Width = 150
        '
        'Estado
        '
        Me.Estado.DataPropertyName = "Estado"
        Me.Estado.HeaderText = "Estado"
        Me.Estado.Name = "Estado"
        Me.Estado.ReadOnly = True
        '
        'TipoPlan
        '
        Me.TipoPlan.DataPropertyName = "TipoPlan"
        Me.TipoPlan.HeaderText = "Tipo Plan"
        Me.TipoPlan.Name = "TipoPlan"
        Me.TipoPlan.ReadOnly = True
        Me.TipoPlan.Width = 50
        '
        'Km_Rev
        '
        Me.Km_Rev.DataPropertyName = "Km_Rev"
        Me.Km_Rev.HeaderText = "Km Revisión"
        Me.Km_Rev.Name = "Km_Rev"
        Me.Km_Rev.ReadOnly = True
        Me.Km_Rev.Width = 60
        '
        'Fec_Rev
        '
        Me.Fec_Rev.DataPropertyName = "Fec_Rev"
        Me.Fec_Rev.HeaderText = "Fecha Revisión"
        Me.Fec_Rev.Name = "Fec_Rev"
        Me.Fec_Rev.ReadOnly = True
        Me.Fec_Rev.Width = 75
        '
        'EstadoT
        '
        Me.EstadoT.DataPropertyName = "EstadoTiempo"
        Me.EstadoT.HeaderText = "Cronómetro"
        Me.EstadoT.Name = "EstadoT"
        Me.EstadoT.ReadOnly = True
        Me.EstadoT.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.EstadoT.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.EstadoT.Width = 80
        '
        'FrmOTActividad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1163, 542)
        Me.Controls.Add(Me.DgvDatos)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Location = New System.Drawing.Point(120, 120)
        Me.Name = "FrmOTActividad"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Registro de Actividades por OT"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DgvDatos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btncerrar As System.Windows.Forms.Button
    Friend WithEvents btnagregar As System.Windows.Forms.Button
    Friend WithEvents RdbPendiente As System.Windows.Forms.RadioButton
    Friend WithEvents RdbFinalizado As System.Windows.Forms.RadioButton
    Friend WithEvents RdbProceso As System.Windows.Forms.RadioButton
    Friend WithEvents RdbTodos As System.Windows.Forms.RadioButton
    Friend WithEvents lblmodelo As System.Windows.Forms.Label
    Friend WithEvents lblunidad As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblot As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DgvDatos As System.Windows.Forms.DataGridView
    Friend WithEvents BtnEliminar As System.Windows.Forms.Button
    Friend WithEvents LblActId As System.Windows.Forms.Label
    Friend WithEvents Lblplaca As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblbusid As System.Windows.Forms.Label
    Friend WithEvents Act_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Actividad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tiempo_Prog As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tiempo_Ejec As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NroDias As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FechaInicio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FechaTermino As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Observacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Estado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoPlan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Km_Rev As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Fec_Rev As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EstadoT As System.Windows.Forms.DataGridViewButtonColumn
End Class
