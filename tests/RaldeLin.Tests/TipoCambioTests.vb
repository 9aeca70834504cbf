Imports System.IO
Imports RaldeLin

<Collection("Programa")>
Public Class TipoCambioTests

    ''' <summary>
    ''' Both tests count these rows, since the program should keep at most one rate per day.
    ''' </summary>
    Private Shared Function FilasDeHoy() As DataTable
        Return Consultar("select tc_compra, tc_venta from TipoCambio where tc_fecha = @p0", Today)
    End Function

    ''' <summary>Opens MDIPrincipal again, as a new start of the program that day does.</summary>
    Private Shared Sub OtroInicio()
        ' Showing and then closing a new MDIPrincipal makes it go through its opening once without
        ' leaving a second window open.
        Ejecutar(Sub()
                     Dim otro As New MDIPrincipal
                     otro.Show()
                     otro.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub ElPrimerInicioDelDiaGuardaElTipoDeCambioUnaVez()
        Programa.Iniciar()
        ' run-tests.sh writes today's rate (3.372 / 3.381) into the service's data file before the start.
        Dim filas As DataTable = FilasDeHoy()
        Assert.Equal(1, filas.Rows.Count)
        Assert.Equal(3.372D, CDec(filas.Rows(0)("tc_compra")))
        Assert.Equal(3.381D, CDec(filas.Rows(0)("tc_venta")))
        ' A second start on the same day must not add another row, so the count stays at 1.
        OtroInicio()
        Assert.Equal(1, FilasDeHoy().Rows.Count)
    End Sub

    <Fact>
    Public Sub SinTipoDeCambioParaHoyNoSeGuardaNadaYElProgramaSigue()
        Programa.Iniciar()
        Dim datos As String = Environment.GetEnvironmentVariable("TIPOCAMBIO_DATOS")
        ' The file's content is kept so the Finally block can restore today's rate for later
        ' tests.
        Dim original As String = File.ReadAllText(datos)
        Try
            ' The file now has a rate only for a past date, so none exists for today.
            File.WriteAllText(datos, "2001-01-01 3.000 3.100" & vbLf)
            ' Today's row is removed so the next start has to look for a rate again.
            Ejecutar("delete from TipoCambio where tc_fecha = @p0", Today)
            OtroInicio()
            Assert.Equal(0, FilasDeHoy().Rows.Count)
            Assert.True(Leer(Function() Principal.Visible))
        Finally
            File.WriteAllText(datos, original)
            OtroInicio()
        End Try
        Assert.Equal(1, FilasDeHoy().Rows.Count)
    End Sub
End Class
