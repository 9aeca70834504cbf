' Windows form code that shows one employee at a time and saves edits to it in separate groups:
' location, dates, job, and payroll. Selecting a grid row copies its cells into the edit controls
' and sets txtID and lblempleado. The VerDatos methods then read each group again from
' v_Empleados, keyed by Val(txtID.Text). Each save button takes the id from the text of
' lblempleado before "|", turns combo box names into ids with lookup queries through ctrl, and
' sends one UPDATE on T_EMPLEADOS. So the selection handler must run before any detail query or
' save.
Partial Public Class frmEmpleados
    Inherits System.Windows.Forms.Form

    Private Sub dgvdatos_SelectionChanged(sender As Object, e As EventArgs) Handles dgvdatos.SelectionChanged
        If dgvdatos.CurrentRow IsNot Nothing Then
            Try
                ' Prefixing eight zeros and keeping the rightmost eight pads the id, so 123
                ' becomes "00000123". Val later turns it back into 123.
                txtID.Text = Microsoft.VisualBasic.Right("00000000" & dgvdatos(0, dgvdatos.CurrentCell.RowIndex).Value, 8)
                ' Concatenating with "" turns the cell value into text even when the cell holds
                ' DBNull.
                txtapellido.Text = "" & dgvdatos(1, dgvdatos.CurrentCell.RowIndex).Value
                txtnombre.Text = "" & dgvdatos(2, dgvdatos.CurrentCell.RowIndex).Value
                cbotpdoc.Text = "" & dgvdatos(3, dgvdatos.CurrentCell.RowIndex).Value
                txtdnrodoc.Text = "" & dgvdatos(4, dgvdatos.CurrentCell.RowIndex).Value
                cboestadocivil.Text = "" & dgvdatos(5, dgvdatos.CurrentCell.RowIndex).Value
                txtnrohijos.Text = "" & dgvdatos(6, dgvdatos.CurrentCell.RowIndex).Value
                txthijosmenores.Text = "" & dgvdatos(7, dgvdatos.CurrentCell.RowIndex).Value

                Dim variable As String
                ' For a DBNull cell, ToString gives "", which the next test treats as a missing
                ' birth date.
                variable = dgvdatos(8, dgvdatos.CurrentCell.RowIndex).Value.ToString
                If variable = "" Then
                    ' A missing date is shown as 01/01/1900, the same placeholder the isnull
                    ' defaults in VerDatosCronologicos use.
                    dtfechanac.Value = "01/01/1900"
                Else
                    dtfechanac.Value = dgvdatos(8, dgvdatos.CurrentCell.RowIndex).Value
                End If

                cbonacion.Text = "" & dgvdatos(9, dgvdatos.CurrentCell.RowIndex).Value
                cbocargo.Text = "" & dgvdatos(10, dgvdatos.CurrentCell.RowIndex).Value
                cbocatego.Text = "" & dgvdatos(11, dgvdatos.CurrentCell.RowIndex).Value
                txtnrolicencia.Text = "" & dgvdatos(12, dgvdatos.CurrentCell.RowIndex).Value
                ' From here on, columns are found by name rather than by position.
                txtpuntoslic.Text = "" & dgvdatos("puntoslic", dgvdatos.CurrentCell.RowIndex).Value
                cboestado.Text = "" & dgvdatos("Estado", dgvdatos.CurrentCell.RowIndex).Value
                ' The label reads "ID| surname,name", for example "00000123| Perez,Juan". The save
                ' handlers take the text before "|" back out of it as the employee id.
                lblempleado.Text = txtID.Text & "| " & txtapellido.Text & "," & txtnombre.Text
                ' VerDatosLaborales, called below, sets this combo again from the nomlocal column
                ' of v_Empleados.
                CboLocalasig.Text = "" & dgvdatos("nomlocal", dgvdatos.CurrentCell.RowIndex).Value

                'Foto
                If IsDBNull(dgvdatos("foto", dgvdatos.CurrentCell.RowIndex).Value) Then
                    ' With no stored photo, both picture boxes fall back to their InitialImage.
                    picFoto.Image = picFoto.InitialImage
                    picCopia.Image = picCopia.InitialImage
                Else
                    ' The image is loaded twice, once into picFoto and once into picCopia, the
                    ' copy shown on the other tabs.
                    picFoto.Image = dgvdatos.CurrentRow.Cells("Foto").FormattedValue
                    picCopia.Image = dgvdatos.CurrentRow.Cells("Foto").FormattedValue
                End If

                xnew = False
                ' These detail queries must run after txtID is set, because each one reads the
                ' employee id from it.
                VerDatosUbicacion()
                VerDatosCronologicos()
                VerDatosLaborales()
                VerDatosPlanilla()
                VerCtrlDocumentos()
            Catch ae As Exception
                MsgBox(ae.Message)
            End Try

        End If

    End Sub

    'Detalle de los datos
    Private Sub VerDatosUbicacion()
        Dim cod As Long
        Dim com As String
        cod = Val(txtID.Text)
        ' The six address fields come back as one string joined by "|". Wrapping each field in
        ' isnull keeps the empty ones, so Split still yields six parts in a fixed order.
        com = "Select isnull(dirDomicilio,'') + '|' + isnull(Departamento,'') + '|' + isnull(Provincia,'') + '|' + isnull(Distrito,'') + '|' + isnull(Telefonos,'') + '|' + isnull(Correo,'') " _
            & "from v_Empleados Where emp_id=" & cod
        Dim cad As String = ctrl.buscarDatostr(com)
        Dim vec() As String
        ' For example, "Av. X|Lima|Lima|Miraflores|999|a@b" splits into address, department,
        ' province, district, phone and email at vec(0) to vec(5).
        vec = cad.Split("|")
        txtdireccion.Text = vec(0)
        cbodepa.Text = vec(1)
        cboprov.Text = vec(2)
        cboDistrito.Text = vec(3)
        txttelefono.Text = vec(4)
        txtcorreo.Text = vec(5)

    End Sub
    Private Sub VerDatosCronologicos()
        Dim cod As Long
        Dim dt As DataTable

        cod = Val(txtID.Text)
        ' Every null is replaced, dates by 01/01/1900 and text by '', so the controls below get
        ' values instead of DBNull. Only the first row of the result is read.
        Dim sql As String = "Select isnull(FechaInducIni,'01/01/1900'),isnull(FechaInducFin,'01/01/1900'),isnull(respInduccion,''),isnull(Fechaing,'01/01/1900'),isnull(FechaSalida,'01/01/1900'),isnull(MotivoSalida,''),isnull(DetalleSalida,'') from v_Empleados Where emp_id = " & cod

        dt = New DataTable
        dt = ctrl.LlenarDT(sql)

        dtfechaInduc1.Value = dt(0)(0)
        dtfechaInduc2.Value = dt(0)(1)
        cboresponsable.Text = dt(0)(2)
        dtfechaIng.Value = dt(0)(3)
        dtfechaSal.Value = dt(0)(4)
        cboMotivocese.Text = dt(0)(5)
        txtMotivo.Text = dt(0)(6)
    End Sub
    Private Sub VerDatosLaborales()
        Dim cod As Long
        Dim dt As DataTable

        cod = Val(txtID.Text)
        ' Nomlocal also fills CboLocalasig here, after the grid value set it during row selection.
        Dim sql As String = "Select isnull(jefeInmediato,''),isnull(Modalidad,''),isnull(AreaCostos,''),isnull(EstructPagos,''),isnull(SitLaboral,''),isnull(TpServicio,''),isnull(GrpEmpresa,''),isnull(Nomlocal,'') from v_Empleados Where emp_id = " & cod


        dt = New DataTable
        dt = ctrl.LlenarDT(sql)

        cboJefeinmediato.Text = dt(0)(0)
        cbomodalidad.Text = dt(0)(1)
        cboCcostos.Text = dt(0)(2)
        cboEstructuraPago.Text = dt(0)(3)
        CboSituacionlab.Text = dt(0)(4)
        cboTipoServ.Text = dt(0)(5)
        CboEmpresa.Text = dt(0)(6)
        CboLocalasig.Text = dt(0)(7)
    End Sub
    Private Sub VerDatosPlanilla()
        Dim cod As Long
        Dim dt As DataTable

        cod = Val(txtID.Text)
        ' Text columns default to '' and amounts default to 0. That way an employee with no
        ' payroll data still fills every box.
        Dim sql As String = "Select isnull(BancoCta,''),isnull(NroCta,''),isnull(BancoCts,''),isnull(NroCts,''),isnull(SistPensionario,''),isnull(Afp,''),isnull(TipoComisionAfp,''),isnull(MontoComisionAfp,0),isnull(CodigoDocAfp,''),isnull(SueldoBasico,0),isnull(SueldoPactado,0),isnull(movilidad,0),isnull(refrigerio,0),isnull(produccion,0),isnull(condtrabajo,0) from v_Empleados Where emp_id = " & cod

        dt = New DataTable
        dt = ctrl.LlenarDT(sql)

        cbobancocta.Text = dt(0)(0)
        txtNroCta.Text = dt(0)(1)
        cbobancocts.Text = dt(0)(2)
        txtNroCts.Text = dt(0)(3)
        cboSistemaPension.Text = dt(0)(4)
        cboAfp.Text = dt(0)(5)
        cboTipoComi.Text = dt(0)(6)
        txtMontocomi.Text = dt(0)(7)
        txtcodigoAfp.Text = dt(0)(8)
        txtSueldoBasico.Text = dt(0)(9)
        txtSueldoPactado.Text = dt(0)(10)
        txtMovilidad.Text = dt(0)(11)
        TxtRefrigerio.Text = dt(0)(12)
        txtProductividad.Text = dt(0)(13)
        ' The condtrabajo column is shown in TxtAdePantado. btnguardarDP_Click writes that box
        ' back to emp_codntrabajo.
        TxtAdePantado.Text = dt(0)(14)

    End Sub

    Public Sub VerCtrlDocumentos()
        Dim cod As Long
        Dim sql As String
        Dim tipoDoc As String
        cod = Val(txtID.Text)
        ' The first selected document type is used as a prefix. With nothing selected the prefix
        ' is "", and LIKE '%' then matches every document.
        If listDoc.SelectedItems.Count = 0 Then tipoDoc = "" Else tipoDoc = listDoc.SelectedItems(0).ToString()
        If chkvertodos.Checked Then
            sql = "Select ncd_id,Documento,FechaInicio,FechaFinal,Observacion,Estado from v_ControlDocumentos Where emp_id = " & cod
        Else
            ' Quotes are doubled so the typed text stays inside the SQL literal. A type "DNI"
            ' gives Documento like 'DNI%'.
            sql = "Select ncd_id,Documento,FechaInicio,FechaFinal,Observacion,Estado from v_ControlDocumentos Where Documento like '" & tipoDoc.Replace("'", "''") & "%' And emp_id = " & cod
        End If

        ' The result replaces the contents of datagridDocs.
        ctrl.LLenarGridview(datagridDocs, sql)
    End Sub

    'Ficha de datos
    Private Sub btnmodificar_Click(sender As Object, e As EventArgs) Handles btnmodificar.Click
        xnew = False
        grupo1.Enabled = True
        grupo2.Enabled = True
        ' Only TabPage2 is checked. If it has no parent, the five detail tabs are treated as
        ' removed and all of them are added back together.
        If TabPage2.Parent Is Nothing Then TabControl1.TabPages.AddRange({TabPage2, TabPage3, TabPage4, TabPage5, TabPage6})
        txtapellido.Focus()
    End Sub
    Private Sub txtdato_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtdato.KeyPress
        ' The search runs only when Enter, character 13, is pressed.
        If e.KeyChar = Chr(13) Then
            Dim sql As String = ""
            ' The document-number option looks for an exact match on documento.
            If optdni.Checked = True Then
                sql = " Where documento='" & txtdato.Text.Replace("'", "''") & "'"
            Else
                ' A name search needs at least two characters. ChkEstado decides whether inactive
                ' employees are included, and the results are sorted by the second column.
                If txtdato.TextLength >= 2 Then
                    If ChkEstado.Checked = False Then
                        sql = " Where Emp_Datos like '%" & txtdato.Text.Replace("'", "''") & "%' AND Estado='Activo' order by 2 "

                    Else
                        sql = " Where Emp_Datos like '%" & txtdato.Text.Replace("'", "''") & "%' AND (Estado='Activo' or Estado='Inactivo') order by 2 "

                    End If

                Else
                    'Todos
                    If txtdato.TextLength = 0 Then
                        ' Empty text lists every active employee. A single character exits without
                        ' searching.
                        sql = " Where Estado='Activo' order by 2 "
                    Else
                        Exit Sub
                    End If
                End If
            End If

            ' Verdatos gets a clause that starts with " Where" and may end in "order by 2".
            Verdatos(sql)
        End If
    End Sub

    Private Sub txtdato_TextChanged(sender As Object, e As EventArgs) Handles txtdato.TextChanged

    End Sub

    Private Sub btnGuardarDU_Click(sender As Object, e As EventArgs) Handles btnGuardarDU.Click
        Dim codigo As Integer
        Dim Direc As String
        Dim ubig As String
        Dim telefono As String
        Dim correo As String
        Dim sql As String

        ' The id is the text before the first "|" in lblempleado, so "00000123| Perez,Juan" gives
        ' 123. The label must already hold that form: with no "|", InStr returns 0 and Left gets a
        ' length of -1.
        codigo = Strings.Left(lblempleado.Text, InStr(1, lblempleado.Text, "|") - 1)

        Direc = txtdireccion.Text
        telefono = txttelefono.Text
        correo = txtcorreo.Text
        ' The location key joins department, province and district with "-", for example
        ' "Lima-Lima-Miraflores". It must match a Ubigeo value exactly.
        ubig = cbodepa.Text & "-" & cboprov.Text & "-" & cboDistrito.Text
        sql = "Select * from V_Ubigeo Where Ubigeo='" & ubig.Replace("'", "''") & "'"
        Dim idubig As Integer = ctrl.buscarCodigo(sql)
        ' A result of 0 is taken to mean no matching location. The save is then cancelled before
        ' any UPDATE is sent.
        If idubig = 0 Then
            MsgBox("Los datos de ubicacion no son correctas", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If
        sql = "UPDATE T_EMPLEADOS set emp_dirubi_id=" & idubig & ",emp_direccion='" & Direc.Replace("'", "''") & "',emp_telefono='" & telefono.Replace("'", "''") & "',emp_correo='" & correo.Replace("'", "''") & "' WHERE emp_id=" & codigo
        ctrl.GuardarDatos(sql)


    End Sub

    Private Sub btnGuardarDC_Click(sender As Object, e As EventArgs) Handles btnGuardarDC.Click
        Dim codigo As Integer
        Dim sql As String

        Dim fechaInduccion1 As String
        Dim fechaInduccion2 As String
        Dim fechaingreso As String
        Dim fechasalida As String
        Dim obsmotivo As String
        Dim mot_id As Integer
        Dim respon_id As Integer

        codigo = Strings.Left(lblempleado.Text, InStr(1, lblempleado.Text, "|") - 1)

        ' Dates are sent as yyyyMMdd text, so the 1900 placeholder becomes "19000101" whatever the
        ' regional date format is.
        fechaInduccion1 = Format(dtfechaInduc1.Value, "yyyyMMdd")
        fechaInduccion2 = Format(dtfechaInduc2.Value, "yyyyMMdd")
        fechaingreso = Format(dtfechaIng.Value, "yyyyMMdd")
        fechasalida = Format(dtfechaSal.Value, "yyyyMMdd")
        ' The exit reason and the induction supervisor are saved as ids, looked up by their
        ' displayed names. The supervisor is matched on emp_datos in V_Empleados.
        mot_id = ctrl.buscarCodigo("Select mot_id From MotivoSalidaPersonal Where mot_nombre='" & cboMotivocese.Text.Replace("'", "''") & "'")
        obsmotivo = txtMotivo.Text

        respon_id = ctrl.buscarCodigo("Select emp_id From V_Empleados Where emp_datos='" & cboresponsable.Text.Replace("'", "''") & "'")

        ' Date values are quoted in the statement, while the ids are inserted as bare numbers.
        sql = "UPDATE T_EMPLEADOS SET emp_respinduc_id=" & respon_id & ",emp_fecini_induc='" & fechaInduccion1 & "',emp_fecfin_induc='" & fechaInduccion2 & "',emp_fechaing='" & fechaingreso & "',emp_fechasal='" & fechasalida & "',emp_motivoSal_id=" & mot_id & ", emp_motivosal='" & obsmotivo.Replace("'", "''") & "' Where emp_id=" & codigo
        ctrl.GuardarDatos(sql)

    End Sub

    ''' <summary>
    ''' Picking a pension system refills cboAfp with the active AFPs of that system, sorted by name.
    ''' When the AFP selection then changes, cboAfp_SelectedIndexChanged refills the commission
    ''' types.
    ''' </summary>
    Private Sub cboSistemaPension_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboSistemaPension.SelectedIndexChanged
        Dim com As String
        Dim sistema As String
        sistema = cboSistemaPension.Text
        com = "select afp_nombre " _
            & " from Afps" _
            & " Where afp_estado='Activo' " _
            & " And afp_sistema='" & sistema.Replace("'", "''") & "'" _
            & " Order by 1"
        ctrl.LlenarCBO(cboAfp, com)
    End Sub
    Private Sub cboAfp_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboAfp.SelectedIndexChanged
        Dim com As String
        Dim afp As String
        afp = cboAfp.Text

        com = "select NombreComision from V_AfpComision Where afp='" & afp.Replace("'", "''") & "'" _
                & " Order by 1"
        ' The commission types shown depend only on the AFP name currently in cboAfp.
        ctrl.LlenarCBO(cboTipoComi, com)

    End Sub

    Private Sub btnGuardarDL_Click(sender As Object, e As EventArgs) Handles btnGuardarDL.Click
        Dim codigo As Long
        Dim sql As String
        Dim carg_id As Long
        Dim modlab_id As Long
        Dim areacostos_id As Long
        Dim estruct_id As Long
        Dim sitlab_id As Long
        Dim tp_serv_id As Long
        Dim emp_grp_id As Long

        codigo = Strings.Left(lblempleado.Text, InStr(1, lblempleado.Text, "|") - 1)
        ' The immediate-supervisor value is looked up by name in T_cargos and saved as
        ' emp_jefeinmed_id.
        carg_id = ctrl.buscarCodigo("Select carg_id From T_cargos Where carg_Nombre='" & cboJefeinmediato.Text.Replace("'", "''") & "'")
        modlab_id = ctrl.buscarCodigo("Select modlab_id From MODLaboral Where modlab_nombre='" & cbomodalidad.Text.Replace("'", "''") & "'")
        areacostos_id = ctrl.buscarCodigo("Select cc_id From CCostos Where cc_nombre='" & cboCcostos.Text.Replace("'", "''") & "'")
        estruct_id = ctrl.buscarCodigo("Select estrucpag_id From ESTRUCTPAGOS Where estrucpag_nombre='" & cboEstructuraPago.Text.Replace("'", "''") & "'")
        sitlab_id = ctrl.buscarCodigo("Select sitlab_id from SITLaboral Where sitlab_nombre='" & CboSituacionlab.Text.Replace("'", "''") & "'")
        tp_serv_id = ctrl.buscarCodigo("Select classerv_id From CLASESERVICIO Where classerv_nombre='" & cboTipoServ.Text.Replace("'", "''") & "'")
        emp_grp_id = ctrl.buscarCodigo("select grpemp_id from GRPEmpresarial Where grpemp_nombre='" & CboEmpresa.Text.Replace("'", "''") & "'")

        ' All seven lookup results and the employee id go into the statement as bare numbers.
        sql = "UPDATE T_EMPLEADOS SET emp_jefeinmed_id=" & carg_id & ",emp_modlab_id=" & modlab_id & ",emp_areacost_id=" & areacostos_id & ",emp_estrucpag_id=" & estruct_id & ",emp_sitlab_id=" & sitlab_id & ",emp_tpserv_id=" & tp_serv_id & ",emp_grpemp_id=" & emp_grp_id & " Where emp_id=" & codigo

        ctrl.GuardarDatos(sql)

    End Sub

    Private Sub btnguardarDP_Click(sender As Object, e As EventArgs) Handles btnguardarDP.Click
        Dim codigo As Integer

        Dim bnacta_id As Integer
        Dim nrocta As String
        Dim bnacts_id As Integer
        Dim nrocts As String
        Dim tipoSist As String
        Dim afp_id As Integer
        Dim afptipocomi_id As Integer
        Dim montoAfp As Double
        Dim codDocAfp As String
        Dim sueldopactado As Double
        Dim sueldobasico As Double
        Dim movilidad As Double
        Dim refrigerio As Double
        Dim produccion As Double
        Dim condTrabajo As Double

        Dim sql As String

        codigo = Strings.Left(lblempleado.Text, InStr(1, lblempleado.Text, "|") - 1)
        bnacta_id = ctrl.buscarCodigo("Select ban_id From Bancos Where ban_nombre='" & cbobancocta.Text.Replace("'", "''") & "'")
        nrocta = txtNroCta.Text
        bnacts_id = ctrl.buscarCodigo("Select ban_id From Bancos Where ban_nombre='" & cbobancocts.Text.Replace("'", "''") & "'")
        nrocts = txtNroCts.Text
        tipoSist = cboSistemaPension.Text
        afp_id = ctrl.buscarCodigo("Select afp_id From Afps Where afp_Nombre='" & cboAfp.Text.Replace("'", "''") & "'")
        afptipocomi_id = ctrl.buscarCodigo("Select afpcomi_id From V_AfpComision Where NombreComision='" & cboTipoComi.Text.Replace("'", "''") & "'")
        Try
            ' CDbl raises an error for empty or non-numeric text, so an invalid commission amount
            ' stops the save before anything is written.
            montoAfp = CDbl(txtMontocomi.Text)
        Catch ex As Exception
            MsgBox("El monto de comision no es valido", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End Try
        codDocAfp = txtcodigoAfp.Text
        ' Val reads the leading number and always takes "." as the decimal point. Empty text gives
        ' 0, and "12.5" gives 12.5 in any culture.
        sueldopactado = Val(txtSueldoPactado.Text)
        sueldobasico = Val(txtSueldoBasico.Text)
        movilidad = Val(txtMovilidad.Text)
        refrigerio = Val(TxtRefrigerio.Text)
        produccion = Val(txtProductividad.Text)
        condTrabajo = Val(TxtAdePantado.Text)

        ' The numeric values are turned into SQL text with invariant number formatting, so "."
        ' is always the decimal point.
        Dim inv As System.Globalization.CultureInfo = System.Globalization.CultureInfo.InvariantCulture
        sql = "UPDATE T_EMPLEADOS SET emp_bancuenta_id=" & bnacta_id & ",emp_nrocuenta='" & nrocta.Replace("'", "''") & "',emp_bancts_id=" & bnacts_id & ",emp_nrocts='" & nrocts.Replace("'", "''") & "',emp_sistPensionario='" & tipoSist.Replace("'", "''") & "',emp_afp_id=" & afp_id & ",emp_tpcomiafp_id=" & afptipocomi_id & ",emp_montocomiafp=" & montoAfp.ToString(inv) & ",emp_codigodocafp='" & codDocAfp.Replace("'", "''") & "',emp_sueldoPactado=" & sueldopactado.ToString(inv) & ",emp_sueldobasico=" & sueldobasico.ToString(inv) & ",emp_Movilidad=" & movilidad.ToString(inv) & ",emp_refrigerio=" & refrigerio.ToString(inv) & ",emp_produccion=" & produccion.ToString(inv) & ",emp_codntrabajo=" & condTrabajo.ToString(inv) & " Where emp_id=" & codigo

        ' The whole payroll group is written in one UPDATE for the employee id taken from
        ' lblempleado.
        ctrl.GuardarDatos(sql)
    End Sub
    Private Sub cboJefeinmediato_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboJefeinmediato.SelectedIndexChanged

    End Sub

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        ' On the first tab the main photo is in view, so the copy stays hidden. Every other tab
        ' shows picCopia.
        If TabControl1.SelectedIndex = 0 Then
            picCopia.Visible = False
        Else
            picCopia.Visible = True
        End If

    End Sub

    Private Sub cmdagregar_Click(sender As Object, e As EventArgs) Handles cmdagregar.Click
        ' The employee id is set on the dialog's default instance before it is shown modally.
        frmAgregarcontrolDoc.emp_id = Val(txtID.Text)

        frmAgregarcontrolDoc.ShowDialog()
        ' Disposing the default instance after the dialog closes means the next click works with a
        ' new instance of the form.
        frmAgregarcontrolDoc.Dispose()
    End Sub

    Private Sub chkvertodos_CheckedChanged(sender As Object, e As EventArgs) Handles chkvertodos.CheckedChanged
        ' The document list is refreshed only when the box is checked. Unchecking it leaves the
        ' current grid as it is.
        If chkvertodos.Checked = True Then
            VerCtrlDocumentos()
        End If

    End Sub
End Class
