''' <summary>
''' Charges an order. The user enters a discount, the cash tendered and, optionally, a partial
''' deposit, then picks one of five payment-method buttons, each of which calls payment with its own
''' code. payment records the charge through clsOrdenes and prints receipts through frmPrincipal
''' unless printing is turned off. It then refreshes an open frmListaIngresos, closes the form and
''' clears Ingresos. The three amount boxes can be filled by typing, by on-screen digit buttons and
''' labels that act on the focused box, or by banknote buttons that add to a running total for the
''' box named by mifocus. TextChanged handlers keep the change, total and remaining labels in step
''' with the input, and the load step closes the form unless exactly one open cash register is
''' found.
''' </summary>
Public Class frmCobrar
    Dim objOrden As New clsOrdenes
    Dim objGeneral As New clsGeneral
    ''' <summary>
    ''' Number of copies for the main receipt; set from CANTIMPSALIDA at load.
    ''' </summary>
    Public cantImp As Integer
    ''' <summary>
    ''' Receipt concept: "PAGO" from load, switched by payment to "ABONO" or "PAGO RESTANTE" before
    ''' printing.
    ''' </summary>
    Public concepto As String
    ''' <summary>
    ''' Passed unchanged as the last argument of every modificaOrdenCobrar call.
    ''' </summary>
    Public fechaPago As String
    ''' <summary>
    ''' Tag of the last amount box that got focus ("DCTO", "PGA" or "ABNO"). Unlike Focused, it
    ''' keeps its value when a button is clicked, so suma and btnBlanco still know which box to act
    ''' on.
    ''' </summary>
    Dim mifocus As String
    ''' <summary>
    ''' Running banknote totals, one per box. suma adds to them and only btnBlanco resets them to 0;
    ''' typing or deleting digits leaves them unchanged.
    ''' </summary>
    Dim conbilledesc As Integer = 0
    Dim conbillepagacon As Integer = 0
    Dim conbilleabono As Integer = 0

    Private Sub frmCobrar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtPagaCon.Text = ""
        lblVuelto.Text = "0"
        txtPagaCon.Focus()
        lblmoneda.Text = SIMBOLOM
        lblmoneda1.Text = SIMBOLOM
        lblmoneda2.Text = SIMBOLOM
        lblmonedasp.Text = SIMBOLOM
        ' The banknote buttons add fixed amounts from 1000 to 20000, so they are hidden unless the
        ' currency symbol is "$".
        If SIMBOLOM <> "$" Then
            btn1mil.Visible = False
            btn2mil.Visible = False
            btn5mil.Visible = False
            btn10mil.Visible = False
            btn20mil.Visible = False
        End If
        cantImp = CANTIMPSALIDA
        concepto = "PAGO"
        Dim dt As New DataTable
        dt = objGeneral.cajaAbierta
        ' cajaAbierta must return exactly one row; zero rows or several rows both show the error
        ' and close the form during load.
        If dt.Rows.Count <> 1 Then
            MessageBox.Show("Para pagar primero debe abrir caja ", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Close()
        End If
    End Sub

    Private Sub txtPagaCon_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If (e.KeyCode = Keys.End) Then
            btnEfectivo.PerformClick()
            e.Handled = True
        End If
    End Sub

    Private Sub txtPagaCon_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If e.KeyChar = Chr(13) Then
            btnEfectivo.Focus()
        End If
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub payment(ByVal mp As Integer)
        Dim porcdcto As Double
        ' An empty or non-numeric discount leaves porcdcto at 0.
        If txtdescuento.Text <> "" Then
            Double.TryParse(txtdescuento.Text, porcdcto)
        End If
        ' Deposit mode: the entered amount is charged, and it may cover the whole balance.
        If CheckBox1.Checked = True Then
            ' Both sides turn commas into dots and parse invariantly, so "4000,5" and "4000.5"
            ' compare alike. An empty amount, or one above the total, is refused with the error
            ' below.
            If txtTotalAbono.Text <> "" AndAlso Double.Parse(txtTotalAbono.Text.Replace(",", "."), Globalization.CultureInfo.InvariantCulture) <= Double.Parse(lblTotalPagar.Text.Replace(",", "."), Globalization.CultureInfo.InvariantCulture) Then
                Dim montoabono As Double
                ' A deposit counts as a full "PAGO" when it leaves nothing remaining or equals the
                ' balance; e.g. total 10000 and deposit 10000 make lblrestante 10000 - 10000 =
                ' "0".
                If lblrestante.Text = "0" And txtTotalAbono.Text <> "" Then
                    concepto = "PAGO"
                    montoabono = txtTotalAbono.Text
                ElseIf txtTotalAbono.Text <> "" And txtTotalAbono.Text = lblsaldo.Text Then
                    concepto = "PAGO"
                    montoabono = txtTotalAbono.Text
                Else
                    concepto = "ABONO"
                    montoabono = txtTotalAbono.Text
                End If


                ' The order update and the deposit record are both written before any printing, so
                ' an exception while printing leaves them already stored.
                objOrden.modificaOrdenCobrar(lblid.Text, porcdcto, lblTotalPagar.Text, mp, concepto, montoabono, fechaPago)
                objOrden.abonoOrden(lblid.Text, montoabono, mp)
                If chknoimprime.Checked = False Then
                    frmPrincipal.imprimir(1, lblid.Text, Me, cantImp, concepto, txtTotalAbono.Text, "", "", False)
                End If

                ' A partial deposit gets an extra print with CANTIMPENTRADA copies and concept
                ' "FAMILIAS"; a deposit that settles the order does not.
                If concepto = "ABONO" Then
                    If chknoimprime.Checked = False Then
                        frmPrincipal.imprimir(1, lblid.Text, Me, CANTIMPENTRADA, "FAMILIAS", 0, "", "", False)
                    End If

                End If
                ' The list is refreshed before closing. Close does not end this method, so
                ' Ingresos.blanqueatodo still runs afterwards.
                actualiza()
                Me.Close()
                Ingresos.blanqueatodo()
            Else
                MessageBox.Show("Error, Faltan datos para abonar", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        ElseIf CheckBox1.Enabled = False Then
            concepto = "PAGO RESTANTE"
            objOrden.modificaOrdenCobrar(lblid.Text, porcdcto, lblTotalPagar.Text, mp, "RESTANTE", 0, fechaPago)
            objOrden.abonoOrden(lblid.Text, lblsaldo.Text, mp)
            If chknoimprime.Checked = False Then
                frmPrincipal.imprimir(1, lblid.Text, Me, cantImp, concepto, lblsaldo.Text, "", "", False)
            End If
            actualiza()
            Me.Close()
            Ingresos.blanqueatodo()
        Else
            ' Full payment: the whole total is charged, and two receipts print, the second with
            ' CANTIMPENTRADA copies.
            objOrden.modificaOrdenCobrar(lblid.Text, porcdcto, lblTotalPagar.Text, mp, "PAGO", 0, fechaPago)
            objOrden.abonoOrden(lblid.Text, lblTotalPagar.Text, mp)
            If chknoimprime.Checked = False Then
                frmPrincipal.imprimir(1, lblid.Text, Me, cantImp, concepto, 0, "", "", False)
                frmPrincipal.imprimir(1, lblid.Text, Me, CANTIMPENTRADA, "FAMILIAS", 0, "", "", False)
            End If

            actualiza()
            Me.Close()
            Ingresos.blanqueatodo()
        End If
    End Sub

    ''' <summary>
    ''' Each method button passes its own code: btnEfectivo 1, btnDebito 2, btnCredito 3, btnCheque
    ''' 4, btntransferencia 5.
    ''' </summary>
    Private Sub btnEfectivo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEfectivo.Click
        payment(1)
    End Sub

    Private Sub btnDebito_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDebito.Click
        payment(2)
    End Sub

    Private Sub btnCredito_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCredito.Click
        payment(3)
    End Sub

    Private Sub txtPagaCon_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPagaCon.GotFocus
        mifocus = "PGA"
    End Sub

    Private Sub txtPagaCon_KeyDown1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPagaCon.KeyDown
        ' Enter only moves focus to the cash button; the payment still needs a click there.
        If (e.KeyCode = Keys.Enter) Then
            btnEfectivo.Focus()
        End If
    End Sub

    Private Sub txtPagaCon_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPagaCon.KeyPress
        ' Keeps digits, ',', '.', '/' and Backspace. '-' lies inside the 44-57 range but is
        ' removed explicitly, and '+' is already outside it; every other key is blanked out.
        If (e.KeyChar < Chr(44) Or e.KeyChar > Chr(57)) And e.KeyChar <> Chr(8) Or e.KeyChar = "-" Or e.KeyChar = "+" Then
            e.KeyChar = ""
        End If
        ' A key equal to CARACTMAL is swapped for CARACTREPL.
        If (e.KeyChar = Chr(CARACTMAL)) Then
            e.KeyChar = Chr(CARACTREPL)
        End If
    End Sub

    Private Sub txtPagaCon_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPagaCon.TextChanged
        Try
            ' Both values parse with the current culture, and change = tendered - total, e.g.
            ' 20000 - 18500 = 1500. A short payment shows a negative change, and unparsable input
            ' shows 0.
            Dim paga As Double = Convert.ToDouble(txtPagaCon.Text)
            Dim total As Double = Convert.ToDouble(lblTotalPagar.Text)
            Me.lblVuelto.Text = dosDecimales(paga - total)
        Catch ex As Exception
            lblVuelto.Text = 0
        End Try
    End Sub

    Private Sub btnCancelar_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub txtdescuento_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtdescuento.GotFocus
        mifocus = "DCTO"
    End Sub

    Private Sub txtdescuento_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtdescuento.TextChanged
        ' "0", an empty or a non-numeric discount restores the undiscounted total.
        Dim porcentaje As Double
        If txtdescuento.Text <> "0" And Double.TryParse(txtdescuento.Text, porcentaje) Then
            ' For example, 10000 with 15% gives 10000 - 1500 = 8500. The pending balance mirrors
            ' the new total, shown with the culture's decimal separator as payment reads it.
            Me.lblTotalPagar.Text = Double.Parse(dosDecimales((Convert.ToDouble(lbltotalsdcto.Text) - (Convert.ToDouble(lbltotalsdcto.Text) * (porcentaje / 100)))), Globalization.CultureInfo.InvariantCulture)
            Me.lblsaldo.Text = lblTotalPagar.Text
        Else
            Me.lblTotalPagar.Text = lbltotalsdcto.Text
            Me.lblsaldo.Text = lbltotalsdcto.Text
        End If
    End Sub

    ''' <summary>
    ''' FormatNumber rounds to two decimals and the result is read back into a Double, which drops
    ''' trailing zeros and group separators. The comma-to-dot swap then forces a dot separator, e.g.
    ''' 12.3456 gives "12.35" and 1500.50 gives "1500.5".
    ''' </summary>
    Function dosDecimales(ByVal numero As Double) As String
        Dim redondeado As Double
        redondeado = FormatNumber(numero, 2)
        Return redondeado.ToString().Replace(",", ".")
    End Function
    ''' <summary>
    ''' Acts only when a frmListaIngresos is open. With all three search boxes empty it reloads
    ''' through filtrovarios; otherwise it repeats the filtered search through filtro1dinamic.
    ''' </summary>
    Private Sub actualiza()
        If Application.OpenForms.OfType(Of frmListaIngresos).Any Then
            If frmListaIngresos.txtidentifica.Text = "" And frmListaIngresos.txtNroDoc.Text = "" And frmListaIngresos.txttelefono.Text = "" Then
                frmListaIngresos.filtrovarios()
            Else
                frmListaIngresos.filtro1dinamic()
            End If

        End If
    End Sub
    ''' <summary>
    ''' Removes the last character from whichever amount box has focus and puts the caret at the
    ''' end. It checks Focused, not mifocus, so it acts only on a box that still holds focus at the
    ''' click. The shorter text raises that box's TextChanged, so the dependent labels recompute.
    ''' </summary>
    Sub borrar()
        If txtdescuento.Focused = True AndAlso txtdescuento.Text.Length > 0 Then
            txtdescuento.Text = txtdescuento.Text.Remove(txtdescuento.Text.Length - 1)
            txtdescuento.SelectionStart = txtdescuento.Text.Length + 1
        End If
        If txtPagaCon.Focused = True AndAlso txtPagaCon.Text.Length > 0 Then
            txtPagaCon.Text = txtPagaCon.Text.Remove(txtPagaCon.Text.Length - 1)
            txtPagaCon.SelectionStart = txtPagaCon.Text.Length + 1
        End If
        If txtTotalAbono.Focused = True AndAlso txtTotalAbono.Text.Length > 0 Then
            txtTotalAbono.Text = txtTotalAbono.Text.Remove(txtTotalAbono.Text.Length - 1)
            txtTotalAbono.SelectionStart = txtTotalAbono.Text.Length + 1
        End If
    End Sub

    ''' <summary>
    ''' Appends the digit to the focused box, e.g. "25" then 0 gives "250". Each append raises that
    ''' box's TextChanged, which updates the change, the total or the remaining amount.
    ''' </summary>
    Sub escribir(ByVal nro As Integer)
        If txtdescuento.Focused = True Then
            txtdescuento.Text = txtdescuento.Text & nro
            txtdescuento.SelectionStart = txtdescuento.Text.Length + 1
        End If
        If txtPagaCon.Focused = True Then
            txtPagaCon.Text = txtPagaCon.Text & nro
            txtPagaCon.SelectionStart = txtPagaCon.Text.Length + 1
        End If
        If txtTotalAbono.Focused = True Then
            txtTotalAbono.Text = txtTotalAbono.Text & nro
            txtTotalAbono.SelectionStart = txtTotalAbono.Text.Length + 1
        End If
    End Sub
    Private Sub btn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1.Click
        escribir(1)
    End Sub
    Private Sub btn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn2.Click
        escribir(2)
    End Sub
    Private Sub btn3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn3.Click
        escribir(3)
    End Sub
    Private Sub btn4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn4.Click
        escribir(4)
    End Sub
    Private Sub btn5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn5.Click
        escribir(5)
    End Sub
    Private Sub btn6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn6.Click
        escribir(6)
    End Sub

    Private Sub btn7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn7.Click
        escribir(7)
    End Sub
    Private Sub btn8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn8.Click
        escribir(8)
    End Sub
    Private Sub btn9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn9.Click
        escribir(9)
    End Sub
    Private Sub btn0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn0.Click
        escribir(0)
    End Sub
    ''' <summary>
    ''' Label2 to Label16 mirror the digit buttons, each writing the same digit, and Label15 deletes
    ''' like btnborrar.
    ''' </summary>
    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
        escribir(1)
    End Sub

    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click
        escribir(2)
    End Sub

    Private Sub Label7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label7.Click
        escribir(3)
    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click
        escribir(4)
    End Sub

    Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.Click
        escribir(5)
    End Sub

    Private Sub Label11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label11.Click
        escribir(6)
    End Sub

    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click
        escribir(7)
    End Sub

    Private Sub Label13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label13.Click
        escribir(8)
    End Sub

    Private Sub Label14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label14.Click
        escribir(9)
    End Sub

    Private Sub Label16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label16.Click
        escribir(0)
    End Sub

    Private Sub Label15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label15.Click
        borrar()
    End Sub

    Private Sub btnborrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnborrar.Click
        borrar()
    End Sub

    ''' <summary>
    ''' Checking enables, clears and focuses the deposit box, which sets mifocus to "ABNO".
    ''' Unchecking disables and clears it, so payment no longer takes the deposit branch.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            txtTotalAbono.Enabled = True
            txtTotalAbono.Text = ""
            txtTotalAbono.Focus()
        Else
            txtTotalAbono.Enabled = False
            txtTotalAbono.Text = ""
        End If
    End Sub

    Private Sub txtTotalAbono_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTotalAbono.GotFocus
        mifocus = "ABNO"
    End Sub

    Private Sub txtTotalAbono_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTotalAbono.KeyPress
        ' Same filter as txtPagaCon, except that '-' is let through.
        If (e.KeyChar < Chr(44) Or e.KeyChar > Chr(57)) And e.KeyChar <> Chr(8) Then
            e.KeyChar = ""
        End If
        If (e.KeyChar = Chr(CARACTMAL)) Then
            e.KeyChar = Chr(CARACTREPL)
        End If
    End Sub

    Private Sub txtTotalAbono_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTotalAbono.TextChanged
        Try
            If txtTotalAbono.Text <> "" Then
                ' Remaining = total - deposit, using implicit current-culture conversion, e.g.
                ' 10000 - 4000 = "6000"; payment treats "0" as a full payment. An empty deposit
                ' clears the label.
                lblrestante.Text = lblTotalPagar.Text - txtTotalAbono.Text
            Else
                lblrestante.Text = ""
            End If
        Catch ex As Exception
            ' A deposit that is no number (",", "-") is set to 0, which raises TextChanged again.
            txtTotalAbono.Text = 0
        End Try
    End Sub

    ''' <summary>
    ''' Clears the box named by mifocus and resets its banknote total, so the next banknote click
    ''' starts from 0.
    ''' </summary>
    Private Sub btnBlanco_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBlanco.Click
        If mifocus = "DCTO" Then
            txtdescuento.Text = ""
            conbilledesc = 0
        End If
        If mifocus = "PGA" Then
            txtPagaCon.Text = ""
            conbillepagacon = 0
        End If
        If mifocus = "ABNO" Then
            txtTotalAbono.Text = ""
            conbilleabono = 0
        End If
    End Sub
    ''' <summary>
    ''' Adds a banknote value to the running total of the box named by mifocus and writes that
    ''' total, replacing any typed text; e.g. 10000, 10000 then 5000 shows 25000. The write raises
    ''' that box's TextChanged.
    ''' </summary>
    Sub suma(ByVal nro As Integer)
        If mifocus = "DCTO" Then
            conbilledesc = conbilledesc + nro
            txtdescuento.Text = conbilledesc
            txtdescuento.SelectionStart = txtdescuento.Text.Length + 1
        End If
        If mifocus = "PGA" Then
            conbillepagacon = conbillepagacon + nro
            txtPagaCon.Text = conbillepagacon
            txtPagaCon.SelectionStart = txtPagaCon.Text.Length + 1
        End If
        If mifocus = "ABNO" Then
            conbilleabono = conbilleabono + nro
            txtTotalAbono.Text = conbilleabono
            txtTotalAbono.SelectionStart = txtTotalAbono.Text.Length + 1
        End If
    End Sub
    Private Sub btn20mil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn20mil.Click
        suma(20000)
    End Sub

    Private Sub btn10mil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn10mil.Click
        suma(10000)
    End Sub

    Private Sub btn5mil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn5mil.Click
        suma(5000)
    End Sub

    Private Sub btn2mil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn2mil.Click
        suma(2000)
    End Sub

    Private Sub btn1mil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1mil.Click
        suma(1000)
    End Sub

    Private Sub btnCheque_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheque.Click
        payment(4)
    End Sub

    Private Sub btntransferencia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btntransferencia.Click
        payment(5)
    End Sub
End Class
