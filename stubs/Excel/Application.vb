' A plain stand-in for Microsoft.Office.Interop.Excel (not the real product): the Application,
' Workbooks, Workbook and Sheets members RaldeLin calls. A workbook that is shown (Visible = True)
' is written as an .xlsx file into the folder of RALDELIN_EXCEL, else the temp folder's RaldeLin-Excel.
Namespace Microsoft.Office.Interop.Excel

    Public Class Application
        Private ReadOnly _workbooks As Workbooks
        Private _visible As Boolean

        Public Sub New()
            _workbooks = New Workbooks(Me)
        End Sub

        Public ReadOnly Property Workbooks As Workbooks
            Get
                Return _workbooks
            End Get
        End Property

        Public ReadOnly Property Application As Application
            Get
                Return Me
            End Get
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                If value AndAlso Not _visible Then
                    For Each wb As Workbook In _workbooks.Items
                        wb.WriteFile()
                    Next
                End If
                _visible = value
            End Set
        End Property

        Public Property ScreenUpdating As Boolean = True
        Public Property EnableEvents As Boolean = True
        Public Property Calculation As XlCalculation = XlCalculation.xlCalculationAutomatic
        Public Property DisplayAlerts As Boolean = True

        Public Function InchesToPoints(Inches As Double) As Double
            Return Inches * 72
        End Function

        ' Called late-bound by FrmRegCombustible: closes every workbook.
        Public Sub Close()
            _workbooks.Close()
        End Sub

        ' Ends the application: its workbooks are closed unsaved.
        Public Sub Quit()
            ' DisplayAlerts is not read here; real Excel's Quit asks to save changed workbooks
            ' unless DisplayAlerts is False.
            _workbooks.Close()
        End Sub
    End Class

    Public Class Workbooks
        Private ReadOnly _app As Application
        Friend ReadOnly Items As New List(Of Workbook)

        Friend Sub New(app As Application)
            _app = app
        End Sub

        Public Function Add(Optional Template As Object = Nothing) As Workbook
            ' Template is ignored and the new workbook gets one sheet, where real Excel opens the
            ' template or uses its configured sheet count.
            Dim wb As New Workbook(_app)
            wb.Worksheets.Add()
            Items.Add(wb)
            Return wb
        End Function

        Public Function Open(Filename As String) As Workbook
            Dim wb As New Workbook(_app)
            XlsxFile.Read(Filename, wb)
            Items.Add(wb)
            Return wb
        End Function

        Public Sub Close()
            Items.Clear()
        End Sub
    End Class

    Public Class Workbook
        Private ReadOnly _app As Application
        Private ReadOnly _sheets As Sheets
        Private _file As String

        Friend Sub New(app As Application)
            _app = app
            _sheets = New Sheets(Me)
        End Sub

        Public ReadOnly Property Application As Application
            Get
                Return _app
            End Get
        End Property

        Public ReadOnly Property Worksheets As Sheets
            Get
                Return _sheets
            End Get
        End Property

        Public ReadOnly Property Sheets As Sheets
            Get
                Return _sheets
            End Get
        End Property

        ' Writes the workbook to its file; the first write picks a new file name.
        Friend Sub WriteFile()
            If _file Is Nothing Then
                Dim folder As String = Environment.GetEnvironmentVariable("RALDELIN_EXCEL")
                If String.IsNullOrEmpty(folder) Then folder = Path.Combine(Path.GetTempPath(), "RaldeLin-Excel")
                Directory.CreateDirectory(folder)
                _file = Path.Combine(folder, "Libro-" & Now.ToString("yyyyMMdd-HHmmss") & "-" & Guid.NewGuid().ToString("N").Substring(0, 8) & ".xlsx")
            End If
            XlsxFile.Write(_file, Me)
        End Sub
    End Class

    Public Class Sheets
        Private ReadOnly _book As Workbook
        Friend ReadOnly Items As New List(Of Worksheet)
        Private _active As Worksheet
        Private _made As Integer

        Friend Sub New(book As Workbook)
            _book = book
        End Sub

        ' By 1-based position or by sheet name.
        Default Public ReadOnly Property Item(Index As Object) As Object
            Get
                If TypeOf Index Is String Then
                    For Each ws As Worksheet In Items
                        If String.Equals(ws.Name, CStr(Index), StringComparison.OrdinalIgnoreCase) Then Return ws
                    Next
                    ' An unknown name throws ArgumentException here; real Excel raises a
                    ' COMException.
                    Throw New ArgumentException("No hay una hoja llamada " & CStr(Index))
                End If
                Return Items(CInt(Index) - 1)
            End Get
        End Property

        ' As Excel does: the new sheet goes before the active one and becomes active.
        Public Function Add(Optional Before As Object = Nothing, Optional After As Object = Nothing, Optional Count As Object = Nothing, Optional Type As Object = Nothing) As Object
            ' Before, After, Count and Type are ignored, and one sheet always goes before the
            ' active one; real Excel places and counts sheets by these arguments.
            _made += 1
            Return Insert("Hoja" & _made)
        End Function

        Friend Function Insert(name As String) As Worksheet
            Dim ws As New Worksheet(_book.Application, name)
            Dim at As Integer = If(_active Is Nothing, Items.Count, Items.IndexOf(_active))
            Items.Insert(at, ws)
            _active = ws
            Return ws
        End Function

        Friend Function Append(name As String) As Worksheet
            _made += 1
            Dim ws As New Worksheet(_book.Application, name)
            Items.Add(ws)
            If _active Is Nothing Then _active = ws
            Return ws
        End Function
    End Class

End Namespace
