' Stand-in for Microsoft SQL Server: the engine (IMotor) that runs T-SQL batches, procedures and functions
' on a SQLite file. Statements go through Traductor; control flow, variables and procedures are interpreted here.
Imports System.Collections.Generic
Imports System.IO
Imports Microsoft.Data.Sqlite

Public Class Variable
    Public Tipo As String
    Public Valor As Object = DBNull.Value
    Public Tabla As String           ' a table variable or table-valued parameter: the SQLite table that holds it
End Class

Public Class Contexto
    Public Variables As New Dictionary(Of String, Variable)(StringComparer.OrdinalIgnoreCase)
    Public NoCount As Boolean
    Public Respuesta As Respuesta
    Public Retorno As Object = DBNull.Value
    Public Temporales As List(Of String)        ' SQLite temp tables made during the request
    Public MensajeError As String = ""
    Public NumeroError As Integer
End Class

Public Enum Flujo
    Sigue
    Retorna
    Rompe
    Continua
End Enum

Partial Public Class Motor
    Implements IMotor

    Private ReadOnly cn As SqliteConnection
    Private ReadOnly trad As Traductor
    Private identidad As Object = DBNull.Value
    Private filas As Long
    Private transacciones As Integer

    Public Sub New(rutaBd As String, carpetaEsquema As String)
        Dim nueva As Boolean = Not File.Exists(rutaBd)
        cn = New SqliteConnection("Data Source=" & rutaBd)
        cn.Open()
        Traductor.RegistrarFunciones(cn)
        trad = New Traductor(AddressOf ColumnasDe)
        Ejecutar("PRAGMA synchronous=NORMAL")
        Ejecutar("CREATE TABLE IF NOT EXISTS motor_rutinas (nombre TEXT PRIMARY KEY COLLATE NOCASE, clase TEXT, texto TEXT)")
        Ejecutar("CREATE TABLE IF NOT EXISTS motor_columnas (objeto TEXT COLLATE NOCASE, orden INTEGER, nombre TEXT COLLATE NOCASE, tipo TEXT, identidad INTEGER)")
        CargarCatalogo()
        RegistrarPropias()
        If nueva AndAlso carpetaEsquema <> "" AndAlso Directory.Exists(carpetaEsquema) Then
            Dim archivos As String() = Directory.GetFiles(carpetaEsquema, "*.sql")
            Array.Sort(archivos, StringComparer.Ordinal)
            Comenzar()
            For Each archivo In archivos
                CorrerGuion(archivo)
            Next
            Confirmar()
        End If
    End Sub

    ''' <summary>Runs a schema script: batches split on lines GO; a failing batch is reported and skipped.</summary>
    Private Sub CorrerGuion(archivo As String)
        Dim lote As New System.Text.StringBuilder
        Dim numero As Integer = 0
        For Each linea In File.ReadAllLines(archivo) .Concat({"GO"})
            If linea.Trim().Equals("GO", StringComparison.OrdinalIgnoreCase) Then
                numero += 1
                If lote.ToString().Trim() <> "" Then
                    Try
                        EjecutarLote(lote.ToString())
                    Catch ex As Exception
                        Console.Error.WriteLine(Path.GetFileName(archivo) & ", lote " & numero & ": " & ex.Message)
                    End Try
                End If
                lote.Clear()
            Else
                lote.AppendLine(linea)
            End If
        Next
    End Sub

    ' ===== IMotor =====

    Public Function EjecutarLote(sql As String) As Respuesta Implements IMotor.EjecutarLote
        Return Atender(Nothing, Sub(ctx) CorrerLote(sql, ctx))
    End Function

    Public Function EjecutarProcedimiento(nombre As String, parametros As List(Of ParametroRpc)) As Respuesta Implements IMotor.EjecutarProcedimiento
        Return Atender(parametros, Sub(ctx)
                                       Dim r As Rutina = BuscarRutina(nombre)
                                       If r Is Nothing OrElse r.EsFuncion Then Throw New ErrorSql("Could not find stored procedure '" & nombre.Trim() & "'.", 2812)
                                       Dim args As New List(Of Argumento)
                                       For Each p In parametros
                                           args.Add(New Argumento With {.Nombre = p.Nombre, .Valor = If(TypeOf p.Valor Is List(Of Object()), p.Valor, Interno(p.Valor)), .Salida = p.EsSalida})
                                       Next
                                       Dim salidas As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
                                       ctx.Respuesta.ValorRetorno = Llamar(r, args, ctx, salidas)
                                       For Each p In parametros
                                           If Not p.EsSalida Then Continue For
                                           Dim pd As ParametroRutina = r.Parametro(p.Nombre, parametros.IndexOf(p))
                                           If pd Is Nothing Then Continue For
                                           Dim c As ColumnaResultado = If(ColumnaDeTipo(pd.Tipo), New ColumnaResultado With {.Tipo = TipoColumna.Texto})
                                           Dim v As Object = Nothing
                                           salidas.TryGetValue(pd.Nombre, v)
                                           ctx.Respuesta.Salidas.Add(New ParametroRpc With {.Nombre = If(p.Nombre = "", pd.Nombre, p.Nombre), .Valor = ValorNet(v, c), .EsSalida = True, .Tipo = c.Tipo})
                                       Next
                                   End Sub)
    End Function

    Public Function EjecutarConParametros(sql As String, parametros As List(Of ParametroRpc)) As Respuesta Implements IMotor.EjecutarConParametros
        Return Atender(parametros, Sub(ctx)
                                       For Each p In parametros
                                           Dim nombre As String = If(p.Nombre.StartsWith("@"), p.Nombre, "@" & p.Nombre)
                                           ctx.Variables(nombre) = New Variable With {.Tipo = TipoDeColumna(p.Tipo), .Valor = Interno(p.Valor)}
                                       Next
                                       CorrerLote(sql, ctx)
                                       For Each p In parametros
                                           If Not p.EsSalida Then Continue For
                                           Dim nombre As String = If(p.Nombre.StartsWith("@"), p.Nombre, "@" & p.Nombre)
                                           Dim c As New ColumnaResultado With {.Tipo = p.Tipo}
                                           ctx.Respuesta.Salidas.Add(New ParametroRpc With {.Nombre = p.Nombre, .Valor = ValorNet(ctx.Variables(nombre).Valor, c), .EsSalida = True, .Tipo = p.Tipo})
                                       Next
                                   End Sub)
    End Function

    ''' <summary>Runs one request: any failure becomes ErrorSql; temp tables made on the way are dropped.</summary>
    Private Function Atender(parametros As List(Of ParametroRpc), trabajo As Action(Of Contexto)) As Respuesta
        Dim ctx As New Contexto With {.Respuesta = New Respuesta, .Temporales = New List(Of String)}
        Dim tranAlEntrar As Integer = transacciones
        Try
            trabajo(ctx)
            Return ctx.Respuesta
        Catch ex As Exception
            ' a transaction opened by this request and left open by the error is undone
            Try
                ' Any error that reaches the client undoes the savepoints this request opened. SQL
                ' Server without XACT_ABORT usually ends only the failing statement and leaves the
                ' transaction open.
                While transacciones > tranAlEntrar
                    Deshacer()
                End While
            Catch
                transacciones = tranAlEntrar
            End Try
            If TypeOf ex Is ErrorSql Then Throw
            If TypeOf ex Is SqliteException Then Throw Traducida(CType(ex, SqliteException))
            ' Errors that are neither ErrorSql nor SqliteException all go out as number 50000,
            ' where SQL Server would give each its own number.
            Throw New ErrorSql(ex.Message, 50000)
        Finally
            BorrarTemporales(ctx)
        End Try
    End Function

    Private Sub BorrarTemporales(ctx As Contexto)
        For Each t In ctx.Temporales
            Try
                Ejecutar("DROP TABLE IF EXISTS temp.""" & t & """")
            Catch
            End Try
            temporales.Remove(t)
        Next
        ctx.Temporales.Clear()
    End Sub

    ''' <summary>SQLite's error as SQL Server would word it.</summary>
    Private Shared Function Traducida(ex As SqliteException) As ErrorSql
        Dim m As String = ex.Message
        Dim k As Integer = m.IndexOf("'", StringComparison.Ordinal)
        Dim detalle As String = m
        If m.StartsWith("SQLite Error") AndAlso k >= 0 Then detalle = m.Substring(k + 1).TrimEnd("'"c, "."c)
        If detalle.StartsWith("no such table: ") Then Return New ErrorSql("Invalid object name '" & detalle.Substring(15) & "'.", 208)
        If detalle.StartsWith("no such column: ") Then Return New ErrorSql("Invalid column name '" & detalle.Substring(16) & "'.", 207)
        If detalle.StartsWith("no such function: ") Then Return New ErrorSql("'" & detalle.Substring(18) & "' is not a recognized built-in function name.", 195)
        ' Every uniqueness failure becomes 2627, with SQLite's column list in the text. SQL Server
        ' names the constraint and the duplicate key, and raises 2601 for a unique index.
        If detalle.StartsWith("UNIQUE constraint failed") Then Return New ErrorSql("Violation of PRIMARY KEY or UNIQUE KEY constraint. Cannot insert duplicate key (" & detalle & ").", 2627)
        If detalle.StartsWith("NOT NULL constraint failed: ") Then Return New ErrorSql("Cannot insert the value NULL into column '" & detalle.Substring(28) & "'; column does not allow nulls. INSERT fails.", 515)
        If detalle.Contains("incomplete input") Then Return New ErrorSql("Incorrect syntax near the end of the statement.", 102)
        If detalle.Contains("syntax error") Then Return New ErrorSql("Incorrect syntax: " & detalle, 102)
        Return New ErrorSql(detalle, 50000)
    End Function

    ' ===== batches =====

    Private Sub CorrerLote(sql As String, ctx As Contexto)
        Dim toks As List(Of Token) = Tokenizar(sql)
        If toks.Count = 0 Then Return
        ' a bare procedure call: the whole batch
        Dim k As Integer = 0
        Dim nombre As String = LeerNombre(toks, k)
        If nombre IsNot Nothing AndAlso Not EsInicio(toks, 0) Then
            Dim r As Rutina = BuscarRutina(nombre)
            If r IsNot Nothing AndAlso Not r.EsFuncion Then
                LlamarDesdeTexto(r, toks, k, toks.Count, ctx, Nothing)
                Return
            End If
        End If
        Dim arbol As Sentencia = Analizar(toks)
        Dim f As Flujo = Correr(arbol, ctx)
    End Sub

    ''' <summary>Reads [schema.]name at k (brackets removed) and moves k past it; Nothing if no name there.</summary>
    Friend Shared Function LeerNombre(toks As List(Of Token), ByRef k As Integer) As String
        If k >= toks.Count OrElse toks(k).Clase <> ClaseToken.Palabra Then Return Nothing
        Dim nombre As String = toks(k).Valor
        k += 1
        ' Only the last part of a dotted name is kept, so a schema or database prefix is dropped
        ' and dbo.T and sales.T name the same object, unlike in SQL Server.
        While k + 1 < toks.Count AndAlso toks(k).EsSimbolo(".") AndAlso toks(k + 1).Clase = ClaseToken.Palabra AndAlso Not toks(k + 1).EspacioAntes
            nombre = toks(k + 1).Valor
            k += 2
        End While
        Return nombre
    End Function

    ' ===== plain SQLite access =====

    Private Sub Ejecutar(sql As String)
        Using cmd As SqliteCommand = cn.CreateCommand()
            cmd.CommandText = sql
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Function Escalar(sql As String, Optional ctx As Contexto = Nothing) As Object
        Using cmd As SqliteCommand = cn.CreateCommand()
            cmd.CommandText = sql
            If ctx IsNot Nothing Then Enlazar(cmd, ctx)
            Using rd As SqliteDataReader = cmd.ExecuteReader()
                If rd.Read() Then Return rd.GetValue(0)
            End Using
        End Using
        Return DBNull.Value
    End Function

    Private Function Filas_(sql As String) As List(Of Object())
        Dim lista As New List(Of Object())
        Using cmd As SqliteCommand = cn.CreateCommand()
            cmd.CommandText = sql
            Using rd As SqliteDataReader = cmd.ExecuteReader()
                While rd.Read()
                    Dim fila(rd.FieldCount - 1) As Object
                    rd.GetValues(fila)
                    lista.Add(fila)
                End While
            End Using
        End Using
        Return lista
    End Function

    ''' <summary>Binds every @name that the SQLite text uses, from the variables (names compared without case).</summary>
    Private Sub Enlazar(cmd As SqliteCommand, ctx As Contexto)
        Dim vistos As New HashSet(Of String)(StringComparer.Ordinal)
        For Each t In Tokenizar(cmd.CommandText)
            If t.Clase <> ClaseToken.Variable OrElse Not vistos.Add(t.Valor) Then Continue For
            cmd.Parameters.AddWithValue(t.Valor, ValorDe(t.Valor, ctx))
        Next
    End Sub

    Private Function ValorDe(nombre As String, ctx As Contexto) As Object
        Select Case nombre.ToLowerInvariant()
            Case "@motor_identidad" : Return identidad
            Case "@motor_filas" : Return filas
            Case "@motor_tran" : Return CLng(transacciones)
            Case "@motor_error" : Return ctx.MensajeError
            Case "@motor_nerror" : Return CLng(ctx.NumeroError)
        End Select
        Dim v As Variable = Nothing
        If Not ctx.Variables.TryGetValue(nombre, v) Then Throw New ErrorSql("Must declare the scalar variable """ & nombre & """.", 137)
        Return v.Valor
    End Function

End Class
