<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class PARAMETROS_IC
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PARAMETROS_IC))
        Me.DgwAlmacenes = New System.Windows.Forms.DataGridView()
        Me.VpAlmacenesDataSet = New DataSetPrincipal()
        Me.VpAlmacenesTableAdapter = New DataSetPrincipalTableAdapters.VpAlmacenesTableAdapter()
        CType(Me.DgwAlmacenes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VpAlmacenesDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DgwAlmacenes
        '
        Me.DgwAlmacenes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgwAlmacenes.Location = New System.Drawing.Point(26, 188)
        Me.DgwAlmacenes.Name = "DgwAlmacenes"
        Me.DgwAlmacenes.Size = New System.Drawing.Size(394, 145)
        Me.DgwAlmacenes.TabIndex = 0
        '
        'VpAlmacenesDataSet
        '
        Me.VpAlmacenesDataSet.DataSetName = "DataSetPrincipal"
        Me.VpAlmacenesDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'VpAlmacenesTableAdapter
        '
        Me.VpAlmacenesTableAdapter.ClearBeforeFill = True
        '
        'PARAMETROS_IC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.DgwAlmacenes)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PARAMETROS_IC"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PARAMETROS_IC"
        CType(Me.DgwAlmacenes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VpAlmacenesDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DgwAlmacenes As DataGridView
    Friend WithEvents VpAlmacenesDataSet As DataSetPrincipal
    Friend WithEvents VpAlmacenesTableAdapter As DataSetPrincipalTableAdapters.VpAlmacenesTableAdapter
End Class
