' Stand-in for Microsoft SQL Server: the engine's statement tree (a batch or a procedure body, parsed once).
Imports System.Collections.Generic

''' <summary>
''' Splits a token list into a tree of statements: Analizar reads top-level statements until the
''' tokens run out, Leer takes one statement and moves a shared index past it, and LeerHasta gathers
''' statements up to END for blocks and TRY/CATCH.
''' </summary>
Public Enum ClaseSentencia
    Bloque        ' BEGIN ... END, or a whole batch
    Si            ' IF
    Mientras      ' WHILE
    Intentar      ' BEGIN TRY ... END TRY BEGIN CATCH ... END CATCH
    Simple        ' any other statement, kept as tokens
End Enum

Public Class Sentencia
    Public Clase As ClaseSentencia
    Public Hijos As New List(Of Sentencia)       ' Bloque; Intentar: Hijos(0) try, Hijos(1) catch
    Public Condicion As List(Of Token)           ' Si / Mientras
    Public Entonces As Sentencia
    Public SiNo As Sentencia
    Public Toks As List(Of Token)                ' Simple
End Class

Public Module MotorSentencias

    Public Function Analizar(toks As List(Of Token)) As Sentencia
        Dim raiz As New Sentencia With {.Clase = ClaseSentencia.Bloque}
        Dim k As Integer = 0
        While k < toks.Count
            If toks(k).EsSimbolo(";") Then k += 1 : Continue While
            raiz.Hijos.Add(Leer(toks, k))
        End While
        Return raiz
    End Function

    Private Function Sub_(toks As List(Of Token), desde As Integer, hasta As Integer) As List(Of Token)
        Return toks.GetRange(desde, hasta - desde)
    End Function

    ''' <summary>Reads one statement at k and moves k past it.</summary>
    Private Function Leer(toks As List(Of Token), ByRef k As Integer) As Sentencia
        While k < toks.Count AndAlso toks(k).EsSimbolo(";") : k += 1 : End While
        If k >= toks.Count Then Throw New ErrorSql("Incorrect syntax near the end of the batch.", 102)
        Dim t As Token = toks(k)
        If t.Es("BEGIN") AndAlso k + 1 < toks.Count AndAlso (toks(k + 1).Es("TRY")) Then
            Dim s As New Sentencia With {.Clase = ClaseSentencia.Intentar}
            k += 2
            s.Hijos.Add(LeerHasta(toks, k, "TRY"))
            If k + 1 < toks.Count AndAlso toks(k).Es("BEGIN") AndAlso toks(k + 1).Es("CATCH") Then
                k += 2
                s.Hijos.Add(LeerHasta(toks, k, "CATCH"))
            Else
                ' An END TRY with no BEGIN CATCH after it gets an empty catch block here, while
                ' SQL Server rejects such a batch as a syntax error.
                s.Hijos.Add(New Sentencia With {.Clase = ClaseSentencia.Bloque})
            End If
            Return s
        End If
        If t.Es("BEGIN") AndAlso Not (k + 1 < toks.Count AndAlso (toks(k + 1).Es("TRAN") OrElse toks(k + 1).Es("TRANSACTION") OrElse toks(k + 1).Es("DISTRIBUTED"))) Then
            k += 1
            Return LeerHasta(toks, k, Nothing)
        End If
        If t.Es("IF") OrElse t.Es("WHILE") Then
            Dim s As New Sentencia With {.Clase = If(t.Es("IF"), ClaseSentencia.Si, ClaseSentencia.Mientras)}
            Dim j As Integer = k + 1
            Dim nivel As Integer = 0
            Dim casos As Integer = 0
            While j < toks.Count
                If toks(j).EsSimbolo("(") Then
                    nivel += 1
                ElseIf toks(j).EsSimbolo(")") Then
                    nivel -= 1
                ElseIf nivel = 0 AndAlso toks(j).Es("CASE") Then
                    casos += 1
                ElseIf nivel = 0 AndAlso casos > 0 AndAlso toks(j).Es("END") Then
                    casos -= 1
                ElseIf nivel = 0 AndAlso casos = 0 AndAlso EsInicio(toks, j) Then
                    Exit While
                End If
                j += 1
            End While
            s.Condicion = Sub_(toks, k + 1, j)
            k = j
            s.Entonces = Leer(toks, k)
            If s.Clase = ClaseSentencia.Si Then
                Dim m As Integer = k
                While m < toks.Count AndAlso toks(m).EsSimbolo(";") : m += 1 : End While
                If m < toks.Count AndAlso toks(m).Es("ELSE") Then
                    k = m + 1
                    s.SiNo = Leer(toks, k)
                End If
            End If
            Return s
        End If
        Dim fin As Integer = FinSentencia(toks, k)
        Dim simple As New Sentencia With {.Clase = ClaseSentencia.Simple, .Toks = Sub_(toks, k, fin)}
        k = fin
        Return simple
    End Function

    Private Function LeerHasta(toks As List(Of Token), ByRef k As Integer, cola As String) As Sentencia
        Dim b As New Sentencia With {.Clase = ClaseSentencia.Bloque}
        While True
            While k < toks.Count AndAlso toks(k).EsSimbolo(";") : k += 1 : End While
            If k >= toks.Count Then Throw New ErrorSql("Incorrect syntax: BEGIN without END.", 102)
            If toks(k).Es("END") Then
                k += 1
                If cola IsNot Nothing AndAlso k < toks.Count AndAlso toks(k).Es(cola) Then k += 1
                Return b
            End If
            b.Hijos.Add(Leer(toks, k))
        End While
        Return b
    End Function

End Module
