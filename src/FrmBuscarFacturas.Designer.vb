<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmBuscarFacturas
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmBuscarFacturas))
        Me.TxtSerie = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TxtNro = New System.Windows.Forms.TextBox()
        Me.BtnBuscar = New System.Windows.Forms.Button()
        Me.DgvFacturados = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtRuc = New System.Windows.Forms.TextBox()
        Me.LblRazon = New System.Windows.Forms.Label()
        CType(Me.DgvFacturados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtSerie
        '
        Me.TxtSerie.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSerie.Location = New System.Drawing.Point(45, 69)
        Me.TxtSerie.Name = "TxtSerie"
        Me.TxtSerie.Size = New System.Drawing.Size(50, 26)
        Me.TxtSerie.TabIndex = 75
        Me.TxtSerie.Text = "BBBB"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(95, 75)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(13, 13)
        Me.Label16.TabIndex = 77
        Me.Label16.Text = "--"
        '
        'TxtNro
        '
        Me.TxtNro.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNro.Location = New System.Drawing.Point(108, 69)
        Me.TxtNro.Name = "TxtNro"
        Me.TxtNro.Size = New System.Drawing.Size(78, 26)
        Me.TxtNro.TabIndex = 74
        Me.TxtNro.Text = "0000000"
        '
        'BtnBuscar
        '
        Me.BtnBuscar.Location = New System.Drawing.Point(204, 72)
        Me.BtnBuscar.Name = "BtnBuscar"
        Me.BtnBuscar.Size = New System.Drawing.Size(75, 23)
        Me.BtnBuscar.TabIndex = 78
        Me.BtnBuscar.Text = "Buscar"
        Me.BtnBuscar.UseVisualStyleBackColor = True
        '
        'DgvFacturados
        '
        Me.DgvFacturados.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvFacturados.Location = New System.Drawing.Point(12, 117)
        Me.DgvFacturados.Name = "DgvFacturados"
        Me.DgvFacturados.Size = New System.Drawing.Size(348, 292)
        Me.DgvFacturados.TabIndex = 79
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Yellow
        Me.Label1.Location = New System.Drawing.Point(13, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 13)
        Me.Label1.TabIndex = 80
        Me.Label1.Text = "RUC :"
        '
        'TxtRuc
        '
        Me.TxtRuc.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRuc.Location = New System.Drawing.Point(55, 7)
        Me.TxtRuc.Name = "TxtRuc"
        Me.TxtRuc.Size = New System.Drawing.Size(108, 26)
        Me.TxtRuc.TabIndex = 81
        Me.TxtRuc.Text = "00000000000"
        '
        'LblRazon
        '
        Me.LblRazon.AutoSize = True
        Me.LblRazon.BackColor = System.Drawing.Color.Transparent
        Me.LblRazon.ForeColor = System.Drawing.Color.Yellow
        Me.LblRazon.Location = New System.Drawing.Point(13, 43)
        Me.LblRazon.Name = "LblRazon"
        Me.LblRazon.Size = New System.Drawing.Size(75, 13)
        Me.LblRazon.TabIndex = 82
        Me.LblRazon.Text = "PROVEEDOR"
        '
        'FrmBuscarFacturas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(372, 454)
        Me.Controls.Add(Me.LblRazon)
        Me.Controls.Add(Me.TxtRuc)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DgvFacturados)
        Me.Controls.Add(Me.BtnBuscar)
        Me.Controls.Add(Me.TxtSerie)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.TxtNro)
        Me.Name = "FrmBuscarFacturas"
        Me.Text = "Validar Documentos"
        CType(Me.DgvFacturados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout

End Sub
    Friend WithEvents TxtSerie As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents TxtNro As TextBox
    Friend WithEvents BtnBuscar As Button
    Friend WithEvents DgvFacturados As DataGridView
    Friend WithEvents Label1 As Label
    Friend WithEvents TxtRuc As TextBox
    Friend WithEvents LblRazon As Label
End Class
