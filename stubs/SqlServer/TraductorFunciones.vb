' Stand-in for Microsoft SQL Server (see Program.vb): T-SQL built-in functions in SQLite terms
' (the tsql_* functions are registered by RegistrarFunciones, TraductorSqlite.vb).
Imports System.Collections.Generic
Imports System.Linq

Partial Public Class Traductor

    Private Function Funcion(nombre As String, args As List(Of List(Of Token))) As Pieza
        Dim n = nombre.ToUpperInvariant()
        If n = "CAST" AndAlso args.Count = 1 Then
            Dim t = args(0)
            Dim nivel = 0, como = -1
            For k = 0 To t.Count - 1
                If t(k).Clase = "("c Then nivel += 1
                If t(k).Clase = ")"c Then nivel -= 1
                If nivel = 0 AndAlso EsClave(t(k), "AS") Then como = k
            Next
            If como > 0 Then Return Convertir(Rango(t, como + 1, t.Count), Secuencia(Rango(t, 0, como)), Nothing)
        End If
        If n = "CONVERT" AndAlso args.Count >= 2 Then
            Return Convertir(args(0), Secuencia(args(1)), If(args.Count > 2, Secuencia(args(2)).Texto, Nothing))
        End If
        If (n = "DATEDIFF" OrElse n = "DATEADD" OrElse n = "DATEPART" OrElse n = "DATENAME") AndAlso args.Count >= 2 Then
            Dim parte = Literal(String.Join("", args(0).Select(Function(x) x.Texto)).ToLowerInvariant())
            Dim resto = args.Skip(1).Select(Function(y) Secuencia(y).Texto)
            Dim tipo = If(n = "DATEADD", "D"c, If(n = "DATENAME", "T"c, "N"c))
            Return New Pieza("tsql_" & n.ToLowerInvariant() & "(" & parte & ", " & String.Join(", ", resto) & ")", "E"c, tipo)
        End If

        Dim a = args.Select(Function(x) Secuencia(x)).ToList()
        Dim lista = String.Join(", ", a.Select(Function(x) x.Texto))
        Select Case n
            Case "GETDATE", "SYSDATETIME", "CURRENT_TIMESTAMP", "GETUTCDATE"
                Return New Pieza(Ahora, "E"c, "D"c)
            Case "ISNULL"
                If a.Count = 2 Then Normalizar(a(1), a(0).Tipo)
                ' ISNULL(decimal column, 0) stays decimal when every row takes the replacement
                If a.Count = 2 AndAlso a(0).Fraccion AndAlso a(1).Tipo = "N"c Then a(1).Texto = "CAST(" & a(1).Texto & " AS REAL)"
                Return New Pieza("IFNULL(" & String.Join(", ", a.Select(Function(x) x.Texto)) & ")", "E"c, a(0).Tipo)
            Case "COALESCE"
                For Each x In a.Skip(1) : Normalizar(x, a(0).Tipo) : Next
                Return New Pieza("COALESCE(" & String.Join(", ", a.Select(Function(x) x.Texto)) & ")", "E"c,
                                 a.Select(Function(x) x.Tipo).FirstOrDefault(Function(c) c <> "?"c, "?"c))
            Case "NULLIF", "ABS", "MAX", "MIN"
                Return New Pieza(n & "(" & lista & ")", "E"c, a(0).Tipo)
            Case "COUNT", "COUNT_BIG", "SUM", "AVG", "ROUND"
                If n = "ROUND" AndAlso a.Count = 3 Then Return New Pieza("tsql_round(" & lista & ")", "E"c, "N"c)
                Return New Pieza(If(n = "COUNT_BIG", "COUNT", n) & "(" & lista & ")", "E"c, "N"c)
            Case "YEAR", "MONTH", "DAY"
                Return New Pieza("tsql_datepart('" & n.ToLowerInvariant() & "', " & lista & ")", "E"c, "N"c)
            Case "FORMAT"
                Return New Pieza("tsql_format(" & lista & ")", "E"c, "T"c)
            Case "LEFT"
                Return New Pieza("substr(tsql_texto(" & a(0).Texto & "), 1, " & a(1).Texto & ")", "E"c, "T"c)
            Case "RIGHT"
                Return New Pieza("tsql_right(" & lista & ")", "E"c, "T"c)
            Case "SUBSTRING"
                Return New Pieza("substr(tsql_texto(" & a(0).Texto & "), " & a(1).Texto & ", " & a(2).Texto & ")", "E"c, "T"c)
            Case "LEN"
                Return New Pieza("length(rtrim(tsql_texto(" & lista & ")))", "E"c, "N"c)
            Case "DATALENGTH"
                ' SQLite length() counts the characters of a text, while SQL Server DATALENGTH
                ' counts bytes, two per character for nvarchar.
                Return New Pieza("length(" & lista & ")", "E"c, "N"c)
            Case "UPPER", "LOWER", "LTRIM", "RTRIM", "TRIM", "REPLACE", "REVERSE"
                Return New Pieza(n & "(" & lista & ")", "E"c, "T"c)
            Case "CHARINDEX"
                Return New Pieza("tsql_charindex(" & lista & ")", "E"c, "N"c)
            Case "ISNUMERIC"
                Return New Pieza("tsql_isnumeric(" & lista & ")", "E"c, "N"c)
            Case "CONCAT"
                Return New Pieza("(" & String.Join(" || ", a.Select(Function(x) "IFNULL(tsql_texto(" & x.Texto & "), '')")) & ")", "E"c, "T"c)
            Case "IIF"
                Return New Pieza("iif(" & lista & ")", "E"c, a(1).Tipo)
            Case "SCOPE_IDENTITY"
                Return New Pieza("last_insert_rowid()", "E"c, "N"c)
            Case "NEWID"
                ' This gives 32 lowercase hex digits without hyphens, unlike SQL Server NEWID,
                ' whose uniqueidentifier reads as 36 characters with hyphens.
                Return New Pieza("lower(hex(randomblob(16)))", "E"c, "T"c)
            Case "EOMONTH"
                Return New Pieza("tsql_dateadd('day', -1, tsql_dateadd('month', 1, tsql_dateadd('day', 1 - tsql_datepart('day', " &
                                 a(0).Texto & "), tsql_fecha(" & a(0).Texto & "))))", "E"c, "D"c)
            Case "SPACE"
                Return New Pieza("tsql_replicate(' ', " & lista & ")", "E"c, "T"c)
            Case "REPLICATE"
                Return New Pieza("tsql_replicate(" & lista & ")", "E"c, "T"c)
            Case "CEILING"
                Return New Pieza("(CAST(" & lista & " AS INTEGER) + (" & lista & " > CAST(" & lista & " AS INTEGER)))", "E"c, "N"c)
            Case "FLOOR"
                Return New Pieza("(CAST(" & lista & " AS INTEGER) - (" & lista & " < CAST(" & lista & " AS INTEGER)))", "E"c, "N"c)
            Case "STR"
                ' This stub drops the length and decimal arguments, unlike SQL Server STR, which
                ' rounds to 0 decimals and pads to 10 characters by default.
                Return New Pieza("tsql_texto(" & a(0).Texto & ")", "E"c, "T"c)
        End Select
        ' user functions (dbo.fnX) and the rest keep their call
        Return New Pieza(nombre & "(" & lista & ")", "E"c)
    End Function

    ' CAST(x AS tipo) / CONVERT(tipo, x[, estilo])
    Private Function Convertir(tipoToks As List(Of Token), x As Pieza, estilo As String) As Pieza
        If tipoToks.Count = 0 Then Return x
        Dim baseTipo = tipoToks(0).Texto.ToLowerInvariant()
        Dim numeros = tipoToks.Where(Function(t) t.Clase = "N"c).Select(Function(t) t.Texto).ToList()
        Dim esMax = tipoToks.Any(Function(t) EsClave(t, "max"))
        Select Case baseTipo
            Case "varchar", "nvarchar", "char", "nchar", "text", "ntext", "sysname"
                Dim r As String
                If estilo IsNot Nothing Then
                    r = "tsql_convtexto(" & x.Texto & ", " & estilo & ")"
                ElseIf x.Tipo = "D"c Then
                    r = x.Texto
                Else
                    r = "tsql_texto(" & x.Texto & ")"
                End If
                ' When no length is given, the text is kept whole, whereas SQL Server CAST and
                ' CONVERT to varchar cut it at 30 characters.
                If numeros.Count > 0 AndAlso Not esMax Then r = "substr(" & r & ", 1, " & numeros(0) & ")"
                Return New Pieza(r, "E"c, "T"c)
            Case "int", "bigint", "smallint", "tinyint"
                Return New Pieza("CAST(" & x.Texto & " AS INTEGER)", "E"c, "N"c)
            Case "decimal", "numeric"
                Dim escala = If(numeros.Count > 1, numeros(1), "0")
                Return New Pieza("ROUND(CAST(" & x.Texto & " AS REAL), " & escala & ")", "E"c, "N"c)
            Case "float", "real", "money", "smallmoney"
                Return New Pieza("CAST(" & x.Texto & " AS REAL)", "E"c, "N"c)
            Case "date"
                Return New Pieza("tsql_fechadia(" & x.Texto & ")", "E"c, "D"c)
            Case "datetime", "smalldatetime", "datetime2", "datetimeoffset"
                Return New Pieza("tsql_fecha(" & x.Texto & ")", "E"c, "D"c)
            Case "time"
                ' This yields hh:mm:ss text, where SQL Server's time type also keeps seven
                ' fractional digits.
                Return New Pieza("tsql_convtexto(" & x.Texto & ", 108)", "E"c, "T"c)
            Case "bit"
                Return New Pieza("(CASE WHEN " & x.Texto & " IS NULL THEN NULL WHEN CAST(" & x.Texto & " AS INTEGER) <> 0 OR " &
                                 x.Texto & " = 'true' COLLATE NOCASE THEN 1 ELSE 0 END)", "E"c, "B"c)
        End Select
        Return x
    End Function

End Class
