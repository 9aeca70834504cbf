<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Prueba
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
        Me.DgvOts = New System.Windows.Forms.DataGridView()
        Me.NroOT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaApertura = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoMante = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bus_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Placa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Comentario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Diagnostico = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LocalTaller = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Modelo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Estado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button1 = New System.Windows.Forms.Button()
        CType(Me.DgvOts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DgvOts
        '
        Me.DgvOts.AllowUserToAddRows = False
        Me.DgvOts.AllowUserToDeleteRows = False
        Me.DgvOts.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvOts.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NroOT, Me.FechaApertura, Me.TipoMante, Me.bus_id, Me.Unidad, Me.Placa, Me.Comentario, Me.Diagnostico, Me.LocalTaller, Me.Modelo, Me.Estado})
        Me.DgvOts.Location = New System.Drawing.Point(12, 56)
        Me.DgvOts.Name = "DgvOts"
        Me.DgvOts.ReadOnly = True
        Me.DgvOts.RowHeadersVisible = False
        Me.DgvOts.RowHeadersWidth = 51
        Me.DgvOts.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvOts.Size = New System.Drawing.Size(677, 354)
        Me.DgvOts.TabIndex = 1
        '
        'NroOT
        '
        Me.NroOT.DataPropertyName = "NroOt"
        Me.NroOT.HeaderText = "Nº OT"
        Me.NroOT.MinimumWidth = 6
        Me.NroOT.Name = "NroOT"
        Me.NroOT.ReadOnly = True
        Me.NroOT.Width = 70
        '
        'FechaApertura
        '
        Me.FechaApertura.DataPropertyName = "FechaIng"
        Me.FechaApertura.HeaderText = "FechaApertura"
        Me.FechaApertura.MinimumWidth = 6
        Me.FechaApertura.Name = "FechaApertura"
        Me.FechaApertura.ReadOnly = True
        Me.FechaApertura.Width = 125
        '
        'TipoMante
        '
        Me.TipoMante.DataPropertyName = "TipoMan"
        Me.TipoMante.HeaderText = "TipoMante"
        Me.TipoMante.MinimumWidth = 6
        Me.TipoMante.Name = "TipoMante"
        Me.TipoMante.ReadOnly = True
        Me.TipoMante.Width = 125
        '
        'bus_id
        '
        Me.bus_id.DataPropertyName = "bus_id"
        Me.bus_id.HeaderText = "busid"
        Me.bus_id.MinimumWidth = 2
        Me.bus_id.Name = "bus_id"
        Me.bus_id.ReadOnly = True
        Me.bus_id.Width = 2
        '
        'Unidad
        '
        Me.Unidad.DataPropertyName = "Bus"
        Me.Unidad.HeaderText = "Unidad"
        Me.Unidad.MinimumWidth = 6
        Me.Unidad.Name = "Unidad"
        Me.Unidad.ReadOnly = True
        Me.Unidad.Width = 50
        '
        'Placa
        '
        Me.Placa.DataPropertyName = "Placa"
        Me.Placa.HeaderText = "Placa"
        Me.Placa.MinimumWidth = 6
        Me.Placa.Name = "Placa"
        Me.Placa.ReadOnly = True
        Me.Placa.Width = 60
        '
        'Comentario
        '
        Me.Comentario.DataPropertyName = "comentario"
        Me.Comentario.HeaderText = "Comentario"
        Me.Comentario.MinimumWidth = 6
        Me.Comentario.Name = "Comentario"
        Me.Comentario.ReadOnly = True
        Me.Comentario.Width = 180
        '
        'Diagnostico
        '
        Me.Diagnostico.DataPropertyName = "diagnostico"
        Me.Diagnostico.HeaderText = "Diagnostico"
        Me.Diagnostico.MinimumWidth = 6
        Me.Diagnostico.Name = "Diagnostico"
        Me.Diagnostico.ReadOnly = True
        Me.Diagnostico.Width = 180
        '
        'LocalTaller
        '
        Me.LocalTaller.DataPropertyName = "Taller"
        Me.LocalTaller.HeaderText = "Local/Taller"
        Me.LocalTaller.MinimumWidth = 6
        Me.LocalTaller.Name = "LocalTaller"
        Me.LocalTaller.ReadOnly = True
        Me.LocalTaller.Width = 125
        '
        'Modelo
        '
        Me.Modelo.DataPropertyName = "Modelo"
        Me.Modelo.HeaderText = "Modelo"
        Me.Modelo.MinimumWidth = 2
        Me.Modelo.Name = "Modelo"
        Me.Modelo.ReadOnly = True
        Me.Modelo.Width = 2
        '
        'Estado
        '
        Me.Estado.DataPropertyName = "estado"
        Me.Estado.HeaderText = "Estado"
        Me.Estado.MinimumWidth = 6
        Me.Estado.Name = "Estado"
        Me.Estado.ReadOnly = True
        Me.Estado.Width = 125
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(593, 13)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Prueba
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.DgvOts)
        Me.Name = "Prueba"
        Me.Text = "Prueba"
        CType(Me.DgvOts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DgvOts As DataGridView
    Friend WithEvents NroOT As DataGridViewTextBoxColumn
    Friend WithEvents FechaApertura As DataGridViewTextBoxColumn
    Friend WithEvents TipoMante As DataGridViewTextBoxColumn
    Friend WithEvents bus_id As DataGridViewTextBoxColumn
    Friend WithEvents Unidad As DataGridViewTextBoxColumn
    Friend WithEvents Placa As DataGridViewTextBoxColumn
    Friend WithEvents Comentario As DataGridViewTextBoxColumn
    Friend WithEvents Diagnostico As DataGridViewTextBoxColumn
    Friend WithEvents LocalTaller As DataGridViewTextBoxColumn
    Friend WithEvents Modelo As DataGridViewTextBoxColumn
    Friend WithEvents Estado As DataGridViewTextBoxColumn
    Friend WithEvents Button1 As Button
End Class
