' Holds the order-entry and checkout logic of the Ingresos form. Product lines and category header
' rows live in dgvOrdenes: column 0 is the product id (0 marks a header), 1 is quantity, 3 is
' name, 4 is line total or category name, 5 is the note, 6 is the Nota button and 7 is the group
' id. addProd and btndel keep txtTotal in step with column 4 as lines are added or trimmed.
' Customer fields are filled by phone, name or identification lookups or by a selector form, and
' ingresacliente turns them into a client id. btnIngresar_Click runs validaOrden and opens the
' payment tab, where a method button sets lblmediodepago, which btnIngresarOrden_Click maps to a
' numeric code for payment.
Imports System.Data.SqlServerCe


Partial Public Class Ingresos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Either merges the quantity into an existing line or appends a new one, and rebuilds the
    ''' order total from column 4 while scanning. With mas True only the row at indexselected grows;
    ''' with mas False a row grows when both its product id and its group (column 7) match dt's
    ''' product and grupoActual. A grown line is repriced as its full quantity times the product's
    ''' current Valor: a line of 2 at 1500 plus 1 more becomes 3 × 1500 = 4500.
    ''' </summary>
    Public Sub addProd(ByVal dt As DataTable, ByVal cantidad As Double, ByVal kilo As Boolean, ByVal mas As Boolean, ByVal indexselected As Integer)

        ' After the loop this holds the group of the last grid row; header rows give 0 here since
        ' they store "0" in column 7, and an empty grid leaves it at 0.
        Dim idgrupoProducto As Integer

        Dim idproducto As String = dt.Rows(0).Item("IDProducto")
        Dim nombreproducto As String
        Dim flag As Boolean

        Dim pValor As Double = dt.Rows(0).Item("Valor")
        nombreproducto = dt.Rows(0).Item("Nombre")
        Dim Precio As Double
        Dim TotalSinDescuento As Double
        ' Ends up as the category name of the last header row in the grid, which together with
        ' idgrupoProducto decides whether the new line needs its own header.
        Dim desc As String
        Dim unidadProducto As String = dt.Rows(0).Item("Unidad")
        desc = ""

        ' With an empty grid the loop is skipped, flag stays False and txtTotal is set below from
        ' the new line alone.
        If dgvOrdenes.RowCount > 0 Then


            For i = 0 To dgvOrdenes.Rows.Count - 1
                idgrupoProducto = dgvOrdenes.Item(7, i).Value

                If mas = True And indexselected = i Then

                    dgvOrdenes.Item(1, i).Value = Double.Parse(dgvOrdenes.Item(1, i).Value) + cantidad
                    dt = objProductos.buscarProductosID(dgvOrdenes.Item(0, i).Value)

                    pValor = dt.Rows(0).Item("Valor")


                    Precio = Double.Parse(dgvOrdenes.Item(1, i).Value) * Double.Parse(pValor)

                    dgvOrdenes.Item(4, i).Value = Precio
                    TotalSinDescuento = TotalSinDescuento + Precio
                    flag = True

                ElseIf mas = False And dgvOrdenes.Item(0, i).Value = idproducto And grupoActual = idgrupoProducto Then

                    dgvOrdenes.Item(1, i).Value = Double.Parse(dgvOrdenes.Item(1, i).Value) + cantidad
                    dt = objProductos.buscarProductosID(dgvOrdenes.Item(0, i).Value)


                    pValor = dt.Rows(0).Item("Valor")


                    Precio = Double.Parse(dgvOrdenes.Item(1, i).Value) * Double.Parse(pValor)

                    dgvOrdenes.Item(4, i).Value = Precio
                    TotalSinDescuento = TotalSinDescuento + Precio
                    flag = True


                ElseIf dgvOrdenes.Item(0, i).Value <> 0 Then
                    ' Rows that were not grown keep their stored line total; header rows (id 0)
                    ' are left out so the category name in their column 4 is never added.
                    TotalSinDescuento = TotalSinDescuento + dgvOrdenes.Item(4, i).Value

                End If
                ' Later headers overwrite desc, so it tracks the most recent header rather than
                ' the first.
                If dgvOrdenes.Item(0, i).Value = "0" Then
                    desc = dgvOrdenes.Item(4, i).Value

                End If

            Next

            ' Written before the new-line branch, which overwrites it again with the new line's
            ' price added.
            txtTotal.Text = TotalSinDescuento
        End If

        ' Reached when no existing line matched, including mas True with an indexselected that
        ' matches no row.
        If flag = False Then
            Precio = Double.Parse(pValor * cantidad)

            Dim btnNota As New Button

            btnNota.Text = "Nota"
            btnNota.Name = "cComentario"

            ' A header row goes in when the last header's category differs from nombrecategoria or
            ' the last row belongs to another group. Example: the last row is in group 3 and
            ' grupoActual is 5, so a header is added; adding again in group 3 under the same
            ' category just appends the line.
            If desc <> nombrecategoria Or grupoActual <> idgrupoProducto Then

                ' Header row layout: id 0, empty quantity and name, category name in column 4, "0"
                ' in column 7 and the group in column 8; it is made read-only so it cannot be
                ' edited like a product line.
                dgvOrdenes.Rows.Add(0, "", "", "", nombrecategoria, "", btnNota, "0", grupoActual)
                dgvOrdenes.Rows(dgvOrdenes.Rows.Count - 1).ReadOnly = True
            End If
            ' Product rows store grupoActual in both columns 7 and 8; column 7 is what the loop
            ' compares against grupoActual to find a mergeable line.
            dgvOrdenes.Rows.Add(idproducto, cantidad, unidadProducto, nombreproducto, Precio, "", btnNota, grupoActual, grupoActual)
            txtTotal.Text = TotalSinDescuento + Precio
        End If

    End Sub

    ''' <summary>
    ''' Takes one unit, or the whole remaining fraction, off the selected line and subtracts the
    ''' same amount from txtTotal, removing the line once its quantity reaches zero.
    ''' </summary>
    Private Sub btndel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndel.Click
        Dim montoBaja As Double
        Dim dt As New DataTable

        If dgvOrdenes.CurrentRow Is Nothing Then
            MessageBox.Show("Seleccione Registros")
            Exit Sub
        End If
        Try
            ' Only a row whose id finds a product is trimmed; a row whose lookup returns no rows
            ' goes to the message below instead.
            dt = objProductos.buscarProductosID(dgvOrdenes.Item(0, dgvOrdenes.CurrentRow.Index).Value)
            If dt.Rows.Count > 0 Then


                ' Unit price is recovered as line total / quantity. Example: 4500 / 3 = 1500,
                ' leaving quantity 2 and 3000 on the line. Below one unit (0.5 kg) the rest goes.
                Dim precioUnitario As Double = dgvOrdenes.Item(4, dgvOrdenes.CurrentRow.Index).Value / dgvOrdenes.Item(1, dgvOrdenes.CurrentRow.Index).Value
                Dim baja As Double = Math.Min(1, CDbl(dgvOrdenes.Item(1, dgvOrdenes.CurrentRow.Index).Value))
                montoBaja = precioUnitario * baja
                ' The same montoBaja comes off txtTotal here and off column 4 below, so the total
                ' and the sum of line totals move together.
                txtTotal.Text = Double.Parse(txtTotal.Text) - montoBaja

                dgvOrdenes.Item(1, dgvOrdenes.CurrentRow.Index).Value = dgvOrdenes.Item(1, dgvOrdenes.CurrentRow.Index).Value - baja
                dgvOrdenes.Item(4, dgvOrdenes.CurrentRow.Index).Value = dgvOrdenes.Item(4, dgvOrdenes.CurrentRow.Index).Value - montoBaja
                If dgvOrdenes.Item(1, dgvOrdenes.CurrentRow.Index).Value = 0 Then
                    ' The header row above the removed line stays, even when it no longer has any
                    ' product lines under it.
                    dgvOrdenes.Rows.RemoveAt(dgvOrdenes.CurrentRow.Index)
                End If
            Else
                MessageBox.Show("Selección errónea, borre con x si desea borrar todo")
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Passes the selected line's id, its name from column 3, True and its row index to
    ''' brigAddProd; any exception is shown in a message box rather than thrown.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click

        If dgvOrdenes.CurrentRow Is Nothing Then
            MessageBox.Show("Seleccione Registros")
            Exit Sub
        End If


        Try

            brigAddProd(dgvOrdenes.Item(0, dgvOrdenes.CurrentRow.Index).Value, dgvOrdenes.Item(3, dgvOrdenes.CurrentRow.Index).Value, True, dgvOrdenes.CurrentRow.Index)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        blanqueatodo()
    End Sub

    ''' <summary>
    ''' Resets only the item grid and the customer fields; payment labels and the selected tab are
    ''' left as they are.
    ''' </summary>
    Public Sub blanqueatodo()
        dgvOrdenes.Rows.Clear()
        txtTotal.Text = ""
        txtNombre.Text = ""
        txtIdentificacion.Text = ""
        txtDireccion.Text = ""
        txtTelefono.Text = ""
        txtComentario.Text = ""
        txtTicket.Text = ""
    End Sub

    ''' <summary>
    ''' validaOrden also finds or creates the client as a side effect. On success the current total
    ''' is copied into the payment labels, with the balance starting equal to the total, the item
    ''' panel is locked and the payment tab (index 1) is shown.
    ''' </summary>
    Private Sub btnIngresar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIngresar.Click
        If validaOrden() Then
            lblid.Text = -11
            lblTotalPagar.Text = txtTotal.Text
            lbltotalsdcto.Text = txtTotal.Text
            lblcliente.Text = txtNombre.Text
            lblsaldo.Text = txtTotal.Text
            PanelPago.Enabled = True
            PanelIngresoPrendas.Enabled = False
            TabControl1.SelectedIndex = 1
            concepto = "PAGO"
            txtTotalAbono.Enabled = False
            txtPagaCon.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Returns 0 when txtNombre is empty, otherwise the id of the first client matching phone and
    ''' name. When none matches it inserts one from the form fields and queries again to read the
    ''' new id, so the id comes from the store rather than from the insert call. emailcliente is
    ''' reset first and then taken from the Identificacion column of the matched row.
    ''' </summary>
    Private Function ingresacliente() As Integer
        Dim idcliente As Integer = 0
        emailcliente = ""
        If txtNombre.Text <> "" Then

            Dim dtcli As New DataTable
            dtcli = objClientes.buscaClientexTelefonoynombre(txtTelefono.Text, txtNombre.Text)

            If dtcli.Rows.Count > 0 Then
                idcliente = dtcli.Rows(0).Item("IDCliente")
                emailcliente = dtcli.Rows(0).Item("Identificacion")
            Else
                Dim ncliente As New clsClientes
                ncliente.nombre = txtNombre.Text
                ncliente.telefono = txtTelefono.Text
                ncliente.run = txtIdentificacion.Text
                ncliente.direccion = txtDireccion.Text


                ' validaOrden and ingresaorden both call ingresacliente, so the lookup before this
                ' insert is what lets a later call reuse a client created by an earlier one.
                objClientes.insertarCliente(ncliente)
                dtcli = objClientes.buscaClientexTelefonoynombre(txtTelefono.Text, txtNombre.Text)
                If dtcli.Rows.Count > 0 Then
                    idcliente = dtcli.Rows(0).Item("IDCliente")
                    emailcliente = dtcli.Rows(0).Item("Identificacion")

                End If
            End If

        End If
        Return idcliente
    End Function

    ''' <summary>
    ''' Needs at least one grid row (a lone header row counts) and a client id above 0, then exactly
    ''' one row from cajaAbierta; zero or several rows both stop the order.
    ''' </summary>
    Function validaOrden() As Boolean
        Dim idcliente As Integer
        idcliente = ingresacliente()

        If dgvOrdenes.Rows.Count > 0 And idcliente > 0 Then
            Dim dtcaja As New DataTable
            dtcaja = objGeneral.cajaAbierta
            If dtcaja.Rows.Count <> 1 Then
                MessageBox.Show("Para continuar debe abrir caja primero", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Return False

            End If
            Return True

        Else
            MessageBox.Show("Faltan valores, cliente o items de pago", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Return False

        End If
    End Function
    ''' <summary>
    ''' Repeats the client step, then inserts the order with the current txtTotal text, ticket,
    ''' comment and delivery date. Returns what insertaOperacionPrenda gave, or 0 when the checks
    ''' fail; a result not above 0 also shows a retry message.
    ''' </summary>
    Function ingresaorden() As Integer
        Dim idcliente As Integer
        idcliente = ingresacliente()
        Dim IDOrden As Integer
        If dgvOrdenes.Rows.Count > 0 And idcliente > 0 Then

            ' The text "NULL" is passed as the address value, not Nothing.
            Dim Domicilio As String = "NULL"

            ' The delivery date is sent as text on a 24-hour clock with seconds.
            Dim FechaEntrega As String = dteFechaEntrega.Value.ToString("yyyy-MM-dd HH:mm:ss")
            IDOrden = objOrden.insertaOperacionPrenda(idcliente, ModuleGeneral.IDUSUARIO, txtTotal.Text, txtTicket.Text, 0, 0, Domicilio, FechaEntrega, txtComentario.Text, Me)
            If IDOrden > 0 Then
            Else
                MessageBox.Show("Vuelva a intentarlo mas tarde,no se ha podido insertar", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Stop)

            End If

        Else
            MessageBox.Show("Faltan valores, cliente o items de pago", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Stop)


        End If
        Return IDOrden
    End Function

    ''' <summary>
    ''' Keeps one customer selector per Ingresos form by naming it after this form plus "Cli"; an
    ''' existing one is brought forward, otherwise a new one is created with frmFrom pointing back
    ''' here. An exception from the lookup is treated as no form found.
    ''' </summary>
    Private Sub btnBuscarIdentificacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarIdentificacion.Click
        Dim NameofForm As Form
        Try
            NameofForm = FormFunctions.GetFormByName(Me.Name & "Cli")
        Catch ex As Exception
            NameofForm = Nothing
        End Try
        If IsDBNull(NameofForm) Or IsNothing(NameofForm) Then

            Dim newform As New frmSeleccionaCliente
            newform.Name = Me.Name & "Cli"
            newform.frmFrom = Me
            newform.Show()
            newform.Focus()
        Else
            NameofForm.Show()
            NameofForm.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same single-selector logic as btnBuscarIdentificacion_Click.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim NameofForm As Form
        Try
            NameofForm = FormFunctions.GetFormByName(Me.Name & "Cli")
        Catch ex As Exception
            NameofForm = Nothing
        End Try
        If IsDBNull(NameofForm) Or IsNothing(NameofForm) Then
            Dim newform As New frmSeleccionaCliente
            newform.Name = Me.Name & "Cli"
            newform.frmFrom = Me
            newform.Show()
            newform.Focus()
        Else
            NameofForm.Show()
            NameofForm.Focus()
        End If
    End Sub

    ''' <summary>
    ''' On Enter, looks the client up by identification and fills phone, name and address from the
    ''' first match; no match leaves the fields untouched.
    ''' </summary>
    Private Sub txtIdentificacion_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        If e.KeyChar = Chr(13) Then
            Dim dt As New DataTable

            If txtIdentificacion.Text <> "" Then
                dt = objClientes.buscaClientexIdentifica(txtIdentificacion.Text)
                If dt.Rows.Count > 0 Then
                    txtTelefono.Text = dt.Rows(0).Item("Telefono")
                    txtNombre.Text = dt.Rows(0).Item("Nombre")
                    txtDireccion.Text = dt.Rows(0).Item("Direccion")

                End If
            Else
                MessageBox.Show("Ingrese identificación a buscar")
            End If

        End If
    End Sub

    Private Sub txtIdentificacion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' And binds tighter than Or, so the test keeps Enter, backspace and the characters from ',' to
    ''' '9' except '-', that is digits plus ',', '.' and '/'; any other key is blanked. Key presses
    ''' on btnBuscarTelefono go through the same filter.
    ''' </summary>
    Private Sub txtTelefono_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles btnBuscarTelefono.KeyPress, txtTelefono.KeyPress
        'Restriccion para que sean aceptados solo los numeros
        If ((e.KeyChar < ","c Or e.KeyChar > "9"c) And Not e.KeyChar = Chr(8) _
                        Or e.KeyChar = "-" Or e.KeyChar = "+") And Not e.KeyChar = Chr(13) Then
            e.KeyChar = ""
        End If
        ' On Enter the first client with that phone fills the other fields; with several matches
        ' the user is told the count, and with none, focus moves to identification for a fresh
        ' entry.
        If e.KeyChar = Chr(13) Then
            Dim dtcli As New DataTable

            If txtTelefono.Text <> "" Then
                dtcli = objClientes.buscaClientexTelefono(txtTelefono.Text)

                If dtcli.Rows.Count > 0 Then
                    txtIdentificacion.Text = dtcli.Rows(0).Item("Identificacion")
                    txtNombre.Text = dtcli.Rows(0).Item("Nombre")
                    txtDireccion.Text = dtcli.Rows(0).Item("Direccion")
                    If dtcli.Rows.Count > 1 Then
                        MessageBox.Show("Se encontraron " & dtcli.Rows.Count & " registros con este teléfono , se seleccionó el primero, si desea seleccionar otro, haga la busqueda manual ")
                    End If
                Else

                    txtIdentificacion.Focus()

                End If

            Else
                MessageBox.Show("Ingrese teléfono a buscar")
            End If
        End If
    End Sub

    Private Sub txtTelefono_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTelefono.TextChanged

    End Sub

    ''' <summary>
    ''' Same lookup flow as the phone handler, keyed on name; the stored name replaces the typed
    ''' one, and no match sends focus to the phone box next.
    ''' </summary>
    Private Sub txtNombre_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles btnBuscarpornombre.KeyPress, txtNombre.KeyPress
        If e.KeyChar = Chr(13) Then
            Dim dtcli As New DataTable

            If txtNombre.Text <> "" Then
                dtcli = objClientes.buscaClientexNombre(txtNombre.Text)

                If dtcli.Rows.Count > 0 Then
                    txtIdentificacion.Text = dtcli.Rows(0).Item("Identificacion")
                    txtNombre.Text = dtcli.Rows(0).Item("Nombre")
                    txtDireccion.Text = dtcli.Rows(0).Item("Direccion")
                    txtTelefono.Text = dtcli.Rows(0).Item("Telefono")
                    If dtcli.Rows.Count > 1 Then
                        MessageBox.Show("Se encontraron " & dtcli.Rows.Count & " registros con este nombre , se seleccionó el primero, si desea seleccionar otro, haga la busqueda manual ")
                    End If
                Else

                    txtTelefono.Focus()

                End If

            Else
                MessageBox.Show("Ingrese teléfono a buscar")
            End If
        End If

    End Sub
    Private Sub txtNombre_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

    End Sub

    Private Sub txtNombre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged

    End Sub



    Private Sub Panel3_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    Private Sub TabControlFamilia_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtTotal_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

    End Sub

    Private Sub txtTotal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnNuevoCliente_Click(sender As System.Object, e As System.EventArgs)
        ' Close followed by Show on the default instance reopens frmListaIngresos.
        frmListaIngresos.Close()
        frmListaIngresos.Show()
    End Sub

    ''' <summary>
    ''' Column 6 holds the Nota buttons. The note form gets the current row's index, its name from
    ''' column 3 and its existing note from column 5, and frmFrom = Me links it back to this form;
    ''' any error while opening is ignored.
    ''' </summary>
    Private Sub dgvOrdenes_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvOrdenes.CellContentClick
        Dim indexcol As Integer = e.ColumnIndex 'index of button column 
        Dim indexrow As Integer = e.RowIndex

        If indexcol = 6 Then

            Try


                Dim frm As New frmComentarioPrenda
                frm.Show()
                frm.lblidx.Text = dgvOrdenes.CurrentRow.Index
                frm.lblServicio.Text = dgvOrdenes.Item(3, dgvOrdenes.CurrentRow.Index).Value
                frm.txtComentario.Text = dgvOrdenes.Item(5, dgvOrdenes.CurrentRow.Index).Value
                frm.frmFrom = Me
                frm.Focus()

            Catch ex As Exception

            End Try


        End If
    End Sub

    Private Sub pnlProd_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    ''' <summary>
    ''' Custom painting for header rows (id 0) in columns 1 to 4: each cell is filled and given only
    ''' top and bottom grid lines, so the four cells read as one band. Column 4 draws the category
    ''' name starting at half the cell's X, so a cell at X = 300 puts the text at 150. e.Handled
    ''' stops the default painting. Column headers (RowIndex -1) and product rows are painted
    ''' normally.
    ''' </summary>
    Private Sub dgvOrdenes_CellPainting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles dgvOrdenes.CellPainting
        If (((e.ColumnIndex = 1) Or (e.ColumnIndex = 2) _
          Or (e.ColumnIndex = 3) Or (e.ColumnIndex = 4)) _
         And Not IsDBNull(dgvOrdenes) _
         And Not e.RowIndex = -1) Then
            If dgvOrdenes.Item(0, e.RowIndex).Value = 0 Then
            Else
                Exit Sub
            End If


            Using gridBrush As New System.Drawing.SolidBrush(Me.dgvOrdenes.GridColor)
                Using backColorBrush As New System.Drawing.SolidBrush(e.CellStyle.BackColor)
                    Using gridLinePen As New System.Drawing.Pen(gridBrush)

                        ' Erase the cell.
                        e.Graphics.FillRectangle(backColorBrush, e.CellBounds)

                        e.Graphics.DrawLine(gridLinePen, e.CellBounds.Left, _
                        e.CellBounds.Bottom - 1, e.CellBounds.Right - 1, _
                        e.CellBounds.Bottom - 1)
                        e.Graphics.DrawLine(gridLinePen, e.CellBounds.Left, _
                e.CellBounds.Top, e.CellBounds.Right - 1, _
                e.CellBounds.Top)
                        If e.ColumnIndex = 1 Then
                        End If
                        If e.ColumnIndex = 4 Then
                            e.Graphics.DrawString(e.Value, e.CellStyle.Font, _
              System.Drawing.Brushes.SaddleBrown, e.CellBounds.X - e.CellBounds.X / 2, _
              e.CellBounds.Y + 5)

                        End If

                        e.Handled = True
                    End Using
                End Using
            End Using
        End If
    End Sub

    Private Sub btnBuscarpornombre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarpornombre.Click
        Dim NameofForm As Form
        Try
            NameofForm = FormFunctions.GetFormByName(Me.Name & "Cli")
        Catch ex As Exception
            NameofForm = Nothing
        End Try
        If IsDBNull(NameofForm) Or IsNothing(NameofForm) Then

            Dim newform As New frmSeleccionaCliente
            newform.Name = Me.Name & "Cli"
            newform.frmFrom = Me
            newform.Show()
            newform.Focus()
        Else
            NameofForm.Show()
            NameofForm.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Cash is the only method that enables the change keypad; the other four disable it and clear
    ''' txtPagaCon. The chosen button turns yellow and the rest transparent, and its text becomes
    ''' lblmediodepago.
    ''' </summary>
    Private Sub btnEfectivo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEfectivo.Click

        lblmediodepago.Text = btnEfectivo.Text


        activaVuelto()
        btnEfectivo.BackColor = Color.Yellow
        btnCredito.BackColor = Color.Transparent
        btnDebito.BackColor = Color.Transparent
        btnCheque.BackColor = Color.Transparent
        btntransferencia.BackColor = Color.Transparent
    End Sub

    ''' <summary>
    ''' Card, cheque and transfer handlers follow this same pattern, differing only in which button
    ''' is highlighted.
    ''' </summary>
    Private Sub btnCredito_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCredito.Click

        lblmediodepago.Text = btnCredito.Text

        desactivaVuelto()
        btnEfectivo.BackColor = Color.Transparent
        btnCredito.BackColor = Color.Yellow
        btnDebito.BackColor = Color.Transparent
        btnCheque.BackColor = Color.Transparent
        btntransferencia.BackColor = Color.Transparent
    End Sub

    Private Sub btnDebito_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDebito.Click
        lblmediodepago.Text = btnDebito.Text
        desactivaVuelto()
        btnEfectivo.BackColor = Color.Transparent
        btnCredito.BackColor = Color.Transparent
        btnDebito.BackColor = Color.Yellow
        btnCheque.BackColor = Color.Transparent
        btntransferencia.BackColor = Color.Transparent
    End Sub

    Private Sub btnCheque_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheque.Click
        lblmediodepago.Text = btnCheque.Text
        desactivaVuelto()
        btnEfectivo.BackColor = Color.Transparent
        btnCredito.BackColor = Color.Transparent
        btnDebito.BackColor = Color.Transparent
        btnCheque.BackColor = Color.Yellow
        btntransferencia.BackColor = Color.Transparent
    End Sub

    Private Sub btntransferencia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btntransferencia.Click
        lblmediodepago.Text = btntransferencia.Text
        desactivaVuelto()
        btnEfectivo.BackColor = Color.Transparent
        btnCredito.BackColor = Color.Transparent
        btnDebito.BackColor = Color.Transparent
        btnCheque.BackColor = Color.Transparent
        btntransferencia.BackColor = Color.Yellow
    End Sub

    ''' <summary>
    ''' Enables the change keypad and puts the cursor in the amount-paid box.
    ''' </summary>
    Public Sub activaVuelto()
        pnlTouchVuelto.Enabled = True
        txtPagaCon.Focus()
    End Sub

    Public Sub desactivaVuelto()
        pnlTouchVuelto.Enabled = False
        ' Clearing this drops any cash amount typed before switching away from Efectivo.
        txtPagaCon.Text = ""
    End Sub

    ''' <summary>
    ''' Zeroes the discount, paid, deposit, change and remaining fields and returns to the item tab,
    ''' undoing the panel switch made by btnIngresar_Click.
    ''' </summary>
    Private Sub btnAtras_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAtras.Click
        txtdescuento.Text = 0
        txtPagaCon.Text = 0
        txtTotalAbono.Text = 0
        lblVuelto.Text = 0
        lblrestante.Text = 0
        PanelPago.Enabled = False
        PanelIngresoPrendas.Enabled = True
        TabControl1.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Maps lblmediodepago, copied from the method button's text, to the code passed to payment:
    ''' Efectivo 1, Tarjeta Débito 2, Tarjeta Crédito 3, Cheque 4, Transferencia 5. The literals
    ''' must match the button texts exactly, or no branch runs and payment is not called.
    ''' </summary>
    Private Sub btnIngresarOrden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIngresarOrden.Click

        ' The form stays disabled while payment runs and is re-enabled afterwards whichever branch
        ' was taken.
        Me.Enabled = False
        If lblmediodepago.Text <> "" Then
            If lblmediodepago.Text = "Efectivo" Then
                payment(1, Me)
            ElseIf lblmediodepago.Text = "Tarjeta Crédito" Then
                payment(3, Me)
            ElseIf lblmediodepago.Text = "Tarjeta Débito" Then
                payment(2, Me)
            ElseIf lblmediodepago.Text = "Cheque" Then
                payment(4, Me)
            ElseIf lblmediodepago.Text = "Transferencia" Then
                payment(5, Me)
            End If

        Else
            MessageBox.Show("Seleccione medio de pago")

        End If
        Me.Enabled = True

        Me.Show()
        Me.Focus()
        ' Focus returns to the customer name, ready for the next order.
        txtNombre.Focus()

    End Sub

End Class
