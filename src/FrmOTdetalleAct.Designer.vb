<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOTdetalleAct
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
        Me.lblot = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Lblunidad = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Lblplaca = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblactividad = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LblPlan = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtactividad = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.DtFechaini = New System.Windows.Forms.DateTimePicker()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.dtfechafin = New System.Windows.Forms.DateTimePicker()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtdias = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtProg = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtHoras = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtkmprog = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.DTpFecProg = New System.Windows.Forms.DateTimePicker()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TxtObserva = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.CboEstado = New System.Windows.Forms.ComboBox()
        Me.BtnGuardar = New System.Windows.Forms.Button()
        Me.BtnCerrar = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "OT :"
        '
        'lblot
        '
        Me.lblot.AutoSize = True
        Me.lblot.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblot.Location = New System.Drawing.Point(60, 12)
        Me.lblot.Name = "lblot"
        Me.lblot.Size = New System.Drawing.Size(19, 13)
        Me.lblot.TabIndex = 1
        Me.lblot.Text = "Ot"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(140, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Unidad :"
        '
        'Lblunidad
        '
        Me.Lblunidad.AutoSize = True
        Me.Lblunidad.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lblunidad.Location = New System.Drawing.Point(195, 12)
        Me.Lblunidad.Name = "Lblunidad"
        Me.Lblunidad.Size = New System.Drawing.Size(41, 13)
        Me.Lblunidad.TabIndex = 3
        Me.Lblunidad.Text = "Unidad"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(280, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Placa :"
        '
        'Lblplaca
        '
        Me.Lblplaca.AutoSize = True
        Me.Lblplaca.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lblplaca.Location = New System.Drawing.Point(330, 12)
        Me.Lblplaca.Name = "Lblplaca"
        Me.Lblplaca.Size = New System.Drawing.Size(34, 13)
        Me.Lblplaca.TabIndex = 5
        Me.Lblplaca.Text = "Placa"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 38)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(73, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Id Actividad :"
        '
        'lblactividad
        '
        Me.lblactividad.AutoSize = True
        Me.lblactividad.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblactividad.Location = New System.Drawing.Point(95, 38)
        Me.lblactividad.Name = "lblactividad"
        Me.lblactividad.Size = New System.Drawing.Size(16, 13)
        Me.lblactividad.TabIndex = 7
        Me.lblactividad.Text = "0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(200, 38)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(61, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Tipo Plan :"
        '
        'LblPlan
        '
        Me.LblPlan.AutoSize = True
        Me.LblPlan.ForeColor = System.Drawing.Color.DarkBlue
        Me.LblPlan.Location = New System.Drawing.Point(270, 38)
        Me.LblPlan.Name = "LblPlan"
        Me.LblPlan.Size = New System.Drawing.Size(28, 13)
        Me.LblPlan.TabIndex = 9
        Me.LblPlan.Text = "Plan"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 66)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(57, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Actividad :"
        '
        'txtactividad
        '
        Me.txtactividad.Location = New System.Drawing.Point(120, 63)
        Me.txtactividad.Name = "txtactividad"
        Me.txtactividad.ReadOnly = True
        Me.txtactividad.Size = New System.Drawing.Size(330, 20)
        Me.txtactividad.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 95)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(71, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Fecha Inicio :"
        '
        'DtFechaini
        '
        Me.DtFechaini.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtFechaini.Location = New System.Drawing.Point(120, 91)
        Me.DtFechaini.Name = "DtFechaini"
        Me.DtFechaini.Size = New System.Drawing.Size(110, 20)
        Me.DtFechaini.TabIndex = 13
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(245, 95)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 13)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Fecha Termino :"
        '
        'dtfechafin
        '
        Me.dtfechafin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtfechafin.Location = New System.Drawing.Point(340, 91)
        Me.dtfechafin.Name = "dtfechafin"
        Me.dtfechafin.Size = New System.Drawing.Size(110, 20)
        Me.dtfechafin.TabIndex = 15
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 123)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(55, 13)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Nro Dias :"
        '
        'txtdias
        '
        Me.txtdias.Location = New System.Drawing.Point(120, 119)
        Me.txtdias.Name = "txtdias"
        Me.txtdias.ReadOnly = True
        Me.txtdias.Size = New System.Drawing.Size(60, 20)
        Me.txtdias.TabIndex = 17
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 151)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "T. Programado (min) :"
        '
        'TxtProg
        '
        Me.TxtProg.Location = New System.Drawing.Point(120, 147)
        Me.TxtProg.Name = "TxtProg"
        Me.TxtProg.ReadOnly = True
        Me.TxtProg.Size = New System.Drawing.Size(60, 20)
        Me.TxtProg.TabIndex = 19
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(245, 151)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(90, 13)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "T. Ejecutado (min) :"
        '
        'TxtHoras
        '
        Me.TxtHoras.Location = New System.Drawing.Point(340, 147)
        Me.TxtHoras.Name = "TxtHoras"
        Me.TxtHoras.Size = New System.Drawing.Size(60, 20)
        Me.TxtHoras.TabIndex = 21
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 179)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(98, 13)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "Km Prox. Revision :"
        '
        'txtkmprog
        '
        Me.txtkmprog.Location = New System.Drawing.Point(120, 175)
        Me.txtkmprog.Name = "txtkmprog"
        Me.txtkmprog.ReadOnly = True
        Me.txtkmprog.Size = New System.Drawing.Size(80, 20)
        Me.txtkmprog.TabIndex = 23
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(245, 179)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(90, 13)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "Fec. Prox. Rev. :"
        '
        'DTpFecProg
        '
        Me.DTpFecProg.Enabled = False
        Me.DTpFecProg.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTpFecProg.Location = New System.Drawing.Point(340, 175)
        Me.DTpFecProg.Name = "DTpFecProg"
        Me.DTpFecProg.Size = New System.Drawing.Size(110, 20)
        Me.DTpFecProg.TabIndex = 25
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 207)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(73, 13)
        Me.Label14.TabIndex = 26
        Me.Label14.Text = "Observacion :"
        '
        'TxtObserva
        '
        Me.TxtObserva.Location = New System.Drawing.Point(120, 203)
        Me.TxtObserva.MaxLength = 200
        Me.TxtObserva.Multiline = True
        Me.TxtObserva.Name = "TxtObserva"
        Me.TxtObserva.Size = New System.Drawing.Size(330, 50)
        Me.TxtObserva.TabIndex = 27
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(12, 266)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(46, 13)
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "Estado :"
        '
        'CboEstado
        '
        Me.CboEstado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboEstado.FormattingEnabled = True
        Me.CboEstado.Items.AddRange(New Object() {"PROGRAMADO", "PROCESO", "FINALIZADO"})
        Me.CboEstado.Location = New System.Drawing.Point(120, 262)
        Me.CboEstado.Name = "CboEstado"
        Me.CboEstado.Size = New System.Drawing.Size(140, 21)
        Me.CboEstado.TabIndex = 29
        '
        'BtnGuardar
        '
        Me.BtnGuardar.Location = New System.Drawing.Point(270, 295)
        Me.BtnGuardar.Name = "BtnGuardar"
        Me.BtnGuardar.Size = New System.Drawing.Size(90, 30)
        Me.BtnGuardar.TabIndex = 30
        Me.BtnGuardar.Text = "&Guardar"
        Me.BtnGuardar.UseVisualStyleBackColor = True
        '
        'BtnCerrar
        '
        Me.BtnCerrar.Location = New System.Drawing.Point(365, 295)
        Me.BtnCerrar.Name = "BtnCerrar"
        Me.BtnCerrar.Size = New System.Drawing.Size(90, 30)
        Me.BtnCerrar.TabIndex = 31
        Me.BtnCerrar.Text = "&Cerrar"
        Me.BtnCerrar.UseVisualStyleBackColor = True
        '
        'FrmOTdetalleAct
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(470, 337)
        Me.Controls.Add(Me.BtnCerrar)
        Me.Controls.Add(Me.BtnGuardar)
        Me.Controls.Add(Me.CboEstado)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.TxtObserva)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.DTpFecProg)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txtkmprog)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.TxtHoras)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TxtProg)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtdias)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.dtfechafin)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.DtFechaini)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtactividad)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.LblPlan)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblactividad)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Lblplaca)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Lblunidad)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblot)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "FrmOTdetalleAct"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Detalle de Actividad"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblot As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Lblunidad As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Lblplaca As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblactividad As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LblPlan As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtactividad As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents DtFechaini As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents dtfechafin As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtdias As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TxtProg As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TxtHoras As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtkmprog As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents DTpFecProg As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TxtObserva As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents CboEstado As System.Windows.Forms.ComboBox
    Friend WithEvents BtnGuardar As System.Windows.Forms.Button
    Friend WithEvents BtnCerrar As System.Windows.Forms.Button
End Class
