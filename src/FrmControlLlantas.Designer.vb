<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmControlLlantas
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
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cboUnidad = New System.Windows.Forms.ComboBox()
        Me.btnNuevo = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LabelTextoLeyenda = New System.Windows.Forms.Label()
        Me.btnAlmacen = New System.Windows.Forms.Button()
        Me.Add6 = New System.Windows.Forms.Button()
        Me.Add4 = New System.Windows.Forms.Button()
        Me.Pic4 = New System.Windows.Forms.Button()
        Me.Pic6 = New System.Windows.Forms.Button()
        Me.Add9 = New System.Windows.Forms.Button()
        Me.Add5 = New System.Windows.Forms.Button()
        Me.Add3 = New System.Windows.Forms.Button()
        Me.Add7 = New System.Windows.Forms.Button()
        Me.Add2 = New System.Windows.Forms.Button()
        Me.Add1 = New System.Windows.Forms.Button()
        Me.Add8 = New System.Windows.Forms.Button()
        Me.Pic8 = New System.Windows.Forms.Button()
        Me.Pic7 = New System.Windows.Forms.Button()
        Me.Pic5 = New System.Windows.Forms.Button()
        Me.Pic3 = New System.Windows.Forms.Button()
        Me.Pic1 = New System.Windows.Forms.Button()
        Me.Pic2 = New System.Windows.Forms.Button()
        Me.Pic9 = New System.Windows.Forms.Button()
        Me.LabelTXTdesuso = New System.Windows.Forms.Label()
        Me.LabelTXTalmacen = New System.Windows.Forms.Label()
        Me.btnCambiarEstado = New System.Windows.Forms.Button()
        Me.LabelLLanta = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.LabelPosition = New System.Windows.Forms.Label()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Pic10 = New System.Windows.Forms.Button()
        Me.linea5 = New System.Windows.Forms.Label()
        Me.linea2 = New System.Windows.Forms.Label()
        Me.linea3 = New System.Windows.Forms.Label()
        Me.linea4 = New System.Windows.Forms.Label()
        Me.linea1 = New System.Windows.Forms.Label()
        Me.margen8 = New System.Windows.Forms.Button()
        Me.margen1 = New System.Windows.Forms.Button()
        Me.margen2 = New System.Windows.Forms.Button()
        Me.margen7 = New System.Windows.Forms.Button()
        Me.margen3 = New System.Windows.Forms.Button()
        Me.margen5 = New System.Windows.Forms.Button()
        Me.margen4 = New System.Windows.Forms.Button()
        Me.margen6 = New System.Windows.Forms.Button()
        Me.margen9 = New System.Windows.Forms.Button()
        Me.ButtonEsquema = New System.Windows.Forms.Button()
        Me.LabelLeyenda = New System.Windows.Forms.Label()
        Me.btnDesuso = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer6 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer7 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer8 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer9 = New System.Windows.Forms.Timer(Me.components)
        Me.btnresetear = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.LabelMouse = New System.Windows.Forms.Label()
        Me.btnHabilitarRotacion = New System.Windows.Forms.Button()
        Me.btnHistorico = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Yellow
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(1224, 50)
        Me.Label1.TabIndex = 75
        Me.Label1.Text = "CONTROL MOVIMIENTO LLANTAS"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(2, 60)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 20)
        Me.Label4.TabIndex = 86
        Me.Label4.Text = "UNIDAD"
        '
        'cboUnidad
        '
        Me.cboUnidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboUnidad.FormattingEnabled = True
        Me.cboUnidad.Location = New System.Drawing.Point(90, 60)
        Me.cboUnidad.Margin = New System.Windows.Forms.Padding(4)
        Me.cboUnidad.Name = "cboUnidad"
        Me.cboUnidad.Size = New System.Drawing.Size(126, 28)
        Me.cboUnidad.TabIndex = 87
        '
        'btnNuevo
        '
        Me.btnNuevo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnNuevo.FlatAppearance.BorderSize = 0
        Me.btnNuevo.Location = New System.Drawing.Point(969, 63)
        Me.btnNuevo.Margin = New System.Windows.Forms.Padding(4)
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.Size = New System.Drawing.Size(143, 42)
        Me.btnNuevo.TabIndex = 88
        Me.btnNuevo.Text = "Regiatro de Llanta"
        Me.btnNuevo.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(239, 60)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(108, 42)
        Me.Button1.TabIndex = 89
        Me.Button1.Text = "Buscar"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Panel1.Controls.Add(Me.LabelTextoLeyenda)
        Me.Panel1.Controls.Add(Me.btnAlmacen)
        Me.Panel1.Controls.Add(Me.Add6)
        Me.Panel1.Controls.Add(Me.Add4)
        Me.Panel1.Controls.Add(Me.Pic4)
        Me.Panel1.Controls.Add(Me.Pic6)
        Me.Panel1.Controls.Add(Me.Add9)
        Me.Panel1.Controls.Add(Me.Add5)
        Me.Panel1.Controls.Add(Me.Add3)
        Me.Panel1.Controls.Add(Me.Add7)
        Me.Panel1.Controls.Add(Me.Add2)
        Me.Panel1.Controls.Add(Me.Add1)
        Me.Panel1.Controls.Add(Me.Add8)
        Me.Panel1.Controls.Add(Me.Pic8)
        Me.Panel1.Controls.Add(Me.Pic7)
        Me.Panel1.Controls.Add(Me.Pic5)
        Me.Panel1.Controls.Add(Me.Pic3)
        Me.Panel1.Controls.Add(Me.Pic1)
        Me.Panel1.Controls.Add(Me.Pic2)
        Me.Panel1.Controls.Add(Me.Pic9)
        Me.Panel1.Controls.Add(Me.LabelTXTdesuso)
        Me.Panel1.Controls.Add(Me.LabelTXTalmacen)
        Me.Panel1.Controls.Add(Me.btnCambiarEstado)
        Me.Panel1.Controls.Add(Me.LabelLLanta)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.LabelPosition)
        Me.Panel1.Controls.Add(Me.Button9)
        Me.Panel1.Controls.Add(Me.Pic10)
        Me.Panel1.Controls.Add(Me.linea5)
        Me.Panel1.Controls.Add(Me.linea2)
        Me.Panel1.Controls.Add(Me.linea3)
        Me.Panel1.Controls.Add(Me.linea4)
        Me.Panel1.Controls.Add(Me.linea1)
        Me.Panel1.Controls.Add(Me.margen8)
        Me.Panel1.Controls.Add(Me.margen1)
        Me.Panel1.Controls.Add(Me.margen2)
        Me.Panel1.Controls.Add(Me.margen7)
        Me.Panel1.Controls.Add(Me.margen3)
        Me.Panel1.Controls.Add(Me.margen5)
        Me.Panel1.Controls.Add(Me.margen4)
        Me.Panel1.Controls.Add(Me.margen6)
        Me.Panel1.Controls.Add(Me.margen9)
        Me.Panel1.Controls.Add(Me.ButtonEsquema)
        Me.Panel1.Controls.Add(Me.LabelLeyenda)
        Me.Panel1.Controls.Add(Me.btnDesuso)
        Me.Panel1.Location = New System.Drawing.Point(-4, 110)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1228, 639)
        Me.Panel1.TabIndex = 91
        '
        'LabelTextoLeyenda
        '
        Me.LabelTextoLeyenda.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTextoLeyenda.Location = New System.Drawing.Point(1004, 612)
        Me.LabelTextoLeyenda.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelTextoLeyenda.Name = "LabelTextoLeyenda"
        Me.LabelTextoLeyenda.Size = New System.Drawing.Size(220, 26)
        Me.LabelTextoLeyenda.TabIndex = 141
        Me.LabelTextoLeyenda.Text = "Esquema posicion llantas"
        Me.LabelTextoLeyenda.Visible = False
        '
        'btnAlmacen
        '
        Me.btnAlmacen.BackgroundImage = My.Resources.Resources.almacen
        Me.btnAlmacen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAlmacen.FlatAppearance.BorderSize = 0
        Me.btnAlmacen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAlmacen.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAlmacen.ForeColor = System.Drawing.Color.Fuchsia
        Me.btnAlmacen.Location = New System.Drawing.Point(1091, 341)
        Me.btnAlmacen.Margin = New System.Windows.Forms.Padding(4)
        Me.btnAlmacen.Name = "btnAlmacen"
        Me.btnAlmacen.Size = New System.Drawing.Size(108, 87)
        Me.btnAlmacen.TabIndex = 138
        Me.btnAlmacen.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnAlmacen.UseVisualStyleBackColor = True
        Me.btnAlmacen.Visible = False
        '
        'Add6
        '
        Me.Add6.BackColor = System.Drawing.Color.Yellow
        Me.Add6.FlatAppearance.BorderSize = 0
        Me.Add6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Add6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Add6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Add6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Add6.Location = New System.Drawing.Point(357, 534)
        Me.Add6.Margin = New System.Windows.Forms.Padding(0)
        Me.Add6.Name = "Add6"
        Me.Add6.Size = New System.Drawing.Size(37, 30)
        Me.Add6.TabIndex = 133
        Me.Add6.Text = "6"
        Me.Add6.UseCompatibleTextRendering = True
        Me.Add6.UseVisualStyleBackColor = False
        Me.Add6.Visible = False
        '
        'Add4
        '
        Me.Add4.BackColor = System.Drawing.Color.Yellow
        Me.Add4.FlatAppearance.BorderSize = 0
        Me.Add4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Add4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Add4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Add4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Add4.Location = New System.Drawing.Point(357, 146)
        Me.Add4.Margin = New System.Windows.Forms.Padding(0)
        Me.Add4.Name = "Add4"
        Me.Add4.Size = New System.Drawing.Size(37, 30)
        Me.Add4.TabIndex = 132
        Me.Add4.Text = "4"
        Me.Add4.UseCompatibleTextRendering = True
        Me.Add4.UseVisualStyleBackColor = False
        Me.Add4.Visible = False
        '
        'Pic4
        '
        Me.Pic4.BackColor = System.Drawing.Color.Transparent
        Me.Pic4.BackgroundImage = My.Resources.Resources.llanta
        Me.Pic4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Pic4.FlatAppearance.BorderSize = 0
        Me.Pic4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Pic4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Pic4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pic4.ForeColor = System.Drawing.Color.White
        Me.Pic4.Location = New System.Drawing.Point(324, 121)
        Me.Pic4.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic4.Name = "Pic4"
        Me.Pic4.Size = New System.Drawing.Size(107, 84)
        Me.Pic4.TabIndex = 122
        Me.Pic4.Text = "1541"
        Me.Pic4.UseVisualStyleBackColor = False
        Me.Pic4.Visible = False
        '
        'Pic6
        '
        Me.Pic6.BackColor = System.Drawing.Color.Transparent
        Me.Pic6.BackgroundImage = My.Resources.Resources.llanta
        Me.Pic6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Pic6.FlatAppearance.BorderSize = 0
        Me.Pic6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Pic6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Pic6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pic6.ForeColor = System.Drawing.Color.White
        Me.Pic6.Location = New System.Drawing.Point(322, 507)
        Me.Pic6.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic6.Name = "Pic6"
        Me.Pic6.Size = New System.Drawing.Size(107, 84)
        Me.Pic6.TabIndex = 123
        Me.Pic6.Text = "1541"
        Me.Pic6.UseVisualStyleBackColor = False
        Me.Pic6.Visible = False
        '
        'Add9
        '
        Me.Add9.BackColor = System.Drawing.Color.Red
        Me.Add9.FlatAppearance.BorderSize = 0
        Me.Add9.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Add9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Add9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Add9.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Add9.Location = New System.Drawing.Point(100, 279)
        Me.Add9.Margin = New System.Windows.Forms.Padding(0)
        Me.Add9.Name = "Add9"
        Me.Add9.Size = New System.Drawing.Size(37, 30)
        Me.Add9.TabIndex = 134
        Me.Add9.Text = "9"
        Me.Add9.UseCompatibleTextRendering = True
        Me.Add9.UseVisualStyleBackColor = False
        Me.Add9.Visible = False
        '
        'Add5
        '
        Me.Add5.BackColor = System.Drawing.Color.Yellow
        Me.Add5.FlatAppearance.BorderSize = 0
        Me.Add5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Add5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Add5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Add5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Add5.Location = New System.Drawing.Point(356, 427)
        Me.Add5.Margin = New System.Windows.Forms.Padding(0)
        Me.Add5.Name = "Add5"
        Me.Add5.Size = New System.Drawing.Size(37, 30)
        Me.Add5.TabIndex = 131
        Me.Add5.Text = "5"
        Me.Add5.UseCompatibleTextRendering = True
        Me.Add5.UseVisualStyleBackColor = False
        Me.Add5.Visible = False
        '
        'Add3
        '
        Me.Add3.BackColor = System.Drawing.Color.Yellow
        Me.Add3.FlatAppearance.BorderSize = 0
        Me.Add3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Add3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Add3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Add3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Add3.Location = New System.Drawing.Point(356, 40)
        Me.Add3.Margin = New System.Windows.Forms.Padding(0)
        Me.Add3.Name = "Add3"
        Me.Add3.Size = New System.Drawing.Size(37, 30)
        Me.Add3.TabIndex = 130
        Me.Add3.Text = "3"
        Me.Add3.UseCompatibleTextRendering = True
        Me.Add3.UseVisualStyleBackColor = False
        Me.Add3.Visible = False
        '
        'Add7
        '
        Me.Add7.BackColor = System.Drawing.Color.Yellow
        Me.Add7.FlatAppearance.BorderSize = 0
        Me.Add7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Add7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Add7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Add7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Add7.Location = New System.Drawing.Point(173, 90)
        Me.Add7.Margin = New System.Windows.Forms.Padding(0)
        Me.Add7.Name = "Add7"
        Me.Add7.Size = New System.Drawing.Size(37, 30)
        Me.Add7.TabIndex = 129
        Me.Add7.Text = "7"
        Me.Add7.UseCompatibleTextRendering = True
        Me.Add7.UseVisualStyleBackColor = False
        Me.Add7.Visible = False
        '
        'Add2
        '
        Me.Add2.BackColor = System.Drawing.Color.Yellow
        Me.Add2.FlatAppearance.BorderSize = 0
        Me.Add2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Add2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Add2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Add2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Add2.Location = New System.Drawing.Point(803, 439)
        Me.Add2.Margin = New System.Windows.Forms.Padding(0)
        Me.Add2.Name = "Add2"
        Me.Add2.Size = New System.Drawing.Size(37, 30)
        Me.Add2.TabIndex = 128
        Me.Add2.Text = "2"
        Me.Add2.UseCompatibleTextRendering = True
        Me.Add2.UseVisualStyleBackColor = False
        Me.Add2.Visible = False
        '
        'Add1
        '
        Me.Add1.BackColor = System.Drawing.Color.Yellow
        Me.Add1.FlatAppearance.BorderSize = 0
        Me.Add1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Add1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Add1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Add1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Add1.Location = New System.Drawing.Point(803, 143)
        Me.Add1.Margin = New System.Windows.Forms.Padding(0)
        Me.Add1.Name = "Add1"
        Me.Add1.Size = New System.Drawing.Size(37, 30)
        Me.Add1.TabIndex = 127
        Me.Add1.Text = "1"
        Me.Add1.UseCompatibleTextRendering = True
        Me.Add1.UseVisualStyleBackColor = False
        Me.Add1.Visible = False
        '
        'Add8
        '
        Me.Add8.BackColor = System.Drawing.Color.Yellow
        Me.Add8.FlatAppearance.BorderSize = 0
        Me.Add8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Add8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Add8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Add8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Add8.Location = New System.Drawing.Point(173, 481)
        Me.Add8.Margin = New System.Windows.Forms.Padding(0)
        Me.Add8.Name = "Add8"
        Me.Add8.Size = New System.Drawing.Size(37, 30)
        Me.Add8.TabIndex = 126
        Me.Add8.Text = "8"
        Me.Add8.UseCompatibleTextRendering = True
        Me.Add8.UseVisualStyleBackColor = False
        Me.Add8.Visible = False
        '
        'Pic8
        '
        Me.Pic8.BackColor = System.Drawing.Color.Transparent
        Me.Pic8.BackgroundImage = My.Resources.Resources.llanta
        Me.Pic8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Pic8.FlatAppearance.BorderSize = 0
        Me.Pic8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Pic8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Pic8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pic8.ForeColor = System.Drawing.Color.White
        Me.Pic8.Location = New System.Drawing.Point(138, 455)
        Me.Pic8.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic8.Name = "Pic8"
        Me.Pic8.Size = New System.Drawing.Size(107, 84)
        Me.Pic8.TabIndex = 125
        Me.Pic8.Text = "1541"
        Me.Pic8.UseVisualStyleBackColor = False
        Me.Pic8.Visible = False
        '
        'Pic7
        '
        Me.Pic7.BackColor = System.Drawing.Color.Transparent
        Me.Pic7.BackgroundImage = My.Resources.Resources.llanta
        Me.Pic7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Pic7.FlatAppearance.BorderSize = 0
        Me.Pic7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Pic7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Pic7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pic7.ForeColor = System.Drawing.Color.White
        Me.Pic7.Location = New System.Drawing.Point(140, 65)
        Me.Pic7.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic7.Name = "Pic7"
        Me.Pic7.Size = New System.Drawing.Size(107, 84)
        Me.Pic7.TabIndex = 124
        Me.Pic7.Text = "1541"
        Me.Pic7.UseVisualStyleBackColor = False
        Me.Pic7.Visible = False
        '
        'Pic5
        '
        Me.Pic5.BackColor = System.Drawing.Color.Transparent
        Me.Pic5.BackgroundImage = My.Resources.Resources.llanta
        Me.Pic5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Pic5.FlatAppearance.BorderSize = 0
        Me.Pic5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Pic5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Pic5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pic5.ForeColor = System.Drawing.Color.White
        Me.Pic5.Location = New System.Drawing.Point(323, 401)
        Me.Pic5.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic5.Name = "Pic5"
        Me.Pic5.Size = New System.Drawing.Size(107, 84)
        Me.Pic5.TabIndex = 121
        Me.Pic5.Text = "1541"
        Me.Pic5.UseVisualStyleBackColor = False
        Me.Pic5.Visible = False
        '
        'Pic3
        '
        Me.Pic3.BackColor = System.Drawing.Color.Transparent
        Me.Pic3.BackgroundImage = My.Resources.Resources.llanta
        Me.Pic3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Pic3.FlatAppearance.BorderSize = 0
        Me.Pic3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Pic3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Pic3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pic3.ForeColor = System.Drawing.Color.White
        Me.Pic3.Location = New System.Drawing.Point(323, 17)
        Me.Pic3.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic3.Name = "Pic3"
        Me.Pic3.Size = New System.Drawing.Size(107, 84)
        Me.Pic3.TabIndex = 120
        Me.Pic3.Text = "1541"
        Me.Pic3.UseVisualStyleBackColor = False
        Me.Pic3.Visible = False
        '
        'Pic1
        '
        Me.Pic1.BackColor = System.Drawing.Color.Transparent
        Me.Pic1.BackgroundImage = My.Resources.Resources.llanta
        Me.Pic1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Pic1.FlatAppearance.BorderSize = 0
        Me.Pic1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Pic1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Pic1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pic1.ForeColor = System.Drawing.Color.White
        Me.Pic1.Location = New System.Drawing.Point(768, 117)
        Me.Pic1.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic1.Name = "Pic1"
        Me.Pic1.Size = New System.Drawing.Size(107, 84)
        Me.Pic1.TabIndex = 119
        Me.Pic1.Text = "1541"
        Me.Pic1.UseVisualStyleBackColor = False
        Me.Pic1.Visible = False
        '
        'Pic2
        '
        Me.Pic2.BackColor = System.Drawing.Color.Transparent
        Me.Pic2.BackgroundImage = My.Resources.Resources.llanta
        Me.Pic2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Pic2.FlatAppearance.BorderSize = 0
        Me.Pic2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Pic2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Pic2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pic2.ForeColor = System.Drawing.Color.White
        Me.Pic2.Location = New System.Drawing.Point(767, 415)
        Me.Pic2.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic2.Name = "Pic2"
        Me.Pic2.Size = New System.Drawing.Size(107, 84)
        Me.Pic2.TabIndex = 118
        Me.Pic2.Text = "1541"
        Me.Pic2.UseVisualStyleBackColor = False
        Me.Pic2.Visible = False
        '
        'Pic9
        '
        Me.Pic9.BackColor = System.Drawing.Color.Transparent
        Me.Pic9.BackgroundImage = My.Resources.Resources.llanta
        Me.Pic9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Pic9.FlatAppearance.BorderSize = 0
        Me.Pic9.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Pic9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Pic9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pic9.ForeColor = System.Drawing.Color.White
        Me.Pic9.Location = New System.Drawing.Point(67, 254)
        Me.Pic9.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic9.Name = "Pic9"
        Me.Pic9.Size = New System.Drawing.Size(107, 84)
        Me.Pic9.TabIndex = 117
        Me.Pic9.Text = "1541"
        Me.Pic9.UseVisualStyleBackColor = False
        Me.Pic9.Visible = False
        '
        'LabelTXTdesuso
        '
        Me.LabelTXTdesuso.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTXTdesuso.Location = New System.Drawing.Point(1099, 143)
        Me.LabelTXTdesuso.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelTXTdesuso.Name = "LabelTXTdesuso"
        Me.LabelTXTdesuso.Size = New System.Drawing.Size(96, 21)
        Me.LabelTXTdesuso.TabIndex = 136
        Me.LabelTXTdesuso.Text = "DESUSO"
        Me.LabelTXTdesuso.Visible = False
        '
        'LabelTXTalmacen
        '
        Me.LabelTXTalmacen.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTXTalmacen.Location = New System.Drawing.Point(1092, 432)
        Me.LabelTXTalmacen.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelTXTalmacen.Name = "LabelTXTalmacen"
        Me.LabelTXTalmacen.Size = New System.Drawing.Size(107, 21)
        Me.LabelTXTalmacen.TabIndex = 137
        Me.LabelTXTalmacen.Text = "ALMACEN"
        Me.LabelTXTalmacen.Visible = False
        '
        'btnCambiarEstado
        '
        Me.btnCambiarEstado.Location = New System.Drawing.Point(609, 534)
        Me.btnCambiarEstado.Margin = New System.Windows.Forms.Padding(4)
        Me.btnCambiarEstado.Name = "btnCambiarEstado"
        Me.btnCambiarEstado.Size = New System.Drawing.Size(108, 87)
        Me.btnCambiarEstado.TabIndex = 111
        Me.btnCambiarEstado.Text = "CAMBIAR ESTADO"
        Me.btnCambiarEstado.UseVisualStyleBackColor = True
        Me.btnCambiarEstado.Visible = False
        '
        'LabelLLanta
        '
        Me.LabelLLanta.AutoSize = True
        Me.LabelLLanta.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLLanta.Location = New System.Drawing.Point(977, 82)
        Me.LabelLLanta.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelLLanta.Name = "LabelLLanta"
        Me.LabelLLanta.Size = New System.Drawing.Size(0, 20)
        Me.LabelLLanta.TabIndex = 114
        Me.LabelLLanta.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(960, 46)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(139, 20)
        Me.Label8.TabIndex = 113
        Me.Label8.Text = "Posicion Llanta"
        Me.Label8.Visible = False
        '
        'LabelPosition
        '
        Me.LabelPosition.AutoSize = True
        Me.LabelPosition.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPosition.Location = New System.Drawing.Point(1056, 286)
        Me.LabelPosition.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelPosition.Name = "LabelPosition"
        Me.LabelPosition.Size = New System.Drawing.Size(0, 20)
        Me.LabelPosition.TabIndex = 112
        Me.LabelPosition.Visible = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.Transparent
        Me.Button9.BackgroundImage = My.Resources.Resources.llanta
        Me.Button9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button9.FlatAppearance.BorderSize = 0
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button9.ForeColor = System.Drawing.Color.White
        Me.Button9.Location = New System.Drawing.Point(532, 254)
        Me.Button9.Margin = New System.Windows.Forms.Padding(4)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(107, 84)
        Me.Button9.TabIndex = 92
        Me.Button9.Text = "1541"
        Me.Button9.UseVisualStyleBackColor = False
        Me.Button9.Visible = False
        '
        'Pic10
        '
        Me.Pic10.BackColor = System.Drawing.Color.Transparent
        Me.Pic10.BackgroundImage = My.Resources.Resources.llanta
        Me.Pic10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Pic10.FlatAppearance.BorderSize = 0
        Me.Pic10.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Pic10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Pic10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pic10.ForeColor = System.Drawing.Color.White
        Me.Pic10.Location = New System.Drawing.Point(228, 252)
        Me.Pic10.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic10.Name = "Pic10"
        Me.Pic10.Size = New System.Drawing.Size(107, 84)
        Me.Pic10.TabIndex = 116
        Me.Pic10.Text = "1541"
        Me.Pic10.UseVisualStyleBackColor = False
        Me.Pic10.Visible = False
        '
        'linea5
        '
        Me.linea5.BackColor = System.Drawing.Color.Gray
        Me.linea5.Location = New System.Drawing.Point(131, 443)
        Me.linea5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.linea5.Name = "linea5"
        Me.linea5.Size = New System.Drawing.Size(749, 10)
        Me.linea5.TabIndex = 103
        Me.linea5.Visible = False
        '
        'linea2
        '
        Me.linea2.BackColor = System.Drawing.Color.Gray
        Me.linea2.Location = New System.Drawing.Point(819, 118)
        Me.linea2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.linea2.Name = "linea2"
        Me.linea2.Size = New System.Drawing.Size(4, 382)
        Me.linea2.TabIndex = 104
        Me.linea2.Visible = False
        '
        'linea3
        '
        Me.linea3.BackColor = System.Drawing.Color.Gray
        Me.linea3.Location = New System.Drawing.Point(371, 112)
        Me.linea3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.linea3.Name = "linea3"
        Me.linea3.Size = New System.Drawing.Size(4, 382)
        Me.linea3.TabIndex = 105
        Me.linea3.Visible = False
        '
        'linea4
        '
        Me.linea4.BackColor = System.Drawing.Color.Gray
        Me.linea4.Location = New System.Drawing.Point(196, 118)
        Me.linea4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.linea4.Name = "linea4"
        Me.linea4.Size = New System.Drawing.Size(4, 382)
        Me.linea4.TabIndex = 106
        Me.linea4.Visible = False
        '
        'linea1
        '
        Me.linea1.BackColor = System.Drawing.Color.Gray
        Me.linea1.Location = New System.Drawing.Point(131, 153)
        Me.linea1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.linea1.Name = "linea1"
        Me.linea1.Size = New System.Drawing.Size(750, 10)
        Me.linea1.TabIndex = 102
        Me.linea1.Visible = False
        '
        'margen8
        '
        Me.margen8.BackColor = System.Drawing.Color.Transparent
        Me.margen8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.margen8.FlatAppearance.BorderColor = System.Drawing.Color.Firebrick
        Me.margen8.FlatAppearance.BorderSize = 2
        Me.margen8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.margen8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.margen8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.margen8.ForeColor = System.Drawing.Color.White
        Me.margen8.Location = New System.Drawing.Point(132, 449)
        Me.margen8.Margin = New System.Windows.Forms.Padding(4)
        Me.margen8.Name = "margen8"
        Me.margen8.Size = New System.Drawing.Size(120, 98)
        Me.margen8.TabIndex = 142
        Me.margen8.UseVisualStyleBackColor = False
        Me.margen8.Visible = False
        '
        'margen1
        '
        Me.margen1.BackColor = System.Drawing.Color.Transparent
        Me.margen1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.margen1.FlatAppearance.BorderColor = System.Drawing.Color.Firebrick
        Me.margen1.FlatAppearance.BorderSize = 2
        Me.margen1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.margen1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.margen1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.margen1.ForeColor = System.Drawing.Color.White
        Me.margen1.Location = New System.Drawing.Point(760, 110)
        Me.margen1.Margin = New System.Windows.Forms.Padding(4)
        Me.margen1.Name = "margen1"
        Me.margen1.Size = New System.Drawing.Size(120, 98)
        Me.margen1.TabIndex = 143
        Me.margen1.UseVisualStyleBackColor = False
        Me.margen1.Visible = False
        '
        'margen2
        '
        Me.margen2.BackColor = System.Drawing.Color.Transparent
        Me.margen2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.margen2.FlatAppearance.BorderColor = System.Drawing.Color.Firebrick
        Me.margen2.FlatAppearance.BorderSize = 2
        Me.margen2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.margen2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.margen2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.margen2.ForeColor = System.Drawing.Color.White
        Me.margen2.Location = New System.Drawing.Point(760, 407)
        Me.margen2.Margin = New System.Windows.Forms.Padding(4)
        Me.margen2.Name = "margen2"
        Me.margen2.Size = New System.Drawing.Size(120, 98)
        Me.margen2.TabIndex = 144
        Me.margen2.UseVisualStyleBackColor = False
        Me.margen2.Visible = False
        '
        'margen7
        '
        Me.margen7.BackColor = System.Drawing.Color.Transparent
        Me.margen7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.margen7.FlatAppearance.BorderColor = System.Drawing.Color.Firebrick
        Me.margen7.FlatAppearance.BorderSize = 2
        Me.margen7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.margen7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.margen7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.margen7.ForeColor = System.Drawing.Color.White
        Me.margen7.Location = New System.Drawing.Point(133, 57)
        Me.margen7.Margin = New System.Windows.Forms.Padding(4)
        Me.margen7.Name = "margen7"
        Me.margen7.Size = New System.Drawing.Size(120, 98)
        Me.margen7.TabIndex = 145
        Me.margen7.UseVisualStyleBackColor = False
        Me.margen7.Visible = False
        '
        'margen3
        '
        Me.margen3.BackColor = System.Drawing.Color.Transparent
        Me.margen3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.margen3.FlatAppearance.BorderColor = System.Drawing.Color.Firebrick
        Me.margen3.FlatAppearance.BorderSize = 2
        Me.margen3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.margen3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.margen3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.margen3.ForeColor = System.Drawing.Color.White
        Me.margen3.Location = New System.Drawing.Point(316, 10)
        Me.margen3.Margin = New System.Windows.Forms.Padding(4)
        Me.margen3.Name = "margen3"
        Me.margen3.Size = New System.Drawing.Size(120, 98)
        Me.margen3.TabIndex = 146
        Me.margen3.UseVisualStyleBackColor = False
        Me.margen3.Visible = False
        '
        'margen5
        '
        Me.margen5.BackColor = System.Drawing.Color.Transparent
        Me.margen5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.margen5.FlatAppearance.BorderColor = System.Drawing.Color.Firebrick
        Me.margen5.FlatAppearance.BorderSize = 2
        Me.margen5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.margen5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.margen5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.margen5.ForeColor = System.Drawing.Color.White
        Me.margen5.Location = New System.Drawing.Point(316, 394)
        Me.margen5.Margin = New System.Windows.Forms.Padding(4)
        Me.margen5.Name = "margen5"
        Me.margen5.Size = New System.Drawing.Size(120, 98)
        Me.margen5.TabIndex = 147
        Me.margen5.UseVisualStyleBackColor = False
        Me.margen5.Visible = False
        '
        'margen4
        '
        Me.margen4.BackColor = System.Drawing.Color.Transparent
        Me.margen4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.margen4.FlatAppearance.BorderColor = System.Drawing.Color.Firebrick
        Me.margen4.FlatAppearance.BorderSize = 2
        Me.margen4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.margen4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.margen4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.margen4.ForeColor = System.Drawing.Color.White
        Me.margen4.Location = New System.Drawing.Point(316, 114)
        Me.margen4.Margin = New System.Windows.Forms.Padding(4)
        Me.margen4.Name = "margen4"
        Me.margen4.Size = New System.Drawing.Size(120, 98)
        Me.margen4.TabIndex = 148
        Me.margen4.UseVisualStyleBackColor = False
        Me.margen4.Visible = False
        '
        'margen6
        '
        Me.margen6.BackColor = System.Drawing.Color.Transparent
        Me.margen6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.margen6.FlatAppearance.BorderColor = System.Drawing.Color.Firebrick
        Me.margen6.FlatAppearance.BorderSize = 2
        Me.margen6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.margen6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.margen6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.margen6.ForeColor = System.Drawing.Color.White
        Me.margen6.Location = New System.Drawing.Point(316, 500)
        Me.margen6.Margin = New System.Windows.Forms.Padding(4)
        Me.margen6.Name = "margen6"
        Me.margen6.Size = New System.Drawing.Size(120, 98)
        Me.margen6.TabIndex = 149
        Me.margen6.UseVisualStyleBackColor = False
        Me.margen6.Visible = False
        '
        'margen9
        '
        Me.margen9.BackColor = System.Drawing.Color.Transparent
        Me.margen9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.margen9.FlatAppearance.BorderColor = System.Drawing.Color.Firebrick
        Me.margen9.FlatAppearance.BorderSize = 2
        Me.margen9.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.margen9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.margen9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.margen9.ForeColor = System.Drawing.Color.White
        Me.margen9.Location = New System.Drawing.Point(60, 246)
        Me.margen9.Margin = New System.Windows.Forms.Padding(4)
        Me.margen9.Name = "margen9"
        Me.margen9.Size = New System.Drawing.Size(120, 98)
        Me.margen9.TabIndex = 150
        Me.margen9.UseVisualStyleBackColor = False
        Me.margen9.Visible = False
        '
        'ButtonEsquema
        '
        Me.ButtonEsquema.BackgroundImage = My.Resources.Resources.leyenda_llanta
        Me.ButtonEsquema.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonEsquema.FlatAppearance.BorderSize = 0
        Me.ButtonEsquema.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonEsquema.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonEsquema.ForeColor = System.Drawing.Color.Fuchsia
        Me.ButtonEsquema.Location = New System.Drawing.Point(903, 504)
        Me.ButtonEsquema.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonEsquema.Name = "ButtonEsquema"
        Me.ButtonEsquema.Size = New System.Drawing.Size(321, 133)
        Me.ButtonEsquema.TabIndex = 139
        Me.ButtonEsquema.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ButtonEsquema.UseVisualStyleBackColor = True
        Me.ButtonEsquema.Visible = False
        '
        'LabelLeyenda
        '
        Me.LabelLeyenda.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLeyenda.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelLeyenda.Location = New System.Drawing.Point(922, 469)
        Me.LabelLeyenda.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelLeyenda.Name = "LabelLeyenda"
        Me.LabelLeyenda.Size = New System.Drawing.Size(148, 31)
        Me.LabelLeyenda.TabIndex = 140
        Me.LabelLeyenda.Text = "LEYENDA"
        Me.LabelLeyenda.Visible = False
        '
        'btnDesuso
        '
        Me.btnDesuso.BackgroundImage = My.Resources.Resources.trash
        Me.btnDesuso.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDesuso.FlatAppearance.BorderSize = 0
        Me.btnDesuso.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDesuso.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDesuso.ForeColor = System.Drawing.Color.Fuchsia
        Me.btnDesuso.Location = New System.Drawing.Point(1093, 167)
        Me.btnDesuso.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDesuso.Name = "btnDesuso"
        Me.btnDesuso.Size = New System.Drawing.Size(108, 87)
        Me.btnDesuso.TabIndex = 135
        Me.btnDesuso.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnDesuso.UseVisualStyleBackColor = True
        Me.btnDesuso.Visible = False
        '
        'btnresetear
        '
        Me.btnresetear.Location = New System.Drawing.Point(355, 60)
        Me.btnresetear.Margin = New System.Windows.Forms.Padding(4)
        Me.btnresetear.Name = "btnresetear"
        Me.btnresetear.Size = New System.Drawing.Size(108, 42)
        Me.btnresetear.TabIndex = 92
        Me.btnresetear.Text = "Resetear Posicion"
        Me.btnresetear.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(728, 50)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(169, 20)
        Me.Label9.TabIndex = 93
        Me.Label9.Text = "POSICION MOUSE"
        Me.Label9.Visible = False
        '
        'LabelMouse
        '
        Me.LabelMouse.AutoSize = True
        Me.LabelMouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMouse.Location = New System.Drawing.Point(728, 85)
        Me.LabelMouse.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelMouse.Name = "LabelMouse"
        Me.LabelMouse.Size = New System.Drawing.Size(0, 20)
        Me.LabelMouse.TabIndex = 94
        Me.LabelMouse.Visible = False
        '
        'btnHabilitarRotacion
        '
        Me.btnHabilitarRotacion.Location = New System.Drawing.Point(486, 63)
        Me.btnHabilitarRotacion.Margin = New System.Windows.Forms.Padding(4)
        Me.btnHabilitarRotacion.Name = "btnHabilitarRotacion"
        Me.btnHabilitarRotacion.Size = New System.Drawing.Size(108, 42)
        Me.btnHabilitarRotacion.TabIndex = 95
        Me.btnHabilitarRotacion.Text = "Habilitar Rotacion"
        Me.btnHabilitarRotacion.UseVisualStyleBackColor = True
        '
        'btnHistorico
        '
        Me.btnHistorico.Location = New System.Drawing.Point(1120, 54)
        Me.btnHistorico.Margin = New System.Windows.Forms.Padding(4)
        Me.btnHistorico.Name = "btnHistorico"
        Me.btnHistorico.Size = New System.Drawing.Size(91, 54)
        Me.btnHistorico.TabIndex = 96
        Me.btnHistorico.Text = "Ver Historico"
        Me.btnHistorico.UseVisualStyleBackColor = True
        '
        'FrmControlLlantas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1224, 741)
        Me.Controls.Add(Me.btnHistorico)
        Me.Controls.Add(Me.btnHabilitarRotacion)
        Me.Controls.Add(Me.LabelMouse)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.btnresetear)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btnNuevo)
        Me.Controls.Add(Me.cboUnidad)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmControlLlantas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmControlLlantas"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents cboUnidad As ComboBox
    Friend WithEvents btnNuevo As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Button9 As Button
    Friend WithEvents linea1 As Label
    Friend WithEvents linea4 As Label
    Friend WithEvents linea3 As Label
    Friend WithEvents linea2 As Label
    Friend WithEvents linea5 As Label
    Friend WithEvents Timer1 As Timer
    Friend WithEvents btnCambiarEstado As Button
    Friend WithEvents Timer2 As Timer
    Friend WithEvents Timer3 As Timer
    Friend WithEvents Timer4 As Timer
    Friend WithEvents Timer5 As Timer
    Friend WithEvents Timer6 As Timer
    Friend WithEvents Timer7 As Timer
    Friend WithEvents Timer8 As Timer
    Friend WithEvents Timer9 As Timer
    Friend WithEvents LabelPosition As Label
    Friend WithEvents LabelLLanta As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents btnresetear As Button
    Friend WithEvents Label9 As Label
    Friend WithEvents LabelMouse As Label
    Friend WithEvents Pic10 As Button
    Friend WithEvents Pic8 As Button
    Friend WithEvents Pic7 As Button
    Friend WithEvents Pic6 As Button
    Friend WithEvents Pic4 As Button
    Friend WithEvents Pic5 As Button
    Friend WithEvents Pic3 As Button
    Friend WithEvents Pic1 As Button
    Friend WithEvents Pic2 As Button
    Friend WithEvents Pic9 As Button
    Friend WithEvents Add8 As Button
    Friend WithEvents Add9 As Button
    Friend WithEvents Add6 As Button
    Friend WithEvents Add4 As Button
    Friend WithEvents Add5 As Button
    Friend WithEvents Add3 As Button
    Friend WithEvents Add7 As Button
    Friend WithEvents Add2 As Button
    Friend WithEvents Add1 As Button
    Friend WithEvents btnDesuso As Button
    Friend WithEvents btnAlmacen As Button
    Friend WithEvents LabelTXTalmacen As Label
    Friend WithEvents LabelTXTdesuso As Label
    Friend WithEvents ButtonEsquema As Button
    Friend WithEvents LabelLeyenda As Label
    Friend WithEvents LabelTextoLeyenda As Label
    Friend WithEvents margen8 As Button
    Friend WithEvents margen1 As Button
    Friend WithEvents margen2 As Button
    Friend WithEvents margen7 As Button
    Friend WithEvents margen3 As Button
    Friend WithEvents margen5 As Button
    Friend WithEvents margen4 As Button
    Friend WithEvents margen6 As Button
    Friend WithEvents margen9 As Button
    Friend WithEvents btnHabilitarRotacion As Button
    Friend WithEvents btnHistorico As Button
End Class
