Public Class FrmEditarUsuario
    Dim cls As New clsBd
    ''' <summary>
    ''' Shared scratch buffer for SQL text; each handler overwrites it before use, so it holds no
    ''' state between events.
    ''' </summary>
    Dim cad As String

    Private Function SqlTexto(valor As String) As String
        ' Doubles each single quote so a value can sit inside a quoted SQL literal, e.g. O'Brien
        ' becomes O''Brien.
        Return Replace(valor, "'", "''")
    End Function

    Private Sub btnGuardar_Click(sender As Object, e As EventArgs) Handles btnGuardar.Click

        Dim us_id As String
        Dim emp_id As Integer

        Dim usuario, clave1, clave2, priv_local, coperaciones As String
        Dim nivel As Byte
        Dim loc_id As Integer
        Dim area, estado, sp As String

        ' Val yields 0 for a non-numeric label, so us_id becomes "0" in that case.
        us_id = Val(lbl_id.Text)
        usuario = txtUsuario.Text
        clave1 = txtclaveA.Text
        clave2 = txtClave2a.Text
        priv_local = cbopriv_local.Text
        coperaciones = cbocoperacion.Text
        ' Val of an empty box is 0; a level above 255 cannot be stored in a Byte.
        nivel = Val(cboNivel.Text)
        area = coperaciones
        estado = cboEstado.Text
        ' Employee and local are chosen by display text and mapped back to their ids here.
        emp_id = cls.buscarCodigo("Select emp_id From V_Empleado Where emp_datos='" & SqlTexto(cboEmpleado.Text) & "'")
        loc_id = cls.buscarCodigo("Select loc_id From locales where loc_nombre='" & SqlTexto(cbolocal.Text) & "'")

        sp = "@us_id,@emp_id,@usuario,@clave1,@clave2 ,@priv_local ,@coperaciones ,@nivel ,@loc_id ,@area ,@estado "

        ' Arguments are positional: numeric values are unquoted, text values are escaped and
        ' quoted, e.g. "5,3,'ana','x','x',..." in this exact order.
        cad = us_id & "," & emp_id & ",'" & SqlTexto(usuario) & "','" & SqlTexto(clave1) & "','" & SqlTexto(clave2) & "','" & SqlTexto(priv_local) & "','" & SqlTexto(coperaciones) & "'," & nivel & "," & loc_id & ",'" & SqlTexto(area) & "','" & SqlTexto(estado) & "'"
        cls.actualizaDato("spUsuario_insert " + cad)
        ' --- Actualiza el Grid View

        cad = "select us_id, Empleado,Usuario, Priv_local,Coperaciones,Nivel,loc_Asignado,Estado from V_Usuarios"
        ' Refreshes the grid on FrmMantUsuario's default instance before this form closes.
        cls.LLenarGridview(FrmMantUsuario.DataGridView1, cad)
        Me.Close()
    End Sub

    Private Sub cboEstado_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboEstado.SelectedIndexChanged
    End Sub

    Private Sub cboEstado_DropDown(sender As Object, e As EventArgs) Handles cboEstado.DropDown
        ' Reloads the list on every drop-down, offering only states already present in V_Usuarios.
        cad = "Select distinct estado from V_Usuarios"
        cls.LlenarCBO(cboEstado, cad)
    End Sub

    Private Sub cboNivel_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboNivel.SelectedIndexChanged
    End Sub

    Private Sub cboNivel_DropDown(sender As Object, e As EventArgs) Handles cboNivel.DropDown
        cad = "Select distinct Nivel from V_Usuarios"
        cls.LlenarCBO(cboNivel, cad)
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub FrmEditarUsuario_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim sql As String

        sql = "Select Emp_Datos from v_Empleado where Estado='Activo' order by 1"
        cls.LlenarCBO(cboEmpleado, sql)

        ' Only active locales with login enabled are offered as the local privilege.
        sql = "Select distinct loc_nombre From Locales Where loc_estado='Activo' and Loc_login='SI' Order by 1"
        cls.LlenarCBO(cbopriv_local, sql)

        sql = "Select distinct Coperaciones From V_Usuarios order by 1"
        cls.LlenarCBO(cbocoperacion, sql)

        ' These names must match locales.loc_nombre, because btnGuardar_Click resolves the
        ' selection to loc_id by name.
        sql = "Select Loc_Nombre from Locales WHERE loc_Vinculacion='RRHH' And loc_estado='Activo' Order by 1"
        cls.LlenarCBO(cbolocal, sql)
    End Sub

    Private Sub LBLTITULO_Click(sender As Object, e As EventArgs) Handles LBLTITULO.Click

    End Sub
End Class
