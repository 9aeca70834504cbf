' Stand-in for Microsoft SQL Server: the interpreter of statements (control flow, variables, queries, DML).
Imports System.Collections.Generic
Imports System.Globalization
Imports System.Linq
Imports System.Text
Imports System.Text.RegularExpressions
Imports Microsoft.Data.Sqlite

Partial Public Class Motor

    Private Function Correr(s As Sentencia, ctx As Contexto) As Flujo
        Select Case s.Clase
            Case ClaseSentencia.Bloque
                For Each h In s.Hijos
                    Dim f As Flujo = Correr(h, ctx)
                    If f <> Flujo.Sigue Then Return f
                Next
            Case ClaseSentencia.Si
                If Condicion(s.Condicion, ctx) Then
                    Return Correr(s.Entonces, ctx)
                ElseIf s.SiNo IsNot Nothing Then
                    Return Correr(s.SiNo, ctx)
                End If
            Case ClaseSentencia.Mientras
                Dim vueltas As Integer = 0
                While Condicion(s.Condicion, ctx)
                    vueltas += 1
                    ' A WHILE loop here fails after a million passes; SQL Server sets no such
                    ' limit.
                    If vueltas > 1000000 Then Throw New ErrorSql("WHILE loop did not end.", 50000)
                    Dim f As Flujo = Correr(s.Entonces, ctx)
                    If f = Flujo.Rompe Then Exit While
                    If f = Flujo.Retorna Then Return f
                End While
            Case ClaseSentencia.Intentar
                Try
                    Return Correr(s.Hijos(0), ctx)
                Catch ex As Exception
                    Dim e As ErrorSql = TryCast(ex, ErrorSql)
                    If e Is Nothing AndAlso TypeOf ex Is SqliteException Then e = Traducida(CType(ex, SqliteException))
                    If e Is Nothing Then e = New ErrorSql(ex.Message)
                    ' The message and number stay in the context after the CATCH block, so
                    ' ERROR_MESSAGE() and ERROR_NUMBER() keep returning them; SQL Server gives
                    ' NULL outside a CATCH block.
                    ctx.MensajeError = e.Message
                    ctx.NumeroError = e.Numero
                    Return Correr(s.Hijos(1), ctx)
                End Try
            Case Else
                Return Simple(s.Toks, ctx)
        End Select
        Return Flujo.Sigue
    End Function

    Private Function Simple(toks As List(Of Token), ctx As Contexto) As Flujo
        Dim t As Token = toks(0)
        Dim v As String = If(t.Clase = ClaseToken.Palabra AndAlso t.Texto(0) <> "["c, t.Valor.ToUpperInvariant(), "")
        Select Case v
            Case "SELECT"
                If EsAsignacion(toks) Then
                    SelectAsignacion(toks, ctx)
                ElseIf PosicionInto(toks) > 0 Then
                    SelectInto(toks, ctx)
                Else
                    Consultar(trad.Traducir(Preparar(toks, 0, toks.Count, ctx)), ctx)
                End If
            Case "WITH"
                Dim verbo As Token = VerboPrincipal(toks)
                If verbo IsNot Nothing AndAlso verbo.Es("SELECT") Then
                    Consultar(trad.Traducir(Preparar(toks, 0, toks.Count, ctx)), ctx)
                Else
                    Modificar(toks, ctx, Nothing)
                End If
            Case "INSERT"
                Dim k As Integer = 1
                If k < toks.Count AndAlso toks(k).Es("INTO") Then k += 1
                Dim tabla As String = LeerNombre(toks, k)
                Modificar(toks, ctx, tabla)
            Case "UPDATE", "DELETE", "MERGE"
                Modificar(toks, ctx, Nothing)
            Case "DECLARE"
                Declarar(toks, ctx)
            Case "SET"
                Asignar(toks, ctx)
            Case "EXEC", "EXECUTE"
                Exec(toks, 1, ctx)
            Case "RETURN"
                If toks.Count > 1 Then ctx.Retorno = Evaluar(toks.GetRange(1, toks.Count - 1), ctx)
                Return Flujo.Retorna
            Case "BREAK"
                Return Flujo.Rompe
            Case "CONTINUE"
                Return Flujo.Continua
            ' PRINT sends nothing to the client here, though SQL Server returns it as an
            ' informational message; USE never switches databases.
            Case "PRINT", "USE", "GO"
            Case "RAISERROR"
                Dim k As Integer = If(toks.Count > 1 AndAlso toks(1).EsSimbolo("("), 2, 1)
                Dim partes = PartirComas(toks, k, If(k = 2, CierreDe(toks, 1), toks.Count))
                Dim severidad As Long = 16
                If partes.Count > 1 Then severidad = CLng(Convertir(Evaluar(toks.GetRange(partes(1).Desde, partes(1).Hasta - partes(1).Desde), ctx), "int"))
                Dim mensaje As String = Convert.ToString(Evaluar(toks.GetRange(partes(0).Desde, partes(0).Hasta - partes(0).Desde), ctx))
                For a As Integer = 3 To partes.Count - 1
                    Dim valor As String = Convert.ToString(Evaluar(toks.GetRange(partes(a).Desde, partes(a).Hasta - partes(a).Desde), ctx), CultureInfo.InvariantCulture)
                    Dim m As Match = Regex.Match(mensaje, "%[-+ 0#]*\d*[disuxXo]")
                    If m.Success Then mensaje = mensaje.Remove(m.Index, m.Length).Insert(m.Index, valor)
                Next
                ' Severity 10 or lower yields no message at all, where SQL Server sends an
                ' informational one. State is ignored, the number is always 50000, and a
                ' placeholder's flags and width are dropped when its argument is put in.
                If severidad > 10 Then Throw New ErrorSql(mensaje, 50000)
            Case "THROW"
                ' A bare THROW rethrows the last caught error wherever it stands, while SQL Server
                ' accepts it only inside a CATCH block.
                If toks.Count = 1 Then Throw New ErrorSql(ctx.MensajeError, If(ctx.NumeroError = 0, 50000, ctx.NumeroError))
                Dim partes = PartirComas(toks, 1, toks.Count)
                Dim numero As Object = Evaluar(toks.GetRange(partes(0).Desde, partes(0).Hasta - partes(0).Desde), ctx)
                Dim mensaje As Object = Evaluar(toks.GetRange(partes(1).Desde, partes(1).Hasta - partes(1).Desde), ctx)
                Throw New ErrorSql(Convert.ToString(mensaje), CInt(Convertir(numero, "int")))
            Case "BEGIN"
                Comenzar()
            Case "COMMIT"
                ' COMMIT with no open transaction is silently ignored, where SQL Server raises
                ' error 3902.
                If transacciones > 0 Then Confirmar()
            Case "ROLLBACK"
                If transacciones = 0 Then Throw New ErrorSql("The ROLLBACK TRANSACTION request has no corresponding BEGIN TRANSACTION.", 3903)
                ' Any ROLLBACK undoes every level, even ROLLBACK TRANSACTION with a savepoint
                ' name, which SQL Server rolls back only to that savepoint.
                While transacciones > 0
                    Deshacer()
                End While
            Case "CREATE", "ALTER"
                Crear(toks, ctx)
            Case "DROP"
                Borrar(toks)
            Case "TRUNCATE"
                Dim k As Integer = 2
                Dim tabla As String = NombreSqlite(LeerNombre(toks, k))
                Ejecutar("DELETE FROM """ & tabla & """")
            Case Else
                ' a procedure named without EXEC
                Exec(toks, 0, ctx)
        End Select
        Return Flujo.Sigue
    End Function

    ' ===== text handed to the translator =====

    ''' <summary>T-SQL text of tokens [desde, hasta) with engine names put in: #t, table variables, @@IDENTITY...</summary>
    Private Function Preparar(toks As List(Of Token), desde As Integer, hasta As Integer, ctx As Contexto) As String
        Dim sb As New StringBuilder
        Dim k As Integer = desde
        While k < hasta
            Dim t As Token = toks(k)
            If k > desde AndAlso t.EspacioAntes Then sb.Append(" "c)
            Dim texto As String = t.Texto
            If t.Clase = ClaseToken.Variable Then
                Dim var As Variable = Nothing
                If ctx.Variables.TryGetValue(t.Valor, var) AndAlso var.Tabla IsNot Nothing Then texto = var.Tabla
            ElseIf t.Clase = ClaseToken.Sistema Then
                Select Case t.Valor.ToUpperInvariant()
                    ' @@IDENTITY and SCOPE_IDENTITY() read the same engine-wide value, which SQL
                    ' Server keeps apart across scopes and triggers.
                    Case "@@IDENTITY" : texto = "@motor_identidad"
                    Case "@@ROWCOUNT" : texto = "@motor_filas"
                    Case "@@TRANCOUNT" : texto = "@motor_tran"
                    ' @@ERROR gives the number of the last error caught by TRY/CATCH and is never
                    ' reset to 0; in SQL Server it reflects the statement just run.
                    Case "@@ERROR" : texto = "@motor_nerror"
                    ' Every other @@ function, such as @@VERSION or @@SPID, reads as 0 here.
                    Case Else : texto = "0"
                End Select
            ElseIf t.Clase = ClaseToken.Palabra AndAlso t.Valor.StartsWith("#") Then
                texto = NombreSqlite(t.Valor)
            ElseIf t.Clase = ClaseToken.Palabra AndAlso t.Valor.Equals("dbo", StringComparison.OrdinalIgnoreCase) AndAlso k + 1 < hasta AndAlso toks(k + 1).EsSimbolo(".") AndAlso Not toks(k + 1).EspacioAntes Then
                k += 2
                If k < hasta AndAlso toks(k).EspacioAntes Then sb.Append(" "c)
                Continue While
            ElseIf t.Clase = ClaseToken.Palabra AndAlso k + 2 < hasta AndAlso toks(k + 1).EsSimbolo("(") AndAlso toks(k + 2).EsSimbolo(")") Then
                Dim especial As String = Nothing
                If t.Es("SCOPE_IDENTITY") Then especial = "@motor_identidad"
                If t.Es("ERROR_MESSAGE") Then especial = "@motor_error"
                If t.Es("ERROR_NUMBER") Then especial = "@motor_nerror"
                If especial IsNot Nothing Then
                    sb.Append(especial)
                    k += 3
                    Continue While
                End If
            End If
            sb.Append(texto)
            k += 1
        End While
        Return sb.ToString()
    End Function

    ''' <summary>#t → tmp_t (a SQLite temp table); other names unchanged.</summary>
    Friend Shared Function NombreSqlite(nombre As String) As String
        ' #t and ##t both become tmp_t, whereas SQL Server keeps a local and a global temp table
        ' apart.
        If nombre.StartsWith("#") Then Return "tmp_" & nombre.TrimStart("#"c)
        Return nombre
    End Function

    ' ===== expressions =====

    Private Function Evaluar(toks As List(Of Token), ctx As Contexto) As Object
        If toks.Count = 1 Then
            Dim t As Token = toks(0)
            Select Case t.Clase
                Case ClaseToken.Numero : Return Numero(t.Valor)
                Case ClaseToken.Cadena : Return t.Valor
                Case ClaseToken.Variable : Return ValorDe(t.Valor, ctx)
                Case ClaseToken.Palabra
                    If t.Es("NULL") Then Return DBNull.Value
            End Select
        ElseIf toks.Count = 2 AndAlso toks(0).EsSimbolo("-") AndAlso toks(1).Clase = ClaseToken.Numero Then
            Dim n As Object = Numero(toks(1).Valor)
            If TypeOf n Is Long Then Return -CLng(n)
            If TypeOf n Is Double Then Return -CDbl(n)
        End If
        Dim sql As String = trad.Traducir("SELECT " & Preparar(toks, 0, toks.Count, ctx))
        Return Escalar(sql, ctx)
    End Function

    Private Shared Function Numero(s As String) As Object
        If s.StartsWith("0x", StringComparison.OrdinalIgnoreCase) Then
            Dim b(((s.Length - 2) \ 2) - 1) As Byte
            For i As Integer = 0 To b.Length - 1
                b(i) = Convert.ToByte(s.Substring(2 + i * 2, 2), 16)
            Next
            Return b
        End If
        Dim l As Long
        If Long.TryParse(s, NumberStyles.None, CultureInfo.InvariantCulture, l) Then Return l
        Return Double.Parse(s, NumberStyles.Float, CultureInfo.InvariantCulture)
    End Function

    Private Function Condicion(toks As List(Of Token), ctx As Contexto) As Boolean
        Dim sql As String = trad.Traducir("SELECT CASE WHEN " & Preparar(toks, 0, toks.Count, ctx) & " THEN 1 ELSE 0 END")
        Dim v As Object = Escalar(sql, ctx)
        Return Not TypeOf v Is DBNull AndAlso CLng(v) = 1
    End Function

    ' ===== variables =====

    Private Sub Declarar(toks As List(Of Token), ctx As Contexto)
        For Each parte In PartirComas(toks, 1, toks.Count)
            Dim j As Integer = parte.Desde
            If toks(j).Clase <> ClaseToken.Variable Then Throw New ErrorSql("Incorrect syntax near '" & toks(j).Texto & "'. (DECLARE CURSOR is not supported)", 102)
            Dim nombre As String = toks(j).Valor
            j += 1
            If j < parte.Hasta AndAlso toks(j).Es("AS") Then j += 1
            Dim ti As Integer = j
            While j < parte.Hasta AndAlso Not toks(j).EsSimbolo("=") : j += 1 : End While
            Dim var As New Variable With {.Tipo = TextoTipo(toks, ti, j)}
            If toks(ti).Es("TABLE") Then
                ' A table variable lives in a SQLite temp table, so a ROLLBACK undoes its rows,
                ' which SQL Server leaves in place for a table variable.
                var.Tabla = "tv_" & nombre.TrimStart("@"c) & "_" & profundidad
                Dim abre As Integer = ti + 1
                Dim defs = DefinirColumnas(toks, abre + 1, CierreDe(toks, abre))
                Ejecutar("DROP TABLE IF EXISTS temp.""" & var.Tabla & """")
                Ejecutar("CREATE TEMP TABLE """ & var.Tabla & """ (" & defs.Sql & ")")
                temporales(var.Tabla) = defs.Columnas
                ctx.Temporales.Add(var.Tabla)
            ElseIf j < parte.Hasta Then
                var.Valor = Convertir(Evaluar(toks.GetRange(j + 1, parte.Hasta - j - 1), ctx), var.Tipo)
            End If
            ctx.Variables(nombre) = var
        Next
    End Sub

    Private Sub Asignar(toks As List(Of Token), ctx As Contexto)
        If toks.Count >= 3 AndAlso toks(1).Clase = ClaseToken.Variable Then
            Dim var As Variable = Nothing
            If Not ctx.Variables.TryGetValue(toks(1).Valor, var) Then Throw New ErrorSql("Must declare the scalar variable """ & toks(1).Valor & """.", 137)
            Dim op As String = toks(2).Texto
            Dim expr As List(Of Token) = toks.GetRange(3, toks.Count - 3)
            If op = "=" Then
                var.Valor = Convertir(Evaluar(expr, ctx), var.Tipo)
            ElseIf op.Length = 2 AndAlso op(1) = "="c Then
                ' SET @v += expr → SET @v = @v + (expr)
                Dim lista As New List(Of Token) From {toks(1), New Token With {.Clase = ClaseToken.Simbolo, .Texto = op(0).ToString(), .Valor = op(0).ToString(), .EspacioAntes = True},
                    New Token With {.Clase = ClaseToken.Simbolo, .Texto = "(", .Valor = "(", .EspacioAntes = True}}
                lista.AddRange(expr)
                lista.Add(New Token With {.Clase = ClaseToken.Simbolo, .Texto = ")", .Valor = ")"})
                var.Valor = Convertir(Evaluar(lista, ctx), var.Tipo)
            Else
                Throw New ErrorSql("Incorrect syntax near '" & op & "'.", 102)
            End If
        ElseIf toks.Count >= 3 AndAlso toks(1).Es("NOCOUNT") Then
            ctx.NoCount = toks(2).Es("ON")
        End If
        ' other SET options (DATEFORMAT, LANGUAGE, ANSI_NULLS, XACT_ABORT, IDENTITY_INSERT...) change nothing here
    End Sub

    ' ===== EXEC =====

    Private Sub Exec(toks As List(Of Token), k As Integer, ctx As Contexto)
        If k < toks.Count AndAlso toks(k).EsSimbolo("(") Then
            ' EXEC ('dynamic sql')
            Dim texto As Object = Evaluar(toks.GetRange(k + 1, CierreDe(toks, k) - k - 1), ctx)
            ' Dynamic SQL runs in the caller's context, so it sees the caller's variables, and the
            ' variables it declares outlive it. In SQL Server, EXEC('...') has its own variable
            ' scope.
            CorrerLote(Convert.ToString(texto), ctx)
            Return
        End If
        Dim destino As String = Nothing
        If k + 1 < toks.Count AndAlso toks(k).Clase = ClaseToken.Variable AndAlso toks(k + 1).EsSimbolo("=") Then
            destino = toks(k).Valor
            If Not ctx.Variables.ContainsKey(destino) Then Throw New ErrorSql("Must declare the scalar variable """ & destino & """.", 137)
            k += 2
        End If
        Dim inicio As Integer = k
        Dim nombre As String = LeerNombre(toks, k)
        If nombre Is Nothing Then Throw New ErrorSql("Incorrect syntax near '" & If(k < toks.Count, toks(k).Texto, "EXEC") & "'.", 102)
        Dim r As Rutina = BuscarRutina(nombre)
        If r Is Nothing OrElse r.EsFuncion Then
            If inicio = 0 Then Throw New ErrorSql("Could not find stored procedure '" & nombre & "'.", 2812)
            Throw New ErrorSql("Could not find stored procedure '" & nombre & "'.", 2812)
        End If
        LlamarDesdeTexto(r, toks, k, toks.Count, ctx, destino)
    End Sub

    ' ===== SELECT forms =====

    Private Shared Function InicioLista(toks As List(Of Token)) As Integer
        Dim k As Integer = 1
        If k < toks.Count AndAlso (toks(k).Es("DISTINCT") OrElse toks(k).Es("ALL")) Then k += 1
        If k < toks.Count AndAlso toks(k).Es("TOP") Then
            k += 1
            If k < toks.Count AndAlso toks(k).EsSimbolo("(") Then k = CierreDe(toks, k) + 1 Else k += 1
            If k < toks.Count AndAlso toks(k).Es("PERCENT") Then k += 1
        End If
        Return k
    End Function

    Private Shared Function EsAsignacion(toks As List(Of Token)) As Boolean
        Dim k As Integer = InicioLista(toks)
        Return k + 1 < toks.Count AndAlso toks(k).Clase = ClaseToken.Variable AndAlso (toks(k + 1).EsSimbolo("=") OrElse (toks(k + 1).Texto.Length = 2 AndAlso toks(k + 1).Texto(1) = "="c AndAlso toks(k + 1).Clase = ClaseToken.Simbolo))
    End Function

    ''' <summary>End of the select list: the first FROM/WHERE/GROUP/ORDER/INTO/UNION at depth 0.</summary>
    Private Shared Function FinLista(toks As List(Of Token), desde As Integer) As Integer
        Dim nivel As Integer = 0
        For j As Integer = desde To toks.Count - 1
            Dim t As Token = toks(j)
            If t.EsSimbolo("(") Then
                nivel += 1
            ElseIf t.EsSimbolo(")") Then
                nivel -= 1
            ElseIf nivel = 0 AndAlso (t.Es("FROM") OrElse t.Es("WHERE") OrElse t.Es("GROUP") OrElse t.Es("ORDER") OrElse t.Es("INTO") OrElse t.Es("UNION") OrElse t.Es("HAVING")) Then
                Return j
            End If
        Next
        Return toks.Count
    End Function

    Private Shared Function PosicionInto(toks As List(Of Token)) As Integer
        Dim j As Integer = FinLista(toks, 1)
        If j < toks.Count AndAlso toks(j).Es("INTO") Then Return j
        Return -1
    End Function

    ''' <summary>SELECT @a = expr, @b = expr [FROM ...]: the values of the last row (row by row when a value builds on itself).</summary>
    Private Sub SelectAsignacion(toks As List(Of Token), ctx As Contexto)
        Dim ini As Integer = InicioLista(toks)
        Dim fin As Integer = FinLista(toks, ini)
        Dim destinos As New List(Of (Var As Variable, Op As String))
        Dim exprs As New List(Of String)
        Dim acumula As Boolean = False
        Dim nombres As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        Dim partes = PartirComas(toks, ini, fin)
        For Each parte In partes
            nombres.Add(toks(parte.Desde).Valor)
        Next
        For Each parte In partes
            Dim var As Variable = Nothing
            If Not ctx.Variables.TryGetValue(toks(parte.Desde).Valor, var) Then Throw New ErrorSql("Must declare the scalar variable """ & toks(parte.Desde).Valor & """.", 137)
            Dim op As String = toks(parte.Desde + 1).Texto
            Dim e As New List(Of Token)
            If op <> "=" Then
                e.Add(toks(parte.Desde))
                e.Add(New Token With {.Clase = ClaseToken.Simbolo, .Texto = op(0).ToString(), .Valor = op(0).ToString(), .EspacioAntes = True})
                e.Add(New Token With {.Clase = ClaseToken.Simbolo, .Texto = "(", .Valor = "(", .EspacioAntes = True})
                e.AddRange(toks.GetRange(parte.Desde + 2, parte.Hasta - parte.Desde - 2))
                e.Add(New Token With {.Clase = ClaseToken.Simbolo, .Texto = ")", .Valor = ")"})
            Else
                e.AddRange(toks.GetRange(parte.Desde + 2, parte.Hasta - parte.Desde - 2))
            End If
            For Each t In e
                If t.Clase = ClaseToken.Variable AndAlso nombres.Contains(t.Valor) Then acumula = True
            Next
            destinos.Add((var, op))
            exprs.Add(Preparar(e, 0, e.Count, ctx) & " AS motor_c" & exprs.Count)
        Next
        Dim texto As String = Preparar(toks, 0, ini, ctx) & " " & String.Join(", ", exprs) & " " & Preparar(toks, fin, toks.Count, ctx)
        Dim sql As String = trad.Traducir(texto)
        Dim n As Long = 0
        If Not acumula Then
            Dim ultima As Object() = Nothing
            Using cmd As SqliteCommand = cn.CreateCommand()
                cmd.CommandText = sql
                Enlazar(cmd, ctx)
                Using rd As SqliteDataReader = cmd.ExecuteReader()
                    While rd.Read()
                        n += 1
                        ReDim ultima(rd.FieldCount - 1)
                        rd.GetValues(ultima)
                    End While
                End Using
            End Using
            If ultima IsNot Nothing Then
                For i As Integer = 0 To destinos.Count - 1
                    destinos(i).Var.Valor = Convertir(ultima(i), destinos(i).Var.Tipo)
                Next
            End If
        Else
            ' The row-by-row path stops quietly after a million rows, where SQL Server sets no
            ' such limit.
            While n < 1000000
                Dim fila As Object() = Nothing
                Using cmd As SqliteCommand = cn.CreateCommand()
                    cmd.CommandText = "SELECT * FROM (" & sql & ") LIMIT 1 OFFSET " & n
                    Enlazar(cmd, ctx)
                    Using rd As SqliteDataReader = cmd.ExecuteReader()
                        If rd.Read() Then
                            ReDim fila(rd.FieldCount - 1)
                            rd.GetValues(fila)
                        End If
                    End Using
                End Using
                If fila Is Nothing Then Exit While
                For i As Integer = 0 To destinos.Count - 1
                    destinos(i).Var.Valor = Convertir(fila(i), destinos(i).Var.Tipo)
                Next
                n += 1
            End While
        End If
        filas = n
    End Sub

    ''' <summary>SELECT ... INTO #t FROM ...: a new table from the query.</summary>
    Private Sub SelectInto(toks As List(Of Token), ctx As Contexto)
        Dim j As Integer = PosicionInto(toks)
        Dim k As Integer = j + 1
        Dim nombre As String = LeerNombre(toks, k)
        Dim resto As New List(Of Token)(toks.GetRange(0, j))
        resto.AddRange(toks.GetRange(k, toks.Count - k))
        Dim sql As String = trad.Traducir(Preparar(resto, 0, resto.Count, ctx))
        Dim tabla As String = NombreSqlite(nombre)
        Dim temporal As Boolean = nombre.StartsWith("#")
        Using cmd As SqliteCommand = cn.CreateCommand()
            cmd.CommandText = "CREATE " & If(temporal, "TEMP ", "") & "TABLE """ & tabla & """ AS " & sql
            Enlazar(cmd, ctx)
            cmd.ExecuteNonQuery()
        End Using
        Dim cols As New List(Of (Nombre As String, Tipo As String))
        For Each f In Filas_("PRAGMA " & If(temporal, "temp.", "") & "table_info(""" & tabla & """)")
            ' The new table's columns are recorded here without types, whereas SELECT INTO in SQL
            ' Server copies each source column's type.
            cols.Add((CStr(f(1)), ""))
        Next
        If temporal Then
            temporales(tabla) = cols
            ' A #t made by SELECT INTO is dropped when the request ends; in SQL Server it lasts
            ' until the session closes or it is dropped.
            ctx.Temporales.Add(tabla)
        End If
        filas = CLng(Escalar("SELECT COUNT(*) FROM """ & tabla & """"))
        If Not ctx.NoCount Then ctx.Respuesta.Resultados.Add(New Resultado With {.FilasAfectadas = CInt(filas)})
    End Sub

    Private Shared Function VerboPrincipal(toks As List(Of Token)) As Token
        Dim nivel As Integer = 0
        For j As Integer = 1 To toks.Count - 1
            If toks(j).EsSimbolo("(") Then nivel += 1
            If toks(j).EsSimbolo(")") Then nivel -= 1
            If nivel = 0 AndAlso (toks(j).Es("SELECT") OrElse toks(j).Es("INSERT") OrElse toks(j).Es("UPDATE") OrElse toks(j).Es("DELETE")) Then Return toks(j)
        Next
        Return Nothing
    End Function

    ' ===== running SQLite statements =====

    ''' <summary>A query: its rows as a typed result set.</summary>
    Private Sub Consultar(sql As String, ctx As Contexto)
        Dim res As New Resultado With {.Columnas = New List(Of ColumnaResultado)}
        Dim declarados As New List(Of String)
        Using cmd As SqliteCommand = cn.CreateCommand()
            cmd.CommandText = sql
            Enlazar(cmd, ctx)
            Using rd As SqliteDataReader = cmd.ExecuteReader()
                For i As Integer = 0 To rd.FieldCount - 1
                    ' An expression without alias has no name in SQL Server (SQLite names it after its text).
                    Dim nombre As String = rd.GetName(i)
                    ' An aliased column whose name holds a parenthesis or || also loses its name
                    ' here, which SQL Server would keep.
                    If nombre.Contains("(") OrElse nombre.Contains("||") Then nombre = ""
                    res.Columnas.Add(New ColumnaResultado With {.Nombre = nombre})
                    declarados.Add(Declarado(rd, i))
                Next
                While rd.Read()
                    Dim fila(rd.FieldCount - 1) As Object
                    rd.GetValues(fila)
                    res.Filas.Add(fila)
                End While
            End Using
        End Using
        For i As Integer = 0 To res.Columnas.Count - 1
            Dim c As ColumnaResultado = res.Columnas(i)
            Dim porTipo As ColumnaResultado = ColumnaDeTipo(declarados(i))
            Dim indice As Integer = i
            If porTipo IsNot Nothing Then
                c.Tipo = porTipo.Tipo : c.Escala = porTipo.Escala
                ' A value outside the Int32 range widens the column to Int64 instead of failing,
                ' though SQL Server cannot hold such a value in an int.
                If c.Tipo = TipoColumna.Entero AndAlso res.Filas.Any(Function(f) TypeOf f(indice) Is Long AndAlso (CLng(f(indice)) > Integer.MaxValue OrElse CLng(f(indice)) < Integer.MinValue)) Then c.Tipo = TipoColumna.EnteroLargo
            Else
                c.Tipo = Inferir(res.Filas.Select(Function(f) f(indice)), If(declarados(i) = "integer", TipoColumna.Entero, TipoColumna.Texto))
                If c.Tipo = TipoColumna.Decimal AndAlso declarados(i) = "integer" Then c.Tipo = TipoColumna.Texto
                If c.Tipo = TipoColumna.Decimal Then c.Escala = res.Filas.Max(Function(f) If(TypeOf f(indice) Is Double, (Decimal.GetBits(CDec(f(indice)))(3) >> 16) And &HFF, 0))
            End If
            For Each f In res.Filas
                f(i) = ValorNet(f(i), c)
            Next
        Next
        filas = res.Filas.Count
        ctx.Respuesta.Resultados.Add(res)
    End Sub

    ''' <summary>Declared type of a result column: "" when SQLite only knows the value's storage class.</summary>
    Private Shared Function Declarado(rd As SqliteDataReader, i As Integer) As String
        Dim d As String = ""
        Try
            d = rd.GetDataTypeName(i)
        Catch
        End Try
        If d Is Nothing Then Return ""
        d = d.Trim().ToLowerInvariant()
        If d = "integer" Then Return "integer"
        If d = "real" OrElse d = "text" OrElse d = "blob" OrElse d = "" Then Return ""
        Return d
    End Function

    ''' <summary>INSERT / UPDATE / DELETE: the row count, and the new identity after an INSERT.</summary>
    Private Sub Modificar(toks As List(Of Token), ctx As Contexto, tablaInsert As String)
        Dim sql As String = trad.Traducir(Preparar(toks, 0, toks.Count, ctx))
        Dim n As Integer
        Using cmd As SqliteCommand = cn.CreateCommand()
            cmd.CommandText = sql
            Enlazar(cmd, ctx)
            n = cmd.ExecuteNonQuery()
        End Using
        filas = n
        If tablaInsert IsNot Nothing AndAlso n > 0 AndAlso identidades.Contains(tablaInsert) Then identidad = Escalar("SELECT last_insert_rowid()")
        If Not ctx.NoCount Then ctx.Respuesta.Resultados.Add(New Resultado With {.FilasAfectadas = n})
    End Sub

    ' ===== transactions (savepoints, so that they nest) =====

    Private Sub Comenzar()
        Ejecutar("SAVEPOINT motor_t" & transacciones)
        transacciones += 1
    End Sub

    Private Sub Confirmar()
        transacciones -= 1
        Ejecutar("RELEASE motor_t" & transacciones)
    End Sub

    Private Sub Deshacer()
        transacciones -= 1
        Ejecutar("ROLLBACK TO motor_t" & transacciones)
        Ejecutar("RELEASE motor_t" & transacciones)
    End Sub

End Class
