''' <summary>
''' Shows fuel records from V_Petroleo in a grid, filtered by a date range and optionally by bus and
''' supplier, whose combo boxes the Load handler fills. The click handler builds the WHERE clause
''' fragment by fragment, stores the query in cad and passes it to cls to fill the grid.
''' </summary>
Public Class FrmRptCombustible
    Private cls As New clsBd
    Private cad As String
    Private Sub BtnConsulta_Click(sender As Object, e As EventArgs) Handles BtnConsulta.Click
        Dim FechaInicio As String
        Dim FechaFin As String
        ' The yyyyMMdd format makes the string comparison below follow date order, e.g. "20240105"
        ' < "20240201".
        FechaInicio = Format(DtpDesde.Value, "yyyyMMdd")
        FechaFin = Format(DtpHasta.Value, "yyyyMMdd")
        Dim BusDato As String
        Dim WBus As String
        Dim Proveedor As String
        Dim WProv As String
        ' Doubling single quotes keeps an apostrophe in a name from ending the SQL literal.
        BusDato = Replace(CboUnidad.Text, "'", "''")
        Proveedor = Replace(CboBuscaProvedor.Text, "'", "''")
        Dim WFecha As String
        If FechaInicio <> "01/01/1900" Or FechaFin <> "01/01/1900" Then
            If FechaInicio > FechaFin Then
                MsgBox("Corregir Fecha", vbInformation, "Error de Fecha")
                Exit Sub
            Else
                ' Appending 23:59:59 includes records from the whole last day.
                WFecha = " Fecha>='" & FechaInicio & "' And Fecha<='" & FechaFin & " 23:59:59'"
            End If
        Else
            WFecha = ""
        End If
        If BusDato <> "" Then
            If WFecha = "" Then
                WBus = " Bus='" & BusDato & "'"
            Else
                WBus = " AND Bus='" & BusDato & "'"
            End If
        Else
            WBus = ""
        End If
        If Proveedor <> "" Then
            If WBus = "" Then
                WProv = " and Proveedor='" & Proveedor & "'"
            Else
                WProv = " AND Proveedor='" & Proveedor & "'"
            End If
        Else
            WProv = ""
        End If
        If WFecha = "" And WBus = "" And WProv = "" Then
            MsgBox("Ingrese datos para realizar su consulta", vbInformation, "Faltan Datos")
        Else
            ' Each fragment carries its own leading space and connector, so the fragments join
            ' straight after Where.
            cad = "Select pet_id,Fecha,CONVERT(VARCHAR(10), Hora, 108) as Hora,Bus,Placa,TipoDocumento,NumDoc,Cantidad,Precio,Importe,Proveedor,Usuario,CCostos,Km From V_Petroleo Where" & WFecha & WBus & WProv & " order by Fecha ASC"
            cls.LLenarGridview(DgvConsumos, cad)
        End If

    End Sub

    Private Sub FrmRptCombustible_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Buses marked Inoperativo or Inactivo are left out of the choices.
        Dim cadBus As String = "Select Bus_Nro From T_buses Where Bus_estado<>'Inoperativo' and bus_estado<>'Inactivo'"
        cls.LlenarCBO(CboUnidad, cadBus)
        cls.LlenarCBO(CboBuscaProvedor, "Select Distinct Proveedor From V_Petroleo order by 1")
    End Sub
End Class
