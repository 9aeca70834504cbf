<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmReporteOC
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
        Me.components = New System.ComponentModel.Container()
        Me.VDTPEdidosBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSetOrdenCompraBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSetOrdenCompra = New RaldeLin.DataSetOrdenCompra()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.V_DTPEdidosBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.V_DTPEdidosTableAdapter = New RaldeLin.DataSetOrdenCompraTableAdapters.V_DTPEdidosTableAdapter()
        CType(Me.VDTPEdidosBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetOrdenCompraBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetOrdenCompra, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.V_DTPEdidosBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'VDTPEdidosBindingSource
        '
        Me.VDTPEdidosBindingSource.DataMember = "V_DTPEdidos"
        Me.VDTPEdidosBindingSource.DataSource = Me.DataSetOrdenCompraBindingSource
        '
        'DataSetOrdenCompraBindingSource
        '
        Me.DataSetOrdenCompraBindingSource.DataSource = Me.DataSetOrdenCompra
        Me.DataSetOrdenCompraBindingSource.Position = 0
        '
        'DataSetOrdenCompra
        '
        Me.DataSetOrdenCompra.DataSetName = "DataSetOrdenCompra"
        Me.DataSetOrdenCompra.EnforceConstraints = False
        Me.DataSetOrdenCompra.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "RaldeLin.RepOrderCompra.rdlc"
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.ServerReport.BearerToken = Nothing
        Me.ReportViewer1.Size = New System.Drawing.Size(800, 450)
        Me.ReportViewer1.TabIndex = 0
        '
        'V_DTPEdidosBindingSource
        '
        Me.V_DTPEdidosBindingSource.DataMember = "V_DTPEdidos"
        Me.V_DTPEdidosBindingSource.DataSource = Me.DataSetOrdenCompra
        '
        'V_DTPEdidosTableAdapter
        '
        Me.V_DTPEdidosTableAdapter.ClearBeforeFill = True
        '
        'FrmReporteOC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "FrmReporteOC"
        Me.Text = "FrmReporteOC"
        CType(Me.VDTPEdidosBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetOrdenCompraBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetOrdenCompra, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.V_DTPEdidosBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents V_DTPEdidosBindingSource As BindingSource
    Friend WithEvents DataSetOrdenCompra As DataSetOrdenCompra
    Friend WithEvents DataSetOrdenCompraBindingSource As BindingSource
    Friend WithEvents VDTPEdidosBindingSource As BindingSource
    Friend WithEvents V_DTPEdidosTableAdapter As DataSetOrdenCompraTableAdapters.V_DTPEdidosTableAdapter
End Class
