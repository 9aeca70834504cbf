<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEditarUsuario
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
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnGuardar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.txtUsuario = New System.Windows.Forms.TextBox()
        Me.txtclaveA = New System.Windows.Forms.TextBox()
        Me.txtClaveB = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cboNivel = New System.Windows.Forms.ComboBox()
        Me.cboEstado = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LBLTITULO = New System.Windows.Forms.Label()
        Me.lbl_id = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cboEmpleado = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtClave2a = New System.Windows.Forms.TextBox()
        Me.txtClave2b = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cbopriv_local = New System.Windows.Forms.ComboBox()
        Me.cbocoperacion = New System.Windows.Forms.ComboBox()
        Me.cbolocal = New System.Windows.Forms.ComboBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(94, 114)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "USUARIO:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(68, 207)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "SEGURIDAD :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(285, 377)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "ESTADO:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(42, 313)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(129, 16)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "COPERACIONES:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 281)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(162, 16)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "AREA EMPRESARIAL:"
        '
        'btnGuardar
        '
        Me.btnGuardar.Location = New System.Drawing.Point(186, 416)
        Me.btnGuardar.Margin = New System.Windows.Forms.Padding(4)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(168, 42)
        Me.btnGuardar.TabIndex = 6
        Me.btnGuardar.Text = "GUARDAR"
        Me.btnGuardar.UseVisualStyleBackColor = True
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(411, 417)
        Me.btnCancelar.Margin = New System.Windows.Forms.Padding(4)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(171, 39)
        Me.btnCancelar.TabIndex = 7
        Me.btnCancelar.Text = "CANCELAR"
        Me.btnCancelar.UseVisualStyleBackColor = True
        '
        'txtUsuario
        '
        Me.txtUsuario.Location = New System.Drawing.Point(186, 110)
        Me.txtUsuario.Margin = New System.Windows.Forms.Padding(4)
        Me.txtUsuario.Name = "txtUsuario"
        Me.txtUsuario.Size = New System.Drawing.Size(397, 22)
        Me.txtUsuario.TabIndex = 8
        '
        'txtclaveA
        '
        Me.txtclaveA.Location = New System.Drawing.Point(21, 27)
        Me.txtclaveA.Margin = New System.Windows.Forms.Padding(4)
        Me.txtclaveA.Name = "txtclaveA"
        Me.txtclaveA.PasswordChar = Global.Microsoft.VisualBasic.ChrW(181)
        Me.txtclaveA.Size = New System.Drawing.Size(178, 22)
        Me.txtclaveA.TabIndex = 11
        '
        'txtClaveB
        '
        Me.txtClaveB.Location = New System.Drawing.Point(208, 27)
        Me.txtClaveB.Margin = New System.Windows.Forms.Padding(4)
        Me.txtClaveB.Name = "txtClaveB"
        Me.txtClaveB.PasswordChar = Global.Microsoft.VisualBasic.ChrW(181)
        Me.txtClaveB.Size = New System.Drawing.Size(181, 22)
        Me.txtClaveB.TabIndex = 12
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(122, 377)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(54, 16)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "NIVEL:"
        '
        'cboNivel
        '
        Me.cboNivel.FormattingEnabled = True
        Me.cboNivel.Location = New System.Drawing.Point(186, 372)
        Me.cboNivel.Margin = New System.Windows.Forms.Padding(4)
        Me.cboNivel.Name = "cboNivel"
        Me.cboNivel.Size = New System.Drawing.Size(90, 24)
        Me.cboNivel.TabIndex = 14
        '
        'cboEstado
        '
        Me.cboEstado.FormattingEnabled = True
        Me.cboEstado.Location = New System.Drawing.Point(366, 372)
        Me.cboEstado.Margin = New System.Windows.Forms.Padding(4)
        Me.cboEstado.Name = "cboEstado"
        Me.cboEstado.Size = New System.Drawing.Size(217, 24)
        Me.cboEstado.TabIndex = 15
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(387, 53)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(107, 16)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "Nro. Registro :"
        '
        'LBLTITULO
        '
        Me.LBLTITULO.BackColor = System.Drawing.Color.Silver
        Me.LBLTITULO.Dock = System.Windows.Forms.DockStyle.Top
        Me.LBLTITULO.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLTITULO.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LBLTITULO.Location = New System.Drawing.Point(0, 0)
        Me.LBLTITULO.Name = "LBLTITULO"
        Me.LBLTITULO.Size = New System.Drawing.Size(612, 48)
        Me.LBLTITULO.TabIndex = 18
        Me.LBLTITULO.Text = "EDITAR USUARIO"
        Me.LBLTITULO.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lbl_id
        '
        Me.lbl_id.AutoSize = True
        Me.lbl_id.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl_id.Location = New System.Drawing.Point(552, 53)
        Me.lbl_id.Name = "lbl_id"
        Me.lbl_id.Size = New System.Drawing.Size(23, 16)
        Me.lbl_id.TabIndex = 19
        Me.lbl_id.Text = "00"
        Me.lbl_id.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(75, 82)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(97, 16)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "EMPLEADO :"
        '
        'cboEmpleado
        '
        Me.cboEmpleado.FormattingEnabled = True
        Me.cboEmpleado.Location = New System.Drawing.Point(186, 78)
        Me.cboEmpleado.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cboEmpleado.Name = "cboEmpleado"
        Me.cboEmpleado.Size = New System.Drawing.Size(397, 24)
        Me.cboEmpleado.TabIndex = 21
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtclaveA)
        Me.GroupBox1.Controls.Add(Me.txtClaveB)
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(188, 140)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Size = New System.Drawing.Size(397, 60)
        Me.GroupBox1.TabIndex = 22
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Clave 01"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtClave2a)
        Me.GroupBox2.Controls.Add(Me.txtClave2b)
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(188, 207)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox2.Size = New System.Drawing.Size(397, 63)
        Me.GroupBox2.TabIndex = 22
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Clave 02"
        '
        'txtClave2a
        '
        Me.txtClave2a.Location = New System.Drawing.Point(14, 25)
        Me.txtClave2a.Margin = New System.Windows.Forms.Padding(4)
        Me.txtClave2a.Name = "txtClave2a"
        Me.txtClave2a.PasswordChar = Global.Microsoft.VisualBasic.ChrW(181)
        Me.txtClave2a.Size = New System.Drawing.Size(178, 22)
        Me.txtClave2a.TabIndex = 13
        '
        'txtClave2b
        '
        Me.txtClave2b.Location = New System.Drawing.Point(201, 25)
        Me.txtClave2b.Margin = New System.Windows.Forms.Padding(4)
        Me.txtClave2b.Name = "txtClave2b"
        Me.txtClave2b.PasswordChar = Global.Microsoft.VisualBasic.ChrW(181)
        Me.txtClave2b.Size = New System.Drawing.Size(181, 22)
        Me.txtClave2b.TabIndex = 14
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(32, 348)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(144, 16)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "LOCAL ASIGNADO :"
        '
        'cbopriv_local
        '
        Me.cbopriv_local.FormattingEnabled = True
        Me.cbopriv_local.Location = New System.Drawing.Point(186, 276)
        Me.cbopriv_local.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbopriv_local.Name = "cbopriv_local"
        Me.cbopriv_local.Size = New System.Drawing.Size(397, 24)
        Me.cbopriv_local.TabIndex = 23
        '
        'cbocoperacion
        '
        Me.cbocoperacion.FormattingEnabled = True
        Me.cbocoperacion.Location = New System.Drawing.Point(186, 308)
        Me.cbocoperacion.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbocoperacion.Name = "cbocoperacion"
        Me.cbocoperacion.Size = New System.Drawing.Size(397, 24)
        Me.cbocoperacion.TabIndex = 24
        '
        'cbolocal
        '
        Me.cbolocal.FormattingEnabled = True
        Me.cbolocal.Location = New System.Drawing.Point(186, 340)
        Me.cbolocal.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbolocal.Name = "cbolocal"
        Me.cbolocal.Size = New System.Drawing.Size(397, 24)
        Me.cbolocal.TabIndex = 25
        '
        'FrmEditarUsuario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Teal
        Me.ClientSize = New System.Drawing.Size(612, 470)
        Me.ControlBox = False
        Me.Controls.Add(Me.cbolocal)
        Me.Controls.Add(Me.cbocoperacion)
        Me.Controls.Add(Me.cbopriv_local)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cboEmpleado)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lbl_id)
        Me.Controls.Add(Me.LBLTITULO)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cboEstado)
        Me.Controls.Add(Me.cboNivel)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtUsuario)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.btnGuardar)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Yellow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmEditarUsuario"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents btnGuardar As Button
    Friend WithEvents btnCancelar As Button
    Friend WithEvents txtUsuario As TextBox
    Friend WithEvents txtclaveA As TextBox
    Friend WithEvents txtClaveB As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents cboNivel As ComboBox
    Friend WithEvents cboEstado As ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents LBLTITULO As Label
    Friend WithEvents lbl_id As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents cboEmpleado As ComboBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents txtClave2a As TextBox
    Friend WithEvents txtClave2b As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents cbopriv_local As ComboBox
    Friend WithEvents cbocoperacion As ComboBox
    Friend WithEvents cbolocal As ComboBox
End Class
