Imports System.IO

''' <summary>
''' The program's e-mails, sent to the mail service stand-in (stubs/MailService) started on the port of My.Settings.UrlEmail;
''' what it accepts lands as a file in an outbox folder of the test's own.
''' </summary>
Public Class EmailTests
    Implements IDisposable

    Private ReadOnly salida As String = Path.Combine(Path.GetTempPath(), "telvara-outbox-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly servicio As Process

    Public Sub New()
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "MailService.exe")
        Dim puerto As Integer = New Uri(TelvaRa.My.Settings.UrlEmail).Port
        servicio = Process.Start(New ProcessStartInfo("mono", """" & exe & """ " & puerto & " """ & salida & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        servicio.StandardOutput.ReadLine() ' written once it listens
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        servicio.Kill()
        servicio.WaitForExit()
        Directory.Delete(salida, True)
    End Sub

    Private Function Enviados() As String()
        Return Directory.GetFiles(salida, "*.txt").Select(Function(f) File.ReadAllText(f)).ToArray()
    End Function

    ''' <summary>frmConfiguracion on its e-mail tab with the shop's account filled in.</summary>
    Private Shared Function Configuracion() As frmConfiguracion
        Dim f As New frmConfiguracion
        f.Show()
        f.TabControl1.SelectedTab = f.TabPage3
        f.txtServerSmpt.Text = "smtp.lavanderia.cl"
        f.txtPort.Text = "587"
        f.txtemail.Text = "tienda@lavanderia.cl"
        f.txtPassword.Text = "cla""ve"
        Return f
    End Function

    ''' <summary>frmConfiguracion's test mail: to the shop's own address, the plain message (no template), and the account saved.</summary>
    <Fact>
    Public Sub EmailDePruebaDesdeConfiguracion()
        Nueva()
        Dim f = Configuracion()
        Assert.Contains("Correo validado correctamente, se le ha enviado un email de prueba", ConMensajes(Sub() f.btnenviaemail.PerformClick()))
        f.Close()
        Dim mail As String = Assert.Single(Enviados())
        Assert.Contains("To: tienda@lavanderia.cl", mail)
        Assert.Contains("Subject: Prueba email", mail)
        Assert.EndsWith(vbLf & "Prueba correcta", mail)
        Dim conf = Consulta("select Param2, Param3 from configuracion where IDConfiguracion=6")
        Assert.Equal("tienda@lavanderia.cl", conf.Rows(0)("Param2"))
        Assert.Equal("cla""ve", conf.Rows(0)("Param3"))
    End Sub

    ''' <summary>"Listo" mails the customer: refused while the port and account are unset, sent once frmConfiguracion saved them.</summary>
    <Fact>
    Public Sub EmailDeOrdenListaTrasGuardarConfiguracion()
        ListaIngresosTests.NuevaOrden(ListaIngresosTests.Prepara(), "Ana", "T1", 1)
        Consulta("update clientes set Rut='ana@correo.cl'")
        PORTEMAIL = "" ' as login reads them from a fresh base
        EMAILUSER = ""
        Dim lista = ListaIngresosTests.AbreLista()
        Assert.StartsWith("Guardado pero no se pudo enviar email", ListaIngresosTests.CambiaEstado(lista, "Listo").Last())
        Dim f = Configuracion()
        ConMensajes(Sub() f.btnenviaemail.PerformClick())
        Assert.Contains("Configuración email guardada correctamente", ConMensajes(Sub() f.btnguardar.PerformClick()))
        f.Close()
        Assert.Equal({"Guardado y envio de email correcto"}, ListaIngresosTests.CambiaEstado(lista, "Listo"))
        lista.Close()
        Dim mail As String = Assert.Single(Enviados().Where(Function(m) m.Contains("To: ana@correo.cl")))
        Assert.Contains("Subject: Notificación orden lista", mail)
    End Sub

    ''' <summary>The order mail as Ingresos sends it after intake: the template filled with the content.</summary>
    <Fact>
    Public Sub EmailDeOrdenLlenaLaPlantilla()
        Dim enviado As Boolean
        Assert.Empty(ConMensajes(Sub() enviado = New clsGeneral().sendEmail("smtp.lavanderia.cl", 587, "TLS", "tienda@lavanderia.cl", "clave", "Orden de trabajo Nº 7", "Saludos", "cliente@correo.cl", "Adjuntamos orden generada Nº 7", "", "", "")))
        Assert.True(enviado)
        Dim mail As String = Assert.Single(Enviados())
        Assert.Contains("To: cliente@correo.cl", mail)
        Assert.Contains("Subject: Orden de trabajo Nº 7", mail)
        Assert.Contains("<p>Adjuntamos orden generada Nº 7</p>", mail)
        Assert.Contains("LAVANDERIA MODELO", mail)
        Assert.DoesNotContain("{", mail)
    End Sub

    ''' <summary>With no sender account configured the mail is refused: False, a message, nothing sent.</summary>
    <Fact>
    Public Sub EmailSinRemitenteNoSeEnvia()
        Dim enviado As Boolean = True
        Assert.NotEmpty(ConMensajes(Sub() enviado = New clsGeneral().sendEmail("", 0, "", "", "", "Orden de trabajo Nº 7", "Saludos", "cliente@correo.cl", "Adjuntamos orden generada Nº 7", "", "", "")))
        Assert.False(enviado)
        Assert.Empty(Enviados())
    End Sub
End Class
