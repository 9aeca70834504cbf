<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmRegPedidos
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A class-level Dim is Private, and each form instance keeps its own value across all of its
    ''' event handlers.
    ''' </summary>
    Dim cls As New clsBd
    Dim cad As String
    ''' <summary>
    ''' xnew starts as False and xnew2 as True in every new instance of the form, so the first "<<"
    ''' inserts a line.
    ''' </summary>
    Dim xnew As Boolean
    Dim xnew2 As Boolean = True
    ''' <summary>
    ''' These strings start as Nothing, not as an empty string. The VB = operator treats Nothing as
    ''' equal to "", but calling a member such as Length or Trim on them before assignment throws.
    ''' </summary>
    Dim xestado As String
    Dim xestado2 As String
    ''' <summary>
    ''' This starts at 0 until it is assigned.
    ''' </summary>
    Dim ndias As Integer
    Dim fecini As String
End Class
