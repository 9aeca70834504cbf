' A plain stand-in for Microsoft.Office.Interop.Excel (not the real product): the enum values
' RaldeLin uses.
Namespace Microsoft.Office.Interop.Excel

    Public Enum XlBorderWeight
        xlThin = 2
    End Enum

    Public Enum XlColorIndex
        xlColorIndexAutomatic = -4105
    End Enum

    Public Enum Constants
        xlCenter = -4108
    End Enum

    Public Enum XlCalculation
        xlCalculationManual = -4135
        xlCalculationAutomatic = -4105
    End Enum

    Public Enum XlPrintLocation
        xlPrintNoComments = -4142
    End Enum

    Public Enum XlPageOrientation
        xlPortrait = 1
        xlLandscape = 2
    End Enum

End Namespace
