<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOCRecepcion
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
        Me.cmbOrdenCompra = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtpFecha = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtSerie = New System.Windows.Forms.TextBox()
        Me.TxtDocumento = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbAlmacen = New System.Windows.Forms.ComboBox()
        Me.txtObservacion = New System.Windows.Forms.TextBox()
        Me.btnGuardar = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dgvArticulosOC = New System.Windows.Forms.DataGridView()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LblEstado = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.LblNroCompra = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lbAlmacensugerido = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.LblFechaOC = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TxtNroventa = New System.Windows.Forms.TextBox()
        Me.dgvarticulorecepcion = New System.Windows.Forms.DataGridView()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.BtnVerOC = New System.Windows.Forms.Button()
        Me.BtnEnviar = New System.Windows.Forms.Button()
        Me.Seleccionar = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DTOC_ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Art_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Vers_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Articulo_Rep = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cant_OC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CantRecibida = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CantPendiente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Precio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SolItem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Art_id02 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Vers_id02 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SolItem02 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dtoc_id02 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ArticuloRepuesto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cant_Recibida = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Precio02 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgvArticulosOC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.dgvarticulorecepcion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbOrdenCompra
        '
        Me.cmbOrdenCompra.FormattingEnabled = True
        Me.cmbOrdenCompra.Location = New System.Drawing.Point(134, 30)
        Me.cmbOrdenCompra.Name = "cmbOrdenCompra"
        Me.cmbOrdenCompra.Size = New System.Drawing.Size(388, 24)
        Me.cmbOrdenCompra.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(134, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(111, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Order de Compra"
        '
        'dtpFecha
        '
        Me.dtpFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFecha.Location = New System.Drawing.Point(4, 28)
        Me.dtpFecha.Name = "dtpFecha"
        Me.dtpFecha.Size = New System.Drawing.Size(124, 22)
        Me.dtpFecha.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(1, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Fecha Guia"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(99, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Serie Guia"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(183, 30)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 16)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Nro. Documento"
        '
        'TxtSerie
        '
        Me.TxtSerie.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSerie.Location = New System.Drawing.Point(102, 49)
        Me.TxtSerie.Name = "TxtSerie"
        Me.TxtSerie.Size = New System.Drawing.Size(67, 22)
        Me.TxtSerie.TabIndex = 6
        '
        'TxtDocumento
        '
        Me.TxtDocumento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtDocumento.Location = New System.Drawing.Point(187, 50)
        Me.TxtDocumento.Name = "TxtDocumento"
        Me.TxtDocumento.Size = New System.Drawing.Size(100, 22)
        Me.TxtDocumento.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(315, 30)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(142, 16)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Almacen de recepción"
        '
        'cmbAlmacen
        '
        Me.cmbAlmacen.FormattingEnabled = True
        Me.cmbAlmacen.Location = New System.Drawing.Point(318, 48)
        Me.cmbAlmacen.Name = "cmbAlmacen"
        Me.cmbAlmacen.Size = New System.Drawing.Size(272, 24)
        Me.cmbAlmacen.TabIndex = 9
        '
        'txtObservacion
        '
        Me.txtObservacion.Location = New System.Drawing.Point(9, 100)
        Me.txtObservacion.Name = "txtObservacion"
        Me.txtObservacion.Size = New System.Drawing.Size(433, 22)
        Me.txtObservacion.TabIndex = 10
        '
        'btnGuardar
        '
        Me.btnGuardar.Location = New System.Drawing.Point(496, 81)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(94, 43)
        Me.btnGuardar.TabIndex = 11
        Me.btnGuardar.Text = "Guardar Recepcion"
        Me.btnGuardar.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 81)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(163, 16)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Comentario / Observacion"
        '
        'dgvArticulosOC
        '
        Me.dgvArticulosOC.AllowUserToDeleteRows = False
        Me.dgvArticulosOC.AllowUserToOrderColumns = True
        Me.dgvArticulosOC.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvArticulosOC.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Seleccionar, Me.DTOC_ID, Me.Art_id, Me.Vers_id, Me.Articulo_Rep, Me.Cant_OC, Me.CantRecibida, Me.CantPendiente, Me.Precio, Me.SolItem})
        Me.dgvArticulosOC.Location = New System.Drawing.Point(4, 147)
        Me.dgvArticulosOC.Name = "dgvArticulosOC"
        Me.dgvArticulosOC.RowHeadersVisible = False
        Me.dgvArticulosOC.RowHeadersWidth = 51
        Me.dgvArticulosOC.RowTemplate.Height = 24
        Me.dgvArticulosOC.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvArticulosOC.Size = New System.Drawing.Size(574, 483)
        Me.dgvArticulosOC.TabIndex = 13
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LblEstado)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.LblNroCompra)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.lbAlmacensugerido)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.LblFechaOC)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Red
        Me.GroupBox1.Location = New System.Drawing.Point(4, 60)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(574, 81)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Datos de la OC"
        '
        'LblEstado
        '
        Me.LblEstado.AutoSize = True
        Me.LblEstado.Location = New System.Drawing.Point(427, 48)
        Me.LblEstado.Name = "LblEstado"
        Me.LblEstado.Size = New System.Drawing.Size(31, 16)
        Me.LblEstado.TabIndex = 7
        Me.LblEstado.Text = "xxxx"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(424, 28)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 16)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "Estado "
        '
        'LblNroCompra
        '
        Me.LblNroCompra.AutoSize = True
        Me.LblNroCompra.Location = New System.Drawing.Point(9, 49)
        Me.LblNroCompra.Name = "LblNroCompra"
        Me.LblNroCompra.Size = New System.Drawing.Size(28, 16)
        Me.LblNroCompra.TabIndex = 5
        Me.LblNroCompra.Text = "000"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(9, 29)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 16)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "Nro Compra"
        '
        'lbAlmacensugerido
        '
        Me.lbAlmacensugerido.AutoSize = True
        Me.lbAlmacensugerido.Location = New System.Drawing.Point(255, 49)
        Me.lbAlmacensugerido.Name = "lbAlmacensugerido"
        Me.lbAlmacensugerido.Size = New System.Drawing.Size(31, 16)
        Me.lbAlmacensugerido.TabIndex = 3
        Me.lbAlmacensugerido.Text = "xxxx"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(255, 29)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(118, 16)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Almacen Sugerido"
        '
        'LblFechaOC
        '
        Me.LblFechaOC.AutoSize = True
        Me.LblFechaOC.Location = New System.Drawing.Point(91, 51)
        Me.LblFechaOC.Name = "LblFechaOC"
        Me.LblFechaOC.Size = New System.Drawing.Size(71, 16)
        Me.LblFechaOC.TabIndex = 1
        Me.LblFechaOC.Text = "99/99/9999"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(91, 29)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(143, 16)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Fecha de Aprobacion :"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TxtNroventa)
        Me.GroupBox2.Controls.Add(Me.dgvarticulorecepcion)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.TxtSerie)
        Me.GroupBox2.Controls.Add(Me.txtObservacion)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.TxtDocumento)
        Me.GroupBox2.Controls.Add(Me.btnGuardar)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.cmbAlmacen)
        Me.GroupBox2.Location = New System.Drawing.Point(602, 30)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(596, 634)
        Me.GroupBox2.TabIndex = 15
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Datos de Recepcion"
        '
        'TxtNroventa
        '
        Me.TxtNroventa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtNroventa.Location = New System.Drawing.Point(9, 50)
        Me.TxtNroventa.Name = "TxtNroventa"
        Me.TxtNroventa.Size = New System.Drawing.Size(75, 22)
        Me.TxtNroventa.TabIndex = 14
        '
        'dgvarticulorecepcion
        '
        Me.dgvarticulorecepcion.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvarticulorecepcion.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Art_id02, Me.Vers_id02, Me.SolItem02, Me.dtoc_id02, Me.ArticuloRepuesto, Me.Cant_Recibida, Me.Precio02})
        Me.dgvarticulorecepcion.Location = New System.Drawing.Point(9, 130)
        Me.dgvarticulorecepcion.Name = "dgvarticulorecepcion"
        Me.dgvarticulorecepcion.RowHeadersVisible = False
        Me.dgvarticulorecepcion.RowHeadersWidth = 51
        Me.dgvarticulorecepcion.RowTemplate.Height = 24
        Me.dgvarticulorecepcion.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvarticulorecepcion.Size = New System.Drawing.Size(581, 498)
        Me.dgvarticulorecepcion.TabIndex = 13
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 30)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(71, 16)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "NotaVenta"
        '
        'BtnVerOC
        '
        Me.BtnVerOC.Location = New System.Drawing.Point(528, 28)
        Me.BtnVerOC.Name = "BtnVerOC"
        Me.BtnVerOC.Size = New System.Drawing.Size(50, 26)
        Me.BtnVerOC.TabIndex = 16
        Me.BtnVerOC.Text = "Ver"
        Me.BtnVerOC.UseVisualStyleBackColor = True
        '
        'BtnEnviar
        '
        Me.BtnEnviar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnEnviar.FlatAppearance.BorderSize = 0
        Me.BtnEnviar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnEnviar.Location = New System.Drawing.Point(503, 633)
        Me.BtnEnviar.Name = "BtnEnviar"
        Me.BtnEnviar.Size = New System.Drawing.Size(75, 36)
        Me.BtnEnviar.TabIndex = 17
        Me.BtnEnviar.UseVisualStyleBackColor = True
        '
        'Seleccionar
        '
        Me.Seleccionar.HeaderText = "Sel"
        Me.Seleccionar.MinimumWidth = 6
        Me.Seleccionar.Name = "Seleccionar"
        Me.Seleccionar.Width = 60
        '
        'DTOC_ID
        '
        Me.DTOC_ID.DataPropertyName = "dtc_id"
        Me.DTOC_ID.HeaderText = "DTOC_ID"
        Me.DTOC_ID.MinimumWidth = 2
        Me.DTOC_ID.Name = "DTOC_ID"
        Me.DTOC_ID.Width = 2
        '
        'Art_id
        '
        Me.Art_id.DataPropertyName = "Art_id"
        Me.Art_id.HeaderText = "ArticuloID"
        Me.Art_id.MinimumWidth = 2
        Me.Art_id.Name = "Art_id"
        Me.Art_id.Width = 2
        '
        'Vers_id
        '
        Me.Vers_id.DataPropertyName = "Vers_id"
        Me.Vers_id.HeaderText = "Vers_id"
        Me.Vers_id.MinimumWidth = 2
        Me.Vers_id.Name = "Vers_id"
        Me.Vers_id.Width = 2
        '
        'Articulo_Rep
        '
        Me.Articulo_Rep.DataPropertyName = "Articulo"
        Me.Articulo_Rep.HeaderText = "Articulo/Repuesto"
        Me.Articulo_Rep.MinimumWidth = 6
        Me.Articulo_Rep.Name = "Articulo_Rep"
        Me.Articulo_Rep.Width = 200
        '
        'Cant_OC
        '
        Me.Cant_OC.DataPropertyName = "CantOC"
        Me.Cant_OC.HeaderText = "Cant.OC"
        Me.Cant_OC.MinimumWidth = 6
        Me.Cant_OC.Name = "Cant_OC"
        Me.Cant_OC.Width = 80
        '
        'CantRecibida
        '
        Me.CantRecibida.DataPropertyName = "CantRecibida"
        Me.CantRecibida.HeaderText = "CantRecib."
        Me.CantRecibida.MinimumWidth = 6
        Me.CantRecibida.Name = "CantRecibida"
        Me.CantRecibida.Width = 125
        '
        'CantPendiente
        '
        Me.CantPendiente.DataPropertyName = "CantPendiente"
        Me.CantPendiente.HeaderText = "CantPendiente"
        Me.CantPendiente.MinimumWidth = 6
        Me.CantPendiente.Name = "CantPendiente"
        Me.CantPendiente.Width = 125
        '
        'Precio
        '
        Me.Precio.DataPropertyName = "Precio"
        Me.Precio.HeaderText = "Precio"
        Me.Precio.MinimumWidth = 2
        Me.Precio.Name = "Precio"
        Me.Precio.Width = 2
        '
        'SolItem
        '
        Me.SolItem.DataPropertyName = "SolItem"
        Me.SolItem.HeaderText = "SolItem"
        Me.SolItem.MinimumWidth = 2
        Me.SolItem.Name = "SolItem"
        Me.SolItem.Width = 2
        '
        'Art_id02
        '
        Me.Art_id02.HeaderText = "Art_id"
        Me.Art_id02.MinimumWidth = 2
        Me.Art_id02.Name = "Art_id02"
        Me.Art_id02.Width = 2
        '
        'Vers_id02
        '
        Me.Vers_id02.HeaderText = "Vers_id02"
        Me.Vers_id02.MinimumWidth = 2
        Me.Vers_id02.Name = "Vers_id02"
        Me.Vers_id02.Width = 2
        '
        'SolItem02
        '
        Me.SolItem02.HeaderText = "SolItem02"
        Me.SolItem02.MinimumWidth = 2
        Me.SolItem02.Name = "SolItem02"
        Me.SolItem02.Width = 2
        '
        'dtoc_id02
        '
        Me.dtoc_id02.HeaderText = "dtoc_id"
        Me.dtoc_id02.MinimumWidth = 2
        Me.dtoc_id02.Name = "dtoc_id02"
        Me.dtoc_id02.Width = 2
        '
        'ArticuloRepuesto
        '
        Me.ArticuloRepuesto.HeaderText = "Articulo/Repuesto"
        Me.ArticuloRepuesto.MinimumWidth = 6
        Me.ArticuloRepuesto.Name = "ArticuloRepuesto"
        Me.ArticuloRepuesto.Width = 300
        '
        'Cant_Recibida
        '
        Me.Cant_Recibida.HeaderText = "Cant_Recib"
        Me.Cant_Recibida.MinimumWidth = 6
        Me.Cant_Recibida.Name = "Cant_Recibida"
        Me.Cant_Recibida.Width = 125
        '
        'Precio02
        '
        Me.Precio02.HeaderText = "Precio"
        Me.Precio02.MinimumWidth = 2
        Me.Precio02.Name = "Precio02"
        Me.Precio02.Width = 2
        '
        'frmOCRecepcion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1210, 676)
        Me.Controls.Add(Me.BtnEnviar)
        Me.Controls.Add(Me.BtnVerOC)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.dgvArticulosOC)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dtpFecha)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbOrdenCompra)
        Me.Name = "frmOCRecepcion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmOCRecepcion"
        CType(Me.dgvArticulosOC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.dgvarticulorecepcion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents cmbOrdenCompra As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents dtpFecha As DateTimePicker
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents TxtSerie As TextBox
    Friend WithEvents TxtDocumento As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents cmbAlmacen As ComboBox
    Friend WithEvents txtObservacion As TextBox
    Friend WithEvents btnGuardar As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents dgvArticulosOC As DataGridView
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents lbAlmacensugerido As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents LblFechaOC As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents LblNroCompra As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents BtnVerOC As Button
    Friend WithEvents LblEstado As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents dgvarticulorecepcion As DataGridView
    Friend WithEvents BtnEnviar As Button
    Friend WithEvents TxtNroventa As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Seleccionar As DataGridViewCheckBoxColumn
    Friend WithEvents DTOC_ID As DataGridViewTextBoxColumn
    Friend WithEvents Art_id As DataGridViewTextBoxColumn
    Friend WithEvents Vers_id As DataGridViewTextBoxColumn
    Friend WithEvents Articulo_Rep As DataGridViewTextBoxColumn
    Friend WithEvents Cant_OC As DataGridViewTextBoxColumn
    Friend WithEvents CantRecibida As DataGridViewTextBoxColumn
    Friend WithEvents CantPendiente As DataGridViewTextBoxColumn
    Friend WithEvents Precio As DataGridViewTextBoxColumn
    Friend WithEvents SolItem As DataGridViewTextBoxColumn
    Friend WithEvents Art_id02 As DataGridViewTextBoxColumn
    Friend WithEvents Vers_id02 As DataGridViewTextBoxColumn
    Friend WithEvents SolItem02 As DataGridViewTextBoxColumn
    Friend WithEvents dtoc_id02 As DataGridViewTextBoxColumn
    Friend WithEvents ArticuloRepuesto As DataGridViewTextBoxColumn
    Friend WithEvents Cant_Recibida As DataGridViewTextBoxColumn
    Friend WithEvents Precio02 As DataGridViewTextBoxColumn
End Class
