Public Class frmCantidad
    Private objProductos As New clsProductos

    ''' <summary>
    ''' Ingresos sets these after Show, so nothing here reads them before Aceptar.
    ''' </summary>
    Public frmFrom As Ingresos
    Public mas As Boolean
    Public indexselected As Integer

    ''' <summary>
    ''' Enter in txtCantidad also lands here (AcceptButton). The quantity takes a comma or a point as
    ''' decimal separator: "1,5" and "1.5" both give 1.5.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Dim cantidad As Double
        If Not Double.TryParse(txtCantidad.Text.Replace(",", "."), Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, cantidad) OrElse cantidad <= 0 Then
            MessageBox.Show("Ingrese una cantidad válida", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtCantidad.Focus()
            Return
        End If
        Dim dt As DataTable = objProductos.buscarProductosID(lblidproducto.Text)
        frmFrom.addProd(dt, cantidad, True, mas, indexselected)
        Close()
    End Sub
End Class
