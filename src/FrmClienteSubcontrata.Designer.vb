<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmClienteSubcontrata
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.CboCliMaster = New System.Windows.Forms.ComboBox()
        Me.CboSubContrata = New System.Windows.Forms.ComboBox()
        Me.BtnAgregar = New System.Windows.Forms.Button()
        Me.DgvSubContrata = New System.Windows.Forms.DataGridView()
        Me.id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClienteMaster = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Estado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BtnCCosto = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LblSubContrata = New System.Windows.Forms.Label()
        Me.LblIdCli = New System.Windows.Forms.Label()
        Me.LblItem = New System.Windows.Forms.Label()
        CType(Me.DgvSubContrata, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CboCliMaster
        '
        Me.CboCliMaster.FormattingEnabled = True
        Me.CboCliMaster.Items.AddRange(New Object() {"Activo", "Inactivo"})
        Me.CboCliMaster.Location = New System.Drawing.Point(89, 39)
        Me.CboCliMaster.Name = "CboCliMaster"
        Me.CboCliMaster.Size = New System.Drawing.Size(208, 21)
        Me.CboCliMaster.TabIndex = 63
        '
        'CboSubContrata
        '
        Me.CboSubContrata.FormattingEnabled = True
        Me.CboSubContrata.Location = New System.Drawing.Point(89, 6)
        Me.CboSubContrata.Name = "CboSubContrata"
        Me.CboSubContrata.Size = New System.Drawing.Size(208, 21)
        Me.CboSubContrata.TabIndex = 57
        '
        'BtnAgregar
        '
        Me.BtnAgregar.Location = New System.Drawing.Point(354, 37)
        Me.BtnAgregar.Name = "BtnAgregar"
        Me.BtnAgregar.Size = New System.Drawing.Size(61, 23)
        Me.BtnAgregar.TabIndex = 62
        Me.BtnAgregar.Text = "Agregar"
        Me.BtnAgregar.UseVisualStyleBackColor = True
        '
        'DgvSubContrata
        '
        Me.DgvSubContrata.AllowUserToAddRows = False
        Me.DgvSubContrata.AllowUserToDeleteRows = False
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgvSubContrata.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DgvSubContrata.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvSubContrata.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id, Me.ClienteMaster, Me.Estado})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgvSubContrata.DefaultCellStyle = DataGridViewCellStyle5
        Me.DgvSubContrata.Location = New System.Drawing.Point(7, 67)
        Me.DgvSubContrata.Name = "DgvSubContrata"
        Me.DgvSubContrata.ReadOnly = True
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgvSubContrata.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DgvSubContrata.RowHeadersVisible = False
        Me.DgvSubContrata.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvSubContrata.Size = New System.Drawing.Size(406, 211)
        Me.DgvSubContrata.TabIndex = 61
        '
        'id
        '
        Me.id.DataPropertyName = "subc_id"
        Me.id.HeaderText = "ID"
        Me.id.Name = "id"
        Me.id.ReadOnly = True
        Me.id.Width = 25
        '
        'ClienteMaster
        '
        Me.ClienteMaster.DataPropertyName = "ClienteMaster"
        Me.ClienteMaster.HeaderText = "ClienteMaster"
        Me.ClienteMaster.Name = "ClienteMaster"
        Me.ClienteMaster.ReadOnly = True
        Me.ClienteMaster.Width = 250
        '
        'Estado
        '
        Me.Estado.DataPropertyName = "Estado"
        Me.Estado.HeaderText = "Estado"
        Me.Estado.Name = "Estado"
        Me.Estado.ReadOnly = True
        Me.Estado.Width = 120
        '
        'BtnCCosto
        '
        Me.BtnCCosto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCCosto.Location = New System.Drawing.Point(301, 37)
        Me.BtnCCosto.Name = "BtnCCosto"
        Me.BtnCCosto.Size = New System.Drawing.Size(51, 23)
        Me.BtnCCosto.TabIndex = 67
        Me.BtnCCosto.Text = "Editar"
        Me.BtnCCosto.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(2, 43)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 13)
        Me.Label2.TabIndex = 60
        Me.Label2.Text = "Empresa Master:"
        '
        'LblSubContrata
        '
        Me.LblSubContrata.AutoSize = True
        Me.LblSubContrata.Location = New System.Drawing.Point(3, 9)
        Me.LblSubContrata.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblSubContrata.Name = "LblSubContrata"
        Me.LblSubContrata.Size = New System.Drawing.Size(75, 13)
        Me.LblSubContrata.TabIndex = 58
        Me.LblSubContrata.Text = "Sub Contrata: "
        '
        'LblIdCli
        '
        Me.LblIdCli.AutoSize = True
        Me.LblIdCli.Location = New System.Drawing.Point(339, 44)
        Me.LblIdCli.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblIdCli.Name = "LblIdCli"
        Me.LblIdCli.Size = New System.Drawing.Size(41, 13)
        Me.LblIdCli.TabIndex = 68
        Me.LblIdCli.Text = "LblIdCli"
        '
        'LblItem
        '
        Me.LblItem.AutoSize = True
        Me.LblItem.Location = New System.Drawing.Point(349, 44)
        Me.LblItem.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblItem.Name = "LblItem"
        Me.LblItem.Size = New System.Drawing.Size(41, 13)
        Me.LblItem.TabIndex = 69
        Me.LblItem.Text = "LblItem"
        '
        'FrmClienteSubcontrata
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 287)
        Me.Controls.Add(Me.BtnCCosto)
        Me.Controls.Add(Me.BtnAgregar)
        Me.Controls.Add(Me.LblItem)
        Me.Controls.Add(Me.LblIdCli)
        Me.Controls.Add(Me.CboCliMaster)
        Me.Controls.Add(Me.CboSubContrata)
        Me.Controls.Add(Me.DgvSubContrata)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LblSubContrata)
        Me.Name = "FrmClienteSubcontrata"
        Me.Text = "FrmClienteSubcontrata"
        CType(Me.DgvSubContrata, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents CboCliMaster As ComboBox
    Friend WithEvents CboSubContrata As ComboBox
    Friend WithEvents BtnAgregar As Button
    Friend WithEvents DgvSubContrata As DataGridView
    Friend WithEvents BtnCCosto As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents LblSubContrata As Label
    Friend WithEvents id As DataGridViewTextBoxColumn
    Friend WithEvents ClienteMaster As DataGridViewTextBoxColumn
    Friend WithEvents Estado As DataGridViewTextBoxColumn
    Friend WithEvents LblIdCli As Label
    Friend WithEvents LblItem As Label
End Class
