''' <summary>
''' Registers a new tire. On load, each of the four combo boxes is filled from a query through
''' cls.LlenarCBO, set to its first item and locked to list-only choice, and the next LL_ID is
''' shown. Saving checks the text boxes, looks up the ids for the chosen brand, tread and condition
''' names, and runs sp_insertLlantas with an argument list built as text. It then clears the inputs
''' and shows the next id again. Closing by button or window re-enables and refreshes
''' FrmControlLlantas.
''' </summary>
Public Class FrmNuevasLlantas
    ''' <summary>
    ''' Shared query text, overwritten by each fill method before it calls LlenarCBO.
    ''' </summary>
    Dim cad As String
    Dim cls As New clsBd

    Private Sub cboMarca_DropDown()
        cad = "SELECT Mar_Nombre FROM Marcas order by Mar_Nombre"
        cls.LlenarCBO(cboMarca, cad)
    End Sub
    Private Sub cboEstadoAlmacen_DropDown()
        ' Returns a single row, so the warehouse state list holds only this value; the piso and
        ' condition queries below are likewise limited to one id each.
        cad = "select 'Nueva'"
        cls.LlenarCBO(cboEstadoAlmacen, cad)
    End Sub
    Private Sub cboPiso_DropDown()
        cad = "SELECT piso_nombre FROM PisoLlanta where piso_id=1"
        cls.LlenarCBO(cboPiso, cad)
    End Sub
    Private Sub cboCondicion_DropDown()
        cad = "SELECT condi_nombre FROM Condicionllanta where condi_id=3"
        cls.LlenarCBO(cboCondicion, cad)
    End Sub

    Private Sub FrmNuevasLlantas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cboMarca_DropDown()
        cboEstadoAlmacen_DropDown()
        cboPiso_DropDown()
        cboCondicion_DropDown()
        ' Setting index 0 needs every list to have at least one row.
        Me.cboMarca.SelectedIndex = 0
        Me.cboEstadoAlmacen.SelectedIndex = 0
        Me.cboPiso.SelectedIndex = 0
        Me.cboCondicion.SelectedIndex = 0

        ' List-only style keeps each Text equal to a loaded name, which the save lookups match
        ' against.
        Me.cboMarca.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cboEstadoAlmacen.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cboPiso.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cboCondicion.DropDownStyle = ComboBoxStyle.DropDownList

        ' Next id for display only, e.g. a highest LL_ID of 41 shows 42, and an empty table shows
        ' 1 through ISNULL.
        Dim l As Integer = cls.buscarDato("SELECT ISNULL(MAX(LL_ID),0)+1 FROM Llantas")
        Me.lblCodigo.Text = l

    End Sub

    Private Sub btnGuardar_Click(sender As Object, e As EventArgs) Handles btnGuardar.Click
        If txtCodigo.Text = "" Or IsDBNull(txtCodigo.Text) = True Or txtModelo.Text = "" Or IsDBNull(txtModelo.Text) = True Or txtSerie.Text = "" Or IsDBNull(txtSerie.Text) = True Or txtAnchoBanda.Text = "" Or IsDBNull(txtAnchoBanda.Text) = True Or txtDiametroLlanta.Text = "" Or IsDBNull(txtDiametroLlanta.Text) = True Or txtDiametroAro.Text = "" Or IsDBNull(txtDiametroAro.Text) = True Or txtKM.Text = "" Or IsDBNull(txtKM.Text) = True Or txtObservacion.Text = "" Or IsDBNull(txtObservacion.Text) = True Then
            MsgBox("DEBE COMPLETAR TODOS LOS CAMPOS EN BLANCO", MsgBoxStyle.Critical, "ERROR")
        ElseIf Not IsNumeric(txtAnchoBanda.Text) Or Not IsNumeric(txtDiametroLlanta.Text) Or Not IsNumeric(txtDiametroAro.Text) Or Not IsNumeric(txtKM.Text) Then
            MsgBox("LAS MEDIDAS Y LOS KM DEBEN SER NUMERICOS", MsgBoxStyle.Critical, "ERROR")
        Else

            'definiendo nuevo pad x aqui manualmente

            Dim FechaModi As String
            ' The unseparated yyyyMMdd form is read by SQL Server the same way under any language
            ' setting.
            FechaModi = Format(DTFecha.Value, "yyyyMMdd")
            ' Brand names match case-sensitively through the collation; apostrophes are doubled so
            ' they stay inside the literal.
            Dim marca As Integer = cls.buscarDato("select Mar_id from Marcas where Mar_Nombre = '" & Replace(cboMarca.Text, "'", "''") & "' COLLATE SQL_Latin1_General_CP1_CS_AS")
            Dim Piso As Integer = cls.buscarDato("select piso_id from PisoLlanta where piso_nombre='" & Replace(cboPiso.Text, "'", "''") & "'")
            Dim Condi As Integer = cls.buscarDato("select condi_id from Condicionllanta where condi_nombre='" & Replace(cboCondicion.Text, "'", "''") & "'")

            Dim pad As String
            ' Argument order must match the procedure: code, brand id, model, series, tread width,
            ' tire diameter, rim diameter, date, km, state, condition id, observation, piso id.
            ' Text is quoted, numbers and ids are not.
            pad = "'" & Replace(txtCodigo.Text, "'", "''") & "'," & marca & ",'" & Replace(txtModelo.Text, "'", "''") & "','" & Replace(txtSerie.Text, "'", "''") & "'," & NumeroSql(txtAnchoBanda.Text) & "," & NumeroSql(txtDiametroLlanta.Text) & "," & NumeroSql(txtDiametroAro.Text) & ",'" & FechaModi & "'," & NumeroSql(txtKM.Text) & ",'" & Replace(cboEstadoAlmacen.Text, "'", "''") & "'," & Condi & ",'" & Replace(txtObservacion.Text, "'", "''") & "'," & Piso & ""


            'definiendo cadena de actualizacion

            cls.actualizaDato("sp_insertLlantas " & pad)

            MsgBox("REGISTRO GUARDADO CORRECTAMENTE", MsgBoxStyle.Information, "EXITOSO")

            txtModelo.Text = ""
            txtSerie.Text = ""
            txtAnchoBanda.Text = ""
            txtDiametroAro.Text = ""
            txtDiametroLlanta.Text = ""
            txtKM.Text = ""
            txtObservacion.Text = ""
            txtCodigo.Text = ""
            cboMarca.SelectedIndex = 0
            cboEstadoAlmacen.SelectedIndex = 0
            cboPiso.SelectedIndex = 0
            cboCondicion.SelectedIndex = 0

            ' Refreshed after the insert so the label reflects the new highest LL_ID.
            Dim l As Integer = cls.buscarDato("SELECT ISNULL(MAX(LL_ID),0)+1 FROM Llantas")
            Me.lblCodigo.Text = l


        End If
    End Sub

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        ' Same hand-back as FormClosed: re-enable the control form, refresh it, then release this
        ' form.
        FrmControlLlantas.Enabled = True
        FrmControlLlantas.resetLlantas()
        FrmControlLlantas.Button1_Click()
        Dispose()
    End Sub

    Private Sub FrmNuevasLlantas_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        FrmControlLlantas.Enabled = True
        FrmControlLlantas.resetLlantas()
        FrmControlLlantas.Button1_Click()
        Dispose()
    End Sub

    Private Function NumeroSql(texto As String) As String
        ' CDbl reads the current culture and "R" writes with a dot, e.g. "12,5" under a comma
        ' culture becomes "12.5", so no comma splits the argument list.
        Return CDbl(texto).ToString("R", System.Globalization.CultureInfo.InvariantCulture)
    End Function

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub
End Class
