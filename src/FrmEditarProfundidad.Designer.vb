<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEditarProfundidad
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
        Me.DataGridViewProfundidadEditar = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnEditar = New System.Windows.Forms.Button()
        CType(Me.DataGridViewProfundidadEditar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridViewProfundidadEditar
        '
        Me.DataGridViewProfundidadEditar.AllowUserToAddRows = False
        Me.DataGridViewProfundidadEditar.AllowUserToDeleteRows = False
        Me.DataGridViewProfundidadEditar.AllowUserToOrderColumns = True
        Me.DataGridViewProfundidadEditar.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewProfundidadEditar.Location = New System.Drawing.Point(6, 63)
        Me.DataGridViewProfundidadEditar.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridViewProfundidadEditar.Name = "DataGridViewProfundidadEditar"
        Me.DataGridViewProfundidadEditar.RowHeadersVisible = False
        Me.DataGridViewProfundidadEditar.RowHeadersWidth = 51
        Me.DataGridViewProfundidadEditar.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewProfundidadEditar.Size = New System.Drawing.Size(796, 395)
        Me.DataGridViewProfundidadEditar.TabIndex = 118
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Yellow
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(815, 50)
        Me.Label1.TabIndex = 119
        Me.Label1.Text = "EDITAR PROFUNDIDADES"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'btnEditar
        '
        Me.btnEditar.Location = New System.Drawing.Point(6, 470)
        Me.btnEditar.Margin = New System.Windows.Forms.Padding(4)
        Me.btnEditar.Name = "btnEditar"
        Me.btnEditar.Size = New System.Drawing.Size(118, 47)
        Me.btnEditar.TabIndex = 120
        Me.btnEditar.Text = "GUARDAR"
        Me.btnEditar.UseVisualStyleBackColor = True
        '
        'FrmEditarProfundidad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(815, 526)
        Me.Controls.Add(Me.btnEditar)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DataGridViewProfundidadEditar)
        Me.Name = "FrmEditarProfundidad"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmEditarProfundidad"
        CType(Me.DataGridViewProfundidadEditar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DataGridViewProfundidadEditar As DataGridView
    Friend WithEvents Label1 As Label
    Friend WithEvents btnEditar As Button
End Class
