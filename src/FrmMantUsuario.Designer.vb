<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMantUsuario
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
        Me.label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboMantUsuario = New System.Windows.Forms.ComboBox()
        Me.txtUsuario = New System.Windows.Forms.TextBox()
        Me.btnVer = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Us_Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Empleado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Usuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Clave = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Clave2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.priv_local = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Coperaciones = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Nivel = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.loc_Asignado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Estado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnNuevo = New System.Windows.Forms.Button()
        Me.btnEditar = New System.Windows.Forms.Button()
        Me.btnCerrar = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtEmpleado = New System.Windows.Forms.TextBox()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Location = New System.Drawing.Point(57, 11)
        Me.label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(83, 16)
        Me.label1.TabIndex = 0
        Me.label1.Text = "USUARIO :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(18, 42)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(119, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "CARGO LOCAL :"
        '
        'cboMantUsuario
        '
        Me.cboMantUsuario.FormattingEnabled = True
        Me.cboMantUsuario.Location = New System.Drawing.Point(158, 42)
        Me.cboMantUsuario.Margin = New System.Windows.Forms.Padding(4)
        Me.cboMantUsuario.Name = "cboMantUsuario"
        Me.cboMantUsuario.Size = New System.Drawing.Size(241, 24)
        Me.cboMantUsuario.TabIndex = 2
        '
        'txtUsuario
        '
        Me.txtUsuario.Location = New System.Drawing.Point(158, 6)
        Me.txtUsuario.Margin = New System.Windows.Forms.Padding(4)
        Me.txtUsuario.Name = "txtUsuario"
        Me.txtUsuario.Size = New System.Drawing.Size(241, 22)
        Me.txtUsuario.TabIndex = 3
        '
        'btnVer
        '
        Me.btnVer.BackColor = System.Drawing.Color.Green
        Me.btnVer.Location = New System.Drawing.Point(570, 18)
        Me.btnVer.Margin = New System.Windows.Forms.Padding(4)
        Me.btnVer.Name = "btnVer"
        Me.btnVer.Size = New System.Drawing.Size(150, 37)
        Me.btnVer.TabIndex = 4
        Me.btnVer.Text = "VER"
        Me.btnVer.UseVisualStyleBackColor = False
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Us_Id, Me.Empleado, Me.Usuario, Me.Clave, Me.Clave2, Me.priv_local, Me.Coperaciones, Me.Nivel, Me.loc_Asignado, Me.Estado})
        Me.DataGridView1.Location = New System.Drawing.Point(8, 22)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowHeadersWidth = 51
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(1216, 505)
        Me.DataGridView1.TabIndex = 5
        '
        'Us_Id
        '
        Me.Us_Id.DataPropertyName = "us_id"
        Me.Us_Id.HeaderText = "Us_Id"
        Me.Us_Id.MinimumWidth = 2
        Me.Us_Id.Name = "Us_Id"
        Me.Us_Id.ReadOnly = True
        Me.Us_Id.Width = 2
        '
        'Empleado
        '
        Me.Empleado.DataPropertyName = "Empleado"
        Me.Empleado.HeaderText = "Empleado"
        Me.Empleado.MinimumWidth = 6
        Me.Empleado.Name = "Empleado"
        Me.Empleado.ReadOnly = True
        Me.Empleado.Width = 200
        '
        'Usuario
        '
        Me.Usuario.DataPropertyName = "Usuario"
        Me.Usuario.HeaderText = "Usuario"
        Me.Usuario.MinimumWidth = 6
        Me.Usuario.Name = "Usuario"
        Me.Usuario.ReadOnly = True
        Me.Usuario.Width = 125
        '
        'Clave
        '
        Me.Clave.DataPropertyName = "Clave"
        Me.Clave.HeaderText = "Clave1"
        Me.Clave.MinimumWidth = 2
        Me.Clave.Name = "Clave"
        Me.Clave.ReadOnly = True
        Me.Clave.Visible = False
        Me.Clave.Width = 2
        '
        'Clave2
        '
        Me.Clave2.DataPropertyName = "Clave2"
        Me.Clave2.HeaderText = "Clave2"
        Me.Clave2.MinimumWidth = 6
        Me.Clave2.Name = "Clave2"
        Me.Clave2.ReadOnly = True
        Me.Clave2.Visible = False
        Me.Clave2.Width = 125
        '
        'priv_local
        '
        Me.priv_local.DataPropertyName = "Priv_Local"
        Me.priv_local.HeaderText = "Area/Local"
        Me.priv_local.MinimumWidth = 6
        Me.priv_local.Name = "priv_local"
        Me.priv_local.ReadOnly = True
        Me.priv_local.Width = 125
        '
        'Coperaciones
        '
        Me.Coperaciones.DataPropertyName = "Coperaciones"
        Me.Coperaciones.HeaderText = "Coperaciones"
        Me.Coperaciones.MinimumWidth = 6
        Me.Coperaciones.Name = "Coperaciones"
        Me.Coperaciones.ReadOnly = True
        Me.Coperaciones.Width = 125
        '
        'Nivel
        '
        Me.Nivel.DataPropertyName = "Nivel"
        Me.Nivel.HeaderText = "Nivel"
        Me.Nivel.MinimumWidth = 6
        Me.Nivel.Name = "Nivel"
        Me.Nivel.ReadOnly = True
        Me.Nivel.Width = 125
        '
        'loc_Asignado
        '
        Me.loc_Asignado.DataPropertyName = "Loc_Asignado"
        Me.loc_Asignado.HeaderText = "Local Asignado"
        Me.loc_Asignado.MinimumWidth = 6
        Me.loc_Asignado.Name = "loc_Asignado"
        Me.loc_Asignado.ReadOnly = True
        Me.loc_Asignado.Width = 180
        '
        'Estado
        '
        Me.Estado.DataPropertyName = "Estado"
        Me.Estado.HeaderText = "Estado"
        Me.Estado.MinimumWidth = 6
        Me.Estado.Name = "Estado"
        Me.Estado.ReadOnly = True
        Me.Estado.Width = 125
        '
        'btnNuevo
        '
        Me.btnNuevo.BackColor = System.Drawing.Color.Green
        Me.btnNuevo.Location = New System.Drawing.Point(735, 18)
        Me.btnNuevo.Margin = New System.Windows.Forms.Padding(4)
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.Size = New System.Drawing.Size(150, 37)
        Me.btnNuevo.TabIndex = 6
        Me.btnNuevo.Text = "NUEVO"
        Me.btnNuevo.UseVisualStyleBackColor = False
        '
        'btnEditar
        '
        Me.btnEditar.BackColor = System.Drawing.Color.Green
        Me.btnEditar.Location = New System.Drawing.Point(900, 18)
        Me.btnEditar.Margin = New System.Windows.Forms.Padding(4)
        Me.btnEditar.Name = "btnEditar"
        Me.btnEditar.Size = New System.Drawing.Size(150, 37)
        Me.btnEditar.TabIndex = 7
        Me.btnEditar.Text = "EDITAR"
        Me.btnEditar.UseVisualStyleBackColor = False
        '
        'btnCerrar
        '
        Me.btnCerrar.BackColor = System.Drawing.Color.Green
        Me.btnCerrar.Location = New System.Drawing.Point(1065, 18)
        Me.btnCerrar.Margin = New System.Windows.Forms.Padding(4)
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(150, 37)
        Me.btnCerrar.TabIndex = 8
        Me.btnCerrar.Text = "CERRAR"
        Me.btnCerrar.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.DataGridView1)
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(-1, 103)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1231, 514)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(57, 84)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 16)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Empleado : "
        '
        'TxtEmpleado
        '
        Me.TxtEmpleado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEmpleado.Location = New System.Drawing.Point(158, 81)
        Me.TxtEmpleado.Name = "TxtEmpleado"
        Me.TxtEmpleado.Size = New System.Drawing.Size(386, 23)
        Me.TxtEmpleado.TabIndex = 11
        '
        'FrmMantUsuario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGreen
        Me.ClientSize = New System.Drawing.Size(1242, 629)
        Me.ControlBox = False
        Me.Controls.Add(Me.TxtEmpleado)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnCerrar)
        Me.Controls.Add(Me.btnEditar)
        Me.Controls.Add(Me.btnNuevo)
        Me.Controls.Add(Me.btnVer)
        Me.Controls.Add(Me.txtUsuario)
        Me.Controls.Add(Me.cboMantUsuario)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.label1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Yellow
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmMantUsuario"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MANTENIMIENTO DE USUARIO"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents cboMantUsuario As ComboBox
    Friend WithEvents txtUsuario As TextBox
    Friend WithEvents btnVer As Button
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents btnNuevo As Button
    Friend WithEvents btnEditar As Button
    Friend WithEvents btnCerrar As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Us_Id As DataGridViewTextBoxColumn
    Friend WithEvents Empleado As DataGridViewTextBoxColumn
    Friend WithEvents Usuario As DataGridViewTextBoxColumn
    Friend WithEvents Clave As DataGridViewTextBoxColumn
    Friend WithEvents Clave2 As DataGridViewTextBoxColumn
    Friend WithEvents priv_local As DataGridViewTextBoxColumn
    Friend WithEvents Coperaciones As DataGridViewTextBoxColumn
    Friend WithEvents Nivel As DataGridViewTextBoxColumn
    Friend WithEvents loc_Asignado As DataGridViewTextBoxColumn
    Friend WithEvents Estado As DataGridViewTextBoxColumn
    Friend WithEvents Label3 As Label
    Friend WithEvents TxtEmpleado As TextBox
End Class
