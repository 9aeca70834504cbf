Imports RaldeLin

''' <summary>
''' xUnit runs test classes in the same collection one after another, so these tests never race over
''' the shared modgen values and open forms.
''' </summary>
<Collection("Programa")>
Public Class InicioTests

    <Fact>
    Public Sub ElUsuarioSembradoIngresaYElMenuLoRefleja()
        Programa.Iniciar()
        If modgen.Xus = "" Then Assert.False(Leer(Function() Principal.btnots.Visible))   ' not yet logged in by a test that ran before
        Ingresar("admin", "Raldelin2026")
        Assert.Equal("admin", modgen.Xus)
        ' The seeded admin account is expected to carry level 10 and the location "Sistemas".
        Assert.Equal(10, modgen.xnivel)
        Assert.Equal("Sistemas", modgen.xlocal)
        Assert.True(modgen.xus_id > 0)
        Assert.True(modgen.xloc_id > 0)
        Assert.True(Leer(Function() Principal.btnots.Visible AndAlso Principal.BtnValidar.Visible))
        Assert.False(Leer(Function() Application.OpenForms.OfType(Of FrmLogin).Any(Function(f) f.Visible)))
    End Sub

    <Fact>
    Public Sub UnaClaveErradaEsRechazada()
        ' The wrong password is tried only after Limpiar, so the empty user and zero location
        ' asserted below come from this failed login.
        Limpiar()
        Ingresar("admin", "otra-clave")
        Assert.Contains("Usuario o clave incorrectos", Mensajes)
        Assert.Equal("", modgen.Xus)
        Assert.Equal(0, modgen.xloc_id)
        Assert.True(Leer(Function() RaldeLin.My.MyProject.Forms.FrmLogin.Visible))
        ' The session ends logged in as admin, which later tests in the collection can rely on.
        Ejecutar(Sub() RaldeLin.My.MyProject.Forms.FrmLogin.Close())
        IngresarAdmin()
    End Sub
End Class
