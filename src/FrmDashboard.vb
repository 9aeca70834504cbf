''' <summary>
''' Declares the dashboard form with no members or event handlers of its own.
''' </summary>
Public Class FrmDashboard
End Class
