' Employee maintenance form that fills its lookup combos from database queries on load, shows a
' grid of employees and saves one employee through stored procedures. The shared flag xnew selects
' the path: the new button sets it, so saving inserts under a generated id, and saving clears it,
' so later saves update the row whose id is in txtID. After either stored procedure the local
' assignment is written with a separate update, and the grid is reloaded filtered by the saved
' document number. Department and province selections cascade into the province and district
' combos through V_Ubigeo queries.
Partial Public Class frmEmpleados
    Inherits System.Windows.Forms.Form

    Private Sub frmEmpleados_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        picCopia.Visible = False
        ' The pickers start at a fixed date rather than today; the new button later sets only the
        ' birth date to today.
        dtfechaInduc1.Value = CDate("01/01/1900")
        dtfechaInduc2.Value = CDate("01/01/1900")
        dtfechaIng.Value = CDate("01/01/1900")
        dtfechanac.Value = CDate("01/01/1900")
        dtfechaSal.Value = CDate("01/01/1900")

        Dim ssql = "Select distinct ubigeo_Provincia from Ubigeo Where ubigeo_Dep > 10"
        ' Each lookup is a one-column query handed to ctrl.LlenarCBO together with the combo it
        ' belongs to, so changing a list means editing its SQL here.
        ctrl.LlenarCBO(cbonacion, ssql)
        ssql = "Select carg_nombre From t_Cargos Order by 1"
        ctrl.LlenarCBO(cbocargo, ssql)

        ssql = "Select tpdoc_nombre From TPDOCIDENT Order by 1"
        ctrl.LlenarCBO(cbotpdoc, ssql)
        ssql = "select distinct ubigeo_Departamento from Ubigeo where ubigeo_Dep< 25 order by 1"
        ctrl.LlenarCBO(cbodepa, ssql)
        ' Responsible people come from the employee view (cargo starting with Jefe or exactly
        ' Administrador), while the immediate boss list below comes from the cargo table by name
        ' prefix.
        ssql = "Select Emp_Datos from V_Empleados Where  Cargo like 'Jefe%' Or cargo= 'Administrador'  Order by 1"
        ctrl.LlenarCBO(cboresponsable, ssql)
        ssql = "Select carg_nombre from T_CARGOS Where carg_nombre like 'Jefe%' Or carg_nombre like 'Administrador%' Or carg_nombre like 'Gerente%' Order by 1"
        ctrl.LlenarCBO(cboJefeinmediato, ssql)


        ssql = "Select modlab_nombre From MODLaboral Where mod_labestado='Activo' Order by  1"
        ctrl.LlenarCBO(cbomodalidad, ssql)
        ssql = "Select cc_nombre from CCostos Where cc_estado='Activo' order by 1"
        ctrl.LlenarCBO(cboCcostos, ssql)
        ssql = "Select estrucpag_nombre from ESTRUCTPAGOS Where estrucpag_estado='Activo' Order by 1"
        ctrl.LlenarCBO(cboEstructuraPago, ssql)
        ssql = "Select sitlab_nombre  from SITLaboral Where sitlab_estado='Activo' Order by 1"
        ctrl.LlenarCBO(CboSituacionlab, ssql)

        ssql = "Select classerv_nombre from CLASESERVICIO Where claserv_estado='Activo' Order by 1"
        ctrl.LlenarCBO(cboTipoServ, ssql)
        ssql = "Select grpemp_nombre from GRPEmpresarial Where grpemp_estado='Activo' Order by 1"
        ctrl.LlenarCBO(CboEmpresa, ssql)
        ssql = "Select Loc_Nombre from Locales Where loc_Vinculacion='RRHH'  Order by 1"
        ctrl.LlenarCBO(CboLocalasig, ssql)

        ssql = "Select ban_nombre from Bancos Where ban_estado='Activo' Order by 1"
        ctrl.LlenarCBO(cbobancocta, ssql)
        ' The same active-bank query feeds both bank combos, so each lists identical choices.
        ssql = "Select ban_nombre from Bancos Where ban_estado='Activo' Order by 1"
        ctrl.LlenarCBO(cbobancocts, ssql)
        ssql = "Select mot_nombre from MotivoSalidaPersonal Where mot_estado='Activo' Order by 1"
        ctrl.LlenarCBO(cboMotivocese, ssql)
        ssql = "Select doc_nombre from docRenovable Order by 1"
        ' The renewable documents go into a list control through ctrl.LlenarLST instead of a
        ' combo.
        ctrl.LlenarLST(listDoc, ssql)
        ' Detaching the pages removes them from the tab control, so only the first page is shown
        ' until Modificar attaches them again.
        TabPage2.Parent = Nothing
        TabPage3.Parent = Nothing
        TabPage4.Parent = Nothing
        TabPage5.Parent = Nothing
        TabPage6.Parent = Nothing
        ' An empty condition makes Verdatos show only active employees ordered by surname.
        Verdatos("")
    End Sub


    Private Sub btnfoto_Click(sender As Object, e As EventArgs) Handles btnfoto.Click

        OpenFileDialog1.Filter = "Formato de Imagenes |*.jpg;*.gif;*.png"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The file is opened only to read its size before the picture is loaded from the same
            ' path.
            Dim stream As New System.IO.FileStream(OpenFileDialog1.FileName, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
            Dim tam As String
            tam = stream.Length
            ' The limit is 200 × 1024 = 204800 bytes: a file of exactly 204800 bytes is loaded,
            ' one of 204801 is rejected and the current picture stays.
            If tam > 200 * 1024 Then
                MsgBox("El tamaño excede los 200 KB, favor ajuste el tamaño de imagen", MsgBoxStyle.Critical)
            Else
                picFoto.Image = Image.FromFile(OpenFileDialog1.FileName)
            End If
        End If
    End Sub

    Private Sub btnguardar_Click(sender As Object, e As EventArgs) Handles btnguardar1.Click
        Dim ssql, apellido, nombre, tpdoc, docide, estadociv, nacion, nomcargo, catLic, nrolic, estadoemp As String
        Dim numhijos, hijosmen As Byte
        Dim puntos As Integer
        Dim id As Long
        Dim FechaAct, fechanacim As String
        apellido = txtapellido.Text
        nombre = txtnombre.Text
        tpdoc = cbotpdoc.Text.Trim
        docide = txtdnrodoc.Text
        estadociv = cboestadocivil.Text
        ' Val reads the leading number and gives 0 for non-numeric text; converting it to Byte
        ' rounds fractions and raises an overflow error above 255 or below 0.
        numhijos = Val(txtnrohijos.Text)
        hijosmen = Val(txthijosmenores.Text)
        ' The birth date is sent as an eight-digit year-month-day string, not as a date value.
        fechanacim = Format(dtfechanac.Value, "yyyyMMdd")
        nacion = cbonacion.Text
        nomcargo = cbocargo.Text.Trim
        catLic = cbocatego.Text
        puntos = Val(txtpuntoslic.Text)
        nrolic = txtnrolicencia.Text
        estadoemp = cboestado.Text
        FechaAct = Format(Now(), "yyyyMMdd HH:mm")
        ' Single quotes in the selected names are doubled so the text stays inside the SQL string
        ' literal; the ids returned here are passed to the stored procedures instead of the names.
        Dim idtpdoc As Integer = ctrl.buscarid("select tpdoc_id From TPDOCIDENT Where tpdoc_nombre='" & tpdoc.Replace("'", "''") & "'")

        Dim idcargo1 As Integer = ctrl.buscarid("Select carg_id From T_CArgos Where carg_nombre='" & nomcargo.Replace("'", "''") & "'")
        Dim idloc As Long = ctrl.buscarCodigo("Select Loc_id from Locales  Where loc_nombre='" & CboLocalasig.Text.Replace("'", "''") & "'")
        Dim foto As Byte()
        Dim memory As New IO.MemoryStream
        ' The placeholder set by the new button counts as no photo, just like an empty picture
        ' box.
        If picFoto.Image Is Nothing Or picFoto.Image Is picFoto.InitialImage Then
            Dim sinFoto = DBNull.Value
        Else
            ' RawFormat re-encodes the image in the format it was loaded from, and the stream's
            ' bytes become the @foto value.
            picFoto.Image.Save(memory, picFoto.Image.RawFormat)
            foto = memory.GetBuffer()
        End If

        If xnew = True Then
            ' The new id is produced by ctrl.generarCodigo from the current maximum emp_id, so it
            ' exists before the insert runs and can be shown afterwards.
            id = ctrl.generarCodigo("Select max(emp_id) From T_Empleados")
            ' The shared connection is opened only when closed and is closed again right after the
            ' procedure runs.
            If Cn.State = ConnectionState.Closed Then Cn.Open()
            Dim micon As SqlClient.SqlCommand = New SqlClient.SqlCommand("spEmpleadosInsert", Cn)
            micon.CommandType = CommandType.StoredProcedure
            With micon.Parameters
                .AddWithValue("@id", id)
                .AddWithValue("@apellido", apellido)
                .AddWithValue("@nomb", nombre)
                .AddWithValue("@tpdoc_id", idtpdoc)
                .AddWithValue("@docu", docide)
                .AddWithValue("@ECivil", estadociv)
                .AddWithValue("@nhijos", numhijos)
                .AddWithValue("@hijosmenores", hijosmen)
                .AddWithValue("@Fechanac", fechanacim)
                .AddWithValue("@nacion", nacion)
                .AddWithValue("@carg_id", idcargo1)
                .AddWithValue("@catLic_id", catLic)
                .AddWithValue("@NumLicencia", nrolic)
                .AddWithValue("@puntoslic", puntos)
                .AddWithValue("@estado", estadoemp)
                ' foto is assigned only when a photo exists, so an empty picture or the placeholder
                ' is sent as DBNull.
                If picFoto.Image Is Nothing Or picFoto.Image Is picFoto.InitialImage Then
                    .AddWithValue("@foto", DBNull.Value)
                Else
                    .AddWithValue("@foto", foto)
                End If
            End With
            micon.ExecuteNonQuery()

            Cn.Close()
            ' The id is left-padded to eight digits: for id 57, "000000000" & 57 is "00000000057"
            ' and its right 8 characters are "00000057".
            txtID.Text = Microsoft.VisualBasic.Strings.Right("000000000" & id, 8)
        Else
            ' On update the id is read back from txtID, which holds the padded text from an
            ' earlier insert or the grid's emp_id.
            id = Val(txtID.Text)
            If Cn.State = ConnectionState.Closed Then Cn.Open()
            Dim micon2 As SqlClient.SqlCommand = New SqlClient.SqlCommand("spEmpleadosUpdate", Cn)
            micon2.CommandType = CommandType.StoredProcedure
            With micon2.Parameters
                .AddWithValue("@id", id)
                .AddWithValue("@apellido", apellido)
                .AddWithValue("@nomb", nombre)
                .AddWithValue("@tpdoc_id", idtpdoc)
                .AddWithValue("@docu", docide)
                .AddWithValue("@ECivil", estadociv)
                .AddWithValue("@nhijos", numhijos)
                .AddWithValue("@hijosmenores", hijosmen)
                .AddWithValue("@Fechanac", fechanacim)
                .AddWithValue("@nacion", nacion)
                .AddWithValue("@carg_id", idcargo1)
                .AddWithValue("@catLic_id", catLic)
                .AddWithValue("@NumLicencia", nrolic)
                .AddWithValue("@puntoslic", puntos)
                .AddWithValue("@estado", estadoemp)
                If picFoto.Image Is Nothing Or picFoto.Image Is picFoto.InitialImage Then
                    .AddWithValue("@foto", DBNull.Value)
                Else
                    .AddWithValue("@foto", foto)
                End If
            End With
            micon2.ExecuteNonQuery()

            Cn.Close()
        End If
        ' Neither stored procedure receives the local, so both paths write emp_local_id here
        ' through ctrl.GuardarDatos using the id of the saved row.
        ssql = "UPDATE T_EMPLEADOS SET emp_local_id=" & idloc & " Where emp_id=" & id
        ctrl.GuardarDatos(ssql)
        ' The condition must start with a space and Where because Verdatos appends it directly to
        ' its select; this branch has no Estado filter, so the saved employee shows even when not
        ' active.
        ssql = " Where Documento='" & docide.Replace("'", "''") & "'"
        Verdatos(ssql)
        ' Clearing the flag makes another save of the same record go through spEmpleadosUpdate.
        xnew = False

    End Sub

    Private Sub btnnuevo_Click(sender As Object, e As EventArgs) Handles btnnuevo.Click
        xnew = True
        grupo1.Enabled = True
        grupo2.Enabled = True
        ' The placeholder text shows that the real id is assigned only when the record is saved.
        txtID.Text = "(Automatico)"
        lblempleado.Text = "Nº | Anonimo"
        txtapellido.Text = ""
        txtnombre.Text = ""
        cbotpdoc.Text = ""
        txtdnrodoc.Text = ""
        cboestado.Text = ""
        cboestadocivil.Text = ""
        txtnrohijos.Text = ""
        txthijosmenores.Text = ""
        dtfechanac.Value = Now.Date
        cbonacion.Text = ""
        cbocargo.Text = ""
        cbocatego.Text = ""
        txtnrolicencia.Text = ""
        ' Setting the InitialImage marks the photo as absent, so saving sends DBNull for @foto.
        picFoto.Image = picFoto.InitialImage
        txtapellido.Focus()
    End Sub

    Private Sub btncerrar_Click(sender As Object, e As EventArgs) Handles btncerrar.Click
        Me.Close()
    End Sub


    Private Sub cbodepa_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbodepa.SelectedIndexChanged

        ' Choosing a department reloads the provinces and blanks the province text so no province
        ' from another department stays selected.
        Dim ssql = "select distinct Provincia from V_Ubigeo where Departamento='" & cbodepa.Text.Replace("'", "''") & "'"
        ctrl.LlenarCBO(cboprov, ssql)
        cboprov.Text = ""
    End Sub

    Private Sub cboprov_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboprov.SelectedIndexChanged

        ' The district list is rebuilt the same way from the chosen province, again cleared so a
        ' stale district is not kept.
        Dim ssql = "select distinct Distrito from V_Ubigeo where Provincia='" & cboprov.Text.Replace("'", "''") & "'"
        ctrl.LlenarCBO(cboDistrito, ssql)
        cboDistrito.Text = ""
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvdatos.CellContentClick

    End Sub

    Private Sub dgvdatos_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgvdatos.CellFormatting
        ' Mono's image cell cannot convert a NULL photo: it is shown as no image.
        If IsDBNull(e.Value) AndAlso e.ColumnIndex = foto.Index Then e.Value = Nothing : e.FormattingApplied = True
    End Sub

    ''' <summary>
    ''' With an empty condition only active employees are listed, sorted by the second column
    ''' (Apellidos); otherwise condi is appended to an unfiltered, unsorted select over the same
    ''' columns, and ctrl.LLenarGridview fills dgvdatos from the result.
    ''' </summary>
    Private Sub Verdatos(condi As String)

        Dim ssql As String
        If condi = "" Then
            ssql = "select emp_id,Apellidos,Nombres,TpDocumento,Documento,estadocivil, nrohijos,hijosmenores,Fechanac,Nacionalidad,Cargo,LicenciaCategoria,Licencia,puntoslic,Estado,foto,NomLocal From v_Empleados Where Estado='Activo' order by 2"
        Else
            ssql = "select emp_id,Apellidos,Nombres,TpDocumento,Documento,estadocivil, nrohijos,hijosmenores,FechaNac,Nacionalidad,Cargo,LicenciaCategoria,Licencia,puntoslic,Estado,Foto,NomLocal From v_Empleados"
            ssql += condi
        End If

        ctrl.LLenarGridview(dgvdatos, ssql)
    End Sub

End Class
