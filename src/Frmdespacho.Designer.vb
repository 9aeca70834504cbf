<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frmdespacho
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cboAlmacen = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.optCarroceria = New System.Windows.Forms.RadioButton()
        Me.optPintura = New System.Windows.Forms.RadioButton()
        Me.OptElectricidad = New System.Windows.Forms.RadioButton()
        Me.optMecanica = New System.Windows.Forms.RadioButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dtfecha = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dgvBuses = New System.Windows.Forms.DataGridView()
        Me.bus_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Placa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.inv_id = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Art_id = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Fecha = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Cant = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Repuesto = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Precio = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnArticulos = New System.Windows.Forms.Button()
        Me.txtArticulo = New System.Windows.Forms.TextBox()
        Me.txtcantidad = New System.Windows.Forms.TextBox()
        Me.btnRegistrar = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.BtnAnular = New System.Windows.Forms.Button()
        Me.txtPrecio = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtSerie = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.dgvBuses, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cboAlmacen)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.dtfecha)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 50)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1013, 84)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Datos de Salida"
        '
        'cboAlmacen
        '
        Me.cboAlmacen.FormattingEnabled = True
        Me.cboAlmacen.Location = New System.Drawing.Point(153, 38)
        Me.cboAlmacen.Name = "cboAlmacen"
        Me.cboAlmacen.Size = New System.Drawing.Size(151, 24)
        Me.cboAlmacen.TabIndex = 7
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.optCarroceria)
        Me.GroupBox2.Controls.Add(Me.optPintura)
        Me.GroupBox2.Controls.Add(Me.OptElectricidad)
        Me.GroupBox2.Controls.Add(Me.optMecanica)
        Me.GroupBox2.Location = New System.Drawing.Point(310, 15)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(448, 57)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Area de taller"
        '
        'optCarroceria
        '
        Me.optCarroceria.AutoSize = True
        Me.optCarroceria.Location = New System.Drawing.Point(329, 25)
        Me.optCarroceria.Name = "optCarroceria"
        Me.optCarroceria.Size = New System.Drawing.Size(101, 20)
        Me.optCarroceria.TabIndex = 3
        Me.optCarroceria.TabStop = True
        Me.optCarroceria.Text = "Carroceria"
        Me.optCarroceria.UseVisualStyleBackColor = True
        '
        'optPintura
        '
        Me.optPintura.AutoSize = True
        Me.optPintura.Location = New System.Drawing.Point(237, 26)
        Me.optPintura.Name = "optPintura"
        Me.optPintura.Size = New System.Drawing.Size(75, 20)
        Me.optPintura.TabIndex = 2
        Me.optPintura.TabStop = True
        Me.optPintura.Text = "Pintuta"
        Me.optPintura.UseVisualStyleBackColor = True
        '
        'OptElectricidad
        '
        Me.OptElectricidad.AutoSize = True
        Me.OptElectricidad.Location = New System.Drawing.Point(107, 26)
        Me.OptElectricidad.Name = "OptElectricidad"
        Me.OptElectricidad.Size = New System.Drawing.Size(111, 20)
        Me.OptElectricidad.TabIndex = 1
        Me.OptElectricidad.TabStop = True
        Me.OptElectricidad.Text = "Electricidad"
        Me.OptElectricidad.UseVisualStyleBackColor = True
        '
        'optMecanica
        '
        Me.optMecanica.AutoSize = True
        Me.optMecanica.Checked = True
        Me.optMecanica.Location = New System.Drawing.Point(6, 26)
        Me.optMecanica.Name = "optMecanica"
        Me.optMecanica.Size = New System.Drawing.Size(95, 20)
        Me.optMecanica.TabIndex = 0
        Me.optMecanica.TabStop = True
        Me.optMecanica.Text = "Mecanica"
        Me.optMecanica.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(153, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(121, 16)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Taller /Almacen:"
        '
        'dtfecha
        '
        Me.dtfecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtfecha.Location = New System.Drawing.Point(4, 38)
        Me.dtfecha.Name = "dtfecha"
        Me.dtfecha.Size = New System.Drawing.Size(137, 22)
        Me.dtfecha.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Fecha :"
        '
        'dgvBuses
        '
        Me.dgvBuses.AllowUserToAddRows = False
        Me.dgvBuses.AllowUserToDeleteRows = False
        Me.dgvBuses.AllowUserToOrderColumns = True
        Me.dgvBuses.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvBuses.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.bus_id, Me.Unidad, Me.Placa})
        Me.dgvBuses.Location = New System.Drawing.Point(13, 140)
        Me.dgvBuses.Name = "dgvBuses"
        Me.dgvBuses.ReadOnly = True
        Me.dgvBuses.RowHeadersVisible = False
        Me.dgvBuses.RowHeadersWidth = 51
        Me.dgvBuses.RowTemplate.Height = 24
        Me.dgvBuses.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvBuses.Size = New System.Drawing.Size(277, 551)
        Me.dgvBuses.TabIndex = 1
        '
        'bus_id
        '
        Me.bus_id.DataPropertyName = "bus_id"
        Me.bus_id.HeaderText = "Bus_id"
        Me.bus_id.MinimumWidth = 2
        Me.bus_id.Name = "bus_id"
        Me.bus_id.ReadOnly = True
        Me.bus_id.Width = 2
        '
        'Unidad
        '
        Me.Unidad.DataPropertyName = "bus_nro"
        Me.Unidad.HeaderText = "Unidad"
        Me.Unidad.MinimumWidth = 6
        Me.Unidad.Name = "Unidad"
        Me.Unidad.ReadOnly = True
        Me.Unidad.Width = 125
        '
        'Placa
        '
        Me.Placa.DataPropertyName = "bus_placa"
        Me.Placa.HeaderText = "Placa"
        Me.Placa.MinimumWidth = 6
        Me.Placa.Name = "Placa"
        Me.Placa.ReadOnly = True
        Me.Placa.Width = 125
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(1036, 49)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "DESPACHO DE REPUESTOS"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.inv_id, Me.Art_id, Me.Fecha, Me.Cant, Me.Repuesto, Me.Precio})
        Me.ListView1.FullRowSelect = True
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(296, 203)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(729, 488)
        Me.ListView1.TabIndex = 3
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'inv_id
        '
        Me.inv_id.Text = "Inv_id"
        Me.inv_id.Width = 0
        '
        'Art_id
        '
        Me.Art_id.Text = "Art_id"
        Me.Art_id.Width = 0
        '
        'Fecha
        '
        Me.Fecha.Text = "Fecha"
        Me.Fecha.Width = 100
        '
        'Cant
        '
        Me.Cant.Text = "Cant"
        '
        'Repuesto
        '
        Me.Repuesto.Text = "Nombre de Repuesto"
        Me.Repuesto.Width = 300
        '
        'Precio
        '
        Me.Precio.Text = "Precio"
        Me.Precio.Width = 100
        '
        'btnArticulos
        '
        Me.btnArticulos.Location = New System.Drawing.Point(296, 140)
        Me.btnArticulos.Name = "btnArticulos"
        Me.btnArticulos.Size = New System.Drawing.Size(158, 31)
        Me.btnArticulos.TabIndex = 4
        Me.btnArticulos.Text = "Lista de Repuestos >>"
        Me.btnArticulos.UseVisualStyleBackColor = True
        '
        'txtArticulo
        '
        Me.txtArticulo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.txtArticulo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtArticulo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtArticulo.Location = New System.Drawing.Point(296, 174)
        Me.txtArticulo.Name = "txtArticulo"
        Me.txtArticulo.Size = New System.Drawing.Size(434, 22)
        Me.txtArticulo.TabIndex = 5
        '
        'txtcantidad
        '
        Me.txtcantidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtcantidad.Location = New System.Drawing.Point(807, 173)
        Me.txtcantidad.Name = "txtcantidad"
        Me.txtcantidad.Size = New System.Drawing.Size(44, 22)
        Me.txtcantidad.TabIndex = 7
        '
        'btnRegistrar
        '
        Me.btnRegistrar.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnRegistrar.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRegistrar.ForeColor = System.Drawing.Color.White
        Me.btnRegistrar.Location = New System.Drawing.Point(958, 164)
        Me.btnRegistrar.Name = "btnRegistrar"
        Me.btnRegistrar.Size = New System.Drawing.Size(34, 33)
        Me.btnRegistrar.TabIndex = 9
        Me.btnRegistrar.Text = "+"
        Me.btnRegistrar.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(806, 154)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 16)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Cant."
        '
        'BtnAnular
        '
        Me.BtnAnular.BackColor = System.Drawing.Color.Red
        Me.BtnAnular.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAnular.ForeColor = System.Drawing.Color.White
        Me.BtnAnular.Location = New System.Drawing.Point(991, 164)
        Me.BtnAnular.Name = "BtnAnular"
        Me.BtnAnular.Size = New System.Drawing.Size(34, 33)
        Me.BtnAnular.TabIndex = 10
        Me.BtnAnular.Text = "-"
        Me.BtnAnular.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnAnular.UseVisualStyleBackColor = False
        '
        'txtPrecio
        '
        Me.txtPrecio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPrecio.Enabled = False
        Me.txtPrecio.Location = New System.Drawing.Point(856, 173)
        Me.txtPrecio.Name = "txtPrecio"
        Me.txtPrecio.Size = New System.Drawing.Size(64, 22)
        Me.txtPrecio.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(856, 154)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 16)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Precio"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(730, 155)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(42, 16)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Serie "
        '
        'txtSerie
        '
        Me.txtSerie.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSerie.Location = New System.Drawing.Point(733, 173)
        Me.txtSerie.Name = "txtSerie"
        Me.txtSerie.Size = New System.Drawing.Size(68, 22)
        Me.txtSerie.TabIndex = 6
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(497, 140)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(161, 31)
        Me.Button1.TabIndex = 12
        Me.Button1.Text = "Ver Salidas del día"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Frmdespacho
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.PeachPuff
        Me.ClientSize = New System.Drawing.Size(1036, 703)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.txtSerie)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtPrecio)
        Me.Controls.Add(Me.BtnAnular)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnRegistrar)
        Me.Controls.Add(Me.txtcantidad)
        Me.Controls.Add(Me.txtArticulo)
        Me.Controls.Add(Me.btnArticulos)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dgvBuses)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frmdespacho"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Frmdespacho"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.dgvBuses, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dgvBuses As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboAlmacen As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents optCarroceria As System.Windows.Forms.RadioButton
    Friend WithEvents optPintura As System.Windows.Forms.RadioButton
    Friend WithEvents OptElectricidad As System.Windows.Forms.RadioButton
    Friend WithEvents optMecanica As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dtfecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents inv_id As System.Windows.Forms.ColumnHeader
    Friend WithEvents Art_id As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cant As System.Windows.Forms.ColumnHeader
    Friend WithEvents Repuesto As System.Windows.Forms.ColumnHeader
    Friend WithEvents Precio As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnArticulos As System.Windows.Forms.Button
    Friend WithEvents txtArticulo As System.Windows.Forms.TextBox
    Friend WithEvents txtcantidad As System.Windows.Forms.TextBox
    Friend WithEvents btnRegistrar As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Fecha As System.Windows.Forms.ColumnHeader
    Friend WithEvents BtnAnular As System.Windows.Forms.Button
    Friend WithEvents txtPrecio As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents bus_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Placa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtSerie As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
