<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmautorizarPedido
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
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Taller = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NroOT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EstadoOt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblOpcion = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.grupovalida = New System.Windows.Forms.GroupBox()
        Me.btnRechazartodos = New System.Windows.Forms.Button()
        Me.lblsol_id = New System.Windows.Forms.Label()
        Me.btnrechazar = New System.Windows.Forms.Button()
        Me.btnvalidartodos = New System.Windows.Forms.Button()
        Me.grupoautoriza = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtcantidad = New System.Windows.Forms.TextBox()
        Me.btnquitarautorizacion = New System.Windows.Forms.Button()
        Me.btnautorizauno = New System.Windows.Forms.Button()
        Me.btnAutorizartodo = New System.Windows.Forms.Button()
        Me.DgvDatos = New System.Windows.Forms.DataGridView()
        Me.sol_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaSol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CantSol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComponenteRepuesto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Solicitante = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EstadoSol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EstadoCompra = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnvalidarUpdate = New System.Windows.Forms.Button()
        Me.btnValidar = New System.Windows.Forms.Button()
        Me.btnAutorizar = New System.Windows.Forms.Button()
        Me.btnVerTodos = New System.Windows.Forms.Button()
        Me.lblUnidad = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnValidarsolouno = New System.Windows.Forms.Button()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.grupovalida.SuspendLayout()
        Me.grupoautoriza.SuspendLayout()
        CType(Me.DgvDatos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Taller, Me.Unidad, Me.NroOT, Me.EstadoOt})
        Me.DataGridView1.Location = New System.Drawing.Point(5, 69)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowHeadersWidth = 51
        Me.DataGridView1.RowTemplate.Height = 24
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(362, 585)
        Me.DataGridView1.TabIndex = 2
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
        'Unidad
        '
        Me.Unidad.DataPropertyName = "Unidad"
        Me.Unidad.HeaderText = "Unidad"
        Me.Unidad.MinimumWidth = 6
        Me.Unidad.Name = "Unidad"
        Me.Unidad.ReadOnly = True
        Me.Unidad.Width = 60
        '
        'NroOT
        '
        Me.NroOT.DataPropertyName = "OT"
        Me.NroOT.HeaderText = "NroOT"
        Me.NroOT.MinimumWidth = 6
        Me.NroOT.Name = "NroOT"
        Me.NroOT.ReadOnly = True
        Me.NroOT.Width = 70
        '
        'EstadoOt
        '
        Me.EstadoOt.DataPropertyName = "EstadoOT"
        Me.EstadoOt.HeaderText = "EstadoOT"
        Me.EstadoOt.MinimumWidth = 6
        Me.EstadoOt.Name = "EstadoOt"
        Me.EstadoOt.ReadOnly = True
        Me.EstadoOt.Width = 125
        '
        'lblOpcion
        '
        Me.lblOpcion.BackColor = System.Drawing.Color.DarkOrange
        Me.lblOpcion.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpcion.ForeColor = System.Drawing.Color.White
        Me.lblOpcion.Location = New System.Drawing.Point(5, 0)
        Me.lblOpcion.Name = "lblOpcion"
        Me.lblOpcion.Size = New System.Drawing.Size(1276, 57)
        Me.lblOpcion.TabIndex = 3
        Me.lblOpcion.Text = "VALIDACION DE PEDIDOS"
        Me.lblOpcion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.grupovalida)
        Me.GroupBox1.Controls.Add(Me.grupoautoriza)
        Me.GroupBox1.Controls.Add(Me.DgvDatos)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(373, 139)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Size = New System.Drawing.Size(908, 519)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Relacion de Pedidos"
        '
        'grupovalida
        '
        Me.grupovalida.BackColor = System.Drawing.Color.DarkOrange
        Me.grupovalida.Controls.Add(Me.btnValidarsolouno)
        Me.grupovalida.Controls.Add(Me.btnRechazartodos)
        Me.grupovalida.Controls.Add(Me.lblsol_id)
        Me.grupovalida.Controls.Add(Me.btnrechazar)
        Me.grupovalida.Controls.Add(Me.btnvalidartodos)
        Me.grupovalida.Location = New System.Drawing.Point(143, 162)
        Me.grupovalida.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grupovalida.Name = "grupovalida"
        Me.grupovalida.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grupovalida.Size = New System.Drawing.Size(469, 100)
        Me.grupovalida.TabIndex = 3
        Me.grupovalida.TabStop = False
        Me.grupovalida.Text = "Validacion de Pedido"
        Me.grupovalida.Visible = False
        '
        'btnRechazartodos
        '
        Me.btnRechazartodos.Location = New System.Drawing.Point(102, 27)
        Me.btnRechazartodos.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnRechazartodos.Name = "btnRechazartodos"
        Me.btnRechazartodos.Size = New System.Drawing.Size(105, 57)
        Me.btnRechazartodos.TabIndex = 3
        Me.btnRechazartodos.Text = "Rechazar todos"
        Me.btnRechazartodos.UseVisualStyleBackColor = True
        '
        'lblsol_id
        '
        Me.lblsol_id.AutoSize = True
        Me.lblsol_id.Location = New System.Drawing.Point(116, 47)
        Me.lblsol_id.Name = "lblsol_id"
        Me.lblsol_id.Size = New System.Drawing.Size(36, 15)
        Me.lblsol_id.TabIndex = 2
        Me.lblsol_id.Text = "(000)"
        '
        'btnrechazar
        '
        Me.btnrechazar.Location = New System.Drawing.Point(213, 27)
        Me.btnrechazar.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnrechazar.Name = "btnrechazar"
        Me.btnrechazar.Size = New System.Drawing.Size(101, 56)
        Me.btnrechazar.TabIndex = 1
        Me.btnrechazar.Text = "Rechazar"
        Me.btnrechazar.UseVisualStyleBackColor = True
        '
        'btnvalidartodos
        '
        Me.btnvalidartodos.Location = New System.Drawing.Point(5, 27)
        Me.btnvalidartodos.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnvalidartodos.Name = "btnvalidartodos"
        Me.btnvalidartodos.Size = New System.Drawing.Size(91, 57)
        Me.btnvalidartodos.TabIndex = 1
        Me.btnvalidartodos.Text = "Validar todos"
        Me.btnvalidartodos.UseVisualStyleBackColor = True
        '
        'grupoautoriza
        '
        Me.grupoautoriza.BackColor = System.Drawing.Color.Green
        Me.grupoautoriza.Controls.Add(Me.Label1)
        Me.grupoautoriza.Controls.Add(Me.txtcantidad)
        Me.grupoautoriza.Controls.Add(Me.btnquitarautorizacion)
        Me.grupoautoriza.Controls.Add(Me.btnautorizauno)
        Me.grupoautoriza.Controls.Add(Me.btnAutorizartodo)
        Me.grupoautoriza.ForeColor = System.Drawing.Color.White
        Me.grupoautoriza.Location = New System.Drawing.Point(143, 85)
        Me.grupoautoriza.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grupoautoriza.Name = "grupoautoriza"
        Me.grupoautoriza.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grupoautoriza.Size = New System.Drawing.Size(371, 100)
        Me.grupoautoriza.TabIndex = 2
        Me.grupoautoriza.TabStop = False
        Me.grupoautoriza.Text = "Autorizar Pedido"
        Me.grupoautoriza.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(262, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 15)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Cant Solicitada"
        '
        'txtcantidad
        '
        Me.txtcantidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcantidad.Location = New System.Drawing.Point(262, 29)
        Me.txtcantidad.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtcantidad.Name = "txtcantidad"
        Me.txtcantidad.Size = New System.Drawing.Size(89, 45)
        Me.txtcantidad.TabIndex = 1
        '
        'btnquitarautorizacion
        '
        Me.btnquitarautorizacion.BackColor = System.Drawing.Color.Yellow
        Me.btnquitarautorizacion.ForeColor = System.Drawing.Color.Black
        Me.btnquitarautorizacion.Location = New System.Drawing.Point(95, 28)
        Me.btnquitarautorizacion.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnquitarautorizacion.Name = "btnquitarautorizacion"
        Me.btnquitarautorizacion.Size = New System.Drawing.Size(83, 44)
        Me.btnquitarautorizacion.TabIndex = 0
        Me.btnquitarautorizacion.Text = "Quitar Autorizacion"
        Me.btnquitarautorizacion.UseVisualStyleBackColor = False
        '
        'btnautorizauno
        '
        Me.btnautorizauno.BackColor = System.Drawing.Color.Yellow
        Me.btnautorizauno.ForeColor = System.Drawing.Color.Black
        Me.btnautorizauno.Location = New System.Drawing.Point(181, 27)
        Me.btnautorizauno.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnautorizauno.Name = "btnautorizauno"
        Me.btnautorizauno.Size = New System.Drawing.Size(75, 44)
        Me.btnautorizauno.TabIndex = 0
        Me.btnautorizauno.Text = "Autorizar Seleccionado"
        Me.btnautorizauno.UseVisualStyleBackColor = False
        '
        'btnAutorizartodo
        '
        Me.btnAutorizartodo.BackColor = System.Drawing.Color.Yellow
        Me.btnAutorizartodo.ForeColor = System.Drawing.Color.Black
        Me.btnAutorizartodo.Location = New System.Drawing.Point(19, 29)
        Me.btnAutorizartodo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnAutorizartodo.Name = "btnAutorizartodo"
        Me.btnAutorizartodo.Size = New System.Drawing.Size(75, 42)
        Me.btnAutorizartodo.TabIndex = 0
        Me.btnAutorizartodo.Text = "Autorizar Todos"
        Me.btnAutorizartodo.UseVisualStyleBackColor = False
        '
        'DgvDatos
        '
        Me.DgvDatos.AllowUserToAddRows = False
        Me.DgvDatos.AllowUserToDeleteRows = False
        Me.DgvDatos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvDatos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.sol_id, Me.FechaSol, Me.CantSol, Me.ComponenteRepuesto, Me.Solicitante, Me.EstadoSol, Me.EstadoCompra})
        Me.DgvDatos.Location = New System.Drawing.Point(6, 18)
        Me.DgvDatos.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.DgvDatos.Name = "DgvDatos"
        Me.DgvDatos.RowHeadersVisible = False
        Me.DgvDatos.RowHeadersWidth = 51
        Me.DgvDatos.RowTemplate.Height = 24
        Me.DgvDatos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvDatos.Size = New System.Drawing.Size(902, 494)
        Me.DgvDatos.TabIndex = 1
        '
        'sol_id
        '
        Me.sol_id.DataPropertyName = "sol_id"
        Me.sol_id.HeaderText = "Sol_id"
        Me.sol_id.MinimumWidth = 2
        Me.sol_id.Name = "sol_id"
        Me.sol_id.Width = 2
        '
        'FechaSol
        '
        Me.FechaSol.DataPropertyName = "FechaSol"
        Me.FechaSol.HeaderText = "FechaSol"
        Me.FechaSol.MinimumWidth = 6
        Me.FechaSol.Name = "FechaSol"
        Me.FechaSol.Width = 80
        '
        'CantSol
        '
        Me.CantSol.DataPropertyName = "CantSol"
        Me.CantSol.HeaderText = "CantSol"
        Me.CantSol.MinimumWidth = 6
        Me.CantSol.Name = "CantSol"
        Me.CantSol.Width = 50
        '
        'ComponenteRepuesto
        '
        Me.ComponenteRepuesto.DataPropertyName = "Repuesto"
        Me.ComponenteRepuesto.HeaderText = "Componente/Repuesto"
        Me.ComponenteRepuesto.MinimumWidth = 6
        Me.ComponenteRepuesto.Name = "ComponenteRepuesto"
        Me.ComponenteRepuesto.Width = 250
        '
        'Solicitante
        '
        Me.Solicitante.DataPropertyName = "Empleado"
        Me.Solicitante.HeaderText = "Solicitante"
        Me.Solicitante.MinimumWidth = 6
        Me.Solicitante.Name = "Solicitante"
        Me.Solicitante.Width = 180
        '
        'EstadoSol
        '
        Me.EstadoSol.DataPropertyName = "EstadoSol"
        Me.EstadoSol.HeaderText = "EstadoSol"
        Me.EstadoSol.MinimumWidth = 6
        Me.EstadoSol.Name = "EstadoSol"
        Me.EstadoSol.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.EstadoSol.Width = 125
        '
        'EstadoCompra
        '
        Me.EstadoCompra.DataPropertyName = "EstadoCompra"
        Me.EstadoCompra.HeaderText = "EstadoCompra"
        Me.EstadoCompra.MinimumWidth = 6
        Me.EstadoCompra.Name = "EstadoCompra"
        Me.EstadoCompra.Width = 125
        '
        'btnvalidarUpdate
        '
        Me.btnvalidarUpdate.Location = New System.Drawing.Point(1073, 78)
        Me.btnvalidarUpdate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnvalidarUpdate.Name = "btnvalidarUpdate"
        Me.btnvalidarUpdate.Size = New System.Drawing.Size(160, 57)
        Me.btnvalidarUpdate.TabIndex = 0
        Me.btnvalidarUpdate.Text = "Actualizar Validación"
        Me.btnvalidarUpdate.UseVisualStyleBackColor = True
        '
        'btnValidar
        '
        Me.btnValidar.Location = New System.Drawing.Point(9, 4)
        Me.btnValidar.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnValidar.Name = "btnValidar"
        Me.btnValidar.Size = New System.Drawing.Size(115, 48)
        Me.btnValidar.TabIndex = 5
        Me.btnValidar.Text = "Validación"
        Me.btnValidar.UseVisualStyleBackColor = True
        '
        'btnAutorizar
        '
        Me.btnAutorizar.Location = New System.Drawing.Point(130, 4)
        Me.btnAutorizar.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnAutorizar.Name = "btnAutorizar"
        Me.btnAutorizar.Size = New System.Drawing.Size(109, 48)
        Me.btnAutorizar.TabIndex = 6
        Me.btnAutorizar.Text = "Autorización"
        Me.btnAutorizar.UseVisualStyleBackColor = True
        '
        'btnVerTodos
        '
        Me.btnVerTodos.Location = New System.Drawing.Point(245, 4)
        Me.btnVerTodos.Name = "btnVerTodos"
        Me.btnVerTodos.Size = New System.Drawing.Size(129, 48)
        Me.btnVerTodos.TabIndex = 7
        Me.btnVerTodos.Text = "Historico"
        Me.btnVerTodos.UseVisualStyleBackColor = True
        '
        'lblUnidad
        '
        Me.lblUnidad.AutoSize = True
        Me.lblUnidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnidad.ForeColor = System.Drawing.Color.Red
        Me.lblUnidad.Location = New System.Drawing.Point(532, 87)
        Me.lblUnidad.Name = "lblUnidad"
        Me.lblUnidad.Size = New System.Drawing.Size(23, 16)
        Me.lblUnidad.TabIndex = 8
        Me.lblUnidad.Text = "00"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(379, 87)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(141, 16)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Codigo de Unidad :"
        '
        'btnValidarsolouno
        '
        Me.btnValidarsolouno.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnValidarsolouno.ForeColor = System.Drawing.Color.Red
        Me.btnValidarsolouno.Location = New System.Drawing.Point(320, 27)
        Me.btnValidarsolouno.Name = "btnValidarsolouno"
        Me.btnValidarsolouno.Size = New System.Drawing.Size(102, 57)
        Me.btnValidarsolouno.TabIndex = 4
        Me.btnValidarsolouno.Text = "Validar Seleccion"
        Me.btnValidarsolouno.UseVisualStyleBackColor = True
        '
        'FrmautorizarPedido
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1282, 687)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblUnidad)
        Me.Controls.Add(Me.btnVerTodos)
        Me.Controls.Add(Me.btnvalidarUpdate)
        Me.Controls.Add(Me.btnAutorizar)
        Me.Controls.Add(Me.btnValidar)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.lblOpcion)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmautorizarPedido"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Frm Validar /Autorizar Pedidos"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.grupovalida.ResumeLayout(False)
        Me.grupovalida.PerformLayout()
        Me.grupoautoriza.ResumeLayout(False)
        Me.grupoautoriza.PerformLayout()
        CType(Me.DgvDatos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents lblOpcion As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents btnValidar As Button
    Friend WithEvents btnAutorizar As Button
    Friend WithEvents grupovalida As GroupBox
    Friend WithEvents btnvalidartodos As Button
    Friend WithEvents btnvalidarUpdate As Button
    Friend WithEvents grupoautoriza As GroupBox
    Friend WithEvents txtcantidad As TextBox
    Friend WithEvents btnAutorizartodo As Button
    Friend WithEvents DgvDatos As DataGridView
    Friend WithEvents lblsol_id As Label
    Friend WithEvents btnrechazar As Button
    Friend WithEvents btnRechazartodos As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents btnautorizauno As Button
    Friend WithEvents btnquitarautorizacion As Button
    Friend WithEvents Taller As DataGridViewTextBoxColumn
    Friend WithEvents Unidad As DataGridViewTextBoxColumn
    Friend WithEvents NroOT As DataGridViewTextBoxColumn
    Friend WithEvents EstadoOt As DataGridViewTextBoxColumn
    Friend WithEvents sol_id As DataGridViewTextBoxColumn
    Friend WithEvents FechaSol As DataGridViewTextBoxColumn
    Friend WithEvents CantSol As DataGridViewTextBoxColumn
    Friend WithEvents ComponenteRepuesto As DataGridViewTextBoxColumn
    Friend WithEvents Solicitante As DataGridViewTextBoxColumn
    Friend WithEvents EstadoSol As DataGridViewTextBoxColumn
    Friend WithEvents EstadoCompra As DataGridViewTextBoxColumn
    Friend WithEvents btnVerTodos As Button
    Friend WithEvents lblUnidad As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents btnValidarsolouno As Button
End Class
