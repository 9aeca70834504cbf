' Stand-in for Microsoft SQL Server: the engine's types, dates and value conversions (T-SQL ↔ SQLite ↔ .NET).
Imports System.Collections.Generic
Imports System.Globalization
Imports System.Text.RegularExpressions

''' <summary>
''' Moves values between T-SQL types, the SQLite column types that carry them and .NET types. Values
''' are kept as Long, Double, text or bytes, with dates as fixed millisecond text. The declared
''' T-SQL name, with the scale for decimals, is written into the SQLite type so that ColumnaDeTipo
''' can rebuild the result column from it.
''' </summary>
Public Module MotorTipos

    Public Const FormatoFecha As String = "yyyy-MM-dd HH:mm:ss.fff"
    Private ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture

    Private ReadOnly ReIso As New Regex("^\s*(\d{4})-(\d{1,2})-(\d{1,2})(?:[ T](\d{1,2}):(\d{1,2})(?::(\d{1,2})(?:\.(\d{1,7}))?)?)?\s*$")
    Private ReadOnly ReCompacta As New Regex("^\s*(\d{4})(\d{2})(\d{2})(?:\s+(\d{1,2}):(\d{1,2})(?::(\d{1,2})(?:\.(\d{1,7}))?)?)?\s*$")
    Private ReadOnly ReDmy As New Regex("^\s*(\d{1,2})[/.-](\d{1,2})[/.-](\d{4})(?:\s+(\d{1,2}):(\d{1,2})(?::(\d{1,2})(?:\.(\d{1,7}))?)?\s*(a\.?\s*m\.?|p\.?\s*m\.?)?)?\s*$", RegexOptions.IgnoreCase)
    Private ReadOnly ReAlmacen As New Regex("^\d{4}-\d{2}-\d{2} \d{2}:\d{2}:\d{2}\.\d{3}$")

    ''' <summary>Reads a date as SQL Server with a Spanish login does: dmy, yyyyMMdd, ISO.</summary>
    Public Function LeerFecha(s As String, ByRef d As DateTime) As Boolean
        Dim m As Match = ReIso.Match(s)
        Dim a, mes, dia As Integer
        ' ISO yyyy-mm-dd is always read as year, month, day here; SQL Server reads that form for
        ' datetime and smalldatetime by the session date format, so under dmy it becomes year,
        ' day, month.
        If m.Success Then
            a = CInt(m.Groups(1).Value) : mes = CInt(m.Groups(2).Value) : dia = CInt(m.Groups(3).Value)
        Else
            m = ReCompacta.Match(s)
            If m.Success Then
                a = CInt(m.Groups(1).Value) : mes = CInt(m.Groups(2).Value) : dia = CInt(m.Groups(3).Value)
            Else
                m = ReDmy.Match(s)
                If Not m.Success Then Return False
                dia = CInt(m.Groups(1).Value) : mes = CInt(m.Groups(2).Value) : a = CInt(m.Groups(3).Value)
            End If
        End If
        ' Any year from 1 passes here, while SQL Server's datetime starts at 1753 and
        ' smalldatetime at 1900.
        If mes < 1 OrElse mes > 12 OrElse dia < 1 OrElse a < 1 OrElse dia > DateTime.DaysInMonth(a, mes) Then Return False
        Dim h, mi, se, ms As Integer
        If m.Groups(4).Success Then
            h = CInt(m.Groups(4).Value) : mi = CInt(m.Groups(5).Value)
            If m.Groups(6).Success Then se = CInt(m.Groups(6).Value)
            ' The fraction is cut to three digits and kept as is; SQL Server's datetime rounds it
            ' to steps of .000, .003 and .007 seconds.
            If m.Groups(7).Success Then ms = CInt((m.Groups(7).Value & "000").Substring(0, 3))
            If m.Groups.Count > 8 AndAlso m.Groups(8).Success Then
                Dim pm As Boolean = m.Groups(8).Value.StartsWith("p", StringComparison.OrdinalIgnoreCase)
                If h = 12 Then h = 0
                If pm Then h += 12
            End If
            If h > 23 OrElse mi > 59 OrElse se > 59 Then Return False
        End If
        d = New DateTime(a, mes, dia, h, mi, se, ms)
        Return True
    End Function

    Public Function TextoFecha(d As DateTime) As String
        Return d.ToString(FormatoFecha, Inv)
    End Function

    Public Function EsTextoFecha(s As String) As Boolean
        Return ReAlmacen.IsMatch(s)
    End Function

    ''' <summary>First word of a T-SQL type, lower case: "decimal(10,2)" → "decimal".</summary>
    Public Function TipoBase(tipo As String) As String
        If tipo Is Nothing Then Return ""
        Dim t As String = tipo.Trim().ToLowerInvariant()
        Dim k As Integer = t.IndexOfAny({" "c, "("c})
        If k >= 0 Then t = t.Substring(0, k)
        If t.StartsWith("dbo.") Then t = t.Substring(4)
        Return t
    End Function

    ''' <summary>Declared type for a SQLite column: keeps the T-SQL name and adds the affinity word.</summary>
    Public Function TipoSqlite(tipo As String) As String
        Dim b As String = TipoBase(tipo)
        Dim args As String = ""
        Dim k As Integer = tipo.IndexOf("("c)
        If k >= 0 AndAlso Not tipo.ToLowerInvariant().Contains("max") Then args = tipo.Substring(k).Trim()
        Select Case b
            Case "int", "smallint", "tinyint", "bigint" : Return b
            Case "bit" : Return "bit integer"
            Case "money", "smallmoney" : Return b & " real"
            Case "decimal", "numeric"
                ' the scale rides in the type name (e2), since a reader gives the declared type without "(p,s)"
                Dim m As Match = Regex.Match(args, "\(\s*\d+\s*,\s*(\d+)\s*\)")
                Return b & " real e" & If(m.Success, m.Groups(1).Value, "0") & args
            Case "float", "real" : Return b
            Case "date", "datetime", "datetime2", "smalldatetime", "time", "datetimeoffset" : Return b & " text"
            Case "varbinary", "binary", "image", "timestamp", "rowversion" : Return b & " blob"
            Case "char", "varchar", "nchar", "nvarchar", "text", "ntext" : Return b & args
            Case Else : Return b & " text"
        End Select
    End Function

    Public Function EsTexto(tipo As String) As Boolean
        Select Case TipoBase(tipo)
            Case "char", "varchar", "nchar", "nvarchar", "text", "ntext", "sysname", "uniqueidentifier", "xml", "sql_variant", "time"
                Return True
        End Select
        Return False
    End Function

    ''' <summary>Result column type from a T-SQL (or our SQLite) declared type; Nothing when it tells nothing.</summary>
    Public Function ColumnaDeTipo(tipo As String) As ColumnaResultado
        Dim b As String = TipoBase(tipo)
        Dim c As New ColumnaResultado
        Select Case b
            Case "int", "smallint", "tinyint" : c.Tipo = TipoColumna.Entero
            Case "bigint" : c.Tipo = TipoColumna.EnteroLargo
            Case "decimal", "numeric"
                c.Tipo = TipoColumna.Decimal
                c.Escala = 0
                Dim m As Match = Regex.Match(tipo, "\(\s*\d+\s*,\s*(\d+)\s*\)")
                If m.Success Then c.Escala = CInt(m.Groups(1).Value)
                m = Regex.Match(tipo, "\se(\d+)\b")
                If m.Success Then c.Escala = CInt(m.Groups(1).Value)
            Case "money", "smallmoney" : c.Tipo = TipoColumna.Decimal : c.Escala = 4
            Case "float", "real", "double" : c.Tipo = TipoColumna.Doble
            Case "bit" : c.Tipo = TipoColumna.Bit
            Case "date" : c.Tipo = TipoColumna.Fecha
            Case "datetime", "smalldatetime", "datetime2" : c.Tipo = TipoColumna.FechaHora
            Case "varbinary", "binary", "image" : c.Tipo = TipoColumna.Binario
            Case "char", "varchar", "nchar", "nvarchar", "text", "ntext", "uniqueidentifier", "time", "sysname" : c.Tipo = TipoColumna.Texto
            Case Else : Return Nothing
        End Select
        Return c
    End Function

    ''' <summary>T-SQL type name for a type a client declared.</summary>
    Public Function TipoDeColumna(t As TipoColumna) As String
        Select Case t
            Case TipoColumna.Entero : Return "int"
            Case TipoColumna.EnteroLargo : Return "bigint"
            Case TipoColumna.Decimal : Return "decimal(38,4)"
            Case TipoColumna.Doble : Return "float"
            Case TipoColumna.FechaHora : Return "datetime"
            Case TipoColumna.Fecha : Return "date"
            Case TipoColumna.Bit : Return "bit"
            Case TipoColumna.Binario : Return "varbinary(max)"
            Case Else : Return "nvarchar(max)"
        End Select
    End Function

    ''' <summary>A .NET value as the engine keeps it: Long, Double, String (dates as storage text), Byte() or DBNull.</summary>
    Public Function Interno(v As Object) As Object
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
        If TypeOf v Is DateTime Then Return TextoFecha(CDate(v))
        If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
        If TypeOf v Is Integer OrElse TypeOf v Is Short OrElse TypeOf v Is Byte OrElse TypeOf v Is Long OrElse TypeOf v Is SByte OrElse TypeOf v Is UShort OrElse TypeOf v Is UInteger Then Return CLng(v)
        If TypeOf v Is Decimal OrElse TypeOf v Is Single OrElse TypeOf v Is Double Then Return CDbl(v)
        If TypeOf v Is Byte() Then Return v
        If TypeOf v Is Guid Then Return v.ToString()
        If TypeOf v Is TimeSpan Then Return CType(v, TimeSpan).ToString()
        Return v.ToString()
    End Function

    Private Function TextoNumero(s As String, ByRef d As Double) As Boolean
        Return Double.TryParse(s.Trim(), NumberStyles.Float, Inv, d)
    End Function

    ''' <summary>Converts an internal value to a T-SQL type, as an assignment to a variable or parameter does.</summary>
    Public Function Convertir(v As Object, tipo As String) As Object
        v = Interno(v)
        If TypeOf v Is DBNull Then Return v
        Dim b As String = TipoBase(tipo)
        Select Case b
            Case "int", "smallint", "tinyint", "bigint", "bit"
                Dim r As Long
                If TypeOf v Is Long Then
                    r = CLng(v)
                ElseIf TypeOf v Is Double Then
                    r = CLng(Math.Truncate(CDbl(v)))
                ElseIf TypeOf v Is String Then
                    Dim s As String = CStr(v).Trim()
                    Dim d As Double
                    If b = "bit" AndAlso s.Equals("true", StringComparison.OrdinalIgnoreCase) Then
                        r = 1
                    ElseIf b = "bit" AndAlso s.Equals("false", StringComparison.OrdinalIgnoreCase) Then
                        r = 0
                    ElseIf Long.TryParse(s, NumberStyles.Integer, Inv, r) Then
                    ElseIf s = "" Then
                        r = 0
                    ElseIf TextoNumero(s, d) AndAlso b = "bit" Then
                        r = CLng(d)
                    Else
                        Throw New ErrorSql("Conversion failed when converting the varchar value '" & s & "' to data type " & b & ".", 245)
                    End If
                Else
                    Throw New ErrorSql("Implicit conversion to " & b & " is not allowed.", 257)
                End If
                ' No range check follows for int, smallint or tinyint, so 300 is kept for a
                ' tinyint; SQL Server raises an arithmetic overflow error.
                If b = "bit" AndAlso r <> 0 Then r = 1
                Return r
            Case "decimal", "numeric", "money", "smallmoney", "float", "real"
                ' Decimal, numeric and money values are carried as Double here, so they can lose
                ' digits that SQL Server's exact decimal types keep.
                If TypeOf v Is Long OrElse TypeOf v Is Double Then Return CDbl(v)
                If TypeOf v Is String Then
                    Dim d As Double
                    If TextoNumero(CStr(v), d) Then Return d
                    If CStr(v).Trim() = "" AndAlso (b = "money" OrElse b = "smallmoney") Then Return 0.0
                    Throw New ErrorSql("Error converting data type varchar to " & b & ".", 8114)
                End If
                Throw New ErrorSql("Implicit conversion to " & b & " is not allowed.", 257)
            Case "date", "datetime", "datetime2", "smalldatetime"
                Dim f As DateTime
                If TypeOf v Is String Then
                    If CStr(v).Trim() = "" Then
                        f = New DateTime(1900, 1, 1)
                    ElseIf Not LeerFecha(CStr(v), f) Then
                        Throw New ErrorSql("Conversion failed when converting date and/or time from character string.", 241)
                    End If
                ElseIf TypeOf v Is Long OrElse TypeOf v Is Double Then
                    ' A number is also taken for the date type here, while SQL Server does not
                    ' allow converting int or float to date.
                    f = New DateTime(1900, 1, 1).AddDays(CDbl(v))
                Else
                    Throw New ErrorSql("Implicit conversion to " & b & " is not allowed.", 257)
                End If
                If b = "date" Then f = f.Date
                ' Seconds are dropped here; SQL Server rounds smalldatetime to the nearest minute.
                If b = "smalldatetime" Then f = New DateTime(f.Year, f.Month, f.Day, f.Hour, f.Minute, 0)
                Return TextoFecha(f)
            Case "varbinary", "binary", "image"
                If TypeOf v Is Byte() Then Return v
                If TypeOf v Is String AndAlso CStr(v) = "" Then Return New Byte() {}
                Throw New ErrorSql("Implicit conversion from data type to varbinary is not allowed. Use the CONVERT function to run this query.", 257)
            Case "char", "varchar", "nchar", "nvarchar", "text", "ntext", "sysname"
                Dim s As String
                If TypeOf v Is Double Then
                    s = CDbl(v).ToString(Inv)
                ElseIf TypeOf v Is Byte() Then
                    s = System.Text.Encoding.UTF8.GetString(CType(v, Byte()))
                Else
                    s = v.ToString()
                End If
                Dim m As Match = Regex.Match(tipo, "\(\s*(\d+)\s*\)")
                If m.Success Then
                    Dim largo As Integer = CInt(m.Groups(1).Value)
                    ' Only longer text is cut; a char or nchar value shorter than its length is
                    ' not padded with spaces, as it is in SQL Server.
                    If s.Length > largo Then s = s.Substring(0, largo)
                End If
                Return s
            Case Else
                Return v
        End Select
    End Function

    ''' <summary>A value read from SQLite as the .NET type of the result column.</summary>
    Public Function ValorNet(v As Object, c As ColumnaResultado) As Object
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
        Try
            Select Case c.Tipo
                Case TipoColumna.Entero
                    If TypeOf v Is String Then Return CInt(Long.Parse(CStr(v).Trim(), Inv))
                    Return CInt(Math.Truncate(CDbl(v)))
                Case TipoColumna.EnteroLargo
                    If TypeOf v Is String Then Return Long.Parse(CStr(v).Trim(), Inv)
                    Return CLng(Math.Truncate(CDbl(v)))
                Case TipoColumna.Decimal
                    Dim d As Decimal
                    If TypeOf v Is String Then
                        d = Decimal.Parse(CStr(v).Trim(), NumberStyles.Float, Inv)
                    ElseIf TypeOf v Is Long Then
                        d = CLng(v)
                    Else
                        d = CDec(CDbl(v))
                    End If
                    Return Math.Round(d, Math.Min(c.Escala, 28))
                Case TipoColumna.Doble
                    If TypeOf v Is String Then Return Double.Parse(CStr(v).Trim(), NumberStyles.Float, Inv)
                    Return CDbl(v)
                Case TipoColumna.Bit
                    If TypeOf v Is String Then
                        Dim s As String = CStr(v).Trim()
                        If s.Equals("true", StringComparison.OrdinalIgnoreCase) Then Return True
                        If s.Equals("false", StringComparison.OrdinalIgnoreCase) Then Return False
                        Return Double.Parse(s, Inv) <> 0
                    End If
                    Return CDbl(v) <> 0
                Case TipoColumna.FechaHora, TipoColumna.Fecha
                    Dim f As DateTime
                    If TypeOf v Is String Then
                        If Not LeerFecha(CStr(v), f) Then Return DBNull.Value
                    Else
                        f = New DateTime(1900, 1, 1).AddDays(CDbl(v))
                    End If
                    If c.Tipo = TipoColumna.Fecha Then f = f.Date
                    Return f
                Case TipoColumna.Binario
                    If TypeOf v Is Byte() Then Return v
                    Return System.Text.Encoding.UTF8.GetBytes(v.ToString())
                Case Else
                    If TypeOf v Is Double Then Return CDbl(v).ToString(Inv)
                    If TypeOf v Is Byte() Then Return System.Text.Encoding.UTF8.GetString(CType(v, Byte()))
                    Return v.ToString()
            End Select
        Catch ex As FormatException
            Throw New ErrorSql("Conversion failed when converting the value '" & v.ToString() & "' of column '" & c.Nombre & "'.", 245)
        Catch ex As OverflowException
            Throw New ErrorSql("Arithmetic overflow error converting the value of column '" & c.Nombre & "'.", 8115)
        End Try
    End Function

    ''' <summary>Type of a computed column, from its values.</summary>
    Public Function Inferir(valores As IEnumerable(Of Object), Optional porDefecto As TipoColumna = TipoColumna.Texto) As TipoColumna
        Dim hay As Boolean = False
        Dim enteros As Boolean = True, numeros As Boolean = True, fechas As Boolean = True, binarios As Boolean = True
        Dim largo As Boolean = False
        For Each v In valores
            If v Is Nothing OrElse TypeOf v Is DBNull Then Continue For
            hay = True
            If TypeOf v Is Long Then
                If CLng(v) > Integer.MaxValue OrElse CLng(v) < Integer.MinValue Then largo = True
            Else
                enteros = False
            End If
            If Not (TypeOf v Is Long OrElse TypeOf v Is Double) Then numeros = False
            If Not (TypeOf v Is String AndAlso EsTextoFecha(CStr(v))) Then fechas = False
            If Not TypeOf v Is Byte() Then binarios = False
        Next
        If Not hay Then Return porDefecto
        If enteros Then Return If(largo, TipoColumna.EnteroLargo, TipoColumna.Entero)
        ' fractions come from decimal columns and literals (no float in the schema): decimal, as SQL Server types them
        If numeros Then Return TipoColumna.Decimal
        If fechas Then Return TipoColumna.FechaHora
        If binarios Then Return TipoColumna.Binario
        Return TipoColumna.Texto
    End Function

End Module
