<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmControlProfundidadLlantas
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboUnidad = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnBuscar = New System.Windows.Forms.Button()
        Me.DataGridViewProfundidad = New System.Windows.Forms.DataGridView()
        Me.DataGridViewHistorial = New System.Windows.Forms.DataGridView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnAgregar = New System.Windows.Forms.Button()
        CType(Me.DataGridViewProfundidad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewHistorial, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.Label1.Size = New System.Drawing.Size(1254, 50)
        Me.Label1.TabIndex = 76
        Me.Label1.Text = "CONTROL PROFUNDIDAD LLANTAS"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cboUnidad
        '
        Me.cboUnidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboUnidad.FormattingEnabled = True
        Me.cboUnidad.Location = New System.Drawing.Point(13, 89)
        Me.cboUnidad.Margin = New System.Windows.Forms.Padding(4)
        Me.cboUnidad.Name = "cboUnidad"
        Me.cboUnidad.Size = New System.Drawing.Size(175, 28)
        Me.cboUnidad.TabIndex = 89
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(9, 65)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 20)
        Me.Label4.TabIndex = 88
        Me.Label4.Text = "UNIDAD"
        '
        'btnBuscar
        '
        Me.btnBuscar.Location = New System.Drawing.Point(205, 75)
        Me.btnBuscar.Margin = New System.Windows.Forms.Padding(4)
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(108, 42)
        Me.btnBuscar.TabIndex = 90
        Me.btnBuscar.Text = "Buscar"
        Me.btnBuscar.UseVisualStyleBackColor = True
        '
        'DataGridViewProfundidad
        '
        Me.DataGridViewProfundidad.AllowUserToAddRows = False
        Me.DataGridViewProfundidad.AllowUserToDeleteRows = False
        Me.DataGridViewProfundidad.AllowUserToOrderColumns = True
        Me.DataGridViewProfundidad.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewProfundidad.Location = New System.Drawing.Point(13, 125)
        Me.DataGridViewProfundidad.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridViewProfundidad.Name = "DataGridViewProfundidad"
        Me.DataGridViewProfundidad.ReadOnly = True
        Me.DataGridViewProfundidad.RowHeadersVisible = False
        Me.DataGridViewProfundidad.RowHeadersWidth = 51
        Me.DataGridViewProfundidad.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewProfundidad.Size = New System.Drawing.Size(629, 425)
        Me.DataGridViewProfundidad.TabIndex = 117
        '
        'DataGridViewHistorial
        '
        Me.DataGridViewHistorial.AllowUserToAddRows = False
        Me.DataGridViewHistorial.AllowUserToDeleteRows = False
        Me.DataGridViewHistorial.AllowUserToOrderColumns = True
        Me.DataGridViewHistorial.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewHistorial.Location = New System.Drawing.Point(674, 125)
        Me.DataGridViewHistorial.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridViewHistorial.Name = "DataGridViewHistorial"
        Me.DataGridViewHistorial.ReadOnly = True
        Me.DataGridViewHistorial.RowHeadersVisible = False
        Me.DataGridViewHistorial.RowHeadersWidth = 51
        Me.DataGridViewHistorial.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewHistorial.Size = New System.Drawing.Size(569, 425)
        Me.DataGridViewHistorial.TabIndex = 118
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(668, 85)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(170, 32)
        Me.Label2.TabIndex = 119
        Me.Label2.Text = "HISTORIAL"
        '
        'btnAgregar
        '
        Me.btnAgregar.Enabled = False
        Me.btnAgregar.Location = New System.Drawing.Point(471, 75)
        Me.btnAgregar.Margin = New System.Windows.Forms.Padding(4)
        Me.btnAgregar.Name = "btnAgregar"
        Me.btnAgregar.Size = New System.Drawing.Size(171, 42)
        Me.btnAgregar.TabIndex = 120
        Me.btnAgregar.Text = "Agregar profundidades"
        Me.btnAgregar.UseVisualStyleBackColor = True
        '
        'FrmControlProfundidadLlantas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1254, 563)
        Me.Controls.Add(Me.btnAgregar)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DataGridViewHistorial)
        Me.Controls.Add(Me.DataGridViewProfundidad)
        Me.Controls.Add(Me.btnBuscar)
        Me.Controls.Add(Me.cboUnidad)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Name = "FrmControlProfundidadLlantas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmControlProfundidadLlantas"
        CType(Me.DataGridViewProfundidad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewHistorial, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents cboUnidad As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents btnBuscar As Button
    Friend WithEvents DataGridViewProfundidad As DataGridView
    Friend WithEvents DataGridViewHistorial As DataGridView
    Friend WithEvents Label2 As Label
    Friend WithEvents btnAgregar As Button
End Class
