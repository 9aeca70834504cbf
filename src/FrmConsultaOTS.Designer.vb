<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmConsultaOTS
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.DtpFecIng = New System.Windows.Forms.DateTimePicker()
        Me.DtpFecSal = New System.Windows.Forms.DateTimePicker()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ChkFecha = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.BtnNuevo = New System.Windows.Forms.Button()
        Me.TxtPlaca = New System.Windows.Forms.TextBox()
        Me.TxtConductor = New System.Windows.Forms.TextBox()
        Me.BtnExporta = New System.Windows.Forms.Button()
        Me.BtnConsulta = New System.Windows.Forms.Button()
        Me.CboAnio = New System.Windows.Forms.ComboBox()
        Me.CboMes = New System.Windows.Forms.ComboBox()
        Me.CboSistema = New System.Windows.Forms.ComboBox()
        Me.CboTipoMant = New System.Windows.Forms.ComboBox()
        Me.CboEstadoOT = New System.Windows.Forms.ComboBox()
        Me.TxtOT = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtMecanico = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.DgvConsultasOT = New System.Windows.Forms.DataGridView()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.DgvConsultasOT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.DtpFecIng)
        Me.Panel1.Controls.Add(Me.DtpFecSal)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.ChkFecha)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.BtnNuevo)
        Me.Panel1.Controls.Add(Me.TxtPlaca)
        Me.Panel1.Controls.Add(Me.TxtConductor)
        Me.Panel1.Controls.Add(Me.BtnExporta)
        Me.Panel1.Controls.Add(Me.BtnConsulta)
        Me.Panel1.Controls.Add(Me.CboAnio)
        Me.Panel1.Controls.Add(Me.CboMes)
        Me.Panel1.Controls.Add(Me.CboSistema)
        Me.Panel1.Controls.Add(Me.CboTipoMant)
        Me.Panel1.Controls.Add(Me.CboEstadoOT)
        Me.Panel1.Controls.Add(Me.TxtOT)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.TxtMecanico)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1152, 63)
        Me.Panel1.TabIndex = 0
        '
        'DtpFecIng
        '
        Me.DtpFecIng.CustomFormat = "yyyy"
        Me.DtpFecIng.Enabled = False
        Me.DtpFecIng.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpFecIng.Location = New System.Drawing.Point(540, 35)
        Me.DtpFecIng.Name = "DtpFecIng"
        Me.DtpFecIng.Size = New System.Drawing.Size(87, 20)
        Me.DtpFecIng.TabIndex = 14
        '
        'DtpFecSal
        '
        Me.DtpFecSal.CustomFormat = "yyyy"
        Me.DtpFecSal.Enabled = False
        Me.DtpFecSal.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpFecSal.Location = New System.Drawing.Point(664, 35)
        Me.DtpFecSal.Name = "DtpFecSal"
        Me.DtpFecSal.Size = New System.Drawing.Size(81, 20)
        Me.DtpFecSal.TabIndex = 27
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(629, 38)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(38, 13)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "Hasta:"
        '
        'ChkFecha
        '
        Me.ChkFecha.AutoSize = True
        Me.ChkFecha.Location = New System.Drawing.Point(447, 37)
        Me.ChkFecha.Name = "ChkFecha"
        Me.ChkFecha.Size = New System.Drawing.Size(96, 17)
        Me.ChkFecha.TabIndex = 25
        Me.ChkFecha.Text = "Fecha  Desde:"
        Me.ChkFecha.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(170, 39)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(34, 13)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Placa"
        '
        'BtnNuevo
        '
        Me.BtnNuevo.Location = New System.Drawing.Point(3, 12)
        Me.BtnNuevo.Name = "BtnNuevo"
        Me.BtnNuevo.Size = New System.Drawing.Size(63, 37)
        Me.BtnNuevo.TabIndex = 2
        Me.BtnNuevo.Text = "Nueva" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Busqueda"
        Me.BtnNuevo.UseVisualStyleBackColor = True
        '
        'TxtPlaca
        '
        Me.TxtPlaca.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtPlaca.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxtPlaca.Location = New System.Drawing.Point(205, 35)
        Me.TxtPlaca.Name = "TxtPlaca"
        Me.TxtPlaca.Size = New System.Drawing.Size(57, 20)
        Me.TxtPlaca.TabIndex = 22
        '
        'TxtConductor
        '
        Me.TxtConductor.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtConductor.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxtConductor.Location = New System.Drawing.Point(817, 34)
        Me.TxtConductor.Name = "TxtConductor"
        Me.TxtConductor.Size = New System.Drawing.Size(250, 20)
        Me.TxtConductor.TabIndex = 24
        '
        'BtnExporta
        '
        Me.BtnExporta.Location = New System.Drawing.Point(1072, 34)
        Me.BtnExporta.Name = "BtnExporta"
        Me.BtnExporta.Size = New System.Drawing.Size(75, 23)
        Me.BtnExporta.TabIndex = 1
        Me.BtnExporta.Text = "Exportar"
        Me.BtnExporta.UseVisualStyleBackColor = True
        '
        'BtnConsulta
        '
        Me.BtnConsulta.Location = New System.Drawing.Point(1072, 8)
        Me.BtnConsulta.Name = "BtnConsulta"
        Me.BtnConsulta.Size = New System.Drawing.Size(75, 23)
        Me.BtnConsulta.TabIndex = 0
        Me.BtnConsulta.Text = "Consultar"
        Me.BtnConsulta.UseVisualStyleBackColor = True
        '
        'CboAnio
        '
        Me.CboAnio.FormattingEnabled = True
        Me.CboAnio.Location = New System.Drawing.Point(94, 9)
        Me.CboAnio.Name = "CboAnio"
        Me.CboAnio.Size = New System.Drawing.Size(74, 21)
        Me.CboAnio.TabIndex = 21
        '
        'CboMes
        '
        Me.CboMes.FormattingEnabled = True
        Me.CboMes.Location = New System.Drawing.Point(94, 35)
        Me.CboMes.Name = "CboMes"
        Me.CboMes.Size = New System.Drawing.Size(74, 21)
        Me.CboMes.TabIndex = 20
        '
        'CboSistema
        '
        Me.CboSistema.FormattingEnabled = True
        Me.CboSistema.Location = New System.Drawing.Point(555, 8)
        Me.CboSistema.Name = "CboSistema"
        Me.CboSistema.Size = New System.Drawing.Size(153, 21)
        Me.CboSistema.TabIndex = 17
        '
        'CboTipoMant
        '
        Me.CboTipoMant.FormattingEnabled = True
        Me.CboTipoMant.Location = New System.Drawing.Point(365, 8)
        Me.CboTipoMant.Name = "CboTipoMant"
        Me.CboTipoMant.Size = New System.Drawing.Size(137, 21)
        Me.CboTipoMant.TabIndex = 16
        '
        'CboEstadoOT
        '
        Me.CboEstadoOT.FormattingEnabled = True
        Me.CboEstadoOT.Location = New System.Drawing.Point(323, 35)
        Me.CboEstadoOT.Name = "CboEstadoOT"
        Me.CboEstadoOT.Size = New System.Drawing.Size(109, 21)
        Me.CboEstadoOT.TabIndex = 13
        '
        'TxtOT
        '
        Me.TxtOT.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtOT.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxtOT.Location = New System.Drawing.Point(198, 9)
        Me.TxtOT.Name = "TxtOT"
        Me.TxtOT.Size = New System.Drawing.Size(63, 20)
        Me.TxtOT.TabIndex = 12
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(265, 12)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 13)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "Tipo Mantenimiento"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(67, 39)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(27, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Mes"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(68, 13)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(26, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Año"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(755, 37)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Conductor"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(265, 39)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Estado OT"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(508, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Sistema"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(170, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(22, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "OT"
        '
        'TxtMecanico
        '
        Me.TxtMecanico.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtMecanico.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxtMecanico.Location = New System.Drawing.Point(817, 8)
        Me.TxtMecanico.Name = "TxtMecanico"
        Me.TxtMecanico.Size = New System.Drawing.Size(250, 20)
        Me.TxtMecanico.TabIndex = 23
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(715, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(101, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Profesional Técnico"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.DgvConsultasOT)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 63)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1152, 390)
        Me.Panel2.TabIndex = 1
        '
        'DgvConsultasOT
        '
        Me.DgvConsultasOT.AllowUserToAddRows = False
        Me.DgvConsultasOT.AllowUserToDeleteRows = False
        Me.DgvConsultasOT.AllowUserToOrderColumns = True
        Me.DgvConsultasOT.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DgvConsultasOT.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvConsultasOT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvConsultasOT.Location = New System.Drawing.Point(0, 0)
        Me.DgvConsultasOT.Name = "DgvConsultasOT"
        Me.DgvConsultasOT.ReadOnly = True
        Me.DgvConsultasOT.RowHeadersVisible = False
        Me.DgvConsultasOT.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvConsultasOT.Size = New System.Drawing.Size(1152, 390)
        Me.DgvConsultasOT.TabIndex = 0
        '
        'FrmConsultaOTS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DodgerBlue
        Me.ClientSize = New System.Drawing.Size(1152, 453)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FrmConsultaOTS"
        Me.Text = "Consulta General de OT - Actividades"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.DgvConsultasOT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label10 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents CboSistema As ComboBox
    Friend WithEvents CboTipoMant As ComboBox
    Friend WithEvents DtpFecIng As DateTimePicker
    Friend WithEvents CboEstadoOT As ComboBox
    Friend WithEvents TxtOT As TextBox
    Friend WithEvents CboAnio As ComboBox
    Friend WithEvents CboMes As ComboBox
    Friend WithEvents TxtPlaca As TextBox
    Friend WithEvents TxtConductor As TextBox
    Friend WithEvents TxtMecanico As TextBox
    Friend WithEvents ChkFecha As CheckBox
    Friend WithEvents BtnNuevo As Button
    Friend WithEvents BtnExporta As Button
    Friend WithEvents BtnConsulta As Button
    Friend WithEvents DgvConsultasOT As DataGridView
    Friend WithEvents DtpFecSal As DateTimePicker
    Friend WithEvents Label9 As Label
End Class
