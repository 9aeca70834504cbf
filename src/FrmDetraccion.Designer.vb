<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDetraccion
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDetraccion))
        Me.DgvDetraccion = New System.Windows.Forms.DataGridView()
        Me.fam_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fam_tiposerv = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fam_monto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fam_porcentaje = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtdato = New System.Windows.Forms.TextBox()
        Me.BtnBuscar = New System.Windows.Forms.Button()
        Me.BtnGuardar = New System.Windows.Forms.Button()
        Me.BtnCerrar = New System.Windows.Forms.Button()
        Me.BtnNuevo = New System.Windows.Forms.Button()
        Me.BtnModifica = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TxtLimite = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtTasa = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtDetraccion = New System.Windows.Forms.TextBox()
        Me.TxtId = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        CType(Me.DgvDetraccion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DgvDetraccion
        '
        Me.DgvDetraccion.AllowUserToAddRows = False
        Me.DgvDetraccion.AllowUserToDeleteRows = False
        Me.DgvDetraccion.AllowUserToOrderColumns = True
        Me.DgvDetraccion.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvDetraccion.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.fam_id, Me.fam_tiposerv, Me.fam_monto, Me.fam_porcentaje})
        Me.DgvDetraccion.Location = New System.Drawing.Point(8, 147)
        Me.DgvDetraccion.Name = "DgvDetraccion"
        Me.DgvDetraccion.ReadOnly = True
        Me.DgvDetraccion.RowHeadersVisible = False
        Me.DgvDetraccion.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvDetraccion.Size = New System.Drawing.Size(411, 236)
        Me.DgvDetraccion.TabIndex = 61
        '
        'fam_id
        '
        Me.fam_id.DataPropertyName = "fam_id"
        Me.fam_id.HeaderText = "id"
        Me.fam_id.MinimumWidth = 2
        Me.fam_id.Name = "fam_id"
        Me.fam_id.ReadOnly = True
        Me.fam_id.Width = 2
        '
        'fam_tiposerv
        '
        Me.fam_tiposerv.DataPropertyName = "fam_tiposerv"
        Me.fam_tiposerv.HeaderText = "Tipo Servicio"
        Me.fam_tiposerv.Name = "fam_tiposerv"
        Me.fam_tiposerv.ReadOnly = True
        Me.fam_tiposerv.Width = 250
        '
        'fam_monto
        '
        Me.fam_monto.DataPropertyName = "fam_monto"
        Me.fam_monto.HeaderText = "Limite"
        Me.fam_monto.Name = "fam_monto"
        Me.fam_monto.ReadOnly = True
        Me.fam_monto.Width = 70
        '
        'fam_porcentaje
        '
        Me.fam_porcentaje.DataPropertyName = "fam_porcentaje"
        Me.fam_porcentaje.HeaderText = "Tasa"
        Me.fam_porcentaje.Name = "fam_porcentaje"
        Me.fam_porcentaje.ReadOnly = True
        Me.fam_porcentaje.Width = 60
        '
        'txtdato
        '
        Me.txtdato.Location = New System.Drawing.Point(81, 121)
        Me.txtdato.Name = "txtdato"
        Me.txtdato.Size = New System.Drawing.Size(252, 20)
        Me.txtdato.TabIndex = 60
        '
        'BtnBuscar
        '
        Me.BtnBuscar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBuscar.Location = New System.Drawing.Point(6, 115)
        Me.BtnBuscar.Name = "BtnBuscar"
        Me.BtnBuscar.Size = New System.Drawing.Size(69, 30)
        Me.BtnBuscar.TabIndex = 59
        Me.BtnBuscar.Text = "&Buscar"
        Me.BtnBuscar.UseVisualStyleBackColor = True
        '
        'BtnGuardar
        '
        Me.BtnGuardar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGuardar.Location = New System.Drawing.Point(337, 40)
        Me.BtnGuardar.Name = "BtnGuardar"
        Me.BtnGuardar.Size = New System.Drawing.Size(80, 30)
        Me.BtnGuardar.TabIndex = 58
        Me.BtnGuardar.Text = "&Guardar"
        Me.BtnGuardar.UseVisualStyleBackColor = True
        '
        'BtnCerrar
        '
        Me.BtnCerrar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCerrar.Location = New System.Drawing.Point(337, 110)
        Me.BtnCerrar.Name = "BtnCerrar"
        Me.BtnCerrar.Size = New System.Drawing.Size(80, 30)
        Me.BtnCerrar.TabIndex = 57
        Me.BtnCerrar.Text = "&Cerrar"
        Me.BtnCerrar.UseVisualStyleBackColor = True
        '
        'BtnNuevo
        '
        Me.BtnNuevo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNuevo.Location = New System.Drawing.Point(337, 5)
        Me.BtnNuevo.Name = "BtnNuevo"
        Me.BtnNuevo.Size = New System.Drawing.Size(80, 30)
        Me.BtnNuevo.TabIndex = 56
        Me.BtnNuevo.Text = "&Nuevo"
        Me.BtnNuevo.UseVisualStyleBackColor = True
        '
        'BtnModifica
        '
        Me.BtnModifica.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnModifica.Location = New System.Drawing.Point(337, 75)
        Me.BtnModifica.Name = "BtnModifica"
        Me.BtnModifica.Size = New System.Drawing.Size(80, 30)
        Me.BtnModifica.TabIndex = 55
        Me.BtnModifica.Text = "&Modificar"
        Me.BtnModifica.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.TxtLimite)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.TxtTasa)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TxtDetraccion)
        Me.GroupBox1.Controls.Add(Me.TxtId)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.GroupBox1.Location = New System.Drawing.Point(7, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(331, 105)
        Me.GroupBox1.TabIndex = 54
        Me.GroupBox1.TabStop = False
        '
        'TxtLimite
        '
        Me.TxtLimite.Location = New System.Drawing.Point(233, 70)
        Me.TxtLimite.Name = "TxtLimite"
        Me.TxtLimite.Size = New System.Drawing.Size(87, 23)
        Me.TxtLimite.TabIndex = 55
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(163, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 17)
        Me.Label3.TabIndex = 54
        Me.Label3.Text = "Limite : S/"
        '
        'TxtTasa
        '
        Me.TxtTasa.Location = New System.Drawing.Point(67, 70)
        Me.TxtTasa.Name = "TxtTasa"
        Me.TxtTasa.Size = New System.Drawing.Size(68, 23)
        Me.TxtTasa.TabIndex = 53
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 73)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 17)
        Me.Label1.TabIndex = 52
        Me.Label1.Text = "Tasa : %"
        '
        'TxtDetraccion
        '
        Me.TxtDetraccion.Location = New System.Drawing.Point(67, 39)
        Me.TxtDetraccion.Name = "TxtDetraccion"
        Me.TxtDetraccion.Size = New System.Drawing.Size(259, 23)
        Me.TxtDetraccion.TabIndex = 51
        '
        'TxtId
        '
        Me.TxtId.ForeColor = System.Drawing.Color.Red
        Me.TxtId.Location = New System.Drawing.Point(110, 9)
        Me.TxtId.Name = "TxtId"
        Me.TxtId.Size = New System.Drawing.Size(81, 23)
        Me.TxtId.TabIndex = 44
        Me.TxtId.Text = "(Automático)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(5, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(105, 17)
        Me.Label2.TabIndex = 45
        Me.Label2.Text = "Detraccion_ID :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(5, 42)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 17)
        Me.Label4.TabIndex = 49
        Me.Label4.Text = "Nombre:"
        '
        'FrmDetraccion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(426, 395)
        Me.Controls.Add(Me.DgvDetraccion)
        Me.Controls.Add(Me.txtdato)
        Me.Controls.Add(Me.BtnBuscar)
        Me.Controls.Add(Me.BtnGuardar)
        Me.Controls.Add(Me.BtnCerrar)
        Me.Controls.Add(Me.BtnNuevo)
        Me.Controls.Add(Me.BtnModifica)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "FrmDetraccion"
        Me.Text = "Detracción"
        CType(Me.DgvDetraccion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DgvDetraccion As DataGridView
    Friend WithEvents txtdato As TextBox
    Friend WithEvents BtnBuscar As Button
    Friend WithEvents BtnGuardar As Button
    Friend WithEvents BtnCerrar As Button
    Friend WithEvents BtnNuevo As Button
    Friend WithEvents BtnModifica As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents TxtLimite As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents TxtTasa As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents TxtDetraccion As TextBox
    Friend WithEvents TxtId As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents fam_id As DataGridViewTextBoxColumn
    Friend WithEvents fam_tiposerv As DataGridViewTextBoxColumn
    Friend WithEvents fam_monto As DataGridViewTextBoxColumn
    Friend WithEvents fam_porcentaje As DataGridViewTextBoxColumn
End Class
