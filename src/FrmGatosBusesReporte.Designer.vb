<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGatosBusesReporte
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
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend3 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea4 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend4 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.id_Unidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.unidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Fecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoInventario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Area = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Monto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelMonto = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DtFechaInicio = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DTFechaFin = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cboUnidad = New System.Windows.Forms.ComboBox()
        Me.btnReporte = New System.Windows.Forms.Button()
        Me.btnExportar = New System.Windows.Forms.Button()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cboUnidadGrafico = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cboAño = New System.Windows.Forms.ComboBox()
        Me.btnGenerarArea = New System.Windows.Forms.Button()
        Me.Chart2 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id_Unidad, Me.unidad, Me.Fecha, Me.TipoInventario, Me.Area, Me.Monto})
        Me.DataGridView1.Location = New System.Drawing.Point(12, 72)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(400, 314)
        Me.DataGridView1.TabIndex = 1
        '
        'id_Unidad
        '
        Me.id_Unidad.DataPropertyName = "id_Unidad"
        Me.id_Unidad.HeaderText = "id_Unidad"
        Me.id_Unidad.Name = "id_Unidad"
        Me.id_Unidad.ReadOnly = True
        Me.id_Unidad.Width = 5
        '
        'unidad
        '
        Me.unidad.DataPropertyName = "unidad"
        Me.unidad.HeaderText = "Unidad"
        Me.unidad.Name = "unidad"
        Me.unidad.ReadOnly = True
        Me.unidad.Width = 70
        '
        'Fecha
        '
        Me.Fecha.DataPropertyName = "fecha"
        Me.Fecha.HeaderText = "Fecha"
        Me.Fecha.Name = "Fecha"
        Me.Fecha.ReadOnly = True
        Me.Fecha.Width = 80
        '
        'TipoInventario
        '
        Me.TipoInventario.DataPropertyName = "TipoInventario"
        Me.TipoInventario.HeaderText = "Tipo/Gasto"
        Me.TipoInventario.Name = "TipoInventario"
        Me.TipoInventario.ReadOnly = True
        Me.TipoInventario.Width = 85
        '
        'Area
        '
        Me.Area.DataPropertyName = "Area"
        Me.Area.HeaderText = "AreaTaller"
        Me.Area.Name = "Area"
        Me.Area.ReadOnly = True
        Me.Area.Width = 80
        '
        'Monto
        '
        Me.Monto.DataPropertyName = "Monto Soles"
        Me.Monto.HeaderText = "Monto Soles"
        Me.Monto.Name = "Monto"
        Me.Monto.ReadOnly = True
        Me.Monto.Width = 90
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(8, 407)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(184, 22)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "MONTO TOTAL: S/"
        '
        'LabelMonto
        '
        Me.LabelMonto.AutoSize = True
        Me.LabelMonto.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMonto.ForeColor = System.Drawing.Color.Black
        Me.LabelMonto.Location = New System.Drawing.Point(189, 407)
        Me.LabelMonto.Name = "LabelMonto"
        Me.LabelMonto.Size = New System.Drawing.Size(87, 22)
        Me.LabelMonto.TabIndex = 3
        Me.LabelMonto.Text = "1000000"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(12, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(108, 17)
        Me.Label2.TabIndex = 51
        Me.Label2.Text = "FECHA INICIO"
        '
        'DtFechaInicio
        '
        Me.DtFechaInicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtFechaInicio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtFechaInicio.Location = New System.Drawing.Point(12, 29)
        Me.DtFechaInicio.Name = "DtFechaInicio"
        Me.DtFechaInicio.Size = New System.Drawing.Size(121, 23)
        Me.DtFechaInicio.TabIndex = 55
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(147, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 17)
        Me.Label3.TabIndex = 56
        Me.Label3.Text = "FECHA FIN"
        '
        'DTFechaFin
        '
        Me.DTFechaFin.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTFechaFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTFechaFin.Location = New System.Drawing.Point(146, 28)
        Me.DTFechaFin.Name = "DTFechaFin"
        Me.DTFechaFin.Size = New System.Drawing.Size(121, 23)
        Me.DTFechaFin.TabIndex = 57
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(277, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 17)
        Me.Label4.TabIndex = 58
        Me.Label4.Text = "UNIDAD"
        '
        'cboUnidad
        '
        Me.cboUnidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboUnidad.FormattingEnabled = True
        Me.cboUnidad.Location = New System.Drawing.Point(280, 28)
        Me.cboUnidad.Name = "cboUnidad"
        Me.cboUnidad.Size = New System.Drawing.Size(132, 24)
        Me.cboUnidad.TabIndex = 59
        '
        'btnReporte
        '
        Me.btnReporte.Location = New System.Drawing.Point(971, 18)
        Me.btnReporte.Name = "btnReporte"
        Me.btnReporte.Size = New System.Drawing.Size(107, 43)
        Me.btnReporte.TabIndex = 61
        Me.btnReporte.Text = "Generar Grafico por Mes"
        Me.btnReporte.UseVisualStyleBackColor = True
        '
        'btnExportar
        '
        Me.btnExportar.Location = New System.Drawing.Point(309, 395)
        Me.btnExportar.Name = "btnExportar"
        Me.btnExportar.Size = New System.Drawing.Size(105, 43)
        Me.btnExportar.TabIndex = 62
        Me.btnExportar.Text = "Exportar"
        Me.btnExportar.UseVisualStyleBackColor = True
        '
        'Chart1
        '
        Me.Chart1.BackColor = System.Drawing.Color.Silver
        ChartArea3.AxisX.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartArea3.AxisX.IsLabelAutoFit = False
        ChartArea3.AxisX.LabelStyle.Angle = 90
        ChartArea3.AxisX.LabelStyle.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea3.AxisX.MajorGrid.Enabled = False
        ChartArea3.AxisX.Title = "Meses"
        ChartArea3.AxisX.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        ChartArea3.AxisY.Title = "Gastos ( S/ )"
        ChartArea3.AxisY.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        ChartArea3.BackColor = System.Drawing.Color.Silver
        ChartArea3.BorderColor = System.Drawing.Color.Transparent
        ChartArea3.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        ChartArea3.CursorY.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.NotSet
        ChartArea3.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea3)
        Me.Chart1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Legend3.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend3)
        Me.Chart1.Location = New System.Drawing.Point(418, 72)
        Me.Chart1.Name = "Chart1"
        Me.Chart1.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.SeaGreen
        Series3.ChartArea = "ChartArea1"
        Series3.Color = System.Drawing.Color.SeaGreen
        Series3.CustomProperties = "LabelStyle=Bottom"
        Series3.IsValueShownAsLabel = True
        Series3.IsVisibleInLegend = False
        Series3.LabelForeColor = System.Drawing.Color.MidnightBlue
        Series3.Legend = "Legend1"
        Series3.Name = "Mes del año"
        Series3.SmartLabelStyle.AllowOutsidePlotArea = System.Windows.Forms.DataVisualization.Charting.LabelOutsidePlotAreaStyle.No
        Series3.SmartLabelStyle.CalloutLineColor = System.Drawing.Color.Brown
        Series3.SmartLabelStyle.CalloutStyle = System.Windows.Forms.DataVisualization.Charting.LabelCalloutStyle.None
        Me.Chart1.Series.Add(Series3)
        Me.Chart1.Size = New System.Drawing.Size(921, 314)
        Me.Chart1.TabIndex = 63
        Me.Chart1.Text = "Grafica de Gastos de Bus por Mes"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(785, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(66, 17)
        Me.Label5.TabIndex = 64
        Me.Label5.Text = "UNIDAD"
        '
        'cboUnidadGrafico
        '
        Me.cboUnidadGrafico.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboUnidadGrafico.FormattingEnabled = True
        Me.cboUnidadGrafico.Location = New System.Drawing.Point(788, 31)
        Me.cboUnidadGrafico.Name = "cboUnidadGrafico"
        Me.cboUnidadGrafico.Size = New System.Drawing.Size(132, 24)
        Me.cboUnidadGrafico.TabIndex = 65
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(621, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 17)
        Me.Label6.TabIndex = 66
        Me.Label6.Text = "AÑO"
        '
        'cboAño
        '
        Me.cboAño.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAño.FormattingEnabled = True
        Me.cboAño.Location = New System.Drawing.Point(624, 31)
        Me.cboAño.Name = "cboAño"
        Me.cboAño.Size = New System.Drawing.Size(132, 24)
        Me.cboAño.TabIndex = 67
        '
        'btnGenerarArea
        '
        Me.btnGenerarArea.Location = New System.Drawing.Point(1101, 18)
        Me.btnGenerarArea.Name = "btnGenerarArea"
        Me.btnGenerarArea.Size = New System.Drawing.Size(107, 43)
        Me.btnGenerarArea.TabIndex = 68
        Me.btnGenerarArea.Text = "Generar Grafico por AreaTaller"
        Me.btnGenerarArea.UseVisualStyleBackColor = True
        '
        'Chart2
        '
        Me.Chart2.BackColor = System.Drawing.Color.Silver
        ChartArea4.AxisX.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartArea4.AxisX.IsLabelAutoFit = False
        ChartArea4.AxisX.LabelStyle.Angle = 90
        ChartArea4.AxisX.LabelStyle.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea4.AxisX.MajorGrid.Enabled = False
        ChartArea4.AxisX.Title = "Areas Taller"
        ChartArea4.AxisX.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        ChartArea4.AxisY.Title = "Gastos ( S/ )"
        ChartArea4.AxisY.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        ChartArea4.BackColor = System.Drawing.Color.Silver
        ChartArea4.BorderColor = System.Drawing.Color.Transparent
        ChartArea4.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        ChartArea4.CursorY.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.NotSet
        ChartArea4.Name = "ChartArea1"
        Me.Chart2.ChartAreas.Add(ChartArea4)
        Me.Chart2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Legend4.Name = "Legend1"
        Me.Chart2.Legends.Add(Legend4)
        Me.Chart2.Location = New System.Drawing.Point(418, 72)
        Me.Chart2.Name = "Chart2"
        Me.Chart2.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.SeaGreen
        Series4.ChartArea = "ChartArea1"
        Series4.Color = System.Drawing.Color.SeaGreen
        Series4.CustomProperties = "LabelStyle=Bottom"
        Series4.IsValueShownAsLabel = True
        Series4.IsVisibleInLegend = False
        Series4.LabelForeColor = System.Drawing.Color.MidnightBlue
        Series4.Legend = "Legend1"
        Series4.Name = "Areas Taller"
        Series4.SmartLabelStyle.AllowOutsidePlotArea = System.Windows.Forms.DataVisualization.Charting.LabelOutsidePlotAreaStyle.No
        Series4.SmartLabelStyle.CalloutLineColor = System.Drawing.Color.Brown
        Series4.SmartLabelStyle.CalloutStyle = System.Windows.Forms.DataVisualization.Charting.LabelCalloutStyle.None
        Me.Chart2.Series.Add(Series4)
        Me.Chart2.Size = New System.Drawing.Size(921, 314)
        Me.Chart2.TabIndex = 69
        Me.Chart2.Text = "Grafica de Gastos de Bus por Area"
        '
        'FrmGatosBusesReporte
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DodgerBlue
        Me.ClientSize = New System.Drawing.Size(1351, 450)
        Me.Controls.Add(Me.Chart2)
        Me.Controls.Add(Me.btnGenerarArea)
        Me.Controls.Add(Me.cboAño)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cboUnidadGrafico)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Chart1)
        Me.Controls.Add(Me.btnExportar)
        Me.Controls.Add(Me.btnReporte)
        Me.Controls.Add(Me.cboUnidad)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.DTFechaFin)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.DtFechaInicio)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LabelMonto)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Name = "FrmGatosBusesReporte"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmGatosBusesReporte"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents Label1 As Label
    Friend WithEvents LabelMonto As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents DtFechaInicio As DateTimePicker
    Friend WithEvents Label3 As Label
    Friend WithEvents DTFechaFin As DateTimePicker
    Friend WithEvents Label4 As Label
    Friend WithEvents cboUnidad As ComboBox
    Friend WithEvents btnReporte As Button
    Friend WithEvents btnExportar As Button
    Friend WithEvents Chart1 As DataVisualization.Charting.Chart
    Friend WithEvents Label5 As Label
    Friend WithEvents cboUnidadGrafico As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents cboAño As ComboBox
    Friend WithEvents id_Unidad As DataGridViewTextBoxColumn
    Friend WithEvents unidad As DataGridViewTextBoxColumn
    Friend WithEvents Fecha As DataGridViewTextBoxColumn
    Friend WithEvents TipoInventario As DataGridViewTextBoxColumn
    Friend WithEvents Area As DataGridViewTextBoxColumn
    Friend WithEvents Monto As DataGridViewTextBoxColumn
    Friend WithEvents btnGenerarArea As Button
    Friend WithEvents Chart2 As DataVisualization.Charting.Chart
End Class
