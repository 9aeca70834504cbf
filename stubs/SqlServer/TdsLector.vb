' Stand-in for Microsoft SQL Server (see Program.vb): reads what the client sends in a request
' (SQL batch text, RPC calls with their TYPE_INFO and values, table-valued parameters).
Imports System.Text

Public Class TdsLector

    ' What TYPE_INFO says about a value.
    Private Class InfoTipo
        Public Codigo As Byte
        Public Longitud As Integer
        Public Escala As Integer
        Public EsPlp As Boolean
        Public Columnas As List(Of InfoTipo)          ' table-valued parameter
        Public PorDefecto As Boolean                  ' TVP column sent with no values
    End Class

    Private Shared ReadOnly Latin As Encoding = CodigoPagina1252()

    Private ReadOnly d As Byte()
    Private p As Integer

    Public Sub New(datos As Byte())
        d = datos
    End Sub

    Private Shared Function CodigoPagina1252() As Encoding
        Encoding.RegisterProvider(CodePagesEncodingProvider.Instance)
        Return Encoding.GetEncoding(1252)
    End Function

    Public ReadOnly Property Quedan As Integer
        Get
            Return d.Length - p
        End Get
    End Property

    Private Function Octeto() As Integer
        p += 1
        Return d(p - 1)
    End Function

    Private Function Corto() As Integer
        p += 2
        Return BitConverter.ToUInt16(d, p - 2)
    End Function

    Private Function Entero() As Integer
        p += 4
        Return BitConverter.ToInt32(d, p - 4)
    End Function

    Private Function Largo() As Long
        p += 8
        Return BitConverter.ToInt64(d, p - 8)
    End Function

    Private Function Trozo(n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Array.Copy(d, p, b, 0, n)
        p += n
        Return b
    End Function

    Private Function TextoCorto() As String
        Return Encoding.Unicode.GetString(Trozo(Octeto() * 2))
    End Function

    ''' <summary>ALL_HEADERS that start a batch or RPC request.</summary>
    Public Sub SaltarCabeceras()
        If d.Length >= 4 Then
            Dim total As Integer = BitConverter.ToInt32(d, 0)
            ' Nothing inside the headers is read; they are only skipped. A transaction descriptor
            ' in them therefore has no effect here, unlike in SQL Server.
            If total >= 4 AndAlso total <= d.Length Then p = total
        End If
    End Sub

    Public Function Resto() As String
        Return Encoding.Unicode.GetString(d, p, d.Length - p)
    End Function

    ''' <summary>The procedure of an RPC: its name, or "" and its number in procId.</summary>
    Public Function Procedimiento(ByRef procId As Integer) As String
        Dim n As Integer = Corto()
        Dim nombre As String = ""
        If n = &HFFFF Then
            procId = Corto()
        Else
            procId = 0
            nombre = Encoding.Unicode.GetString(Trozo(n * 2))
        End If
        ' RPC option flags such as recompile or no-metadata are read and dropped here, while SQL
        ' Server acts on them.
        Corto() ' option flags
        Return nombre
    End Function

    ''' <summary>The next RPC parameter: name, status, TYPE_INFO and value.</summary>
    Public Function Parametro() As ParametroRpc
        Dim par As New ParametroRpc()
        par.Nombre = TextoCorto()
        ' Only the by-reference (output) bit of the status byte is kept. The default-value bit,
        ' which makes SQL Server use the parameter's declared default, is ignored.
        par.EsSalida = (Octeto() And &H1) <> 0
        Dim info As InfoTipo = LeerInfo()
        par.Tipo = TipoDe(info)
        par.Valor = LeerValor(info)
        Return par
    End Function

    Private Function LeerInfo() As InfoTipo
        Dim t As New InfoTipo()
        t.Codigo = CByte(Octeto())
        Select Case t.Codigo
            Case &H30, &H32 : t.Longitud = 1                    ' INT1, BIT
            Case &H34 : t.Longitud = 2                          ' INT2
            Case &H38, &H3A, &H3B, &H7A : t.Longitud = 4        ' INT4, DATETIM4, FLT4, MONEY4
            Case &H3C, &H3D, &H3E, &H7F : t.Longitud = 8        ' MONEY, DATETIME, FLT8, INT8
            Case &H1F : t.Longitud = 0                          ' NULL
            Case &H24, &H26, &H68, &H6D, &H6E, &H6F             ' GUID, INTN, BITN, FLTN, MONEYN, DATETIMN
                t.Longitud = Octeto()
            Case &H6A, &H6C                                     ' DECIMALN, NUMERICN
                t.Longitud = Octeto()
                Octeto() ' precision
                t.Escala = Octeto()
            Case &H28                                           ' DATEN
            Case &H29, &H2A                                     ' TIMEN, DATETIME2N
                t.Escala = Octeto()
            Case &HA5, &HAD                                     ' BIGVARBIN, BIGBINARY
                t.Longitud = Corto()
                t.EsPlp = (t.Longitud = &HFFFF)
            Case &HA7, &HAF, &HE7, &HEF                         ' BIGVARCHR, BIGCHAR, NVARCHAR, NCHAR
                t.Longitud = Corto()
                t.EsPlp = (t.Longitud = &HFFFF)
                Trozo(5) ' collation
            Case &HF3                                           ' table-valued parameter
                TextoCorto() : TextoCorto() : TextoCorto()       ' database, schema, type name
            Case Else
                ' Types such as DATETIMEOFFSET, XML, SQL_VARIANT, TEXT, NTEXT, IMAGE and
                ' user-defined types end here with an error, though SQL Server accepts them as RPC
                ' parameters.
                Throw New ErrorSql("Tipo de dato TDS no soportado: 0x" & t.Codigo.ToString("X2"), 8009)
        End Select
        Return t
    End Function

    Private Shared Function TipoDe(t As InfoTipo) As TipoColumna
        Select Case t.Codigo
            Case &H30, &H34, &H38 : Return TipoColumna.Entero
            Case &H7F : Return TipoColumna.EnteroLargo
            Case &H26 : Return If(t.Longitud = 8, TipoColumna.EnteroLargo, TipoColumna.Entero)
            Case &H32, &H68 : Return TipoColumna.Bit
            Case &H3B, &H3E, &H6D : Return TipoColumna.Doble
            Case &H3C, &H7A, &H6E, &H6A, &H6C : Return TipoColumna.Decimal
            Case &H3A, &H3D, &H6F, &H29, &H2A : Return TipoColumna.FechaHora
            Case &H28 : Return TipoColumna.Fecha
            Case &HA5, &HAD : Return TipoColumna.Binario
        End Select
        Return TipoColumna.Texto
    End Function

    Private Function LeerValor(t As InfoTipo) As Object
        Select Case t.Codigo
            Case &H1F
                Return DBNull.Value
            Case &H30, &H32, &H34, &H38, &H3A, &H3B, &H3C, &H3D, &H3E, &H7A, &H7F
                Return Fijo(t.Codigo, t.Longitud)
            Case &H24, &H26, &H68, &H6D, &H6E, &H6F, &H6A, &H6C, &H28, &H29, &H2A
                Dim n As Integer = Octeto()
                If n = 0 Then Return DBNull.Value
                Return Variable(t, n)
            Case &HA5, &HAD, &HA7, &HAF, &HE7, &HEF
                Dim b As Byte()
                If t.EsPlp Then
                    b = Plp()
                Else
                    Dim n As Integer = Corto()
                    b = If(n = &HFFFF, Nothing, Trozo(n))
                End If
                If b Is Nothing Then Return DBNull.Value
                Select Case t.Codigo
                    Case &HA5, &HAD : Return b
                    Case &HE7, &HEF : Return Encoding.Unicode.GetString(b)
                    ' Single-byte text is always decoded as code page 1252 and ignores the
                    ' collation skipped in LeerInfo, whereas SQL Server uses the code page of the
                    ' collation that was sent.
                    Case Else : Return Latin.GetString(b)
                End Select
            Case &HF3
                Return Tabla()
        End Select
        Return DBNull.Value
    End Function

    ' Fixed-length types (also INTN, FLTN, MONEYN, DATETIMN, BITN of the same length).
    Private Function Fijo(codigo As Integer, n As Integer) As Object
        Select Case codigo
            Case &H30 : Return Octeto()
            Case &H32 : Return Octeto() <> 0
            Case &H34 : p += 2 : Return CInt(BitConverter.ToInt16(d, p - 2))
            Case &H38 : Return Entero()
            Case &H7F : Return Largo()
            Case &H3B : p += 4 : Return CDbl(BitConverter.ToSingle(d, p - 4))
            Case &H3E : p += 8 : Return BitConverter.ToDouble(d, p - 8)
            Case &H7A : Return Entero() / 10000D
            Case &H3C
                Dim alto As Long = Entero()
                Dim bajo As Long = CUInt(Entero() And &HFFFFFFFFL)
                Return ((alto << 32) Or bajo) / 10000D
            Case &H3A
                Dim dias As Integer = Corto()
                Dim minutos As Integer = Corto()
                Return New DateTime(1900, 1, 1).AddDays(dias).AddMinutes(minutos)
            Case &H3D
                Dim dias As Integer = Entero()
                Dim tics As Integer = Entero()
                Return New DateTime(1900, 1, 1).AddDays(dias).AddTicks(CLng(Math.Round(tics * (TimeSpan.TicksPerSecond / 300.0))))
        End Select
        Return DBNull.Value
    End Function

    Private Function Variable(t As InfoTipo, n As Integer) As Object
        Select Case t.Codigo
            Case &H24 : Return New Guid(Trozo(16)).ToString()
            Case &H26
                Select Case n
                    Case 1 : Return Fijo(&H30, n)
                    Case 2 : Return Fijo(&H34, n)
                    Case 4 : Return Fijo(&H38, n)
                    Case Else : Return Fijo(&H7F, n)
                End Select
            Case &H68 : Return Fijo(&H32, n)
            Case &H6D : Return Fijo(If(n = 4, &H3B, &H3E), n)
            Case &H6E : Return Fijo(If(n = 4, &H7A, &H3C), n)
            Case &H6F : Return Fijo(If(n = 4, &H3A, &H3D), n)
            Case &H6A, &H6C
                Dim positivo As Boolean = Octeto() = 1
                Dim m(15) As Byte
                Array.Copy(d, p, m, 0, n - 1)
                p += n - 1
                Return New Decimal(BitConverter.ToInt32(m, 0), BitConverter.ToInt32(m, 4), BitConverter.ToInt32(m, 8), Not positivo, CByte(t.Escala))
            Case &H28
                Return New DateTime(Dias3())
            Case &H29
                Return Hora(n, t.Escala)
            Case &H2A
                Dim h As TimeSpan = Hora(n - 3, t.Escala)
                Return New DateTime(Dias3()).Add(h)
        End Select
        Return DBNull.Value
    End Function

    ' Three-byte day count since 0001-01-01, as ticks.
    Private Function Dias3() As Long
        Dim dias As Integer = Octeto() Or (Octeto() << 8) Or (Octeto() << 16)
        Return dias * TimeSpan.TicksPerDay
    End Function

    Private Function Hora(n As Integer, escala As Integer) As TimeSpan
        Dim v As Long = 0
        For i As Integer = 0 To n - 1
            v = v Or (CLng(Octeto()) << (8 * i))
        Next
        For i As Integer = escala To 6
            v *= 10
        Next
        Return New TimeSpan(v)
    End Function

    ' Partially length-prefixed bytes: total length, then chunks up to a zero-length one.
    Private Function Plp() As Byte()
        Dim total As Long = Largo()
        If total = -1 Then Return Nothing
        Dim ms As New IO.MemoryStream()
        Do
            Dim n As Integer = Entero()
            If n = 0 Then Exit Do
            ms.Write(d, p, n)
            p += n
        Loop
        Return ms.ToArray()
    End Function

    ' Table-valued parameter: column metadata, optional ordering tokens, then rows up to the end token.
    Private Function Tabla() As List(Of Object())
        Dim columnas As New List(Of InfoTipo)
        Dim n As Integer = Corto()
        If n <> &HFFFF Then
            For i As Integer = 1 To n
                Entero() ' user type
                Dim banderas As Integer = Corto()
                Dim c As InfoTipo = LeerInfo()
                c.PorDefecto = (banderas And &H200) <> 0
                TextoCorto() ' column name (empty)
                columnas.Add(c)
            Next
        End If
        Do
            Dim token As Integer = Octeto()
            If token = &H0 Then Exit Do
            Dim k As Integer = Corto()
            If token = &H10 Then p += k * 3 Else p += k * 2
        Loop
        Dim filas As New List(Of Object())
        Do While Octeto() = &H1
            Dim fila(columnas.Count - 1) As Object
            For i As Integer = 0 To columnas.Count - 1
                fila(i) = If(columnas(i).PorDefecto, DBNull.Value, LeerValor(columnas(i)))
            Next
            filas.Add(fila)
        Loop
        Return filas
    End Function

End Class
