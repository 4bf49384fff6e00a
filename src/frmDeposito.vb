Public Class frmDeposito
    Private serv As New NService

    Private Sub btnDemo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuy.Click
        ' Disabled during the server call so a second click cannot send the deposit twice;
        ' re-enabled on every path.
        btnBuy.Enabled = False

        'validar que no vaya vacio nro de transac, para enviar al servidor
        If txtMasD.Text <> "" And txtNrotrans.Text <> "" Then
            serv.ADESCRIPCION = txtMasD.Text 'descripcion
            serv.ADOCUMENTO = txtNrotrans.Text 'nro documento
            serv.AFECHA = dtpFecha.Value.ToString("yyyy-MM-dd HH:mm:ss") 'fecha depósito
            serv.register()
            Dim REC As Integer = serv.TFR
            Dim MS As String = serv.FERT
            MsgBox(MS)
            ' Only status 201 closes the form; any other reply leaves it open to retry.
            If REC = 201 Then  'se verifica y se guardo el nro de transaccion
                Me.Close()
            End If
        Else
            MsgBox("Rellene campos")
        End If
        btnBuy.Enabled = True
    End Sub
    Private Sub frmDeposito_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        dtpFecha.Value = System.DateTime.Now
    End Sub

    Private Sub btnValidar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValidar.Click
        btnValidar.Enabled = False
        serv.validateBuy()
        Dim REC As Integer = serv.TFR
        Dim MS As String = serv.FERT
        MsgBox(MS)
        If REC = 201 Then  'se verifica y se guardo el nro de transaccion
            ' Only a 201 reply ends demo mode and hides the login screen's buy button.
            DEMO = False
            Me.Close()
            frmLogin.btnComprar.Visible = False
        End If
        btnValidar.Enabled = True
    End Sub

    Private Sub Panel2_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint

    End Sub
End Class
