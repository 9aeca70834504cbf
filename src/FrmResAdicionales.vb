''' <summary>
''' A form class that declares no fields, methods or event handlers.
''' </summary>
Public Class FrmResAdicionales
End Class
