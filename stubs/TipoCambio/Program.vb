' Stand-in for the public SUNAT exchange-rate web service, which can't be reached here: a small
' HTTP server on 127.0.0.1 that answers GET /v1/tipo-cambio-sunat?fecha=yyyy-MM-dd with
' {"compra": ..., "venta": ..., "fecha": "yyyy-MM-dd"} taken from its data file (one line a date:
' "yyyy-MM-dd compra venta", edited by the user), and with 404 for a date the file doesn't hold.
' Arguments: --port N --datos FILE
Imports System.IO
Imports System.Net
Imports System.Text

Module Program
    Sub Main(args As String())
        Dim puerto As String = Argumento(args, "--port", "14331")
        Dim datos As String = Argumento(args, "--datos", Path.Combine(AppContext.BaseDirectory, "tipocambio.txt"))
        Dim oyente As New HttpListener()
        oyente.Prefixes.Add("http://127.0.0.1:" & puerto & "/")
        oyente.Start()
        Console.WriteLine("listo")
        Do
            Dim ctx As HttpListenerContext = oyente.GetContext()
            Dim fecha As String = If(ctx.Request.QueryString("fecha"), "")
            Dim cuerpo As String = Nothing
            If ctx.Request.Url.AbsolutePath = "/v1/tipo-cambio-sunat" AndAlso File.Exists(datos) Then
                For Each linea As String In File.ReadAllLines(datos)
                    Dim partes As String() = linea.Split({" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
                    If partes.Length = 3 AndAlso partes(0) = fecha Then
                        cuerpo = "{""compra"": " & partes(1) & ", ""venta"": " & partes(2) & ", ""fecha"": """ & fecha & """}"
                    End If
                Next
            End If
            If cuerpo Is Nothing Then
                ctx.Response.StatusCode = 404
                cuerpo = "{""error"": ""fecha no encontrada""}"
            End If
            Dim bytes As Byte() = Encoding.UTF8.GetBytes(cuerpo)
            ctx.Response.ContentType = "application/json"
            ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
            ctx.Response.Close()
        Loop
    End Sub

    Private Function Argumento(args As String(), nombre As String, defecto As String) As String
        Dim i As Integer = Array.IndexOf(args, nombre)
        Return If(i >= 0 AndAlso i + 1 < args.Length, args(i + 1), defecto)
    End Function
End Module
