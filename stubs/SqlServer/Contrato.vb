' Stand-in for Microsoft SQL Server (see Program.vb): the contract between the TDS front end (Tds*.vb)
' and the engine that runs T-SQL on SQLite (Motor*.vb).
Imports System.Collections.Generic

''' <summary>Type of a result column, as the TDS front end sends it to the client.</summary>
Public Enum TipoColumna
    Entero        ' Int32  (INTN 4)
    EnteroLargo   ' Int64  (INTN 8)
    [Decimal]     ' System.Decimal (DECIMALN, precision 38, scale of the column, default 4)
    Doble         ' Double (FLTN 8)
    Texto         ' String (NVARCHAR, max length)
    FechaHora     ' DateTime (DATETIMEN 8)
    Fecha         ' DateTime with no time (DATEN)
    Bit           ' Boolean (BITN)
    Binario       ' Byte() (VARBINARY max)
End Enum

Public Class ColumnaResultado
    Public Nombre As String
    Public Tipo As TipoColumna
    Public Escala As Integer = 4
End Class

''' <summary>What one statement gives back: a result set (Columnas not Nothing) and/or a row count.</summary>
Public Class Resultado
    Public Columnas As List(Of ColumnaResultado)      ' Nothing when the statement returns no rows
    Public Filas As New List(Of Object())             ' values: Integer, Long, Decimal, Double, String, DateTime, Boolean, Byte(), or DBNull.Value
    Public FilasAfectadas As Integer = -1             ' -1 when not an INSERT/UPDATE/DELETE
End Class

''' <summary>A parameter of an RPC call (stored procedure or sp_executesql).</summary>
Public Class ParametroRpc
    Public Nombre As String                           ' with the leading @; "" when sent by position
    Public Valor As Object                            ' .NET value or DBNull.Value; a table-valued parameter is a List(Of Object())
    Public EsSalida As Boolean                        ' OUTPUT
    Public Tipo As TipoColumna                        ' type the client declared
End Class

''' <summary>What a batch or RPC gives back.</summary>
Public Class Respuesta
    Public Resultados As New List(Of Resultado)       ' in order
    Public Salidas As New List(Of ParametroRpc)       ' OUTPUT parameters with their new values (RPC only)
    Public ValorRetorno As Integer = 0
End Class

''' <summary>An error that goes to the client as an ERROR token; the connection stays open.</summary>
Public Class ErrorSql
    Inherits Exception
    Public Numero As Integer
    Public Sub New(mensaje As String, Optional numero As Integer = 50000)
        MyBase.New(mensaje)
        Me.Numero = numero
    End Sub
End Class

''' <summary>The engine, one per server; the front end calls it from one connection at a time (it locks).</summary>
Public Interface IMotor
    ''' <summary>A SQL batch as sent (may be a bare procedure call "spX 1,'a'" or "EXEC spX ...").</summary>
    Function EjecutarLote(sql As String) As Respuesta
    ''' <summary>An RPC of a stored procedure by name (CommandType.StoredProcedure).</summary>
    Function EjecutarProcedimiento(nombre As String, parametros As List(Of ParametroRpc)) As Respuesta
    ''' <summary>sp_executesql: text with @parameters (already split from the declaration list).</summary>
    Function EjecutarConParametros(sql As String, parametros As List(Of ParametroRpc)) As Respuesta
End Interface
