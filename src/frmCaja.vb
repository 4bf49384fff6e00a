''' <summary>
''' Runs one cash-register session. On load, it asks clsGeneral for open registers. If exactly one
''' exists, it stores that register's code in the shared CODIGOCAJAOPERACION and enables the
''' deposit, withdrawal and close buttons; otherwise only the open button is enabled. Each
''' successful open, deposit or withdrawal reloads the grid through actualizaGrilla, which
''' recomputes the sales and balance labels. Closing sends those label texts to cierraCaja, so the
''' labels must have been refreshed first. The button handlers treat a grid with rows as the sign
''' that a register is open.
''' </summary>
Public Class frmCaja
    Private objGeneral As New clsGeneral

    Private Sub frmCaja_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim dtblAux As New DataTable
        dtblAux = objGeneral.cajaAbierta
        ' Zero open rows and several open rows both count as no open register.
        If dtblAux.Rows.Count <> 1 Then
            btnCerrarCaja.Enabled = False
            btnIngresar.Enabled = False
            btnRetirar.Enabled = False
            btnAbrirCaja.Enabled = True

        Else
            CODIGOCAJAOPERACION = dtblAux.Rows(0).Item("Codigo")
            btnIngresar.Enabled = True
            btnRetirar.Enabled = True
            btnCerrarCaja.Enabled = True
            btnAbrirCaja.Enabled = False
        End If
        actualizaGrilla()
        Ingresos.Close()
    End Sub
    ''' <summary>
    ''' Rebinds the grid to the open register's movements and sums Total by Item. The five payment
    ''' types count as sales, INGRESO and PAGO FIADO count as income, and RETIRO counts as
    ''' withdrawals; any other Item is ignored. For example, Efectivo 1000, INGRESO 200 and RETIRO
    ''' 300 give ventas 1000 and total 900.
    ''' </summary>
    Sub actualizaGrilla()
        Dim dtblAux As DataTable
        Dim totalVentas As Double
        Dim totalRetiros As Double
        Dim totalIngresos As Double



        dtblAux = objGeneral.listaCajaAbierta
        dgvCaja.DataSource = dtblAux
        dgvCaja.Refresh()
        totalVentas = 0
        totalRetiros = 0
        totalIngresos = 0

        For Each rowAux As DataRow In dtblAux.Rows
            If rowAux("Item") = "Efectivo" Or rowAux("Item") = "Tarjeta Débito" Or rowAux("Item") = "Tarjeta Crédito" Or rowAux("Item") = "Cheque" Or rowAux("Item") = "Transferencia" Then
                totalVentas = totalVentas + rowAux("Total")
            ElseIf rowAux("Item") = "INGRESO" Then
                totalIngresos = totalIngresos + rowAux("Total")
            ElseIf rowAux("Item") = "PAGO FIADO" Then
                totalIngresos = totalIngresos + rowAux("Total")
            ElseIf rowAux("Item") = "RETIRO" Then
                totalRetiros = totalRetiros + rowAux("Total")

            End If
        Next

        ' The column indexes assume the list query returns at least four columns in a fixed order.
        dgvCaja.Columns.Item(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvCaja.Columns.Item(2).Width = 200
        dgvCaja.Columns.Item(3).Width = 200
        lblTotal.Text = (totalVentas + totalIngresos) - totalRetiros
        lblVentas.Text = totalVentas

    End Sub


    Private Sub btnIngresar_Click(sender As Object, e As EventArgs) Handles btnIngresar.Click

        ' An empty grid is taken to mean no register is open.
        If dgvCaja.RowCount < 1 Then
            MessageBox.Show("Falta abrir caja", "Sistema")
            Exit Sub

        End If

        ' A non-numeric amount is ignored without any message.
        If IsNumeric(txtDinero.Text) Then
            ' No cancels the deposit.
            If MessageBox.Show("Esta seguro que deseas ingresar " & SIMBOLOM & " " & txtDinero.Text & " ?", "Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.No Then Exit Sub
            ' The totals are refreshed and the inputs cleared only when clsGeneral reports
            ' success.
            If (objGeneral.ingresaDineroCaja(CDbl(txtDinero.Text), txtComentario.Text)) Then
                MessageBox.Show("Ingreso correcto", "Sistema")
                actualizaGrilla()
                limpia()
            Else
                MessageBox.Show("Falló Ingreso", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Stop)

            End If
        End If

    End Sub

    Private Sub btnRetirar_Click(sender As Object, e As EventArgs) Handles btnRetirar.Click
        ' Unlike a deposit, this returns without telling the user.
        If dgvCaja.RowCount < 1 Then
            Exit Sub

        End If

        If IsNumeric(txtDinero.Text) Then
            If MessageBox.Show("Esta seguro que deseas retirar " & txtDinero.Text & "  pesos ?", "Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.No Then Exit Sub
            If (objGeneral.retiraDineroCaja(CDbl(txtDinero.Text), txtComentario.Text)) Then
                MessageBox.Show("Salida correcta", "Sistema")
                actualizaGrilla()
                limpia()
            Else
                MessageBox.Show("Falló Descuento", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Stop)

            End If
        End If

    End Sub

    Private Sub btnCerrarCaja_Click(sender As Object, e As EventArgs) Handles btnCerrarCaja.Click
        If dgvCaja.RowCount < 1 Then
            MessageBox.Show("La caja no esta abierta", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Exit Sub

        End If
        If MessageBox.Show("Esta seguro que deseas cerrar caja  ?", "Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.No Then Exit Sub
        ' The closing figures come from the label texts, so they reflect the last actualizaGrilla
        ' run rather than a fresh recount.
        If (objGeneral.cierraCaja(lblTotal.Text, lblVentas.Text, txtComentario.Text, "getdate()", "")) Then
            MessageBox.Show("Cierre correcto", "Sistema")
            Me.Close()
        Else
            MessageBox.Show("Falló Cierre", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Stop)

        End If
    End Sub



    Private Sub txtDinero_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDinero.KeyPress

        ' Enter moves focus to the comment box. The keystroke itself is then discarded by the next
        ' check, because Chr(13) is below Chr(44).
        If e.KeyChar = Chr(13) Then
            txtComentario.Focus()
        End If

        ' Allows only characters from comma to 9 (comma, hyphen, period, slash and digits) plus
        ' backspace. Any other key is set to Chr(0), which cancels the keystroke.
        If (e.KeyChar < Chr(44) Or e.KeyChar > Chr(57)) And Not (e.KeyChar = Chr(8)) Then
            e.KeyChar = Chr(0)
        End If

        ' This runs after the filter, so CARACTMAL is replaced only if it lies within the allowed
        ' range.
        If e.KeyChar = Chr(CARACTMAL) Then
            e.KeyChar = Chr(CARACTREPL)
        End If

    End Sub

    Private Sub txtDinero_TextChanged(sender As Object, e As EventArgs) Handles txtDinero.TextChanged

    End Sub

    Private Sub btnAbrirCaja_Click(sender As Object, e As EventArgs) Handles btnAbrirCaja.Click
        ' The code is fetched before abreCaja runs, and it stays assigned even if opening fails.
        CODIGOCAJAOPERACION = objGeneral.getUltimoIDCajaOperacion()
        If objGeneral.abreCaja("getdate()", "") Then
            actualizaGrilla()
            btnCerrarCaja.Enabled = True
            btnAbrirCaja.Enabled = False
            btnIngresar.Enabled = True
            btnRetirar.Enabled = True
            limpia()
        Else
            MessageBox.Show("Error al abrir caja", "Error")
        End If
    End Sub

    ''' <summary>
    ''' Called only after a successful operation, so a failed attempt leaves the amount and comment
    ''' for the user to retry.
    ''' </summary>
    Sub limpia()
        txtDinero.Text = ""
        txtComentario.Text = ""
    End Sub
End Class
