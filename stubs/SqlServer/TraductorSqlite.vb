' Stand-in for Microsoft SQL Server (see Program.vb): the SQLite functions the translations call, and how
' date texts are read (day first, as for a Spanish login).
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Microsoft.Data.Sqlite

Partial Public Class Traductor

    Private Shared ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
    Private Const FormatoFecha As String = "yyyy-MM-dd HH:mm:ss.fff"

    Private Shared ReadOnly Meses As String() = {"Enero", "Febrero", "Marzo", "Abril", "Mayo", "Junio", "Julio", "Agosto",
                                                 "Septiembre", "Octubre", "Noviembre", "Diciembre"}
    Private Shared ReadOnly Dias As String() = {"Lunes", "Martes", "Miércoles", "Jueves", "Viernes", "Sábado", "Domingo"}

    Private Const Hora As String = "(?:[ T]+(\d{1,2}):(\d{1,2})(?::(\d{1,2})(?:[.:](\d+))?)?)?\s*(?:([ap])\.?[\s\u00A0\u202F]*m\.?)?\s*$"
    Private Shared ReadOnly ReIso As New Regex("^(\d{4})-(\d{1,2})-(\d{1,2})" & Hora, RegexOptions.IgnoreCase)
    Private Shared ReadOnly ReCompacta As New Regex("^(\d{4})(\d{2})(\d{2})" & Hora, RegexOptions.IgnoreCase)
    Private Shared ReadOnly ReHora As New Regex("^\d{1,2}:\d{1,2}(?::\d{1,2}(?:[.:]\d+)?)?\s*(?:[ap]\.?[\s\u00A0\u202F]*m\.?)?\s*$", RegexOptions.IgnoreCase)
    Private Shared ReadOnly ReDma As New Regex("^(\d{1,2})[/.-](\d{1,2})[/.-](\d{4}|\d{2})" & Hora, RegexOptions.IgnoreCase)

    ''' <summary>A T-SQL date text in the storage form, or Nothing when it is no date.</summary>
    Private Shared Function FechaTexto(s As String) As String
        Dim f = LeerTexto(s)
        If f.HasValue Then Return f.Value.ToString(FormatoFecha, Inv)
        Return Nothing
    End Function

    Private Shared Function LeerTexto(s As String) As DateTime?
        If s Is Nothing Then Return Nothing
        s = s.Trim()
        If s = "" Then Return New DateTime(1900, 1, 1)       ' as SQL Server reads ''
        ' Text in yyyy-mm-dd form is always read as year, month, day here, while SQL Server
        ' datetime under a day-first DATEFORMAT reads it as year, day, month.
        Dim m = ReIso.Match(s)
        Dim anio = 1, mes = 2, dia = 3
        If Not m.Success Then m = ReCompacta.Match(s)
        If Not m.Success Then
            m = ReDma.Match(s)
            anio = 3 : dia = 1
        End If
        If Not m.Success AndAlso ReHora.IsMatch(s) Then Return LeerTexto("19000101 " & s)    ' a time alone
        If Not m.Success Then Return Nothing
        Try
            Dim a = Integer.Parse(m.Groups(anio).Value, Inv)
            If m.Groups(anio).Value.Length = 2 Then a += If(a < 50, 2000, 1900)
            Dim h = If(m.Groups(4).Success, Integer.Parse(m.Groups(4).Value, Inv), 0)
            Dim mi = If(m.Groups(5).Success, Integer.Parse(m.Groups(5).Value, Inv), 0)
            Dim se = If(m.Groups(6).Success, Integer.Parse(m.Groups(6).Value, Inv), 0)
            Dim ms = If(m.Groups(7).Success, Integer.Parse((m.Groups(7).Value & "00").Substring(0, 3), Inv), 0)
            If m.Groups(8).Success Then
                Dim pm = m.Groups(8).Value.ToLowerInvariant() = "p"
                If h = 12 Then h = 0
                If pm Then h += 12
            End If
            Return New DateTime(a, Integer.Parse(m.Groups(mes).Value, Inv), Integer.Parse(m.Groups(dia).Value, Inv), h, mi, se, ms)
        Catch
            Return Nothing
        End Try
    End Function

    Private Shared Function EsNulo(o As Object) As Boolean
        Return o Is Nothing OrElse TypeOf o Is DBNull
    End Function

    Private Shared Function LeerFecha(o As Object) As DateTime?
        If EsNulo(o) Then Return Nothing
        If TypeOf o Is DateTime Then Return CType(o, DateTime)
        If TypeOf o Is Long OrElse TypeOf o Is Double OrElse TypeOf o Is Integer Then Return New DateTime(1900, 1, 1).AddDays(Convert.ToDouble(o, Inv))
        Dim f = LeerTexto(Convert.ToString(o, Inv))
        If f.HasValue Then Return f
        Throw New ArgumentException("Conversion failed when converting date and/or time from character string.")
    End Function

    Private Shared Function Texto(o As Object) As String
        If EsNulo(o) Then Return Nothing
        ' Doubles come out in plain digits, whereas SQL Server's default float to varchar
        ' conversion switches to scientific notation, such as 1.23457e+006.
        If TypeOf o Is Double Then Return CDbl(o).ToString("0.###############", Inv)
        If TypeOf o Is DateTime Then Return CType(o, DateTime).ToString(FormatoFecha, Inv)
        Return Convert.ToString(o, Inv)
    End Function

    Private Shared Function Parte(p As String) As String
        Select Case p.ToLowerInvariant()
            Case "yy", "yyyy", "year" : Return "year"
            Case "qq", "q", "quarter" : Return "quarter"
            Case "mm", "m", "month" : Return "month"
            Case "dy", "y", "dayofyear" : Return "dayofyear"
            Case "dd", "d", "day" : Return "day"
            Case "wk", "ww", "week" : Return "week"
            Case "dw", "w", "weekday" : Return "weekday"
            Case "hh", "hour" : Return "hour"
            Case "mi", "n", "minute" : Return "minute"
            Case "ss", "s", "second" : Return "second"
            Case "ms", "millisecond" : Return "millisecond"
        End Select
        Throw New ArgumentException("'" & p & "' is not a recognized datepart option.")
    End Function

    ' weekday with DATEFIRST 1 (Spanish): Monday 1 .. Sunday 7
    Private Shared Function DiaSemana(d As DateTime) As Integer
        Return (CInt(d.DayOfWeek) + 6) Mod 7 + 1
    End Function

    Private Shared Function ParteDe(p As String, d As DateTime) As Integer
        Select Case Parte(p)
            Case "year" : Return d.Year
            Case "quarter" : Return (d.Month - 1) \ 3 + 1
            Case "month" : Return d.Month
            Case "dayofyear" : Return d.DayOfYear
            Case "day" : Return d.Day
            Case "week" : Return (d.DayOfYear - 1 + DiaSemana(New DateTime(d.Year, 1, 1)) - 1) \ 7 + 1
            Case "weekday" : Return DiaSemana(d)
            Case "hour" : Return d.Hour
            Case "minute" : Return d.Minute
            Case "second" : Return d.Second
            Case Else : Return d.Millisecond
        End Select
    End Function

    Private Shared Function Diferencia(p As String, a As DateTime, b As DateTime) As Long
        Select Case Parte(p)
            Case "year" : Return b.Year - a.Year
            Case "quarter" : Return (b.Year - a.Year) * 4 + (b.Month - 1) \ 3 - (a.Month - 1) \ 3
            Case "month" : Return (b.Year - a.Year) * 12 + b.Month - a.Month
            Case "day", "dayofyear", "weekday" : Return CLng((b.Date - a.Date).TotalDays)
            Case "week" : Return CLng((b.Date.AddDays(-CInt(b.DayOfWeek)) - a.Date.AddDays(-CInt(a.DayOfWeek))).TotalDays) \ 7
            Case "hour" : Return CLng(Math.Floor((b - a.Date).TotalHours)) - CLng(Math.Floor((a - a.Date).TotalHours))
            Case "minute" : Return CLng(Math.Floor((b - a.Date).TotalMinutes)) - CLng(Math.Floor((a - a.Date).TotalMinutes))
            Case "second" : Return CLng(Math.Floor((b - a.Date).TotalSeconds)) - CLng(Math.Floor((a - a.Date).TotalSeconds))
            Case Else : Return CLng((b - a).TotalMilliseconds)
        End Select
    End Function

    Private Shared Function Sumar(p As String, n As Object, d As DateTime) As DateTime
        Dim k = CInt(Math.Truncate(Convert.ToDouble(n, Inv)))
        Select Case Parte(p)
            Case "year" : Return d.AddYears(k)
            Case "quarter" : Return d.AddMonths(3 * k)
            Case "month" : Return d.AddMonths(k)
            Case "week" : Return d.AddDays(7 * k)
            Case "hour" : Return d.AddHours(k)
            Case "minute" : Return d.AddMinutes(k)
            Case "second" : Return d.AddSeconds(k)
            Case "millisecond" : Return d.AddMilliseconds(k)
            Case Else : Return d.AddDays(k)
        End Select
    End Function

    Private Shared Function LeerCultura(nombre As Object) As CultureInfo
        Try
            Return CultureInfo.GetCultureInfo(If(EsNulo(nombre), "es-PE", CStr(nombre)))
        Catch
            ' An unknown culture name falls back to the invariant culture, where SQL Server FORMAT
            ' raises an error.
            Return Inv
        End Try
    End Function

    Private Shared Function Formatear(x As Object, formato As Object, cultura As Object) As Object
        If EsNulo(x) OrElse EsNulo(formato) Then Return Nothing
        Dim ci = LeerCultura(cultura)
        If CStr(formato) = "N" OrElse CStr(formato) = "n" Then formato = "N2"     ' as on Windows, whatever ICU says
        If TypeOf x Is Long OrElse TypeOf x Is Double Then Return Convert.ToDecimal(x, Inv).ToString(CStr(formato), ci)
        If TypeOf x Is Byte() Then Return Nothing
        Dim f = LeerTexto(CStr(x))
        If f.HasValue Then Return f.Value.ToString(CStr(formato), ci)
        Dim d As Decimal
        If Decimal.TryParse(CStr(x), NumberStyles.Float, Inv, d) Then Return d.ToString(CStr(formato), ci)
        Return Nothing
    End Function

    ' CONVERT(varchar, x, estilo)
    Private Shared Function ConvTexto(x As Object, estilo As Object) As Object
        If EsNulo(x) Then Return Nothing
        If TypeOf x Is Long OrElse TypeOf x Is Double Then Return Texto(x)
        Dim f = If(TypeOf x Is DateTime, CType(x, DateTime), LeerTexto(Convert.ToString(x, Inv)))
        If Not f.HasValue Then Return Texto(x)
        Dim d = f.Value
        Select Case If(EsNulo(estilo), 0, Convert.ToInt32(estilo, Inv))
            Case 1 : Return d.ToString("MM/dd/yy", Inv)
            Case 3 : Return d.ToString("dd/MM/yy", Inv)
            Case 4 : Return d.ToString("dd.MM.yy", Inv)
            Case 5 : Return d.ToString("dd-MM-yy", Inv)
            Case 8, 108 : Return d.ToString("HH:mm:ss", Inv)
            Case 10 : Return d.ToString("MM-dd-yy", Inv)
            Case 11 : Return d.ToString("yy/MM/dd", Inv)
            Case 12 : Return d.ToString("yyMMdd", Inv)
            Case 23 : Return d.ToString("yyyy-MM-dd", Inv)
            Case 101 : Return d.ToString("MM/dd/yyyy", Inv)
            Case 102 : Return d.ToString("yyyy.MM.dd", Inv)
            Case 103 : Return d.ToString("dd/MM/yyyy", Inv)
            Case 104 : Return d.ToString("dd.MM.yyyy", Inv)
            Case 105 : Return d.ToString("dd-MM-yyyy", Inv)
            Case 110 : Return d.ToString("MM-dd-yyyy", Inv)
            Case 111 : Return d.ToString("yyyy/MM/dd", Inv)
            Case 112 : Return d.ToString("yyyyMMdd", Inv)
            Case 114 : Return d.ToString("HH:mm:ss:fff", Inv)
            Case 20, 120 : Return d.ToString("yyyy-MM-dd HH:mm:ss", Inv)
            Case 21, 121, 25 : Return d.ToString(FormatoFecha, Inv)
            Case 126 : Return d.ToString("yyyy-MM-ddTHH:mm:ss.fff", Inv)
            ' Styles not listed, such as 106 or 113, get this style 0 layout. The day is also
            ' zero-padded, where SQL Server pads style 0 with a space.
            Case Else : Return d.ToString("MMM dd yyyy h:mmtt", Inv)
        End Select
    End Function

    ''' <summary>The functions the translations call (tsql_*).</summary>
    Public Shared Sub RegistrarFunciones(cn As SqliteConnection)
        cn.CreateFunction(Of Object, Object)("tsql_fecha",
            Function(x) If(EsNulo(x), Nothing, CObj(LeerFecha(x).Value.ToString(FormatoFecha, Inv))))
        cn.CreateFunction(Of Object, Object)("tsql_fechadia",
            Function(x) If(EsNulo(x), Nothing, CObj(LeerFecha(x).Value.Date.ToString(FormatoFecha, Inv))))
        cn.CreateFunction(Of String, Object, Object, Object)("tsql_datediff",
            Function(p, a, b) If(EsNulo(a) OrElse EsNulo(b), Nothing, CObj(Diferencia(p, LeerFecha(a).Value, LeerFecha(b).Value))))
        cn.CreateFunction(Of String, Object, Object, Object)("tsql_dateadd",
            Function(p, n, d) If(EsNulo(n) OrElse EsNulo(d), Nothing, CObj(Sumar(p, n, LeerFecha(d).Value).ToString(FormatoFecha, Inv))))
        cn.CreateFunction(Of String, Object, Object)("tsql_datepart",
            Function(p, d) If(EsNulo(d), Nothing, CObj(CLng(ParteDe(p, LeerFecha(d).Value)))))
        cn.CreateFunction(Of String, Object, Object)("tsql_datename",
            Function(p, d)
                If EsNulo(d) Then Return Nothing
                Dim f = LeerFecha(d).Value
                If Parte(p) = "month" Then Return Meses(f.Month - 1)
                If Parte(p) = "weekday" Then Return Dias(DiaSemana(f) - 1)
                Return ParteDe(p, f).ToString(Inv)
            End Function)
        cn.CreateFunction(Of Object, Object, Object)("tsql_format", Function(x, f) Formatear(x, f, Nothing))
        cn.CreateFunction(Of Object, Object, Object, Object)("tsql_format", Function(x, f, c) Formatear(x, f, c))
        cn.CreateFunction(Of Object, Object, Object)("tsql_convtexto", Function(x, e) ConvTexto(x, e))
        cn.CreateFunction(Of Object, Object)("tsql_texto", Function(x) Texto(x))
        cn.CreateFunction(Of Object, Object, Object)("tsql_right",
            Function(s, n)
                If EsNulo(s) OrElse EsNulo(n) Then Return Nothing
                Dim t = Texto(s)
                ' A negative length gives an empty text here, whereas SQL Server RIGHT raises an
                ' invalid length error.
                Dim k = Math.Max(0, Convert.ToInt32(n, Inv))
                Return If(k >= t.Length, t, t.Substring(t.Length - k))
            End Function)
        ' An empty search text yields 1 here, since IndexOf of an empty string is 0, whereas SQL
        ' Server CHARINDEX returns 0.
        cn.CreateFunction(Of Object, Object, Object)("tsql_charindex",
            Function(f, s) If(EsNulo(f) OrElse EsNulo(s), Nothing, CObj(CLng(Texto(s).IndexOf(Texto(f), StringComparison.OrdinalIgnoreCase) + 1))))
        cn.CreateFunction(Of Object, Object, Object, Object)("tsql_charindex",
            Function(f, s, i)
                If EsNulo(f) OrElse EsNulo(s) Then Return Nothing
                Dim t = Texto(s)
                Dim desde = Math.Min(t.Length, Math.Max(0, If(EsNulo(i), 0, Convert.ToInt32(i, Inv) - 1)))
                Return CObj(CLng(t.IndexOf(Texto(f), desde, StringComparison.OrdinalIgnoreCase) + 1))
            End Function)
        cn.CreateFunction(Of Object, Object)("tsql_isnumeric",
            Function(x)
                If EsNulo(x) Then Return 0L
                If TypeOf x Is Long OrElse TypeOf x Is Double Then Return 1L
                Dim d As Decimal
                Dim t = Texto(x).Trim()
                ' Texts such as '.', '+' or '$' give 0 here, whereas SQL Server ISNUMERIC returns
                ' 1 for them.
                Return If(t <> "" AndAlso Decimal.TryParse(t, NumberStyles.Any, Inv, d), 1L, 0L)
            End Function)
        cn.CreateFunction(Of Object, Object, Object, Object)("tsql_round",
            Function(x, n, f)
                If EsNulo(x) Then Return Nothing
                Dim v = Convert.ToDouble(x, Inv)
                Dim k = Convert.ToInt32(n, Inv)
                If Not EsNulo(f) AndAlso Convert.ToInt32(f, Inv) <> 0 Then Return Math.Truncate(v * Math.Pow(10, k)) / Math.Pow(10, k)
                ' A negative length is clamped to 0 decimals, so ROUND(1234, -2) gives 1234 here,
                ' not 1200 as in SQL Server.
                Return Math.Round(v, Math.Max(0, k), MidpointRounding.AwayFromZero)
            End Function)
        cn.CreateFunction(Of Object, Object, Object)("tsql_suma",
            Function(a, b)
                If EsNulo(a) OrElse EsNulo(b) Then Return Nothing
                Dim da, db As Double
                If TypeOf a Is String AndAlso TypeOf b Is String Then Return CStr(a) & CStr(b)
                ' A number plus a non-numeric text is concatenated here, where SQL Server raises a
                ' conversion error.
                If (TypeOf a Is String AndAlso Not Double.TryParse(CStr(a), NumberStyles.Float, Inv, da)) OrElse
                   (TypeOf b Is String AndAlso Not Double.TryParse(CStr(b), NumberStyles.Float, Inv, db)) Then Return Texto(a) & Texto(b)
                If TypeOf a Is Long AndAlso TypeOf b Is Long Then Return CLng(a) + CLng(b)
                Return Convert.ToDouble(a, Inv) + Convert.ToDouble(b, Inv)
            End Function)
        cn.CreateFunction(Of Object, Object, Object)("tsql_replicate",
            Function(s, n)
                If EsNulo(s) OrElse EsNulo(n) Then Return Nothing
                ' A negative count gives an empty text here, whereas SQL Server REPLICATE and
                ' SPACE return NULL.
                Return String.Concat(Enumerable.Repeat(Texto(s), Math.Max(0, Convert.ToInt32(n, Inv))))
            End Function)
    End Sub

End Class
