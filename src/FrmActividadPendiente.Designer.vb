<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmActividadPendiente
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
        Me.LblTitulo = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DtInicio = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DtFin = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtUnidad = New System.Windows.Forms.TextBox()
        Me.BtnVer = New System.Windows.Forms.Button()
        Me.DgvActividades = New System.Windows.Forms.DataGridView()
        Me.BtnCerrar = New System.Windows.Forms.Button()
        Me.LblTotal = New System.Windows.Forms.Label()
        CType(Me.DgvActividades, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblTitulo
        '
        Me.LblTitulo.BackColor = System.Drawing.Color.DarkBlue
        Me.LblTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo.ForeColor = System.Drawing.Color.White
        Me.LblTitulo.Location = New System.Drawing.Point(0, 0)
        Me.LblTitulo.Name = "LblTitulo"
        Me.LblTitulo.Size = New System.Drawing.Size(900, 36)
        Me.LblTitulo.TabIndex = 0
        Me.LblTitulo.Text = "ACTIVIDADES PENDIENTES"
        Me.LblTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 53)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Desde OT :"
        '
        'DtInicio
        '
        Me.DtInicio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtInicio.Location = New System.Drawing.Point(78, 49)
        Me.DtInicio.Name = "DtInicio"
        Me.DtInicio.Size = New System.Drawing.Size(100, 20)
        Me.DtInicio.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(186, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Hasta :"
        '
        'DtFin
        '
        Me.DtFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtFin.Location = New System.Drawing.Point(236, 49)
        Me.DtFin.Name = "DtFin"
        Me.DtFin.Size = New System.Drawing.Size(100, 20)
        Me.DtFin.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(344, 53)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Unidad :"
        '
        'TxtUnidad
        '
        Me.TxtUnidad.Location = New System.Drawing.Point(399, 49)
        Me.TxtUnidad.Name = "TxtUnidad"
        Me.TxtUnidad.Size = New System.Drawing.Size(80, 20)
        Me.TxtUnidad.TabIndex = 6
        '
        'BtnVer
        '
        Me.BtnVer.Location = New System.Drawing.Point(487, 44)
        Me.BtnVer.Name = "BtnVer"
        Me.BtnVer.Size = New System.Drawing.Size(80, 30)
        Me.BtnVer.TabIndex = 7
        Me.BtnVer.Text = "&Ver"
        Me.BtnVer.UseVisualStyleBackColor = True
        '
        'DgvActividades
        '
        Me.DgvActividades.AllowUserToAddRows = False
        Me.DgvActividades.AllowUserToDeleteRows = False
        Me.DgvActividades.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvActividades.Location = New System.Drawing.Point(12, 84)
        Me.DgvActividades.Name = "DgvActividades"
        Me.DgvActividades.ReadOnly = True
        Me.DgvActividades.RowHeadersWidth = 51
        Me.DgvActividades.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvActividades.Size = New System.Drawing.Size(876, 386)
        Me.DgvActividades.TabIndex = 8
        '
        'BtnCerrar
        '
        Me.BtnCerrar.Location = New System.Drawing.Point(798, 478)
        Me.BtnCerrar.Name = "BtnCerrar"
        Me.BtnCerrar.Size = New System.Drawing.Size(90, 32)
        Me.BtnCerrar.TabIndex = 9
        Me.BtnCerrar.Text = "&Cerrar"
        Me.BtnCerrar.UseVisualStyleBackColor = True
        '
        'LblTotal
        '
        Me.LblTotal.AutoSize = True
        Me.LblTotal.Location = New System.Drawing.Point(12, 488)
        Me.LblTotal.Name = "LblTotal"
        Me.LblTotal.Size = New System.Drawing.Size(150, 13)
        Me.LblTotal.TabIndex = 10
        Me.LblTotal.Text = "Cantidad de Registros: 0"
        '
        'FrmActividadPendiente
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 520)
        Me.Controls.Add(Me.LblTotal)
        Me.Controls.Add(Me.BtnCerrar)
        Me.Controls.Add(Me.DgvActividades)
        Me.Controls.Add(Me.BtnVer)
        Me.Controls.Add(Me.TxtUnidad)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.DtFin)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DtInicio)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LblTitulo)
        Me.Name = "FrmActividadPendiente"
        Me.Text = "ACTIVIDADES PENDIENTES"
        CType(Me.DgvActividades, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblTitulo As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DtInicio As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DtFin As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtUnidad As System.Windows.Forms.TextBox
    Friend WithEvents BtnVer As System.Windows.Forms.Button
    Friend WithEvents DgvActividades As System.Windows.Forms.DataGridView
    Friend WithEvents BtnCerrar As System.Windows.Forms.Button
    Friend WithEvents LblTotal As System.Windows.Forms.Label
End Class
