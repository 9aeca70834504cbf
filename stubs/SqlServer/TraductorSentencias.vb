' Stand-in for Microsoft SQL Server (see Program.vb): INSERT, UPDATE and DELETE of the T-SQL to SQLite translator.
Imports System.Collections.Generic
Imports System.Linq

Partial Public Class Traductor

    Private Shared Function NombreSql(nombre As String) As String
        For Each c In nombre
            If Not (Char.IsLetterOrDigit(c) OrElse c = "_"c) Then Return Citar(nombre)
        Next
        Return nombre
    End Function

    ' first top-level token at or after desde that is one of the keywords; t.Count if none
    Private Shared Function Buscar(t As List(Of Token), desde As Integer, ParamArray palabras As String()) As Integer
        Dim nivel = 0
        For k = desde To t.Count - 1
            If t(k).Clase = "("c Then nivel += 1
            If t(k).Clase = ")"c Then nivel -= 1
            If nivel = 0 AndAlso t(k).Clase = "I"c AndAlso palabras.Any(Function(p) EsClave(t(k), p)) Then Return k
        Next
        Return t.Count
    End Function

    Private Shared Function Insertable(tipo As String) As Boolean
        Return Not String.IsNullOrEmpty(tipo) AndAlso Not tipo.ToLowerInvariant().Contains("identity")
    End Function

    Private Function TraducirInsert(t As List(Of Token)) As String
        Dim i = 1
        If i < t.Count AndAlso EsClave(t(i), "INTO") Then i += 1
        Dim tabla = LeerNombre(t, i)
        Dim cols = Columnas(tabla)
        Dim nombres As New List(Of String)
        If i < t.Count AndAlso t(i).Clase = "("c AndAlso i + 1 < t.Count AndAlso Not EsClave(t(i + 1), "SELECT") Then
            Dim f = Cierre(t, i)
            For Each c In Partir(t, i + 1, f)
                Dim k = 0
                If c.Count > 0 Then nombres.Add(LeerNombre(c, k))
            Next
            i = f + 1
        ElseIf cols IsNot Nothing AndAlso i < t.Count AndAlso (EsClave(t(i), "VALUES") OrElse EsClave(t(i), "SELECT")) AndAlso
               cols.Any(Function(c) Not Insertable(c.Tipo)) Then
            ' a positional INSERT skips the identity and computed (no type) columns, as in SQL Server
            nombres = cols.Where(Function(c) Insertable(c.Tipo)).Select(Function(c) c.Nombre).ToList()
        End If
        Dim tipos As New List(Of Char)
        If cols IsNot Nothing Then
            If nombres.Count > 0 Then
                For Each n In nombres : tipos.Add(TipoColumna(tabla, n)) : Next
            Else
                For Each c In cols : tipos.Add(TipoDeclarado(c.Tipo)) : Next
            End If
        End If
        Dim r = "INSERT INTO " & NombreSql(tabla)
        If nombres.Count > 0 Then r &= " (" & String.Join(", ", nombres.Select(Function(n) NombreSql(n))) & ")"
        If i < t.Count AndAlso EsClave(t(i), "VALUES") Then
            Dim filas As New List(Of String)
            i += 1
            While i < t.Count
                If t(i).Clase = "("c Then
                    Dim f = Cierre(t, i)
                    Dim valores As New List(Of String)
                    Dim k = 0
                    For Each v In Partir(t, i + 1, f)
                        Dim x = Secuencia(v)
                        Normalizar(x, If(k < tipos.Count, tipos(k), "?"c))
                        valores.Add(x.Texto)
                        k += 1
                    Next
                    filas.Add("(" & String.Join(", ", valores) & ")")
                    i = f + 1
                Else
                    i += 1
                End If
            End While
            Return r & " VALUES " & String.Join(", ", filas)
        End If
        Return r & " " & Secuencia(Rango(t, i, t.Count)).Texto
    End Function

    Private Function TraducirUpdate(t As List(Of Token)) As String
        Dim i = 1
        ' The TOP (n) clause is skipped and its count dropped, so every matching row is updated,
        ' unlike SQL Server, which updates at most n rows.
        If i < t.Count AndAlso EsClave(t(i), "TOP") Then i = Cierre(t, i + 1) + 1
        Dim objetivo = LeerNombre(t, i)
        Dim tabla As String = Nothing
        If Not tablas.TryGetValue(objetivo, tabla) Then tabla = objetivo
        If i < t.Count AndAlso EsClave(t(i), "SET") Then i += 1
        Dim posFrom = Buscar(t, i, "FROM")
        Dim posWhere = Buscar(t, i, "WHERE")
        Dim finSet = Math.Min(posFrom, posWhere)
        Dim asignaciones As New List(Of String)
        For Each a In Partir(t, i, finSet)
            Dim igual = a.FindIndex(Function(y) y.Clase = "O"c AndAlso y.Texto = "=")
            If igual < 0 Then Continue For
            Dim k = 0
            Dim columna = LeerNombre(a, k)
            Dim x = Secuencia(Rango(a, igual + 1, a.Count))
            If igual > 0 AndAlso a(igual - 1).Clase = "O"c Then
                ' SET col += x
                x = Secuencia(Rango(a, 0, igual - 1).Concat({a(igual - 1), New Token("("c, "(")}).Concat(Rango(a, igual + 1, a.Count)).Concat({New Token(")"c, ")")}).ToList())
            End If
            Normalizar(x, TipoColumna(tabla, columna))
            asignaciones.Add(NombreSql(columna) & " = " & x.Texto)
        Next
        Dim r = "UPDATE " & NombreSql(tabla)
        If Not String.Equals(tabla, objetivo, StringComparison.OrdinalIgnoreCase) Then r &= " AS " & NombreSql(objetivo)
        r &= " SET " & String.Join(", ", asignaciones)
        Dim condiciones As New List(Of String)
        If posFrom < posWhere Then
            Dim desde = Rango(t, posFrom + 1, posWhere)
            Dim resto = QuitarObjetivo(desde, objetivo, condiciones)
            If resto.Count > 0 Then r &= " FROM " & Secuencia(resto).Texto
        End If
        If posWhere < t.Count Then condiciones.Add(Secuencia(Rango(t, posWhere + 1, t.Count)).Texto)
        If condiciones.Count > 0 Then r &= " WHERE " & String.Join(" AND ", condiciones.Select(Function(c) "(" & c & ")"))
        Return r
    End Function

    ' the FROM of an UPDATE/DELETE without its target table: "t JOIN x ON c ..." -> "x ...", c goes to the WHERE
    Private Function QuitarObjetivo(desde As List(Of Token), objetivo As String, condiciones As List(Of String)) As List(Of Token)
        If desde.Count = 0 Then Return desde
        Dim i = 0
        Dim nombre = LeerNombre(desde, i)
        Dim aliasDe = nombre
        If i < desde.Count AndAlso EsClave(desde(i), "AS") Then i += 1
        If i < desde.Count AndAlso (desde(i).Clase = "Q"c OrElse (desde(i).Clase = "I"c AndAlso Not Claves.Contains(desde(i).Texto))) Then
            aliasDe = desde(i).Texto : i += 1
        End If
        If Not String.Equals(aliasDe, objetivo, StringComparison.OrdinalIgnoreCase) AndAlso
           Not String.Equals(nombre, objetivo, StringComparison.OrdinalIgnoreCase) Then Return desde
        If i >= desde.Count Then Return New List(Of Token)
        If desde(i).Clase = ","c Then Return Rango(desde, i + 1, desde.Count)
        ' [INNER] JOIN x ON cond [next joins]
        Dim j = i
        While j < desde.Count AndAlso Not EsClave(desde(j), "JOIN") : j += 1 : End While
        Dim enOn = Buscar(desde, j, "ON")
        Dim siguiente = Buscar(desde, enOn, "JOIN", "INNER", "LEFT", "RIGHT", "FULL", "CROSS")
        Dim r = Rango(desde, j + 1, enOn)
        If enOn < desde.Count Then condiciones.Add(Secuencia(Rango(desde, enOn + 1, siguiente)).Texto)
        r.AddRange(Rango(desde, siguiente, desde.Count))
        Return r
    End Function

    Private Function TraducirDelete(t As List(Of Token)) As String
        Dim i = 1
        ' TOP (n) is skipped here too, so every matching row is deleted, where SQL Server stops
        ' after n rows.
        If i < t.Count AndAlso EsClave(t(i), "TOP") Then i = Cierre(t, i + 1) + 1
        If i < t.Count AndAlso EsClave(t(i), "FROM") Then i += 1
        Dim objetivo = LeerNombre(t, i)
        Dim tabla As String = Nothing
        If Not tablas.TryGetValue(objetivo, tabla) Then tabla = objetivo
        If i < t.Count AndAlso EsClave(t(i), "FROM") Then
            ' DELETE t FROM t JOIN ... WHERE ...
            Return "DELETE FROM " & NombreSql(tabla) & " WHERE rowid IN (SELECT " & NombreSql(objetivo) & ".rowid " &
                   Secuencia(Rango(t, i, t.Count)).Texto & ")"
        End If
        Return "DELETE FROM " & NombreSql(tabla) & " " & Secuencia(Rango(t, i, t.Count)).Texto
    End Function

End Class
