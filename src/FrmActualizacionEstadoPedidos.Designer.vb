<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmActualizacionEstadoPedidos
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
        Me.lblOpcion = New System.Windows.Forms.Label()
        Me.DataGridViewTodosPedidos = New System.Windows.Forms.DataGridView()
        Me.grupoActTodos = New System.Windows.Forms.GroupBox()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.CboTipoEstado = New System.Windows.Forms.ComboBox()
        Me.LabelEstadoActual = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.cboTaller = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboUnidad = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboEstado = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        CType(Me.DataGridViewTodosPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grupoActTodos.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblOpcion
        '
        Me.lblOpcion.BackColor = System.Drawing.Color.DarkOrange
        Me.lblOpcion.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpcion.ForeColor = System.Drawing.Color.White
        Me.lblOpcion.Location = New System.Drawing.Point(0, -1)
        Me.lblOpcion.Name = "lblOpcion"
        Me.lblOpcion.Size = New System.Drawing.Size(1068, 57)
        Me.lblOpcion.TabIndex = 4
        Me.lblOpcion.Text = "ACTUALIZACION ESTADO PEDIDOS"
        Me.lblOpcion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DataGridViewTodosPedidos
        '
        Me.DataGridViewTodosPedidos.AllowUserToAddRows = False
        Me.DataGridViewTodosPedidos.AllowUserToDeleteRows = False
        Me.DataGridViewTodosPedidos.AllowUserToOrderColumns = True
        Me.DataGridViewTodosPedidos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewTodosPedidos.Location = New System.Drawing.Point(16, 143)
        Me.DataGridViewTodosPedidos.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridViewTodosPedidos.Name = "DataGridViewTodosPedidos"
        Me.DataGridViewTodosPedidos.ReadOnly = True
        Me.DataGridViewTodosPedidos.RowHeadersVisible = False
        Me.DataGridViewTodosPedidos.RowHeadersWidth = 51
        Me.DataGridViewTodosPedidos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewTodosPedidos.Size = New System.Drawing.Size(1035, 396)
        Me.DataGridViewTodosPedidos.TabIndex = 47
        '
        'grupoActTodos
        '
        Me.grupoActTodos.BackColor = System.Drawing.Color.DarkOrange
        Me.grupoActTodos.Controls.Add(Me.btnAceptar)
        Me.grupoActTodos.Controls.Add(Me.CboTipoEstado)
        Me.grupoActTodos.Controls.Add(Me.LabelEstadoActual)
        Me.grupoActTodos.Controls.Add(Me.Label1)
        Me.grupoActTodos.Controls.Add(Me.Label5)
        Me.grupoActTodos.Controls.Add(Me.btnCancelar)
        Me.grupoActTodos.Location = New System.Drawing.Point(320, 183)
        Me.grupoActTodos.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grupoActTodos.Name = "grupoActTodos"
        Me.grupoActTodos.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grupoActTodos.Size = New System.Drawing.Size(468, 182)
        Me.grupoActTodos.TabIndex = 48
        Me.grupoActTodos.TabStop = False
        Me.grupoActTodos.Text = "Actualizacion Estado"
        Me.grupoActTodos.Visible = False
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(91, 137)
        Me.btnAceptar.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(101, 41)
        Me.btnAceptar.TabIndex = 43
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.UseVisualStyleBackColor = True
        '
        'CboTipoEstado
        '
        Me.CboTipoEstado.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboTipoEstado.FormattingEnabled = True
        Me.CboTipoEstado.Location = New System.Drawing.Point(253, 62)
        Me.CboTipoEstado.Margin = New System.Windows.Forms.Padding(4)
        Me.CboTipoEstado.Name = "CboTipoEstado"
        Me.CboTipoEstado.Size = New System.Drawing.Size(191, 28)
        Me.CboTipoEstado.TabIndex = 42
        '
        'LabelEstadoActual
        '
        Me.LabelEstadoActual.AutoSize = True
        Me.LabelEstadoActual.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEstadoActual.ForeColor = System.Drawing.Color.DarkBlue
        Me.LabelEstadoActual.Location = New System.Drawing.Point(11, 62)
        Me.LabelEstadoActual.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelEstadoActual.Name = "LabelEstadoActual"
        Me.LabelEstadoActual.Size = New System.Drawing.Size(0, 20)
        Me.LabelEstadoActual.TabIndex = 19
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(249, 27)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(175, 20)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "ESTADO PROXIMO"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(11, 27)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(162, 20)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "ESTADO ACTUAL"
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(253, 137)
        Me.btnCancelar.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(101, 41)
        Me.btnCancelar.TabIndex = 1
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.UseVisualStyleBackColor = True
        '
        'cboTaller
        '
        Me.cboTaller.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTaller.FormattingEnabled = True
        Me.cboTaller.Location = New System.Drawing.Point(16, 89)
        Me.cboTaller.Margin = New System.Windows.Forms.Padding(4)
        Me.cboTaller.Name = "cboTaller"
        Me.cboTaller.Size = New System.Drawing.Size(221, 28)
        Me.cboTaller.TabIndex = 50
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(13, 64)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 20)
        Me.Label2.TabIndex = 49
        Me.Label2.Text = "TALLER"
        '
        'cboUnidad
        '
        Me.cboUnidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboUnidad.FormattingEnabled = True
        Me.cboUnidad.Location = New System.Drawing.Point(289, 89)
        Me.cboUnidad.Margin = New System.Windows.Forms.Padding(4)
        Me.cboUnidad.Name = "cboUnidad"
        Me.cboUnidad.Size = New System.Drawing.Size(221, 28)
        Me.cboUnidad.TabIndex = 52
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(287, 64)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 20)
        Me.Label3.TabIndex = 51
        Me.Label3.Text = "UNIDAD"
        '
        'cboEstado
        '
        Me.cboEstado.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEstado.FormattingEnabled = True
        Me.cboEstado.Location = New System.Drawing.Point(565, 89)
        Me.cboEstado.Margin = New System.Windows.Forms.Padding(4)
        Me.cboEstado.Name = "cboEstado"
        Me.cboEstado.Size = New System.Drawing.Size(221, 28)
        Me.cboEstado.TabIndex = 54
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(563, 64)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 20)
        Me.Label4.TabIndex = 53
        Me.Label4.Text = "ESTADO"
        '
        'FrmActualizacionEstadoPedidos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1067, 554)
        Me.Controls.Add(Me.cboEstado)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cboUnidad)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cboTaller)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.grupoActTodos)
        Me.Controls.Add(Me.DataGridViewTodosPedidos)
        Me.Controls.Add(Me.lblOpcion)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmActualizacionEstadoPedidos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmActualizacionEstadoPedidos"
        CType(Me.DataGridViewTodosPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grupoActTodos.ResumeLayout(False)
        Me.grupoActTodos.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblOpcion As Label
    Friend WithEvents DataGridViewTodosPedidos As DataGridView
    Friend WithEvents grupoActTodos As GroupBox
    Friend WithEvents btnCancelar As Button
    Friend WithEvents Label5 As Label
    Friend WithEvents LabelEstadoActual As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents CboTipoEstado As ComboBox
    Friend WithEvents btnAceptar As Button
    Friend WithEvents cboTaller As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents cboUnidad As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents cboEstado As ComboBox
    Friend WithEvents Label4 As Label
End Class
