''' <summary>The login window as a user meets it, and the login's work behind the licence check.</summary>
Public Class LoginTests
    <Fact>
    Public Sub LicenciaRechazaEntrarYCompra()
        Nueva()
        Dim f As New frmLogin
        f.Show()
        ' On a fresh base only registering is offered, not buying.
        Assert.True(f.btnRegistrar.Visible)
        Assert.False(f.btnComprar.Visible)
        f.txtusuario.Text = "admin"
        f.txtclave.Text = "admin"
        ' Login is refused until registration, and the main window stays hidden.
        Assert.Contains("Regístrese para su primer uso", ConMensajes(Sub() f.btnEntrar.PerformClick()))
        Assert.False(TelvaRa.My.MyProject.Forms.frmPrincipal.Visible)
        f.btnRegistrar.PerformClick()
        Dim r = TelvaRa.My.MyProject.Forms.frmRegistrar
        r.txtNombre.Text = "Lavandería"
        ' Registration raises exactly one message, saying the licence isn't registered.
        Assert.Contains("no está registrada", ConMensajes(Sub() r.btnRegistrar.PerformClick()).Single())
        r.Close()
        Dim d As New frmDeposito
        d.Show()
        d.txtMasD.Text = "deposito"
        d.txtNrotrans.Text = "123"
        ' Buying and validating each raise one message, both the same refusal, and DEMO stays
        ' True.
        Dim mensajes = ConMensajes(Sub()
                                       d.btnBuy.PerformClick()
                                       d.btnValidar.PerformClick()
                                   End Sub)
        Assert.Equal(2, mensajes.Count)
        Assert.All(mensajes, Sub(m) Assert.Contains("no está registrada", m))
        Assert.True(DEMO)
        d.Close()
        f.Close()
    End Sub

    ''' <summary>From where the licence check ends: the steps of frmLogin's Entrar, through the program's own classes.</summary>
    <Fact>
    Public Sub LoginDetrasDeLaLicencia()
        Nueva()
        Dim gen As New clsGeneral, usu As New clsUsuarios
        Assert.True(gen.baseActiva)
        ' Two calls must give the same machine name, since the register number is looked up by it.
        Dim maquina As String = New NService().getMachine
        Assert.Equal(maquina, New NService().getMachine)
        usu.obtieneNroCaja(maquina)
        ' No register exists for this machine until insertaNroCaja adds one, numbered 1.
        Assert.True(usu.idcaja < 1)
        Assert.True(usu.insertaNroCaja(maquina))
        usu.obtieneNroCaja(maquina)
        Assert.Equal(1, usu.idcaja)
        ' A wrong password gives an empty string; the right one gives the profile name and sets
        ' idperfil.
        Assert.Equal("", usu.validaLogin("admin", "otra"))
        Assert.Equal("Administrador", usu.validaLogin("admin", "admin"))
        Assert.Equal(1, usu.idperfil)
        Assert.Equal(1, gen.listarEmpresa.Rows.Count)
        Dim conf = gen.datosConfiguracion
        Assert.Equal("$", conf.Rows(0)("SimboloM"))
        ' Configuration row 7's Param1 includes its leading space.
        Assert.Equal(" Envia Email cliente", conf.Rows(7)("Param1"))
    End Sub
End Class
