' Stand-in for Microsoft SQL Server: a small working replacement that speaks TDS on 127.0.0.1
' and hands the work to SQLite (the engine, Motor*.vb, on Microsoft.Data.Sqlite).
' Usage: SqlServer --port N --db FILE --schema DIR --user U --password P
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Module Program

    Sub Main(args As String())
        Dim puerto As Integer = 1433
        Dim bd As String = "BDZENVEZA.db"
        Dim esquema As String = ""
        Dim usuario As String = "sa"
        Dim clave As String = ""
        For i As Integer = 0 To args.Length - 2
            Select Case args(i)
                Case "--port" : puerto = CInt(args(i + 1))
                Case "--db" : bd = args(i + 1)
                Case "--schema" : esquema = args(i + 1)
                Case "--user" : usuario = args(i + 1)
                Case "--password" : clave = args(i + 1)
            End Select
        Next

        Dim motor As IMotor = New Motor(bd, esquema)
        Dim candado As New Object()
        Dim oyente As New TcpListener(IPAddress.Loopback, puerto)
        oyente.Start()
        Console.WriteLine("listo")
        Console.Out.Flush()

        Do
            Dim cliente As TcpClient = oyente.AcceptTcpClient()
            Dim conexion As New TdsConexion(cliente, motor, candado, usuario, clave)
            Dim hilo As New Thread(AddressOf conexion.Atender)
            hilo.IsBackground = True
            hilo.Start()
        Loop
    End Sub

End Module
