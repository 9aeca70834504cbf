' Stand-in for Microsoft SQL Server (see Program.vb): translates one T-SQL statement or expression into SQLite SQL.
' Storage: dates are TEXT 'yyyy-MM-dd HH:mm:ss.fff', text columns COLLATE NOCASE, decimals REAL, bit 0/1.
Imports System.Collections.Generic
Imports System.Text

Partial Public Class Traductor

    Private ReadOnly columnasDe As Func(Of String, List(Of (Nombre As String, Tipo As String)))
    ' tables of the statement being translated: alias or name -> table name
    Private tablas As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

    Private Class Token
        Public Clase As Char        ' I ident, Q [ident], S string, N number, V @var, O operator, ( ) , .
        Public Texto As String
        Public Sub New(c As Char, t As String)
            Clase = c : Texto = t
        End Sub
    End Class

    Private Class Pieza
        Public Texto As String
        Public Tipo As Char = "?"c  ' T text, N number, D date, B bit, ? unknown
        Public Clase As Char        ' E expression, L string literal, C column, V variable, K keyword, O operator, A alias, ","
        Public Crudo As String      ' the literal's text, for L
        Public Fraccion As Boolean  ' a column declared decimal, numeric, float, real or money
        Public Sub New(texto As String, clase As Char, Optional tipo As Char = "?"c)
            Me.Texto = texto : Me.Clase = clase : Me.Tipo = tipo
        End Sub
        Public ReadOnly Property EsOperando As Boolean
            Get
                Return Clase = "E"c OrElse Clase = "L"c OrElse Clase = "C"c OrElse Clase = "V"c
            End Get
        End Property
        Public Function Es(palabra As String) As Boolean
            Return (Clase = "K"c OrElse Clase = "O"c) AndAlso String.Equals(Texto, palabra, StringComparison.OrdinalIgnoreCase)
        End Function
    End Class

    Private Shared ReadOnly Claves As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "SELECT", "FROM", "WHERE", "AND", "OR", "NOT", "IN", "IS", "NULL", "LIKE", "BETWEEN", "EXISTS", "AS", "ON",
        "JOIN", "INNER", "LEFT", "RIGHT", "FULL", "OUTER", "CROSS", "GROUP", "BY", "ORDER", "HAVING", "UNION", "ALL",
        "DISTINCT", "TOP", "PERCENT", "CASE", "WHEN", "THEN", "ELSE", "END", "ASC", "DESC", "INTO", "VALUES", "SET",
        "UPDATE", "DELETE", "INSERT", "WITH", "TIES", "ESCAPE", "COLLATE", "EXCEPT", "INTERSECT", "ANY", "SOME"}

    Public Sub New(columnasDe As Func(Of String, List(Of (Nombre As String, Tipo As String))))
        Me.columnasDe = columnasDe
    End Sub

    ''' <summary>One T-SQL statement (SELECT, INSERT, UPDATE, DELETE) to SQLite SQL.</summary>
    Public Function Traducir(sentencia As String) As String
        Dim toks = Tokenizar(sentencia)
        tablas.Clear()
        vistas.Clear()
        BuscarTablas(toks)
        If toks.Count = 0 Then Return ""
        Dim primera = toks(0).Texto.ToUpperInvariant()
        If toks(0).Clase = "I"c AndAlso primera = "INSERT" Then Return TraducirInsert(toks)
        If toks(0).Clase = "I"c AndAlso primera = "UPDATE" Then Return TraducirUpdate(toks)
        If toks(0).Clase = "I"c AndAlso primera = "DELETE" Then Return TraducirDelete(toks)
        Return Secuencia(toks).Texto
    End Function

    ''' <summary>One scalar T-SQL expression.</summary>
    Public Function TraducirExpresion(expr As String) As String
        Dim toks = Tokenizar(expr)
        tablas.Clear()
        vistas.Clear()
        BuscarTablas(toks)
        Return Secuencia(toks).Texto
    End Function

    ' ---------------------------------------------------------------- tokens

    Private Shared Function EsLetra(c As Char) As Boolean
        Return Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse c = "#"c OrElse c = "$"c
    End Function

    Private Shared Function Tokenizar(s As String) As List(Of Token)
        Dim r As New List(Of Token)
        Dim i = 0
        While i < s.Length
            Dim c = s(i)
            ' A semicolon is skipped like white space, so statements written one after another
            ' become a single token run, while SQL Server would run them as separate statements.
            If Char.IsWhiteSpace(c) OrElse c = ";"c Then
                i += 1
            ElseIf c = "-"c AndAlso i + 1 < s.Length AndAlso s(i + 1) = "-"c Then
                While i < s.Length AndAlso s(i) <> vbLf(0) : i += 1 : End While
            ElseIf c = "/"c AndAlso i + 1 < s.Length AndAlso s(i + 1) = "*"c Then
                Dim f = s.IndexOf("*/", i + 2, StringComparison.Ordinal)
                i = If(f < 0, s.Length, f + 2)
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso i + 1 < s.Length AndAlso s(i + 1) = "'"c) Then
                ' The N prefix is dropped, so Unicode and non-Unicode string literals are not told
                ' apart as they are in SQL Server.
                If c <> "'"c Then i += 1
                Dim sb As New StringBuilder
                i += 1
                While i < s.Length
                    If s(i) = "'"c Then
                        If i + 1 < s.Length AndAlso s(i + 1) = "'"c Then
                            sb.Append("'"c) : i += 2
                        Else
                            Exit While
                        End If
                    Else
                        sb.Append(s(i)) : i += 1
                    End If
                End While
                ' An unclosed quote takes the rest of the input as the string, where SQL Server
                ' rejects the batch for an unclosed quotation mark.
                i += 1
                r.Add(New Token("S"c, sb.ToString()))
            ElseIf c = "["c OrElse c = """"c Then
                ' Double quotes always delimit identifiers here, as with QUOTED_IDENTIFIER ON,
                ' while SQL Server reads them as strings when that option is OFF.
                Dim cierre = If(c = "["c, "]"c, """"c)
                Dim sb As New StringBuilder
                i += 1
                While i < s.Length
                    If s(i) = cierre Then
                        If i + 1 < s.Length AndAlso s(i + 1) = cierre Then
                            sb.Append(cierre) : i += 2
                        Else
                            Exit While
                        End If
                    Else
                        sb.Append(s(i)) : i += 1
                    End If
                End While
                i += 1
                r.Add(New Token("Q"c, sb.ToString()))
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < s.Length AndAlso Char.IsDigit(s(i + 1))) Then
                Dim ini = i
                While i < s.Length AndAlso (Char.IsDigit(s(i)) OrElse s(i) = "."c) : i += 1 : End While
                If i < s.Length AndAlso (s(i) = "e"c OrElse s(i) = "E"c) AndAlso i + 1 < s.Length AndAlso
                   (Char.IsDigit(s(i + 1)) OrElse ((s(i + 1) = "-"c OrElse s(i + 1) = "+"c) AndAlso i + 2 < s.Length AndAlso Char.IsDigit(s(i + 2)))) Then
                    i += 2
                    While i < s.Length AndAlso Char.IsDigit(s(i)) : i += 1 : End While
                End If
                r.Add(New Token("N"c, s.Substring(ini, i - ini)))
            ElseIf c = "@"c Then
                Dim ini = i
                i += 1
                While i < s.Length AndAlso (EsLetra(s(i)) OrElse s(i) = "@"c) : i += 1 : End While
                r.Add(New Token("V"c, s.Substring(ini, i - ini)))
            ElseIf EsLetra(c) Then
                Dim ini = i
                While i < s.Length AndAlso EsLetra(s(i)) : i += 1 : End While
                r.Add(New Token("I"c, s.Substring(ini, i - ini)))
            ElseIf c = "("c OrElse c = ")"c OrElse c = ","c OrElse c = "."c Then
                r.Add(New Token(c, c.ToString())) : i += 1
            Else
                Dim dos = If(i + 1 < s.Length, s.Substring(i, 2), "")
                If dos = "<=" OrElse dos = ">=" OrElse dos = "<>" OrElse dos = "!=" OrElse dos = "!<" OrElse dos = "!>" Then
                    r.Add(New Token("O"c, If(dos = "!<", ">=", If(dos = "!>", "<=", dos)))) : i += 2
                Else
                    r.Add(New Token("O"c, c.ToString())) : i += 1
                End If
            End If
        End While
        Return r
    End Function

    Private Shared Function EsClave(t As Token, palabra As String) As Boolean
        Return t.Clase = "I"c AndAlso String.Equals(t.Texto, palabra, StringComparison.OrdinalIgnoreCase)
    End Function

    ' index of the ")" that closes the "(" at i
    Private Shared Function Cierre(t As List(Of Token), i As Integer) As Integer
        Dim nivel = 0
        For k = i To t.Count - 1
            If t(k).Clase = "("c Then nivel += 1
            If t(k).Clase = ")"c Then
                nivel -= 1
                If nivel = 0 Then Return k
            End If
        Next
        Return t.Count - 1
    End Function

    ' splits t(desde..hasta-1) at top-level commas
    Private Shared Function Partir(t As List(Of Token), desde As Integer, hasta As Integer) As List(Of List(Of Token))
        Dim r As New List(Of List(Of Token))
        Dim actual As New List(Of Token)
        Dim nivel = 0
        For k = desde To hasta - 1
            If t(k).Clase = "("c Then nivel += 1
            If t(k).Clase = ")"c Then nivel -= 1
            If t(k).Clase = ","c AndAlso nivel = 0 Then
                r.Add(actual) : actual = New List(Of Token)
            Else
                actual.Add(t(k))
            End If
        Next
        If actual.Count > 0 OrElse r.Count > 0 Then r.Add(actual)
        Return r
    End Function

    Private Shared Function Rango(t As List(Of Token), desde As Integer, hasta As Integer) As List(Of Token)
        Return t.GetRange(desde, Math.Max(0, hasta - desde))
    End Function

    Private Shared Function Citar(nombre As String) As String
        Return """" & nombre.Replace("""", """""") & """"
    End Function

    Private Shared Function Literal(s As String) As String
        Return "'" & s.Replace("'", "''") & "'"
    End Function

    ' ---------------------------------------------------------------- tables and column types

    ' reads a dotted name at i (dbo. and database prefixes dropped); returns the last part and moves i past it
    Private Shared Function LeerNombre(t As List(Of Token), ByRef i As Integer) As String
        ' Database and schema parts are dropped, so dbo.T and another schema's T name the same
        ' table here, unlike SQL Server, where schemas keep them apart.
        Dim nombre = t(i).Texto
        i += 1
        While i + 1 < t.Count AndAlso t(i).Clase = "."c AndAlso (t(i + 1).Clase = "I"c OrElse t(i + 1).Clase = "Q"c)
            nombre = t(i + 1).Texto
            i += 2
        End While
        Return nombre
    End Function

    Private Sub BuscarTablas(t As List(Of Token))
        For k = 0 To t.Count - 2
            If t(k).Clase = "I"c AndAlso (EsClave(t(k), "FROM") OrElse EsClave(t(k), "JOIN") OrElse EsClave(t(k), "UPDATE") OrElse
               EsClave(t(k), "INTO") OrElse (EsClave(t(k), "DELETE") AndAlso Not EsClave(t(k + 1), "FROM"))) Then
                Dim i = k + 1
                If t(i).Clase <> "I"c AndAlso t(i).Clase <> "Q"c Then Continue For
                Dim nombre = LeerNombre(t, i)
                If Not tablas.ContainsKey(nombre) Then tablas(nombre) = nombre
                If i < t.Count AndAlso EsClave(t(i), "AS") Then i += 1
                If i < t.Count AndAlso (t(i).Clase = "Q"c OrElse (t(i).Clase = "I"c AndAlso Not Claves.Contains(t(i).Texto))) Then
                    tablas(t(i).Texto) = nombre
                End If
            End If
        Next
    End Sub

    ' columns already asked for in this statement
    Private vistas As New Dictionary(Of String, List(Of (Nombre As String, Tipo As String)))(StringComparer.OrdinalIgnoreCase)

    Private Function Columnas(tabla As String) As List(Of (Nombre As String, Tipo As String))
        If columnasDe Is Nothing Then Return Nothing
        Dim cols As List(Of (Nombre As String, Tipo As String)) = Nothing
        If vistas.TryGetValue(tabla, cols) Then Return cols
        Try
            cols = columnasDe(tabla)
        Catch
            cols = Nothing
        End Try
        vistas(tabla) = cols
        Return cols
    End Function

    Private Shared Function TipoDeclarado(tipo As String) As Char
        If tipo Is Nothing Then Return "?"c
        Dim t = tipo.ToLowerInvariant()
        ' Every type that starts with "time" is treated as text, including timestamp, which in SQL
        ' Server is a binary row version and not a time.
        If t.Contains("char") OrElse t.Contains("text") OrElse t.Contains("xml") OrElse t.StartsWith("time") Then Return "T"c
        If t.Contains("date") Then Return "D"c
        If t.StartsWith("bit") Then Return "B"c
        If t.Contains("int") OrElse t.Contains("dec") OrElse t.Contains("num") OrElse t.Contains("float") OrElse
           t.Contains("real") OrElse t.Contains("money") Then Return "N"c
        Return "?"c
    End Function

    Private Function TipoColumna(tabla As String, columna As String) As Char
        Return TipoDeclarado(DeclaradoColumna(tabla, columna))
    End Function

    Private Function DeclaradoColumna(tabla As String, columna As String) As String
        Dim cols = Columnas(tabla)
        If cols Is Nothing Then Return Nothing
        For Each c In cols
            If String.Equals(c.Nombre, columna, StringComparison.OrdinalIgnoreCase) Then Return c.Tipo
        Next
        Return Nothing
    End Function

    ' type of a column reference: a.col or col (searched in the statement's tables)
    Private Function TipoReferencia(partes As List(Of String)) As Char
        Return TipoDeclarado(DeclaradoReferencia(partes))
    End Function

    Private Function DeclaradoReferencia(partes As List(Of String)) As String
        Dim col = partes(partes.Count - 1)
        If partes.Count > 1 Then
            Dim tabla As String = Nothing
            If tablas.TryGetValue(partes(partes.Count - 2), tabla) Then Return DeclaradoColumna(tabla, col)
            Return Nothing
        End If
        For Each tabla In New HashSet(Of String)(tablas.Values, StringComparer.OrdinalIgnoreCase)
            Dim tp = DeclaradoColumna(tabla, col)
            If TipoDeclarado(tp) <> "?"c Then Return tp
        Next
        Return Nothing
    End Function

    Private Function Fraccionaria(partes As List(Of String)) As Boolean
        Dim t = If(DeclaradoReferencia(partes), "").ToLowerInvariant()
        Return t.Contains("dec") OrElse t.Contains("num") OrElse t.Contains("float") OrElse t.Contains("real") OrElse t.Contains("money")
    End Function

End Class
