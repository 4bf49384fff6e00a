''' <summary>
''' Copies the selected income row from frmListaIngresos and the date picked in dtFecha into
''' frmCobrar, then closes itself and passes focus to frmCobrar.
''' </summary>
Public Class frmPagarFecha

    Private Sub btnPagar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPagar.Click
        ' frmCobrar is closed and shown again before any field is filled, so the values set below
        ' go onto the form that ends up displayed.
        frmCobrar.Close()
        frmCobrar.Show()
        ' Needs a selected row in dgvIngresos; columns 0, 6, 4, 5 and 8 as its Pagar reads them.
        frmCobrar.lblid.Text = frmListaIngresos.dgvIngresos.Item(0, frmListaIngresos.dgvIngresos.CurrentRow.Index).Value
        frmCobrar.lblTotalPagar.Text = frmListaIngresos.dgvIngresos.Item(6, frmListaIngresos.dgvIngresos.CurrentRow.Index).Value
        frmCobrar.lbltotalsdcto.Text = frmListaIngresos.dgvIngresos.Item(4, frmListaIngresos.dgvIngresos.CurrentRow.Index).Value
        frmCobrar.txtdescuento.Text = frmListaIngresos.dgvIngresos.Item(5, frmListaIngresos.dgvIngresos.CurrentRow.Index).Value
        ' The discount comes from the row and is locked so it cannot be changed there.
        frmCobrar.txtdescuento.Enabled = False
        frmCobrar.lblcliente.Text = frmListaIngresos.dgvIngresos.Item(8, frmListaIngresos.dgvIngresos.CurrentRow.Index).Value
        ' Kept as a year-first, 24-hour text value, which frmCobrar holds as the payment date.
        frmCobrar.fechaPago = dtFecha.Value.ToString("yyyy-MM-dd HH:mm:ss")

        Me.Close()
        frmCobrar.Focus()
    End Sub
End Class
