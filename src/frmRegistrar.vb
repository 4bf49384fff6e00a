''' <summary>
''' Asks the licence service to register this copy for this machine and shows its answer.
''' </summary>
Public Class frmRegistrar
    Private serv As New NService

    Private Sub btnRegistrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegistrar.Click
        If txtNombre.Text = "" Then
            MsgBox("Rellene campos")
            Exit Sub
        End If
        serv.ADESCRIPCION = txtNombre.Text
        serv.ADOCUMENTO = serv.getMachine
        serv.AFECHA = Now.ToString("yyyy-MM-dd HH:mm:ss")
        serv.register()
        MsgBox(serv.FERT)
        If serv.TFR = 201 Then
            Me.Close()
        End If
    End Sub
End Class
