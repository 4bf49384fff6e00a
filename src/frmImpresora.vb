' Edits one of two printer setups (printer name, paper width and paper height) held in shared
' ModuleGeneral variables. On load, lblIDConf picks the set and fills the fields from it. The
' printer comes from the print dialog, and the width comes from a preset list or from typing. Key
' filters limit what can be typed. Saving stores the values through clsGeneral, copies them back
' into ModuleGeneral and closes the form.
Imports System.Drawing.Printing
Public Class frmImpresora

    Dim objGeneral As New clsGeneral
    ''' <summary>
    ''' A new PrinterSettings starts on the system default printer. It is given to the dialog and
    ''' replaced on OK, so a second dialog opens on the last pick.
    ''' </summary>
    Dim ImpresoraActual As System.Drawing.Printing.PrinterSettings = New System.Drawing.Printing.PrinterSettings()

    Private Sub frmImpresora_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim altopapel As String
        Dim anchopapel As String
        Dim nombreimprsora As String

        ' lblIDConf must hold its ID before Load runs. "2" maps to set 1, and any other value maps
        ' to set 2.
        If lblIDConf.Text = "2" Then 'Impresor 1
            nombreimprsora = NOMBREIMPRESORA1
            anchopapel = ANCHOPAPEL1
            altopapel = ALTOPAPEL1

        Else 'Impresora 2
            nombreimprsora = NOMBREIMPRESORA2
            anchopapel = ANCHOPAPEL2
            altopapel = ALTOPAPEL2
        End If

        lblimpresoraactual.Text = nombreimprsora
        txtalto.Text = altopapel
        txtancho.Text = anchopapel

        ' A width other than these three leaves the combo unselected. Setting SelectedIndex fires
        ' cboDefinido_SelectedIndexChanged, which writes back the same width.
        If anchopapel = "200" Then
            cboDefinido.SelectedIndex = 0

        ElseIf anchopapel = "320" Then
            cboDefinido.SelectedIndex = 1
        ElseIf anchopapel = "420" Then
            cboDefinido.SelectedIndex = 2
        End If

    End Sub

    Private Sub btnGuardarconf_Click(sender As Object, e As EventArgs) Handles btnGuardarconf.Click

        ' All three fields must be non-empty, but their values are not parsed. They are saved as
        ' typed text.
        If txtalto.Text <> "" And txtancho.Text <> "" And lblimpresoraactual.Text <> "" Then

            objGeneral.updateDatosConfiguracion(lblIDConf.Text, lblimpresoraactual.Text, txtancho.Text, txtalto.Text)
            MessageBox.Show("Guardado correctamente")
            If lblIDConf.Text = "2" Then 'Impresora 1
                ' Copying into ModuleGeneral after the save lets later printing use the new values
                ' at once.
                ModuleGeneral.NOMBREIMPRESORA1 = lblimpresoraactual.Text
                ModuleGeneral.ANCHOPAPEL1 = txtancho.Text
                ModuleGeneral.ALTOPAPEL1 = txtalto.Text
            Else ' impresora 2
                ModuleGeneral.NOMBREIMPRESORA2 = lblimpresoraactual.Text
                ModuleGeneral.ANCHOPAPEL2 = txtancho.Text
                ModuleGeneral.ALTOPAPEL2 = txtalto.Text
            End If
            Me.Close()
        Else
            MessageBox.Show("Error, fantan datos")
        End If
    End Sub

    Private Sub txtancho_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtancho.KeyPress
        ' Enter moves focus to the height box only when the width is above zero.
        If e.KeyChar = Chr(13) And txtancho.Text > 0 Then
            txtalto.Focus()
        End If
        ' Chr(0) cancels the key. This keeps codes 44 to 57 but the minus and slash, plus
        ' backspace, which lets the comma through for the conversion below.
        If (e.KeyChar < Chr(44) Or e.KeyChar > Chr(57)) And e.KeyChar <> Chr(8) Or e.KeyChar = "-" Or e.KeyChar = "+" Or e.KeyChar = "/" Then
            e.KeyChar = Chr(0)
        End If
        'Si el caracter ingresado es ","(coma) se convierte a "."(punto)  
        If e.KeyChar = Chr(44) Then
            e.KeyChar = Chr(46)
        End If
    End Sub

    Private Sub txtancho_TextChanged(sender As Object, e As EventArgs) Handles txtancho.TextChanged
    End Sub

    Private Sub txtalto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtalto.KeyPress
        ' Enter on a blank height does nothing.
        If txtalto.Text = "" And e.KeyChar = Chr(13) Then
            Exit Sub
        End If

        ' Val reads the leading number, so "12.5" gives 12.5 and moves focus to save.
        If e.KeyChar = Chr(13) And Val(txtalto.Text) > 0 Then
            btnGuardarconf.Focus()
        End If
        If (e.KeyChar < Chr(44) Or e.KeyChar > Chr(57)) And e.KeyChar <> Chr(8) Or e.KeyChar = "-" Or e.KeyChar = "+" Or e.KeyChar = "/" Then
            e.KeyChar = Chr(0)
        End If
        'Si el caracter ingresado es ","(coma) se convierte a "."(punto)  
        If e.KeyChar = Chr(44) Then
            e.KeyChar = Chr(46)
        End If
    End Sub

    Private Sub txtalto_TextChanged(sender As Object, e As EventArgs) Handles txtalto.TextChanged

    End Sub


    Private Sub btnValoresdefecto_Click(sender As Object, e As EventArgs) Handles btnValoresdefecto.Click
        lblimpresoraactual.Text = "HP Officejet Pro 8610 (Red)"
        ' The numbers become the text "10" and "320". The combo is not updated, even though 320
        ' matches its second entry.
        txtalto.Text = 10
        txtancho.Text = 320
    End Sub

    Private Sub btnSeleccionar_Click(sender As Object, e As EventArgs) Handles btnSeleccionar.Click

        Try

            prdImpresoras.PrinterSettings = ImpresoraActual

            ' On Cancel, the previous printer name stays in place.
            If prdImpresoras.ShowDialog() = Windows.Forms.DialogResult.OK Then

                ImpresoraActual = prdImpresoras.PrinterSettings

                lblimpresoraactual.Text = ImpresoraActual.PrinterName
            End If

        Catch ex As Exception

            MessageBox.Show(ex.Message, ex.Source, MessageBoxButtons.OK)

        End Try

    End Sub

    Private Sub cboDefinido_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboDefinido.SelectedIndexChanged

        Try


            ' These indices mirror the width checks in Load, for example index 1 gives 320.
            If cboDefinido.SelectedIndex = 0 Then '5.7cm
                txtancho.Text = 200

            ElseIf cboDefinido.SelectedIndex = 1 Then ' 8cm 
                txtancho.Text = 320
            ElseIf cboDefinido.SelectedIndex = 2 Then ' 11cm 
                txtancho.Text = 420
            End If


        Catch ex As Exception

        End Try

    End Sub


End Class
