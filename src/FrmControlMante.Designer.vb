<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmControlMante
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
        Me.LblTitulo = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CboUnidad = New System.Windows.Forms.ComboBox()
        Me.BtnVer = New System.Windows.Forms.Button()
        Me.DgvMonitor = New System.Windows.Forms.DataGridView()
        Me.BtnCerrar = New System.Windows.Forms.Button()
        Me.LblTotal = New System.Windows.Forms.Label()
        CType(Me.DgvMonitor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblTitulo
        '
        Me.LblTitulo.BackColor = System.Drawing.Color.DarkBlue
        Me.LblTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo.ForeColor = System.Drawing.Color.White
        Me.LblTitulo.Location = New System.Drawing.Point(0, 0)
        Me.LblTitulo.Name = "LblTitulo"
        Me.LblTitulo.Size = New System.Drawing.Size(700, 36)
        Me.LblTitulo.TabIndex = 0
        Me.LblTitulo.Text = "CONTROL MONITOR DE MANTENIMIENTO (MM)"
        Me.LblTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 53)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Unidad :"
        '
        'CboUnidad
        '
        Me.CboUnidad.FormattingEnabled = True
        Me.CboUnidad.Location = New System.Drawing.Point(67, 49)
        Me.CboUnidad.Name = "CboUnidad"
        Me.CboUnidad.Size = New System.Drawing.Size(100, 21)
        Me.CboUnidad.TabIndex = 2
        '
        'BtnVer
        '
        Me.BtnVer.Location = New System.Drawing.Point(175, 44)
        Me.BtnVer.Name = "BtnVer"
        Me.BtnVer.Size = New System.Drawing.Size(80, 30)
        Me.BtnVer.TabIndex = 3
        Me.BtnVer.Text = "&Ver"
        Me.BtnVer.UseVisualStyleBackColor = True
        '
        'DgvMonitor
        '
        Me.DgvMonitor.AllowUserToAddRows = False
        Me.DgvMonitor.AllowUserToDeleteRows = False
        Me.DgvMonitor.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvMonitor.Location = New System.Drawing.Point(12, 84)
        Me.DgvMonitor.Name = "DgvMonitor"
        Me.DgvMonitor.ReadOnly = True
        Me.DgvMonitor.RowHeadersWidth = 51
        Me.DgvMonitor.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvMonitor.Size = New System.Drawing.Size(676, 346)
        Me.DgvMonitor.TabIndex = 4
        '
        'BtnCerrar
        '
        Me.BtnCerrar.Location = New System.Drawing.Point(598, 438)
        Me.BtnCerrar.Name = "BtnCerrar"
        Me.BtnCerrar.Size = New System.Drawing.Size(90, 32)
        Me.BtnCerrar.TabIndex = 5
        Me.BtnCerrar.Text = "&Cerrar"
        Me.BtnCerrar.UseVisualStyleBackColor = True
        '
        'LblTotal
        '
        Me.LblTotal.AutoSize = True
        Me.LblTotal.Location = New System.Drawing.Point(12, 448)
        Me.LblTotal.Name = "LblTotal"
        Me.LblTotal.Size = New System.Drawing.Size(150, 13)
        Me.LblTotal.TabIndex = 6
        Me.LblTotal.Text = "Cantidad de Registros: 0"
        '
        'FrmControlMante
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(700, 480)
        Me.Controls.Add(Me.LblTotal)
        Me.Controls.Add(Me.BtnCerrar)
        Me.Controls.Add(Me.DgvMonitor)
        Me.Controls.Add(Me.BtnVer)
        Me.Controls.Add(Me.CboUnidad)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LblTitulo)
        Me.Name = "FrmControlMante"
        Me.Text = "CONTROL MONITOR DE MANTENIMIENTO (MM)"
        CType(Me.DgvMonitor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblTitulo As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CboUnidad As System.Windows.Forms.ComboBox
    Friend WithEvents BtnVer As System.Windows.Forms.Button
    Friend WithEvents DgvMonitor As System.Windows.Forms.DataGridView
    Friend WithEvents BtnCerrar As System.Windows.Forms.Button
    Friend WithEvents LblTotal As System.Windows.Forms.Label
End Class
