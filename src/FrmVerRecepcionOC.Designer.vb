<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmVerRecepcionOC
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CboAlmacen = New System.Windows.Forms.ComboBox()
        Me.Dtfechafinal = New System.Windows.Forms.DateTimePicker()
        Me.Dtfechainicial = New System.Windows.Forms.DateTimePicker()
        Me.btnConsultar = New System.Windows.Forms.Button()
        Me.btnExportar = New System.Windows.Forms.Button()
        Me.btnCerrar = New System.Windows.Forms.Button()
        Me.BtnAgregar = New System.Windows.Forms.Button()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.DgvORdetalles = New System.Windows.Forms.DataGridView()
        Me.Btncerrarframe = New System.Windows.Forms.Button()
        Me.DetId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Codigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Articulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CantRecibida = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Precio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame1.SuspendLayout()
        CType(Me.DgvORdetalles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(12, 66)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowHeadersWidth = 51
        Me.DataGridView1.RowTemplate.Height = 24
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(1163, 497)
        Me.DataGridView1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 18)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Fecha Inicial"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(177, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 18)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Fecha Final"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(348, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 18)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Almacen :"
        '
        'CboAlmacen
        '
        Me.CboAlmacen.FormattingEnabled = True
        Me.CboAlmacen.Location = New System.Drawing.Point(351, 37)
        Me.CboAlmacen.Name = "CboAlmacen"
        Me.CboAlmacen.Size = New System.Drawing.Size(249, 26)
        Me.CboAlmacen.TabIndex = 6
        '
        'Dtfechafinal
        '
        Me.Dtfechafinal.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Dtfechafinal.Location = New System.Drawing.Point(180, 36)
        Me.Dtfechafinal.Name = "Dtfechafinal"
        Me.Dtfechafinal.Size = New System.Drawing.Size(145, 24)
        Me.Dtfechafinal.TabIndex = 8
        '
        'Dtfechainicial
        '
        Me.Dtfechainicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Dtfechainicial.Location = New System.Drawing.Point(18, 36)
        Me.Dtfechainicial.Name = "Dtfechainicial"
        Me.Dtfechainicial.Size = New System.Drawing.Size(124, 24)
        Me.Dtfechainicial.TabIndex = 9
        '
        'btnConsultar
        '
        Me.btnConsultar.Location = New System.Drawing.Point(654, 16)
        Me.btnConsultar.Name = "btnConsultar"
        Me.btnConsultar.Size = New System.Drawing.Size(91, 44)
        Me.btnConsultar.TabIndex = 10
        Me.btnConsultar.Text = "Consultar"
        Me.btnConsultar.UseVisualStyleBackColor = True
        '
        'btnExportar
        '
        Me.btnExportar.Location = New System.Drawing.Point(903, 20)
        Me.btnExportar.Name = "btnExportar"
        Me.btnExportar.Size = New System.Drawing.Size(75, 44)
        Me.btnExportar.TabIndex = 11
        Me.btnExportar.Text = "Exportar"
        Me.btnExportar.UseVisualStyleBackColor = True
        '
        'btnCerrar
        '
        Me.btnCerrar.Location = New System.Drawing.Point(1091, 20)
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(75, 44)
        Me.btnCerrar.TabIndex = 12
        Me.btnCerrar.Text = "Cerrar"
        Me.btnCerrar.UseVisualStyleBackColor = True
        '
        'BtnAgregar
        '
        Me.BtnAgregar.BackColor = System.Drawing.Color.LimeGreen
        Me.BtnAgregar.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAgregar.ForeColor = System.Drawing.Color.Yellow
        Me.BtnAgregar.Location = New System.Drawing.Point(751, 15)
        Me.BtnAgregar.Name = "BtnAgregar"
        Me.BtnAgregar.Size = New System.Drawing.Size(54, 48)
        Me.BtnAgregar.TabIndex = 13
        Me.BtnAgregar.Text = "+"
        Me.BtnAgregar.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.DgvORdetalles)
        Me.Frame1.Controls.Add(Me.Btncerrarframe)
        Me.Frame1.Location = New System.Drawing.Point(174, 82)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(742, 458)
        Me.Frame1.TabIndex = 14
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Detalles de Recepcion"
        Me.Frame1.Visible = False
        '
        'DgvORdetalles
        '
        Me.DgvORdetalles.AllowUserToAddRows = False
        Me.DgvORdetalles.AllowUserToDeleteRows = False
        Me.DgvORdetalles.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvORdetalles.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DetId, Me.Codigo, Me.Articulo, Me.CantRecibida, Me.Precio})
        Me.DgvORdetalles.Location = New System.Drawing.Point(6, 32)
        Me.DgvORdetalles.Name = "DgvORdetalles"
        Me.DgvORdetalles.RowHeadersVisible = False
        Me.DgvORdetalles.RowHeadersWidth = 51
        Me.DgvORdetalles.RowTemplate.Height = 24
        Me.DgvORdetalles.Size = New System.Drawing.Size(730, 420)
        Me.DgvORdetalles.TabIndex = 2
        '
        'Btncerrarframe
        '
        Me.Btncerrarframe.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Btncerrarframe.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btncerrarframe.ForeColor = System.Drawing.Color.White
        Me.Btncerrarframe.Location = New System.Drawing.Point(682, 0)
        Me.Btncerrarframe.Name = "Btncerrarframe"
        Me.Btncerrarframe.Size = New System.Drawing.Size(51, 32)
        Me.Btncerrarframe.TabIndex = 1
        Me.Btncerrarframe.Text = "X"
        Me.Btncerrarframe.UseVisualStyleBackColor = False
        '
        'DetId
        '
        Me.DetId.DataPropertyName = "DetID"
        Me.DetId.HeaderText = "DetID"
        Me.DetId.MinimumWidth = 2
        Me.DetId.Name = "DetId"
        Me.DetId.Width = 2
        '
        'Codigo
        '
        Me.Codigo.DataPropertyName = "Codigo"
        Me.Codigo.HeaderText = "Codigo"
        Me.Codigo.MinimumWidth = 6
        Me.Codigo.Name = "Codigo"
        Me.Codigo.Width = 125
        '
        'Articulo
        '
        Me.Articulo.DataPropertyName = "Articulo_Repuesto"
        Me.Articulo.HeaderText = "Articulo/Repuesto"
        Me.Articulo.MinimumWidth = 6
        Me.Articulo.Name = "Articulo"
        Me.Articulo.Width = 300
        '
        'CantRecibida
        '
        Me.CantRecibida.DataPropertyName = "CantRecibida"
        Me.CantRecibida.HeaderText = "CantRecibida"
        Me.CantRecibida.MinimumWidth = 6
        Me.CantRecibida.Name = "CantRecibida"
        Me.CantRecibida.Width = 125
        '
        'Precio
        '
        Me.Precio.DataPropertyName = "Precio"
        Me.Precio.HeaderText = "Precio"
        Me.Precio.MinimumWidth = 6
        Me.Precio.Name = "Precio"
        Me.Precio.Width = 125
        '
        'FrmVerRecepcionOC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1192, 579)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.BtnAgregar)
        Me.Controls.Add(Me.btnCerrar)
        Me.Controls.Add(Me.btnExportar)
        Me.Controls.Add(Me.btnConsultar)
        Me.Controls.Add(Me.Dtfechainicial)
        Me.Controls.Add(Me.Dtfechafinal)
        Me.Controls.Add(Me.CboAlmacen)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "FrmVerRecepcionOC"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmVerRecepcionOC"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame1.ResumeLayout(False)
        CType(Me.DgvORdetalles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents CboAlmacen As ComboBox
    Friend WithEvents Dtfechafinal As DateTimePicker
    Friend WithEvents Dtfechainicial As DateTimePicker
    Friend WithEvents btnConsultar As Button
    Friend WithEvents btnExportar As Button
    Friend WithEvents btnCerrar As Button
    Friend WithEvents BtnAgregar As Button
    Friend WithEvents Frame1 As GroupBox
    Friend WithEvents Btncerrarframe As Button
    Friend WithEvents DgvORdetalles As DataGridView
    Friend WithEvents DetId As DataGridViewTextBoxColumn
    Friend WithEvents Codigo As DataGridViewTextBoxColumn
    Friend WithEvents Articulo As DataGridViewTextBoxColumn
    Friend WithEvents CantRecibida As DataGridViewTextBoxColumn
    Friend WithEvents Precio As DataGridViewTextBoxColumn
End Class
