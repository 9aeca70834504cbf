<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAutorizacionOC
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAutorizacionOC))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.oc_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.locAlmacen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Fechasol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Monto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FormaPago = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Proveedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Observacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Autorizacion = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Estado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnNuevaOC = New System.Windows.Forms.Button()
        Me.btnAutorizado = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.Articulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cantsol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Precio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.importeSol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnRechazar = New System.Windows.Forms.Button()
        Me.btnCerrar = New System.Windows.Forms.Button()
        Me.btnAutorizar = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtObservacion = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblFechaSol = New System.Windows.Forms.Label()
        Me.lblUnidad = New System.Windows.Forms.Label()
        Me.lblProveedor = New System.Windows.Forms.Label()
        Me.lblMonto = New System.Windows.Forms.Label()
        Me.lblFormaPago = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.oc_id, Me.locAlmacen, Me.Fechasol, Me.Unidad, Me.Monto, Me.FormaPago, Me.Proveedor, Me.Observacion, Me.Autorizacion, Me.Estado})
        resources.ApplyResources(Me.DataGridView1, "DataGridView1")
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'oc_id
        '
        Me.oc_id.DataPropertyName = "oc_id"
        resources.ApplyResources(Me.oc_id, "oc_id")
        Me.oc_id.Name = "oc_id"
        Me.oc_id.ReadOnly = True
        '
        'locAlmacen
        '
        Me.locAlmacen.DataPropertyName = "locAlmacen"
        resources.ApplyResources(Me.locAlmacen, "locAlmacen")
        Me.locAlmacen.Name = "locAlmacen"
        Me.locAlmacen.ReadOnly = True
        '
        'Fechasol
        '
        Me.Fechasol.DataPropertyName = "Fechasol"
        resources.ApplyResources(Me.Fechasol, "Fechasol")
        Me.Fechasol.Name = "Fechasol"
        Me.Fechasol.ReadOnly = True
        '
        'Unidad
        '
        Me.Unidad.DataPropertyName = "Unidad"
        resources.ApplyResources(Me.Unidad, "Unidad")
        Me.Unidad.Name = "Unidad"
        Me.Unidad.ReadOnly = True
        '
        'Monto
        '
        Me.Monto.DataPropertyName = "Monto"
        resources.ApplyResources(Me.Monto, "Monto")
        Me.Monto.Name = "Monto"
        Me.Monto.ReadOnly = True
        '
        'FormaPago
        '
        Me.FormaPago.DataPropertyName = "FormaPago"
        resources.ApplyResources(Me.FormaPago, "FormaPago")
        Me.FormaPago.Name = "FormaPago"
        Me.FormaPago.ReadOnly = True
        '
        'Proveedor
        '
        Me.Proveedor.DataPropertyName = "Proveedor"
        resources.ApplyResources(Me.Proveedor, "Proveedor")
        Me.Proveedor.Name = "Proveedor"
        Me.Proveedor.ReadOnly = True
        '
        'Observacion
        '
        Me.Observacion.DataPropertyName = "Observacion"
        resources.ApplyResources(Me.Observacion, "Observacion")
        Me.Observacion.Name = "Observacion"
        Me.Observacion.ReadOnly = True
        '
        'Autorizacion
        '
        Me.Autorizacion.DataPropertyName = "Estado"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Autorizacion.DefaultCellStyle = DataGridViewCellStyle1
        resources.ApplyResources(Me.Autorizacion, "Autorizacion")
        Me.Autorizacion.Name = "Autorizacion"
        Me.Autorizacion.ReadOnly = True
        '
        'Estado
        '
        Me.Estado.DataPropertyName = "Estado"
        resources.ApplyResources(Me.Estado, "Estado")
        Me.Estado.Name = "Estado"
        Me.Estado.ReadOnly = True
        '
        'btnNuevaOC
        '
        Me.btnNuevaOC.BackColor = System.Drawing.Color.Gold
        resources.ApplyResources(Me.btnNuevaOC, "btnNuevaOC")
        Me.btnNuevaOC.Name = "btnNuevaOC"
        Me.btnNuevaOC.UseVisualStyleBackColor = False
        '
        'btnAutorizado
        '
        Me.btnAutorizado.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        resources.ApplyResources(Me.btnAutorizado, "btnAutorizado")
        Me.btnAutorizado.Name = "btnAutorizado"
        Me.btnAutorizado.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.ActiveCaption
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.Panel3)
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Panel3
        '
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.DataGridView2)
        Me.Panel3.Name = "Panel3"
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.BackgroundColor = System.Drawing.SystemColors.ButtonHighlight
        Me.DataGridView2.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Articulo, Me.cantsol, Me.Precio, Me.importeSol})
        resources.ApplyResources(Me.DataGridView2, "DataGridView2")
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'Articulo
        '
        Me.Articulo.DataPropertyName = "Articulo"
        resources.ApplyResources(Me.Articulo, "Articulo")
        Me.Articulo.Name = "Articulo"
        Me.Articulo.ReadOnly = True
        '
        'cantsol
        '
        Me.cantsol.DataPropertyName = "cantsol"
        resources.ApplyResources(Me.cantsol, "cantsol")
        Me.cantsol.Name = "cantsol"
        Me.cantsol.ReadOnly = True
        '
        'Precio
        '
        Me.Precio.DataPropertyName = "Precio"
        resources.ApplyResources(Me.Precio, "Precio")
        Me.Precio.Name = "Precio"
        Me.Precio.ReadOnly = True
        '
        'importeSol
        '
        Me.importeSol.DataPropertyName = "importeSol"
        resources.ApplyResources(Me.importeSol, "importeSol")
        Me.importeSol.Name = "importeSol"
        Me.importeSol.ReadOnly = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.btnRechazar)
        Me.Panel2.Controls.Add(Me.btnCerrar)
        Me.Panel2.Controls.Add(Me.btnAutorizar)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'btnRechazar
        '
        Me.btnRechazar.BackColor = System.Drawing.Color.SeaGreen
        resources.ApplyResources(Me.btnRechazar, "btnRechazar")
        Me.btnRechazar.ForeColor = System.Drawing.SystemColors.Control
        Me.btnRechazar.Name = "btnRechazar"
        Me.btnRechazar.UseVisualStyleBackColor = False
        '
        'btnCerrar
        '
        Me.btnCerrar.BackColor = System.Drawing.Color.Firebrick
        Me.btnCerrar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        resources.ApplyResources(Me.btnCerrar, "btnCerrar")
        Me.btnCerrar.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.UseVisualStyleBackColor = False
        '
        'btnAutorizar
        '
        Me.btnAutorizar.BackColor = System.Drawing.Color.SeaGreen
        resources.ApplyResources(Me.btnAutorizar, "btnAutorizar")
        Me.btnAutorizar.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnAutorizar.Name = "btnAutorizar"
        Me.btnAutorizar.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txtObservacion)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.lblFechaSol)
        Me.Panel1.Controls.Add(Me.lblUnidad)
        Me.Panel1.Controls.Add(Me.lblProveedor)
        Me.Panel1.Controls.Add(Me.lblMonto)
        Me.Panel1.Controls.Add(Me.lblFormaPago)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'txtObservacion
        '
        resources.ApplyResources(Me.txtObservacion, "txtObservacion")
        Me.txtObservacion.Name = "txtObservacion"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'lblFechaSol
        '
        resources.ApplyResources(Me.lblFechaSol, "lblFechaSol")
        Me.lblFechaSol.Name = "lblFechaSol"
        '
        'lblUnidad
        '
        resources.ApplyResources(Me.lblUnidad, "lblUnidad")
        Me.lblUnidad.Name = "lblUnidad"
        '
        'lblProveedor
        '
        resources.ApplyResources(Me.lblProveedor, "lblProveedor")
        Me.lblProveedor.Name = "lblProveedor"
        '
        'lblMonto
        '
        resources.ApplyResources(Me.lblMonto, "lblMonto")
        Me.lblMonto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblMonto.Name = "lblMonto"
        '
        'lblFormaPago
        '
        resources.ApplyResources(Me.lblFormaPago, "lblFormaPago")
        Me.lblFormaPago.Name = "lblFormaPago"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'FrmAutorizacionOC
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnAutorizado)
        Me.Controls.Add(Me.btnNuevaOC)
        Me.Controls.Add(Me.DataGridView1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "FrmAutorizacionOC"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents btnNuevaOC As Button
    Friend WithEvents btnAutorizado As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents btnRechazar As Button
    Friend WithEvents btnCerrar As Button
    Friend WithEvents btnAutorizar As Button
    Friend WithEvents txtObservacion As TextBox
    Friend WithEvents lblProveedor As Label
    Friend WithEvents lblFormaPago As Label
    Friend WithEvents lblMonto As Label
    Friend WithEvents lblUnidad As Label
    Friend WithEvents lblFechaSol As Label
    Friend WithEvents oc_id As DataGridViewTextBoxColumn
    Friend WithEvents locAlmacen As DataGridViewTextBoxColumn
    Friend WithEvents Fechasol As DataGridViewTextBoxColumn
    Friend WithEvents Unidad As DataGridViewTextBoxColumn
    Friend WithEvents Monto As DataGridViewTextBoxColumn
    Friend WithEvents FormaPago As DataGridViewTextBoxColumn
    Friend WithEvents Proveedor As DataGridViewTextBoxColumn
    Friend WithEvents Observacion As DataGridViewTextBoxColumn
    Friend WithEvents Autorizacion As DataGridViewButtonColumn
    Friend WithEvents Estado As DataGridViewTextBoxColumn
    Friend WithEvents Panel3 As Panel
    Friend WithEvents DataGridView2 As DataGridView
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Articulo As DataGridViewTextBoxColumn
    Friend WithEvents cantsol As DataGridViewTextBoxColumn
    Friend WithEvents Precio As DataGridViewTextBoxColumn
    Friend WithEvents importeSol As DataGridViewTextBoxColumn
End Class
