Imports System.Data.SqlClient
Public Class FrmLogin

    Private Sub BtnIngresar_Click(sender As Object, e As EventArgs) Handles BtnIngresar.Click
        Dim vBd As New clsBd
        Dim parametros As New List(Of SqlParameter)
        parametros.Add(New SqlParameter("@usuario", TxtUsuario.Text.Trim))
        ' The user name is trimmed, but the password is compared exactly as typed.
        parametros.Add(New SqlParameter("@clave", TxtClave.Text))
        ' Column order is the one ValidaUser reads: us_id, usuario, empleado, loc_id, local, almacén, nivel, nivel2, emp_id.
        If vBd.ValidaUser("select u.us_id, u.Usuario, u.Empleado, isnull(l.loc_id,0), u.priv_local, isnull(u.Coperaciones,''), u.Nivel, 0, u.emp_id " &
                          "from V_Usuarios u left join Locales l on l.loc_nombre = u.priv_local " &
                          "where u.Usuario=@usuario and u.Clave=@clave and u.Estado='Activo'", parametros) Then
            ' The work-order buttons hidden on load are shown again for the user.
            MDIPrincipal.btnots.Visible = True
            MDIPrincipal.BtnValidar.Visible = True
            MDIPrincipal.BtnOrdenes.Visible = True
            MDIPrincipal.btnDespacho.Visible = True
            MDIPrincipal.BtnAlertas.Visible = True
            MDIPrincipal.BtnVerAdicionales.Visible = True
            ' The form closes only on success; on failure the password is cleared and focus
            ' returns to it for another try.
            Me.Close()
        Else
            MsgBox("Usuario o clave incorrectos", MsgBoxStyle.Exclamation)
            TxtClave.Text = ""
            TxtClave.Focus()
        End If
    End Sub

    Private Sub BtnCancelar_Click(sender As Object, e As EventArgs) Handles BtnCancelar.Click
        Me.Close()
    End Sub
End Class
