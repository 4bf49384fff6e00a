' Runs the payment step of the intake form: it stores the order, records its charge and payment,
' prints tickets, and can also email the customer and send the order to a remote service. Amounts
' come from text boxes filled by keyboard, on-screen digit buttons or bill buttons. mifocus keeps
' the box that last got focus, and the bill and clear buttons act on that box; the digit and
' delete buttons act on whichever box has focus at that moment. Totals flow from lbltotalsdcto
' through the discount into lblTotalPagar and lblsaldo, and from there into the change and
' remaining-balance labels. Remote sending builds JSON from the stored order and its payments,
' encodes it in Base64 and hands it to a background thread.
Imports System.Data.SqlServerCe

Partial Public Class Ingresos
    Inherits Form


    ''' <summary>
    ''' mp is the payment method id, passed unchanged to modificaOrdenCobrar and abonoOrden; myform
    ''' is passed to every print call.
    ''' </summary>
    Private Sub payment(ByVal mp As Integer, ByVal myform As Form)
        Dim descuento As Double
        If txtdescuento.Text <> "" Then
            ' TryParse uses the current culture, and a failed parse leaves the discount at 0.
            Double.TryParse(Me.txtdescuento.Text, descuento)
        End If
        Dim imprimeterminos As Boolean
        If chkImpTerminos.Checked = True Then
            imprimeterminos = True
        End If
        ' Each branch that pays inserts the order first and keeps its id in lblid; every later
        ' save, print, send and email call reads the id from that label. A deposit is checked
        ' before the order is stored, so a refused one stores nothing.
        If CheckBox1.Checked = True Then

            If txtTotalAbono.Text <> "" Then
                ' Both amounts have their commas turned into dots and are parsed with the
                ' invariant culture, so "1500,5" reads as 1500.5 on any machine. A deposit text
                ' that is not a number throws here.
                If (Double.Parse(txtTotalAbono.Text.Replace(",", "."), Globalization.CultureInfo.InvariantCulture)) <= (Double.Parse(Me.lblTotalPagar.Text.Replace(",", "."), Globalization.CultureInfo.InvariantCulture)) Then
                    Dim montoabono As Double

                    ' The concept is chosen by text comparison. Total 1000 and deposit 1000 give
                    ' lblrestante "0", so the concept is PAGO. A deposit of 400 gives "600", so it
                    ' is ABONO. A deposit text that equals the balance text also counts as PAGO.
                    If lblrestante.Text = "0" And txtTotalAbono.Text <> "" Then
                        concepto = "PAGO"
                        ' The text is converted to Double by VB's implicit conversion, which uses
                        ' the current culture.
                        montoabono = txtTotalAbono.Text
                    ElseIf txtTotalAbono.Text <> "" And txtTotalAbono.Text = lblsaldo.Text Then
                        concepto = "PAGO"
                        montoabono = txtTotalAbono.Text
                    Else
                        concepto = "ABONO"
                        montoabono = txtTotalAbono.Text
                    End If

                    ' ingresaorden returns "0" when it stores nothing. Returning at that point
                    ' leaves every field filled in, so the user can try again.
                    lblid.Text = ingresaorden()
                    If lblid.Text = "0" Then Return

                    objOrden.modificaOrdenCobrar(lblid.Text, descuento, Me.lblTotalPagar.Text, mp, concepto, montoabono)
                    objOrden.abonoOrden(lblid.Text, montoabono, mp)
                    frmPrincipal.imprimir(1, lblid.Text, myform, cantImp, concepto, txtTotalAbono.Text, "", "", imprimeterminos)

                    ' In the deposit branch the "FAMILIAS" label prints only when the concept is
                    ' ABONO and the label checkbox is ticked.
                    If concepto = "ABONO" Then
                        If chkImprimeEtiqueta.Checked Then
                            frmPrincipal.imprimir(1, lblid.Text, myform, CANTIMPENTRADA, "FAMILIAS", 0, "", "", False)
                        End If
                    End If

                    finingresabien()

                Else
                    MessageBox.Show("Error, El abono no puede ser mayor al total", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            Else
                MessageBox.Show("Error, Faltan datos para abonar", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

        Else

            ' Full payment: the whole lblTotalPagar is charged and recorded as one payment. In
            ' this branch the order can also be sent remotely and emailed.
            concepto = "PAGO"
            lblid.Text = ingresaorden()
            If lblid.Text = "0" Then Return
            objOrden.modificaOrdenCobrar(lblid.Text, descuento, Double.Parse(lblTotalPagar.Text.Replace(",", "."), Globalization.CultureInfo.InvariantCulture), mp, "PAGO", 0)
            objOrden.abonoOrden(lblid.Text, Double.Parse(lblTotalPagar.Text.Replace(",", "."), Globalization.CultureInfo.InvariantCulture), mp)
            ' This comes after the order and its payment are saved because callSendData reads both
            ' back from the database.
            If SENDREMOTE Then
                callSendData(lblid.Text)
            End If
            frmPrincipal.imprimir(1, lblid.Text, myform, cantImp, concepto, 0, "", "", imprimeterminos)

            If chkImprimeEtiqueta.Checked Then
                frmPrincipal.imprimir(1, lblid.Text, myform, CANTIMPENTRADA, "FAMILIAS", 0, "", "", False)
            End If

            If chkEnviaEmail.Checked Then
                Dim cod_output As String = ""
                ' Both the subject and the body carry the order id; the message goes to
                ' emailcliente.
                objGeneral.sendEmail(SERVERSMPT, Val(PORTEMAIL), ENCRIPTEMAIL, EMAILUSER, CONTRAUSER, "Orden de trabajo Nº " + lblid.Text, "Saludos", emailcliente, "Adjuntamos orden generada Nº " + lblid.Text, "", "", cod_output)
            End If

            finingresabien()

        End If

    End Sub

    ''' <summary>
    ''' Resets the form after a successful entry. Unchecking CheckBox1 fires its CheckedChanged
    ''' handler, which also clears and disables the deposit box. The payment panel is then locked
    ''' and the user is sent back to item entry on the first tab.
    ''' </summary>
    Private Sub finingresabien()
        blanqueatodo()
        reiniciavalorespago()
        CheckBox1.Checked = False
        Me.PanelPago.Enabled = False
        Me.PanelIngresoPrendas.Enabled = True
        Me.TabControl1.SelectedIndex = 0
        MessageBox.Show("Ingreso correcto", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub


    ''' <summary>
    ''' Reads the order with its detail rows and its payment rows, turns them into JSON, and encodes
    ''' that in Base64 before starting serv.Send on a new thread with a ParamsRemote argument. The
    ''' method returns at once without waiting for the send, and each call replaces the shared
    ''' thread field.
    ''' </summary>
    Private Sub callSendData(ByVal idorden As String)
        Dim dt As New DataTable
        Dim dtpago As New DataTable
        dt = objOrden.getIngresoYDetallexId(idorden)
        dtpago = objOrden.getMediosPagoOrdenTable(idorden)
        Dim jsonstring As String
        jsonstring = getDataJson(dt, dtpago)
        thread = New System.Threading.Thread(AddressOf serv.Send)
        Dim dataorder As ParamsRemote
        dataorder = New ParamsRemote
        dataorder.value = EncodeStrToBase64(jsonstring)
        thread.Start(dataorder)
    End Sub


    ''' <summary>
    ''' Header fields come from the first row, so dt must hold at least one row; every row of dt
    ''' also becomes one entry in "detalle". Numeric fields are written without quotes, so those
    ''' columns must hold numbers; the typed texts (ticket, comments) are escaped.
    ''' </summary>
    Private Function getDataJson(ByVal dt As DataTable, ByVal pagoorden As DataTable) As String
        ' numreg counts the entries written so far, so a comma goes between entries but not after
        ' the last one. With three detail rows, commas follow the first and the second.
        Dim numreg As Integer = 0
        Dim jsonstring As String = ""
        jsonstring = jsonstring + "{"
        ' Dates and other quoted fields are written with their current-culture text inside quotes;
        ' only TICKET and comentario go through the serializer.
        jsonstring += """rut_suc"":" & """" & RUTREMOTE & """" & ",""IDOperacion"":" & dt.Rows(0).Item("IDOperacion") & ",""IDUsuario"":" & dt.Rows(0).Item("IDUsuario") & ","
        jsonstring += """IDCliente"":" & dt.Rows(0).Item("IDCliente") & ",""IDEstado"":" & dt.Rows(0).Item("IDEstado") & ",""CodigoCaja"":" & dt.Rows(0).Item("CodigoCaja") & ","
        jsonstring += """TICKET"":" & JsonHelper.JsonSerializer(dt.Rows(0).Item("TICKET") & "") & ",""Total"":" & getValueDecimalSeparator(dt.Rows(0).Item("Total")) & ",""Abono"":" & getValueDecimalSeparator(dt.Rows(0).Item("Abono")) & ","
        jsonstring += """Saldo"":" & getValueDecimalSeparator(dt.Rows(0).Item("Saldo")) & ",""FechaOperacion"":" & """" & dt.Rows(0).Item("FechaOperacion") & """" & ",""TotalSDcto"":" & getValueDecimalSeparator(dt.Rows(0).Item("TotalSDcto")) & ","
        jsonstring += """Descuento"":" & getValueDecimalSeparator(dt.Rows(0).Item("Descuento")) & ",""IDMedioPago"":" & dt.Rows(0).Item("IDMedioPago") & ",""FechaPago"":" & """" & dt.Rows(0).Item("FechaPago") & """" & ","
        jsonstring += """FechaSalida"":" & """" & dt.Rows(0).Item("FechaSalida") & """" & ",""TICKET2"":" & """" & dt.Rows(0).Item("TICKET2") & """" & ",""FechaEntrega"":" & """" & dt.Rows(0).Item("FechaEntrega") & """" & ","
        jsonstring += """comentario"":" & JsonHelper.JsonSerializer(dt.Rows(0).Item("comentario") & "") & ",""FechaListo"":" & """" & dt.Rows(0).Item("FechaListo") & """" & ","

        jsonstring += """detalle"":["
        For Each f As DataRow In dt.Rows
            numreg = numreg + 1
            jsonstring += "{"
            ' Only the fields that pass through getValueDecimalSeparator have a comma turned into
            ' a dot. IDs and Cantidad are written as their plain string form.
            jsonstring += """IDProducto"":" & f("IDProducto") & ",""Cantidad"":" & f("Cantidad") & ","
            jsonstring += """Subtotal"":" & getValueDecimalSeparator(f("Subtotal")) & ",""Unidad"":" & """" & f("Unidad") & """" & ","
            jsonstring += """Comentario"":" & JsonHelper.JsonSerializer(f("comentariolinea") & "") & ",""Grupo"":" & """" & f("Grupo") & """"
            jsonstring += "}"
            If numreg <> dt.Rows.Count Then
                jsonstring += ","
            End If
        Next
        jsonstring += "],"
        numreg = 0
        jsonstring += """pagos"":["
        For Each p As DataRow In pagoorden.Rows
            numreg = numreg + 1
            jsonstring += "{"
            jsonstring += """ID"":" & p("ID") & ",""CodigoCaja"":" & p("CodigoCaja") & ","
            ' In the payment entries IDMedioPago is written as a quoted string, while in the
            ' header it is a bare value.
            jsonstring += """IDOperacion"":" & p("IDOperacion") & ",""IDMedioPago"":" & """" & p("IDMedioPago") & """" & ","
            jsonstring += """FechaOperacion"":" & """" & p("FechaOperacion") & """" & ",""Monto"":" & getValueDecimalSeparator(p("Monto"))
            jsonstring += "}"
            If numreg <> pagoorden.Rows.Count Then
                jsonstring += ","
            End If
        Next

        jsonstring += "]"
        jsonstring += "}"
        Return jsonstring
    End Function

    ''' <summary>
    ''' Formats the Double with the current culture and then turns its comma into a dot. For
    ''' example, 1234.5 on a comma-decimal machine gives "1234,5", which becomes "1234.5". Default
    ''' ToString adds no group separators, so only the decimal comma is affected.
    ''' </summary>
    Private Function getValueDecimalSeparator(ByVal value As Double)
        Return value.ToString.Replace(",", ".")
    End Function

    ''' <summary>
    ''' Serializes any table as a list with one dictionary per row, keyed by trimmed column names.
    ''' Two columns whose names match after trimming make Dictionary.Add throw.
    ''' </summary>
    Private Function getDataJson2(ByVal dt As DataTable) As String

        Dim results As New List(Of Dictionary(Of String, Object))()
        Dim row As Dictionary(Of String, Object) = Nothing
        For Each tableRow As DataRow In dt.Rows
            row = New Dictionary(Of String, Object)()
            For Each col As DataColumn In dt.Columns
                row.Add(col.ColumnName.Trim(), tableRow(col))
            Next
            results.Add(row)
        Next
        Return JsonHelper.JsonSerializer(Of List(Of Dictionary(Of String, Object)))(results)

    End Function


    ''' <summary>
    ''' Reverses EncodeStrToBase64 by reading the Base64 text back as UTF-8 bytes. Input that is not
    ''' valid Base64 throws a FormatException.
    ''' </summary>
    Shared Function DecodeBase64ToString(ByVal valor As String) As String
        Dim toByte() As Byte
        toByte = Convert.FromBase64String(valor)
        Return System.Text.Encoding.UTF8.GetString(toByte)
    End Function

    ''' <summary>
    ''' Encodes the text as UTF-8 bytes and then as Base64.
    ''' </summary>
    Shared Function EncodeStrToBase64(ByVal valor As String) As String
        Dim bytes() As Byte
        bytes = System.Text.Encoding.UTF8.GetBytes(valor)
        Return Convert.ToBase64String(bytes)
    End Function

    ''' <summary>
    ''' FormatNumber rounds the value to two decimals and returns text, which is converted back to
    ''' Double. For example, 10 - 7.256 = 2.744 gives 2.74.
    ''' </summary>
    Public Function dosDecimales(ByVal numero As Double) As Double
        Return FormatNumber(numero, 2)
    End Function

    Private Sub txtPagaCon_GotFocus(sender As Object, e As EventArgs) Handles txtPagaCon.GotFocus
        ' "PGA" marks the paid-amount box as the target for btnBlanco and suma.
        Me.mifocus = "PGA"
    End Sub

    Private Sub txtPagaCon_KeyDown1(sender As Object, e As KeyEventArgs) Handles txtPagaCon.KeyDown
        ' Enter moves focus to the cash button instead of adding a line.
        If e.KeyCode = Keys.Enter Then
            btnEfectivo.Focus()
        End If
    End Sub

    Private Sub txtPagaCon_KeyPress1(sender As Object, e As KeyPressEventArgs) Handles txtPagaCon.KeyPress
        ' And binds tighter than Or. Keys from ',' through '9' (comma, minus, period, slash and
        ' digits) are let through, along with backspace, and then minus and plus are blanked as
        ' well.
        If (e.KeyChar < ","c Or e.KeyChar > "9"c) _
                And Not (e.KeyChar = Chr(Keys.Back)) _
            Or e.KeyChar = "-" Or e.KeyChar = "+" Then
            e.KeyChar = ""
        End If
        ' A configured character is swapped for another before it reaches the box.
        If (e.KeyChar = Chr(CARACTMAL)) Then
            e.KeyChar = Chr(CARACTREPL)
        End If

    End Sub

    Private Sub txtPagaCon_TextChanged_1(sender As Object, e As EventArgs) Handles txtPagaCon.TextChanged
        calculaVuelto()
    End Sub

    ''' <summary>
    ''' Change is the paid amount minus the total, rounded to two decimals. For example, paying 500
    ''' on an 800 total shows -300. If either value fails to convert, such as an empty box, the
    ''' label shows 0.
    ''' </summary>
    Public Sub calculaVuelto()

        Try
            Dim pagacon As Double = Convert.ToDouble(txtPagaCon.Text)
            Dim cuentatotal As Double = Convert.ToDouble(lblTotalPagar.Text.Replace(",", "."))
            Me.lblVuelto.Text = dosDecimales(pagacon - cuentatotal)
        Catch ex As Exception
            Me.lblVuelto.Text = 0
        End Try

    End Sub

    Private Sub txtdescuento_GotFocus(sender As Object, e As EventArgs) Handles txtdescuento.GotFocus
        Me.mifocus = "DCTO"
    End Sub

    Private Sub txtdescuento_TextChanged(sender As Object, e As EventArgs) Handles txtdescuento.TextChanged
        Dim porcentaje As Double
        If txtdescuento.Text <> "0" And Double.TryParse(txtdescuento.Text, porcentaje) Then
            ' The discount is a percentage of the undiscounted total. For example, 2000 with 15
            ' gives 2000 - 300 = 1700, and the balance follows the new total.
            lblTotalPagar.Text = dosDecimales(Convert.ToDouble(lbltotalsdcto.Text) - Convert.ToDouble(lbltotalsdcto.Text) * (porcentaje / 100))
            lblsaldo.Text = lblTotalPagar.Text
        Else
            ' An empty, "0" or non-numeric discount restores the undiscounted total.
            lblTotalPagar.Text = lbltotalsdcto.Text
            lblsaldo.Text = lbltotalsdcto.Text
        End If
        ' The change is recalculated because the total it depends on may have changed.
        calculaVuelto()
    End Sub

    ''' <summary>
    ''' Acts as a backspace for whichever amount box has focus by dropping its last character. A
    ''' SelectionStart past the end is clamped, so the caret stays at the end. Changing Text fires
    ''' that box's TextChanged handler, so the totals update.
    ''' </summary>
    Public Sub borrar()

        If txtdescuento.Focused = True Then

            If txtdescuento.Text <> "" Then
                txtdescuento.Text = Me.txtdescuento.Text.Remove(Me.txtdescuento.Text.Length - 1)
                Me.txtdescuento.SelectionStart = Me.txtdescuento.Text.Length + 1
            End If

        End If

        If txtPagaCon.Focused = True Then
            If txtPagaCon.Text <> "" Then
                txtPagaCon.Text = Me.txtPagaCon.Text.Remove(Me.txtPagaCon.Text.Length - 1)
                Me.txtPagaCon.SelectionStart = Me.txtPagaCon.Text.Length + 1
            End If
        End If


        If txtTotalAbono.Focused = True Then
            If txtTotalAbono.Text <> "" Then
                txtTotalAbono.Text = Me.txtTotalAbono.Text.Remove(Me.txtTotalAbono.Text.Length - 1)
                Me.txtTotalAbono.SelectionStart = Me.txtTotalAbono.Text.Length + 1
            End If

        End If

    End Sub
    ''' <summary>
    ''' Appends the digit to whichever amount box has focus, with the caret at the end. If none of
    ''' the three has focus, nothing happens.
    ''' </summary>
    Public Sub escribir(ByVal nro As Integer)

        If txtdescuento.Focused = True Then

            Me.txtdescuento.Text = Me.txtdescuento.Text & nro
            Me.txtdescuento.SelectionStart = Me.txtdescuento.Text.Length + 1

        End If

        If txtPagaCon.Focused = True Then
            Me.txtPagaCon.Text = Me.txtPagaCon.Text & nro
            Me.txtPagaCon.SelectionStart = Me.txtPagaCon.Text.Length + 1

        End If

        If txtTotalAbono.Focused = True Then
            Me.txtTotalAbono.Text = Me.txtTotalAbono.Text & nro
            Me.txtTotalAbono.SelectionStart = Me.txtTotalAbono.Text.Length + 1
        End If

    End Sub
    Private Sub btn1_Click(sender As Object, e As EventArgs) Handles btn1.Click
        ' The digit buttons and the digit labels both route to escribir, so either set can be
        ' used.
        Me.escribir(1)
    End Sub

    Private Sub btn2_Click(sender As Object, e As EventArgs) Handles btn2.Click
        Me.escribir(2)
    End Sub

    Private Sub btn3_Click(sender As Object, e As EventArgs) Handles btn3.Click
        Me.escribir(3)
    End Sub

    Private Sub btn4_Click(sender As Object, e As EventArgs) Handles btn4.Click
        Me.escribir(4)
    End Sub

    Private Sub btn5_Click(sender As Object, e As EventArgs) Handles btn5.Click
        Me.escribir(5)
    End Sub

    Private Sub btn6_Click(sender As Object, e As EventArgs) Handles btn6.Click
        Me.escribir(6)
    End Sub

    Private Sub btn7_Click(sender As Object, e As EventArgs) Handles btn7.Click
        Me.escribir(7)
    End Sub

    Private Sub btn8_Click(sender As Object, e As EventArgs) Handles btn8.Click
        Me.escribir(8)
    End Sub

    Private Sub btn9_Click(sender As Object, e As EventArgs) Handles btn9.Click
        Me.escribir(9)
    End Sub

    Private Sub btn0_Click(sender As Object, e As EventArgs) Handles btn0.Click
        Me.escribir(0)
    End Sub

    Private Sub lblnro1_Click(sender As Object, e As EventArgs) Handles lblnro1.Click
        Me.escribir(1)
    End Sub

    Private Sub lblnro2_Click(sender As Object, e As EventArgs) Handles lblnro2.Click
        Me.escribir(2)
    End Sub

    Private Sub lblnro3_Click(sender As Object, e As EventArgs) Handles lblnro3.Click
        Me.escribir(3)
    End Sub

    Private Sub lblnro4_Click(sender As Object, e As EventArgs) Handles lblnro4.Click
        Me.escribir(4)
    End Sub

    Private Sub lblnro5_Click(sender As Object, e As EventArgs) Handles lblnro5.Click
        Me.escribir(5)
    End Sub

    Private Sub lblnro6_Click(sender As Object, e As EventArgs) Handles lblnro6.Click
        Me.escribir(6)
    End Sub

    Private Sub lblnro7_Click(sender As Object, e As EventArgs) Handles lblnro7.Click
        Me.escribir(7)
    End Sub

    Private Sub lblnro8_Click(sender As Object, e As EventArgs) Handles lblnro8.Click
        Me.escribir(8)
    End Sub

    Private Sub lblnro9_Click(sender As Object, e As EventArgs) Handles lblnro9.Click
        Me.escribir(9)

    End Sub

    Private Sub lblnrocero_Click(sender As Object, e As EventArgs) Handles lblnrocero.Click
        Me.escribir(0)
    End Sub

    Private Sub lblnroborrar_Click(sender As Object, e As EventArgs) Handles lblnroborrar.Click
        ' The delete label and the delete button both route to borrar.
        Me.borrar()
    End Sub

    Private Sub btnborrar_Click(sender As Object, e As EventArgs) Handles btnborrar.Click
        Me.borrar()
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        ' Checking the box turns on deposit mode: the amount box is emptied, enabled and focused.
        ' Unchecking it empties and disables the box.
        If CheckBox1.Checked = True Then
            Me.txtTotalAbono.Enabled = True
            Me.txtTotalAbono.Text = ""
            Me.txtTotalAbono.Focus()
        Else
            Me.txtTotalAbono.Enabled = False
            Me.txtTotalAbono.Text = ""
        End If

    End Sub

    Private Sub txtTotalAbono_GotFocus(sender As Object, e As EventArgs) Handles txtTotalAbono.GotFocus
        ' "ABNO" marks the deposit box as the target for btnBlanco and suma.
        Me.mifocus = "ABNO"
    End Sub

    Private Sub txtTotalAbono_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTotalAbono.KeyPress
        ' The same range filter as the paid-amount box, except that minus is not blanked here.
        If (e.KeyChar < ","c Or e.KeyChar > "9"c) _
               And Not (e.KeyChar = Chr(Keys.Back)) Then
            e.KeyChar = ""
        End If
        If (e.KeyChar = Chr(CARACTMAL)) Then
            e.KeyChar = Chr(CARACTREPL)
        End If
    End Sub

    Private Sub txtTotalAbono_TextChanged(sender As Object, e As EventArgs) Handles txtTotalAbono.TextChanged
        Try
            If txtTotalAbono.Text <> "" Then
                ' Remaining = total - deposit. For example, 1000 - 400 shows 600, and an empty box
                ' clears the label.
                Me.lblrestante.Text = CDbl(Me.lblTotalPagar.Text) - CDbl(Me.txtTotalAbono.Text)
            Else
                Me.lblrestante.Text = ""
            End If

        Catch ex As Exception
            ' Any failed conversion resets the box to 0. Setting the text re-enters this handler,
            ' which computes total - 0, and the next line writes the same result again.
            Me.txtTotalAbono.Text = 0
            Me.lblrestante.Text = CDbl(Me.lblTotalPagar.Text) - CDbl(Me.txtTotalAbono.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the box named by mifocus and resets its bill accumulator, so the next bill counts
    ''' from zero.
    ''' </summary>
    Private Sub btnBlanco_Click(sender As Object, e As EventArgs) Handles btnBlanco.Click
        If Me.mifocus = "DCTO" Then
            Me.txtdescuento.Text = ""
            conbilledesc = 0
            Me.txtdescuento.Focus()
        End If
        If Me.mifocus = "PGA" Then
            Me.txtPagaCon.Text = ""
            conbillepagacon = 0
            Me.txtPagaCon.Focus()
        End If
        If Me.mifocus = "ABNO" Then
            Me.txtTotalAbono.Text = ""
            conbilleabono = 0
            Me.txtTotalAbono.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Each bill press adds its value to the running total kept for the target box and replaces the
    ''' box text with that total. For example, 1000 and then 500 shows 1500. Typed digits do not
    ''' change the running total, so a bill pressed after typing counts from the running total, not
    ''' from what is in the box.
    ''' </summary>
    Public Sub suma(ByVal nro As Integer)
        If Me.mifocus = "DCTO" Then
            conbilledesc = conbilledesc + nro
            Me.txtdescuento.Text = conbilledesc
            Me.txtdescuento.SelectionStart = Me.txtdescuento.Text.Length + 1
        End If
        If Me.mifocus = "PGA" Then
            conbillepagacon = conbillepagacon + nro
            Me.txtPagaCon.Text = conbillepagacon
            Me.txtPagaCon.SelectionStart = Me.txtPagaCon.Text.Length + 1
        End If
        If Me.mifocus = "ABNO" Then
            conbilleabono = conbilleabono + nro
            Me.txtTotalAbono.Text = conbilleabono
            Me.txtTotalAbono.SelectionStart = Me.txtTotalAbono.Text.Length + 1
        End If
    End Sub
End Class
