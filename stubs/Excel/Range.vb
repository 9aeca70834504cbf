' A plain stand-in for Microsoft.Office.Interop.Excel (not the real product): Range and Font,
' the members RaldeLin calls, working on the cells its worksheet holds.
Namespace Microsoft.Office.Interop.Excel

    ''' <summary>
    ''' Ranges here are views over row and column bounds of the worksheet's in-memory cells. Writes
    ''' go to those cells or to the sheet's bold sets, and Font forwards Bold to its range.
    ''' </summary>
    Friend Enum RangeKind
        Cells
        Rows
        Columns
    End Enum

    Public Class Range
        Private ReadOnly _sheet As Worksheet
        Private ReadOnly _kind As RangeKind
        Friend ReadOnly Row1, Col1, Row2, Col2 As Integer

        Friend Sub New(sheet As Worksheet, r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer, kind As RangeKind)
            _sheet = sheet
            Row1 = r1 : Col1 = c1 : Row2 = r2 : Col2 = c2
            _kind = kind
        End Sub

        Private ReadOnly Property WholeColumns As Boolean
            Get
                Return Row1 = 1 AndAlso Row2 = Worksheet.MaxRows
            End Get
        End Property

        Private ReadOnly Property WholeRows As Boolean
            Get
                Return Col1 = 1 AndAlso Col2 = Worksheet.MaxCols
            End Get
        End Property

        ' Cells(r, c) is a cell, Rows(i) a row, Columns(i) a column; Cells(r, c) = v sets a value.
        Default Public Property Item(RowIndex As Object, Optional ColumnIndex As Object = Nothing) As Object
            Get
                Dim i As Integer = CInt(RowIndex)
                If ColumnIndex Is Nothing Then
                    If _kind = RangeKind.Rows Then Return New Range(_sheet, Row1 + i - 1, Col1, Row1 + i - 1, Col2, RangeKind.Cells)
                    If _kind = RangeKind.Columns Then Return New Range(_sheet, Row1, Col1 + i - 1, Row2, Col1 + i - 1, RangeKind.Cells)
                    Dim width As Integer = Col2 - Col1 + 1
                    Dim r As Integer = Row1 + (i - 1) \ width
                    Dim c As Integer = Col1 + (i - 1) Mod width
                    Return New Range(_sheet, r, c, r, c, RangeKind.Cells)
                End If
                Dim row As Integer = Row1 + i - 1
                Dim col As Integer = Col1 + CInt(ColumnIndex) - 1
                Return New Range(_sheet, row, col, row, col, RangeKind.Cells)
            End Get
            Set(value As Object)
                DirectCast(Item(RowIndex, ColumnIndex), Range).Value = value
            End Set
        End Property

        ''' <summary>
        ''' A block of several cells reads as its top-left value only, while Excel returns a
        ''' two-dimensional array for such a block.
        ''' </summary>
        Public Property Value(Optional RangeValueDataType As Object = Nothing) As Object
            Get
                Dim c As Cell = _sheet.GetCell(Row1, Col1, False)
                If c Is Nothing Then Return Nothing
                Return c.Value
            End Get
            Set(v As Object)
                If TypeOf v Is Array AndAlso DirectCast(v, Array).Rank = 2 Then
                    Dim a As Array = DirectCast(v, Array)
                    For i As Integer = a.GetLowerBound(0) To a.GetUpperBound(0)
                        For j As Integer = a.GetLowerBound(1) To a.GetUpperBound(1)
                            SetValue(Row1 + i - a.GetLowerBound(0), Col1 + j - a.GetLowerBound(1), a.GetValue(i, j))
                        Next
                    Next
                    Return
                End If
                For r As Integer = Row1 To Row2
                    For c As Integer = Col1 To Col2
                        SetValue(r, c, v)
                    Next
                Next
            End Set
        End Property

        ' As Excel keeps them: empty text and DBNull leave the cell empty, numbers become Double,
        ' and a leading apostrophe marks text (the apostrophe is not part of the value).
        Private Sub SetValue(r As Integer, c As Integer, v As Object)
            If v Is Nothing OrElse TypeOf v Is DBNull OrElse (TypeOf v Is String AndAlso CStr(v) = "") Then
                Dim old As Cell = _sheet.GetCell(r, c, False)
                If old IsNot Nothing Then old.Value = Nothing
                Return
            End If
            If TypeOf v Is String Then
                Dim s As String = CStr(v)
                If s.StartsWith("'") Then s = s.Substring(1)
                v = s
            ElseIf TypeOf v Is Byte OrElse TypeOf v Is SByte OrElse TypeOf v Is Short OrElse TypeOf v Is UShort OrElse
                   TypeOf v Is Integer OrElse TypeOf v Is UInteger OrElse TypeOf v Is Long OrElse TypeOf v Is ULong OrElse
                   TypeOf v Is Single OrElse TypeOf v Is Double OrElse TypeOf v Is Decimal Then
                v = Convert.ToDouble(v)
            ElseIf Not (TypeOf v Is Date OrElse TypeOf v Is Boolean) Then
                v = v.ToString()
            End If
            _sheet.GetCell(r, c, True).Value = v
        End Sub

        Public Function Offset(Optional RowOffset As Integer = 0, Optional ColumnOffset As Integer = 0) As Range
            Return New Range(_sheet, Row1 + RowOffset, Col1 + ColumnOffset, Row2 + RowOffset, Col2 + ColumnOffset, RangeKind.Cells)
        End Function

        Public Property NumberFormat As Object
            Get
                Dim c As Cell = _sheet.GetCell(Row1, Col1, False)
                If c Is Nothing OrElse c.NumberFormat Is Nothing Then Return "General"
                Return c.NumberFormat
            End Get
            Set(v As Object)
                ' A format set on whole rows or whole columns is ignored here, while Excel applies
                ' it to them.
                If WholeColumns OrElse WholeRows Then Return
                For r As Integer = Row1 To Row2
                    For c As Integer = Col1 To Col2
                        _sheet.GetCell(r, c, True).NumberFormat = v
                    Next
                Next
            End Set
        End Property

        Public ReadOnly Property Font As Global.Microsoft.Office.Interop.Excel.Font
            Get
                Return New Global.Microsoft.Office.Interop.Excel.Font(Me)
            End Get
        End Property

        Friend Function GetBold() As Boolean
            Return _sheet.IsBold(Row1, Col1)
        End Function

        Friend Sub SetBold(bold As Boolean)
            If WholeRows AndAlso Not WholeColumns Then
                For r As Integer = Row1 To Row2
                    If bold Then _sheet.BoldRows.Add(r) Else _sheet.BoldRows.Remove(r)
                Next
            ElseIf WholeColumns Then
                For c As Integer = Col1 To Col2
                    If bold Then _sheet.BoldCols.Add(c) Else _sheet.BoldCols.Remove(c)
                Next
            Else
                For r As Integer = Row1 To Row2
                    For c As Integer = Col1 To Col2
                        _sheet.GetCell(r, c, True).Bold = bold
                    Next
                Next
            End If
        End Sub

        ''' <summary>
        ''' Kept only on this Range object, and each lookup builds a new one, so a later lookup
        ''' reads Nothing, while Excel stores alignment in the cells.
        ''' </summary>
        Public Property HorizontalAlignment As Object

        ''' <summary>
        ''' Does nothing in this stub, while Excel merges the block.
        ''' </summary>
        Public Sub Merge(Optional Across As Object = Nothing)
        End Sub

        ''' <summary>
        ''' Draws no border and returns Nothing, while Excel draws a border around the block.
        ''' </summary>
        Public Function BorderAround(Optional LineStyle As Object = Nothing, Optional Weight As XlBorderWeight = XlBorderWeight.xlThin,
                                     Optional ColorIndex As XlColorIndex = XlColorIndex.xlColorIndexAutomatic, Optional Color As Object = Nothing) As Object
            Return Nothing
        End Function

        Public Function BorderAround2(Optional LineStyle As Object = Nothing, Optional Weight As XlBorderWeight = XlBorderWeight.xlThin,
                                      Optional ColorIndex As XlColorIndex = XlColorIndex.xlColorIndexAutomatic, Optional Color As Object = Nothing,
                                      Optional ThemeColor As Object = Nothing) As Object
            Return Nothing
        End Function

        ''' <summary>
        ''' Changes no sizes, while Excel resizes the rows or columns to fit.
        ''' </summary>
        Public Function AutoFit() As Object
            Return Nothing
        End Function

        Private Function Holds(key As Long) As Boolean
            Dim r As Integer = CInt(key >> 20)
            Dim c As Integer = CInt(key And &HFFFFF)
            Return r >= Row1 AndAlso r <= Row2 AndAlso c >= Col1 AndAlso c <= Col2
        End Function

        ' Copies the cells (values, bold, formats) to the block of the same size at Destination.
        Public Function Copy(Optional Destination As Object = Nothing) As Object
            ' With no Destination, dest is Nothing and the next line throws, while Excel copies to
            ' the clipboard. Bold held for whole rows or columns is not carried over.
            Dim dest As Range = DirectCast(Destination, Range)
            Dim target As New Range(_sheet, dest.Row1, dest.Col1, dest.Row1 + Row2 - Row1, dest.Col1 + Col2 - Col1, RangeKind.Cells)
            Dim moved As New Dictionary(Of Long, Cell)
            For Each kv In _sheet.CellMap
                If Holds(kv.Key) Then
                    Dim r As Integer = CInt(kv.Key >> 20) - Row1 + dest.Row1
                    Dim c As Integer = CInt(kv.Key And &HFFFFF) - Col1 + dest.Col1
                    moved(Worksheet.Key(r, c)) = kv.Value.Copy()
                End If
            Next
            For Each k In _sheet.CellMap.Keys.Where(Function(x) target.Holds(x)).ToList()
                _sheet.CellMap.Remove(k)
            Next
            For Each kv In moved
                _sheet.CellMap(kv.Key) = kv.Value
            Next
            Return True
        End Function

        ' Whole columns shift the later columns left, whole rows shift the rows below up;
        ' any other block is only emptied.
        Public Function Delete(Optional Shift As Object = Nothing) As Object
            ' Shift is ignored, and a block that is not whole rows or whole columns is only
            ' emptied, while Excel shifts the cells that are left.
            Dim old As List(Of KeyValuePair(Of Long, Cell)) = _sheet.CellMap.ToList()
            _sheet.CellMap.Clear()
            For Each kv In old
                If Holds(kv.Key) Then Continue For
                Dim r As Integer = CInt(kv.Key >> 20)
                Dim c As Integer = CInt(kv.Key And &HFFFFF)
                If WholeColumns AndAlso c > Col2 Then c -= Col2 - Col1 + 1
                If WholeRows AndAlso Not WholeColumns AndAlso r > Row2 Then r -= Row2 - Row1 + 1
                _sheet.CellMap(Worksheet.Key(r, c)) = kv.Value
            Next
            If WholeColumns Then
                Dim cols As List(Of Integer) = _sheet.BoldCols.ToList()
                _sheet.BoldCols.Clear()
                For Each c In cols
                    If c > Col2 Then _sheet.BoldCols.Add(c - (Col2 - Col1 + 1)) Else If c < Col1 Then _sheet.BoldCols.Add(c)
                Next
            End If
            Return True
        End Function
    End Class

    Public Class Font
        Private ReadOnly _range As Range

        Friend Sub New(range As Range)
            _range = range
        End Sub

        Public Property Bold As Object
            Get
                Return _range.GetBold()
            End Get
            Set(value As Object)
                _range.SetBold(CBool(value))
            End Set
        End Property
    End Class

End Namespace
