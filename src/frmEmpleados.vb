' Declares the controls and data fields of a Windows Forms form. Two groups of DataGridView text
' columns sit beside text boxes, labels, a check box and one image column. Three private fields
' hold the form's state: a clsBd instance, a Boolean flag and a SqlConnection. All three are
' created or defaulted when the form is constructed.
Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmEmpleados
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' NroDoc through Estadodoc form the first group of six text columns. Because they are declared
    ''' WithEvents, a Handles clause in this class can attach event handlers to them.
    ''' </summary>
    Friend WithEvents NroDoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FechaIni As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Fechafin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Observacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Estadodoc As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' These two text boxes and the two after the labels are Friend, so any code in the same
    ''' assembly can read or set their Text.
    ''' </summary>
    Friend WithEvents TxtRefrigerio As System.Windows.Forms.TextBox
    Friend WithEvents txtMovilidad As System.Windows.Forms.TextBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents TxtAdePantado As System.Windows.Forms.TextBox
    Friend WithEvents txtProductividad As System.Windows.Forms.TextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    ''' <summary>
    ''' As a WithEvents field, ChkEstado can have its CheckedChanged event bound with a Handles
    ''' clause.
    ''' </summary>
    Friend WithEvents ChkEstado As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The columns from emp_id through nomlocal form the second group.
    ''' </summary>
    Friend WithEvents emp_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Apellidos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Nombres As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tpDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Documento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Estadocivil As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Nrohijos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents hijosmenores As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Fechanac As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Nacionalidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cargo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LicenciaCategoria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Licencia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Estado As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' foto is the only DataGridViewImageColumn declared here, so it shows cell values as images
    ''' rather than text.
    ''' </summary>
    Friend WithEvents foto As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents puntoslic As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nomlocal As DataGridViewTextBoxColumn

    ''' <summary>
    ''' Dim at class level declares a Private field, built with the form.
    ''' </summary>
    Dim ctrl As New clsBd
    ''' <summary>
    ''' Until code assigns xnew, it holds the Boolean default of False.
    ''' </summary>
    Dim xnew As Boolean
    ''' <summary>
    ''' Cn is built with the form on the program's connection string. It is not declared
    ''' WithEvents, so its StateChange and InfoMessage events cannot be handled with a Handles
    ''' clause, only with AddHandler.
    ''' </summary>
    Dim Cn As New SqlConnection(cadenasql)
End Class
