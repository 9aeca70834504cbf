<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLetras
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
        Me.ChkPendientes = New System.Windows.Forms.CheckBox
        Me.BtnBuscar = New System.Windows.Forms.Button
        Me.DgvLetras = New System.Windows.Forms.DataGridView
        Me.LblTotal = New System.Windows.Forms.Label
        Me.BtnCerrar = New System.Windows.Forms.Button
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
        'ChkPendientes
        '
        Me.ChkPendientes.AutoSize = True
        Me.ChkPendientes.Checked = True
        Me.ChkPendientes.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkPendientes.Location = New System.Drawing.Point(395, 13)
        Me.ChkPendientes.Name = "ChkPendientes"
        Me.ChkPendientes.Size = New System.Drawing.Size(120, 17)
        Me.ChkPendientes.TabIndex = 2
        Me.ChkPendientes.Text = "Solo pendientes"
        Me.ChkPendientes.UseVisualStyleBackColor = True
        '
        'BtnBuscar
        '
        Me.BtnBuscar.Location = New System.Drawing.Point(525, 9)
        Me.BtnBuscar.Name = "BtnBuscar"
        Me.BtnBuscar.Size = New System.Drawing.Size(90, 26)
        Me.BtnBuscar.TabIndex = 3
        Me.BtnBuscar.Text = "&Buscar"
        Me.BtnBuscar.UseVisualStyleBackColor = True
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
        Me.DgvLetras.Location = New System.Drawing.Point(12, 42)
        Me.DgvLetras.Name = "DgvLetras"
        Me.DgvLetras.Size = New System.Drawing.Size(860, 400)
        Me.DgvLetras.TabIndex = 4
        '
        'LblTotal
        '
        Me.LblTotal.AutoSize = True
        Me.LblTotal.Location = New System.Drawing.Point(12, 455)
        Me.LblTotal.Name = "LblTotal"
        Me.LblTotal.Size = New System.Drawing.Size(300, 13)
        Me.LblTotal.TabIndex = 5
        Me.LblTotal.Text = ""
        '
        'BtnCerrar
        '
        Me.BtnCerrar.Location = New System.Drawing.Point(772, 450)
        Me.BtnCerrar.Name = "BtnCerrar"
        Me.BtnCerrar.Size = New System.Drawing.Size(100, 28)
        Me.BtnCerrar.TabIndex = 6
        Me.BtnCerrar.Text = "&Cerrar"
        Me.BtnCerrar.UseVisualStyleBackColor = True
        '
        'FrmLetras
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 490)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TxtBuscar)
        Me.Controls.Add(Me.ChkPendientes)
        Me.Controls.Add(Me.BtnBuscar)
        Me.Controls.Add(Me.DgvLetras)
        Me.Controls.Add(Me.LblTotal)
        Me.Controls.Add(Me.BtnCerrar)
        Me.Name = "FrmLetras"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Detalle de Letras"
        CType(Me.DgvLetras, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtBuscar As System.Windows.Forms.TextBox
    Friend WithEvents ChkPendientes As System.Windows.Forms.CheckBox
    Friend WithEvents BtnBuscar As System.Windows.Forms.Button
    Friend WithEvents DgvLetras As System.Windows.Forms.DataGridView
    Friend WithEvents LblTotal As System.Windows.Forms.Label
    Friend WithEvents BtnCerrar As System.Windows.Forms.Button
End Class
