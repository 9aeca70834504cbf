' Declares the fields of a Windows Forms form: the controls it shows, several DataGridViews with
' their text columns, three panels, buttons, labels and text boxes, plus a few form-level state
' values. Every control field is Friend WithEvents, so code in the same assembly can reach it, and
' any method marked Handles on it is wired to its events when the field is assigned. The Partial
' keyword lets other declarations of FrmConsultaOC add members to this same class, and the
' DesignerGenerated attribute marks the class as one the Windows Forms designer manages.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmConsultaOC
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a new control to a WithEvents field detaches the Handles-bound handlers from the
    ''' old control and attaches them to the new one, so replacing a control at run time keeps its
    ''' handlers.
    ''' </summary>
    Friend WithEvents BtnCombustible As Button
    Friend WithEvents GrpCombustible As GroupBox
    Friend WithEvents LblNroUnidades As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents TxtMax As TextBox
    Friend WithEvents TxtMin As TextBox
    Friend WithEvents DgvCombustible As DataGridView
    Friend WithEvents BtnVer As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents BtnExport As Button
    Friend WithEvents DgvExpPet As DataGridView
    Friend WithEvents BtnVerDetalle As Button
    Friend WithEvents LblImporteSH As Label
    Friend WithEvents DtpFecTotal As DateTimePicker
    Friend WithEvents Label13 As Label
    Friend WithEvents LblImporteDH As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents PnlDetalle As Panel
    Friend WithEvents DgvDetalle As DataGridView
    Friend WithEvents BtnCerrar2 As Button
    Friend WithEvents BtnExporta As Button
    Friend WithEvents Label3 As Label
    ''' <summary>
    ''' A column field shows in a grid only once its object is added to that grid's Columns
    ''' collection, and renaming a field here changes the name every piece of code must use to reach
    ''' that column.
    ''' </summary>
    Friend WithEvents nropedidodet As DataGridViewTextBoxColumn
    Friend WithEvents fechasoldet As DataGridViewTextBoxColumn
    Friend WithEvents proveedordet As DataGridViewTextBoxColumn
    Friend WithEvents ccostosdet As DataGridViewTextBoxColumn
    Friend WithEvents placadet As DataGridViewTextBoxColumn
    Friend WithEvents montodet As DataGridViewTextBoxColumn
    Friend WithEvents tipomonedadet As DataGridViewTextBoxColumn
    Friend WithEvents oc_iddet As DataGridViewTextBoxColumn
    Friend WithEvents FechaAutoriza1 As DataGridViewTextBoxColumn
    Friend WithEvents PnlDetPP As Panel
    Friend WithEvents DgvProgramados As DataGridView
    Friend WithEvents BtnCerrar3 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents BtnPP As Button
    Friend WithEvents Label25 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents LblTotalDolar As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents LblImporteDA As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents LblTotalSoles As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents LblImporteSA As Label
    Friend WithEvents DataGridViewTextBoxColumn9 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents TxtDetalleOT As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents TxtDetItem As TextBox
    Friend WithEvents cantsol As DataGridViewTextBoxColumn
    Friend WithEvents articulo As DataGridViewTextBoxColumn
    Friend WithEvents precio As DataGridViewTextBoxColumn
    Friend WithEvents importe As DataGridViewTextBoxColumn
    Friend WithEvents detitem As DataGridViewTextBoxColumn
    Friend WithEvents PnlAutorizar As Panel
    Friend WithEvents Button1 As Button
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents BtnUna As Button
    Friend WithEvents BtnTodos As Button
    Friend WithEvents PictureBox1 As PictureBox

    ''' <summary>
    ''' Public, unlike the Private Dim fields below, so any code holding a reference to the form can
    ''' read or set op.
    ''' </summary>
    Public op As String
    ''' <summary>
    ''' Dim at class level makes these fields Private to the form. Until assigned, the strings are
    ''' Nothing, not empty, and the Booleans are False, so a check that runs before they are set
    ''' sees those defaults.
    ''' </summary>
    Dim cls As New clsBd
    Dim cad As String
    Dim xnew As Boolean
    Dim xproceso As String
    Dim xprocompra As String
    Dim anular As Boolean
End Class
