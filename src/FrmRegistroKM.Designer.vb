<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRegistroKM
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
   Private Sub InitializeComponent()
        Me.DgvRegKM = New System.Windows.Forms.DataGridView()
        Me.Placa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KM_Actual = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sede = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Cliente = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.KM_Anterior = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LstSede = New System.Windows.Forms.ListBox()
        Me.LstCcosto = New System.Windows.Forms.ListBox()
        Me.DptFecReg = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.DgvRegistados = New System.Windows.Forms.DataGridView()
        Me.ckm_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Placa2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KMActual2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LstPlaca = New System.Windows.Forms.ListBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Lblidckm = New System.Windows.Forms.Label()
        Me.LblPlaca = New System.Windows.Forms.Label()
        Me.TxtKMActual = New System.Windows.Forms.TextBox()
        Me.Button4 = New System.Windows.Forms.Button()
        CType(Me.DgvRegKM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvRegistados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DgvRegKM
        '
        Me.DgvRegKM.AllowUserToOrderColumns = True
        Me.DgvRegKM.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvRegKM.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Placa, Me.KM_Actual, Me.Sede, Me.Cliente, Me.KM_Anterior})
        Me.DgvRegKM.Location = New System.Drawing.Point(13, 43)
        Me.DgvRegKM.Margin = New System.Windows.Forms.Padding(4)
        Me.DgvRegKM.Name = "DgvRegKM"
        Me.DgvRegKM.RowHeadersVisible = False
        Me.DgvRegKM.RowHeadersWidth = 51
        Me.DgvRegKM.Size = New System.Drawing.Size(740, 445)
        Me.DgvRegKM.TabIndex = 3
        '
        'Placa
        '
        Me.Placa.HeaderText = "Placa"
        Me.Placa.MinimumWidth = 6
        Me.Placa.Name = "Placa"
        Me.Placa.Width = 120
        '
        'KM_Actual
        '
        Me.KM_Actual.HeaderText = "KM Actual"
        Me.KM_Actual.MinimumWidth = 6
        Me.KM_Actual.Name = "KM_Actual"
        Me.KM_Actual.Width = 120
        '
        'Sede
        '
        Me.Sede.HeaderText = "Sede"
        Me.Sede.MinimumWidth = 6
        Me.Sede.Name = "Sede"
        Me.Sede.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Sede.Width = 150
        '
        'Cliente
        '
        Me.Cliente.HeaderText = "Cliente"
        Me.Cliente.MinimumWidth = 6
        Me.Cliente.Name = "Cliente"
        Me.Cliente.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Cliente.Width = 200
        '
        'KM_Anterior
        '
        Me.KM_Anterior.HeaderText = "KM Anterior"
        Me.KM_Anterior.MinimumWidth = 6
        Me.KM_Anterior.Name = "KM_Anterior"
        Me.KM_Anterior.Width = 120
        '
        'LstSede
        '
        Me.LstSede.FormattingEnabled = True
        Me.LstSede.ItemHeight = 20
        Me.LstSede.Location = New System.Drawing.Point(12, 495)
        Me.LstSede.Name = "LstSede"
        Me.LstSede.Size = New System.Drawing.Size(152, 244)
        Me.LstSede.TabIndex = 4
        '
        'LstCcosto
        '
        Me.LstCcosto.FormattingEnabled = True
        Me.LstCcosto.ItemHeight = 20
        Me.LstCcosto.Location = New System.Drawing.Point(171, 495)
        Me.LstCcosto.Name = "LstCcosto"
        Me.LstCcosto.Size = New System.Drawing.Size(203, 244)
        Me.LstCcosto.TabIndex = 5
        '
        'DptFecReg
        '
        Me.DptFecReg.CustomFormat = "dd/MM/yyyy HH:mm:ss"
        Me.DptFecReg.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DptFecReg.Location = New System.Drawing.Point(118, 11)
        Me.DptFecReg.Name = "DptFecReg"
        Me.DptFecReg.Size = New System.Drawing.Size(206, 26)
        Me.DptFecReg.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(99, 20)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Fecha Reg.:"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(639, 6)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(92, 30)
        Me.Button3.TabIndex = 10
        Me.Button3.Text = "Cerrar"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'DgvRegistados
        '
        Me.DgvRegistados.AllowUserToAddRows = False
        Me.DgvRegistados.AllowUserToDeleteRows = False
        Me.DgvRegistados.AllowUserToOrderColumns = True
        Me.DgvRegistados.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvRegistados.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ckm_id, Me.Placa2, Me.KMActual2})
        Me.DgvRegistados.Location = New System.Drawing.Point(755, 43)
        Me.DgvRegistados.Name = "DgvRegistados"
        Me.DgvRegistados.ReadOnly = True
        Me.DgvRegistados.RowHeadersVisible = False
        Me.DgvRegistados.RowHeadersWidth = 51
        Me.DgvRegistados.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvRegistados.Size = New System.Drawing.Size(227, 445)
        Me.DgvRegistados.TabIndex = 11
        '
        'ckm_id
        '
        Me.ckm_id.DataPropertyName = "ckm_id"
        Me.ckm_id.HeaderText = "ckm_id"
        Me.ckm_id.MinimumWidth = 2
        Me.ckm_id.Name = "ckm_id"
        Me.ckm_id.ReadOnly = True
        Me.ckm_id.Width = 2
        '
        'Placa2
        '
        Me.Placa2.DataPropertyName = "Placa"
        Me.Placa2.HeaderText = "Placa"
        Me.Placa2.MinimumWidth = 6
        Me.Placa2.Name = "Placa2"
        Me.Placa2.ReadOnly = True
        Me.Placa2.Width = 125
        '
        'KMActual2
        '
        Me.KMActual2.DataPropertyName = "Medida"
        Me.KMActual2.HeaderText = "KM Actual"
        Me.KMActual2.MinimumWidth = 6
        Me.KMActual2.Name = "KMActual2"
        Me.KMActual2.ReadOnly = True
        Me.KMActual2.Width = 125
        '
        'LstPlaca
        '
        Me.LstPlaca.FormattingEnabled = True
        Me.LstPlaca.ItemHeight = 20
        Me.LstPlaca.Location = New System.Drawing.Point(380, 495)
        Me.LstPlaca.Name = "LstPlaca"
        Me.LstPlaca.Size = New System.Drawing.Size(120, 244)
        Me.LstPlaca.TabIndex = 12
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(506, 6)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(125, 30)
        Me.Button1.TabIndex = 13
        Me.Button1.Text = "Exportar Excel"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(756, 7)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(61, 25)
        Me.Button2.TabIndex = 14
        Me.Button2.Text = "Editar"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Lblidckm
        '
        Me.Lblidckm.AutoSize = True
        Me.Lblidckm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblidckm.Location = New System.Drawing.Point(918, 11)
        Me.Lblidckm.Name = "Lblidckm"
        Me.Lblidckm.Size = New System.Drawing.Size(64, 17)
        Me.Lblidckm.TabIndex = 15
        Me.Lblidckm.Text = "8888888"
        '
        'LblPlaca
        '
        Me.LblPlaca.AutoSize = True
        Me.LblPlaca.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPlaca.Location = New System.Drawing.Point(828, -1)
        Me.LblPlaca.Name = "LblPlaca"
        Me.LblPlaca.Size = New System.Drawing.Size(78, 20)
        Me.LblPlaca.TabIndex = 16
        Me.LblPlaca.Text = "BBB-888"
        '
        'TxtKMActual
        '
        Me.TxtKMActual.Enabled = False
        Me.TxtKMActual.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKMActual.Location = New System.Drawing.Point(823, 18)
        Me.TxtKMActual.Name = "TxtKMActual"
        Me.TxtKMActual.Size = New System.Drawing.Size(77, 24)
        Me.TxtKMActual.TabIndex = 17
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(906, 5)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(74, 25)
        Me.Button4.TabIndex = 18
        Me.Button4.Text = "Actualiza"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'FrmRegistroKM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DodgerBlue
        Me.ClientSize = New System.Drawing.Size(986, 496)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.TxtKMActual)
        Me.Controls.Add(Me.LblPlaca)
        Me.Controls.Add(Me.Lblidckm)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.LstPlaca)
        Me.Controls.Add(Me.DgvRegistados)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DptFecReg)
        Me.Controls.Add(Me.LstCcosto)
        Me.Controls.Add(Me.LstSede)
        Me.Controls.Add(Me.DgvRegKM)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmRegistroKM"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Registro de Kilometraje"
        CType(Me.DgvRegKM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvRegistados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DgvRegKM As DataGridView
    Friend WithEvents LstSede As ListBox
    Friend WithEvents LstCcosto As ListBox
    Friend WithEvents Placa As DataGridViewTextBoxColumn
    Friend WithEvents KM_Actual As DataGridViewTextBoxColumn
    Friend WithEvents Sede As DataGridViewButtonColumn
    Friend WithEvents Cliente As DataGridViewButtonColumn
    Friend WithEvents KM_Anterior As DataGridViewTextBoxColumn
    Friend WithEvents DptFecReg As DateTimePicker
    Friend WithEvents Label1 As Label
    Friend WithEvents Button3 As Button
    Friend WithEvents DgvRegistados As DataGridView
    Friend WithEvents LstPlaca As ListBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Lblidckm As Label
    Friend WithEvents LblPlaca As Label
    Friend WithEvents TxtKMActual As TextBox
    Friend WithEvents ckm_id As DataGridViewTextBoxColumn
    Friend WithEvents Placa2 As DataGridViewTextBoxColumn
    Friend WithEvents KMActual2 As DataGridViewTextBoxColumn
    Friend WithEvents Button4 As Button
End Class
