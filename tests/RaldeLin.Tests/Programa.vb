Imports System.Data.SqlClient
Imports System.Reflection
Imports System.Threading

''' <summary>
''' Starts RaldeLin once, as its users do (My.Application with MDIPrincipal as main form), on a
''' thread of its own, and drives it from the tests: code runs on the program's UI thread, and
''' every message box it shows meanwhile is read and answered.
''' </summary>
Public Module Programa
    Private iniciado As Boolean
    Private ReadOnly candado As New Object
    ''' <summary>Texts of the message boxes shown since the last Limpiar.</summary>
    Public ReadOnly Mensajes As New List(Of String)
    ''' <summary>Answers given to the next message boxes, in order (OK when empty).</summary>
    Public ReadOnly Respuestas As New Queue(Of DialogResult)

    Private _principal As RaldeLin.MDIPrincipal

    ' The program's main window. Default instances belong to the UI thread: reach forms through Ejecutar.
    Public ReadOnly Property Principal As RaldeLin.MDIPrincipal
        Get
            If _principal Is Nothing Then _principal = Abiertos().OfType(Of RaldeLin.MDIPrincipal).FirstOrDefault()
            Return _principal
        End Get
    End Property

    Public Sub Iniciar()
        SyncLock candado
            If iniciado Then Return
            If Not RaldeLin.modgen.cadenasql.Contains("127.0.0.1") Then Throw New InvalidOperationException("La configuración no apunta a esta máquina")
            Dim hilo As New Thread(Sub() RaldeLin.My.MyProject.Application.Run(New String() {}))
            hilo.IsBackground = True
            hilo.SetApartmentState(ApartmentState.STA)
            hilo.Start()
            Dim limite As Date = Now.AddSeconds(60)
            Do Until Principal IsNot Nothing AndAlso Principal.IsHandleCreated
                Thread.Sleep(100)
                If Now > limite Then Throw New TimeoutException("RaldeLin no inició")
            Loop
            ' Load may show today's exchange rate, then the splash: wait until neither is open, twice in a row.
            For vez As Integer = 1 To 2
                Thread.Sleep(1000)
                Esperar(Function() Principal.Visible AndAlso Not Abiertos().Any(Function(f) TypeOf f Is RaldeLin.Splash1 OrElse f.GetType().Name = "MessageBoxForm"))
            Next
            iniciado = True
        End SyncLock
    End Sub

    ''' <summary>Runs the action on the UI thread, answering message boxes until it returns.</summary>
    Public Sub Ejecutar(accion As Action)
        Iniciar()
        Dim fallo As Exception = Nothing
        Dim r As IAsyncResult = Principal.BeginInvoke(New MethodInvoker(Sub()
                                                                            Try
                                                                                accion()
                                                                            Catch ex As Exception
                                                                                fallo = ex
                                                                            End Try
                                                                        End Sub))
        Dim limite As Date = Now.AddSeconds(120)
        Do Until r.IsCompleted
            ContestarMensajes()
            Thread.Sleep(50)
            If Now > limite Then Throw New TimeoutException("La acción no terminó")
        Loop
        If fallo IsNot Nothing Then Throw New TargetInvocationException(fallo)
    End Sub

    Public Function Leer(Of T)(f As Func(Of T)) As T
        Dim valor As T
        Ejecutar(Sub() valor = f())
        Return valor
    End Function

    ''' <summary>Waits (answering message boxes) until the condition, read on the UI thread, holds.</summary>
    Public Sub Esperar(condicion As Func(Of Boolean), Optional segundos As Integer = 60)
        Dim limite As Date = Now.AddSeconds(segundos)
        Do Until CBool(Principal.Invoke(condicion))
            ContestarMensajes()
            Thread.Sleep(100)
            If Now > limite Then Throw New TimeoutException("La condición no se cumplió")
        Loop
    End Sub

    Public Function Abiertos() As List(Of Form)
        Try
            Return Application.OpenForms.Cast(Of Form).ToList()
        Catch ex As InvalidOperationException
            Return New List(Of Form)    ' changed while read from this thread: read again later
        End Try
    End Function

    Private Sub ContestarMensajes()
        If Not Principal.IsHandleCreated Then Return
        Principal.Invoke(New MethodInvoker(Sub()
                                               For Each f As Form In Abiertos()
                                                   If f.GetType().FullName = "System.Windows.Forms.MessageBox+MessageBoxForm" AndAlso f.Visible Then
                                                       Dim campo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                                       SyncLock Mensajes
                                                           Mensajes.Add(CStr(campo.GetValue(f)))
                                                       End SyncLock
                                                       f.DialogResult = If(Respuestas.Count > 0, Respuestas.Dequeue(), DialogResult.OK)
                                                   End If
                                               Next
                                           End Sub))
    End Sub

    Public Sub Limpiar()
        SyncLock Mensajes
            Mensajes.Clear()
        End SyncLock
        Respuestas.Clear()
    End Sub

    ''' <summary>Logs in through FrmLogin, as a user does from Archivo › Login.</summary>
    Public Sub Ingresar(usuario As String, clave As String)
        Ejecutar(Sub()
                     Principal.LoginEntrada.PerformClick()
                     Dim login = RaldeLin.My.MyProject.Forms.FrmLogin
                     login.TxtUsuario.Text = usuario
                     login.TxtClave.Text = clave
                     login.BtnIngresar.PerformClick()
                 End Sub)
    End Sub

    Public Sub IngresarAdmin()
        If RaldeLin.modgen.Xus <> "admin" Then Ingresar("admin", "Raldelin2026")
    End Sub

    ' --- the database, through the same connection the program uses ---
    Public Function Consultar(sql As String, ParamArray valores() As Object) As DataTable
        Using cn As New SqlConnection(RaldeLin.modgen.cadenasql), cmd As New SqlCommand(sql, cn)
            For i As Integer = 0 To valores.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, valores(i))
            Next
            Dim dt As New DataTable
            Call New SqlDataAdapter(cmd).Fill(dt)
            Return dt
        End Using
    End Function

    Public Function Escalar(sql As String, ParamArray valores() As Object) As Object
        Dim dt As DataTable = Consultar(sql, valores)
        Return If(dt.Rows.Count = 0, Nothing, dt.Rows(0)(0))
    End Function

    Public Sub Ejecutar(sql As String, ParamArray valores() As Object)
        Consultar(sql, valores)
    End Sub
End Module
