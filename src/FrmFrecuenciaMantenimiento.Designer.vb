<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmFrecuenciaMantenimiento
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
        Me.DgvBuses = New System.Windows.Forms.DataGridView()
        Me.BtnSemaforo = New System.Windows.Forms.Button()
        Me.BtnHistorico = New System.Windows.Forms.Button()
        Me.BtnVencimientos = New System.Windows.Forms.Button()
        Me.BtnCerrar = New System.Windows.Forms.Button()
        CType(Me.DgvBuses, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.DarkBlue
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(704, 36)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "CONTROL MANTENIMIENTO POR KILOMETRAJE"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DgvBuses
        '
        Me.DgvBuses.AllowUserToAddRows = False
        Me.DgvBuses.AllowUserToDeleteRows = False
        Me.DgvBuses.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvBuses.Location = New System.Drawing.Point(12, 45)
        Me.DgvBuses.MultiSelect = False
        Me.DgvBuses.Name = "DgvBuses"
        Me.DgvBuses.ReadOnly = True
        Me.DgvBuses.RowHeadersWidth = 51
        Me.DgvBuses.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvBuses.Size = New System.Drawing.Size(520, 390)
        Me.DgvBuses.TabIndex = 1
        '
        'BtnSemaforo
        '
        Me.BtnSemaforo.Location = New System.Drawing.Point(545, 45)
        Me.BtnSemaforo.Name = "BtnSemaforo"
        Me.BtnSemaforo.Size = New System.Drawing.Size(145, 40)
        Me.BtnSemaforo.TabIndex = 2
        Me.BtnSemaforo.Text = "Semáforo Mantenimiento"
        Me.BtnSemaforo.UseVisualStyleBackColor = True
        '
        'BtnHistorico
        '
        Me.BtnHistorico.Location = New System.Drawing.Point(545, 95)
        Me.BtnHistorico.Name = "BtnHistorico"
        Me.BtnHistorico.Size = New System.Drawing.Size(145, 40)
        Me.BtnHistorico.TabIndex = 3
        Me.BtnHistorico.Text = "Histórico Mant. x Unidad"
        Me.BtnHistorico.UseVisualStyleBackColor = True
        '
        'BtnVencimientos
        '
        Me.BtnVencimientos.Location = New System.Drawing.Point(545, 145)
        Me.BtnVencimientos.Name = "BtnVencimientos"
        Me.BtnVencimientos.Size = New System.Drawing.Size(145, 40)
        Me.BtnVencimientos.TabIndex = 4
        Me.BtnVencimientos.Text = "Vencimiento de Mantenimientos"
        Me.BtnVencimientos.UseVisualStyleBackColor = True
        '
        'BtnCerrar
        '
        Me.BtnCerrar.Location = New System.Drawing.Point(545, 395)
        Me.BtnCerrar.Name = "BtnCerrar"
        Me.BtnCerrar.Size = New System.Drawing.Size(145, 40)
        Me.BtnCerrar.TabIndex = 5
        Me.BtnCerrar.Text = "&Cerrar"
        Me.BtnCerrar.UseVisualStyleBackColor = True
        '
        'FrmFrecuenciaMantenimiento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(704, 447)
        Me.Controls.Add(Me.BtnCerrar)
        Me.Controls.Add(Me.BtnVencimientos)
        Me.Controls.Add(Me.BtnHistorico)
        Me.Controls.Add(Me.BtnSemaforo)
        Me.Controls.Add(Me.DgvBuses)
        Me.Controls.Add(Me.Label1)
        Me.Name = "FrmFrecuenciaMantenimiento"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Control Mantenimiento"
        CType(Me.DgvBuses, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DgvBuses As System.Windows.Forms.DataGridView
    Friend WithEvents BtnSemaforo As System.Windows.Forms.Button
    Friend WithEvents BtnHistorico As System.Windows.Forms.Button
    Friend WithEvents BtnVencimientos As System.Windows.Forms.Button
    Friend WithEvents BtnCerrar As System.Windows.Forms.Button
End Class
