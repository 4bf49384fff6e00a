Public Class frmCambioEstado
    Dim objOrden As New clsOrdenes
    Dim objGeneral As New clsGeneral

    Private Sub frmCambioEstado_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The list fills the order's labels after Show, so Load only fills the states.
        cboEstado.DataSource = objGeneral.listarEstadosOperacion()
        cboEstado.DisplayMember = "Nombre"
        cboEstado.ValueMember = "IDEstado"
    End Sub

    ''' <summary>
    ''' Sets the chosen state (2 Entregado, 4 Listo, as the list maps them). Entregado needs a paid
    ''' order (isOrdenPagada: any payment or deposit recorded), stamps FechaSalida and the delivering
    ''' user and frees the order's lockers; Listo stamps FechaListo.
    ''' </summary>
    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim id As Integer = CInt(lblnrodoc.Text)
        Dim estado As Integer = CInt(cboEstado.SelectedValue)
        If estado = 2 AndAlso Not objOrden.isOrdenPagada(id) Then
            MessageBox.Show("La orden no está pagada, no se puede entregar", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If objOrden.modificaEstadoOperacion(id, estado, If(estado = 2, "getdate()", "NULL"), If(estado = 4, "getdate()", "NULL")) = False Then
            MessageBox.Show("Error interno al modificar estado", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If estado = 2 Then
            objOrden.modificaUsuarioEntregaOperacion(id, IDUSUARIO)
            For Each row As DataRow In objGeneral.getCasillerosOperacion(id).Rows
                objGeneral.cambiaEstadoCasillero(row("IDCasillero"), 1)
            Next
            objGeneral.cambiaEstadoCasilleroOperacion(id, 0)
        End If
        objGeneral.enviaEmailEstadoOrden(cboEstado.Text, id)
        Me.Close()
        If My.Forms.frmListaIngresos.txtidentifica.Text = "" And My.Forms.frmListaIngresos.txtNroDoc.Text = "" And My.Forms.frmListaIngresos.txttelefono.Text = "" Then
            My.Forms.frmListaIngresos.filtrovarios()
        Else
            My.Forms.frmListaIngresos.filtro1dinamic()
        End If
        My.Forms.frmListaIngresos.Focus()
    End Sub
End Class
