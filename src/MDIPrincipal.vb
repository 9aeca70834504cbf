' Declares the controls of a Windows Forms window as fields. The Windows Forms designer creates
' and lays out the instances, and WithEvents lets Handles clauses in this partial class attach to
' their events. Friend access lets other code in the same assembly reach each control directly. A
' private DataTable field holds tabular data for the class. The OleDb and SqlClient imports bring
' both data provider namespaces into scope.
Imports System.Data.OleDb
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MDIPrincipal
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These RadioButton fields raise CheckedChanged when toggled, and WithEvents lets a Handles
    ''' clause react to them.
    ''' </summary>
    Friend WithEvents RdBConcluidas As System.Windows.Forms.RadioButton
    Friend WithEvents RdBAperturada As System.Windows.Forms.RadioButton
    Friend WithEvents lbllimiteapertura As System.Windows.Forms.Label
    Friend WithEvents lblaperturada As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblanulada As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents lblconcluida As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lbllimiteprograma As System.Windows.Forms.Label
    Friend WithEvents lblprogramada As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lbllimiteproceso As System.Windows.Forms.Label
    Friend WithEvents lblproceso As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ClientesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalidaRepuestosGeneralToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReporteDeOTsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnsolpedidos As System.Windows.Forms.Button
    Friend WithEvents ValidarAutorizarPedidosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConsultaDeOTsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConsultaDeActividadesXUnidadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegistrarComrprasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProyeccionConsumoD2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegistrarConsumoD2XUnidadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Despite its name, ToolStripMenuItem2 is a ToolStripSeparator: it draws a divider line in a
    ''' menu and is not a clickable item.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GenerarOrdenDeCompraToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CostoMantenimientoXUnidadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AbastecimientoDeCombustibleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ControlLlantasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProfundidadLlantasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComprasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' From here on the declarations use short type names, which compile only because
    ''' System.Windows.Forms is imported for the project; this file imports only the data
    ''' namespaces.
    ''' </summary>
    Friend WithEvents ControlDeUsuariosToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DgvOts As DataGridView
    ''' <summary>
    ''' The eleven DataGridViewTextBoxColumn fields declared here show their cell values as text.
    ''' </summary>
    Friend WithEvents NroOT As DataGridViewTextBoxColumn
    Friend WithEvents FechaApertura As DataGridViewTextBoxColumn
    Friend WithEvents TipoMante As DataGridViewTextBoxColumn
    Friend WithEvents bus_id As DataGridViewTextBoxColumn
    Friend WithEvents Unidad As DataGridViewTextBoxColumn
    Friend WithEvents Placa As DataGridViewTextBoxColumn
    Friend WithEvents Comentario As DataGridViewTextBoxColumn
    Friend WithEvents Diagnostico As DataGridViewTextBoxColumn
    Friend WithEvents LocalTaller As DataGridViewTextBoxColumn
    Friend WithEvents Modelo As DataGridViewTextBoxColumn
    Friend WithEvents Estado As DataGridViewTextBoxColumn
    Friend WithEvents RegistroRecorridoKMToolStripMenuItem As ToolStripMenuItem

    ''' <summary>
    ''' Although it is named dbDataSet, this field is a single DataTable and not a DataSet. It stays
    ''' Nothing until code assigns it, so reading it before then fails.
    ''' </summary>
    Private dbDataSet As DataTable

End Class
