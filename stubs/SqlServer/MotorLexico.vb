' Stand-in for Microsoft SQL Server: the engine's reader of T-SQL text (tokens, statement boundaries).
Imports System.Collections.Generic
Imports System.Text

Public Enum ClaseToken
    Palabra      ' identifier or keyword ([x] and "x" too, #temp too)
    Cadena       ' 'text' or N'text'
    Numero
    Variable     ' @x
    Sistema      ' @@x
    Simbolo
End Enum

Public Class Token
    Public Clase As ClaseToken
    Public Texto As String          ' as written in the source
    Public Valor As String          ' word without brackets / string without quotes
    Public Inicio As Integer
    Public EspacioAntes As Boolean

    Public Function Es(palabra As String) As Boolean
        Return Clase = ClaseToken.Palabra AndAlso String.Equals(Valor, palabra, StringComparison.OrdinalIgnoreCase) AndAlso Texto(0) <> "["c AndAlso Texto(0) <> """"c
    End Function

    Public Function EsSimbolo(s As String) As Boolean
        Return Clase = ClaseToken.Simbolo AndAlso Texto = s
    End Function

    Public Overrides Function ToString() As String
        Return Texto
    End Function
End Class

Public Module MotorLexico

    Private Function EsLetra(c As Char) As Boolean
        Return Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse c = "$"c OrElse c = "#"c
    End Function

    Public Function Tokenizar(sql As String) As List(Of Token)
        Dim lista As New List(Of Token)
        Dim i As Integer = 0
        Dim n As Integer = sql.Length
        Dim espacio As Boolean = False
        While i < n
            Dim c As Char = sql(i)
            If Char.IsWhiteSpace(c) Then
                espacio = True : i += 1 : Continue While
            End If
            If c = "-"c AndAlso i + 1 < n AndAlso sql(i + 1) = "-"c Then
                While i < n AndAlso sql(i) <> vbLf : i += 1 : End While
                espacio = True : Continue While
            End If
            If c = "/"c AndAlso i + 1 < n AndAlso sql(i + 1) = "*"c Then
                Dim nivel As Integer = 1
                i += 2
                ' An unclosed block comment here just runs to the end of the text with no error,
                ' while SQL Server rejects it with error 113, missing end comment mark.
                While i < n AndAlso nivel > 0
                    If sql(i) = "/"c AndAlso i + 1 < n AndAlso sql(i + 1) = "*"c Then
                        nivel += 1 : i += 2
                    ElseIf sql(i) = "*"c AndAlso i + 1 < n AndAlso sql(i + 1) = "/"c Then
                        nivel -= 1 : i += 2
                    Else
                        i += 1
                    End If
                End While
                espacio = True : Continue While
            End If
            Dim t As New Token With {.Inicio = i, .EspacioAntes = espacio}
            espacio = False
            Dim j As Integer = i
            If c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso i + 1 < n AndAlso sql(i + 1) = "'"c) Then
                If c <> "'"c Then j += 1
                j += 1
                Dim sb As New StringBuilder
                While j < n
                    If sql(j) = "'"c Then
                        If j + 1 < n AndAlso sql(j + 1) = "'"c Then
                            sb.Append("'"c) : j += 2 : Continue While
                        End If
                        Exit While
                    End If
                    sb.Append(sql(j)) : j += 1
                End While
                If j >= n Then Throw New ErrorSql("Unclosed quotation mark after the character string '" & sb.ToString() & "'.", 105)
                j += 1
                t.Clase = ClaseToken.Cadena : t.Valor = sb.ToString()
            ElseIf c = "["c Then
                ' Taking the first ']' as the end differs from SQL Server, where a doubled ']]'
                ' inside brackets stands for one ']' and does not close the identifier.
                j = sql.IndexOf("]"c, i + 1)
                If j < 0 Then Throw New ErrorSql("Unclosed bracket in identifier.", 105)
                t.Valor = sql.Substring(i + 1, j - i - 1)
                j += 1
                t.Clase = ClaseToken.Palabra
            ElseIf c = """"c Then
                ' A double-quoted run is always an identifier in this stub, and a doubled '""' is
                ' not read as an escape; in SQL Server it is an identifier only while
                ' QUOTED_IDENTIFIER is ON and is a string literal otherwise.
                j = sql.IndexOf(""""c, i + 1)
                If j < 0 Then Throw New ErrorSql("Unclosed quoted identifier.", 105)
                t.Valor = sql.Substring(i + 1, j - i - 1)
                j += 1
                t.Clase = ClaseToken.Palabra
            ElseIf c = "@"c Then
                j = i + 1
                Dim glob As Boolean = j < n AndAlso sql(j) = "@"c
                If glob Then j += 1
                While j < n AndAlso EsLetra(sql(j)) : j += 1 : End While
                t.Clase = If(glob, ClaseToken.Sistema, ClaseToken.Variable)
                t.Valor = sql.Substring(i, j - i)
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < n AndAlso Char.IsDigit(sql(i + 1))) Then
                If c = "0"c AndAlso i + 1 < n AndAlso (sql(i + 1) = "x"c OrElse sql(i + 1) = "X"c) Then
                    j = i + 2
                    While j < n AndAlso Uri.IsHexDigit(sql(j)) : j += 1 : End While
                Else
                    While j < n AndAlso (Char.IsDigit(sql(j)) OrElse sql(j) = "."c) : j += 1 : End While
                    If j < n AndAlso (sql(j) = "e"c OrElse sql(j) = "E"c) AndAlso j + 1 < n AndAlso (Char.IsDigit(sql(j + 1)) OrElse ((sql(j + 1) = "-"c OrElse sql(j + 1) = "+"c) AndAlso j + 2 < n AndAlso Char.IsDigit(sql(j + 2)))) Then
                        j += 2
                        While j < n AndAlso Char.IsDigit(sql(j)) : j += 1 : End While
                    End If
                End If
                t.Clase = ClaseToken.Numero
                t.Valor = sql.Substring(i, j - i)
            ElseIf EsLetra(c) Then
                ' '@' does not continue a word here, so 'a@b' splits into a word and a variable,
                ' while SQL Server allows '@' after the first character of a regular identifier.
                While j < n AndAlso EsLetra(sql(j)) : j += 1 : End While
                t.Clase = ClaseToken.Palabra
                t.Valor = sql.Substring(i, j - i)
            Else
                j = i + 1
                If j < n Then
                    Dim dos As String = sql.Substring(i, 2)
                    ' Only '+=' and '-=' are joined as compound assignments; SQL Server also has
                    ' '*=', '/=', '%=', '&=', '^=' and '|=', which this stub splits into two
                    ' symbols.
                    If dos = "<=" OrElse dos = ">=" OrElse dos = "<>" OrElse dos = "!=" OrElse dos = "+=" OrElse dos = "-=" OrElse dos = "!<" OrElse dos = "!>" OrElse dos = "||" Then j = i + 2
                End If
                t.Clase = ClaseToken.Simbolo
                t.Valor = sql.Substring(i, j - i)
            End If
            t.Texto = sql.Substring(i, j - i)
            lista.Add(t)
            i = j
        End While
        Return lista
    End Function

    ''' <summary>Text of tokens [desde, hasta) with a single space where the source had space or a comment.</summary>
    Public Function Unir(toks As List(Of Token), desde As Integer, hasta As Integer) As String
        Dim sb As New StringBuilder
        For k As Integer = desde To hasta - 1
            If k > desde AndAlso toks(k).EspacioAntes Then sb.Append(" "c)
            sb.Append(toks(k).Texto)
        Next
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' GO is counted as a statement start here, but in SQL Server it is not a T-SQL statement:
    ''' client tools such as sqlcmd split batches on it, and the server itself rejects it as a
    ''' syntax error.
    ''' </summary>
    Private ReadOnly Inicios As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "SELECT", "INSERT", "UPDATE", "DELETE", "DECLARE", "SET", "IF", "ELSE", "WHILE", "BEGIN", "END", "RETURN",
        "EXEC", "EXECUTE", "PRINT", "CREATE", "DROP", "ALTER", "TRUNCATE", "RAISERROR", "COMMIT", "ROLLBACK",
        "BREAK", "CONTINUE", "THROW", "USE", "GO", "WITH", "MERGE"}

    ''' <summary>True when token k starts a statement (at nesting depth 0).</summary>
    Public Function EsInicio(toks As List(Of Token), k As Integer) As Boolean
        Dim t As Token = toks(k)
        If t.Clase <> ClaseToken.Palabra OrElse t.Texto(0) = "["c OrElse t.Texto(0) = """"c Then Return False
        If Not Inicios.Contains(t.Valor) Then Return False
        If t.Es("WITH") Then
            ' only a common table expression: WITH name AS ( / WITH name (cols) AS
            Return k + 2 < toks.Count AndAlso toks(k + 1).Clase = ClaseToken.Palabra AndAlso (toks(k + 2).Es("AS") OrElse toks(k + 2).EsSimbolo("("))
        End If
        If k > 0 AndAlso toks(k - 1).EsSimbolo(".") Then Return False
        Return True
    End Function

    ''' <summary>End (exclusive) of the simple statement that starts at token k.</summary>
    Public Function FinSentencia(toks As List(Of Token), k As Integer) As Integer
        Dim primero As Token = toks(k)
        Dim nivel As Integer = 0
        Dim casos As Integer = 0
        Dim tomoSelect As Boolean = False   ' INSERT ... SELECT / VALUES / EXEC
        Dim tomoSet As Boolean = False      ' UPDATE ... SET
        Dim j As Integer = k + 1
        ' CREATE VIEW/PROCEDURE/FUNCTION/TRIGGER takes the rest of the batch
        If primero.Es("CREATE") OrElse primero.Es("ALTER") Then
            Dim m As Integer = k + 1
            If m < toks.Count AndAlso toks(m).Es("OR") Then m += 2
            If m < toks.Count AndAlso (toks(m).Es("VIEW") OrElse toks(m).Es("PROCEDURE") OrElse toks(m).Es("PROC") OrElse toks(m).Es("FUNCTION") OrElse toks(m).Es("TRIGGER")) Then Return toks.Count
        End If
        If primero.Es("WITH") Then tomoSelect = False
        While j < toks.Count
            Dim t As Token = toks(j)
            If t.Clase = ClaseToken.Simbolo Then
                If t.Texto = "(" Then
                    nivel += 1
                ElseIf t.Texto = ")" Then
                    nivel -= 1
                ElseIf t.Texto = ";" AndAlso nivel <= 0 Then
                    Return j
                End If
            ElseIf t.Clase = ClaseToken.Palabra AndAlso nivel <= 0 Then
                If t.Es("CASE") Then
                    casos += 1
                ElseIf t.Es("END") AndAlso casos > 0 Then
                    casos -= 1
                ElseIf casos = 0 AndAlso EsInicio(toks, j) Then
                    Dim sigue As Boolean = False
                    If t.Es("SELECT") Then
                        Dim p As Token = toks(j - 1)
                        If p.Es("UNION") OrElse p.Es("ALL") OrElse p.Es("EXCEPT") OrElse p.Es("INTERSECT") Then sigue = True
                        If (primero.Es("INSERT") OrElse primero.Es("WITH")) AndAlso Not tomoSelect Then sigue = True : tomoSelect = True
                    ElseIf (t.Es("EXEC") OrElse t.Es("EXECUTE")) AndAlso primero.Es("INSERT") AndAlso Not tomoSelect Then
                        sigue = True : tomoSelect = True
                    ElseIf t.Es("SET") AndAlso primero.Es("UPDATE") AndAlso Not tomoSet Then
                        sigue = True : tomoSet = True
                    ElseIf (t.Es("INSERT") OrElse t.Es("UPDATE") OrElse t.Es("DELETE")) AndAlso primero.Es("WITH") AndAlso Not tomoSelect Then
                        sigue = True : tomoSelect = True
                    End If
                    If Not sigue Then Return j
                ElseIf t.Es("VALUES") AndAlso primero.Es("INSERT") Then
                    tomoSelect = True
                End If
            End If
            j += 1
        End While
        Return j
    End Function

    ''' <summary>Splits tokens [desde, hasta) on commas at depth 0.</summary>
    Public Function PartirComas(toks As List(Of Token), desde As Integer, hasta As Integer) As List(Of (Desde As Integer, Hasta As Integer))
        Dim partes As New List(Of (Desde As Integer, Hasta As Integer))
        Dim nivel As Integer = 0
        Dim ini As Integer = desde
        For k As Integer = desde To hasta - 1
            Dim t As Token = toks(k)
            If t.EsSimbolo("(") Then
                nivel += 1
            ElseIf t.EsSimbolo(")") Then
                nivel -= 1
            ElseIf t.EsSimbolo(",") AndAlso nivel = 0 Then
                partes.Add((ini, k)) : ini = k + 1
            End If
        Next
        If hasta > ini Then partes.Add((ini, hasta))
        Return partes
    End Function

    ''' <summary>Index of the parenthesis that closes the one at k.</summary>
    Public Function CierreDe(toks As List(Of Token), k As Integer) As Integer
        Dim nivel As Integer = 0
        For j As Integer = k To toks.Count - 1
            If toks(j).EsSimbolo("(") Then
                nivel += 1
            ElseIf toks(j).EsSimbolo(")") Then
                nivel -= 1
                If nivel = 0 Then Return j
            End If
        Next
        Throw New ErrorSql("Incorrect syntax: missing ')'.", 102)
    End Function

End Module
