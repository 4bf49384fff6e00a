''' <summary>
''' Edits the business profile, print options and email settings, loading them from `objGeneral` and
''' saving them back through it. `frmConfiguracion_Load` fills the currency list and then calls
''' `valores`, which reads settings by row position. Each of the three save buttons writes its own
''' rows and copies the values into global variables used elsewhere. `btnenviaemail_Click` must
''' succeed before `btnguardar_Click` will save email settings, because the hidden `lblsuccess`
''' label carries the validated state. Settings are read by zero-based row index and written with an
''' ID one higher; for example, row 5 is written back as ID 6.
''' </summary>
Public Class frmConfiguracion
    ''' <summary>
    ''' Every handler reads and writes data through this single instance.
    ''' </summary>
    Dim objGeneral As New clsGeneral
    Private Sub frmConfiguracion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As New DataTable

        ' The combo is bound before `valores` runs, so setting `SelectedValue` there can find a
        ' matching `IDMoneda`.
        dt = objGeneral.listaMonedas
        cboMoneda.DataSource = dt
        cboMoneda.DisplayMember = "Nombre"
        cboMoneda.ValueMember = "IDMoneda"

        valores()
    End Sub

    ''' <summary>
    ''' Fills the controls from the configuration table and the company record. It expects at least
    ''' twelve configuration rows in a fixed order, because it reads up to index 11 after checking
    ''' only for a non-empty table.
    ''' </summary>
    Sub valores()

        Dim dt As DataTable = objGeneral.datosConfiguracion

        If dt.Rows.Count > 0 Then

            ' The value is converted to `Integer` so that it matches the type of the bound
            ' `IDMoneda` values.
            cboMoneda.SelectedValue = CInt(dt.Rows(0).Item("Param1"))
            lblIDConf.Text = dt.Rows(0).Item("IDConfiguracion")

            ' A stored "1" selects the Yes option, and any other value selects No. In rows 2 and 3
            ' the flag sits in `Param3`, while rows 6, 7, 9, 10 and 11 keep it in `Param2`.
            If dt.Rows(2).Item("Param3") = "1" Then
                rdbsiin.Checked = True
            Else
                rdbnoin.Checked = True
            End If
            If dt.Rows(3).Item("Param3") = "1" Then
                rdbsisal.Checked = True
            Else
                rdbnosal.Checked = True
            End If

            If dt.Rows(6).Item("Param2") = "1" Then
                rdbsietiq.Checked = True
            Else
                rdbnoetiq.Checked = True
            End If

            If dt.Rows(7).Item("Param2") = "1" Then
                rdbSiEmailComp.Checked = True
            Else
                rdbNoEmailComp.Checked = True
            End If

            If dt.Rows(9).Item("Param2") = "1" Then
                rdbSiImpCondiciones.Checked = True
            Else
                rdbNoImpCondiciones.Checked = True
            End If

            If dt.Rows(10).Item("Param2") = "1" Then
                rdbSiCodigoBarra.Checked = True
            Else
                rdbNoCodigoBarra.Checked = True
            End If

            If dt.Rows(11).Item("Param2") = "1" Then
                rdbSiLogo.Checked = True
            Else
                rdbNoLogo.Checked = True
            End If

            ' Rows 2 and 3 keep their copy counts in `Param2`, next to the on/off flag in
            ' `Param3`.
            nupcopin.Value = dt.Rows(2).Item("Param2")
            nucopsal.Value = dt.Rows(3).Item("Param2")
            ' Row 5 holds the messaging number, the login and the password, in the same argument
            ' order used when ID 6 is saved.
            txtemail.Text = dt.Rows(5).Item("Param2")
            txtPassword.Text = dt.Rows(5).Item("Param3")
            txtwsp.Text = dt.Rows(5).Item("Param1")

            ' Row 8 holds the SMTP server, port and encryption, and is written back as ID 9.
            txtServerSmpt.Text = dt.Rows(8).Item("Param1")
            txtPort.Text = dt.Rows(8).Item("Param2")
            cboEncriptacion.Text = dt.Rows(8).Item("Param3")

        End If

        ' Only the first company row is shown.
        dt = objGeneral.listarEmpresa
        If dt.Rows.Count > 0 Then

            txtNombre.Text = dt.Rows(0).Item("Nombre")
            txtRut.Text = dt.Rows(0).Item("Rut")
            txtGiro.Text = dt.Rows(0).Item("Giro")
            txtDireccion.Text = dt.Rows(0).Item("Direccion")
            txtCiudad.Text = dt.Rows(0).Item("Ciudad")
            txtTelefono.Text = dt.Rows(0).Item("Telefono")
            txtEmailConf.Text = dt.Rows(0).Item("Email")
            txtLogo.Text = dt.Rows(0).Item("Logo")
            txtTerminosCondiciones.Text = dt.Rows(0).Item("condiciones")

        End If

    End Sub

    ''' <summary>
    ''' Saves only when a currency with an ID above zero is chosen and the business name is not
    ''' empty.
    ''' </summary>
    Private Sub btnGuardarconf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardarconf.Click

        If cboMoneda.SelectedValue > 0 And txtNombre.Text.Equals("") = False Then
            objGeneral.updateEmpresa(txtNombre.Text, txtRut.Text, txtGiro.Text, txtDireccion.Text, txtCiudad.Text, txtTelefono.Text, txtEmailConf.Text, txtLogo.Text, txtTerminosCondiciones.Text)
            ' ID 1 is configuration row 0, so the chosen currency becomes the `Param1` that
            ' `valores` and `confGeneral` read.
            objGeneral.updateDatosConfiguracion(1, cboMoneda.SelectedValue, "", 19)

            ' Updating these globals lets the rest of the program use the new business data
            ' without reading it again.
            NOMBRENEGOCIO = txtNombre.Text
            DIRECCIONNEGOCIO = txtDireccion.Text
            TELEFONONEGOCIO = txtTelefono.Text
            RUTNEGOCIO = txtRut.Text
            CIUDADNEGOCIO = txtCiudad.Text
            GIRONEGOCIO = txtGiro.Text
            EMAILNEGOCIO = txtEmailConf.Text
            LOGONEGOCIO = txtLogo.Text
            CONDICIONESNEGOCIO = txtTerminosCondiciones.Text

            ' Reloads row 0 after the write, so `MONEDA`, `IMPUESTO` and `SIMBOLOM` match the
            ' stored data.
            confGeneral()
            ' The old logo is disposed only after the new assignment succeeds. If `FromFile`
            ' throws, the old image stays in place and the error is shown. An empty path clears
            ' the picture.
            Dim logoAnterior As Image = frmPrincipal.picbLogo.BackgroundImage
            Try
                If LOGONEGOCIO <> "" Then
                    frmPrincipal.picbLogo.BackgroundImage = System.Drawing.Image.FromFile(LOGONEGOCIO)
                Else
                    frmPrincipal.picbLogo.BackgroundImage = Nothing

                End If
                If logoAnterior IsNot Nothing Then logoAnterior.Dispose()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            MessageBox.Show("Operación correcta", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("Falta completar", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End If

    End Sub
    ''' <summary>
    ''' Copies the currency, tax and currency-symbol values from configuration row 0 into globals.
    ''' </summary>
    Sub confGeneral()
        Dim dt As DataTable = objGeneral.datosConfiguracion

        If dt.Rows.Count > 0 Then

            MONEDA = dt.Rows(0).Item("Param1")
            IMPUESTO = dt.Rows(0).Item("Param3")
            SIMBOLOM = dt.Rows(0).Item("SimboloM")

        End If

    End Sub

    ''' <summary>
    ''' The copy counts are reset to 0 and set again only when the matching Yes option is checked.
    ''' For example, Yes on exit with 2 copies gives `CANTIMPSALIDA` = 2 and flag 1. With No, the
    ''' global stays 0, but the spinner value is still stored.
    ''' </summary>
    Private Sub btnGuardarImp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardarImp.Click

        CANTIMPENTRADA = 0
        CANTIMPSALIDA = 0
        Dim sensal, siing As Integer
        Dim simimpcodigobarra As Integer
        Dim simetiq As Integer

        Dim simimpcondiciones As Integer
        Dim simimplogo As Integer
        If rdbsisal.Checked = True Then
            sensal = 1
            CANTIMPSALIDA = System.Convert.ToInt32(nucopsal.Value)
        End If
        If rdbsiin.Checked = True Then
            siing = 1
            CANTIMPENTRADA = System.Convert.ToInt32(nupcopin.Value)
        End If

        If rdbsietiq.Checked = True Then
            simetiq = 1
            IMPETIQUETA = True
        Else
            IMPETIQUETA = False
        End If

        If rdbSiImpCondiciones.Checked = True Then
            simimpcondiciones = 1
            IMPCONDICIONES = True
        Else
            IMPCONDICIONES = False
        End If

        If rdbSiCodigoBarra.Checked = True Then
            simimpcodigobarra = 1
            IMPCODIGOBARRA = True
        Else
            IMPCODIGOBARRA = False
        End If

        If rdbSiLogo.Checked = True Then
            simimplogo = 1
            IMPLOGO = True
        Else
            IMPLOGO = False

        End If

        ' For entry and exit, the count goes in the third argument and the flag in the fourth.
        ' This mirrors how `valores` reads `Param2` and `Param3`.
        objGeneral.updateDatosConfiguracion(3, "Imp Ingreso", nupcopin.Value.ToString, siing)
        objGeneral.updateDatosConfiguracion(4, "Imp Salida", nucopsal.Value.ToString, sensal)

        ' The remaining print flags go in the third argument, which `valores` reads back from
        ' `Param2`.
        objGeneral.updateDatosConfiguracion(7, "Imp Etiqueta", simetiq, "")

        objGeneral.updateDatosConfiguracion(10, "Imp Condiciones", simimpcondiciones, "")
        objGeneral.updateDatosConfiguracion(11, "Imp Codigo Barra", simimpcodigobarra, "")
        objGeneral.updateDatosConfiguracion(12, "Imp Logo", simimplogo, "")

        MessageBox.Show("Operación correcta", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Saves the email settings once a test send has marked them as validated.
    ''' </summary>
    Private Sub btnguardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnguardar.Click

        Dim sensin As Integer

        If rdbSiEmailComp.Checked = True Then
            sensin = 1
            SENDEMAILCLIENTE = True
        Else
            SENDEMAILCLIENTE = False
        End If

        ' `lblsuccess` is set to 1 only by a successful test in `btnenviaemail_Click`. Until then,
        ' the globals and stored rows are left unchanged.
        If lblsuccess.Text > 0 Then

            SERVERSMPT = txtServerSmpt.Text
            PORTEMAIL = txtPort.Text
            ENCRIPTEMAIL = cboEncriptacion.Text
            EMAILUSER = txtemail.Text
            CONTRAUSER = txtPassword.Text
            WSPUSER = txtwsp.Text

            ' IDs 8, 6 and 9 correspond to the rows 7, 5 and 8 that `valores` reads.
            objGeneral.updateDatosConfiguracion(8, "Envia Email cliente", sensin, "")
            objGeneral.updateDatosConfiguracion(6, txtwsp.Text, txtemail.Text, txtPassword.Text)
            objGeneral.updateDatosConfiguracion(9, txtServerSmpt.Text, txtPort.Text, cboEncriptacion.Text)
            MessageBox.Show("Configuración email guardada correctamente", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("Tiene que validar email y contraseña primero", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End If

    End Sub

    ''' <summary>
    ''' Requires both a login and a password. It then sends a test message from the account to
    ''' itself.
    ''' </summary>
    Private Sub btnenviaemail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnenviaemail.Click

        If txtemail.Text <> "" And txtPassword.Text <> "" Then
            If objGeneral.sendEmail(txtServerSmpt.Text, txtPort.Text, cboEncriptacion.Text, txtemail.Text, txtPassword.Text, "Prueba email", "Prueba correcta", txtemail.Text, "", "", "", "") = True Then

                ' When `sendEmail` does not return `True`, nothing is marked or stored and no
                ' message is shown here.
                lblsuccess.Text = 1
                objGeneral.updateDatosConfiguracion(6, txtwsp.Text, txtemail.Text, txtPassword.Text)
                MessageBox.Show("Correo validado correctamente, se le ha enviado un email de prueba", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Else
            MessageBox.Show("Faltan datos", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End If
    End Sub


    ''' <summary>
    ''' Only the chosen path is stored here. The image itself is loaded when `btnGuardarconf_Click`
    ''' runs.
    ''' </summary>
    Private Sub btnlogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnlogo.Click
        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

            txtLogo.Text = OpenFileDialog1.FileName

        End If
    End Sub

End Class
