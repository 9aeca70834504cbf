<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGeneraOT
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
        Me.GrpDatOT = New System.Windows.Forms.GroupBox()
        Me.CboTaller = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.CboEstado = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.DtPCierre = New System.Windows.Forms.DateTimePicker()
        Me.TxtKm = New System.Windows.Forms.TextBox()
        Me.TxtIDOT = New System.Windows.Forms.TextBox()
        Me.BtnBusca = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TxtObserv = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CboConductor = New System.Windows.Forms.ComboBox()
        Me.CboMecanico = New System.Windows.Forms.ComboBox()
        Me.CboMantenimiento = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DtAperturaOt = New System.Windows.Forms.DateTimePicker()
        Me.BtnAddBus = New System.Windows.Forms.Button()
        Me.CboUnidad = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CboPlaca = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DgvEstadoAct = New System.Windows.Forms.DataGridView()
        Me.ChkResponsables = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.BtnCancelar = New System.Windows.Forms.Button()
        Me.BtnBuscar = New System.Windows.Forms.Button()
        Me.BtnGuardar = New System.Windows.Forms.Button()
        Me.BtnNuevo = New System.Windows.Forms.Button()
        Me.BtnCerrar = New System.Windows.Forms.Button()
        Me.BtnModificar = New System.Windows.Forms.Button()
        Me.PnlMasMecanico = New System.Windows.Forms.Panel()
        Me.BtnAgregar = New System.Windows.Forms.Button()
        Me.BtnGuarda = New System.Windows.Forms.Button()
        Me.DgvMecanicos = New System.Windows.Forms.DataGridView()
        Me.Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Nombres = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CboMecanico2 = New System.Windows.Forms.ComboBox()
        Me.GrpDatOT.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DgvEstadoAct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.PnlMasMecanico.SuspendLayout()
        CType(Me.DgvMecanicos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Info
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Microsoft Tai Le", 17.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 9)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(698, 39)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "GENERACION DE ORDENES DE TRABAJO - TALLER"
        '
        'GrpDatOT
        '
        Me.GrpDatOT.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.GrpDatOT.Controls.Add(Me.CboTaller)
        Me.GrpDatOT.Controls.Add(Me.GroupBox2)
        Me.GrpDatOT.Controls.Add(Me.TxtKm)
        Me.GrpDatOT.Controls.Add(Me.TxtIDOT)
        Me.GrpDatOT.Controls.Add(Me.BtnBusca)
        Me.GrpDatOT.Controls.Add(Me.GroupBox1)
        Me.GrpDatOT.Controls.Add(Me.Label9)
        Me.GrpDatOT.Controls.Add(Me.CboConductor)
        Me.GrpDatOT.Controls.Add(Me.CboMecanico)
        Me.GrpDatOT.Controls.Add(Me.CboMantenimiento)
        Me.GrpDatOT.Controls.Add(Me.Label8)
        Me.GrpDatOT.Controls.Add(Me.Label7)
        Me.GrpDatOT.Controls.Add(Me.Label6)
        Me.GrpDatOT.Controls.Add(Me.Label5)
        Me.GrpDatOT.Controls.Add(Me.DtAperturaOt)
        Me.GrpDatOT.Controls.Add(Me.BtnAddBus)
        Me.GrpDatOT.Controls.Add(Me.CboUnidad)
        Me.GrpDatOT.Controls.Add(Me.Label3)
        Me.GrpDatOT.Controls.Add(Me.CboPlaca)
        Me.GrpDatOT.Controls.Add(Me.Label2)
        Me.GrpDatOT.Controls.Add(Me.Label4)
        Me.GrpDatOT.Enabled = False
        Me.GrpDatOT.Location = New System.Drawing.Point(6, 46)
        Me.GrpDatOT.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GrpDatOT.Name = "GrpDatOT"
        Me.GrpDatOT.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GrpDatOT.Size = New System.Drawing.Size(701, 474)
        Me.GrpDatOT.TabIndex = 1
        Me.GrpDatOT.TabStop = False
        Me.GrpDatOT.Text = "&Datos de OT"
        '
        'CboTaller
        '
        Me.CboTaller.FormattingEnabled = True
        Me.CboTaller.Location = New System.Drawing.Point(179, 263)
        Me.CboTaller.Name = "CboTaller"
        Me.CboTaller.Size = New System.Drawing.Size(314, 33)
        Me.CboTaller.TabIndex = 64
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CboEstado)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.DtPCierre)
        Me.GroupBox2.Location = New System.Drawing.Point(455, 333)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(242, 137)
        Me.GroupBox2.TabIndex = 68
        Me.GroupBox2.TabStop = False
        '
        'CboEstado
        '
        Me.CboEstado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboEstado.FormattingEnabled = True
        Me.CboEstado.Location = New System.Drawing.Point(17, 104)
        Me.CboEstado.Name = "CboEstado"
        Me.CboEstado.Size = New System.Drawing.Size(186, 24)
        Me.CboEstado.TabIndex = 69
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(15, 82)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(71, 20)
        Me.Label12.TabIndex = 61
        Me.Label12.Text = "Estado :"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(15, 19)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(111, 20)
        Me.Label11.TabIndex = 60
        Me.Label11.Text = "Fecha Cierre:"
        '
        'DtPCierre
        '
        Me.DtPCierre.CustomFormat = "dd/MM/yyyy HH:mm:ss"
        Me.DtPCierre.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtPCierre.Location = New System.Drawing.Point(19, 40)
        Me.DtPCierre.Name = "DtPCierre"
        Me.DtPCierre.Size = New System.Drawing.Size(186, 30)
        Me.DtPCierre.TabIndex = 59
        Me.DtPCierre.Value = New Date(1900, 1, 1, 0, 0, 0, 0)
        '
        'TxtKm
        '
        Me.TxtKm.Location = New System.Drawing.Point(179, 307)
        Me.TxtKm.Name = "TxtKm"
        Me.TxtKm.Size = New System.Drawing.Size(173, 30)
        Me.TxtKm.TabIndex = 2
        '
        'TxtIDOT
        '
        Me.TxtIDOT.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TxtIDOT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIDOT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtIDOT.Location = New System.Drawing.Point(179, 30)
        Me.TxtIDOT.Name = "TxtIDOT"
        Me.TxtIDOT.Size = New System.Drawing.Size(173, 30)
        Me.TxtIDOT.TabIndex = 1
        Me.TxtIDOT.Text = "(Automático)"
        '
        'BtnBusca
        '
        Me.BtnBusca.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBusca.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.BtnBusca.Image = My.Resources.Resources.minibusca
        Me.BtnBusca.Location = New System.Drawing.Point(358, 27)
        Me.BtnBusca.Name = "BtnBusca"
        Me.BtnBusca.Size = New System.Drawing.Size(29, 28)
        Me.BtnBusca.TabIndex = 30
        Me.BtnBusca.UseVisualStyleBackColor = True
        Me.BtnBusca.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TxtObserv)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 333)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(445, 139)
        Me.GroupBox1.TabIndex = 67
        Me.GroupBox1.TabStop = False
        '
        'TxtObserv
        '
        Me.TxtObserv.Location = New System.Drawing.Point(10, 38)
        Me.TxtObserv.Multiline = True
        Me.TxtObserv.Name = "TxtObserv"
        Me.TxtObserv.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtObserv.Size = New System.Drawing.Size(418, 90)
        Me.TxtObserv.TabIndex = 4
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(10, 15)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(141, 25)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "Asunto de OT:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(65, 307)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(120, 25)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Kilometraje :"
        '
        'CboConductor
        '
        Me.CboConductor.FormattingEnabled = True
        Me.CboConductor.Location = New System.Drawing.Point(179, 181)
        Me.CboConductor.Name = "CboConductor"
        Me.CboConductor.Size = New System.Drawing.Size(314, 33)
        Me.CboConductor.TabIndex = 66
        '
        'CboMecanico
        '
        Me.CboMecanico.FormattingEnabled = True
        Me.CboMecanico.Location = New System.Drawing.Point(179, 220)
        Me.CboMecanico.Name = "CboMecanico"
        Me.CboMecanico.Size = New System.Drawing.Size(314, 33)
        Me.CboMecanico.TabIndex = 65
        '
        'CboMantenimiento
        '
        Me.CboMantenimiento.FormattingEnabled = True
        Me.CboMantenimiento.Location = New System.Drawing.Point(179, 139)
        Me.CboMantenimiento.Name = "CboMantenimiento"
        Me.CboMantenimiento.Size = New System.Drawing.Size(314, 33)
        Me.CboMantenimiento.TabIndex = 63
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(31, 270)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(148, 20)
        Me.Label8.TabIndex = 62
        Me.Label8.Text = "Nombre de Taller :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(44, 231)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(135, 20)
        Me.Label7.TabIndex = 61
        Me.Label7.Text = "Mecánico Resp :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(21, 188)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(160, 20)
        Me.Label6.TabIndex = 60
        Me.Label6.Text = "Nombre Conductor :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(-6, 146)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(188, 20)
        Me.Label5.TabIndex = 59
        Me.Label5.Text = "Tipo de Mantenimiento :"
        '
        'DtAperturaOt
        '
        Me.DtAperturaOt.CustomFormat = "dd/MM/yyyy HH:mm:ss"
        Me.DtAperturaOt.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtAperturaOt.Location = New System.Drawing.Point(179, 108)
        Me.DtAperturaOt.Name = "DtAperturaOt"
        Me.DtAperturaOt.Size = New System.Drawing.Size(183, 30)
        Me.DtAperturaOt.TabIndex = 57
        '
        'BtnAddBus
        '
        Me.BtnAddBus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAddBus.Location = New System.Drawing.Point(358, 72)
        Me.BtnAddBus.Name = "BtnAddBus"
        Me.BtnAddBus.Size = New System.Drawing.Size(33, 22)
        Me.BtnAddBus.TabIndex = 56
        Me.BtnAddBus.Text = "..."
        Me.BtnAddBus.UseVisualStyleBackColor = True
        '
        'CboUnidad
        '
        Me.CboUnidad.FormattingEnabled = True
        Me.CboUnidad.Location = New System.Drawing.Point(179, 72)
        Me.CboUnidad.Name = "CboUnidad"
        Me.CboUnidad.Size = New System.Drawing.Size(69, 33)
        Me.CboUnidad.TabIndex = 36
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(31, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(151, 20)
        Me.Label3.TabIndex = 38
        Me.Label3.Text = "Código de Unidad :"
        '
        'CboPlaca
        '
        Me.CboPlaca.FormattingEnabled = True
        Me.CboPlaca.Location = New System.Drawing.Point(254, 72)
        Me.CboPlaca.Name = "CboPlaca"
        Me.CboPlaca.Size = New System.Drawing.Size(98, 33)
        Me.CboPlaca.TabIndex = 37
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(32, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(153, 25)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Número de OT :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(24, 115)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(157, 20)
        Me.Label4.TabIndex = 58
        Me.Label4.Text = "Fecha de Apertura :"
        '
        'DgvEstadoAct
        '
        Me.DgvEstadoAct.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvEstadoAct.Location = New System.Drawing.Point(714, 434)
        Me.DgvEstadoAct.Name = "DgvEstadoAct"
        Me.DgvEstadoAct.RowHeadersWidth = 51
        Me.DgvEstadoAct.Size = New System.Drawing.Size(183, 73)
        Me.DgvEstadoAct.TabIndex = 70
        '
        'ChkResponsables
        '
        Me.ChkResponsables.AutoSize = True
        Me.ChkResponsables.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkResponsables.Location = New System.Drawing.Point(730, 390)
        Me.ChkResponsables.Name = "ChkResponsables"
        Me.ChkResponsables.Size = New System.Drawing.Size(100, 28)
        Me.ChkResponsables.TabIndex = 69
        Me.ChkResponsables.Text = "Agregar"
        Me.ChkResponsables.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.GroupBox3.Controls.Add(Me.BtnCancelar)
        Me.GroupBox3.Controls.Add(Me.BtnBuscar)
        Me.GroupBox3.Controls.Add(Me.BtnGuardar)
        Me.GroupBox3.Controls.Add(Me.BtnNuevo)
        Me.GroupBox3.Controls.Add(Me.BtnCerrar)
        Me.GroupBox3.Controls.Add(Me.BtnModificar)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(574, 53)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(127, 220)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        '
        'BtnCancelar
        '
        Me.BtnCancelar.Enabled = False
        Me.BtnCancelar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCancelar.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.BtnCancelar.Location = New System.Drawing.Point(18, 111)
        Me.BtnCancelar.Name = "BtnCancelar"
        Me.BtnCancelar.Size = New System.Drawing.Size(90, 30)
        Me.BtnCancelar.TabIndex = 30
        Me.BtnCancelar.Text = "&Cancelar"
        Me.BtnCancelar.UseVisualStyleBackColor = True
        '
        'BtnBuscar
        '
        Me.BtnBuscar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBuscar.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.BtnBuscar.Location = New System.Drawing.Point(18, 142)
        Me.BtnBuscar.Name = "BtnBuscar"
        Me.BtnBuscar.Size = New System.Drawing.Size(90, 30)
        Me.BtnBuscar.TabIndex = 29
        Me.BtnBuscar.Text = "&Buscar"
        Me.BtnBuscar.UseVisualStyleBackColor = True
        '
        'BtnGuardar
        '
        Me.BtnGuardar.Enabled = False
        Me.BtnGuardar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGuardar.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.BtnGuardar.Location = New System.Drawing.Point(18, 49)
        Me.BtnGuardar.Name = "BtnGuardar"
        Me.BtnGuardar.Size = New System.Drawing.Size(90, 30)
        Me.BtnGuardar.TabIndex = 27
        Me.BtnGuardar.Text = "&Guardar"
        Me.BtnGuardar.UseVisualStyleBackColor = True
        '
        'BtnNuevo
        '
        Me.BtnNuevo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNuevo.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.BtnNuevo.Location = New System.Drawing.Point(18, 18)
        Me.BtnNuevo.Name = "BtnNuevo"
        Me.BtnNuevo.Size = New System.Drawing.Size(90, 30)
        Me.BtnNuevo.TabIndex = 26
        Me.BtnNuevo.Text = "&Nuevo"
        Me.BtnNuevo.UseVisualStyleBackColor = True
        '
        'BtnCerrar
        '
        Me.BtnCerrar.BackColor = System.Drawing.Color.Crimson
        Me.BtnCerrar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCerrar.ForeColor = System.Drawing.Color.BlanchedAlmond
        Me.BtnCerrar.Location = New System.Drawing.Point(18, 176)
        Me.BtnCerrar.Name = "BtnCerrar"
        Me.BtnCerrar.Size = New System.Drawing.Size(90, 38)
        Me.BtnCerrar.TabIndex = 24
        Me.BtnCerrar.Text = "&Cerrar"
        Me.BtnCerrar.UseVisualStyleBackColor = False
        '
        'BtnModificar
        '
        Me.BtnModificar.Enabled = False
        Me.BtnModificar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnModificar.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.BtnModificar.Location = New System.Drawing.Point(18, 80)
        Me.BtnModificar.Name = "BtnModificar"
        Me.BtnModificar.Size = New System.Drawing.Size(90, 30)
        Me.BtnModificar.TabIndex = 25
        Me.BtnModificar.Text = "&Modificar"
        Me.BtnModificar.UseVisualStyleBackColor = True
        '
        'PnlMasMecanico
        '
        Me.PnlMasMecanico.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PnlMasMecanico.Controls.Add(Me.BtnAgregar)
        Me.PnlMasMecanico.Controls.Add(Me.BtnGuarda)
        Me.PnlMasMecanico.Controls.Add(Me.DgvMecanicos)
        Me.PnlMasMecanico.Controls.Add(Me.CboMecanico2)
        Me.PnlMasMecanico.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlMasMecanico.Location = New System.Drawing.Point(726, 171)
        Me.PnlMasMecanico.Name = "PnlMasMecanico"
        Me.PnlMasMecanico.Size = New System.Drawing.Size(322, 206)
        Me.PnlMasMecanico.TabIndex = 70
        '
        'BtnAgregar
        '
        Me.BtnAgregar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAgregar.Location = New System.Drawing.Point(4, 175)
        Me.BtnAgregar.Name = "BtnAgregar"
        Me.BtnAgregar.Size = New System.Drawing.Size(80, 28)
        Me.BtnAgregar.TabIndex = 73
        Me.BtnAgregar.Text = "Agregar"
        Me.BtnAgregar.UseVisualStyleBackColor = True
        '
        'BtnGuarda
        '
        Me.BtnGuarda.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGuarda.Location = New System.Drawing.Point(198, 175)
        Me.BtnGuarda.Name = "BtnGuarda"
        Me.BtnGuarda.Size = New System.Drawing.Size(120, 28)
        Me.BtnGuarda.TabIndex = 72
        Me.BtnGuarda.Text = "Guardar / Cerrar"
        Me.BtnGuarda.UseVisualStyleBackColor = True
        '
        'DgvMecanicos
        '
        Me.DgvMecanicos.AllowUserToAddRows = False
        Me.DgvMecanicos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvMecanicos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Id, Me.Nombres})
        Me.DgvMecanicos.Location = New System.Drawing.Point(4, 33)
        Me.DgvMecanicos.Name = "DgvMecanicos"
        Me.DgvMecanicos.ReadOnly = True
        Me.DgvMecanicos.RowHeadersVisible = False
        Me.DgvMecanicos.RowHeadersWidth = 51
        Me.DgvMecanicos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvMecanicos.Size = New System.Drawing.Size(314, 140)
        Me.DgvMecanicos.TabIndex = 71
        '
        'Id
        '
        Me.Id.HeaderText = "Id"
        Me.Id.MinimumWidth = 6
        Me.Id.Name = "Id"
        Me.Id.ReadOnly = True
        Me.Id.Width = 40
        '
        'Nombres
        '
        Me.Nombres.HeaderText = "Nombres"
        Me.Nombres.MinimumWidth = 6
        Me.Nombres.Name = "Nombres"
        Me.Nombres.ReadOnly = True
        Me.Nombres.Width = 270
        '
        'CboMecanico2
        '
        Me.CboMecanico2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboMecanico2.FormattingEnabled = True
        Me.CboMecanico2.Location = New System.Drawing.Point(4, 6)
        Me.CboMecanico2.Name = "CboMecanico2"
        Me.CboMecanico2.Size = New System.Drawing.Size(314, 33)
        Me.CboMecanico2.TabIndex = 70
        '
        'FrmGeneraOT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(713, 542)
        Me.Controls.Add(Me.DgvEstadoAct)
        Me.Controls.Add(Me.PnlMasMecanico)
        Me.Controls.Add(Me.ChkResponsables)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GrpDatOT)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "FrmGeneraOT"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Registro de OT"
        Me.GrpDatOT.ResumeLayout(False)
        Me.GrpDatOT.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DgvEstadoAct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.PnlMasMecanico.ResumeLayout(False)
        CType(Me.DgvMecanicos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents GrpDatOT As GroupBox
    Friend WithEvents TxtIDOT As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents CboUnidad As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents CboPlaca As ComboBox
    Friend WithEvents BtnAddBus As Button
    Friend WithEvents CboConductor As ComboBox
    Friend WithEvents CboMecanico As ComboBox
    Friend WithEvents CboTaller As ComboBox
    Friend WithEvents CboMantenimiento As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents DtAperturaOt As DateTimePicker
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents BtnBuscar As Button
    Friend WithEvents BtnGuardar As Button
    Friend WithEvents BtnNuevo As Button
    Friend WithEvents BtnCerrar As Button
    Friend WithEvents BtnModificar As Button
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents CboEstado As ComboBox
    Friend WithEvents Label12 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents DtPCierre As DateTimePicker
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents TxtObserv As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents TxtKm As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents BtnBusca As Button
    Friend WithEvents ChkResponsables As CheckBox
    Friend WithEvents PnlMasMecanico As Panel
    Friend WithEvents BtnAgregar As Button
    Friend WithEvents BtnGuarda As Button
    Friend WithEvents DgvMecanicos As DataGridView
    Friend WithEvents CboMecanico2 As ComboBox
    Friend WithEvents Id As DataGridViewTextBoxColumn
    Friend WithEvents Nombres As DataGridViewTextBoxColumn
    Friend WithEvents DgvEstadoAct As DataGridView
    Friend WithEvents BtnCancelar As Button
End Class
