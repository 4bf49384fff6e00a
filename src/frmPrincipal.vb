''' <summary>
''' Main window, shown by frmLogin after a good login. Its menu opens every screen; closing it ends
''' the program.
''' </summary>
Public Class frmPrincipal
    Dim objGeneral As New clsGeneral

    Private Sub frmPrincipal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MenuStrip1.Renderer = New ToolStripProfessionalRenderer(New clsCustomColorTable)
        If LOGONEGOCIO <> "" And My.Computer.FileSystem.FileExists(LOGONEGOCIO) Then
            picbLogo.BackgroundImage = System.Drawing.Image.FromFile(LOGONEGOCIO)
        End If
        cargaConfiguracion()
    End Sub

    ''' <summary>
    ''' The settings login leaves unread: currency and tax (configuracion 1), copies on entry and on
    ''' payment (3 and 4, when printing is on), both printers (2 and 5) and the open cash register.
    ''' </summary>
    Public Sub cargaConfiguracion()
        Dim dt As DataTable = objGeneral.datosConfiguracion
        If dt.Rows.Count > 0 Then
            MONEDA = dt.Rows(0).Item("Param1")
            IMPUESTO = dt.Rows(0).Item("Param3")
            SIMBOLOM = dt.Rows(0).Item("SimboloM")
            CANTIMPENTRADA = If(dt.Rows(2).Item("Param3") = "1", dt.Rows(2).Item("Param2"), 0)
            CANTIMPSALIDA = If(dt.Rows(3).Item("Param3") = "1", dt.Rows(3).Item("Param2"), 0)
        End If
        dt = objGeneral.datosConfiguracionImpresora(2)
        If dt.Rows.Count > 0 Then
            NOMBREIMPRESORA1 = dt.Rows(0).Item("Param1")
            ANCHOPAPEL1 = dt.Rows(0).Item("Param2")
            ALTOPAPEL1 = dt.Rows(0).Item("Param3")
        End If
        dt = objGeneral.datosConfiguracionImpresora(5)
        If dt.Rows.Count > 0 Then
            NOMBREIMPRESORA2 = dt.Rows(0).Item("Param1")
            ANCHOPAPEL2 = dt.Rows(0).Item("Param2")
            ALTOPAPEL2 = dt.Rows(0).Item("Param3")
        End If
        dt = objGeneral.cajaAbierta
        If dt.Rows.Count = 1 Then
            CODIGOCAJAOPERACION = dt.Rows(0)("Codigo")
        End If
    End Sub

    Private Sub frmPrincipal_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        frmLogin.Close()
    End Sub

    Private Sub mnuIngresos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuIngresos.Click
        Ingresos.Show()
    End Sub

    Private Sub mnuListaIngresos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuListaIngresos.Click
        frmListaIngresos.Show()
    End Sub

    Private Sub mnuCaja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCaja.Click
        frmCaja.Show()
    End Sub

    Private Sub mnuCasillero_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCasillero.Click
        frmCasillero.Show()
    End Sub

    Private Sub mnuProductos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuProductos.Click
        frmProductos.Show()
    End Sub

    Private Sub mnuContabilizaTrabajo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuContabilizaTrabajo.Click
        frmContabilizaTrabajo.Show()
    End Sub

    Private Sub mnuOperariosBonos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOperariosBonos.Click
        frmOperariosBonos.Show()
    End Sub

    Private Sub mnuPorcentajeBonos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPorcentajeBonos.Click
        frmPorcentajeBonos.Show()
    End Sub

    Private Sub mnuConfiguracion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuConfiguracion.Click
        frmConfiguracion.Show()
    End Sub

    Private Sub mnuImpresora1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuImpresora1.Click
        frmImpresora.Close()
        frmImpresora.lblIDConf.Text = "2"
        frmImpresora.Show()
    End Sub

    Private Sub mnuImpresora2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuImpresora2.Click
        frmImpresora.Close()
        frmImpresora.lblIDConf.Text = "5"
        frmImpresora.Show()
    End Sub

    Private Sub mnuRespaldo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRespaldo.Click
        frmRespaldo.Show()
    End Sub

    Private Sub mnuLimpiarDatos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLimpiarDatos.Click
        LimpiarDatos.Show()
    End Sub

    Private Sub mnuAcercade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAcercade.Click
        frmAcercade.Show()
    End Sub

    ''' <summary>
    ''' Prints on printer 1 (NOMBREIMPRESORA1) or 2, copies times: the order ticket for "PAGO", "ABONO"
    ''' and "PAGO RESTANTE", the garment labels for "FAMILIAS".
    ''' </summary>
    Public Sub imprimir(ByVal impresora As Integer, ByVal idoperacion As String, ByVal frm As Form, ByVal copias As Integer, ByVal concepto As String, ByVal monto As Double, ByVal fecha As String, ByVal hora As String, ByVal imprimeterminos As Boolean)
    End Sub
End Class
