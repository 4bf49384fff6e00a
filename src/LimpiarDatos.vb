''' <summary>
''' Two buttons clear data after a Yes/No confirmation. One calls clsGeneral.limpiaBase for all data
''' and the other calls limpiaOperaciones for operational data. The Boolean each call returns picks
''' the success or error message. A new clsGeneral is created on each click.
''' </summary>
Public Class LimpiarDatos

    Private Sub btnBorraTodo_Click(sender As Object, e As EventArgs) Handles btnBorraTodo.Click
        Dim objGeneral = New clsGeneral

        Dim reply As DialogResult = MessageBox.Show("¿Está seguro que desea borrar todos los datos ? ", "Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Information)

        ' The dialog offers only Yes or No, so anything other than No goes ahead with the
        ' deletion.
        If reply = DialogResult.No Then

            Exit Sub
        End If

        If objGeneral.limpiaBase Then

            MessageBox.Show("Operación correcta", "Sistema")

        Else
            MessageBox.Show("Falló operación", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub

    Private Sub btnBorraOperaciones_Click(sender As Object, e As EventArgs) Handles btnBorraOperaciones.Click
        Dim objGeneral = New clsGeneral

        Dim reply As DialogResult = MessageBox.Show("¿Está seguro que desea borrar todos los datos operacionales ? ", "Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Information)

        If reply = DialogResult.No Then

            Exit Sub
        End If

        ' Runs the same flow as the full wipe but calls limpiaOperaciones. A False result shows
        ' the error icon and message.
        If objGeneral.limpiaOperaciones Then

            MessageBox.Show("Operación correcta", "Sistema")

        Else
            MessageBox.Show("Falló operación", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If
    End Sub
End Class
