Imports SIGC

Public Class LoginTests
    Inherits PruebaSIGC

    <Fact>
    Public Sub UnUsuarioSembradoEntraYFrmMenuHabilitaSusBotones()
        ' The LOGIN rows for RECEPCION1 are counted before anything happens, so the last assertion
        ' checks that this login added exactly one row, whatever earlier tests left in fmsmovslog.
        Dim llAntes As Long = Escalar("SELECT COUNT(*) FROM fmsmovslog WHERE ESTADO='LOGIN' AND usuario='RECEPCION1'")
        ' A manager logs in first; the next user's role alone decides the specialist calendars.
        Entra("SISTEMAS", "sistemas")
        ' The specialist-calendar item is first shown enabled under the systems login, so the
        ' later False assertion shows that the receptionist's login turned it off.
        Assert.True(Proyecto.Forms.FrmMenu.xMenuAsignaEspecs.Enabled)
        ' The handler is registered before the menu click because the login form opens inside that
        ' click; it fills in the credentials and presses Aceptar on the form instance it is given.
        Avisos.AlAbrir("FrmLogin", Sub(f)
                                          Dim xLogin As FrmLogin = f
                                          xLogin.xUsuario.Text = "RECEPCION1"
                                          xLogin.xPassword.Text = "recep1"
                                          xLogin.xAceptar.PerformClick()
                                      End Sub)
        Proyecto.Forms.FrmMenu.xMnuLogin.PerformClick()

        Dim xMenu As FrmMenu = Proyecto.Forms.FrmMenu
        Assert.Equal("RECEPCION1", gsUsuario)
        Assert.Equal("RECEPCION", gsRolUsuario)
        Assert.Equal("CENTRO", gsSucursal)
        Assert.Equal("ANA LOPEZ", xMenu.xUserLogin.Text)
        ' The non-short-circuit And reads all four Enabled properties, so any one disabled item
        ' fails the assertion.
        Assert.True(xMenu.xMnuInicio.Enabled And xMenu.xMnuCatalogos.Enabled And xMenu.xMnuReportes.Enabled And xMenu.xMenuTickets.Enabled)
        Assert.False(xMenu.xMenuAsignaEspecs.Enabled)
        Assert.Equal(llAntes + 1, Escalar("SELECT COUNT(*) FROM fmsmovslog WHERE ESTADO='LOGIN' AND usuario='RECEPCION1'"))
    End Sub

    <Fact>
    Public Sub FrmLoginRechazaContrasenaIncorrectaYCamposVacios()
        Dim xLogin As FrmLogin = Proyecto.Forms.FrmLogin
        xLogin.Show()
        xLogin.xUsuario.Text = "RECEPCION1"
        xLogin.xPassword.Text = "otra"
        xLogin.xAceptar.PerformClick()
        xLogin.xUsuario.Text = ""
        xLogin.xPassword.Text = "recep1"
        xLogin.xAceptar.PerformClick()
        ' Each rejected attempt must raise exactly one message, in order: wrong credentials first,
        ' then the empty user field.
        Assert.Equal(2, Avisos.Mensajes.Count)
        Assert.Contains("incorrectos", Avisos.Mensajes(0))
        Assert.Contains("Capture", Avisos.Mensajes(1))
        ' After both rejections the global user is still empty and the menu label keeps its
        ' default text, so no session state was set.
        Assert.Equal("", gsUsuario)
        Assert.Equal("No User", Proyecto.Forms.FrmMenu.xUserLogin.Text)
        xLogin.Close()
    End Sub

    <Fact>
    Public Sub FrmPasswordAutorizaSoloAceptaGerenciaOSistemas()
        ' Each case is user, password and the Tag expected after Aceptar: a receptionist with a
        ' good password and a manager with a bad one leave Tag empty, while a manager or systems
        ' user with the right password sets it to "SI".
        For Each xCaso In {({"RECEPCION1", "recep1", ""}), ({"GERENTE1", "mala", ""}), ({"GERENTE1", "gerente1", "SI"}), ({"SISTEMAS", "sistemas", "SI"})}
            ' Tag starts as an empty string, so a refused case compares equal to "" rather than to
            ' Nothing.
            Dim xGate As New FrmPasswordAutoriza With {.Tag = ""}
            xGate.Show()
            xGate.txtUsuario.Text = xCaso(0)
            xGate.txtPassword.Text = xCaso(1)
            xGate.xAceptar.PerformClick()
            Assert.Equal(xCaso(2), xGate.Tag)
            ' Each case gets a new form, so a Tag set by one case cannot carry into the next.
            xGate.Dispose()
        Next
    End Sub
End Class
