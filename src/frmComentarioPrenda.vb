Public Class frmComentarioPrenda
    ''' <summary>
    ''' Ingresos sets this and the labels after Show.
    ''' </summary>
    Public frmFrom As Ingresos

    ''' <summary>
    ''' Writes the note into column 5 (cComentario) of the row lblidx names.
    ''' </summary>
    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        frmFrom.dgvOrdenes.Item(5, CInt(lblidx.Text)).Value = txtComentario.Text
        Close()
    End Sub
End Class
