Imports System.Data.SqlClient
Public Class FrmNuevocontrold2unidad
    ''' <summary>
    ''' Shared database helper for every query on this form. Each dropdown and the save button use
    ''' it.
    ''' </summary>
    Dim cls As New clsBd
    ''' <summary>
    ''' Holds the last SQL text built. It is reused by the save handler and by each dropdown
    ''' handler.
    ''' </summary>
    Private cad As String
    Private Sub btnGrabar_Click(sender As Object, e As EventArgs) Handles btnGrabar.Click
        Dim sCod As String
        Dim StramID As String
        Dim sCodBus As String
        Dim sIDBus As String
        Dim sIDTramo As String
        Dim codBus As String
        Dim nombreTramo As String
        Dim cantidad As String
        Dim valCantidad As String

        ' Val reads leading digits, so "12x" gives 12 and empty or non-numeric text gives 0. The
        ' result is stored as text.
        sCod = Val(txtID.Text)

        nombreTramo = cboTramo.Text
        codBus = cboBus.Text
        valCantidad = txtCantidad.Text
        StramID = cboEstado.Text

        Dim cantidadNum As Decimal
        ' Parsed with the invariant culture, so the decimal separator is "." and "1,5" is
        ' rejected.
        If Not Decimal.TryParse(valCantidad.Trim(), System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture, cantidadNum) Then
            MessageBox.Show("Cantidad no válida")
            Exit Sub
        End If
        ' Rewritten in invariant form so the literal placed in the command always uses "." as the
        ' separator. For example, " 2.50 " becomes "2.50".
        valCantidad = cantidadNum.ToString(System.Globalization.CultureInfo.InvariantCulture)

        ' The typed bus number and section name are turned into their IDs by lookup. Quotes are
        ' doubled so the text stays inside the SQL literal.
        sIDBus = cls.buscarDato("Select bus_id from T_BUSES where bus_nro = '" + codBus.Replace("'", "''") + "'")
        sIDTramo = cls.buscarDato("Select Tram_id from TRAMOS where tram_nombre = '" + nombreTramo.Replace("'", "''") + "'")

        ' Argument order is id, bus id, section id, quantity, then quoted status. Only the IDs and
        ' quantity go in unquoted.
        cad = sCod & "," & sIDBus & "," & sIDTramo & "," & valCantidad & ",'" & StramID.Replace("'", "''") & "'"

        cls.actualizaDato("spD2TRAMOBUS_INSERT " + cad)
        cad = "select * from V_D2TRAMOBUS"
        ' Reloads the grid on the list form so the new row appears there.
        cls.LLenarGridview(frmControlD2xUnidad.DataGridView1, cad)
        ' Resets the inputs for the next entry, with status defaulting to "Activo".
        txtID.Text = "0"
        cboTramo.Text = ""
        cboBus.Text = ""
        txtCantidad.Text = ""
        cboEstado.Text = "Activo"

    End Sub

    Private Sub FrmnNuevoTramo_Load(sender As Object, e As EventArgs) Handles MyBase.Load


    End Sub

    Private Sub cboEstado_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboEstado.SelectedIndexChanged

    End Sub

    Private Sub cboEstado_DropDown(sender As Object, e As EventArgs) Handles cboEstado.DropDown

        Dim ord As String
        ord = cboEstado.Text
        cad = "Select distinct d2_estado from D2TramoBus"
        ' The list is rebuilt each time it opens, from the statuses already stored in D2TramoBus.
        cls.LlenarCBO(cboEstado, cad)
    End Sub

    Private Sub cboTramo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTramo.SelectedIndexChanged

    End Sub
    Private Sub cboTramo_DropDown(sender As Object, e As EventArgs) Handles cboTramo.DropDown

        Dim ord As String
        ord = cboTramo.Text

        cad = "select distinct Tram_Nombre from TRAMOS"
        cls.LlenarCBO(cboTramo, cad)
    End Sub
    Private Sub cboBus_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboBus.SelectedIndexChanged

    End Sub
    Private Sub cboBus_DropDown(sender As Object, e As EventArgs) Handles cboBus.DropDown

        Dim ord As String
        ord = cboBus.Text

        cad = "select bus_nro from T_BUSES where bus_estado = 'OPERATIVO' and bus_tipo = 'Bus'"
        cls.LlenarCBO(cboBus, cad)
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Me.Close()

    End Sub
End Class
