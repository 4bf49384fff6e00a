''' <summary>
''' Saves a new delivery date for the order whose id is in lblId, then closes and refreshes the list
''' on frmListaIngresos.
''' </summary>
Public Class frmCambiarFecha
    Private objOrden As New clsOrdenes
    Private Sub frmCambiarFecha_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        ' lblId must hold an integer text or CInt throws; the date is sent as a "yyyy-MM-dd"
        ' string.
        objOrden.nuevaFechaEntrega(CInt(lblId.Text), dteFecha.Value.ToString("yyyy-MM-dd"))
        Me.Close()
        ' Only when all three search boxes are empty does the list reload through filtrovarios;
        ' any typed value uses filtro1dinamic.
        If My.Forms.frmListaIngresos.txtidentifica.Text = "" And My.Forms.frmListaIngresos.txtNroDoc.Text = "" And My.Forms.frmListaIngresos.txttelefono.Text = "" Then
            My.Forms.frmListaIngresos.filtrovarios()
        Else
            My.Forms.frmListaIngresos.filtro1dinamic()
        End If
        My.Forms.frmListaIngresos.Focus()
    End Sub
End Class
