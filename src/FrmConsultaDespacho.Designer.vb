<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmConsultaDespacho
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
        Me.CboAlmacen = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.DtpFecha = New System.Windows.Forms.DateTimePicker
        Me.BtnVer = New System.Windows.Forms.Button
        Me.DgvSalidas = New System.Windows.Forms.DataGridView
        Me.LblTotal = New System.Windows.Forms.Label
        Me.BtnCerrar = New System.Windows.Forms.Button
        CType(Me.DgvSalidas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Almacen :"
        '
        'CboAlmacen
        '
        Me.CboAlmacen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboAlmacen.FormattingEnabled = True
        Me.CboAlmacen.Location = New System.Drawing.Point(75, 12)
        Me.CboAlmacen.Name = "CboAlmacen"
        Me.CboAlmacen.Size = New System.Drawing.Size(200, 21)
        Me.CboAlmacen.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(290, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Fecha :"
        '
        'DtpFecha
        '
        Me.DtpFecha.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DtpFecha.Location = New System.Drawing.Point(340, 12)
        Me.DtpFecha.Name = "DtpFecha"
        Me.DtpFecha.Size = New System.Drawing.Size(110, 20)
        Me.DtpFecha.TabIndex = 3
        '
        'BtnVer
        '
        Me.BtnVer.Location = New System.Drawing.Point(460, 9)
        Me.BtnVer.Name = "BtnVer"
        Me.BtnVer.Size = New System.Drawing.Size(90, 26)
        Me.BtnVer.TabIndex = 4
        Me.BtnVer.Text = "&Ver"
        Me.BtnVer.UseVisualStyleBackColor = True
        '
        'DgvSalidas
        '
        Me.DgvSalidas.AllowUserToAddRows = False
        Me.DgvSalidas.AllowUserToDeleteRows = False
        Me.DgvSalidas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvSalidas.MultiSelect = False
        Me.DgvSalidas.ReadOnly = True
        Me.DgvSalidas.RowHeadersWidth = 25
        Me.DgvSalidas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvSalidas.Location = New System.Drawing.Point(12, 42)
        Me.DgvSalidas.Name = "DgvSalidas"
        Me.DgvSalidas.Size = New System.Drawing.Size(660, 330)
        Me.DgvSalidas.TabIndex = 5
        '
        'LblTotal
        '
        Me.LblTotal.AutoSize = True
        Me.LblTotal.Location = New System.Drawing.Point(12, 385)
        Me.LblTotal.Name = "LblTotal"
        Me.LblTotal.Size = New System.Drawing.Size(300, 13)
        Me.LblTotal.TabIndex = 6
        Me.LblTotal.Text = ""
        '
        'BtnCerrar
        '
        Me.BtnCerrar.Location = New System.Drawing.Point(572, 380)
        Me.BtnCerrar.Name = "BtnCerrar"
        Me.BtnCerrar.Size = New System.Drawing.Size(100, 28)
        Me.BtnCerrar.TabIndex = 7
        Me.BtnCerrar.Text = "&Cerrar"
        Me.BtnCerrar.UseVisualStyleBackColor = True
        '
        'FrmConsultaDespacho
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(684, 420)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CboAlmacen)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DtpFecha)
        Me.Controls.Add(Me.BtnVer)
        Me.Controls.Add(Me.DgvSalidas)
        Me.Controls.Add(Me.LblTotal)
        Me.Controls.Add(Me.BtnCerrar)
        Me.Name = "FrmConsultaDespacho"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Salidas del dia"
        CType(Me.DgvSalidas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CboAlmacen As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DtpFecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents BtnVer As System.Windows.Forms.Button
    Friend WithEvents DgvSalidas As System.Windows.Forms.DataGridView
    Friend WithEvents LblTotal As System.Windows.Forms.Label
    Friend WithEvents BtnCerrar As System.Windows.Forms.Button
End Class
