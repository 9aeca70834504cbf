<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmHistoricoMantxBus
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
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DataGridViewM = New System.Windows.Forms.DataGridView()
        Me.M = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelUnidad = New System.Windows.Forms.Label()
        Me.DataGridViewKm = New System.Windows.Forms.DataGridView()
        Me.Mes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Anio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewC1 = New System.Windows.Forms.DataGridView()
        Me.C1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewC2 = New System.Windows.Forms.DataGridView()
        Me.C2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cboMes = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboAño = New System.Windows.Forms.ComboBox()
        CType(Me.DataGridViewM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewKm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewC1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewC2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridViewM
        '
        Me.DataGridViewM.AllowUserToAddRows = False
        Me.DataGridViewM.AllowUserToDeleteRows = False
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewM.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewM.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewM.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.M})
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewM.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewM.Location = New System.Drawing.Point(12, 81)
        Me.DataGridViewM.Name = "DataGridViewM"
        Me.DataGridViewM.RowHeadersVisible = False
        Me.DataGridViewM.Size = New System.Drawing.Size(155, 357)
        Me.DataGridViewM.TabIndex = 1
        '
        'M
        '
        Me.M.DataPropertyName = "M"
        Me.M.HeaderText = "M"
        Me.M.Name = "M"
        Me.M.ReadOnly = True
        Me.M.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.M.Width = 150
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(800, 55)
        Me.Label1.TabIndex = 74
        Me.Label1.Text = "HISTORICO MANTENIMIENTO x KM"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'LabelUnidad
        '
        Me.LabelUnidad.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelUnidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUnidad.ForeColor = System.Drawing.Color.Gray
        Me.LabelUnidad.Location = New System.Drawing.Point(573, 0)
        Me.LabelUnidad.Name = "LabelUnidad"
        Me.LabelUnidad.Size = New System.Drawing.Size(168, 55)
        Me.LabelUnidad.TabIndex = 75
        Me.LabelUnidad.Text = "UNIDAD: 100"
        Me.LabelUnidad.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'DataGridViewKm
        '
        Me.DataGridViewKm.AllowUserToAddRows = False
        Me.DataGridViewKm.AllowUserToDeleteRows = False
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewKm.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewKm.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewKm.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Mes, Me.Anio, Me.KM})
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewKm.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewKm.Location = New System.Drawing.Point(524, 108)
        Me.DataGridViewKm.Name = "DataGridViewKm"
        Me.DataGridViewKm.RowHeadersVisible = False
        Me.DataGridViewKm.Size = New System.Drawing.Size(264, 330)
        Me.DataGridViewKm.TabIndex = 77
        '
        'Mes
        '
        Me.Mes.DataPropertyName = "Mes"
        Me.Mes.HeaderText = "Mes"
        Me.Mes.Name = "Mes"
        Me.Mes.ReadOnly = True
        Me.Mes.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Mes.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Mes.Width = 80
        '
        'Anio
        '
        Me.Anio.DataPropertyName = "Anio"
        Me.Anio.HeaderText = "Año"
        Me.Anio.Name = "Anio"
        Me.Anio.ReadOnly = True
        Me.Anio.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Anio.Width = 60
        '
        'KM
        '
        Me.KM.DataPropertyName = "KM"
        Me.KM.HeaderText = "KM recorrido"
        Me.KM.Name = "KM"
        Me.KM.ReadOnly = True
        Me.KM.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.KM.Width = 90
        '
        'DataGridViewC1
        '
        Me.DataGridViewC1.AllowUserToAddRows = False
        Me.DataGridViewC1.AllowUserToDeleteRows = False
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewC1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewC1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewC1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.C1})
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewC1.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewC1.Location = New System.Drawing.Point(182, 81)
        Me.DataGridViewC1.Name = "DataGridViewC1"
        Me.DataGridViewC1.RowHeadersVisible = False
        Me.DataGridViewC1.Size = New System.Drawing.Size(155, 357)
        Me.DataGridViewC1.TabIndex = 78
        '
        'C1
        '
        Me.C1.DataPropertyName = "C1"
        Me.C1.HeaderText = "C1"
        Me.C1.Name = "C1"
        Me.C1.ReadOnly = True
        Me.C1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.C1.Width = 150
        '
        'DataGridViewC2
        '
        Me.DataGridViewC2.AllowUserToAddRows = False
        Me.DataGridViewC2.AllowUserToDeleteRows = False
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewC2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewC2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewC2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.C2})
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewC2.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewC2.Location = New System.Drawing.Point(353, 81)
        Me.DataGridViewC2.Name = "DataGridViewC2"
        Me.DataGridViewC2.RowHeadersVisible = False
        Me.DataGridViewC2.Size = New System.Drawing.Size(155, 357)
        Me.DataGridViewC2.TabIndex = 79
        '
        'C2
        '
        Me.C2.DataPropertyName = "C2"
        Me.C2.HeaderText = "C2"
        Me.C2.Name = "C2"
        Me.C2.ReadOnly = True
        Me.C2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.C2.Width = 150
        '
        'cboMes
        '
        Me.cboMes.FormattingEnabled = True
        Me.cboMes.Location = New System.Drawing.Point(524, 81)
        Me.cboMes.Name = "cboMes"
        Me.cboMes.Size = New System.Drawing.Size(138, 21)
        Me.cboMes.TabIndex = 80
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(521, 61)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(109, 17)
        Me.Label5.TabIndex = 81
        Me.Label5.Text = "MES (DESDE)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(686, 61)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 17)
        Me.Label2.TabIndex = 82
        Me.Label2.Text = "AÑO (DESDE)"
        '
        'cboAño
        '
        Me.cboAño.FormattingEnabled = True
        Me.cboAño.Location = New System.Drawing.Point(689, 81)
        Me.cboAño.Name = "cboAño"
        Me.cboAño.Size = New System.Drawing.Size(99, 21)
        Me.cboAño.TabIndex = 83
        '
        'FrmHistoricoMantxBus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.cboAño)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cboMes)
        Me.Controls.Add(Me.DataGridViewC2)
        Me.Controls.Add(Me.DataGridViewC1)
        Me.Controls.Add(Me.DataGridViewKm)
        Me.Controls.Add(Me.LabelUnidad)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DataGridViewM)
        Me.Name = "FrmHistoricoMantxBus"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmHistoricoMantxBus"
        CType(Me.DataGridViewM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewKm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewC1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewC2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DataGridViewM As DataGridView
    Friend WithEvents Label1 As Label
    Friend WithEvents LabelUnidad As Label
    Friend WithEvents DataGridViewKm As DataGridView
    Friend WithEvents M As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewC1 As DataGridView
    Friend WithEvents C1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewC2 As DataGridView
    Friend WithEvents C2 As DataGridViewTextBoxColumn
    Friend WithEvents cboMes As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents cboAño As ComboBox
    Friend WithEvents Mes As DataGridViewTextBoxColumn
    Friend WithEvents Anio As DataGridViewTextBoxColumn
    Friend WithEvents KM As DataGridViewTextBoxColumn
End Class
