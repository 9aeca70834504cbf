<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmFamArt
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmFamArt))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.label15 = New System.Windows.Forms.Label
        Me.cboestado = New System.Windows.Forms.ComboBox
        Me.rbdRD = New System.Windows.Forms.RadioButton
        Me.rbdRR = New System.Windows.Forms.RadioButton
        Me.TxtNomFamilia = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.BtnClase = New System.Windows.Forms.Button
        Me.CboClasArticulo = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TxtId = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.BtnGuardar = New System.Windows.Forms.Button
        Me.BtnCerrar = New System.Windows.Forms.Button
        Me.BtnNuevo = New System.Windows.Forms.Button
        Me.BtnModifica = New System.Windows.Forms.Button
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.txtdato = New System.Windows.Forms.TextBox
        Me.BtnBuscar = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.label15)
        Me.GroupBox1.Controls.Add(Me.cboestado)
        Me.GroupBox1.Controls.Add(Me.rbdRD)
        Me.GroupBox1.Controls.Add(Me.rbdRR)
        Me.GroupBox1.Controls.Add(Me.TxtNomFamilia)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.BtnClase)
        Me.GroupBox1.Controls.Add(Me.CboClasArticulo)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(12, 9)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(440, 123)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'label15
        '
        Me.label15.AutoSize = True
        Me.label15.Location = New System.Drawing.Point(307, 70)
        Me.label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label15.Name = "label15"
        Me.label15.Size = New System.Drawing.Size(52, 17)
        Me.label15.TabIndex = 55
        Me.label15.Text = "Estado"
        '
        'cboestado
        '
        Me.cboestado.FormattingEnabled = True
        Me.cboestado.Items.AddRange(New Object() {"Activo", "Inactivo"})
        Me.cboestado.Location = New System.Drawing.Point(307, 89)
        Me.cboestado.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.cboestado.Name = "cboestado"
        Me.cboestado.Size = New System.Drawing.Size(114, 24)
        Me.cboestado.TabIndex = 54
        '
        'rbdRD
        '
        Me.rbdRD.AutoSize = True
        Me.rbdRD.Location = New System.Drawing.Point(116, 102)
        Me.rbdRD.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.rbdRD.Name = "rbdRD"
        Me.rbdRD.Size = New System.Drawing.Size(166, 21)
        Me.rbdRD.TabIndex = 53
        Me.rbdRD.Text = "Repuesto Desechable"
        Me.rbdRD.UseVisualStyleBackColor = True
        '
        'rbdRR
        '
        Me.rbdRR.AutoSize = True
        Me.rbdRR.Checked = True
        Me.rbdRR.Location = New System.Drawing.Point(116, 77)
        Me.rbdRR.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.rbdRR.Name = "rbdRR"
        Me.rbdRR.Size = New System.Drawing.Size(157, 21)
        Me.rbdRR.TabIndex = 52
        Me.rbdRR.TabStop = True
        Me.rbdRR.Text = "Repuesto Reparable"
        Me.rbdRR.UseVisualStyleBackColor = True
        '
        'TxtNomFamilia
        '
        Me.TxtNomFamilia.Location = New System.Drawing.Point(116, 14)
        Me.TxtNomFamilia.Name = "TxtNomFamilia"
        Me.TxtNomFamilia.Size = New System.Drawing.Size(214, 23)
        Me.TxtNomFamilia.TabIndex = 51
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 77)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(103, 17)
        Me.Label1.TabIndex = 47
        Me.Label1.Text = "Destino d/uso :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 49)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(102, 17)
        Me.Label3.TabIndex = 47
        Me.Label3.Text = "Clase Artículo :"
        '
        'BtnClase
        '
        Me.BtnClase.Location = New System.Drawing.Point(302, 41)
        Me.BtnClase.Name = "BtnClase"
        Me.BtnClase.Size = New System.Drawing.Size(28, 23)
        Me.BtnClase.TabIndex = 46
        Me.BtnClase.Text = "..."
        Me.BtnClase.UseVisualStyleBackColor = True
        '
        'CboClasArticulo
        '
        Me.CboClasArticulo.FormattingEnabled = True
        Me.CboClasArticulo.Location = New System.Drawing.Point(116, 41)
        Me.CboClasArticulo.Name = "CboClasArticulo"
        Me.CboClasArticulo.Size = New System.Drawing.Size(180, 24)
        Me.CboClasArticulo.TabIndex = 50
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(114, 17)
        Me.Label4.TabIndex = 49
        Me.Label4.Text = "Nombre Familia :"
        '
        'TxtId
        '
        Me.TxtId.ForeColor = System.Drawing.Color.Red
        Me.TxtId.Location = New System.Drawing.Point(388, -2)
        Me.TxtId.Name = "TxtId"
        Me.TxtId.ReadOnly = True
        Me.TxtId.Size = New System.Drawing.Size(81, 20)
        Me.TxtId.TabIndex = 44
        Me.TxtId.Text = "(Automático)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(316, -2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 13)
        Me.Label2.TabIndex = 45
        Me.Label2.Text = "Familia_ID :"
        '
        'BtnGuardar
        '
        Me.BtnGuardar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGuardar.Location = New System.Drawing.Point(475, 51)
        Me.BtnGuardar.Name = "BtnGuardar"
        Me.BtnGuardar.Size = New System.Drawing.Size(90, 30)
        Me.BtnGuardar.TabIndex = 35
        Me.BtnGuardar.Text = "&Guardar"
        Me.BtnGuardar.UseVisualStyleBackColor = True
        '
        'BtnCerrar
        '
        Me.BtnCerrar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCerrar.Location = New System.Drawing.Point(475, 123)
        Me.BtnCerrar.Name = "BtnCerrar"
        Me.BtnCerrar.Size = New System.Drawing.Size(90, 30)
        Me.BtnCerrar.TabIndex = 34
        Me.BtnCerrar.Text = "&Cerrar"
        Me.BtnCerrar.UseVisualStyleBackColor = True
        '
        'BtnNuevo
        '
        Me.BtnNuevo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNuevo.Location = New System.Drawing.Point(475, 21)
        Me.BtnNuevo.Name = "BtnNuevo"
        Me.BtnNuevo.Size = New System.Drawing.Size(90, 30)
        Me.BtnNuevo.TabIndex = 33
        Me.BtnNuevo.Text = "&Nuevo"
        Me.BtnNuevo.UseVisualStyleBackColor = True
        '
        'BtnModifica
        '
        Me.BtnModifica.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnModifica.Location = New System.Drawing.Point(475, 86)
        Me.BtnModifica.Name = "BtnModifica"
        Me.BtnModifica.Size = New System.Drawing.Size(90, 30)
        Me.BtnModifica.TabIndex = 32
        Me.BtnModifica.Text = "&Modificar"
        Me.BtnModifica.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(5, 175)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersWidth = 51
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(557, 249)
        Me.DataGridView1.TabIndex = 53
        '
        'txtdato
        '
        Me.txtdato.Location = New System.Drawing.Point(84, 150)
        Me.txtdato.Name = "txtdato"
        Me.txtdato.Size = New System.Drawing.Size(385, 20)
        Me.txtdato.TabIndex = 52
        '
        'BtnBuscar
        '
        Me.BtnBuscar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBuscar.Location = New System.Drawing.Point(9, 138)
        Me.BtnBuscar.Name = "BtnBuscar"
        Me.BtnBuscar.Size = New System.Drawing.Size(69, 30)
        Me.BtnBuscar.TabIndex = 48
        Me.BtnBuscar.Text = "&Buscar"
        Me.BtnBuscar.UseVisualStyleBackColor = True
        '
        'FrmFamArt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(572, 435)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.txtdato)
        Me.Controls.Add(Me.BtnBuscar)
        Me.Controls.Add(Me.BtnGuardar)
        Me.Controls.Add(Me.BtnCerrar)
        Me.Controls.Add(Me.BtnNuevo)
        Me.Controls.Add(Me.TxtId)
        Me.Controls.Add(Me.BtnModifica)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label2)
        Me.Name = "FrmFamArt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Familia de Articulos"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnGuardar As System.Windows.Forms.Button
    Friend WithEvents BtnCerrar As System.Windows.Forms.Button
    Friend WithEvents BtnNuevo As System.Windows.Forms.Button
    Friend WithEvents BtnModifica As System.Windows.Forms.Button
    Friend WithEvents TxtNomFamilia As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents BtnClase As System.Windows.Forms.Button
    Friend WithEvents TxtId As System.Windows.Forms.TextBox
    Friend WithEvents CboClasArticulo As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents txtdato As System.Windows.Forms.TextBox
    Friend WithEvents BtnBuscar As System.Windows.Forms.Button
    Friend WithEvents rbdRD As System.Windows.Forms.RadioButton
    Friend WithEvents rbdRR As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents label15 As System.Windows.Forms.Label
    Friend WithEvents cboestado As System.Windows.Forms.ComboBox
End Class
