<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRepuestoEntregado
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
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.otart_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Fecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.placa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Bus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Numdoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Estado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NroOT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Despachador = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Repuestos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cant = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoInventario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Almacen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Solicita = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.otart_id, Me.Fecha, Me.placa, Me.Bus, Me.Numdoc, Me.Estado, Me.NroOT, Me.Despachador, Me.Repuestos, Me.Cant, Me.TipoInventario, Me.Almacen, Me.Solicita})
        Me.DataGridView1.Location = New System.Drawing.Point(12, 12)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(949, 479)
        Me.DataGridView1.TabIndex = 0
        '
        'otart_id
        '
        Me.otart_id.DataPropertyName = "otart_id"
        Me.otart_id.HeaderText = "ID"
        Me.otart_id.Name = "otart_id"
        Me.otart_id.ReadOnly = True
        Me.otart_id.Width = 40
        '
        'Fecha
        '
        Me.Fecha.DataPropertyName = "Fecha"
        Me.Fecha.HeaderText = "Fecha"
        Me.Fecha.Name = "Fecha"
        Me.Fecha.ReadOnly = True
        Me.Fecha.Width = 75
        '
        'placa
        '
        Me.placa.DataPropertyName = "placa"
        Me.placa.HeaderText = "Placa"
        Me.placa.Name = "placa"
        Me.placa.ReadOnly = True
        Me.placa.Width = 60
        '
        'Bus
        '
        Me.Bus.DataPropertyName = "Bus"
        Me.Bus.HeaderText = "Bus"
        Me.Bus.Name = "Bus"
        Me.Bus.ReadOnly = True
        Me.Bus.Width = 40
        '
        'Numdoc
        '
        Me.Numdoc.DataPropertyName = "Numdoc"
        Me.Numdoc.HeaderText = "Num_Doc"
        Me.Numdoc.Name = "Numdoc"
        Me.Numdoc.ReadOnly = True
        Me.Numdoc.Width = 60
        '
        'Estado
        '
        Me.Estado.DataPropertyName = "Estado"
        Me.Estado.HeaderText = "Estado"
        Me.Estado.Name = "Estado"
        Me.Estado.ReadOnly = True
        '
        'NroOT
        '
        Me.NroOT.DataPropertyName = "NroOt"
        Me.NroOT.HeaderText = "NroOT"
        Me.NroOT.Name = "NroOT"
        Me.NroOT.ReadOnly = True
        Me.NroOT.Width = 60
        '
        'Despachador
        '
        Me.Despachador.DataPropertyName = "despachador"
        Me.Despachador.HeaderText = "Despachador"
        Me.Despachador.Name = "Despachador"
        Me.Despachador.ReadOnly = True
        Me.Despachador.Width = 80
        '
        'Repuestos
        '
        Me.Repuestos.DataPropertyName = "Repuestos"
        Me.Repuestos.HeaderText = "Respuestos"
        Me.Repuestos.Name = "Repuestos"
        Me.Repuestos.ReadOnly = True
        Me.Repuestos.Width = 180
        '
        'Cant
        '
        Me.Cant.DataPropertyName = "Cant"
        Me.Cant.HeaderText = "Cant"
        Me.Cant.Name = "Cant"
        Me.Cant.ReadOnly = True
        Me.Cant.Width = 40
        '
        'TipoInventario
        '
        Me.TipoInventario.DataPropertyName = "TipoInventario"
        Me.TipoInventario.HeaderText = "TipoInventario"
        Me.TipoInventario.Name = "TipoInventario"
        Me.TipoInventario.ReadOnly = True
        Me.TipoInventario.Width = 80
        '
        'Almacen
        '
        Me.Almacen.DataPropertyName = "Almacen"
        Me.Almacen.HeaderText = "Almacen"
        Me.Almacen.Name = "Almacen"
        Me.Almacen.ReadOnly = True
        '
        'Solicita
        '
        Me.Solicita.DataPropertyName = "Solicita"
        Me.Solicita.HeaderText = "Solicita"
        Me.Solicita.Name = "Solicita"
        Me.Solicita.ReadOnly = True
        '
        'FrmRepuestoEntregado
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DodgerBlue
        Me.ClientSize = New System.Drawing.Size(973, 503)
        Me.Controls.Add(Me.DataGridView1)
        Me.Name = "FrmRepuestoEntregado"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmReporteOcEntregado"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents otart_id As DataGridViewTextBoxColumn
    Friend WithEvents Fecha As DataGridViewTextBoxColumn
    Friend WithEvents placa As DataGridViewTextBoxColumn
    Friend WithEvents Bus As DataGridViewTextBoxColumn
    Friend WithEvents Numdoc As DataGridViewTextBoxColumn
    Friend WithEvents Estado As DataGridViewTextBoxColumn
    Friend WithEvents NroOT As DataGridViewTextBoxColumn
    Friend WithEvents Despachador As DataGridViewTextBoxColumn
    Friend WithEvents Repuestos As DataGridViewTextBoxColumn
    Friend WithEvents Cant As DataGridViewTextBoxColumn
    Friend WithEvents TipoInventario As DataGridViewTextBoxColumn
    Friend WithEvents Almacen As DataGridViewTextBoxColumn
    Friend WithEvents Solicita As DataGridViewTextBoxColumn
End Class
