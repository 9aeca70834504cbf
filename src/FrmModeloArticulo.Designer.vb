<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmModeloArticulo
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtArticulo = New System.Windows.Forms.TextBox()
        Me.DgvArticulos = New System.Windows.Forms.DataGridView()
        Me.artid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Articulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CboMoledo = New System.Windows.Forms.ComboBox()
        Me.CboMant = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DgvModeloArticulo = New System.Windows.Forms.DataGridView()
        Me.id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cantidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.articulo1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.modelo1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.plan1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.estado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BtnAgregar = New System.Windows.Forms.Button()
        Me.BtnElimina = New System.Windows.Forms.Button()
        Me.BtnCerrar = New System.Windows.Forms.Button()
        Me.LblArticulo = New System.Windows.Forms.Label()
        Me.LblIdArt = New System.Windows.Forms.Label()
        Me.LblModelo = New System.Windows.Forms.Label()
        Me.LblIdMod = New System.Windows.Forms.Label()
        Me.LblPLan = New System.Windows.Forms.Label()
        Me.LblIdPlan = New System.Windows.Forms.Label()
        Me.LblId = New System.Windows.Forms.Label()
        CType(Me.DgvArticulos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvModeloArticulo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Articulo:"
        '
        'TxtArticulo
        '
        Me.TxtArticulo.Location = New System.Drawing.Point(66, 8)
        Me.TxtArticulo.Name = "TxtArticulo"
        Me.TxtArticulo.Size = New System.Drawing.Size(296, 21)
        Me.TxtArticulo.TabIndex = 1
        '
        'DgvArticulos
        '
        Me.DgvArticulos.AllowUserToAddRows = False
        Me.DgvArticulos.AllowUserToDeleteRows = False
        Me.DgvArticulos.AllowUserToOrderColumns = True
        Me.DgvArticulos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvArticulos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.artid, Me.Articulo})
        Me.DgvArticulos.Location = New System.Drawing.Point(4, 34)
        Me.DgvArticulos.Name = "DgvArticulos"
        Me.DgvArticulos.ReadOnly = True
        Me.DgvArticulos.RowHeadersVisible = False
        Me.DgvArticulos.Size = New System.Drawing.Size(358, 398)
        Me.DgvArticulos.TabIndex = 2
        '
        'artid
        '
        Me.artid.DataPropertyName = "art_id"
        Me.artid.HeaderText = "ID"
        Me.artid.MinimumWidth = 2
        Me.artid.Name = "artid"
        Me.artid.ReadOnly = True
        Me.artid.Width = 2
        '
        'Articulo
        '
        Me.Articulo.DataPropertyName = "Descripcion"
        Me.Articulo.HeaderText = "Articulo"
        Me.Articulo.Name = "Articulo"
        Me.Articulo.ReadOnly = True
        Me.Articulo.Width = 350
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 441)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Modelo:"
        '
        'CboMoledo
        '
        Me.CboMoledo.FormattingEnabled = True
        Me.CboMoledo.Location = New System.Drawing.Point(57, 438)
        Me.CboMoledo.Name = "CboMoledo"
        Me.CboMoledo.Size = New System.Drawing.Size(155, 23)
        Me.CboMoledo.TabIndex = 4
        '
        'CboMant
        '
        Me.CboMant.FormattingEnabled = True
        Me.CboMant.Location = New System.Drawing.Point(285, 438)
        Me.CboMant.Name = "CboMant"
        Me.CboMant.Size = New System.Drawing.Size(77, 23)
        Me.CboMant.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(218, 441)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(69, 16)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Plan Mant:"
        '
        'DgvModeloArticulo
        '
        Me.DgvModeloArticulo.AllowUserToAddRows = False
        Me.DgvModeloArticulo.AllowUserToDeleteRows = False
        Me.DgvModeloArticulo.AllowUserToOrderColumns = True
        Me.DgvModeloArticulo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvModeloArticulo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id, Me.cantidad, Me.articulo1, Me.modelo1, Me.plan1, Me.estado})
        Me.DgvModeloArticulo.Location = New System.Drawing.Point(368, 34)
        Me.DgvModeloArticulo.Name = "DgvModeloArticulo"
        Me.DgvModeloArticulo.RowHeadersVisible = False
        Me.DgvModeloArticulo.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvModeloArticulo.Size = New System.Drawing.Size(583, 398)
        Me.DgvModeloArticulo.TabIndex = 7
        '
        'id
        '
        Me.id.DataPropertyName = "id"
        Me.id.HeaderText = "ID"
        Me.id.MinimumWidth = 2
        Me.id.Name = "id"
        Me.id.ReadOnly = True
        Me.id.Width = 2
        '
        'cantidad
        '
        Me.cantidad.DataPropertyName = "cantidad"
        Me.cantidad.HeaderText = "Cant"
        Me.cantidad.Name = "cantidad"
        Me.cantidad.Width = 40
        '
        'articulo1
        '
        Me.articulo1.DataPropertyName = "articulo"
        Me.articulo1.HeaderText = "Articulo"
        Me.articulo1.Name = "articulo1"
        Me.articulo1.ReadOnly = True
        Me.articulo1.Width = 325
        '
        'modelo1
        '
        Me.modelo1.DataPropertyName = "modelo"
        Me.modelo1.HeaderText = "Modelo"
        Me.modelo1.Name = "modelo1"
        Me.modelo1.ReadOnly = True
        Me.modelo1.Width = 150
        '
        'plan1
        '
        Me.plan1.DataPropertyName = "PlanMant"
        Me.plan1.HeaderText = "Plan"
        Me.plan1.Name = "plan1"
        Me.plan1.ReadOnly = True
        Me.plan1.Width = 40
        '
        'estado
        '
        Me.estado.DataPropertyName = "estado"
        Me.estado.HeaderText = "Estado"
        Me.estado.MinimumWidth = 2
        Me.estado.Name = "estado"
        Me.estado.ReadOnly = True
        Me.estado.Width = 2
        '
        'BtnAgregar
        '
        Me.BtnAgregar.Location = New System.Drawing.Point(373, 436)
        Me.BtnAgregar.Name = "BtnAgregar"
        Me.BtnAgregar.Size = New System.Drawing.Size(130, 27)
        Me.BtnAgregar.TabIndex = 8
        Me.BtnAgregar.Text = "Agregar >>"
        Me.BtnAgregar.UseVisualStyleBackColor = True
        '
        'BtnElimina
        '
        Me.BtnElimina.Location = New System.Drawing.Point(509, 435)
        Me.BtnElimina.Name = "BtnElimina"
        Me.BtnElimina.Size = New System.Drawing.Size(130, 27)
        Me.BtnElimina.TabIndex = 10
        Me.BtnElimina.Text = "Eliminar"
        Me.BtnElimina.UseVisualStyleBackColor = True
        '
        'BtnCerrar
        '
        Me.BtnCerrar.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnCerrar.ForeColor = System.Drawing.SystemColors.Control
        Me.BtnCerrar.Location = New System.Drawing.Point(821, 435)
        Me.BtnCerrar.Name = "BtnCerrar"
        Me.BtnCerrar.Size = New System.Drawing.Size(130, 27)
        Me.BtnCerrar.TabIndex = 11
        Me.BtnCerrar.Text = "Cerrar"
        Me.BtnCerrar.UseVisualStyleBackColor = False
        '
        'LblArticulo
        '
        Me.LblArticulo.AutoSize = True
        Me.LblArticulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblArticulo.Location = New System.Drawing.Point(371, 10)
        Me.LblArticulo.Name = "LblArticulo"
        Me.LblArticulo.Size = New System.Drawing.Size(51, 16)
        Me.LblArticulo.TabIndex = 12
        Me.LblArticulo.Text = "Articulo"
        '
        'LblIdArt
        '
        Me.LblIdArt.AutoSize = True
        Me.LblIdArt.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIdArt.Location = New System.Drawing.Point(688, 78)
        Me.LblIdArt.Name = "LblIdArt"
        Me.LblIdArt.Size = New System.Drawing.Size(9, 9)
        Me.LblIdArt.TabIndex = 13
        Me.LblIdArt.Text = ""
        '
        'LblModelo
        '
        Me.LblModelo.AutoSize = True
        Me.LblModelo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblModelo.Location = New System.Drawing.Point(700, 10)
        Me.LblModelo.Name = "LblModelo"
        Me.LblModelo.Size = New System.Drawing.Size(53, 16)
        Me.LblModelo.TabIndex = 14
        Me.LblModelo.Text = "Modelo"
        '
        'LblIdMod
        '
        Me.LblIdMod.AutoSize = True
        Me.LblIdMod.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIdMod.Location = New System.Drawing.Point(823, 78)
        Me.LblIdMod.Name = "LblIdMod"
        Me.LblIdMod.Size = New System.Drawing.Size(9, 9)
        Me.LblIdMod.TabIndex = 15
        Me.LblIdMod.Text = ""
        '
        'LblPLan
        '
        Me.LblPLan.AutoSize = True
        Me.LblPLan.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblPLan.Location = New System.Drawing.Point(844, 10)
        Me.LblPLan.Name = "LblPLan"
        Me.LblPLan.Size = New System.Drawing.Size(34, 16)
        Me.LblPLan.TabIndex = 16
        Me.LblPLan.Text = "Plan"
        '
        'LblIdPlan
        '
        Me.LblIdPlan.AutoSize = True
        Me.LblIdPlan.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIdPlan.Location = New System.Drawing.Point(890, 78)
        Me.LblIdPlan.Name = "LblIdPlan"
        Me.LblIdPlan.Size = New System.Drawing.Size(9, 9)
        Me.LblIdPlan.TabIndex = 17
        Me.LblIdPlan.Text = ""
        '
        'LblId
        '
        Me.LblId.AutoSize = True
        Me.LblId.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblId.Location = New System.Drawing.Point(10, 78)
        Me.LblId.Name = "LblId"
        Me.LblId.Size = New System.Drawing.Size(9, 9)
        Me.LblId.TabIndex = 18
        Me.LblId.Text = ""
        '
        'FrmModeloArticulo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DodgerBlue
        Me.ClientSize = New System.Drawing.Size(963, 465)
        Me.Controls.Add(Me.LblPLan)
        Me.Controls.Add(Me.LblModelo)
        Me.Controls.Add(Me.LblArticulo)
        Me.Controls.Add(Me.BtnCerrar)
        Me.Controls.Add(Me.BtnElimina)
        Me.Controls.Add(Me.BtnAgregar)
        Me.Controls.Add(Me.DgvModeloArticulo)
        Me.Controls.Add(Me.CboMant)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CboMoledo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DgvArticulos)
        Me.Controls.Add(Me.TxtArticulo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LblId)
        Me.Controls.Add(Me.LblIdPlan)
        Me.Controls.Add(Me.LblIdMod)
        Me.Controls.Add(Me.LblIdArt)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "FrmModeloArticulo"
        Me.Text = "Relación Articulo / Modelo / Plan"
        CType(Me.DgvArticulos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvModeloArticulo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents TxtArticulo As TextBox
    Friend WithEvents DgvArticulos As DataGridView
    Friend WithEvents Label2 As Label
    Friend WithEvents CboMoledo As ComboBox
    Friend WithEvents CboMant As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents DgvModeloArticulo As DataGridView
    Friend WithEvents BtnAgregar As Button
    Friend WithEvents BtnElimina As Button
    Friend WithEvents BtnCerrar As Button
    Friend WithEvents artid As DataGridViewTextBoxColumn
    Friend WithEvents Articulo As DataGridViewTextBoxColumn
    Friend WithEvents LblArticulo As Label
    Friend WithEvents LblIdArt As Label
    Friend WithEvents LblModelo As Label
    Friend WithEvents LblIdMod As Label
    Friend WithEvents LblPLan As Label
    Friend WithEvents LblIdPlan As Label
    Friend WithEvents LblId As Label
    Friend WithEvents id As DataGridViewTextBoxColumn
    Friend WithEvents cantidad As DataGridViewTextBoxColumn
    Friend WithEvents articulo1 As DataGridViewTextBoxColumn
    Friend WithEvents modelo1 As DataGridViewTextBoxColumn
    Friend WithEvents plan1 As DataGridViewTextBoxColumn
    Friend WithEvents estado As DataGridViewTextBoxColumn
End Class
