<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGuiaDespacho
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
    'Se puede modificar usando el Diseñador de Windwos Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BntNuevo = New System.Windows.Forms.Button()
        Me.BtnModifica = New System.Windows.Forms.Button()
        Me.BtnCancelar = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.BtnMostrarPedidos = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtobserva = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblUnidad = New System.Windows.Forms.Label()
        Me.lblot_id = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnGuardar = New System.Windows.Forms.Button()
        Me.cboAlmacen = New System.Windows.Forms.ComboBox()
        Me.DtpFecDespacho = New System.Windows.Forms.DateTimePicker()
        Me.lblid = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GrupoDet = New System.Windows.Forms.GroupBox()
        Me.btnlimpiar = New System.Windows.Forms.Button()
        Me.txtArticulo = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.optSanitario = New System.Windows.Forms.RadioButton()
        Me.optAire = New System.Windows.Forms.RadioButton()
        Me.optAudio = New System.Windows.Forms.RadioButton()
        Me.dtfechaitem = New System.Windows.Forms.DateTimePicker()
        Me.optCarroceria = New System.Windows.Forms.RadioButton()
        Me.optPintura = New System.Windows.Forms.RadioButton()
        Me.OptElectricidad = New System.Windows.Forms.RadioButton()
        Me.optMecanica = New System.Windows.Forms.RadioButton()
        Me.DgvArticulos = New System.Windows.Forms.DataGridView()
        Me.BtnAdd = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtstock = New System.Windows.Forms.TextBox()
        Me.TxtCantidad = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Txtart_id = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtcosto = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cmdvercompras = New System.Windows.Forms.Button()
        Me.cmdver = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GrupoDet.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.DgvArticulos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BntNuevo
        '
        Me.BntNuevo.Location = New System.Drawing.Point(741, 46)
        Me.BntNuevo.Margin = New System.Windows.Forms.Padding(4)
        Me.BntNuevo.Name = "BntNuevo"
        Me.BntNuevo.Size = New System.Drawing.Size(107, 37)
        Me.BntNuevo.TabIndex = 22
        Me.BntNuevo.Text = "Nuevo"
        Me.BntNuevo.UseVisualStyleBackColor = True
        '
        'BtnModifica
        '
        Me.BtnModifica.Location = New System.Drawing.Point(741, 81)
        Me.BtnModifica.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnModifica.Name = "BtnModifica"
        Me.BtnModifica.Size = New System.Drawing.Size(107, 37)
        Me.BtnModifica.TabIndex = 23
        Me.BtnModifica.Text = "Modificar"
        Me.BtnModifica.UseVisualStyleBackColor = True
        '
        'BtnCancelar
        '
        Me.BtnCancelar.Location = New System.Drawing.Point(741, 120)
        Me.BtnCancelar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnCancelar.Name = "BtnCancelar"
        Me.BtnCancelar.Size = New System.Drawing.Size(107, 37)
        Me.BtnCancelar.TabIndex = 25
        Me.BtnCancelar.Text = "Cancelar"
        Me.BtnCancelar.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmdver)
        Me.GroupBox1.Controls.Add(Me.BtnMostrarPedidos)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.txtobserva)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.BtnGuardar)
        Me.GroupBox1.Controls.Add(Me.cboAlmacen)
        Me.GroupBox1.Controls.Add(Me.DtpFecDespacho)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 31)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(685, 121)
        Me.GroupBox1.TabIndex = 26
        Me.GroupBox1.TabStop = False
        '
        'BtnMostrarPedidos
        '
        Me.BtnMostrarPedidos.Enabled = False
        Me.BtnMostrarPedidos.Location = New System.Drawing.Point(360, 226)
        Me.BtnMostrarPedidos.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnMostrarPedidos.Name = "BtnMostrarPedidos"
        Me.BtnMostrarPedidos.Size = New System.Drawing.Size(207, 31)
        Me.BtnMostrarPedidos.TabIndex = 56
        Me.BtnMostrarPedidos.Text = "Mostrar Pedidos"
        Me.BtnMostrarPedidos.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(4, 84)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(102, 16)
        Me.Label10.TabIndex = 54
        Me.Label10.Text = "Observaciones:"
        '
        'txtobserva
        '
        Me.txtobserva.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtobserva.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtobserva.Location = New System.Drawing.Point(114, 75)
        Me.txtobserva.Margin = New System.Windows.Forms.Padding(4)
        Me.txtobserva.Multiline = True
        Me.txtobserva.Name = "txtobserva"
        Me.txtobserva.Size = New System.Drawing.Size(434, 40)
        Me.txtobserva.TabIndex = 53
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblUnidad)
        Me.GroupBox2.Controls.Add(Me.lblot_id)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Location = New System.Drawing.Point(425, 8)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(239, 60)
        Me.GroupBox2.TabIndex = 33
        Me.GroupBox2.TabStop = False
        '
        'lblUnidad
        '
        Me.lblUnidad.AutoSize = True
        Me.lblUnidad.Location = New System.Drawing.Point(161, 36)
        Me.lblUnidad.Name = "lblUnidad"
        Me.lblUnidad.Size = New System.Drawing.Size(35, 16)
        Me.lblUnidad.TabIndex = 3
        Me.lblUnidad.Text = "0000"
        '
        'lblot_id
        '
        Me.lblot_id.AutoSize = True
        Me.lblot_id.Location = New System.Drawing.Point(12, 36)
        Me.lblot_id.Name = "lblot_id"
        Me.lblot_id.Size = New System.Drawing.Size(28, 16)
        Me.lblot_id.TabIndex = 2
        Me.lblot_id.Text = "000"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(157, 12)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(79, 20)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "Unidad :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(8, 12)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(76, 20)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Nro OT:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 49)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(102, 16)
        Me.Label5.TabIndex = 31
        Me.Label5.Text = "Almacen /Taller"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(59, 18)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 16)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "Fecha :"
        '
        'BtnGuardar
        '
        Me.BtnGuardar.Location = New System.Drawing.Point(581, 75)
        Me.BtnGuardar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnGuardar.Name = "BtnGuardar"
        Me.BtnGuardar.Size = New System.Drawing.Size(92, 34)
        Me.BtnGuardar.TabIndex = 34
        Me.BtnGuardar.Text = "Guardar"
        Me.BtnGuardar.UseVisualStyleBackColor = True
        '
        'cboAlmacen
        '
        Me.cboAlmacen.FormattingEnabled = True
        Me.cboAlmacen.Location = New System.Drawing.Point(114, 44)
        Me.cboAlmacen.Margin = New System.Windows.Forms.Padding(4)
        Me.cboAlmacen.Name = "cboAlmacen"
        Me.cboAlmacen.Size = New System.Drawing.Size(251, 24)
        Me.cboAlmacen.TabIndex = 29
        '
        'DtpFecDespacho
        '
        Me.DtpFecDespacho.CustomFormat = "dd/MM/yyyy HH:mm:ss"
        Me.DtpFecDespacho.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpFecDespacho.Location = New System.Drawing.Point(114, 15)
        Me.DtpFecDespacho.Margin = New System.Windows.Forms.Padding(4)
        Me.DtpFecDespacho.Name = "DtpFecDespacho"
        Me.DtpFecDespacho.Size = New System.Drawing.Size(251, 22)
        Me.DtpFecDespacho.TabIndex = 27
        '
        'lblid
        '
        Me.lblid.AutoSize = True
        Me.lblid.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblid.Location = New System.Drawing.Point(748, 9)
        Me.lblid.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblid.Name = "lblid"
        Me.lblid.Size = New System.Drawing.Size(79, 20)
        Me.lblid.TabIndex = 3
        Me.lblid.Text = "0000000"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(632, 9)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(92, 20)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Registro :"
        '
        'Label7
        '
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(867, 29)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "GUIA DE DESPACHO"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'GrupoDet
        '
        Me.GrupoDet.Controls.Add(Me.btnlimpiar)
        Me.GrupoDet.Controls.Add(Me.txtArticulo)
        Me.GrupoDet.Controls.Add(Me.GroupBox3)
        Me.GrupoDet.Controls.Add(Me.DgvArticulos)
        Me.GrupoDet.Controls.Add(Me.BtnAdd)
        Me.GrupoDet.Controls.Add(Me.Label11)
        Me.GrupoDet.Controls.Add(Me.Label2)
        Me.GrupoDet.Controls.Add(Me.txtstock)
        Me.GrupoDet.Controls.Add(Me.TxtCantidad)
        Me.GrupoDet.Controls.Add(Me.Label3)
        Me.GrupoDet.Controls.Add(Me.Txtart_id)
        Me.GrupoDet.Controls.Add(Me.Label4)
        Me.GrupoDet.Controls.Add(Me.txtcosto)
        Me.GrupoDet.Controls.Add(Me.Label12)
        Me.GrupoDet.Location = New System.Drawing.Point(7, 152)
        Me.GrupoDet.Margin = New System.Windows.Forms.Padding(4)
        Me.GrupoDet.Name = "GrupoDet"
        Me.GrupoDet.Padding = New System.Windows.Forms.Padding(4)
        Me.GrupoDet.Size = New System.Drawing.Size(853, 581)
        Me.GrupoDet.TabIndex = 53
        Me.GrupoDet.TabStop = False
        Me.GrupoDet.Visible = False
        '
        'btnlimpiar
        '
        Me.btnlimpiar.Location = New System.Drawing.Point(802, 72)
        Me.btnlimpiar.Name = "btnlimpiar"
        Me.btnlimpiar.Size = New System.Drawing.Size(42, 28)
        Me.btnlimpiar.TabIndex = 68
        Me.btnlimpiar.Text = "CLS"
        Me.btnlimpiar.UseVisualStyleBackColor = True
        '
        'txtArticulo
        '
        Me.txtArticulo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.txtArticulo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtArticulo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtArticulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtArticulo.Location = New System.Drawing.Point(55, 80)
        Me.txtArticulo.Name = "txtArticulo"
        Me.txtArticulo.Size = New System.Drawing.Size(492, 26)
        Me.txtArticulo.TabIndex = 67
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.optSanitario)
        Me.GroupBox3.Controls.Add(Me.optAire)
        Me.GroupBox3.Controls.Add(Me.optAudio)
        Me.GroupBox3.Controls.Add(Me.dtfechaitem)
        Me.GroupBox3.Controls.Add(Me.optCarroceria)
        Me.GroupBox3.Controls.Add(Me.optPintura)
        Me.GroupBox3.Controls.Add(Me.OptElectricidad)
        Me.GroupBox3.Controls.Add(Me.optMecanica)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(835, 52)
        Me.GroupBox3.TabIndex = 64
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Fecha / Area Receptora"
        '
        'optSanitario
        '
        Me.optSanitario.AutoSize = True
        Me.optSanitario.Location = New System.Drawing.Point(720, 22)
        Me.optSanitario.Name = "optSanitario"
        Me.optSanitario.Size = New System.Drawing.Size(81, 20)
        Me.optSanitario.TabIndex = 11
        Me.optSanitario.TabStop = True
        Me.optSanitario.Text = "Sanitario"
        Me.optSanitario.UseVisualStyleBackColor = True
        '
        'optAire
        '
        Me.optAire.AutoSize = True
        Me.optAire.Location = New System.Drawing.Point(598, 21)
        Me.optAire.Name = "optAire"
        Me.optAire.Size = New System.Drawing.Size(94, 20)
        Me.optAire.TabIndex = 10
        Me.optAire.TabStop = True
        Me.optAire.Text = "Aire Acond"
        Me.optAire.UseVisualStyleBackColor = True
        '
        'optAudio
        '
        Me.optAudio.AutoSize = True
        Me.optAudio.Location = New System.Drawing.Point(492, 21)
        Me.optAudio.Name = "optAudio"
        Me.optAudio.Size = New System.Drawing.Size(87, 20)
        Me.optAudio.TabIndex = 9
        Me.optAudio.TabStop = True
        Me.optAudio.Text = "Audio/Vid"
        Me.optAudio.UseVisualStyleBackColor = True
        '
        'dtfechaitem
        '
        Me.dtfechaitem.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtfechaitem.Location = New System.Drawing.Point(4, 21)
        Me.dtfechaitem.Name = "dtfechaitem"
        Me.dtfechaitem.Size = New System.Drawing.Size(121, 22)
        Me.dtfechaitem.TabIndex = 8
        '
        'optCarroceria
        '
        Me.optCarroceria.AutoSize = True
        Me.optCarroceria.Location = New System.Drawing.Point(395, 21)
        Me.optCarroceria.Name = "optCarroceria"
        Me.optCarroceria.Size = New System.Drawing.Size(91, 20)
        Me.optCarroceria.TabIndex = 7
        Me.optCarroceria.TabStop = True
        Me.optCarroceria.Text = "Carroceria"
        Me.optCarroceria.UseVisualStyleBackColor = True
        '
        'optPintura
        '
        Me.optPintura.AutoSize = True
        Me.optPintura.Location = New System.Drawing.Point(324, 22)
        Me.optPintura.Name = "optPintura"
        Me.optPintura.Size = New System.Drawing.Size(68, 20)
        Me.optPintura.TabIndex = 6
        Me.optPintura.TabStop = True
        Me.optPintura.Text = "Pintuta"
        Me.optPintura.UseVisualStyleBackColor = True
        '
        'OptElectricidad
        '
        Me.OptElectricidad.AutoSize = True
        Me.OptElectricidad.Location = New System.Drawing.Point(221, 22)
        Me.OptElectricidad.Name = "OptElectricidad"
        Me.OptElectricidad.Size = New System.Drawing.Size(99, 20)
        Me.OptElectricidad.TabIndex = 5
        Me.OptElectricidad.TabStop = True
        Me.OptElectricidad.Text = "Electricidad"
        Me.OptElectricidad.UseVisualStyleBackColor = True
        '
        'optMecanica
        '
        Me.optMecanica.AutoSize = True
        Me.optMecanica.Checked = True
        Me.optMecanica.Location = New System.Drawing.Point(133, 22)
        Me.optMecanica.Name = "optMecanica"
        Me.optMecanica.Size = New System.Drawing.Size(87, 20)
        Me.optMecanica.TabIndex = 4
        Me.optMecanica.TabStop = True
        Me.optMecanica.Text = "Mecanica"
        Me.optMecanica.UseVisualStyleBackColor = True
        '
        'DgvArticulos
        '
        Me.DgvArticulos.AllowUserToAddRows = False
        Me.DgvArticulos.AllowUserToDeleteRows = False
        Me.DgvArticulos.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DgvArticulos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvArticulos.Location = New System.Drawing.Point(5, 114)
        Me.DgvArticulos.Margin = New System.Windows.Forms.Padding(4)
        Me.DgvArticulos.Name = "DgvArticulos"
        Me.DgvArticulos.ReadOnly = True
        Me.DgvArticulos.RowHeadersVisible = False
        Me.DgvArticulos.RowHeadersWidth = 51
        Me.DgvArticulos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvArticulos.Size = New System.Drawing.Size(840, 459)
        Me.DgvArticulos.TabIndex = 61
        '
        'BtnAdd
        '
        Me.BtnAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAdd.Location = New System.Drawing.Point(747, 72)
        Me.BtnAdd.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnAdd.Name = "BtnAdd"
        Me.BtnAdd.Size = New System.Drawing.Size(53, 32)
        Me.BtnAdd.TabIndex = 54
        Me.BtnAdd.Text = "<<"
        Me.BtnAdd.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(552, 55)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(43, 17)
        Me.Label11.TabIndex = 60
        Me.Label11.Text = "Stock"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(612, 53)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 17)
        Me.Label2.TabIndex = 60
        Me.Label2.Text = "Cant."
        '
        'txtstock
        '
        Me.txtstock.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtstock.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtstock.Location = New System.Drawing.Point(555, 76)
        Me.txtstock.Margin = New System.Windows.Forms.Padding(4)
        Me.txtstock.Name = "txtstock"
        Me.txtstock.ReadOnly = True
        Me.txtstock.Size = New System.Drawing.Size(52, 30)
        Me.txtstock.TabIndex = 59
        '
        'TxtCantidad
        '
        Me.TxtCantidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtCantidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCantidad.Location = New System.Drawing.Point(615, 74)
        Me.TxtCantidad.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCantidad.Name = "TxtCantidad"
        Me.TxtCantidad.Size = New System.Drawing.Size(52, 30)
        Me.TxtCantidad.TabIndex = 59
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(5, 60)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 17)
        Me.Label3.TabIndex = 56
        Me.Label3.Text = "Cod"
        '
        'Txtart_id
        '
        Me.Txtart_id.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txtart_id.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txtart_id.Location = New System.Drawing.Point(5, 78)
        Me.Txtart_id.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtart_id.Name = "Txtart_id"
        Me.Txtart_id.ReadOnly = True
        Me.Txtart_id.Size = New System.Drawing.Size(47, 30)
        Me.Txtart_id.TabIndex = 55
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(55, 60)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(131, 17)
        Me.Label4.TabIndex = 57
        Me.Label4.Text = "Articulos / Servicios"
        '
        'txtcosto
        '
        Me.txtcosto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtcosto.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcosto.Location = New System.Drawing.Point(672, 74)
        Me.txtcosto.Margin = New System.Windows.Forms.Padding(4)
        Me.txtcosto.Name = "txtcosto"
        Me.txtcosto.Size = New System.Drawing.Size(60, 30)
        Me.txtcosto.TabIndex = 59
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(672, 56)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(42, 16)
        Me.Label12.TabIndex = 60
        Me.Label12.Text = "Costo"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label13.Location = New System.Drawing.Point(213, 334)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(280, 36)
        Me.Label13.TabIndex = 54
        Me.Label13.Text = "SIN REGISTROS...."
        '
        'cmdvercompras
        '
        Me.cmdvercompras.Location = New System.Drawing.Point(11, 740)
        Me.cmdvercompras.Name = "cmdvercompras"
        Me.cmdvercompras.Size = New System.Drawing.Size(104, 26)
        Me.cmdvercompras.TabIndex = 55
        Me.cmdvercompras.Text = "Ver compras"
        Me.cmdvercompras.UseVisualStyleBackColor = True
        '
        'cmdver
        '
        Me.cmdver.Location = New System.Drawing.Point(367, 43)
        Me.cmdver.Name = "cmdver"
        Me.cmdver.Size = New System.Drawing.Size(51, 27)
        Me.cmdver.TabIndex = 57
        Me.cmdver.Text = "Ver"
        Me.cmdver.UseVisualStyleBackColor = True
        '
        'FrmGuiaDespacho
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(867, 768)
        Me.Controls.Add(Me.cmdvercompras)
        Me.Controls.Add(Me.BtnCancelar)
        Me.Controls.Add(Me.lblid)
        Me.Controls.Add(Me.GrupoDet)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.BtnModifica)
        Me.Controls.Add(Me.BntNuevo)
        Me.Controls.Add(Me.Label13)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmGuiaDespacho"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Guia de Despacho"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GrupoDet.ResumeLayout(False)
        Me.GrupoDet.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.DgvArticulos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BntNuevo As Button
    Friend WithEvents BtnModifica As Button
    Friend WithEvents BtnCancelar As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents BtnGuardar As Button
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents lblid As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents DtpFecDespacho As DateTimePicker
    Friend WithEvents Label10 As Label
    Friend WithEvents txtobserva As TextBox
    Friend WithEvents GrupoDet As GroupBox
    Friend WithEvents BtnAdd As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents TxtCantidad As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Txtart_id As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents txtcosto As TextBox
    Friend WithEvents txtstock As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents BtnMostrarPedidos As Button
    Friend WithEvents DgvArticulos As DataGridView
    Friend WithEvents Label15 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents cboAlmacen As ComboBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents optCarroceria As RadioButton
    Friend WithEvents optPintura As RadioButton
    Friend WithEvents OptElectricidad As RadioButton
    Friend WithEvents optMecanica As RadioButton
    Friend WithEvents lblUnidad As Label
    Friend WithEvents lblot_id As Label
    Friend WithEvents txtArticulo As TextBox
    Friend WithEvents btnlimpiar As Button
    Friend WithEvents dtfechaitem As DateTimePicker
    Friend WithEvents optSanitario As RadioButton
    Friend WithEvents optAire As RadioButton
    Friend WithEvents optAudio As RadioButton
    Friend WithEvents cmdvercompras As Button
    Friend WithEvents cmdver As Button
End Class
