<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRegRepuestosOT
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
        Me.BtnBuscar = New System.Windows.Forms.Button()
        Me.txtRepuesto = New System.Windows.Forms.TextBox()
        Me.lblrepuesto = New System.Windows.Forms.Label()
        Me.DgvArticulos = New System.Windows.Forms.DataGridView()
        Me.btnRegArticulo = New System.Windows.Forms.Button()
        Me.txtCantidadArticulo = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnCerrar = New System.Windows.Forms.Button()
        Me.grpcantidad = New System.Windows.Forms.GroupBox()
        Me.lblArt_id = New System.Windows.Forms.Label()
        Me.btncerrarventana = New System.Windows.Forms.Button()
        Me.art_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Codigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descripcion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DgvArticulos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpcantidad.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnBuscar
        '
        Me.BtnBuscar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBuscar.Location = New System.Drawing.Point(450, 23)
        Me.BtnBuscar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnBuscar.Name = "BtnBuscar"
        Me.BtnBuscar.Size = New System.Drawing.Size(84, 34)
        Me.BtnBuscar.TabIndex = 102
        Me.BtnBuscar.Text = "Buscar"
        Me.BtnBuscar.UseVisualStyleBackColor = True
        '
        'txtRepuesto
        '
        Me.txtRepuesto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRepuesto.Location = New System.Drawing.Point(99, 33)
        Me.txtRepuesto.Margin = New System.Windows.Forms.Padding(4)
        Me.txtRepuesto.Name = "txtRepuesto"
        Me.txtRepuesto.Size = New System.Drawing.Size(299, 24)
        Me.txtRepuesto.TabIndex = 101
        '
        'lblrepuesto
        '
        Me.lblrepuesto.AutoSize = True
        Me.lblrepuesto.Location = New System.Drawing.Point(16, 33)
        Me.lblrepuesto.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblrepuesto.Name = "lblrepuesto"
        Me.lblrepuesto.Size = New System.Drawing.Size(69, 16)
        Me.lblrepuesto.TabIndex = 100
        Me.lblrepuesto.Text = "Repuesto:"
        '
        'DgvArticulos
        '
        Me.DgvArticulos.AllowUserToAddRows = False
        Me.DgvArticulos.AllowUserToDeleteRows = False
        Me.DgvArticulos.AllowUserToOrderColumns = True
        Me.DgvArticulos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvArticulos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.art_id, Me.Codigo, Me.Descripcion})
        Me.DgvArticulos.Location = New System.Drawing.Point(16, 65)
        Me.DgvArticulos.Margin = New System.Windows.Forms.Padding(4)
        Me.DgvArticulos.Name = "DgvArticulos"
        Me.DgvArticulos.ReadOnly = True
        Me.DgvArticulos.RowHeadersVisible = False
        Me.DgvArticulos.RowHeadersWidth = 51
        Me.DgvArticulos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvArticulos.Size = New System.Drawing.Size(634, 307)
        Me.DgvArticulos.TabIndex = 99
        '
        'btnRegArticulo
        '
        Me.btnRegArticulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRegArticulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRegArticulo.Location = New System.Drawing.Point(86, 22)
        Me.btnRegArticulo.Margin = New System.Windows.Forms.Padding(4)
        Me.btnRegArticulo.Name = "btnRegArticulo"
        Me.btnRegArticulo.Size = New System.Drawing.Size(91, 50)
        Me.btnRegArticulo.TabIndex = 105
        Me.btnRegArticulo.Text = "Registrar"
        Me.btnRegArticulo.UseVisualStyleBackColor = False
        '
        'txtCantidadArticulo
        '
        Me.txtCantidadArticulo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCantidadArticulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCantidadArticulo.Location = New System.Drawing.Point(7, 34)
        Me.txtCantidadArticulo.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCantidadArticulo.Name = "txtCantidadArticulo"
        Me.txtCantidadArticulo.Size = New System.Drawing.Size(68, 38)
        Me.txtCantidadArticulo.TabIndex = 104
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 12)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 16)
        Me.Label1.TabIndex = 103
        Me.Label1.Text = "Cant. Art.:"
        '
        'btnCerrar
        '
        Me.btnCerrar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCerrar.Location = New System.Drawing.Point(555, 23)
        Me.btnCerrar.Margin = New System.Windows.Forms.Padding(4)
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(84, 34)
        Me.btnCerrar.TabIndex = 106
        Me.btnCerrar.Text = "Cerrar"
        Me.btnCerrar.UseVisualStyleBackColor = True
        '
        'grpcantidad
        '
        Me.grpcantidad.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.grpcantidad.Controls.Add(Me.lblArt_id)
        Me.grpcantidad.Controls.Add(Me.btncerrarventana)
        Me.grpcantidad.Controls.Add(Me.Label1)
        Me.grpcantidad.Controls.Add(Me.txtCantidadArticulo)
        Me.grpcantidad.Controls.Add(Me.btnRegArticulo)
        Me.grpcantidad.ForeColor = System.Drawing.Color.Yellow
        Me.grpcantidad.Location = New System.Drawing.Point(99, 161)
        Me.grpcantidad.Name = "grpcantidad"
        Me.grpcantidad.Size = New System.Drawing.Size(397, 92)
        Me.grpcantidad.TabIndex = 107
        Me.grpcantidad.TabStop = False
        Me.grpcantidad.Visible = False
        '
        'lblArt_id
        '
        Me.lblArt_id.AutoSize = True
        Me.lblArt_id.Location = New System.Drawing.Point(307, 34)
        Me.lblArt_id.Name = "lblArt_id"
        Me.lblArt_id.Size = New System.Drawing.Size(28, 16)
        Me.lblArt_id.TabIndex = 107
        Me.lblArt_id.Text = "999"
        '
        'btncerrarventana
        '
        Me.btncerrarventana.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btncerrarventana.Location = New System.Drawing.Point(184, 21)
        Me.btncerrarventana.Name = "btncerrarventana"
        Me.btncerrarventana.Size = New System.Drawing.Size(84, 51)
        Me.btncerrarventana.TabIndex = 106
        Me.btncerrarventana.Text = "Cancelar"
        Me.btncerrarventana.UseVisualStyleBackColor = False
        '
        'art_id
        '
        Me.art_id.DataPropertyName = "art_id"
        Me.art_id.HeaderText = "Codigo Articulo"
        Me.art_id.MinimumWidth = 2
        Me.art_id.Name = "art_id"
        Me.art_id.ReadOnly = True
        Me.art_id.Width = 2
        '
        'Codigo
        '
        Me.Codigo.DataPropertyName = "Codigo"
        Me.Codigo.HeaderText = "Codigo"
        Me.Codigo.MinimumWidth = 6
        Me.Codigo.Name = "Codigo"
        Me.Codigo.ReadOnly = True
        '
        'Descripcion
        '
        Me.Descripcion.DataPropertyName = "Descripcion"
        Me.Descripcion.HeaderText = "Nombre Articulo"
        Me.Descripcion.MinimumWidth = 6
        Me.Descripcion.Name = "Descripcion"
        Me.Descripcion.ReadOnly = True
        Me.Descripcion.Width = 500
        '
        'FrmRegRepuestosOT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(652, 385)
        Me.ControlBox = False
        Me.Controls.Add(Me.grpcantidad)
        Me.Controls.Add(Me.btnCerrar)
        Me.Controls.Add(Me.BtnBuscar)
        Me.Controls.Add(Me.txtRepuesto)
        Me.Controls.Add(Me.lblrepuesto)
        Me.Controls.Add(Me.DgvArticulos)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmRegRepuestosOT"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Registro Articulos a OT"
        CType(Me.DgvArticulos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpcantidad.ResumeLayout(False)
        Me.grpcantidad.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnBuscar As Button
    Friend WithEvents txtRepuesto As TextBox
    Friend WithEvents lblrepuesto As Label
    Friend WithEvents DgvArticulos As DataGridView
    Friend WithEvents btnRegArticulo As Button
    Friend WithEvents txtCantidadArticulo As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents btnCerrar As Button
    Friend WithEvents grpcantidad As GroupBox
    Friend WithEvents btncerrarventana As Button
    Friend WithEvents lblArt_id As Label
    Friend WithEvents art_id As DataGridViewTextBoxColumn
    Friend WithEvents Codigo As DataGridViewTextBoxColumn
    Friend WithEvents Descripcion As DataGridViewTextBoxColumn
End Class
