' Stand-in for Microsoft SQL Server (see Program.vb): the expression part of the T-SQL to SQLite translator.
Imports System.Collections.Generic
Imports System.Linq

Partial Public Class Traductor

    Private Const Ahora As String = "strftime('%Y-%m-%d %H:%M:%f','now','localtime')"

    ' translates a run of tokens (a statement, a clause or an expression); the type is known for a single expression
    Private Function Secuencia(t As List(Of Token)) As Pieza
        Dim p As New List(Of Pieza)
        Dim i = 0
        While i < t.Count
            Dim tk = t(i)
            Dim sigueParen = i + 1 < t.Count AndAlso t(i + 1).Clase = "("c
            Select Case tk.Clase
                Case "S"c
                    Dim l As New Pieza(Literal(tk.Texto), "L"c, "T"c)
                    l.Crudo = tk.Texto
                    p.Add(l) : i += 1
                Case "N"c
                    p.Add(New Pieza(tk.Texto, "E"c, "N"c)) : i += 1
                Case "V"c
                    If tk.Texto.Equals("@@IDENTITY", StringComparison.OrdinalIgnoreCase) Then
                        ' SQLite's last_insert_rowid() gives 0 when nothing has been inserted,
                        ' while SQL Server's @@IDENTITY is NULL when no identity value has been
                        ' generated.
                        p.Add(New Pieza("last_insert_rowid()", "E"c, "N"c))
                    ElseIf tk.Texto.Equals("@@ROWCOUNT", StringComparison.OrdinalIgnoreCase) Then
                        ' SQLite's changes() counts only rows touched by INSERT, UPDATE or DELETE,
                        ' while SQL Server's @@ROWCOUNT is also set by SELECT and other
                        ' statements.
                        p.Add(New Pieza("changes()", "E"c, "N"c))
                    Else
                        p.Add(New Pieza(tk.Texto, "V"c))
                    End If
                    i += 1
                Case ","c
                    p.Add(New Pieza(",", ","c)) : i += 1
                Case "O"c, "."c
                    p.Add(New Pieza(tk.Texto, "O"c)) : i += 1
                Case "("c
                    Dim f = Cierre(t, i)
                    Dim dentro = Secuencia(Rango(t, i + 1, f))
                    p.Add(New Pieza("(" & dentro.Texto & ")", "E"c, dentro.Tipo))
                    i = f + 1
                Case ")"c
                    ' A ")" is only reached here when it has no matching "(", and it is skipped
                    ' without error, while SQL Server rejects the statement.
                    i += 1
                Case Else
                    If tk.Clase = "I"c AndAlso Claves.Contains(tk.Texto) AndAlso
                       Not (sigueParen AndAlso (EsClave(tk, "LEFT") OrElse EsClave(tk, "RIGHT"))) Then
                        If EsClave(tk, "CASE") Then
                            Dim f = FinCase(t, i)
                            p.Add(TraducirCase(Rango(t, i + 1, f)))
                            i = f + 1
                        ElseIf EsClave(tk, "WITH") AndAlso sigueParen Then
                            ' The hint list is removed, so NOLOCK and other table hints have no
                            ' effect on the translated statement.
                            i = Cierre(t, i + 1) + 1      ' table hints: WITH (NOLOCK)
                        Else
                            p.Add(New Pieza(tk.Texto.ToUpperInvariant(), "K"c)) : i += 1
                        End If
                    ElseIf tk.Clase = "I"c AndAlso sigueParen Then
                        Dim f = Cierre(t, i + 1)
                        p.Add(Funcion(tk.Texto, Partir(t, i + 2, f)))
                        i = f + 1
                    ElseIf tk.Clase = "I"c AndAlso tk.Texto.Equals("CURRENT_TIMESTAMP", StringComparison.OrdinalIgnoreCase) Then
                        p.Add(New Pieza(Ahora, "E"c, "D"c)) : i += 1
                    Else
                        ' a name, maybe dotted: dbo.T, a.col, [x y].[z], a.*
                        Dim partes As New List(Of String)
                        Dim textos As New List(Of String)
                        partes.Add(tk.Texto)
                        textos.Add(If(tk.Clase = "Q"c, Citar(tk.Texto), NombreSql(tk.Texto)))
                        i += 1
                        While i + 1 < t.Count AndAlso t(i).Clase = "."c AndAlso
                              (t(i + 1).Clase = "I"c OrElse t(i + 1).Clase = "Q"c OrElse t(i + 1).Texto = "*")
                            partes.Add(t(i + 1).Texto)
                            textos.Add(If(t(i + 1).Clase = "Q"c, Citar(t(i + 1).Texto), If(t(i + 1).Texto = "*", "*", NombreSql(t(i + 1).Texto))))
                            i += 2
                        End While
                        ' drop database and schema prefixes (dbo.)
                        While partes.Count > 1 AndAlso (partes(0).Equals("dbo", StringComparison.OrdinalIgnoreCase) OrElse
                              (partes.Count > 2 AndAlso partes(1).Equals("dbo", StringComparison.OrdinalIgnoreCase)))
                            partes.RemoveAt(0) : textos.RemoveAt(0)
                        End While
                        If i < t.Count AndAlso t(i).Clase = "("c Then
                            Dim f = Cierre(t, i)
                            p.Add(Funcion(partes(partes.Count - 1), Partir(t, i + 1, f)))
                            i = f + 1
                        Else
                            p.Add(New Pieza(String.Join(".", textos), "C"c, TipoReferencia(partes)) With {.Fraccion = Fraccionaria(partes)})
                        End If
                    End If
            End Select
        End While

        Dim limite = QuitarTop(p)
        AliasTexto(p)
        AliasDeLista(p)
        Colaciones(p)
        Concatenaciones(p)
        Comparaciones(p)
        ColacionDeLista(p)

        Dim texto = String.Join(" ", p.Select(Function(x) x.Texto))
        If limite IsNot Nothing Then texto &= " LIMIT " & limite
        If p.Count >= 2 AndAlso p(0).Es("SELECT") AndAlso p(1).EsOperando AndAlso (p.Count = 2 OrElse p(2).Es("FROM")) Then
            Return New Pieza(texto, "E"c, p(1).Tipo)       ' scalar subquery: the type of its column
        End If
        If p.Count = 1 AndAlso p(0).EsOperando Then
            Dim r As New Pieza(texto, p(0).Clase, p(0).Tipo)
            r.Crudo = p(0).Crudo : r.Fraccion = p(0).Fraccion
            Return r
        End If
        Return New Pieza(texto, "E"c)
    End Function

    Private Shared Function FinCase(t As List(Of Token), i As Integer) As Integer
        Dim nivel = 0, casos = 0
        For k = i To t.Count - 1
            If t(k).Clase = "("c Then nivel += 1
            If t(k).Clase = ")"c Then nivel -= 1
            If nivel = 0 AndAlso EsClave(t(k), "CASE") Then casos += 1
            If nivel = 0 AndAlso EsClave(t(k), "END") Then
                casos -= 1
                If casos = 0 Then Return k
            End If
        Next
        Return t.Count
    End Function

    ' the tokens between CASE and END
    Private Function TraducirCase(t As List(Of Token)) As Pieza
        Dim partes As New List(Of (Palabra As String, Toks As List(Of Token)))
        Dim actual As New List(Of Token)
        Dim palabra = ""
        Dim nivel = 0, casos = 0
        For Each tk In t
            If tk.Clase = "("c Then nivel += 1
            If tk.Clase = ")"c Then nivel -= 1
            If nivel = 0 AndAlso EsClave(tk, "CASE") Then casos += 1
            If nivel = 0 AndAlso EsClave(tk, "END") Then casos -= 1
            If nivel = 0 AndAlso casos = 0 AndAlso (EsClave(tk, "WHEN") OrElse EsClave(tk, "THEN") OrElse EsClave(tk, "ELSE")) Then
                partes.Add((palabra, actual))
                palabra = tk.Texto.ToUpperInvariant()
                actual = New List(Of Token)
            Else
                actual.Add(tk)
            End If
        Next
        partes.Add((palabra, actual))
        Dim texto As New Text.StringBuilder("CASE")
        Dim tipo = "?"c
        Dim sujeto As Pieza = Nothing
        For Each seg In partes
            If seg.Palabra = "" AndAlso seg.Toks.Count = 0 Then Continue For
            Dim x = Secuencia(seg.Toks)
            If seg.Palabra = "" Then
                sujeto = x
                If x.Clase <> "C"c AndAlso x.Tipo <> "N"c AndAlso x.Tipo <> "D"c Then x.Texto &= " COLLATE NOCASE"
            ElseIf seg.Palabra = "WHEN" AndAlso sujeto IsNot Nothing Then
                Normalizar(x, sujeto.Tipo)
            ElseIf (seg.Palabra = "THEN" OrElse seg.Palabra = "ELSE") AndAlso tipo = "?"c Then
                tipo = x.Tipo
            End If
            If seg.Palabra <> "" Then texto.Append(" " & seg.Palabra)
            texto.Append(" " & x.Texto)
        Next
        texto.Append(" END")
        Return New Pieza(texto.ToString(), "E"c, tipo)
    End Function

    ' 'alias' after an expression or AS: a quoted name
    Private Shared Sub AliasTexto(p As List(Of Pieza))
        For k = 1 To p.Count - 1
            If p(k).Clase = "L"c AndAlso (p(k - 1).EsOperando OrElse p(k - 1).Es("AS")) Then
                p(k) = New Pieza(Citar(p(k).Crudo), "A"c)
            End If
        Next
    End Sub

    ' SELECT [DISTINCT] TOP n ... : removed; the caller appends LIMIT n
    Private Shared Function QuitarTop(p As List(Of Pieza)) As String
        Dim limite As String = Nothing
        Dim k = 0
        While k < p.Count
            If p(k).Es("TOP") AndAlso k + 1 < p.Count Then
                Dim n = p(k + 1).Texto
                Dim quitar = 2
                ' TOP n PERCENT adds no LIMIT for this TOP, so all rows come back instead of the
                ' requested share.
                If k + 2 < p.Count AndAlso p(k + 2).Es("PERCENT") Then quitar = 3 : n = Nothing
                ' WITH TIES is removed, so rows tied with the last row are cut off at n instead of
                ' being included as in SQL Server.
                If k + quitar + 1 < p.Count AndAlso p(k + quitar).Es("WITH") AndAlso p(k + quitar + 1).Es("TIES") Then quitar += 2
                p.RemoveRange(k, quitar)
                If limite Is Nothing AndAlso n IsNot Nothing Then limite = n
            Else
                k += 1
            End If
        End While
        Return limite
    End Function

    ' SELECT 'alias' = expr, Name = expr  ->  expr AS "alias"
    Private Shared Sub AliasDeLista(p As List(Of Pieza))
        Dim enLista = False, inicio = False
        Dim k = 0
        While k < p.Count
            Dim x = p(k)
            If x.Es("SELECT") Then
                enLista = True : inicio = True
            ElseIf x.Es("DISTINCT") OrElse x.Es("ALL") Then
            ElseIf x.Clase = "K"c AndAlso (x.Es("FROM") OrElse x.Es("WHERE") OrElse x.Es("INTO") OrElse x.Es("GROUP") OrElse
                   x.Es("ORDER") OrElse x.Es("UNION") OrElse x.Es("HAVING") OrElse x.Es("EXCEPT") OrElse x.Es("INTERSECT")) Then
                enLista = False
            ElseIf x.Clase = ","c Then
                inicio = enLista
            Else
                If enLista AndAlso inicio AndAlso (x.Clase = "L"c OrElse (x.Clase = "C"c AndAlso Not x.Texto.Contains("."))) AndAlso
                   k + 1 < p.Count AndAlso p(k + 1).Es("=") Then
                    Dim fin = k + 2
                    While fin < p.Count AndAlso p(fin).Clase <> ","c AndAlso Not (p(fin).Clase = "K"c AndAlso
                          (p(fin).Es("FROM") OrElse p(fin).Es("WHERE") OrElse p(fin).Es("INTO") OrElse p(fin).Es("GROUP") OrElse
                           p(fin).Es("ORDER") OrElse p(fin).Es("UNION") OrElse p(fin).Es("HAVING")))
                        fin += 1
                    End While
                    Dim nombre = If(x.Clase = "L"c, Citar(x.Crudo), x.Texto)
                    p.Insert(fin, New Pieza("AS", "K"c))
                    p.Insert(fin + 1, New Pieza(nombre, "A"c))
                    p.RemoveRange(k, 2)
                    k = fin
                    inicio = False
                    Continue While
                End If
                inicio = False
            End If
            k += 1
        End While
    End Sub

    ' x COLLATE name: a case-sensitive (_CS_) collation becomes a case-sensitive comparison
    Private Shared Sub Colaciones(p As List(Of Pieza))
        Dim k = 0
        While k < p.Count
            If p(k).Es("COLLATE") AndAlso k + 1 < p.Count Then
                ' Only case sensitivity is read from the collation name, and accent sensitivity
                ' and the rest of the name are ignored, unlike SQL Server collations.
                Dim sensible = p(k + 1).Texto.ToUpperInvariant().Contains("_CS")
                If sensible AndAlso k >= 2 AndAlso p(k - 1).Clase = "L"c AndAlso p(k - 2).Es("LIKE") Then
                    p(k - 2) = New Pieza("GLOB", "K"c)
                    p(k - 1) = New Pieza(Literal(PatronGlob(p(k - 1).Crudo)), "E"c, "T"c)
                    p.RemoveRange(k, 2)
                Else
                    ' SQLite's NOCASE folds only ASCII letters, so accented letters still compare
                    ' case-sensitively, unlike a case-insensitive SQL Server collation.
                    p(k + 1) = New Pieza(If(sensible, "BINARY", "NOCASE"), "A"c)
                    k += 2
                End If
            Else
                k += 1
            End If
        End While
    End Sub

    Private Shared Function PatronGlob(patron As String) As String
        Dim sb As New Text.StringBuilder
        For Each c In patron
            Select Case c
                Case "%"c : sb.Append("*"c)
                Case "_"c : sb.Append("?"c)
                ' A "[" becomes a literal bracket, so a SQL Server LIKE character class such as
                ' [a-c] matches only as literal text once it is turned into GLOB.
                Case "*"c, "?"c, "["c : sb.Append("[" & c & "]")
                Case Else : sb.Append(c)
            End Select
        Next
        Return sb.ToString()
    End Function

    Private Shared Function EsAritmetico(x As Pieza) As Boolean
        Return x.Clase = "O"c AndAlso (x.Texto = "+" OrElse x.Texto = "-" OrElse x.Texto = "*" OrElse x.Texto = "/" OrElse x.Texto = "%")
    End Function

    ' a + b: || when a side is text, + between numbers; each run becomes one piece
    Private Shared Sub Concatenaciones(p As List(Of Pieza))
        Dim k = 0
        While k < p.Count
            Dim inicioRun = p(k).EsOperando OrElse
                ((p(k).Texto = "-" OrElse p(k).Texto = "+") AndAlso p(k).Clase = "O"c AndAlso (k = 0 OrElse Not p(k - 1).EsOperando))
            If Not inicioRun Then k += 1 : Continue While
            Dim j = k
            Dim ops = 0
            ' operand (after unary signs), then (op operand)*
            Do
                While j < p.Count AndAlso p(j).Clase = "O"c AndAlso (p(j).Texto = "-" OrElse p(j).Texto = "+") : j += 1 : End While
                If j >= p.Count OrElse Not p(j).EsOperando Then Exit Do
                j += 1
                If j + 1 < p.Count AndAlso EsAritmetico(p(j)) AndAlso (p(j + 1).EsOperando OrElse p(j + 1).Texto = "-") Then
                    ops += 1
                    j += 1
                Else
                    Exit Do
                End If
            Loop
            Dim fin = Math.Min(j, p.Count)      ' exclusive
            If ops = 0 OrElse fin - k < 2 Then k = Math.Max(fin, k + 1) : Continue While
            Dim run = p.GetRange(k, fin - k)
            Dim hayTexto = run.Any(Function(x) x.EsOperando AndAlso x.Tipo = "T"c) AndAlso run.Any(Function(x) x.Clase = "O"c AndAlso x.Texto = "+")
            Dim nueva As Pieza
            If hayTexto Then
                Dim terminos As New List(Of String)
                Dim actual As New List(Of Pieza)
                For Each x In run.Concat({New Pieza("+", "O"c)})
                    If x.Clase = "O"c AndAlso x.Texto = "+" AndAlso actual.Count > 0 AndAlso actual.Last().EsOperando Then
                        terminos.Add(If(actual.Count = 1, actual(0).Texto, "(" & String.Join(" ", actual.Select(Function(y) y.Texto)) & ")"))
                        actual.Clear()
                    Else
                        actual.Add(x)
                    End If
                Next
                nueva = New Pieza(String.Join(" || ", terminos), "E"c, "T"c)
            ElseIf run.Count = 3 AndAlso run(0).Tipo = "D"c AndAlso run(2).Tipo = "N"c AndAlso (run(1).Texto = "+" OrElse run(1).Texto = "-") Then
                ' fecha + n, fecha - n: days
                nueva = New Pieza("tsql_dateadd('day', " & If(run(1).Texto = "-", "-", "") & "(" & run(2).Texto & "), " & run(0).Texto & ")", "E"c, "D"c)
            ElseIf run.Where(Function(x) x.Clase = "O"c).All(Function(x) x.Texto = "+") AndAlso run.First().EsOperando AndAlso
                   run.Where(Function(x) x.EsOperando).Any(Function(x) x.Tipo = "?"c) Then
                ' types unknown: decided on the values (text joins, numbers add)
                Dim suma = run(0).Texto
                For Each x In run.Skip(1).Where(Function(y) y.EsOperando)
                    suma = "tsql_suma(" & suma & ", " & x.Texto & ")"
                Next
                nueva = New Pieza(suma, "E"c)
            Else
                Dim tipo = "?"c
                If run.Where(Function(x) x.EsOperando).All(Function(x) x.Tipo = "N"c OrElse x.Tipo = "B"c) Then tipo = "N"c
                nueva = New Pieza(String.Join(" ", run.Select(Function(y) y.Texto)), "E"c, tipo)
            End If
            p.RemoveRange(k, fin - k)
            p.Insert(k, nueva)
            k += 1
        End While
    End Sub

    ' a text expression in a select list keeps the case-insensitive comparison of text columns (views, ORDER BY)
    Private Shared Sub ColacionDeLista(p As List(Of Pieza))
        Dim enLista = False, inicio = False
        For k = 0 To p.Count - 1
            Dim x = p(k)
            If x.Es("SELECT") OrElse (enLista AndAlso (x.Es("DISTINCT") OrElse x.Es("ALL"))) Then
                enLista = True : inicio = True
            ElseIf x.Clase = "K"c AndAlso (x.Es("FROM") OrElse x.Es("WHERE") OrElse x.Es("INTO") OrElse x.Es("GROUP") OrElse
                   x.Es("ORDER") OrElse x.Es("UNION") OrElse x.Es("HAVING") OrElse x.Es("EXCEPT") OrElse x.Es("INTERSECT")) Then
                enLista = False : inicio = False
            ElseIf x.Clase = ","c Then
                inicio = enLista
            Else
                If inicio AndAlso x.Clase = "E"c AndAlso x.Tipo = "T"c AndAlso
                   (k + 1 = p.Count OrElse p(k + 1).Clase = ","c OrElse p(k + 1).Clase = "A"c OrElse p(k + 1).Es("AS") OrElse
                    p(k + 1).Es("FROM") OrElse p(k + 1).Es("UNION") OrElse p(k + 1).Es("ORDER")) Then
                    x.Texto = "(" & x.Texto & ") COLLATE NOCASE"
                End If
                inicio = False
            End If
        Next
    End Sub

    ' literal meeting a date, bit or number column: the storage form ('' is 0 in a number, as in SQL Server)
    Private Shared Sub Normalizar(x As Pieza, tipo As Char)
        If tipo = "D"c Then
            If x.Clase = "L"c Then
                Dim f = FechaTexto(x.Crudo)
                If f IsNot Nothing Then x.Texto = Literal(f) : x.Tipo = "D"c
            ElseIf x.Clase = "V"c Then
                x.Texto = "tsql_fecha(" & x.Texto & ")" : x.Tipo = "D"c
            End If
        ElseIf tipo = "B"c AndAlso x.Clase = "L"c Then
            If x.Crudo.Equals("True", StringComparison.OrdinalIgnoreCase) Then x.Texto = "1"
            If x.Crudo.Equals("False", StringComparison.OrdinalIgnoreCase) Then x.Texto = "0"
        ElseIf tipo = "N"c AndAlso x.Clase = "L"c AndAlso x.Crudo.Trim() = "" Then
            x.Texto = "0" : x.Tipo = "N"c
        ElseIf tipo = "?"c AndAlso x.Clase = "L"c AndAlso FechaClara(x.Crudo) Then
            Dim f = FechaTexto(x.Crudo)
            If f IsNot Nothing Then x.Texto = Literal(f) : x.Tipo = "D"c
        End If
    End Sub

    ' a literal that can only be a date: dd/MM/yyyy..., or yyyyMMdd / yyyy-MM-dd with a time
    Private Shared Function FechaClara(s As String) As Boolean
        Return (s.Contains("/") OrElse (s.Contains(":") AndAlso Char.IsDigit(s(0)))) AndAlso FechaTexto(s) IsNot Nothing
    End Function

    Private Shared Function EsComparacion(x As Pieza) As Boolean
        Return x.Clase = "O"c AndAlso (x.Texto = "=" OrElse x.Texto = "<>" OrElse x.Texto = "!=" OrElse x.Texto = "<" OrElse
                                      x.Texto = ">" OrElse x.Texto = "<=" OrElse x.Texto = ">=")
    End Function

    ' =, <>, <, >, BETWEEN, IN: dates meet dates, text compares case-insensitively
    Private Shared Sub Comparaciones(p As List(Of Pieza))
        For k = 1 To p.Count - 2
            If EsComparacion(p(k)) AndAlso p(k - 1).EsOperando AndAlso p(k + 1).EsOperando Then
                Dim a = p(k - 1), b = p(k + 1)
                Dim ta = a.Tipo, tb = b.Tipo
                Normalizar(b, ta)
                Normalizar(a, tb)
                If a.Clase <> "C"c AndAlso b.Clase <> "C"c AndAlso a.Tipo <> "N"c AndAlso b.Tipo <> "N"c AndAlso
                   a.Tipo <> "D"c AndAlso b.Tipo <> "D"c AndAlso (a.Tipo = "T"c OrElse b.Tipo = "T"c) Then
                    b.Texto &= " COLLATE NOCASE"
                End If
            ElseIf p(k).Es("BETWEEN") AndAlso k + 3 < p.Count AndAlso p(k + 2).Es("AND") Then
                Dim x = If(p(k - 1).Es("NOT") AndAlso k >= 2, p(k - 2), p(k - 1))
                If x.Tipo = "?"c AndAlso p(k + 1).Clase = "L"c AndAlso p(k + 3).Clase = "L"c AndAlso
                   FechaTexto(p(k + 1).Crudo) IsNot Nothing AndAlso FechaTexto(p(k + 3).Crudo) IsNot Nothing AndAlso
                   (FechaClara(p(k + 1).Crudo) OrElse FechaClara(p(k + 3).Crudo)) Then
                    ' 'yyyyMMdd' AND 'yyyyMMdd 23:59:59': both dates
                    Normalizar(p(k + 1), "D"c)
                    Normalizar(p(k + 3), "D"c)
                End If
                Normalizar(p(k + 1), x.Tipo)
                Normalizar(p(k + 3), x.Tipo)
            ElseIf p(k).Es("IN") Then
                Dim x = If(p(k - 1).Es("NOT") AndAlso k >= 2, p(k - 2), p(k - 1))
                If x.EsOperando AndAlso x.Clase <> "C"c AndAlso x.Tipo <> "N"c AndAlso x.Tipo <> "D"c Then x.Texto &= " COLLATE NOCASE"
            End If
        Next
    End Sub

End Class
