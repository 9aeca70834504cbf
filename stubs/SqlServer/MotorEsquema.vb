' Stand-in for Microsoft SQL Server: the engine's catalog (declared T-SQL types in motor_columnas) and the
' CREATE / ALTER / DROP statements of the schema scripts.
Imports System.Collections.Generic
Imports System.Linq
Imports System.Text
Imports System.Text.RegularExpressions
Imports Microsoft.Data.Sqlite

Partial Public Class Motor

    Private ReadOnly catalogo As New Dictionary(Of String, List(Of (Nombre As String, Tipo As String)))(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly temporales As New Dictionary(Of String, List(Of (Nombre As String, Tipo As String)))(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly identidades As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)

    Private Sub CargarCatalogo()
        For Each f In Filas_("SELECT nombre, clase, texto FROM motor_rutinas")
            textosRutina(CStr(f(0))) = (CStr(f(1)), CStr(f(2)))
        Next
        For Each f In Filas_("SELECT objeto, nombre, tipo, identidad FROM motor_columnas ORDER BY objeto, orden")
            Dim objeto As String = CStr(f(0))
            If Not catalogo.ContainsKey(objeto) Then catalogo(objeto) = New List(Of (Nombre As String, Tipo As String))
            Dim tipo As String = CStr(f(2))
            If CLng(f(3)) <> 0 Then
                identidades.Add(objeto)
                tipo &= " identity"
            End If
            catalogo(objeto).Add((CStr(f(1)), tipo))
        Next
    End Sub

    ''' <summary>Functions the stored T-SQL may call that the translator leaves as they are, and the stored functions.</summary>
    Private Sub RegistrarPropias()
        ' The second argument of object_id is ignored here, so any object of that name gives an
        ' id; SQL Server returns NULL when the object is not of the given type.
        cn.CreateFunction(Of String, Object)("object_id", Function(n As String) IdObjeto(n), False)
        cn.CreateFunction(Of String, String, Object)("object_id", Function(n As String, t As String) IdObjeto(n), False)
        For Each par In textosRutina
            If par.Value.Clase = "FN" Then RegistrarFuncion(par.Key)
        Next
    End Sub

    Private Function IdObjeto(nombre As String) As Object
        If nombre Is Nothing Then Return Nothing
        Dim k As Integer = 0
        Dim n As String = LeerNombre(Tokenizar(nombre), k)
        If n Is Nothing Then Return Nothing
        If n.StartsWith("#") Then n = NombreSqlite(n)
        ' Routines get an id made from a hash of their lower-cased name, and tables and views get
        ' the SQLite rowid of their catalog row; SQL Server returns the object's id from its own
        ' catalog.
        If textosRutina.ContainsKey(n) Then Return CLng(Math.Abs(n.ToLowerInvariant().GetHashCode()) Mod 1000000000)
        Using cmd As SqliteCommand = cn.CreateCommand()
            cmd.CommandText = "SELECT rowid FROM sqlite_master WHERE name = @n COLLATE NOCASE UNION ALL SELECT rowid FROM sqlite_temp_master WHERE name = @n COLLATE NOCASE"
            cmd.Parameters.AddWithValue("@n", n)
            Dim v As Object = cmd.ExecuteScalar()
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return Nothing
            Return v
        End Using
    End Function

    ''' <summary>For the translator: a table's or view's columns with their declared T-SQL types (Nothing if unknown).</summary>
    Public Function ColumnasDe(nombre As String) As List(Of (Nombre As String, Tipo As String))
        If nombre Is Nothing Then Return Nothing
        Dim k As Integer = 0
        Dim n As String = LeerNombre(Tokenizar(nombre), k)
        If n Is Nothing Then Return Nothing
        n = NombreSqlite(n)
        Dim cols As List(Of (Nombre As String, Tipo As String)) = Nothing
        If temporales.TryGetValue(n, cols) Then Return cols
        If catalogo.TryGetValue(n, cols) Then Return cols
        Dim vista As New List(Of (Nombre As String, Tipo As String))
        Using cmd As SqliteCommand = cn.CreateCommand()
            cmd.CommandText = "SELECT name FROM sqlite_master WHERE type = 'view' AND name = @n COLLATE NOCASE"
            cmd.Parameters.AddWithValue("@n", n)
            Dim v As Object = cmd.ExecuteScalar()
            If v Is Nothing Then Return Nothing
            n = CStr(v)
        End Using
        For Each f In Filas_("PRAGMA table_info(""" & n & """)")
            vista.Add((CStr(f(1)), TipoTsql(Convert.ToString(f(2)))))
        Next
        Return vista
    End Function

    ''' <summary>Our SQLite declared type back to T-SQL: "decimal real(10,2)" → "decimal(10,2)".</summary>
    Private Shared Function TipoTsql(decl As String) As String
        Dim d As String = decl.Trim()
        For Each palabra In {" real", " text", " blob", " integer"}
            Dim k As Integer = d.IndexOf(palabra, StringComparison.OrdinalIgnoreCase)
            If k > 0 Then d = d.Remove(k, palabra.Length)
        Next
        d = Regex.Replace(d, "\se\d+", "")
        If d.Equals("INTEGER", StringComparison.OrdinalIgnoreCase) Then Return "int"
        If d.Equals("REAL", StringComparison.OrdinalIgnoreCase) OrElse d.Equals("TEXT", StringComparison.OrdinalIgnoreCase) OrElse d.Equals("BLOB", StringComparison.OrdinalIgnoreCase) Then Return ""
        Return d
    End Function

    ' ===== CREATE / ALTER / DROP =====

    Private Sub Crear(toks As List(Of Token), ctx As Contexto)
        Dim k As Integer = 1
        Dim altera As Boolean = toks(0).Es("ALTER")
        If toks(k).Es("OR") Then k += 2 : altera = True
        Dim que As String = toks(k).Valor.ToUpperInvariant()
        Select Case que
            Case "TABLE"
                If altera Then
                    AlterarTabla(toks, k + 1)
                Else
                    CrearTabla(toks, k + 1, ctx)
                End If
            Case "VIEW"
                CrearVista(toks, k + 1, ctx, altera)
            Case "PROCEDURE", "PROC", "FUNCTION"
                Dim j As Integer = k + 1
                Dim nombre As String = LeerNombre(toks, j)
                If Not altera AndAlso textosRutina.ContainsKey(nombre) Then Throw New ErrorSql("There is already an object named '" & nombre & "' in the database.", 2714)
                CrearRutina(toks, Unir(toks, 0, toks.Count))
            Case "TYPE"
                CrearTipo(toks, k + 1)
            Case "TRIGGER"
                CrearDisparador(toks, k + 1, ctx)
            ' Unlike SQL Server, these statements create nothing here, so a unique index enforces
            ' no uniqueness.
            Case "UNIQUE", "CLUSTERED", "NONCLUSTERED", "INDEX", "DATABASE", "SCHEMA", "LOGIN", "USER", "STATISTICS"
                ' indexes and the rest change no result here
            Case Else
                Throw New ErrorSql("Incorrect syntax near '" & toks(k).Texto & "'.", 102)
        End Select
    End Sub

    Private Sub CrearTabla(toks As List(Of Token), k As Integer, ctx As Contexto)
        Dim nombre As String = LeerNombre(toks, k)
        Dim temporal As Boolean = nombre.StartsWith("#")
        Dim tabla As String = NombreSqlite(nombre)
        If Not toks(k).EsSimbolo("(") Then Throw New ErrorSql("Incorrect syntax near '" & toks(k).Texto & "'.", 102)
        Dim defs = DefinirColumnas(toks, k + 1, CierreDe(toks, k))
        If Not temporal AndAlso catalogo.ContainsKey(tabla) Then Throw New ErrorSql("There is already an object named '" & tabla & "' in the database.", 2714)
        Ejecutar("CREATE " & If(temporal, "TEMP ", "") & "TABLE """ & tabla & """ (" & defs.Sql & ")")
        If temporal Then
            temporales(tabla) = defs.Columnas
            ctx.Temporales.Add(tabla)
            Return
        End If
        GuardarColumnas(tabla, defs.Columnas)
        If defs.Semilla <> 1 Then Ejecutar("INSERT INTO sqlite_sequence (name, seq) VALUES ('" & tabla.Replace("'", "''") & "', " & (defs.Semilla - 1) & ")")
    End Sub

    Private Sub GuardarColumnas(objeto As String, cols As List(Of (Nombre As String, Tipo As String)))
        Using cmd As SqliteCommand = cn.CreateCommand()
            cmd.CommandText = "INSERT INTO motor_columnas (objeto, orden, nombre, tipo, identidad) VALUES (@o, @n, @c, @t, @i)"
            Dim orden As Integer = 0
            For Each c In cols
                Dim identidad As Boolean = c.Tipo.EndsWith(" identity")
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@o", objeto)
                cmd.Parameters.AddWithValue("@n", orden)
                cmd.Parameters.AddWithValue("@c", c.Nombre)
                cmd.Parameters.AddWithValue("@t", If(identidad, c.Tipo.Substring(0, c.Tipo.Length - 9), c.Tipo))
                cmd.Parameters.AddWithValue("@i", If(identidad, 1, 0))
                cmd.ExecuteNonQuery()
                orden += 1
                If identidad Then identidades.Add(objeto)
            Next
        End Using
        catalogo(objeto) = cols
    End Sub

    Private Shared ReadOnly Atributos As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "IDENTITY", "NULL", "NOT", "PRIMARY", "DEFAULT", "CONSTRAINT", "UNIQUE", "REFERENCES", "CHECK", "COLLATE",
        "ROWGUIDCOL", "FOREIGN", "SPARSE", "CLUSTERED", "NONCLUSTERED"}

    ''' <summary>Column definitions of CREATE TABLE / TYPE AS TABLE / DECLARE @t TABLE, tokens [desde, hasta) inside the parentheses.</summary>
    Private Function DefinirColumnas(toks As List(Of Token), desde As Integer, hasta As Integer) As (Sql As String, Columnas As List(Of (Nombre As String, Tipo As String)), Semilla As Long)
        Dim cols As New List(Of (Nombre As String, Tipo As String))
        Dim defs As New List(Of String)
        Dim clave As New List(Of String)
        Dim unicas As New List(Of String)
        Dim identidad As String = Nothing
        Dim semilla As Long = 1
        For Each parte In PartirComas(toks, desde, hasta)
            Dim j As Integer = parte.Desde
            Dim fin As Integer = parte.Hasta
            If j >= fin Then Continue For
            If toks(j).Es("CONSTRAINT") Then j += 2
            If toks(j).Es("PRIMARY") OrElse toks(j).Es("UNIQUE") Then
                Dim abre As Integer = j
                While abre < fin AndAlso Not toks(abre).EsSimbolo("(") : abre += 1 : End While
                Dim lista As New List(Of String)
                For Each c In PartirComas(toks, abre + 1, CierreDe(toks, abre))
                    lista.Add("""" & toks(c.Desde).Valor & """")
                Next
                If toks(j).Es("PRIMARY") Then clave.AddRange(lista) Else unicas.Add("UNIQUE (" & String.Join(", ", lista) & ")")
                Continue For
            End If
            ' Table-level FOREIGN KEY and CHECK constraints are dropped, so no row is ever
            ' rejected by them, whereas SQL Server enforces both.
            If toks(j).Es("FOREIGN") OrElse toks(j).Es("CHECK") OrElse toks(j).Es("INDEX") Then Continue For
            Dim nombre As String = toks(j).Valor
            j += 1
            If j < fin AndAlso toks(j).Es("AS") Then
                ' computed column
                Dim expr As String = trad.TraducirExpresion(Unir(toks, j + 1, fin))
                defs.Add("""" & nombre & """ GENERATED ALWAYS AS (" & expr & ") VIRTUAL")
                cols.Add((nombre, ""))
                Continue For
            End If
            Dim ti As Integer = j
            While j < fin AndAlso Not (toks(j).Clase = ClaseToken.Palabra AndAlso Atributos.Contains(toks(j).Valor) AndAlso toks(j).Texto(0) <> "["c)
                If toks(j).EsSimbolo("(") Then j = CierreDe(toks, j)
                j += 1
            End While
            Dim tipo As String = TextoTipo(toks, ti, j)
            If tipo = "" Then tipo = "sql_variant"
            Dim def As New StringBuilder("""" & nombre & """ ")
            Dim esIdentidad As Boolean = False
            Dim noNulo As Boolean = False
            Dim defecto As String = Nothing
            While j < fin
                Dim t As Token = toks(j)
                If t.Es("IDENTITY") Then
                    esIdentidad = True
                    If j + 1 < fin AndAlso toks(j + 1).EsSimbolo("(") Then
                        Dim c As Integer = CierreDe(toks, j + 1)
                        ' Only the seed of IDENTITY(seed, increment) is read; the increment is
                        ' ignored, so values always step by 1, whereas SQL Server steps by the
                        ' given increment.
                        Long.TryParse(toks(j + 2).Valor, semilla)
                        j = c
                    End If
                ElseIf t.Es("NOT") Then
                    noNulo = True : j += 1
                ElseIf t.Es("PRIMARY") Then
                    clave.Add("""" & nombre & """") : j += 1
                ElseIf t.Es("UNIQUE") Then
                    unicas.Add("UNIQUE (""" & nombre & """)")
                ElseIf t.Es("CONSTRAINT") OrElse t.Es("COLLATE") Then
                    j += 1
                ElseIf t.Es("REFERENCES") OrElse t.Es("CHECK") OrElse t.Es("DEFAULT") Then
                    Dim d As Integer = j + 1
                    j = d
                    While j < fin AndAlso Not (toks(j).Clase = ClaseToken.Palabra AndAlso Atributos.Contains(toks(j).Valor) AndAlso toks(j).Texto(0) <> "["c AndAlso Not toks(j).Es("NULL"))
                        If toks(j).EsSimbolo("(") Then j = CierreDe(toks, j)
                        j += 1
                    End While
                    If t.Es("DEFAULT") Then defecto = ValorDefecto(toks.GetRange(d, j - d), tipo)
                    Continue While
                End If
                j += 1
            End While
            If esIdentidad Then
                identidad = nombre
                ' The identity column always becomes the SQLite rowid key, so it is unique here
                ' even when the T-SQL declares no key, which SQL Server does not require of an
                ' identity column.
                def.Append("INTEGER PRIMARY KEY AUTOINCREMENT")
                cols.Add((nombre, tipo & " identity"))
            Else
                def.Append(TipoSqlite(tipo))
                If noNulo Then def.Append(" NOT NULL")
                If defecto IsNot Nothing Then def.Append(" DEFAULT (" & defecto & ")")
                If EsTexto(tipo) Then def.Append(" COLLATE NOCASE")
                cols.Add((nombre, tipo))
            End If
            defs.Add(def.ToString())
        Next
        If clave.Count > 0 Then
            If identidad Is Nothing Then
                defs.Add("PRIMARY KEY (" & String.Join(", ", clave) & ")")
            ElseIf Not (clave.Count = 1 AndAlso clave(0).Equals("""" & identidad & """", StringComparison.OrdinalIgnoreCase)) Then
                defs.Add("UNIQUE (" & String.Join(", ", clave.Where(Function(c) Not c.Equals("""" & identidad & """", StringComparison.OrdinalIgnoreCase))) & ")")
            End If
        End If
        defs.AddRange(unicas.Distinct())
        Return (String.Join(", ", defs), cols, semilla)
    End Function

    ''' <summary>A DEFAULT in SQLite form: constants as they are (dates as storage text), expressions translated.</summary>
    Private Function ValorDefecto(toks As List(Of Token), tipo As String) As String
        Dim d As Integer = 0, h As Integer = toks.Count
        While h - d >= 2 AndAlso toks(d).EsSimbolo("(") AndAlso CierreDe(toks, d) = h - 1 + 0 AndAlso toks(h - 1).EsSimbolo(")")
            d += 1 : h -= 1
        End While
        If h - d = 1 AndAlso toks(d).Es("NULL") Then Return "NULL"
        If h - d = 1 AndAlso toks(d).Clase = ClaseToken.Cadena Then
            Dim v As Object = toks(d).Valor
            Try
                v = Convertir(v, tipo)
            Catch ex As ErrorSql
            End Try
            If TypeOf v Is String Then Return "'" & CStr(v).Replace("'", "''") & "'"
            Return Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)
        End If
        If h - d = 1 AndAlso toks(d).Clase = ClaseToken.Numero Then Return toks(d).Valor
        If h - d = 2 AndAlso toks(d).EsSimbolo("-") AndAlso toks(d + 1).Clase = ClaseToken.Numero Then Return "-" & toks(d + 1).Valor
        Return trad.TraducirExpresion(Unir(toks, d, h))
    End Function

    Private Sub AlterarTabla(toks As List(Of Token), k As Integer)
        Dim tabla As String = LeerNombre(toks, k)
        ' Only ALTER TABLE ... ADD of columns is carried out; added constraints, DROP COLUMN and
        ' ALTER COLUMN are accepted and do nothing, while SQL Server applies them.
        If k < toks.Count AndAlso toks(k).Es("ADD") AndAlso k + 1 < toks.Count AndAlso Not (toks(k + 1).Es("CONSTRAINT") OrElse toks(k + 1).Es("PRIMARY") OrElse toks(k + 1).Es("FOREIGN") OrElse toks(k + 1).Es("UNIQUE") OrElse toks(k + 1).Es("CHECK") OrElse toks(k + 1).Es("DEFAULT")) Then
            Dim j As Integer = k + 1
            If toks(j).Es("COLUMN") Then j += 1
            For Each parte In PartirComas(toks, j, toks.Count)
                Dim defs = DefinirColumnas(toks, parte.Desde, parte.Hasta)
                Ejecutar("ALTER TABLE """ & tabla & """ ADD COLUMN " & defs.Sql)
                Dim cols As New List(Of (Nombre As String, Tipo As String))
                If catalogo.ContainsKey(tabla) Then cols.AddRange(catalogo(tabla))
                cols.AddRange(defs.Columnas)
                Ejecutar("DELETE FROM motor_columnas WHERE objeto = '" & tabla.Replace("'", "''") & "'")
                GuardarColumnas(tabla, cols)
            Next
        End If
        ' constraints added later (keys, checks) change no result here
    End Sub

    Private Sub CrearVista(toks As List(Of Token), k As Integer, ctx As Contexto, altera As Boolean)
        Dim nombre As String = LeerNombre(toks, k)
        Dim columnas As String = ""
        If toks(k).EsSimbolo("(") Then
            Dim c As Integer = CierreDe(toks, k)
            columnas = " (" & String.Join(", ", PartirComas(toks, k + 1, c).Select(Function(p) """" & toks(p.Desde).Valor & """")) & ")"
            k = c + 1
        End If
        While k < toks.Count AndAlso Not toks(k).Es("AS") : k += 1 : End While
        Dim sql As String = trad.Traducir(Preparar(toks, k + 1, toks.Count, ctx))
        If altera Then Ejecutar("DROP VIEW IF EXISTS """ & nombre & """")
        Ejecutar("CREATE VIEW """ & nombre & """" & columnas & " AS " & sql)
    End Sub

    ''' <summary>CREATE TRIGGER name ON table AFTER|FOR DELETE AS body of plain statements: a SQLite trigger that
    ''' runs them once for each deleted row, `deleted` being that one row. SQL Server runs them once for all the rows
    ''' of the DELETE; both come to the same for a body that adds up what it reads from `deleted`.</summary>
    Private Sub CrearDisparador(toks As List(Of Token), k As Integer, ctx As Contexto)
        Dim nombre As String = LeerNombre(toks, k)
        k += 1
        Dim tabla As String = LeerNombre(toks, k)
        If Not (toks(k + 1).Es("DELETE") AndAlso toks(k + 2).Es("AS")) Then Throw New ErrorSql("Only AFTER DELETE triggers are supported by this stand-in.", 50000)
        Dim fila As List(Of Token) = Tokenizar("(SELECT " & String.Join(", ", catalogo(tabla).Select(Function(c) "OLD." & c.Nombre & " AS " & c.Nombre)) & ")")
        Dim resto As New List(Of Token)
        For Each t In toks.Skip(k + 3)
            If t.Es("deleted") Then resto.AddRange(fila) Else resto.Add(t)
        Next
        Dim cuerpo As Sentencia = Analizar(resto)
        If cuerpo.Hijos.Count = 1 AndAlso cuerpo.Hijos(0).Clase = ClaseSentencia.Bloque Then cuerpo = cuerpo.Hijos(0)
        Dim sentencias As New List(Of String)
        For Each s In cuerpo.Hijos
            If s.Clase <> ClaseSentencia.Simple Then Throw New ErrorSql("Only plain statements are supported in a trigger by this stand-in.", 50000)
            ' SET statements in a trigger body are dropped here, whereas SQL Server runs them.
            If Not s.Toks(0).Es("SET") Then sentencias.Add(trad.Traducir(Preparar(s.Toks, 0, s.Toks.Count, ctx)) & ";")
        Next
        Ejecutar("CREATE TRIGGER """ & nombre & """ AFTER DELETE ON """ & tabla & """ FOR EACH ROW BEGIN " & String.Join(" ", sentencias) & " END")
    End Sub

    Private Sub CrearTipo(toks As List(Of Token), k As Integer)
        Dim nombre As String = LeerNombre(toks, k)
        ' An alias type (CREATE TYPE ... FROM) is accepted but nothing is created, unlike SQL
        ' Server.
        If Not (toks(k).Es("AS") AndAlso toks(k + 1).Es("TABLE")) Then Return   ' alias types: nothing to keep
        Dim abre As Integer = k + 2
        Dim defs = DefinirColumnas(toks, abre + 1, CierreDe(toks, abre))
        Dim texto As String = Unir(toks, 0, toks.Count)
        Using cmd As SqliteCommand = cn.CreateCommand()
            cmd.CommandText = "INSERT OR REPLACE INTO motor_rutinas (nombre, clase, texto) VALUES (@n, 'TT', @t)"
            cmd.Parameters.AddWithValue("@n", nombre)
            cmd.Parameters.AddWithValue("@t", texto)
            cmd.ExecuteNonQuery()
        End Using
        textosRutina(nombre) = ("TT", texto)
    End Sub

    ''' <summary>A table-valued parameter: a temp table of the type's columns, filled by position.</summary>
    Private Sub CrearTablaDeTipo(tipo As String, tabla As String, filasTvp As List(Of Object()))
        Dim toks As List(Of Token) = Tokenizar(textosRutina(tipo).Texto)
        Dim abre As Integer = 0
        While Not toks(abre).EsSimbolo("(") : abre += 1 : End While
        Dim defs = DefinirColumnas(toks, abre + 1, CierreDe(toks, abre))
        Ejecutar("DROP TABLE IF EXISTS temp.""" & tabla & """")
        Ejecutar("CREATE TEMP TABLE """ & tabla & """ (" & defs.Sql & ")")
        temporales(tabla) = defs.Columnas
        If filasTvp Is Nothing Then Return
        Dim n As Integer = defs.Columnas.Count
        Using cmd As SqliteCommand = cn.CreateCommand()
            cmd.CommandText = "INSERT INTO temp.""" & tabla & """ VALUES (" & String.Join(", ", Enumerable.Range(0, n).Select(Function(i) "@p" & i)) & ")"
            For Each fila In filasTvp
                cmd.Parameters.Clear()
                For i As Integer = 0 To n - 1
                    Dim v As Object = If(i < fila.Length, fila(i), DBNull.Value)
                    cmd.Parameters.AddWithValue("@p" & i, Convertir(v, defs.Columnas(i).Tipo.Replace(" identity", "")))
                Next
                cmd.ExecuteNonQuery()
            Next
        End Using
    End Sub

    Private Sub Borrar(toks As List(Of Token))
        Dim k As Integer = 2
        Dim que As String = toks(1).Valor.ToUpperInvariant()
        Dim siExiste As Boolean = False
        If k + 1 < toks.Count AndAlso toks(k).Es("IF") AndAlso toks(k + 1).Es("EXISTS") Then k += 2 : siExiste = True
        For Each parte In PartirComas(toks, k, toks.Count)
            Dim j As Integer = parte.Desde
            Dim nombre As String = NombreSqlite(LeerNombre(toks, j))
            Select Case que
                Case "TABLE"
                    If Not siExiste AndAlso IdObjeto(nombre) Is Nothing Then Throw New ErrorSql("Cannot drop the table '" & nombre & "', because it does not exist or you do not have permission.", 3701)
                    Ejecutar("DROP TABLE IF EXISTS """ & nombre & """")
                    Ejecutar("DELETE FROM motor_columnas WHERE objeto = '" & nombre.Replace("'", "''") & "'")
                    catalogo.Remove(nombre)
                    temporales.Remove(nombre)
                    identidades.Remove(nombre)
                Case "VIEW"
                    ' Dropping a view that does not exist raises no error here, even without IF
                    ' EXISTS; SQL Server raises error 3701.
                    Ejecutar("DROP VIEW IF EXISTS """ & nombre & """")
                Case "PROCEDURE", "PROC", "FUNCTION", "TYPE"
                    ' A missing procedure, function or type is likewise dropped without error,
                    ' where SQL Server raises error 3701 unless IF EXISTS is given.
                    Ejecutar("DELETE FROM motor_rutinas WHERE nombre = '" & nombre.Replace("'", "''") & "'")
                    textosRutina.Remove(nombre)
                    rutinas.Remove(nombre)
            End Select
        Next
    End Sub

End Class
