Option Strict Off
Option Explicit On

'''<summary>
'''Typed dataset of PARAMETROS_IC; its adapter fills a table named "Table".
'''</summary>
<Global.System.Serializable(),
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),
 Global.System.ComponentModel.ToolboxItem(True)>
Public Class DataSetPrincipal
    Inherits Global.System.Data.DataSet
End Class

Namespace DataSetPrincipalTableAdapters

    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),
     Global.System.ComponentModel.ToolboxItem(True)>
    Partial Public Class VpAlmacenesTableAdapter
        Inherits Global.System.ComponentModel.Component

        Public Property ClearBeforeFill As Boolean
    End Class
End Namespace

Namespace DataSetOrdenCompraTableAdapters

    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),
     Global.System.ComponentModel.ToolboxItem(True)>
    Partial Public Class V_DTPEdidosTableAdapter
        Inherits Global.System.ComponentModel.Component

        Public Property ClearBeforeFill As Boolean
    End Class
End Namespace
