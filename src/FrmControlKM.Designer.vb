<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmControlKM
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CboSede = New System.Windows.Forms.ComboBox()
        Me.CboPlaca = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DtpDesde = New System.Windows.Forms.DateTimePicker()
        Me.DtpHasta = New System.Windows.Forms.DateTimePicker()
        Me.DgvKilometrajes = New System.Windows.Forms.DataGridView()
        Me.id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sede = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CCosto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Fecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Placa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BtnEdita = New System.Windows.Forms.Button()
        Me.LblPlaca = New System.Windows.Forms.Label()
        Me.TxtKM = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.BtnConsulta = New System.Windows.Forms.Button()
        Me.BtnCerrar = New System.Windows.Forms.Button()
        Me.BtnElimina = New System.Windows.Forms.Button()
        Me.ChkDesde = New System.Windows.Forms.CheckBox()
        Me.ChkHasta = New System.Windows.Forms.CheckBox()
        Me.BtnExport = New System.Windows.Forms.Button()
        Me.lblckmid = New System.Windows.Forms.Label()
        Me.BtnBuscar = New System.Windows.Forms.Button()
        CType(Me.DgvKilometrajes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(176, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Sede"
        '
        'CboSede
        '
        Me.CboSede.FormattingEnabled = True
        Me.CboSede.Location = New System.Drawing.Point(213, 9)
        Me.CboSede.Name = "CboSede"
        Me.CboSede.Size = New System.Drawing.Size(164, 21)
        Me.CboSede.TabIndex = 1
        '
        'CboPlaca
        '
        Me.CboPlaca.FormattingEnabled = True
        Me.CboPlaca.Location = New System.Drawing.Point(215, 34)
        Me.CboPlaca.Name = "CboPlaca"
        Me.CboPlaca.Size = New System.Drawing.Size(76, 21)
        Me.CboPlaca.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(176, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Placa"
        '
        'DtpDesde
        '
        Me.DtpDesde.Enabled = False
        Me.DtpDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpDesde.Location = New System.Drawing.Point(65, 9)
        Me.DtpDesde.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.DtpDesde.Name = "DtpDesde"
        Me.DtpDesde.Size = New System.Drawing.Size(95, 20)
        Me.DtpDesde.TabIndex = 4
        '
        'DtpHasta
        '
        Me.DtpHasta.Enabled = False
        Me.DtpHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpHasta.Location = New System.Drawing.Point(65, 34)
        Me.DtpHasta.Name = "DtpHasta"
        Me.DtpHasta.Size = New System.Drawing.Size(95, 20)
        Me.DtpHasta.TabIndex = 5
        '
        'DgvKilometrajes
        '
        Me.DgvKilometrajes.AllowUserToAddRows = False
        Me.DgvKilometrajes.AllowUserToDeleteRows = False
        Me.DgvKilometrajes.AllowUserToOrderColumns = True
        Me.DgvKilometrajes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvKilometrajes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id, Me.Sede, Me.CCosto, Me.Fecha, Me.Placa, Me.KM})
        Me.DgvKilometrajes.Location = New System.Drawing.Point(12, 88)
        Me.DgvKilometrajes.Name = "DgvKilometrajes"
        Me.DgvKilometrajes.ReadOnly = True
        Me.DgvKilometrajes.RowHeadersVisible = False
        Me.DgvKilometrajes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvKilometrajes.Size = New System.Drawing.Size(455, 397)
        Me.DgvKilometrajes.TabIndex = 8
        '
        'id
        '
        Me.id.DataPropertyName = "ckm_id"
        Me.id.HeaderText = "id"
        Me.id.MinimumWidth = 2
        Me.id.Name = "id"
        Me.id.ReadOnly = True
        Me.id.Width = 2
        '
        'Sede
        '
        Me.Sede.DataPropertyName = "Sede"
        Me.Sede.HeaderText = "Sede"
        Me.Sede.Name = "Sede"
        Me.Sede.ReadOnly = True
        '
        'CCosto
        '
        Me.CCosto.DataPropertyName = "CCosto"
        Me.CCosto.HeaderText = "CCosto"
        Me.CCosto.Name = "CCosto"
        Me.CCosto.ReadOnly = True
        '
        'Fecha
        '
        Me.Fecha.DataPropertyName = "Fecha"
        DataGridViewCellStyle1.Format = "dd-MM-yyyy"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.Fecha.DefaultCellStyle = DataGridViewCellStyle1
        Me.Fecha.HeaderText = "Fecha"
        Me.Fecha.Name = "Fecha"
        Me.Fecha.ReadOnly = True
        Me.Fecha.Width = 70
        '
        'Placa
        '
        Me.Placa.DataPropertyName = "Placa"
        Me.Placa.HeaderText = "Placa"
        Me.Placa.Name = "Placa"
        Me.Placa.ReadOnly = True
        Me.Placa.Width = 70
        '
        'KM
        '
        Me.KM.DataPropertyName = "Medida"
        Me.KM.HeaderText = "KM"
        Me.KM.Name = "KM"
        Me.KM.ReadOnly = True
        Me.KM.Width = 90
        '
        'BtnEdita
        '
        Me.BtnEdita.Location = New System.Drawing.Point(383, 4)
        Me.BtnEdita.Name = "BtnEdita"
        Me.BtnEdita.Size = New System.Drawing.Size(75, 20)
        Me.BtnEdita.TabIndex = 9
        Me.BtnEdita.Text = "Editar KM"
        Me.BtnEdita.UseVisualStyleBackColor = True
        '
        'LblPlaca
        '
        Me.LblPlaca.AutoSize = True
        Me.LblPlaca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPlaca.ForeColor = System.Drawing.Color.Blue
        Me.LblPlaca.Location = New System.Drawing.Point(392, 25)
        Me.LblPlaca.Name = "LblPlaca"
        Me.LblPlaca.Size = New System.Drawing.Size(56, 13)
        Me.LblPlaca.TabIndex = 10
        Me.LblPlaca.Text = "BBB-888"
        '
        'TxtKM
        '
        Me.TxtKM.Enabled = False
        Me.TxtKM.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKM.Location = New System.Drawing.Point(385, 39)
        Me.TxtKM.Name = "TxtKM"
        Me.TxtKM.Size = New System.Drawing.Size(71, 23)
        Me.TxtKM.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(453, 44)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(21, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "km"
        '
        'BtnConsulta
        '
        Me.BtnConsulta.Location = New System.Drawing.Point(11, 60)
        Me.BtnConsulta.Name = "BtnConsulta"
        Me.BtnConsulta.Size = New System.Drawing.Size(130, 23)
        Me.BtnConsulta.TabIndex = 13
        Me.BtnConsulta.Text = "Ver Todos los Registros"
        Me.BtnConsulta.UseVisualStyleBackColor = True
        '
        'BtnCerrar
        '
        Me.BtnCerrar.Location = New System.Drawing.Point(273, 60)
        Me.BtnCerrar.Name = "BtnCerrar"
        Me.BtnCerrar.Size = New System.Drawing.Size(75, 23)
        Me.BtnCerrar.TabIndex = 14
        Me.BtnCerrar.Text = "Cerrar"
        Me.BtnCerrar.UseVisualStyleBackColor = True
        '
        'BtnElimina
        '
        Me.BtnElimina.Location = New System.Drawing.Point(382, 63)
        Me.BtnElimina.Name = "BtnElimina"
        Me.BtnElimina.Size = New System.Drawing.Size(75, 20)
        Me.BtnElimina.TabIndex = 15
        Me.BtnElimina.Text = "Guardar"
        Me.BtnElimina.UseVisualStyleBackColor = True
        '
        'ChkDesde
        '
        Me.ChkDesde.AutoSize = True
        Me.ChkDesde.BackColor = System.Drawing.Color.Transparent
        Me.ChkDesde.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.ChkDesde.Location = New System.Drawing.Point(14, 11)
        Me.ChkDesde.Name = "ChkDesde"
        Me.ChkDesde.Size = New System.Drawing.Size(57, 17)
        Me.ChkDesde.TabIndex = 16
        Me.ChkDesde.Text = "Desde"
        Me.ChkDesde.UseVisualStyleBackColor = False
        '
        'ChkHasta
        '
        Me.ChkHasta.AutoSize = True
        Me.ChkHasta.BackColor = System.Drawing.Color.Transparent
        Me.ChkHasta.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.ChkHasta.Location = New System.Drawing.Point(14, 36)
        Me.ChkHasta.Name = "ChkHasta"
        Me.ChkHasta.Size = New System.Drawing.Size(54, 17)
        Me.ChkHasta.TabIndex = 17
        Me.ChkHasta.Text = "Hasta"
        Me.ChkHasta.UseVisualStyleBackColor = False
        '
        'BtnExport
        '
        Me.BtnExport.Location = New System.Drawing.Point(142, 60)
        Me.BtnExport.Name = "BtnExport"
        Me.BtnExport.Size = New System.Drawing.Size(130, 23)
        Me.BtnExport.TabIndex = 18
        Me.BtnExport.Text = "Exportar"
        Me.BtnExport.UseVisualStyleBackColor = True
        '
        'lblckmid
        '
        Me.lblckmid.AutoSize = True
        Me.lblckmid.Location = New System.Drawing.Point(-3, -2)
        Me.lblckmid.Name = "lblckmid"
        Me.lblckmid.Size = New System.Drawing.Size(18, 13)
        Me.lblckmid.TabIndex = 19
        Me.lblckmid.Text = "ID"
        '
        'BtnBuscar
        '
        Me.BtnBuscar.Location = New System.Drawing.Point(297, 35)
        Me.BtnBuscar.Name = "BtnBuscar"
        Me.BtnBuscar.Size = New System.Drawing.Size(80, 20)
        Me.BtnBuscar.TabIndex = 20
        Me.BtnBuscar.Text = "Buscar"
        Me.BtnBuscar.UseVisualStyleBackColor = True
        '
        'FrmControlKM
        '
        Me.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DodgerBlue
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(474, 497)
        Me.Controls.Add(Me.BtnBuscar)
        Me.Controls.Add(Me.DtpHasta)
        Me.Controls.Add(Me.DtpDesde)
        Me.Controls.Add(Me.ChkHasta)
        Me.Controls.Add(Me.ChkDesde)
        Me.Controls.Add(Me.lblckmid)
        Me.Controls.Add(Me.BtnExport)
        Me.Controls.Add(Me.BtnElimina)
        Me.Controls.Add(Me.BtnCerrar)
        Me.Controls.Add(Me.BtnConsulta)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.LblPlaca)
        Me.Controls.Add(Me.BtnEdita)
        Me.Controls.Add(Me.DgvKilometrajes)
        Me.Controls.Add(Me.CboPlaca)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CboSede)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TxtKM)
        Me.Name = "FrmControlKM"
        Me.Text = "Ver Kilometraje Registrado"
        CType(Me.DgvKilometrajes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents CboSede As ComboBox
    Friend WithEvents CboPlaca As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents DtpDesde As DateTimePicker
    Friend WithEvents DtpHasta As DateTimePicker
    Friend WithEvents DgvKilometrajes As DataGridView
    Friend WithEvents BtnEdita As Button
    Friend WithEvents LblPlaca As Label
    Friend WithEvents TxtKM As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents BtnConsulta As Button
    Friend WithEvents BtnCerrar As Button
    Friend WithEvents BtnElimina As Button
    Friend WithEvents ChkDesde As CheckBox
    Friend WithEvents ChkHasta As CheckBox
    Friend WithEvents BtnExport As Button
    Friend WithEvents lblckmid As Label
    Friend WithEvents id As DataGridViewTextBoxColumn
    Friend WithEvents Sede As DataGridViewTextBoxColumn
    Friend WithEvents CCosto As DataGridViewTextBoxColumn
    Friend WithEvents Fecha As DataGridViewTextBoxColumn
    Friend WithEvents Placa As DataGridViewTextBoxColumn
    Friend WithEvents KM As DataGridViewTextBoxColumn
    Friend WithEvents BtnBuscar As Button
End Class
