' A plain stand-in for Microsoft.Office.Interop.Excel (not the real product): the page setup
' members RaldeLin sets; they are accepted and kept.
Namespace Microsoft.Office.Interop.Excel

    ''' <summary>
    ''' This stub only stores the page setup values with fixed defaults. Nothing reaches a printer,
    ''' unlike Excel, where these settings shape the printed sheet.
    ''' </summary>
    Public Class PageSetup
        Public Property LeftHeader As String = ""
        Public Property CenterHeader As String = ""
        Public Property RightHeader As String = ""
        Public Property LeftFooter As String = ""
        Public Property CenterFooter As String = ""
        Public Property RightFooter As String = ""
        Public Property LeftMargin As Double
        Public Property RightMargin As Double
        Public Property TopMargin As Double
        Public Property BottomMargin As Double
        Public Property HeaderMargin As Double
        Public Property FooterMargin As Double
        Public Property PrintHeadings As Boolean
        Public Property PrintGridlines As Boolean
        Public Property PrintComments As XlPrintLocation = XlPrintLocation.xlPrintNoComments
        Public Property CenterHorizontally As Boolean
        Public Property CenterVertically As Boolean
        Public Property Orientation As XlPageOrientation = XlPageOrientation.xlPortrait
        Public Property Draft As Boolean
        Public Property BlackAndWhite As Boolean
        Public Property OddAndEvenPagesHeaderFooter As Boolean
        Public Property DifferentFirstPageHeaderFooter As Boolean
        Public Property ScaleWithDocHeaderFooter As Boolean = True
        Public Property AlignMarginsHeaderFooter As Boolean = True
        Public Property Zoom As Object = 100
        Public Property FitToPagesWide As Object = 1
        Public Property FitToPagesTall As Object = 1
    End Class

End Namespace
