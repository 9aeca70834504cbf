' Stand-in for Microsoft SQL Server (see Program.vb): builds the TDS tokens of one answer
' (LOGINACK, ENVCHANGE, COLMETADATA, ROW, RETURNVALUE, ERROR, DONE) before they are cut into packets.
Imports System.Globalization
Imports System.IO
Imports System.Numerics
Imports System.Text

Public Class TdsEscritor

    ' SQL_Latin1_General_CP1_CI_AS: LCID 0x0409, ignore case, kana and width; sort id 52 (code page 1252).
    Public Shared ReadOnly Colacion As Byte() = {&H9, &H4, &HD0, &H0, &H34}

    Public Const DoneFinal As Integer = &H0
    Public Const DoneMas As Integer = &H1
    Public Const DoneError As Integer = &H2
    Public Const DoneCuenta As Integer = &H10
    Public Const DoneAtencion As Integer = &H20

    Public Const TokenDone As Byte = &HFD
    Public Const TokenDoneProc As Byte = &HFE
    Public Const TokenDoneInProc As Byte = &HFF

    Private Const CmdSelect As Integer = &HC1
    Private Const CmdCuenta As Integer = &HC3

    Private ReadOnly datos As New MemoryStream()

    Public Sub Limpiar()
        datos.SetLength(0)
    End Sub

    Public Function Bytes() As Byte()
        Return datos.ToArray()
    End Function

    Public Sub Octeto(b As Integer)
        datos.WriteByte(CByte(b And &HFF))
    End Sub

    Public Sub Corto(v As Integer)
        Octeto(v)
        Octeto(v >> 8)
    End Sub

    Public Sub Entero(v As Integer)
        datos.Write(BitConverter.GetBytes(v), 0, 4)
    End Sub

    Public Sub Largo(v As Long)
        datos.Write(BitConverter.GetBytes(v), 0, 8)
    End Sub

    Public Sub Crudo(b As Byte())
        datos.Write(b, 0, b.Length)
    End Sub

    ' B_VARCHAR: length in characters (one byte), then UCS-2. A longer text is cut to the 128
    ' characters of an identifier, so the length fits its byte.
    Public Sub TextoCorto(s As String)
        If s Is Nothing Then s = ""
        If s.Length > 128 Then s = s.Substring(0, 128)
        Octeto(s.Length)
        Crudo(Encoding.Unicode.GetBytes(s))
    End Sub

    Public Sub Done(token As Byte, estado As Integer, cmd As Integer, cuenta As Long)
        Octeto(token)
        Corto(estado)
        Corto(cmd)
        Largo(cuenta)
    End Sub

    Public Sub CambioEntorno(tipo As Integer, nuevo As String, anterior As String)
        Dim n As Byte() = Encoding.Unicode.GetBytes(nuevo)
        Dim a As Byte() = Encoding.Unicode.GetBytes(anterior)
        Octeto(&HE3)
        Corto(3 + n.Length + a.Length)
        Octeto(tipo)
        TextoCorto(nuevo)
        TextoCorto(anterior)
    End Sub

    ' ENVCHANGE with binary values (collation, reset connection ack).
    Public Sub CambioEntornoBinario(tipo As Integer, nuevo As Byte(), anterior As Byte())
        Octeto(&HE3)
        Corto(3 + nuevo.Length + anterior.Length)
        Octeto(tipo)
        Octeto(nuevo.Length)
        Crudo(nuevo)
        Octeto(anterior.Length)
        Crudo(anterior)
    End Sub

    ' LOGINACK for TDS 7.4.
    Public Sub AceptarLogin()
        ' Every login is acknowledged with this fixed program name and with the fixed TDS 7.4 and
        ' version bytes below, whatever the client asked for. SQL Server instead settles the TDS
        ' version from the client's LOGIN7 and reports its own product name and build.
        Dim nombre As String = "Servidor SQL (SQLite)"
        Octeto(&HAD)
        Corto(1 + 4 + 1 + nombre.Length * 2 + 4)
        Octeto(1)
        Crudo(New Byte() {&H74, &H0, &H0, &H4})
        TextoCorto(nombre)
        Crudo(New Byte() {15, 0, &H7, &HD0})
    End Sub

    Public Sub ErrorSql(numero As Integer, clase As Integer, mensaje As String)
        Dim texto As Byte() = Encoding.Unicode.GetBytes(mensaje)
        Dim servidor As String = "127.0.0.1"
        Octeto(&HAA)
        Corto(4 + 1 + 1 + 2 + texto.Length + 1 + servidor.Length * 2 + 1 + 4)
        Entero(numero)
        Octeto(1)
        Octeto(clase)
        Corto(mensaje.Length)
        Crudo(texto)
        TextoCorto(servidor)
        TextoCorto("")
        Entero(1)
    End Sub

    Public Sub EstadoRetorno(valor As Integer)
        Octeto(&H79)
        Entero(valor)
    End Sub

    Public Sub ValorRetorno(ordinal As Integer, nombre As String, tipo As TipoColumna, v As Object)
        Dim col As New ColumnaResultado With {.Nombre = nombre, .Tipo = tipo}
        Dim esMax As Boolean = EsLargo(col, New List(Of Object()) From {New Object() {v}}, 0)
        Octeto(&HAC)
        Corto(ordinal)
        TextoCorto(nombre)
        Octeto(1)
        Entero(0)
        Corto(&H1)
        InfoTipo(col, esMax)
        Valor(col, esMax, v)
    End Sub

    ''' <summary>The results of a batch or procedure: COLMETADATA, ROWs and a DONE for each statement.</summary>
    Public Sub Resultados(resp As Respuesta, tokenDone As Byte)
        For Each r As Resultado In resp.Resultados
            If r.Columnas IsNot Nothing Then
                Dim largos(r.Columnas.Count - 1) As Boolean
                For i As Integer = 0 To r.Columnas.Count - 1
                    largos(i) = EsLargo(r.Columnas(i), r.Filas, i)
                Next
                Octeto(&H81)
                Corto(r.Columnas.Count)
                For i As Integer = 0 To r.Columnas.Count - 1
                    Entero(0)
                    Corto(&H5)
                    InfoTipo(r.Columnas(i), largos(i))
                    TextoCorto(r.Columnas(i).Nombre)
                Next
                For Each fila As Object() In r.Filas
                    Octeto(&HD1)
                    For i As Integer = 0 To r.Columnas.Count - 1
                        Valor(r.Columnas(i), largos(i), fila(i))
                    Next
                Next
                Done(tokenDone, DoneMas Or DoneCuenta, CmdSelect, r.Filas.Count)
            ElseIf r.FilasAfectadas >= 0 Then
                Done(tokenDone, DoneMas Or DoneCuenta, CmdCuenta, r.FilasAfectadas)
            End If
        Next
    End Sub

    ' A text column goes as NVARCHAR(max) when a value is longer than 4000 characters.
    Private Shared Function EsLargo(col As ColumnaResultado, filas As List(Of Object()), i As Integer) As Boolean
        ' The choice between NVARCHAR(4000) and NVARCHAR(max) depends on the lengths of the values
        ' being sent, not on a declared column type as in SQL Server. The same query can therefore
        ' report different metadata as its data changes.
        If col.Tipo <> TipoColumna.Texto Then Return False
        For Each f As Object() In filas
            Dim v As Object = f(i)
            If v IsNot Nothing AndAlso Not IsDBNull(v) AndAlso Texto(v).Length > 4000 Then Return True
        Next
        Return False
    End Function

    Private Sub InfoTipo(col As ColumnaResultado, esMax As Boolean)
        Select Case col.Tipo
            Case TipoColumna.Entero
                Octeto(&H26) : Octeto(4)
            Case TipoColumna.EnteroLargo
                Octeto(&H26) : Octeto(8)
            Case TipoColumna.Decimal
                ' Every decimal is announced with precision 38, whatever its source column
                ' declares, whereas SQL Server sends the declared precision.
                Octeto(&H6A) : Octeto(17) : Octeto(38) : Octeto(col.Escala)
            Case TipoColumna.Doble
                Octeto(&H6D) : Octeto(8)
            Case TipoColumna.Texto
                Octeto(&HE7)
                Corto(If(esMax, &HFFFF, 8000))
                Crudo(Colacion)
            Case TipoColumna.FechaHora
                Octeto(&H6F) : Octeto(8)
            Case TipoColumna.Fecha
                Octeto(&H28)
            Case TipoColumna.Bit
                Octeto(&H68) : Octeto(1)
            Case TipoColumna.Binario
                ' Binary values always go out as VARBINARY(max), never with the fixed or declared
                ' length SQL Server would report for the column.
                Octeto(&HA5) : Corto(&HFFFF)
        End Select
    End Sub

    Private Sub Valor(col As ColumnaResultado, esMax As Boolean, v As Object)
        Dim nulo As Boolean = v Is Nothing OrElse IsDBNull(v)
        Select Case col.Tipo
            Case TipoColumna.Entero
                If nulo Then Octeto(0) Else Octeto(4) : Entero(Convert.ToInt32(v, CultureInfo.InvariantCulture))
            Case TipoColumna.EnteroLargo
                If nulo Then Octeto(0) Else Octeto(8) : Largo(Convert.ToInt64(v, CultureInfo.InvariantCulture))
            Case TipoColumna.Decimal
                If nulo Then Octeto(0) Else Octeto(17) : DecimalTds(Convert.ToDecimal(v, CultureInfo.InvariantCulture), col.Escala)
            Case TipoColumna.Doble
                If nulo Then Octeto(0) Else Octeto(8) : datos.Write(BitConverter.GetBytes(Convert.ToDouble(v, CultureInfo.InvariantCulture)), 0, 8)
            Case TipoColumna.Texto
                If nulo Then
                    If esMax Then Largo(-1) Else Corto(&HFFFF)
                Else
                    Dim b As Byte() = Encoding.Unicode.GetBytes(Texto(v))
                    If esMax Then Plp(b) Else Corto(b.Length) : Crudo(b)
                End If
            Case TipoColumna.FechaHora
                If nulo Then
                    Octeto(0)
                Else
                    Dim f As DateTime = Fecha(v)
                    Dim dias As Integer = CInt((f.Date - New DateTime(1900, 1, 1)).TotalDays)
                    Dim tics As Long = CLng(Math.Round(f.TimeOfDay.Ticks * 300.0 / TimeSpan.TicksPerSecond))
                    If tics >= 300L * 86400 Then dias += 1 : tics = 0
                    Octeto(8) : Entero(dias) : Entero(CInt(tics))
                End If
            Case TipoColumna.Fecha
                If nulo Then
                    Octeto(0)
                Else
                    Dim dias As Integer = CInt(Fecha(v).Date.Ticks \ TimeSpan.TicksPerDay)
                    Octeto(3) : Octeto(dias) : Octeto(dias >> 8) : Octeto(dias >> 16)
                End If
            Case TipoColumna.Bit
                If nulo Then Octeto(0) Else Octeto(1) : Octeto(If(Booleano(v), 1, 0))
            Case TipoColumna.Binario
                If nulo Then Largo(-1) Else Plp(CType(v, Byte()))
        End Select
    End Sub

    ' PLP: total length, one chunk, terminator.
    Private Sub Plp(b As Byte())
        Largo(b.Length)
        If b.Length > 0 Then
            Entero(b.Length)
            Crudo(b)
        End If
        Entero(0)
    End Sub

    ' DECIMALN value of 17 bytes: sign, then the unscaled integer in 16 bytes, little-endian.
    Private Sub DecimalTds(d As Decimal, escala As Integer)
        d = Decimal.Round(d, escala, MidpointRounding.AwayFromZero)
        Dim partes As Integer() = Decimal.GetBits(d)
        Dim propia As Integer = (partes(3) >> 16) And &HFF
        Dim m As New BigInteger(New Byte() {
            CByte(partes(0) And &HFF), CByte((partes(0) >> 8) And &HFF), CByte((partes(0) >> 16) And &HFF), CByte((partes(0) >> 24) And &HFF),
            CByte(partes(1) And &HFF), CByte((partes(1) >> 8) And &HFF), CByte((partes(1) >> 16) And &HFF), CByte((partes(1) >> 24) And &HFF),
            CByte(partes(2) And &HFF), CByte((partes(2) >> 8) And &HFF), CByte((partes(2) >> 16) And &HFF), CByte((partes(2) >> 24) And &HFF), 0})
        m *= BigInteger.Pow(10, escala - propia)
        Octeto(If(d < 0, 0, 1))
        Dim b As Byte() = m.ToByteArray()
        For i As Integer = 0 To 15
            Octeto(If(i < b.Length, b(i), 0))
        Next
    End Sub

    Private Shared Function Texto(v As Object) As String
        If TypeOf v Is DateTime Then Return CDate(v).ToString("yyyy-MM-dd HH:mm:ss.fff", CultureInfo.InvariantCulture)
        Return Convert.ToString(v, CultureInfo.InvariantCulture)
    End Function

    Private Shared Function Fecha(v As Object) As DateTime
        If TypeOf v Is String Then Return DateTime.Parse(CStr(v), CultureInfo.InvariantCulture)
        Return Convert.ToDateTime(v, CultureInfo.InvariantCulture)
    End Function

    Private Shared Function Booleano(v As Object) As Boolean
        If TypeOf v Is String Then
            Dim s As String = CStr(v).Trim()
            Return s = "1" OrElse s.Equals("true", StringComparison.OrdinalIgnoreCase)
        End If
        Return Convert.ToBoolean(v, CultureInfo.InvariantCulture)
    End Function

End Class
