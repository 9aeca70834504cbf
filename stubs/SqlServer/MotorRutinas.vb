' Stand-in for Microsoft SQL Server: stored procedures and scalar functions, kept as text in the database
' (table motor_rutinas) and interpreted when called.
Imports System.Collections.Generic
Imports System.Linq
Imports Microsoft.Data.Sqlite

Public Class ParametroRutina
    Public Nombre As String          ' with @
    Public Tipo As String
    Public Defecto As List(Of Token) ' Nothing when the parameter has no default
    Public Salida As Boolean
    Public TipoTabla As String       ' a table-valued parameter: its table type
End Class

Public Class Rutina
    Public Nombre As String
    Public EsFuncion As Boolean
    Public TipoRetorno As String
    Public Parametros As New List(Of ParametroRutina)
    Public Cuerpo As Sentencia

    Public Function Parametro(nombre As String, posicion As Integer) As ParametroRutina
        If nombre <> "" Then
            Dim n As String = If(nombre.StartsWith("@"), nombre, "@" & nombre)
            Return Parametros.FirstOrDefault(Function(p) p.Nombre.Equals(n, StringComparison.OrdinalIgnoreCase))
        End If
        If posicion >= 0 AndAlso posicion < Parametros.Count Then Return Parametros(posicion)
        Return Nothing
    End Function
End Class

Public Class Argumento
    Public Nombre As String = ""     ' "@p" when passed by name
    Public Valor As Object           ' internal value, or List(Of Object()) for a table-valued parameter
    Public Salida As Boolean
    Public Destino As String         ' caller's variable that takes an OUTPUT value
End Class

Partial Public Class Motor

    Private ReadOnly rutinas As New Dictionary(Of String, Rutina)(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly textosRutina As New Dictionary(Of String, (Clase As String, Texto As String))(StringComparer.OrdinalIgnoreCase)
    Private profundidad As Integer

    Private Function BuscarRutina(nombre As String) As Rutina
        nombre = nombre.Trim()
        Dim k As Integer = 0
        Dim toks As List(Of Token) = Tokenizar(nombre)
        Dim n As String = LeerNombre(toks, k)
        If n IsNot Nothing Then nombre = n
        Dim r As Rutina = Nothing
        If rutinas.TryGetValue(nombre, r) Then Return r
        Dim def As (Clase As String, Texto As String) = Nothing
        If Not textosRutina.TryGetValue(nombre, def) OrElse def.Clase = "TT" Then Return Nothing
        r = LeerRutina(Tokenizar(def.Texto))
        rutinas(nombre) = r
        Return r
    End Function

    ''' <summary>Parses CREATE PROC[EDURE]/FUNCTION name params [RETURNS type] AS body.</summary>
    Private Function LeerRutina(toks As List(Of Token)) As Rutina
        Dim k As Integer = 1
        If toks(k).Es("OR") Then k += 2
        Dim r As New Rutina With {.EsFuncion = toks(k).Es("FUNCTION")}
        k += 1
        r.Nombre = LeerNombre(toks, k)
        ' parameter list: up to AS (procedure) or RETURNS (function), parentheses optional for a procedure
        Dim fin As Integer = k
        While fin < toks.Count AndAlso Not ((toks(fin).Es("AS") OrElse toks(fin).Es("RETURNS") OrElse toks(fin).Es("WITH")) AndAlso ProfundidadEn(toks, k, fin) = 0)
            fin += 1
        End While
        Dim desde As Integer = k, hasta As Integer = fin
        If desde < hasta AndAlso toks(desde).EsSimbolo("(") AndAlso CierreDe(toks, desde) = hasta - 1 Then desde += 1 : hasta -= 1
        For Each parte In PartirComas(toks, desde, hasta)
            If parte.Hasta <= parte.Desde Then Continue For
            Dim p As New ParametroRutina With {.Nombre = toks(parte.Desde).Valor}
            Dim j As Integer = parte.Desde + 1
            If j < parte.Hasta AndAlso toks(j).Es("AS") Then j += 1
            Dim ti As Integer = j
            While j < parte.Hasta AndAlso Not (toks(j).EsSimbolo("=") OrElse toks(j).Es("OUTPUT") OrElse toks(j).Es("OUT") OrElse toks(j).Es("READONLY") OrElse toks(j).Es("VARYING"))
                j += 1
            End While
            p.Tipo = TextoTipo(toks, ti, j)
            While j < parte.Hasta
                If toks(j).EsSimbolo("=") Then
                    Dim d As Integer = j + 1
                    j = d
                    While j < parte.Hasta AndAlso Not (toks(j).Es("OUTPUT") OrElse toks(j).Es("OUT") OrElse toks(j).Es("READONLY"))
                        j += 1
                    End While
                    p.Defecto = toks.GetRange(d, j - d)
                    Continue While
                End If
                If toks(j).Es("OUTPUT") OrElse toks(j).Es("OUT") Then p.Salida = True
                j += 1
            End While
            Dim tt As (Clase As String, Texto As String) = Nothing
            If textosRutina.TryGetValue(TipoBase(p.Tipo), tt) AndAlso tt.Clase = "TT" Then p.TipoTabla = TipoBase(p.Tipo)
            r.Parametros.Add(p)
        Next
        k = fin
        If k < toks.Count AndAlso toks(k).Es("RETURNS") Then
            Dim ti As Integer = k + 1
            k = ti
            While k < toks.Count AndAlso Not (toks(k).Es("AS") OrElse toks(k).Es("WITH") OrElse toks(k).Es("BEGIN")) : k += 1 : End While
            r.TipoRetorno = TextoTipo(toks, ti, k)
        End If
        If k < toks.Count AndAlso toks(k).Es("WITH") Then
            k += 1
            While k < toks.Count AndAlso Not toks(k).Es("AS") AndAlso Not toks(k).Es("BEGIN") : k += 1 : End While
        End If
        If k < toks.Count AndAlso toks(k).Es("AS") Then k += 1
        r.Cuerpo = Analizar(toks.GetRange(k, toks.Count - k))
        Return r
    End Function

    Private Shared Function ProfundidadEn(toks As List(Of Token), desde As Integer, hasta As Integer) As Integer
        Dim n As Integer = 0
        For j As Integer = desde To hasta - 1
            If toks(j).EsSimbolo("(") Then n += 1
            If toks(j).EsSimbolo(")") Then n -= 1
        Next
        Return n
    End Function

    ''' <summary>A type as text without schema or brackets: "decimal(10,2)", "OCRecepcionDetalleType".</summary>
    Private Shared Function TextoTipo(toks As List(Of Token), desde As Integer, hasta As Integer) As String
        Dim sb As New System.Text.StringBuilder
        Dim j As Integer = desde
        If hasta - desde >= 3 AndAlso toks(j + 1).EsSimbolo(".") Then j += 2
        For m As Integer = j To hasta - 1
            If m > j AndAlso toks(m).Clase = ClaseToken.Palabra AndAlso toks(m - 1).Clase = ClaseToken.Palabra Then sb.Append(" "c)
            sb.Append(If(toks(m).Clase = ClaseToken.Palabra, toks(m).Valor, toks(m).Texto))
        Next
        Return sb.ToString()
    End Function

    ''' <summary>Stores a CREATE PROCEDURE/FUNCTION in the database; a function becomes a SQLite function too.</summary>
    Private Sub CrearRutina(toks As List(Of Token), texto As String)
        Dim r As Rutina = LeerRutina(toks)
        Dim clase As String = If(r.EsFuncion, "FN", "P")
        Using cmd As SqliteCommand = cn.CreateCommand()
            cmd.CommandText = "INSERT OR REPLACE INTO motor_rutinas (nombre, clase, texto) VALUES (@n, @c, @t)"
            cmd.Parameters.AddWithValue("@n", r.Nombre)
            cmd.Parameters.AddWithValue("@c", clase)
            cmd.Parameters.AddWithValue("@t", texto)
            cmd.ExecuteNonQuery()
        End Using
        textosRutina(r.Nombre) = (clase, texto)
        rutinas(r.Nombre) = r
        If r.EsFuncion Then RegistrarFuncion(r.Nombre)
    End Sub

    Private Sub RegistrarFuncion(nombre As String)
        cn.CreateFunction(Of Object)(nombre, Function(args As Object()) LlamarFuncion(nombre, args), False)
    End Sub

    ''' <summary>Runs a stored scalar function from inside a SQLite statement.</summary>
    Private Function LlamarFuncion(nombre As String, args As Object()) As Object
        Dim r As Rutina = BuscarRutina(nombre)
        Dim lista As New List(Of Argumento)
        For Each a In args
            lista.Add(New Argumento With {.Valor = Interno(a)})
        Next
        Dim ctx As New Contexto With {.Respuesta = New Respuesta, .Temporales = New List(Of String), .NoCount = True}
        Dim v As Object = Llamar(r, lista, ctx, Nothing)
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return Nothing
        Return v
    End Function

    ''' <summary>Calls a procedure or function: binds arguments, runs the body, gives back OUTPUT values.</summary>
    Private Function Llamar(r As Rutina, args As List(Of Argumento), padre As Contexto, salidas As Dictionary(Of String, Object)) As Object
        ' The count starts at 0 and is checked before the increment, so a 33rd nested call still
        ' runs here, while SQL Server raises error 217 once nesting would go past 32.
        If profundidad > 32 Then Throw New ErrorSql("Maximum stored procedure, function, trigger, or view nesting level exceeded (limit 32).", 217)
        Dim ctx As New Contexto With {.Respuesta = padre.Respuesta, .NoCount = padre.NoCount, .Temporales = padre.Temporales}
        Dim dados As New Dictionary(Of String, Argumento)(StringComparer.OrdinalIgnoreCase)
        Dim posicion As Integer = 0
        For Each a In args
            Dim p As ParametroRutina
            If a.Nombre <> "" Then
                p = r.Parametro(a.Nombre, -1)
                If p Is Nothing Then Throw New ErrorSql("@" & a.Nombre.TrimStart("@"c) & " is not a parameter for procedure " & r.Nombre & ".", 8145)
            Else
                If posicion >= r.Parametros.Count Then Throw New ErrorSql("Procedure or function " & r.Nombre & " has too many arguments specified.", 8144)
                p = r.Parametros(posicion)
                posicion += 1
            End If
            dados(p.Nombre) = a
        Next
        Dim tablas As New List(Of String)
        For Each p In r.Parametros
            Dim a As Argumento = Nothing
            Dim v As New Variable With {.Tipo = p.Tipo}
            If p.TipoTabla IsNot Nothing Then
                v.Tabla = "tvp_" & p.Nombre.TrimStart("@"c) & "_" & profundidad
                CrearTablaDeTipo(p.TipoTabla, v.Tabla, If(dados.TryGetValue(p.Nombre, a), TryCast(a.Valor, List(Of Object())), Nothing))
                tablas.Add(v.Tabla)
            ElseIf dados.TryGetValue(p.Nombre, a) Then
                v.Valor = Convertir(a.Valor, p.Tipo)
            ElseIf p.Defecto IsNot Nothing Then
                v.Valor = Convertir(Evaluar(p.Defecto, ctx), p.Tipo)
            ElseIf r.EsFuncion Then
                Throw New ErrorSql("An insufficient number of arguments were supplied for the procedure or function " & r.Nombre & ".", 313)
            Else
                Throw New ErrorSql("Procedure or function '" & r.Nombre & "' expects parameter '" & p.Nombre & "', which was not supplied.", 201)
            End If
            ctx.Variables(p.Nombre) = v
        Next
        profundidad += 1
        Dim tranAlEntrar As Integer = transacciones
        ' When an error escapes, any transaction the body opened is rolled back here; SQL Server
        ' leaves such a transaction open on most errors unless XACT_ABORT is ON.
        Try
            Correr(r.Cuerpo, ctx)
        Catch ex As Exception When transacciones > tranAlEntrar
            While transacciones > tranAlEntrar
                Deshacer()
            End While
            Throw
        Finally
            profundidad -= 1
            For Each t In tablas
                Ejecutar("DROP TABLE IF EXISTS temp.""" & t & """")
            Next
        End Try
        If salidas IsNot Nothing Then
            For Each p In r.Parametros
                If p.Salida Then salidas(p.Nombre) = ctx.Variables(p.Nombre).Valor
            Next
        End If
        If r.EsFuncion Then
            If TypeOf ctx.Retorno Is DBNull Then Return ctx.Retorno
            Return Convertir(ctx.Retorno, r.TipoRetorno)
        End If
        If TypeOf ctx.Retorno Is DBNull Then Return 0
        Return CInt(Convertir(ctx.Retorno, "int"))
    End Function

    ''' <summary>A call written as text: [@ret =] name arg, @p = arg, @v OUTPUT ... over tokens [desde, hasta).</summary>
    Private Sub LlamarDesdeTexto(r As Rutina, toks As List(Of Token), desde As Integer, hasta As Integer, ctx As Contexto, destinoRetorno As String)
        Dim args As New List(Of Argumento)
        For Each parte In PartirComas(toks, desde, hasta)
            Dim j As Integer = parte.Desde, fin As Integer = parte.Hasta
            If fin <= j Then Continue For
            Dim a As New Argumento
            If fin - j >= 3 AndAlso toks(j).Clase = ClaseToken.Variable AndAlso toks(j + 1).EsSimbolo("=") Then
                a.Nombre = toks(j).Valor
                j += 2
            End If
            If fin > j AndAlso (toks(fin - 1).Es("OUTPUT") OrElse toks(fin - 1).Es("OUT")) Then
                a.Salida = True
                fin -= 1
            End If
            If fin - j = 1 AndAlso toks(j).Es("DEFAULT") Then
                Dim p As ParametroRutina = r.Parametro(a.Nombre, args.Count)
                If p IsNot Nothing AndAlso p.Defecto IsNot Nothing Then a.Valor = Evaluar(p.Defecto, ctx) Else a.Valor = DBNull.Value
            ElseIf fin - j = 1 AndAlso toks(j).Clase = ClaseToken.Variable Then
                Dim v As Variable = Nothing
                If Not ctx.Variables.TryGetValue(toks(j).Valor, v) Then Throw New ErrorSql("Must declare the scalar variable """ & toks(j).Valor & """.", 137)
                a.Valor = If(v.Tabla IsNot Nothing, CType(Filas_("SELECT * FROM temp.""" & v.Tabla & """"), Object), v.Valor)
                If a.Salida Then a.Destino = toks(j).Valor
            ElseIf fin - j = 1 AndAlso toks(j).Clase = ClaseToken.Palabra AndAlso Not toks(j).Es("NULL") Then
                a.Valor = toks(j).Valor    ' an unquoted word is a string argument
            Else
                a.Valor = Evaluar(toks.GetRange(j, fin - j), ctx)
            End If
            args.Add(a)
        Next
        Dim salidas As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Dim ret As Object = Llamar(r, args, ctx, salidas)
        Dim posicion As Integer = 0
        For Each a In args
            Dim p As ParametroRutina = If(a.Nombre <> "", r.Parametro(a.Nombre, -1), r.Parametro("", posicion))
            If a.Nombre = "" Then posicion += 1
            ' An OUTPUT argument for a parameter not declared OUTPUT is silently ignored here,
            ' while SQL Server rejects that call with error 8162.
            If a.Destino IsNot Nothing AndAlso p IsNot Nothing AndAlso p.Salida Then
                Dim v As Variable = ctx.Variables(a.Destino)
                v.Valor = Convertir(salidas(p.Nombre), v.Tipo)
            End If
        Next
        If destinoRetorno IsNot Nothing Then ctx.Variables(destinoRetorno).Valor = CLng(ret)
        ctx.Respuesta.ValorRetorno = CInt(ret)
    End Sub

End Class
