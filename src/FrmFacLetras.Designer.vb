<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmFacLetras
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.TxtBuscar = New System.Windows.Forms.TextBox
        Me.BtnBuscar = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.DgvCompras = New System.Windows.Forms.DataGridView
        Me.Label3 = New System.Windows.Forms.Label
        Me.DgvProvision = New System.Windows.Forms.DataGridView
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TxtMonto = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.NudCuotas = New System.Windows.Forms.NumericUpDown
        Me.Label6 = New System.Windows.Forms.Label
        Me.DtpPrimera = New System.Windows.Forms.DateTimePicker
        Me.Label7 = New System.Windows.Forms.Label
        Me.TxtDias = New System.Windows.Forms.TextBox
        Me.BtnGenerar = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.DgvLetras = New System.Windows.Forms.DataGridView
        Me.BtnGuardar = New System.Windows.Forms.Button
        Me.BtnCerrar = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        CType(Me.DgvCompras, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvProvision, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NudCuotas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvLetras, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Proveedor o Nro OC :"
        '
        'TxtBuscar
        '
        Me.TxtBuscar.Location = New System.Drawing.Point(135, 12)
        Me.TxtBuscar.Name = "TxtBuscar"
        Me.TxtBuscar.Size = New System.Drawing.Size(250, 20)
        Me.TxtBuscar.TabIndex = 1
        '
        'BtnBuscar
        '
        Me.BtnBuscar.Location = New System.Drawing.Point(392, 9)
        Me.BtnBuscar.Name = "BtnBuscar"
        Me.BtnBuscar.Size = New System.Drawing.Size(90, 26)
        Me.BtnBuscar.TabIndex = 2
        Me.BtnBuscar.Text = "&Buscar"
        Me.BtnBuscar.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(300, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Compras facturadas con forma de pago Letras :"
        '
        'DgvCompras
        '
        Me.DgvCompras.AllowUserToAddRows = False
        Me.DgvCompras.AllowUserToDeleteRows = False
        Me.DgvCompras.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvCompras.MultiSelect = False
        Me.DgvCompras.ReadOnly = True
        Me.DgvCompras.RowHeadersWidth = 25
        Me.DgvCompras.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvCompras.Location = New System.Drawing.Point(12, 60)
        Me.DgvCompras.Name = "DgvCompras"
        Me.DgvCompras.Size = New System.Drawing.Size(760, 180)
        Me.DgvCompras.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 248)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(200, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Provisiones actuales de la OC :"
        '
        'DgvProvision
        '
        Me.DgvProvision.AllowUserToAddRows = False
        Me.DgvProvision.AllowUserToDeleteRows = False
        Me.DgvProvision.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvProvision.MultiSelect = False
        Me.DgvProvision.ReadOnly = True
        Me.DgvProvision.RowHeadersWidth = 25
        Me.DgvProvision.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvProvision.Location = New System.Drawing.Point(12, 266)
        Me.DgvProvision.Name = "DgvProvision"
        Me.DgvProvision.Size = New System.Drawing.Size(380, 170)
        Me.DgvProvision.TabIndex = 6
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.TxtMonto)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.NudCuotas)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.DtpPrimera)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.TxtDias)
        Me.GroupBox1.Controls.Add(Me.BtnGenerar)
        Me.GroupBox1.Location = New System.Drawing.Point(400, 248)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(372, 188)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Generar Letras"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Monto Total :"
        '
        'TxtMonto
        '
        Me.TxtMonto.ReadOnly = True
        Me.TxtMonto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtMonto.Location = New System.Drawing.Point(135, 22)
        Me.TxtMonto.Name = "TxtMonto"
        Me.TxtMonto.Size = New System.Drawing.Size(120, 20)
        Me.TxtMonto.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 53)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Nro de Letras :"
        '
        'NudCuotas
        '
        Me.NudCuotas.Maximum = New Decimal(New Integer() {36, 0, 0, 0})
        Me.NudCuotas.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NudCuotas.Value = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NudCuotas.Location = New System.Drawing.Point(135, 50)
        Me.NudCuotas.Name = "NudCuotas"
        Me.NudCuotas.Size = New System.Drawing.Size(60, 20)
        Me.NudCuotas.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 81)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 13)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Primer Vencimiento :"
        '
        'DtpPrimera
        '
        Me.DtpPrimera.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DtpPrimera.Location = New System.Drawing.Point(135, 78)
        Me.DtpPrimera.Name = "DtpPrimera"
        Me.DtpPrimera.Size = New System.Drawing.Size(110, 20)
        Me.DtpPrimera.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 109)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(110, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Dias entre Letras :"
        '
        'TxtDias
        '
        Me.TxtDias.Text = "30"
        Me.TxtDias.Location = New System.Drawing.Point(135, 106)
        Me.TxtDias.Name = "TxtDias"
        Me.TxtDias.Size = New System.Drawing.Size(60, 20)
        Me.TxtDias.TabIndex = 7
        '
        'BtnGenerar
        '
        Me.BtnGenerar.Location = New System.Drawing.Point(135, 140)
        Me.BtnGenerar.Name = "BtnGenerar"
        Me.BtnGenerar.Size = New System.Drawing.Size(110, 28)
        Me.BtnGenerar.TabIndex = 8
        Me.BtnGenerar.Text = "&Generar"
        Me.BtnGenerar.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 444)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(200, 13)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Letras a registrar :"
        '
        'DgvLetras
        '
        Me.DgvLetras.AllowUserToAddRows = False
        Me.DgvLetras.AllowUserToDeleteRows = False
        Me.DgvLetras.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvLetras.MultiSelect = False
        Me.DgvLetras.ReadOnly = True
        Me.DgvLetras.RowHeadersWidth = 25
        Me.DgvLetras.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvLetras.Location = New System.Drawing.Point(12, 462)
        Me.DgvLetras.Name = "DgvLetras"
        Me.DgvLetras.Size = New System.Drawing.Size(380, 150)
        Me.DgvLetras.TabIndex = 9
        '
        'BtnGuardar
        '
        Me.BtnGuardar.Location = New System.Drawing.Point(560, 584)
        Me.BtnGuardar.Name = "BtnGuardar"
        Me.BtnGuardar.Size = New System.Drawing.Size(100, 28)
        Me.BtnGuardar.TabIndex = 10
        Me.BtnGuardar.Text = "Guardar &Letras"
        Me.BtnGuardar.UseVisualStyleBackColor = True
        '
        'BtnCerrar
        '
        Me.BtnCerrar.Location = New System.Drawing.Point(672, 584)
        Me.BtnCerrar.Name = "BtnCerrar"
        Me.BtnCerrar.Size = New System.Drawing.Size(100, 28)
        Me.BtnCerrar.TabIndex = 11
        Me.BtnCerrar.Text = "&Cerrar"
        Me.BtnCerrar.UseVisualStyleBackColor = True
        '
        'FrmFacLetras
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 624)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TxtBuscar)
        Me.Controls.Add(Me.BtnBuscar)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DgvCompras)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.DgvProvision)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.DgvLetras)
        Me.Controls.Add(Me.BtnGuardar)
        Me.Controls.Add(Me.BtnCerrar)
        Me.Name = "FrmFacLetras"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Generar Letras"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DgvCompras, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvProvision, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NudCuotas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvLetras, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtBuscar As System.Windows.Forms.TextBox
    Friend WithEvents BtnBuscar As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DgvCompras As System.Windows.Forms.DataGridView
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DgvProvision As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtMonto As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents NudCuotas As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DtpPrimera As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtDias As System.Windows.Forms.TextBox
    Friend WithEvents BtnGenerar As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents DgvLetras As System.Windows.Forms.DataGridView
    Friend WithEvents BtnGuardar As System.Windows.Forms.Button
    Friend WithEvents BtnCerrar As System.Windows.Forms.Button
End Class
