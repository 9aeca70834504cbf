Public Class FrmReporteOcEntregado
    Dim cls As New clsBd
    Dim cad As String


    Private Sub cboUnidad_DropDown()
        cad = "select Unidad from (select 'Todos' as 'Unidad', 0 as ord union all select distinct Unidad, 1 from V_OTSolRptos) t order by ord, Unidad desc"
        cls.LlenarCBO(cboUnidad, cad)

    End Sub
    Public Sub VerDatos()
        Dim SQL As String
        SQL = "select otart_id,Fecha,placa,Bus,Numdoc,Estado,NroOt,despachador,Repuestos,Cant,TipoInventario,Almacen,Solicita " +
              "from V_OTBusArticulos where cast(Fecha as date)= cast(getdate() as date)"
        cls.LLenarGridview(DataGridView1, SQL)

    End Sub
    Private Sub FrmReporteOcEntregado_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        VerDatos()
        cboUnidad_DropDown()
        Dim item As String = "Todos"
        Dim index As Integer = cboUnidad.FindStringExact(item)
        If index >= 0 Then
            ' Selecting an item here can raise SelectedIndexChanged, which re-queries using
            ' DtFecha's current value.
            cboUnidad.SelectedIndex = index
        End If
        cboUnidad.DropDownStyle = ComboBoxStyle.DropDownList
        'DateTimePicker
        DtFecha.Format = DateTimePickerFormat.Custom
        DtFecha.CustomFormat = "dd/MM/yyyy"
    End Sub
    ' PRIMER COMBO 
    Private Sub cboUnidad_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboUnidad.SelectedIndexChanged

        ' The pattern yields eight digits (year, month, day) plus a trailing space, which is
        ' embedded as the SQL date literal.
        Dim aux3 As String = Format(DtFecha.Value, "yyyyMMdd ")
        cad = "select otart_id,Fecha,placa,Bus,Numdoc,Estado,NroOt,despachador,Repuestos,Cant,TipoInventario,Almacen,Solicita " +
              "from V_OTBusArticulos where "

        If aux3 = "" Or aux3 = "yyyyMMdd " Or aux3 = "dd/MM/yyyy" Or IsDBNull(aux3) Then
            cad += "cast(Fecha as date)= cast(getdate() as date) "
        Else
            cad += "cast(Fecha as date)='" + aux3 + "' "
        End If

        If cboUnidad.SelectedIndex > 0 Then
            Dim auxU As String = cboUnidad.Text.Replace("'", "''")
            cad = cad + "and bus like '" + auxU + "' "
        Else
            cad += "and bus like '%' "
        End If
        cad += "order by Fecha desc "
        cls.LLenarGridview(DataGridView1, cad)
    End Sub


    ''' <summary>
    ''' Builds the same query as the combo handler, so any change to one should be made to both.
    ''' </summary>
    Private Sub DtFecha_ValueChanged(sender As Object, e As EventArgs) Handles DtFecha.ValueChanged
        Dim aux3 As String = Format(DtFecha.Value, "yyyyMMdd ")
        cad = "select otart_id,Fecha,placa,Bus,Numdoc,Estado,NroOt,despachador,Repuestos,Cant,TipoInventario,Almacen,Solicita " +
              "from V_OTBusArticulos where "

        If aux3 = "" Or aux3 = "yyyyMMdd " Or aux3 = "dd/MM/yyyy" Or IsDBNull(aux3) Then
            cad += "cast(Fecha as date)= cast(getdate() as date) "
        Else
            cad += "cast(Fecha as date)='" + aux3 + "' "
        End If

        If cboUnidad.SelectedIndex > 0 Then
            Dim auxU As String = cboUnidad.Text.Replace("'", "''")
            cad = cad + "and bus like '" + auxU + "' "
        Else
            cad += "and bus like '%' "
        End If
        cad += "order by Fecha desc "
        cls.LLenarGridview(DataGridView1, cad)

    End Sub
End Class
