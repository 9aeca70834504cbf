' Stand-in for Microsoft SQL Server (see Program.vb): one client connection. It answers PRELOGIN
' (no encryption, no MARS) and LOGIN7, then serves SQL batches, RPC calls and attentions until the
' client closes; the work goes to the engine under the server's lock.
Imports System.IO
Imports System.Net.Sockets
Imports System.Text

''' <summary>
''' Serves one TDS client on its own thread. Atender reads each message with LeerMensaje, answers
''' PRELOGIN and LOGIN7, and then loops on batches, RPCs and attentions. Each answer goes out
''' through Enviar, cut to the packet size set at login. All engine calls run under one lock shared
''' by every connection, so unlike in SQL Server, requests from different clients never run at the
''' same time.
''' </summary>
Public Class TdsConexion

    Private Const PaqueteLote As Integer = 1
    Private Const PaqueteRpc As Integer = 3
    Private Const PaqueteRespuesta As Byte = 4
    Private Const PaqueteAtencion As Integer = 6
    Private Const PaqueteLogin As Integer = 16
    Private Const PaquetePrelogin As Integer = 18
    Private Const ProcEjecutarSql As Integer = 10      ' sp_executesql

    Private Shared siguienteSpid As Integer = 51

    Private ReadOnly cliente As TcpClient
    Private ReadOnly motor As IMotor
    Private ReadOnly candado As Object
    Private ReadOnly usuario As String
    Private ReadOnly clave As String
    Private ReadOnly spid As Integer
    Private flujo As Stream
    Private tamPaquete As Integer = 4096
    Private tipoMensaje As Integer
    Private estadoMensaje As Integer

    Public Sub New(cliente As TcpClient, motor As IMotor, candado As Object, usuario As String, clave As String)
        Me.cliente = cliente
        Me.motor = motor
        Me.candado = candado
        Me.usuario = usuario
        Me.clave = clave
        spid = Threading.Interlocked.Increment(siguienteSpid)
    End Sub

    Public Sub Atender()
        Try
            cliente.NoDelay = True
            flujo = cliente.GetStream()
            Dim datos As Byte() = LeerMensaje()
            If datos IsNot Nothing AndAlso tipoMensaje = PaquetePrelogin Then
                Prelogin()
                datos = LeerMensaje()
            End If
            If datos Is Nothing OrElse tipoMensaje <> PaqueteLogin OrElse Not Login(datos) Then Return
            Do
                datos = LeerMensaje()
                If datos Is Nothing Then Exit Do
                Dim e As New TdsEscritor()
                ' A pooled connection that is taken again asks for a reset: acknowledge it.
                If (estadoMensaje And &H18) <> 0 AndAlso tipoMensaje <> PaqueteAtencion Then
                    ' Only the reset acknowledgement is sent; no session state is reset, unlike in
                    ' SQL Server.
                    e.CambioEntornoBinario(18, New Byte() {}, New Byte() {})
                End If
                Select Case tipoMensaje
                    Case PaqueteLote : e.Crudo(Lote(datos))
                    Case PaqueteRpc : e.Crudo(Rpc(datos))
                    ' An attention arrives only after the previous answer was sent, so nothing is
                    ' cancelled; the reply is just the DONE token with the attention bit.
                    Case PaqueteAtencion : e.Done(TdsEscritor.TokenDone, TdsEscritor.DoneAtencion, 0, 0)
                    Case Else
                        e.ErrorSql(50000, 16, "Tipo de paquete TDS no soportado: " & tipoMensaje)
                        e.Done(TdsEscritor.TokenDone, TdsEscritor.DoneError, 0, 0)
                End Select
                Enviar(e.Bytes())
            Loop
        Catch ex As IOException
        Catch ex As SocketException
        Catch ex As ObjectDisposedException
        Catch ex As Exception
            Console.Error.WriteLine(ex.ToString())
        Finally
            cliente.Close()
        End Try
    End Sub

    ' One message: packets up to the one with the end-of-message status bit. Nothing when the client closed.
    Private Function LeerMensaje() As Byte()
        Dim ms As New MemoryStream()
        Dim cab(7) As Byte
        Dim primero As Boolean = True
        Do
            If Not Leer(cab) Then Return Nothing
            If primero Then
                tipoMensaje = cab(0)
                estadoMensaje = cab(1)
                primero = False
            End If
            Dim cuerpo((CInt(cab(2)) << 8 Or cab(3)) - 9) As Byte
            If Not Leer(cuerpo) Then Return Nothing
            ms.Write(cuerpo, 0, cuerpo.Length)
            If (cab(1) And 1) <> 0 Then Exit Do
        Loop
        Return ms.ToArray()
    End Function

    Private Function Leer(b As Byte()) As Boolean
        Dim n As Integer = 0
        Do While n < b.Length
            Dim k As Integer = flujo.Read(b, n, b.Length - n)
            If k <= 0 Then Return False
            n += k
        Loop
        Return True
    End Function

    ' Cuts an answer into packets of the negotiated size.
    Private Sub Enviar(datos As Byte())
        Dim cabida As Integer = tamPaquete - 8
        Dim desde As Integer = 0
        Dim numero As Integer = 1
        Do
            Dim n As Integer = Math.Min(cabida, datos.Length - desde)
            Dim ultimo As Boolean = desde + n >= datos.Length
            Dim paquete(n + 7) As Byte
            paquete(0) = PaqueteRespuesta
            paquete(1) = CByte(If(ultimo, 1, 0))
            paquete(2) = CByte((n + 8) >> 8)
            paquete(3) = CByte((n + 8) And &HFF)
            paquete(4) = CByte((spid >> 8) And &HFF)
            paquete(5) = CByte(spid And &HFF)
            paquete(6) = CByte(numero And &HFF)
            Array.Copy(datos, desde, paquete, 8, n)
            flujo.Write(paquete, 0, paquete.Length)
            desde += n
            numero += 1
            If ultimo Then Exit Do
        Loop
        flujo.Flush()
    End Sub

    ' PRELOGIN answer: VERSION, ENCRYPTION = not supported, INSTOPT = ok, MARS = off.
    Private Sub Prelogin()
        Dim codigos As Integer() = {0, 1, 2, 4}
        Dim valores As Byte()() = {New Byte() {15, 0, &H7, &HD0, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {0}}
        Dim e As New TdsEscritor()
        Dim desp As Integer = codigos.Length * 5 + 1
        For i As Integer = 0 To codigos.Length - 1
            e.Octeto(codigos(i))
            e.Octeto(desp >> 8) : e.Octeto(desp)
            e.Octeto(0) : e.Octeto(valores(i).Length)
            desp += valores(i).Length
        Next
        e.Octeto(&HFF)
        For Each v As Byte() In valores
            e.Crudo(v)
        Next
        Enviar(e.Bytes())
    End Sub

    ' LOGIN7: checks user and password; answers LOGINACK with the environment, or error 18456.
    Private Function Login(d As Byte()) As Boolean
        Dim pedido As Integer = BitConverter.ToInt32(d, 8)
        Dim usr As String = Campo(d, 40)
        Dim pwd As String = Campo(d, 44)
        Dim bd As String = Campo(d, 68)
        Dim e As New TdsEscritor()
        If Not String.Equals(usr, usuario, StringComparison.OrdinalIgnoreCase) OrElse pwd <> clave Then
            e.ErrorSql(18456, 14, "Error de inicio de sesión del usuario '" & usr & "'.")
            e.Done(TdsEscritor.TokenDone, TdsEscritor.DoneError, 0, 0)
            Enviar(e.Bytes())
            Return False
        End If
        ' The requested database is echoed without checking that it exists; SQL Server refuses the
        ' login with error 4060 for an unknown database.
        If bd = "" Then bd = "master"
        Dim tam As Integer = If(pedido >= 512 AndAlso pedido <= 32767, pedido, 4096)
        e.CambioEntorno(1, bd, "master")
        e.CambioEntornoBinario(7, TdsEscritor.Colacion, New Byte() {})
        e.CambioEntorno(2, "Español", "us_english")
        e.AceptarLogin()
        e.CambioEntorno(4, tam.ToString(), "4096")
        e.Done(TdsEscritor.TokenDone, TdsEscritor.DoneFinal, 0, 0)
        Enviar(e.Bytes())
        tamPaquete = tam
        Return True
    End Function

    ' A LOGIN7 text field from its offset/length pair; the password is unscrambled
    ' (each byte: XOR 0xA5, then its two halves swapped).
    Private Shared Function Campo(d As Byte(), posicion As Integer) As String
        Dim desde As Integer = BitConverter.ToUInt16(d, posicion)
        Dim largo As Integer = BitConverter.ToUInt16(d, posicion + 2) * 2
        Dim b(largo - 1) As Byte
        Array.Copy(d, desde, b, 0, largo)
        If posicion = 44 Then
            For i As Integer = 0 To b.Length - 1
                Dim x As Integer = b(i) Xor &HA5
                b(i) = CByte(((x << 4) Or (x >> 4)) And &HFF)
            Next
        End If
        Return Encoding.Unicode.GetString(b)
    End Function

    Private Function Lote(d As Byte()) As Byte()
        Dim e As New TdsEscritor()
        Try
            Dim l As New TdsLector(d)
            l.SaltarCabeceras()
            Dim sql As String = l.Resto()
            Dim r As Respuesta
            SyncLock candado
                r = motor.EjecutarLote(sql)
            End SyncLock
            e.Resultados(r, TdsEscritor.TokenDone)
            e.Done(TdsEscritor.TokenDone, TdsEscritor.DoneFinal, 0, 0)
        Catch ex As Exception
            Fallo(e, ex, TdsEscritor.TokenDone)
        End Try
        Return e.Bytes()
    End Function

    ' An RPC: sp_executesql (by number) or a stored procedure (by name). OUTPUT values go back
    ' as RETURNVALUE tokens after the return status.
    Private Function Rpc(d As Byte()) As Byte()
        Dim e As New TdsEscritor()
        Try
            Dim l As New TdsLector(d)
            l.SaltarCabeceras()
            Dim procId As Integer
            Dim nombre As String = l.Procedimiento(procId)
            Dim pars As New List(Of ParametroRpc)
            Do While l.Quedan > 0
                pars.Add(l.Parametro())
            Loop
            Dim desde As Integer = 0
            Dim r As Respuesta
            If nombre = "" Then
                ' SQL Server also accepts the other numbered system procedures, such as sp_prepare
                ' and sp_execute; here any id but sp_executesql gets error 2812.
                If procId <> ProcEjecutarSql Then Throw New ErrorSql("Procedimiento de sistema no soportado: " & procId, 2812)
                desde = Math.Min(2, pars.Count)
                Dim valores As List(Of ParametroRpc) = pars.GetRange(desde, pars.Count - desde)
                SyncLock candado
                    r = motor.EjecutarConParametros(CStr(pars(0).Valor), valores)
                End SyncLock
            Else
                SyncLock candado
                    r = motor.EjecutarProcedimiento(NombreLimpio(nombre), pars)
                End SyncLock
            End If
            e.Resultados(r, TdsEscritor.TokenDoneInProc)
            e.EstadoRetorno(r.ValorRetorno)
            For i As Integer = desde To pars.Count - 1
                If pars(i).EsSalida Then
                    Dim valor As Object = DBNull.Value
                    For Each s As ParametroRpc In r.Salidas
                        If String.Equals(If(s.Nombre, "").TrimStart("@"c), pars(i).Nombre.TrimStart("@"c), StringComparison.OrdinalIgnoreCase) Then valor = s.Valor
                    Next
                    e.ValorRetorno(i, pars(i).Nombre, pars(i).Tipo, valor)
                End If
            Next
            e.Done(TdsEscritor.TokenDoneProc, TdsEscritor.DoneFinal, 0, 0)
        Catch ex As Exception
            Fallo(e, ex, TdsEscritor.TokenDoneProc)
        End Try
        Return e.Bytes()
    End Function

    ' "dbo.spX ", "[dbo].[spX]" -> "spX"
    Private Shared Function NombreLimpio(nombre As String) As String
        Dim n As String = nombre.Replace("[", "").Replace("]", "").Trim()
        If n.StartsWith("dbo.", StringComparison.OrdinalIgnoreCase) Then n = n.Substring(4)
        Return n
    End Function

    ' Whatever was written is dropped: the client gets the error and the connection stays usable.
    Private Shared Sub Fallo(e As TdsEscritor, ex As Exception, tokenDone As Byte)
        Dim numero As Integer = 50000
        If TypeOf ex Is ErrorSql Then numero = CType(ex, ErrorSql).Numero
        e.Limpiar()
        e.ErrorSql(numero, 16, ex.Message)
        e.Done(tokenDone, TdsEscritor.DoneError, 0, 0)
    End Sub

End Class
