''' <summary>
''' Shows the application's assembly version in lblver when loaded and closes when btnCerrar is
''' clicked.
''' </summary>
Public Class frmAcercade

    Private Sub btnCerrar_Click(sender As System.Object, e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub frmAcercade_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        lblver.Text = My.Application.Info.Version.ToString()
    End Sub
End Class
