Imports System.IO

''' <summary>Settings, backup and clear-data screens.</summary>
Public Class SistemaTests
    <Fact>
    Public Sub ConfiguracionGuardadaSeLeeComoEnElLogin()
        Nueva()
        Dim f As New frmConfiguracion
        f.Show()
        f.txtNombre.Text = "Lavandería Sol"
        ' The company name is saved from the first tab and read back below through listarEmpresa.
        ConMensajes(Sub() f.btnGuardarconf.PerformClick())
        f.TabControl1.SelectedTab = f.TabPage3
        f.rdbNoEmailComp.Checked = True
        f.lblsuccess.Text = "1"
        f.txtServerSmpt.Text = "smtp.local"
        f.txtPort.Text = "2525"
        ConMensajes(Sub() f.btnguardar.PerformClick())
        f.TabControl1.SelectedTab = f.TabPage2
        f.rdbsiin.Checked = True
        f.nupcopin.Value = 2
        f.rdbNoLogo.Checked = True
        ConMensajes(Sub() f.btnGuardarImp.PerformClick())
        f.Close()
        Dim gen As New clsGeneral
        Dim conf = gen.datosConfiguracion
        ' datosConfiguracion is read by row position. Row 8's Param1 holds the mail server, and
        ' row 7's Param2 goes from "0" to "1" when the email choice is switched below.
        Assert.Equal("0", conf.Rows(7)("Param2"))
        Assert.Equal("0", conf.Rows(11)("Param2"))
        Assert.Equal("smtp.local", conf.Rows(8)("Param1"))
        Assert.Equal("Lavandería Sol", gen.listarEmpresa.Rows(0)("Nombre"))
        Dim otra As New frmConfiguracion
        otra.Show()
        ' A newly opened form loads the saved email choice.
        Assert.True(otra.rdbNoEmailComp.Checked)
        otra.TabControl1.SelectedTab = otra.TabPage3
        otra.rdbSiEmailComp.Checked = True
        otra.lblsuccess.Text = "1"
        ConMensajes(Sub() otra.btnguardar.PerformClick())
        otra.Close()
        Assert.Equal("1", gen.datosConfiguracion.Rows(7)("Param2"))
    End Sub

    <Fact>
    Public Sub RespaldoSeCopiaYSeRestauraAlSiguienteInicio()
        Nueva()
        ' A GUID folder name keeps separate runs from sharing a backup folder.
        Dim carpeta As String = Path.Combine(Path.GetTempPath(), "respaldo-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(carpeta)
        Dim f As New frmRespaldo
        f.Show()
        f.txtRutaRespalda.Text = carpeta
        ConMensajes(Sub() f.btnRespaldar.PerformClick())
        Dim copia As String = Directory.GetFiles(carpeta, "Respaldo*.sdf").Single()
        ' The backup is a byte-for-byte copy of the database file.
        Assert.Equal(File.ReadAllBytes(Archivo), File.ReadAllBytes(copia))
        Consulta("insert into clientes(Rut,Nombre) values('x@y.cl','Después del respaldo')")
        f.txtRutaImporta.Text = copia
        ConMensajes(Sub() f.btnImportar.PerformClick())
        f.Close()
        ' Importing does not touch the open database yet: the client added after the backup is
        ' still there.
        Assert.Equal(1, Consulta("select * from clientes").Rows.Count)
        File.Delete(Archivo) ' as a swap cut short between its two steps leaves it
        Dim aplicada As New clsGeneral
        ' Constructing clsGeneral applies the imported backup, even though Archivo is gone. The
        ' client disappears and no temporary file is left behind.
        Assert.Equal(0, Consulta("select * from clientes").Rows.Count)
        Assert.False(File.Exists(Path.Combine(Path.GetDirectoryName(Archivo), "bdpventlavanTmp.sdf")))
    End Sub

    ''' <summary>The paper height takes only numbers, from its first key on, and Enter on a lone "." moves on quietly.</summary>
    <Fact>
    Public Sub AltoDePapelSoloNumeros()
        Dim f As New frmImpresora
        f.Show()
        Dim tecla = Function(c As Char)
                        Dim e As New KeyPressEventArgs(c)
                        ' OnKeyPress is called so the form's handler runs as it would for a real
                        ' key. The returned KeyChar shows whether the handler blanked it, with
                        ' Chr(0) meaning rejected.
                        GetType(TextBox).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.txtalto, {e})
                        Return e.KeyChar
                    End Function
        f.txtalto.Text = ""
        ' A letter is rejected even in an empty box.
        Assert.Equal(Chr(0), tecla("a"c))
        f.txtalto.Text = "."
        tecla(Chr(13))
        f.Close()
    End Sub

    <Fact>
    Public Sub BorrarOperacionesDejaProductosYClientes()
        Nueva()
        ' One product, one client and one order with one line are added, so the test can tell
        ' which tables get cleared.
        Consulta("insert into productos(Nombre,IDSubCategoria,Valor,Estado) values('Camisa',1,1000,1)")
        Consulta("insert into clientes(Rut,Nombre) values('a@b.cl','Ana')")
        Consulta("insert into operacion_prenda(IDCliente,IDUsuario,IDEstado,FechaOperacion) values(1,1,1,'2026-12-01 10:00:00')")
        Consulta("insert into operacion_prenda_detalle(IDOperacion,IDProducto,Cantidad,Subtotal) values(1,1,1,1000)")
        Dim f As New LimpiarDatos
        f.Show()
        ' Yes is passed for the confirmation so that the deletion goes ahead.
        ConMensajes(Sub() f.btnBorraOperaciones.PerformClick(), DialogResult.Yes)
        f.Close()
        Assert.Equal(0, Consulta("select * from operacion_prenda").Rows.Count)
        Assert.Equal(0, Consulta("select * from operacion_prenda_detalle").Rows.Count)
        ' Products and clients survive, while both operation tables are empty.
        Assert.Equal(1, Consulta("select * from productos").Rows.Count)
        Assert.Equal(1, Consulta("select * from clientes").Rows.Count)
    End Sub
End Class
