<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmtrasladoPedidosOT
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LbOT = New System.Windows.Forms.Label()
        Me.LbUnidad = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DgvOts = New System.Windows.Forms.DataGridView()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DgvArticulos = New System.Windows.Forms.DataGridView()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.BtnMoverpedidos = New System.Windows.Forms.Button()
        Me.Btncerrar = New System.Windows.Forms.Button()
        CType(Me.DgvOts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvArticulos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(1214, 59)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "TRASLADO DE PEDIDOS"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(837, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(93, 25)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Nro. OT :"
        '
        'LbOT
        '
        Me.LbOT.AutoSize = True
        Me.LbOT.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LbOT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbOT.ForeColor = System.Drawing.Color.Red
        Me.LbOT.Location = New System.Drawing.Point(941, 25)
        Me.LbOT.Name = "LbOT"
        Me.LbOT.Size = New System.Drawing.Size(45, 25)
        Me.LbOT.TabIndex = 2
        Me.LbOT.Text = "000"
        '
        'LbUnidad
        '
        Me.LbUnidad.AutoSize = True
        Me.LbUnidad.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LbUnidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbUnidad.ForeColor = System.Drawing.Color.Red
        Me.LbUnidad.Location = New System.Drawing.Point(671, 25)
        Me.LbUnidad.Name = "LbUnidad"
        Me.LbUnidad.Size = New System.Drawing.Size(45, 25)
        Me.LbUnidad.TabIndex = 4
        Me.LbUnidad.Text = "000"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(567, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(85, 25)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Unidad :"
        '
        'DgvOts
        '
        Me.DgvOts.AllowUserToAddRows = False
        Me.DgvOts.AllowUserToDeleteRows = False
        Me.DgvOts.AllowUserToOrderColumns = True
        Me.DgvOts.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvOts.Location = New System.Drawing.Point(6, 113)
        Me.DgvOts.Name = "DgvOts"
        Me.DgvOts.ReadOnly = True
        Me.DgvOts.RowHeadersVisible = False
        Me.DgvOts.RowHeadersWidth = 51
        Me.DgvOts.RowTemplate.Height = 24
        Me.DgvOts.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvOts.Size = New System.Drawing.Size(309, 394)
        Me.DgvOts.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(2, 90)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(235, 20)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "OT's c/Pedidos pendientes"
        '
        'DgvArticulos
        '
        Me.DgvArticulos.AllowUserToAddRows = False
        Me.DgvArticulos.AllowUserToDeleteRows = False
        Me.DgvArticulos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvArticulos.Location = New System.Drawing.Point(321, 113)
        Me.DgvArticulos.Name = "DgvArticulos"
        Me.DgvArticulos.ReadOnly = True
        Me.DgvArticulos.RowHeadersVisible = False
        Me.DgvArticulos.RowHeadersWidth = 51
        Me.DgvArticulos.RowTemplate.Height = 24
        Me.DgvArticulos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvArticulos.Size = New System.Drawing.Size(881, 394)
        Me.DgvArticulos.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(318, 94)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(229, 16)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Articulos Pendientes de Entrega"
        '
        'BtnMoverpedidos
        '
        Me.BtnMoverpedidos.Location = New System.Drawing.Point(807, 75)
        Me.BtnMoverpedidos.Name = "BtnMoverpedidos"
        Me.BtnMoverpedidos.Size = New System.Drawing.Size(179, 35)
        Me.BtnMoverpedidos.TabIndex = 9
        Me.BtnMoverpedidos.Text = "Mover Pedidos"
        Me.BtnMoverpedidos.UseVisualStyleBackColor = True
        '
        'Btncerrar
        '
        Me.Btncerrar.Location = New System.Drawing.Point(1008, 75)
        Me.Btncerrar.Name = "Btncerrar"
        Me.Btncerrar.Size = New System.Drawing.Size(194, 35)
        Me.Btncerrar.TabIndex = 10
        Me.Btncerrar.Text = "Cancelar"
        Me.Btncerrar.UseVisualStyleBackColor = True
        '
        'FrmtrasladoPedidosOT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1214, 519)
        Me.Controls.Add(Me.Btncerrar)
        Me.Controls.Add(Me.BtnMoverpedidos)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.DgvArticulos)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.DgvOts)
        Me.Controls.Add(Me.LbUnidad)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.LbOT)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmtrasladoPedidosOT"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmtrasladoPedidosOT"
        CType(Me.DgvOts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvArticulos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents LbOT As Label
    Friend WithEvents LbUnidad As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents DgvOts As DataGridView
    Friend WithEvents Label3 As Label
    Friend WithEvents DgvArticulos As DataGridView
    Friend WithEvents Label4 As Label
    Friend WithEvents BtnMoverpedidos As Button
    Friend WithEvents Btncerrar As Button
End Class
