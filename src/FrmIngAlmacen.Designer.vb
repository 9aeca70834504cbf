<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmIngAlmacen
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DtpFin = New System.Windows.Forms.DateTimePicker()
        Me.DtpInicio = New System.Windows.Forms.DateTimePicker()
        Me.TxtNPedido = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.BtnVer = New System.Windows.Forms.Button()
        Me.BtnBusPedido = New System.Windows.Forms.Button()
        Me.GrpCriterios = New System.Windows.Forms.GroupBox()
        Me.BtnBuscar = New System.Windows.Forms.Button()
        Me.DgvPedidos = New System.Windows.Forms.DataGridView()
        Me.nroped = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Placa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fechasol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Nro_Orden = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NroCom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fechaorden = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RucProv = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Proveedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Monto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Estado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FormaPago = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tipomoneda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DTFormapago = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CCostos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NomTaller = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmpSol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.importancia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UsuarioSol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.BtnRendicion = New System.Windows.Forms.Button()
        Me.BtnIngFacturacion = New System.Windows.Forms.Button()
        Me.BtnIngAlmacen = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GrpCriterios.SuspendLayout()
        CType(Me.DgvPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Cornsilk
        Me.Label2.Location = New System.Drawing.Point(171, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Desde:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Cornsilk
        Me.Label1.Location = New System.Drawing.Point(312, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Hasta:"
        '
        'DtpFin
        '
        Me.DtpFin.Enabled = False
        Me.DtpFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpFin.Location = New System.Drawing.Point(349, 14)
        Me.DtpFin.Name = "DtpFin"
        Me.DtpFin.Size = New System.Drawing.Size(79, 20)
        Me.DtpFin.TabIndex = 8
        '
        'DtpInicio
        '
        Me.DtpInicio.Enabled = False
        Me.DtpInicio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpInicio.Location = New System.Drawing.Point(211, 14)
        Me.DtpInicio.Name = "DtpInicio"
        Me.DtpInicio.Size = New System.Drawing.Size(79, 20)
        Me.DtpInicio.TabIndex = 7
        '
        'TxtNPedido
        '
        Me.TxtNPedido.Location = New System.Drawing.Point(79, 14)
        Me.TxtNPedido.Name = "TxtNPedido"
        Me.TxtNPedido.Size = New System.Drawing.Size(59, 20)
        Me.TxtNPedido.TabIndex = 2
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.DodgerBlue
        Me.GroupBox1.Controls.Add(Me.BtnVer)
        Me.GroupBox1.Controls.Add(Me.BtnBusPedido)
        Me.GroupBox1.Controls.Add(Me.TxtNPedido)
        Me.GroupBox1.Location = New System.Drawing.Point(2, 1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(247, 43)
        Me.GroupBox1.TabIndex = 67
        Me.GroupBox1.TabStop = False
        '
        'BtnVer
        '
        Me.BtnVer.Location = New System.Drawing.Point(158, 12)
        Me.BtnVer.Name = "BtnVer"
        Me.BtnVer.Size = New System.Drawing.Size(70, 23)
        Me.BtnVer.TabIndex = 69
        Me.BtnVer.Text = "Ver Todos"
        Me.BtnVer.UseVisualStyleBackColor = True
        '
        'BtnBusPedido
        '
        Me.BtnBusPedido.Location = New System.Drawing.Point(6, 12)
        Me.BtnBusPedido.Name = "BtnBusPedido"
        Me.BtnBusPedido.Size = New System.Drawing.Size(70, 23)
        Me.BtnBusPedido.TabIndex = 1
        Me.BtnBusPedido.Text = "Nro Pedido"
        Me.BtnBusPedido.UseVisualStyleBackColor = True
        '
        'GrpCriterios
        '
        Me.GrpCriterios.BackColor = System.Drawing.Color.DodgerBlue
        Me.GrpCriterios.Controls.Add(Me.BtnBuscar)
        Me.GrpCriterios.Controls.Add(Me.Label2)
        Me.GrpCriterios.Controls.Add(Me.Label1)
        Me.GrpCriterios.Controls.Add(Me.DtpFin)
        Me.GrpCriterios.Controls.Add(Me.DtpInicio)
        Me.GrpCriterios.Location = New System.Drawing.Point(575, 1)
        Me.GrpCriterios.Name = "GrpCriterios"
        Me.GrpCriterios.Size = New System.Drawing.Size(586, 43)
        Me.GrpCriterios.TabIndex = 67
        Me.GrpCriterios.TabStop = False
        '
        'BtnBuscar
        '
        Me.BtnBuscar.Location = New System.Drawing.Point(444, 12)
        Me.BtnBuscar.Name = "BtnBuscar"
        Me.BtnBuscar.Size = New System.Drawing.Size(101, 23)
        Me.BtnBuscar.TabIndex = 68
        Me.BtnBuscar.Text = "Buscar"
        Me.BtnBuscar.UseVisualStyleBackColor = True
        '
        'DgvPedidos
        '
        Me.DgvPedidos.AllowUserToAddRows = False
        Me.DgvPedidos.AllowUserToDeleteRows = False
        Me.DgvPedidos.AllowUserToOrderColumns = True
        Me.DgvPedidos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvPedidos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.nroped, Me.Placa, Me.fechasol, Me.Nro_Orden, Me.NroCom, Me.fechaorden, Me.RucProv, Me.Proveedor, Me.Monto, Me.Estado, Me.FormaPago, Me.Tipomoneda, Me.DTFormapago, Me.CCostos, Me.Unidad, Me.NomTaller, Me.EmpSol, Me.importancia, Me.UsuarioSol})
        Me.DgvPedidos.Location = New System.Drawing.Point(2, 46)
        Me.DgvPedidos.Name = "DgvPedidos"
        Me.DgvPedidos.ReadOnly = True
        Me.DgvPedidos.RowHeadersVisible = False
        Me.DgvPedidos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvPedidos.Size = New System.Drawing.Size(1159, 533)
        Me.DgvPedidos.TabIndex = 68
        '
        'nroped
        '
        Me.nroped.DataPropertyName = "ped_id"
        Me.nroped.HeaderText = "Nro Pedido"
        Me.nroped.Name = "nroped"
        Me.nroped.ReadOnly = True
        Me.nroped.Width = 45
        '
        'Placa
        '
        Me.Placa.DataPropertyName = "Placa"
        Me.Placa.HeaderText = "Placa"
        Me.Placa.Name = "Placa"
        Me.Placa.ReadOnly = True
        Me.Placa.Width = 50
        '
        'fechasol
        '
        Me.fechasol.DataPropertyName = "fechasol"
        Me.fechasol.HeaderText = "Fecha Pedido"
        Me.fechasol.Name = "fechasol"
        Me.fechasol.ReadOnly = True
        Me.fechasol.Width = 75
        '
        'Nro_Orden
        '
        Me.Nro_Orden.DataPropertyName = "Nro_Orden"
        Me.Nro_Orden.HeaderText = "Nro Orden"
        Me.Nro_Orden.Name = "Nro_Orden"
        Me.Nro_Orden.ReadOnly = True
        '
        'NroCom
        '
        Me.NroCom.DataPropertyName = "NroCompra"
        Me.NroCom.HeaderText = "Nro OC"
        Me.NroCom.MinimumWidth = 2
        Me.NroCom.Name = "NroCom"
        Me.NroCom.ReadOnly = True
        Me.NroCom.Visible = False
        Me.NroCom.Width = 2
        '
        'fechaorden
        '
        Me.fechaorden.DataPropertyName = "fechaorden"
        Me.fechaorden.HeaderText = "Fecha OC"
        Me.fechaorden.MinimumWidth = 2
        Me.fechaorden.Name = "fechaorden"
        Me.fechaorden.ReadOnly = True
        Me.fechaorden.Width = 60
        '
        'RucProv
        '
        Me.RucProv.DataPropertyName = "RucProv"
        Me.RucProv.HeaderText = "Ruc"
        Me.RucProv.MinimumWidth = 2
        Me.RucProv.Name = "RucProv"
        Me.RucProv.ReadOnly = True
        '
        'Proveedor
        '
        Me.Proveedor.DataPropertyName = "Proveedor"
        Me.Proveedor.HeaderText = "Proveedor"
        Me.Proveedor.MinimumWidth = 2
        Me.Proveedor.Name = "Proveedor"
        Me.Proveedor.ReadOnly = True
        Me.Proveedor.Width = 250
        '
        'Monto
        '
        Me.Monto.DataPropertyName = "Monto"
        Me.Monto.HeaderText = "Monto"
        Me.Monto.Name = "Monto"
        Me.Monto.ReadOnly = True
        '
        'Estado
        '
        Me.Estado.DataPropertyName = "Estado"
        Me.Estado.HeaderText = "Estado"
        Me.Estado.Name = "Estado"
        Me.Estado.ReadOnly = True
        '
        'FormaPago
        '
        Me.FormaPago.DataPropertyName = "FormaPago"
        Me.FormaPago.HeaderText = "Forma Pago"
        Me.FormaPago.MinimumWidth = 2
        Me.FormaPago.Name = "FormaPago"
        Me.FormaPago.ReadOnly = True
        Me.FormaPago.Width = 60
        '
        'Tipomoneda
        '
        Me.Tipomoneda.DataPropertyName = "Tipomoneda"
        Me.Tipomoneda.HeaderText = "Moneda"
        Me.Tipomoneda.MinimumWidth = 2
        Me.Tipomoneda.Name = "Tipomoneda"
        Me.Tipomoneda.ReadOnly = True
        Me.Tipomoneda.Width = 60
        '
        'DTFormapago
        '
        Me.DTFormapago.DataPropertyName = "DTFormapago"
        Me.DTFormapago.HeaderText = "Detalle"
        Me.DTFormapago.MinimumWidth = 2
        Me.DTFormapago.Name = "DTFormapago"
        Me.DTFormapago.ReadOnly = True
        Me.DTFormapago.Width = 60
        '
        'CCostos
        '
        Me.CCostos.DataPropertyName = "CCostos"
        Me.CCostos.HeaderText = "CCostos"
        Me.CCostos.Name = "CCostos"
        Me.CCostos.ReadOnly = True
        Me.CCostos.Width = 90
        '
        'Unidad
        '
        Me.Unidad.DataPropertyName = "Unidad"
        Me.Unidad.HeaderText = "Unidad"
        Me.Unidad.Name = "Unidad"
        Me.Unidad.ReadOnly = True
        Me.Unidad.Width = 50
        '
        'NomTaller
        '
        Me.NomTaller.DataPropertyName = "NomTaller"
        Me.NomTaller.HeaderText = "Taller / Almacen"
        Me.NomTaller.Name = "NomTaller"
        Me.NomTaller.ReadOnly = True
        Me.NomTaller.Width = 140
        '
        'EmpSol
        '
        Me.EmpSol.DataPropertyName = "EmpSol"
        Me.EmpSol.HeaderText = "Solicitante"
        Me.EmpSol.Name = "EmpSol"
        Me.EmpSol.ReadOnly = True
        Me.EmpSol.Width = 90
        '
        'importancia
        '
        Me.importancia.DataPropertyName = "importancia"
        Me.importancia.HeaderText = "Prioridad"
        Me.importancia.MinimumWidth = 2
        Me.importancia.Name = "importancia"
        Me.importancia.ReadOnly = True
        Me.importancia.Width = 60
        '
        'UsuarioSol
        '
        Me.UsuarioSol.DataPropertyName = "UsuarioSol"
        Me.UsuarioSol.HeaderText = "Usuario"
        Me.UsuarioSol.Name = "UsuarioSol"
        Me.UsuarioSol.ReadOnly = True
        Me.UsuarioSol.Width = 50
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.DodgerBlue
        Me.GroupBox2.Controls.Add(Me.BtnRendicion)
        Me.GroupBox2.Controls.Add(Me.BtnIngFacturacion)
        Me.GroupBox2.Controls.Add(Me.BtnIngAlmacen)
        Me.GroupBox2.Location = New System.Drawing.Point(244, 1)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(450, 43)
        Me.GroupBox2.TabIndex = 68
        Me.GroupBox2.TabStop = False
        '
        'BtnRendicion
        '
        Me.BtnRendicion.Location = New System.Drawing.Point(116, 12)
        Me.BtnRendicion.Name = "BtnRendicion"
        Me.BtnRendicion.Size = New System.Drawing.Size(200, 26)
        Me.BtnRendicion.TabIndex = 2
        Me.BtnRendicion.Text = "Confirmar Compra"
        Me.BtnRendicion.UseVisualStyleBackColor = True
        Me.BtnRendicion.Visible = False
        '
        'BtnIngFacturacion
        '
        Me.BtnIngFacturacion.Location = New System.Drawing.Point(231, 12)
        Me.BtnIngFacturacion.Name = "BtnIngFacturacion"
        Me.BtnIngFacturacion.Size = New System.Drawing.Size(200, 26)
        Me.BtnIngFacturacion.TabIndex = 1
        Me.BtnIngFacturacion.Text = "Ingreso Facturacion"
        Me.BtnIngFacturacion.UseVisualStyleBackColor = True
        '
        'BtnIngAlmacen
        '
        Me.BtnIngAlmacen.Location = New System.Drawing.Point(10, 12)
        Me.BtnIngAlmacen.Name = "BtnIngAlmacen"
        Me.BtnIngAlmacen.Size = New System.Drawing.Size(200, 26)
        Me.BtnIngAlmacen.TabIndex = 0
        Me.BtnIngAlmacen.Text = "Ingreso Almacen"
        Me.BtnIngAlmacen.UseVisualStyleBackColor = True
        '
        'FrmIngAlmacen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1163, 581)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GrpCriterios)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.DgvPedidos)
        Me.Location = New System.Drawing.Point(119, 73)
        Me.Name = "FrmIngAlmacen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Ingreso de Articulos al Almacen"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GrpCriterios.ResumeLayout(False)
        Me.GrpCriterios.PerformLayout()
        CType(Me.DgvPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents DtpFin As DateTimePicker
    Friend WithEvents DtpInicio As DateTimePicker
    Friend WithEvents TxtNPedido As TextBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents BtnBusPedido As Button
    Friend WithEvents GrpCriterios As GroupBox
    Friend WithEvents DgvPedidos As DataGridView
    Friend WithEvents BtnBuscar As Button
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents BtnIngFacturacion As Button
    Friend WithEvents BtnIngAlmacen As Button
    Friend WithEvents BtnVer As Button
    Friend WithEvents BtnRendicion As Button
    Friend WithEvents nroped As DataGridViewTextBoxColumn
    Friend WithEvents Placa As DataGridViewTextBoxColumn
    Friend WithEvents fechasol As DataGridViewTextBoxColumn
    Friend WithEvents Nro_Orden As DataGridViewTextBoxColumn
    Friend WithEvents NroCom As DataGridViewTextBoxColumn
    Friend WithEvents fechaorden As DataGridViewTextBoxColumn
    Friend WithEvents RucProv As DataGridViewTextBoxColumn
    Friend WithEvents Proveedor As DataGridViewTextBoxColumn
    Friend WithEvents Monto As DataGridViewTextBoxColumn
    Friend WithEvents Estado As DataGridViewTextBoxColumn
    Friend WithEvents FormaPago As DataGridViewTextBoxColumn
    Friend WithEvents Tipomoneda As DataGridViewTextBoxColumn
    Friend WithEvents DTFormapago As DataGridViewTextBoxColumn
    Friend WithEvents CCostos As DataGridViewTextBoxColumn
    Friend WithEvents Unidad As DataGridViewTextBoxColumn
    Friend WithEvents NomTaller As DataGridViewTextBoxColumn
    Friend WithEvents EmpSol As DataGridViewTextBoxColumn
    Friend WithEvents importancia As DataGridViewTextBoxColumn
    Friend WithEvents UsuarioSol As DataGridViewTextBoxColumn
End Class
