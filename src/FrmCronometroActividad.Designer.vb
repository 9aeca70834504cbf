<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmCronometroActividad
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCronometroActividad))
        Me.BtnPause = New System.Windows.Forms.Button()
        Me.btnIniciar = New System.Windows.Forms.Button()
        Me.BtnCancelar = New System.Windows.Forms.Button()
        Me.BtnStop = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LblTiempo = New System.Windows.Forms.Label()
        Me.LblID = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'BtnPause
        '
        Me.BtnPause.BackgroundImage = CType(resources.GetObject("BtnPause.BackgroundImage"), System.Drawing.Image)
        Me.BtnPause.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnPause.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPause.Location = New System.Drawing.Point(90, 34)
        Me.BtnPause.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BtnPause.Name = "BtnPause"
        Me.BtnPause.Size = New System.Drawing.Size(70, 70)
        Me.BtnPause.TabIndex = 0
        Me.BtnPause.UseVisualStyleBackColor = True
        '
        'btnIniciar
        '
        Me.btnIniciar.BackColor = System.Drawing.Color.Black
        Me.btnIniciar.BackgroundImage = CType(resources.GetObject("btnIniciar.BackgroundImage"), System.Drawing.Image)
        Me.btnIniciar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnIniciar.FlatAppearance.BorderSize = 0
        Me.btnIniciar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIniciar.Location = New System.Drawing.Point(12, 34)
        Me.btnIniciar.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnIniciar.Name = "btnIniciar"
        Me.btnIniciar.Size = New System.Drawing.Size(70, 70)
        Me.btnIniciar.TabIndex = 1
        Me.btnIniciar.UseVisualStyleBackColor = False
        '
        'BtnCancelar
        '
        Me.BtnCancelar.BackColor = System.Drawing.Color.Red
        Me.BtnCancelar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCancelar.ForeColor = System.Drawing.Color.White
        Me.BtnCancelar.Location = New System.Drawing.Point(66, 114)
        Me.BtnCancelar.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BtnCancelar.Name = "BtnCancelar"
        Me.BtnCancelar.Size = New System.Drawing.Size(112, 35)
        Me.BtnCancelar.TabIndex = 2
        Me.BtnCancelar.Text = "CANCELAR"
        Me.BtnCancelar.UseVisualStyleBackColor = False
        '
        'BtnStop
        '
        Me.BtnStop.BackgroundImage = CType(resources.GetObject("BtnStop.BackgroundImage"), System.Drawing.Image)
        Me.BtnStop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnStop.Enabled = False
        Me.BtnStop.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnStop.Location = New System.Drawing.Point(168, 34)
        Me.BtnStop.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BtnStop.Name = "BtnStop"
        Me.BtnStop.Size = New System.Drawing.Size(70, 70)
        Me.BtnStop.TabIndex = 3
        Me.BtnStop.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(8, 9)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(153, 20)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Tiempo Transcurrido"
        '
        'LblTiempo
        '
        Me.LblTiempo.AutoSize = True
        Me.LblTiempo.ForeColor = System.Drawing.Color.Lime
        Me.LblTiempo.Location = New System.Drawing.Point(165, 9)
        Me.LblTiempo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTiempo.Name = "LblTiempo"
        Me.LblTiempo.Size = New System.Drawing.Size(49, 20)
        Me.LblTiempo.TabIndex = 5
        Me.LblTiempo.Text = "00:00"
        '
        'LblID
        '
        Me.LblID.AutoSize = True
        Me.LblID.Location = New System.Drawing.Point(181, 120)
        Me.LblID.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblID.Name = "LblID"
        Me.LblID.Size = New System.Drawing.Size(57, 20)
        Me.LblID.TabIndex = 6
        Me.LblID.Text = "Label2"
        '
        'FrmCronometroActividad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(255, 154)
        Me.ControlBox = False
        Me.Controls.Add(Me.LblID)
        Me.Controls.Add(Me.LblTiempo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BtnStop)
        Me.Controls.Add(Me.BtnCancelar)
        Me.Controls.Add(Me.btnIniciar)
        Me.Controls.Add(Me.BtnPause)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmCronometroActividad"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BtnPause As Button
    Friend WithEvents btnIniciar As Button
    Friend WithEvents BtnCancelar As Button
    Friend WithEvents BtnStop As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents LblTiempo As Label
    Friend WithEvents LblID As Label
End Class
