' A plain stand-in for Microsoft.Office.Interop.Excel (not the real product): a worksheet that
' holds its cells (value, bold, number format) in memory.
Namespace Microsoft.Office.Interop.Excel

    ''' <summary>
    ''' The sheet keeps its cells in memory, keyed by row and column packed into one Long, with bold
    ''' for whole rows and whole columns held in separate sets. Cells, Rows, Columns and Range each
    ''' build a new Range view on every call.
    ''' </summary>
    Public Class Worksheet
        Friend Const MaxRows As Integer = 1048576
        Friend Const MaxCols As Integer = 16384

        Private ReadOnly _app As Application
        Private ReadOnly _pageSetup As New PageSetup()
        Friend ReadOnly CellMap As New Dictionary(Of Long, Cell)
        Friend ReadOnly BoldRows As New HashSet(Of Integer)
        Friend ReadOnly BoldCols As New HashSet(Of Integer)

        Friend Sub New(app As Application, name As String)
            _app = app
            Me.Name = name
        End Sub

        ''' <summary>
        ''' Any text is accepted here, while Excel refuses sheet names that are blank, repeated,
        ''' longer than 31 characters or that contain characters such as / or ?.
        ''' </summary>
        Public Property Name As String

        Public ReadOnly Property Application As Application
            Get
                Return _app
            End Get
        End Property

        Public ReadOnly Property Cells As Global.Microsoft.Office.Interop.Excel.Range
            Get
                Return New Global.Microsoft.Office.Interop.Excel.Range(Me, 1, 1, MaxRows, MaxCols, RangeKind.Cells)
            End Get
        End Property

        Public ReadOnly Property Rows As Global.Microsoft.Office.Interop.Excel.Range
            Get
                Return New Global.Microsoft.Office.Interop.Excel.Range(Me, 1, 1, MaxRows, MaxCols, RangeKind.Rows)
            End Get
        End Property

        Public ReadOnly Property Columns As Global.Microsoft.Office.Interop.Excel.Range
            Get
                Return New Global.Microsoft.Office.Interop.Excel.Range(Me, 1, 1, MaxRows, MaxCols, RangeKind.Columns)
            End Get
        End Property

        ' Range("A1"), Range("B2:D2"), Range("A:A"), or Range(cell1, cell2).
        Public ReadOnly Property Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Global.Microsoft.Office.Interop.Excel.Range
            Get
                Dim a As Global.Microsoft.Office.Interop.Excel.Range = ToRange(Cell1)
                If Cell2 Is Nothing Then Return a
                Dim b As Global.Microsoft.Office.Interop.Excel.Range = ToRange(Cell2)
                Return New Global.Microsoft.Office.Interop.Excel.Range(Me, Math.Min(a.Row1, b.Row1), Math.Min(a.Col1, b.Col1),
                                                                     Math.Max(a.Row2, b.Row2), Math.Max(a.Col2, b.Col2), RangeKind.Cells)
            End Get
        End Property

        Public ReadOnly Property PageSetup As Global.Microsoft.Office.Interop.Excel.PageSetup
            Get
                Return _pageSetup
            End Get
        End Property

        Private Function ToRange(cell As Object) As Global.Microsoft.Office.Interop.Excel.Range
            If TypeOf cell Is Global.Microsoft.Office.Interop.Excel.Range Then Return DirectCast(cell, Global.Microsoft.Office.Interop.Excel.Range)
            Dim parts() As String = CStr(cell).Replace("$", "").Split(":"c)
            Dim r1, c1, r2, c2 As Integer
            ParseRef(parts(0), r1, c1, True)
            ParseRef(parts(parts.Length - 1), r2, c2, False)
            Return New Global.Microsoft.Office.Interop.Excel.Range(Me, r1, c1, r2, c2, RangeKind.Cells)
        End Function

        ' "B12" -> row 12, column 2; "AC" alone is a whole column, "3" alone a whole row.
        Private Shared Sub ParseRef(text As String, ByRef row As Integer, ByRef col As Integer, first As Boolean)
            Dim letters As String = ""
            Dim digits As String = ""
            For Each ch As Char In text.Trim().ToUpperInvariant()
                If Char.IsLetter(ch) Then letters &= ch Else digits &= ch
            Next
            If letters = "" Then
                col = If(first, 1, MaxCols)
            Else
                col = ColumnNumber(letters)
            End If
            If digits = "" Then
                row = If(first, 1, MaxRows)
            Else
                row = CInt(digits)
            End If
        End Sub

        Friend Shared Function ColumnNumber(letters As String) As Integer
            Dim n As Integer = 0
            For Each ch As Char In letters
                n = n * 26 + (AscW(ch) - AscW("A"c) + 1)
            Next
            Return n
        End Function

        Friend Shared Function ColumnLetters(col As Integer) As String
            Dim s As String = ""
            While col > 0
                Dim m As Integer = (col - 1) Mod 26
                s = ChrW(AscW("A"c) + m) & s
                col = (col - 1) \ 26
            End While
            Return s
        End Function

        Friend Shared Function Key(row As Integer, col As Integer) As Long
            Return (CLng(row) << 20) Or col
        End Function

        Friend Function GetCell(row As Integer, col As Integer, create As Boolean) As Cell
            Dim c As Cell = Nothing
            If Not CellMap.TryGetValue(Key(row, col), c) AndAlso create Then
                c = New Cell()
                CellMap(Key(row, col)) = c
            End If
            Return c
        End Function

        Friend Function IsBold(row As Integer, col As Integer) As Boolean
            Dim c As Cell = GetCell(row, col, False)
            Return (c IsNot Nothing AndAlso c.Bold) OrElse BoldRows.Contains(row) OrElse BoldCols.Contains(col)
        End Function
    End Class

    Friend Class Cell
        Public Value As Object
        Public Bold As Boolean
        Public NumberFormat As Object

        Public Function Copy() As Cell
            Return New Cell With {.Value = Value, .Bold = Bold, .NumberFormat = NumberFormat}
        End Function
    End Class

End Namespace
