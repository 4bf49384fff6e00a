Imports System.Threading
Imports Microsoft.Office.Interop
Public Class frmListaIngresos
    ''' <summary>
    ''' Order data access object. All order queries, detail lookups and deletions on this form go
    ''' through it.
    ''' </summary>
    Dim objOrden As New clsOrdenes
    Dim objOperarios As New clsOperarios
    ''' <summary>
    ''' Holds the table that dataGrilla last bound to dgvIngresos, or an empty table when a search
    ''' returned no rows. The Excel and PDF export methods replace it with their own query result,
    ''' so after an export it may no longer match the grid.
    ''' </summary>
    Private dataExport As New DataTable
    ''' <summary>
    ''' callSendData assigns a new Thread to this field on each remote send, so it refers to the
    ''' most recent send.
    ''' </summary>
    Dim thread As New Thread(AddressOf callSendData)
    ''' <summary>
    ''' Its sendDataEx method is the entry point of the background thread that callSendData starts
    ''' with the Base64 payload.
    ''' </summary>
    Dim serv As New NService
    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub
    Private Sub dteFechaHasta_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles dteFechaHasta.KeyPress

        ' Chr(13) is the Enter key. Pressing Enter in the end-date picker reruns the combined
        ' date, state and user search, as the other Enter handlers that call filtrovarios do.
        If e.KeyChar = Chr(13) Then

            filtrovarios()
        End If
    End Sub
    Private Sub frmListaIngresos_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        GC.Collect()
    End Sub
    Private Sub frmListaIngresos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Normal
        ' While cargando is True, dgvIngresos_SelectionChanged returns at once. Binding the first
        ' result set therefore does not trigger a detail query. The flag is reset after loading
        ' finishes.
        cargando = True
        dteFechaDesde.Value = Now
        dteFechaHasta.Value = Now
        ' The selected text is passed as the date-type argument of getIngresosFiltro2. This sets
        ' which date the initial search uses.
        cbotpofecha.SelectedItem = "Fecha compromiso Entrega"
        ' The context menu is attached in code, so each of its items works on
        ' dgvIngresos.CurrentRow and checks that it exists first.
        dgvIngresos.ContextMenuStrip = ContextMenuStrip1
        filtrovarios()
        ' For any IDPERFIL other than 1, both delete buttons are disabled. The context menu
        ' actions stay available.
        If IDPERFIL <> 1 Then
            btnEliminaDetalle.Enabled = False
            btnEliminarIngreso.Enabled = False
        End If
        cargando = False
    End Sub
    Private Sub txtNroDoc_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtNroDoc.KeyPress
        If e.KeyChar = Chr(13) Then
            ' Clearing the other three single-field boxes first means filtro1dinamic later finds
            ' only this box filled, so it repeats the same kind of search.
            limpiafiltro1("txtNroDoc")
            filtro1("op.IDOperacion")
        End If
    End Sub
    Public Sub inicio()
        Dim fgi As String = dteFechaDesde.Value.ToString("dd-MM-yyyy")
        Dim ffi As String = dteFechaHasta.Value.ToString("dd-MM-yyyy")
        If fgi = "07-07-2014" Or ffi = "07-07-2014" Then
        End If
    End Sub
    Public Sub dataGrilla(ByVal data As DataTable)
        Dim total As Double = 0
        ' The grid is bound before any checks, so an empty result also clears the visible list.
        ' The column settings below run only when there are rows.
        dgvIngresos.DataSource = data
        dgvIngresos.Refresh()
        ' The column indices below assume the layout returned by getIngresosFiltro2 and
        ' getIngresosFiltrocampo. A result with fewer than 15 columns would make Columns(14)
        ' throw.
        If data.Rows.Count() > 0 Then
            dataExport = data
            dgvIngresos.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            dgvIngresos.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            dgvIngresos.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            dgvIngresos.Columns(0).Width = 40
            dgvIngresos.Columns(1).Width = 15
            dgvIngresos.Columns(3).Width = 60
            dgvIngresos.Columns(4).Width = 60
            dgvIngresos.Columns(5).Width = 40
            dgvIngresos.Columns(6).Width = 60
            dgvIngresos.Columns(7).Width = 40
            dgvIngresos.Columns(8).Width = 40
            dgvIngresos.Columns(9).Width = 40
            dgvIngresos.Columns(10).Width = 40
            dgvIngresos.Columns(11).Width = 60
            dgvIngresos.Columns(12).Width = 50
            dgvIngresos.Columns(13).Width = 50
            dgvIngresos.Columns(14).Width = 50
            
            If data.Rows.Count() > 0 Then
                ' Compute sums the column named "Total" over all rows with no filter. For example,
                ' rows with totals 1500 and 2500 give 4000, and the label then shows SIMBOLOM
                ' followed by " 4000".
                total = data.Compute("SUM(Total)", "")
            Else
                lblTotalvendido.Text = SIMBOLOM & " " & 0
            End If
        Else
            ' When the search returns nothing, the detail grid is emptied too. Otherwise it would
            ' keep showing the lines of an order that is no longer listed. dataExport is emptied
            ' as well.
            Dim dtAux As New DataTable
            dgvDetalleIngresos.DataSource = dtAux
            dgvDetalleIngresos.Refresh()
            dataExport = dtAux
        End If
        ' Runs in both branches and overwrites any earlier label text, so an empty result shows
        ' SIMBOLOM followed by 0.
        lblTotalvendido.Text = SIMBOLOM & " " & total
    End Sub
    Private Sub txtticket_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtTicket.KeyPress
        If e.KeyChar = Chr(13) Then
            ' Same pattern as the document-number box: keep only this box's text, then search by
            ' ticket.
            limpiafiltro1("txtTicket")
            filtro1("op.TICKET")
        End If
    End Sub
    Private Sub txtticket_TextChanged(sender As System.Object, e As System.EventArgs)

    End Sub
    Private Sub txtidentifica_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtidentifica.KeyPress
        If e.KeyChar = Chr(13) Then
            ' filtro1 maps the key "cli.Rut" to a partial LIKE match on cli.Nombre, so this box
            ' searches by client name.
            limpiafiltro1("txtidentifica")
            filtro1("cli.Rut")
        End If
    End Sub
    Private Sub txtidentifica_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtidentifica.TextChanged

    End Sub
    Private Sub txttelefono_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txttelefono.KeyPress
        If e.KeyChar = Chr(13) Then
            limpiafiltro1("txttelefono")
            ' The phone search in filtro1 uses equality, so the typed text must match the stored
            ' phone exactly.
            filtro1("cli.Telefono")
        End If
    End Sub
    Private Sub txttelefono_TextChanged(sender As System.Object, e As System.EventArgs) Handles txttelefono.TextChanged

    End Sub

    Public Sub filtrovarios()
        inicio()
        Dim dtDatos As New DataTable
        ' The range runs from midnight of the start day to the last second of the end day. With
        ' both pickers on the same day, the whole day is included.
        Dim fgi As String = dteFechaDesde.Value.ToString("yyyy-MM-dd 00:00:00")
        Dim fff As String = dteFechaHasta.Value.ToString("yyyy-MM-dd 23:59:59")
        ' Maps the state combo text to a code from 1 to 6. Any other selection, including none,
        ' leaves estado at 0, and that value is passed on as is. The three export methods repeat
        ' this mapping, so a change to the state labels must be made in every copy.
        Dim estado As Integer
        If cboEstado.SelectedItem = "Recibido" Then
            estado = 1
        ElseIf cboEstado.SelectedItem = "Entregado" Then
            estado = 2
        ElseIf cboEstado.SelectedItem = "Rechazado" Then
            estado = 3
        ElseIf cboEstado.SelectedItem = "Listo" Then
            estado = 4
        ElseIf cboEstado.SelectedItem = "Vencidos" Then
            estado = 5
        ElseIf cboEstado.SelectedItem = "Por Vencer" Then
            estado = 6

        End If
        ' The user text box and the date-type label are passed through unchanged.
        dtDatos = objOrden.getIngresosFiltro2(estado, txtusuario.Text, fgi, fff, cbotpofecha.SelectedItem)
        dataGrilla(dtDatos)
    End Sub
    Private Sub cboEstado_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cboEstado.KeyPress

        If e.KeyChar = Chr(13) Then
            ' Enter in the state combo reruns the combined search with the newly chosen state.
            filtrovarios()
        End If
    End Sub
    Private Sub txtusuario_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtusuario.KeyPress

        If e.KeyChar = Chr(13) Then
            ' Enter in the user box reruns the combined search, using the box text as the user
            ' argument.
            filtrovarios()
        End If
    End Sub
    Private Sub dteFechaDesde_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles dteFechaDesde.KeyPress
        If e.KeyChar = Chr(13) Then
            ' Enter in the start-date picker reruns the combined search.
            filtrovarios()
        End If
    End Sub
    Private Sub dgvIngresos_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgvIngresos.CellFormatting
        ' CellFormatting fires for every painted cell, so the column name is tested first. Only
        ' the "Estado" and "FechaEntrega" columns get colors.
        If dgvIngresos.Columns(e.ColumnIndex).Name = "Estado" Then


            If Not (e.Value Is Nothing) And Not IsDBNull(e.Value) Then
                Dim value As String = e.Value.ToString()
                ' "Listo" cells get a yellow background and "Entregado" cells light green. Any
                ' other state keeps the default style.
                If value = "Listo" Then
                    e.CellStyle.BackColor = Color.Yellow
                ElseIf value = "Entregado" Then
                    e.CellStyle.BackColor = Color.LightGreen
                End If


            End If
        ElseIf dgvIngresos.Columns(e.ColumnIndex).Name = "FechaEntrega" Then
            If Not (e.Value Is Nothing) And Not IsDBNull(e.Value) Then
                ' DateDiff with "d" counts day boundaries from the due date to now. A date due
                ' yesterday gives 1 and turns light blue. Two or more days past gives 2 or more
                ' and turns hot pink. Today or a future date gives 0 or less and keeps the default
                ' color.
                Dim dias As Integer = DateDiff("d", e.Value, Now)

                If dias = 1 Then
                    e.CellStyle.BackColor = Color.LightBlue
                ElseIf dias > 1 Then
                    e.CellStyle.BackColor = Color.HotPink
                End If


            End If
        End If
    End Sub
    ''' <summary>
    ''' Set only during frmListaIngresos_Load. It keeps dgvIngresos_SelectionChanged from loading
    ''' details while the grid is first filled.
    ''' </summary>
    Dim cargando As Boolean
    Private Sub dgvIngresos_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvIngresos.SelectionChanged
        ' CurrentRow is Nothing when the grid is empty or is being rebound, so there is no order
        ' ID to read.
        If dgvIngresos.CurrentRow Is Nothing Then
            Exit Sub
        End If
        If cargando Then
            Exit Sub
        End If
        ' Column 0 holds the operation ID. It is converted to Integer and used to load that
        ' order's lines into the lower grid.
        Dim ID As Integer = dgvIngresos.Item(0, dgvIngresos.CurrentRow.Index).Value
        cargaDetalle(ID)
    End Sub
    ''' <summary>
    ''' Builds the lower grid from getIngresosDetalle. Each time the Grupo value changes from the
    ''' previous row, a header row is inserted holding the subcategory and the group comment. The
    ''' item row follows. Header row positions are recorded so they can be colored after binding.
    ''' </summary>
    Public Sub cargaDetalle(idorden)
        Try
            Dim dtIngresos, dtFinal As New DataTable
            Dim operario, detalle As String
            dtIngresos = objOrden.getIngresosDetalle(idorden)
            dtFinal.Columns.Add("Familia", GetType(String))
            dtFinal.Columns.Add("Producto/Servicio", GetType(String))
            dtFinal.Columns.Add("Comentario", GetType(String))
            dtFinal.Columns.Add("Cantidad", GetType(String))
            dtFinal.Columns.Add("Unidad", GetType(String))
            dtFinal.Columns.Add("Subtotal", GetType(String))
            dtFinal.Columns.Add("Operario", GetType(String))
            dtFinal.Columns.Add("Casillero", GetType(String))
            dtFinal.Columns.Add("IDOperacion", GetType(String))
            dtFinal.Columns.Add("IDProducto", GetType(String))
            dtFinal.Columns.Add("Grupo", GetType(String))
            ' lnewGroup starts at 0. A first row whose Grupo is 0 therefore gets no header row.
            Dim lNroOrden, op, grupo, lcantRows As Integer
            Dim lnewGroup As Integer
            op = 0
            lcantRows = 0
            Dim arrayNewGroup As New ArrayList
            For lNroOrden = 0 To dtIngresos.Rows.Count - 1
                grupo = dtIngresos.Rows(lNroOrden).Item("Grupo")
                ' Example: detail rows with groups 1, 1, 2 produce a header at index 0, items at 1
                ' and 2, a header at 3 and an item at 4. arrayNewGroup then holds 0 and 3.
                If (grupo <> lnewGroup) Then
                    lnewGroup = grupo
                    ' One getComentarioGrupo call is made per group change. The comment shown in
                    ' the header row comes from that call, not from the detail row.
                    detalle = objOrden.getComentarioGrupo(dtIngresos.Rows(lNroOrden).Item("IDOperacion"), lnewGroup)
                    ' Only ten values are given for the eleven columns, so the header row's Grupo
                    ' cell stays DBNull. Its ID columns hold empty strings.
                    dtFinal.Rows.Add("", dtIngresos.Rows(lNroOrden).Item("Subcategoria"), detalle, "", "", "", "", "", "", "")

                    ' lcantRows counts every row added so far. Adding it before incrementing gives
                    ' the header's own index in dtFinal.
                    arrayNewGroup.Add(lcantRows)
                    lcantRows = lcantRows + 1
                End If
                lcantRows = lcantRows + 1

                ' The assigned operator is looked up once per item row, from its operation,
                ' category and product.
                operario = objOrden.getOperarioAsignadoCategoria(dtIngresos.Rows(lNroOrden).Item("IDOperacion"), dtIngresos.Rows(lNroOrden).Item("IDCategoria"), dtIngresos.Rows(lNroOrden).Item("IDProducto"))
                dtFinal.Rows.Add(dtIngresos.Rows(lNroOrden).Item("Familia"), dtIngresos.Rows(lNroOrden).Item("Producto/Servicio"), dtIngresos.Rows(lNroOrden).Item("Comentario"), dtIngresos.Rows(lNroOrden).Item("Cantidad"), dtIngresos.Rows(lNroOrden).Item("Unidad"), dtIngresos.Rows(lNroOrden).Item("Subtotal"), operario, dtIngresos.Rows(lNroOrden).Item("Casillero"), dtIngresos.Rows(lNroOrden).Item("IDOperacion"), dtIngresos.Rows(lNroOrden).Item("IDProducto"), grupo)
            Next

            ' Columns 8, 9 and 10 of the bound table carry IDOperacion, IDProducto and Grupo. The
            ' delete-detail button and the locker click handler read them by these positions.
            dgvDetalleIngresos.DataSource = dtFinal
            dgvDetalleIngresos.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            ' Column 7 is Casillero. It is shown in blue, and dgvDetalleIngresos_CellContentClick
            ' reacts to clicks on this column.
            dgvDetalleIngresos.Columns(7).DefaultCellStyle.ForeColor = Color.Blue
            For lNroOrden = 0 To arrayNewGroup.Count - 1
                ' Uses the stored dtFinal indices as grid row indices. This holds only while the
                ' grid rows are in the same order as dtFinal.
                dgvDetalleIngresos.Rows(arrayNewGroup(lNroOrden)).Cells(1).Style.ForeColor = Color.SaddleBrown
                dgvDetalleIngresos.Rows(arrayNewGroup(lNroOrden)).Cells(2).Style.ForeColor = Color.SaddleBrown
            Next
        Catch ex As Exception
            ' Any failure while loading details is shown as a message. The lower grid may keep old
            ' or partly updated contents.
            MessageBox.Show(ex.Message, "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub btnEliminarIngreso_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarIngreso.Click
        If dgvIngresos.CurrentRow Is Nothing Then
            MessageBox.Show("Seleccione registro  que desea Eliminar", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Column 0 of the selected row is the operation ID that is deleted.
        Dim ID As Integer = dgvIngresos.Item(0, dgvIngresos.CurrentRow.Index).Value
        ' MessageBox.Show returns a DialogResult. It is compared with MsgBoxResult.Ok, and both
        ' enumerations give OK the value 1, so the test works.
        Dim result As MsgBoxResult = MessageBox.Show("Está seguro que desea eliminar operación con ID " & ID & "  ?.Esta operación eliminará ingreso y su detalle y no tiene opción de volver atrás", "Sistema", MessageBoxButtons.OKCancel, MessageBoxIcon.Error)
        If result = MsgBoxResult.Ok Then
            ' Operator assignments are removed and the remote DELETE is sent only when
            ' eliminaOperacion reports success. A failed delete leaves both untouched.
            If objOrden.eliminaOperacion(ID) = True Then
                objOperarios.eliminaOperarioAsignacionByIDOperacion(ID)
                If SENDREMOTE Then
                    Dim param As New clsParameterRemote
                    param.method = "DELETE"
                    param.id = ID
                    ' Runs on the UI thread only long enough to build and encode the JSON. The
                    ' send itself happens on the thread that callSendData starts.
                    callSendData(param)
                End If

                ' Closes the default instances of these two forms. Afterwards the list is reloaded
                ' with the date and state search, not with any single-field search that was in
                ' use.
                frmOperariosBonos.Close()
                frmAsignacionTrabajo.Close()
                filtrovarios()
            Else
                MessageBox.Show("Hubo un problema en eliminar, inténtelo mas tarde", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
    Private Sub btnEliminaDetalle_Click(sender As System.Object, e As System.EventArgs) Handles btnEliminaDetalle.Click
        If dgvDetalleIngresos.CurrentRow Is Nothing Then
            MessageBox.Show("Seleccione registro  que desea Eliminar", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Try
            ' Reads columns 8, 5 and 9 of the lower grid: operation ID, subtotal and product ID.
            ' On a group header row these hold empty strings, the conversion throws, and the Catch
            ' shows "Seleccione fila correcta".
            Dim ID As Integer = dgvDetalleIngresos.Item(8, dgvDetalleIngresos.CurrentRow.Index).Value
            Dim totalSdcto As Double = dgvDetalleIngresos.Item(5, dgvDetalleIngresos.CurrentRow.Index).Value
            Dim result As MsgBoxResult = MessageBox.Show("Está seguro que desea eliminar item detalle de producto " & dgvDetalleIngresos.Item(9, dgvDetalleIngresos.CurrentRow.Index).Value & "  ?.Esta operación no tiene opción de volver atrás", "Sistema", MessageBoxButtons.OKCancel, MessageBoxIcon.Error)
            If result = MsgBoxResult.Ok Then
                ' The product ID and the subtotal go with the operation ID, so only that product's
                ' line is removed.
                If objOrden.eliminaOperacionDetallexprod(ID, dgvDetalleIngresos.Item(9, dgvDetalleIngresos.CurrentRow.Index).Value, totalSdcto) Then
                    ' After a successful detail delete, the order list is reloaded with the
                    ' combined search.
                    filtrovarios()
                Else
                    MessageBox.Show("Hubo un problema en eliminar, inténtelo mas tarde", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Seleccione fila correcta", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub btnCambiarEstado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub CambiarEstadoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CambiarEstadoToolStripMenuItem.Click
        If dgvIngresos.CurrentRow Is Nothing Then
            MessageBox.Show("Seleccione ingreso  que desea modificar", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The default frmCambioEstado instance is shown first. Its labels are then filled from
        ' columns 17, 8, 0 and 3 of the selected row.
        frmCambioEstado.Show()
        frmCambioEstado.Focus()
        frmCambioEstado.lblsaldo.Text = dgvIngresos.Item(17, dgvIngresos.CurrentRow.Index).Value
        frmCambioEstado.lblcliente.Text = dgvIngresos.Item(8, dgvIngresos.CurrentRow.Index).Value
        frmCambioEstado.lblnrodoc.Text = dgvIngresos.Item(0, dgvIngresos.CurrentRow.Index).Value
        ' An order whose state text is "Por entregar" is shown to the state form as "Listo". Any
        ' other state is copied unchanged.
        If dgvIngresos.Item(3, dgvIngresos.CurrentRow.Index).Value = "Por entregar" Then

            frmCambioEstado.lblestadoactual.Text = "Listo"
        Else
            frmCambioEstado.lblestadoactual.Text = dgvIngresos.Item(3, dgvIngresos.CurrentRow.Index).Value
        End If
    End Sub
    Private Sub PagarToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PagarToolStripMenuItem.Click
        If dgvIngresos.CurrentRow Is Nothing Then
            MessageBox.Show("Seleccione ingreso  que desea pagar", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Column 10 being null marks the order as unpaid for this menu. Column 14 holds an amount
        ' already paid, and column 6 the total. The null check on column 14 is joined with And,
        ' but the numeric comparisons follow AndAlso, so they run only when column 14 is not null.
        If (IsDBNull(dgvIngresos.Item(10, dgvIngresos.CurrentRow.Index).Value) And Not IsDBNull(dgvIngresos.Item(14, dgvIngresos.CurrentRow.Index).Value)) AndAlso
            dgvIngresos.Item(14, dgvIngresos.CurrentRow.Index).Value > 0 AndAlso dgvIngresos.Item(14, dgvIngresos.CurrentRow.Index).Value <> dgvIngresos.Item(6, dgvIngresos.CurrentRow.Index).Value Then
            ' Closing the default instance before Show makes the next access create a fresh form.
            ' No values from an earlier payment remain.
            frmCobrar.Close()
            frmCobrar.Show()
            frmCobrar.lblid.Text = dgvIngresos.Item(0, dgvIngresos.CurrentRow.Index).Value
            frmCobrar.lblTotalPagar.Text = dgvIngresos.Item(6, dgvIngresos.CurrentRow.Index).Value
            frmCobrar.lbltotalsdcto.Text = dgvIngresos.Item(4, dgvIngresos.CurrentRow.Index).Value
            frmCobrar.txtdescuento.Text = dgvIngresos.Item(5, dgvIngresos.CurrentRow.Index).Value
            frmCobrar.txtdescuento.Enabled = False
            frmCobrar.lblmonedasp.Visible = True
            frmCobrar.lblsaldopendiente.Visible = True
            frmCobrar.lblsaldo.Visible = True
            frmCobrar.txtPagaCon.Enabled = False
            frmCobrar.CheckBox1.Enabled = False
            ' The remaining balance is total minus amount already paid. For example, a total of
            ' 10000 with 4000 paid shows 6000, and the amount and discount inputs are locked.
            frmCobrar.lblsaldo.Text = dgvIngresos.Item(6, dgvIngresos.CurrentRow.Index).Value - dgvIngresos.Item(14, dgvIngresos.CurrentRow.Index).Value
            frmCobrar.lblcliente.Text = dgvIngresos.Item(8, dgvIngresos.CurrentRow.Index).Value
            frmCobrar.Focus()

        ElseIf IsDBNull(dgvIngresos.Item(10, dgvIngresos.CurrentRow.Index).Value) Then
            frmCobrar.Close()
            frmCobrar.Show()
            frmCobrar.lblid.Text = dgvIngresos.Item(0, dgvIngresos.CurrentRow.Index).Value
            frmCobrar.lblTotalPagar.Text = dgvIngresos.Item(6, dgvIngresos.CurrentRow.Index).Value
            frmCobrar.lbltotalsdcto.Text = dgvIngresos.Item(4, dgvIngresos.CurrentRow.Index).Value
            frmCobrar.txtdescuento.Text = dgvIngresos.Item(5, dgvIngresos.CurrentRow.Index).Value
            frmCobrar.txtdescuento.Enabled = False
            frmCobrar.lblcliente.Text = dgvIngresos.Item(8, dgvIngresos.CurrentRow.Index).Value
            frmCobrar.Focus()
        Else
            ' Column 10 is not null, so the order is treated as paid and no form opens.
            MessageBox.Show("Ya se ha pagado anteriormente", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    ''' <summary>
    ''' Runs a single-field search chosen by fieldname and passes the result to dataGrilla. An
    ''' unknown fieldname leaves dtDatos as an empty table, which dataGrilla handles as no results.
    ''' </summary>
    Private Sub filtro1(fieldname As String)
        Dim dtDatos As New DataTable
        If fieldname = "op.IDOperacion" Then
            Dim campofiltro As String = ""
            Dim ticketend As String = txtNroDoc.Text
            Dim campo As String()
            ' Text containing exactly one 'N' keeps only what follows it, cut at the first 'G'.
            ' Otherwise the whole text is used. Every 'O' or 'o' is then removed. For example,
            ' "ON125G3" becomes "125", and "O125" becomes "125".
            campo = ticketend.Split("N"c)

            Try
                If campo.Length = 2 Then

                    campofiltro = campo(1)
                    Dim sfin As String() = campofiltro.Split("G"c)
                    campofiltro = sfin(0)
                Else
                    campofiltro = campo(0)
                End If

            Catch ex As Exception
                MessageBox.Show("Revise que orden sea entera", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            campofiltro = campofiltro.Replace("O", "").Replace("o", "")
            ' The extracted text is passed as the value for an equality match on op.IDOperacion.
            dtDatos = objOrden.getIngresosFiltrocampo("op.IDOperacion", campofiltro, " = ", "")

        ElseIf fieldname = "op.TICKET" Then
            ' The ticket text is wrapped in % for a LIKE match on lower(op.TICKET). The extra
            ' clause also matches TICKET2 case-insensitively. Single quotes are doubled there
            ' because that text is placed inside the SQL string directly.
            dtDatos = objOrden.getIngresosFiltrocampo("lower(op.TICKET)", "%" & txtTicket.Text & "%", "like", " OR lower(op.TICKET2) LIKE LOWER('%" & txtTicket.Text.Replace("'", "''") & "%') ")
        ElseIf fieldname = "cli.Rut" Then
            ' Partial name match: "%text%" against cli.Nombre.
            dtDatos = objOrden.getIngresosFiltrocampo("cli.Nombre", "%" & txtidentifica.Text & "%", " like ", "")
        ElseIf fieldname = "cli.Telefono" Then
            dtDatos = objOrden.getIngresosFiltrocampo("cli.Telefono", txttelefono.Text, " = ", "")
        End If
        dataGrilla(dtDatos)
    End Sub
    ''' <summary>
    ''' Uses the first filled box in this order: name, document number, ticket, phone. The other
    ''' boxes are cleared. For example, with both name and phone filled, the name search runs and
    ''' the phone box is emptied.
    ''' </summary>
    Public Sub filtro1dinamic()
        If txtidentifica.Text <> "" Then
            limpiafiltro1("txtidentifica")
            filtro1("cli.Rut")
        ElseIf txtNroDoc.Text <> "" Then
            limpiafiltro1("txtNroDoc")
            filtro1("op.IDOperacion")
        ElseIf txtTicket.Text <> "" Then
            limpiafiltro1("txtTicket")
            filtro1("op.TICKET")
        ElseIf txttelefono.Text <> "" Then
            limpiafiltro1("txttelefono")
            filtro1("cli.Telefono")

        End If
    End Sub
    ''' <summary>
    ''' Empties every single-field search box whose Name differs from objno. A name matching no box
    ''' empties all four.
    ''' </summary>
    Private Sub limpiafiltro1(objno As String)

        If txtidentifica.Name <> objno Then
            txtidentifica.Text = ""
        End If

        If txtNroDoc.Name <> objno Then
            txtNroDoc.Text = ""
        End If
        If txttelefono.Name <> objno Then
            txttelefono.Text = ""
        End If
        If txtTicket.Name <> objno Then
            txtTicket.Text = ""
        End If
    End Sub

    Private Sub btnfiltro2_Click(sender As System.Object, e As System.EventArgs) Handles btnfiltro2.Click
        ' Disabling the form blocks further clicks and keys while the synchronous query runs. It
        ' is re-enabled afterwards.
        Me.Enabled = False
        ' This string matches no box name, so all four single-field boxes are cleared before the
        ' combined search.
        limpiafiltro1("adsfasdfasdfsad")
        filtrovarios()
        Me.Enabled = True
    End Sub
    Private Sub btnfiltro1_Click(sender As System.Object, e As System.EventArgs) Handles btnfiltro1.Click
        Me.Enabled = False
        filtro1dinamic()
        Me.Enabled = True
    End Sub
    Dim archivoguardar As String
    Private Sub btnExportar_Click(sender As System.Object, e As System.EventArgs) Handles btnExportar.Click
        ' InputBox returns an empty string on Cancel. Cancelling and leaving the name blank both
        ' skip the export.
        archivoguardar = InputBox("Escriba un nombre al archivo", "Nombre")
        If archivoguardar <> "" Then
            exportar_excel_ingresos_personalizado()
        End If
    End Sub
    ''' <summary>
    ''' Writes dataExport, the table currently listed, to an .xlsx file in a folder the user picks.
    ''' It uses Excel through COM, with one header row and the data below it.
    ''' </summary>
    Sub exportar_excel_ingresos()
        Dim rutaGuardar, ArchivoSeleccionado As String

        Me.Enabled = False
        Dim folderDlg As New FolderBrowserDialog
        ' Show the FolderBrowserDialog.
        Dim result As DialogResult = folderDlg.ShowDialog()
        If (result = DialogResult.OK) Then
            ArchivoSeleccionado = folderDlg.SelectedPath
            Dim fgi As String = dteFechaDesde.Value.ToString("yyyy-MM-dd")
            Dim ffi As String = dteFechaHasta.Value.ToString("yyyy-MM-dd")

            ' The typed name is used as the file name, with ".xlsx" appended in the chosen folder.
            rutaGuardar = ArchivoSeleccionado & "\" & archivoguardar & ".xlsx"

            frmProgress.Show()

            Try
                Dim oXL As Excel.Application
                Dim oWB As Excel.Workbook
                Dim oSheet As Excel.Worksheet

                ' Start Excel and get Application object.
                oXL = New Excel.Application

                oXL.SheetsInNewWorkbook = 1
                oWB = oXL.Workbooks.Add()
                oSheet = oWB.Worksheets(1)
                oSheet.Name = "Lavanderia"
                Dim i, j As Integer
                'TITULO
                frmProgress.ProgressBar1.Value = 0
                ' Progress goes from 0 up to the row count, one step per exported row.
                frmProgress.ProgressBar1.Maximum = dataExport.Rows.Count
                If dataExport.Rows.Count > 0 Then
                    ' The 15 header labels in A to O are fixed. The data below is written by
                    ' column position, so the labels match only if dataExport keeps this column
                    ' order.
                    oSheet.Cells(1, 1) = "NRO DOC"
                    oSheet.Cells(1, 2) = "FECHA INGRESO"
                    oSheet.Cells(1, 3) = "ESTADO"
                    oSheet.Cells(1, 4) = "TOTAL SIN DCTO"
                    oSheet.Cells(1, 5) = "DCTO(%)"
                    oSheet.Cells(1, 6) = "TOTAL"
                    oSheet.Cells(1, 7) = "ATIENDE"
                    oSheet.Cells(1, 8) = "CLIENTE"
                    oSheet.Cells(1, 9) = "FONO CLIENTE"
                    oSheet.Cells(1, 10) = "FECHA PAGO"
                    oSheet.Cells(1, 11) = "FECHA ENTREGADO"
                    oSheet.Cells(1, 12) = "FECHA ENTREGA"
                    oSheet.Cells(1, 13) = "COMENTARIO"
                    oSheet.Cells(1, 14) = "ABONO"
                    oSheet.Cells(1, 15) = "EMAIL CLIENTE"

                    oSheet.Range("A1", "O1").Font.Bold = True
                    oSheet.Range("A1", "O1").Interior.Color = Color.LightBlue
                End If

                For i = 0 To dataExport.Rows.Count - 1
                    For j = 0 To dataExport.Columns.Count - 1
                        ' Row i of the table goes to sheet row i + 2, under the header. Each cell
                        ' is a separate COM call, so large tables export slowly.
                        oSheet.Cells(i + 2, j + 1) = dataExport.Rows(i)(j)
                    Next
                    frmProgress.ProgressBar1.Value = i + 1
                Next
                ' Borders and autofit cover columns A to N, from row 1 to the last data row. For
                ' example, 3 data rows give A1:N4.
                oSheet.Range("A1", "N" & (dataExport.Rows.Count + 1)).Borders.LineStyle = Excel.XlLineStyle.xlContinuous
                oSheet.Range("A1:N" & (dataExport.Rows.Count + 1)).Columns.AutoFit()
                ' With alerts off, SaveAs replaces an existing file of the same name without
                ' asking.
                oXL.DisplayAlerts = False
                oWB.SaveAs(rutaGuardar, Excel.XlFileFormat.xlOpenXMLWorkbook, , , , , Excel.XlSaveAsAccessMode.xlNoChange, Excel.XlSaveConflictResolution.xlLocalSessionChanges)
                oWB.Close()
                oXL.Quit()
                MessageBox.Show("Exportación guardada correctamente")
                frmProgress.Close()
                ' Opens the saved file with the program Windows associates with .xlsx.
                Process.Start(rutaGuardar)
            Catch ex As Exception
                MessageBox.Show("Error " & ex.Message)
                frmProgress.Close()
            End Try
            Me.Enabled = True
        End If





    End Sub
    ''' <summary>
    ''' Runs its own query with the same state, user, date-range and date-type inputs as
    ''' filtrovarios. It replaces dataExport with the result and writes it to an .xlsx file with 19
    ''' fixed headers in A to S.
    ''' </summary>
    Sub exportar_excel_ingresos_personalizado()
        Dim rutaGuardar, ArchivoSeleccionado As String
        Dim folderDlg As New FolderBrowserDialog
        Dim result As DialogResult = folderDlg.ShowDialog()
        If (result = DialogResult.OK) Then
            ArchivoSeleccionado = folderDlg.SelectedPath
            Dim fgi As String = dteFechaDesde.Value.ToString("yyyy-MM-dd")
            Dim ffi As String = dteFechaHasta.Value.ToString("yyyy-MM-dd")
            Dim estado As Integer
            ' Builds the same folder-plus-name path as the other exports, with the .xlsx
            ' extension.
            rutaGuardar = ArchivoSeleccionado & "\" & archivoguardar & ".xlsx"
            frmProgress.Show()
            Try
                Dim oXL As Excel.Application
                Dim oWB As Excel.Workbook
                Dim oSheet As Excel.Worksheet
                ' Start Excel and get Application object.
                oXL = New Excel.Application
                oXL.SheetsInNewWorkbook = 1
                oWB = oXL.Workbooks.Add()
                oSheet = oWB.Worksheets(1)
                Dim dtExportar As New DataTable
                Dim date_a, date_b As String
                date_a = dteFechaDesde.Value.ToString("yyyy-MM-dd 00:00:00")
                date_b = dteFechaHasta.Value.ToString("yyyy-MM-dd 23:59:59")
                If cboEstado.SelectedItem = "Recibido" Then
                    estado = 1
                ElseIf cboEstado.SelectedItem = "Entregado" Then
                    estado = 2
                ElseIf cboEstado.SelectedItem = "Rechazado" Then
                    estado = 3
                ElseIf cboEstado.SelectedItem = "Listo" Then
                    estado = 4
                ElseIf cboEstado.SelectedItem = "Vencidos" Then
                    estado = 5
                ElseIf cboEstado.SelectedItem = "Por Vencer" Then
                    estado = 6
                End If
                ' getIngresosExportar returns the table written below. Its column order must match
                ' the headers in A to S.
                dataExport = objOrden.getIngresosExportar(estado, txtusuario.Text, date_a, date_b, cbotpofecha.SelectedItem)
                oSheet.Name = "Lavanderia"

                frmProgress.ProgressBar1.Value = 0
                ' Progress goes from 0 up to the exported row count, one step per row.
                frmProgress.ProgressBar1.Maximum = dataExport.Rows.Count
                If dataExport.Rows.Count > 0 Then
                    oSheet.Cells(1, 1) = "NRO DOC"
                    oSheet.Cells(1, 2) = "ESTADO"
                    oSheet.Cells(1, 3) = "FECHA INGRESO"
                    oSheet.Cells(1, 4) = "ATIENDE"
                    oSheet.Cells(1, 5) = "FAMILIA"
                    oSheet.Cells(1, 6) = "SUBCATEGORIA"
                    oSheet.Cells(1, 7) = "PRODUCTO O SERV."
                    oSheet.Cells(1, 8) = "PRECIO"
                    oSheet.Cells(1, 9) = "CANTIDAD"
                    oSheet.Cells(1, 10) = "UNID"
                    oSheet.Cells(1, 11) = "DCTO"
                    oSheet.Cells(1, 12) = "TOTAL"
                    oSheet.Cells(1, 13) = "MEDIO DE PAGO"
                    oSheet.Cells(1, 14) = "TIPO DE OPERACIÓN"
                    oSheet.Cells(1, 15) = "CLIENTE"
                    oSheet.Cells(1, 16) = "FONO CLIENTE"
                    oSheet.Cells(1, 17) = "FECHA PAGO"
                    oSheet.Cells(1, 18) = "FECHA ENTREGA"
                    oSheet.Cells(1, 19) = "TICKET"
                    oSheet.Range("A1", "S1").Font.Bold = True
                    oSheet.Range("A1", "S1").Interior.Color = Color.LightBlue
                End If
                Dim i, j As Integer
                For i = 0 To dataExport.Rows.Count - 1
                    For j = 0 To dataExport.Columns.Count - 1
                        ' Data starts at sheet row 2, directly under the header row.
                        oSheet.Cells(i + 2, j + 1) = dataExport.Rows(i)(j)
                    Next
                    frmProgress.ProgressBar1.Value = i + 1
                Next
                ' Borders cover A1 down to S and the last data row. For example, 10 rows give
                ' A1:S11.
                oSheet.Range("A1", "S" & (dataExport.Rows.Count + 1)).Borders.LineStyle = Excel.XlLineStyle.xlContinuous

                oSheet.Range("A1:S" & (dataExport.Rows.Count + 1)).Columns.AutoFit()
                ' With alerts off, an existing file with the chosen name is replaced without a
                ' prompt.
                oXL.DisplayAlerts = False
                oWB.SaveAs(rutaGuardar, Excel.XlFileFormat.xlOpenXMLWorkbook, , , , , Excel.XlSaveAsAccessMode.xlNoChange, Excel.XlSaveConflictResolution.xlLocalSessionChanges)
                oWB.Close()
                oXL.Quit()
                MessageBox.Show("Exportación guardada correctamente")
                frmProgress.Close()
                Try
                    Process.Start(rutaGuardar)
                Catch ex As Exception
                    ' Saved already; only opening it failed (no program for the file).
                End Try
            Catch ex As Exception
                MessageBox.Show("Error " & ex.Message)
                frmProgress.Close()
            End Try
        End If
        
    End Sub


    ''' <summary>
    ''' Opens a fresh default frmPagarFecha only for an order whose column 10 is null. No values
    ''' from the selected row are passed to it here.
    ''' </summary>
    Private Sub PagarEnNuevaFechaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PagarEnNuevaFechaToolStripMenuItem.Click
        If dgvIngresos.CurrentRow Is Nothing Then
            MessageBox.Show("Seleccione ingreso  que desea pagar", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If IsDBNull(dgvIngresos.Item(10, dgvIngresos.CurrentRow.Index).Value) Then
            frmPagarFecha.Close()
            frmPagarFecha.Show()
        Else
            MessageBox.Show("Ya se ha pagado anteriormente", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub btnAsignaOperarios_Click(sender As System.Object, e As System.EventArgs)
        frmAsignacionTrabajo.Show()
        frmAsignacionTrabajo.Focus()
    End Sub

    Private Sub dgvIngresos_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvIngresos.CellContentClick

    End Sub

    Private Sub txtNroDoc_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtNroDoc.TextChanged

    End Sub

    Private Sub ContextMenuStrip1_Opening(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening

    End Sub

    Private Sub ImprimirToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ImprimirToolStripMenuItem.Click
        If dgvIngresos.CurrentRow Is Nothing Then
            MessageBox.Show("Seleccione ingreso  que desea imprimir", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim dtIngreso As New DataTable
        ' Loads the full order record by the ID in column 0. The code assumes getIngresosxId
        ' returns at least one row, because Rows(0) is read directly.
        dtIngreso = objOrden.getIngresosxId(dgvIngresos.Item(0, dgvIngresos.CurrentRow.Index).Value)
        Dim tipo = "PAGO"
        Dim abono As Double = 0
        ' A null FechaPago prints the receipt as "ABONO" with the stored Abono amount. Otherwise
        ' it prints as "PAGO" with 0.
        If IsDBNull(dtIngreso.Rows(0).Item("FechaPago")) Then
            tipo = "ABONO"
            abono = dtIngreso.Rows(0).Item("Abono")
        End If
        ' Column 1 of the order record is formatted twice: once as the date, with a trailing
        ' space, and once as the time. Both are passed separately to the print routine.
        Dim fechagrabar = Format(dtIngreso.Rows(0).Item(1), "dd-MM-yyyy ")
        Dim horagrabar = Format(dtIngreso.Rows(0).Item(1), "HH:mm:ss")
        ' Printing is delegated to frmPrincipal.imprimir with the order ID, this form, the receipt
        ' type, the amount and the formatted date and time.
        frmPrincipal.imprimir(1, dgvIngresos.Item(0, dgvIngresos.CurrentRow.Index).Value, Me, 1, tipo, abono, fechagrabar, horagrabar, True)

    End Sub

    Private Sub dgvDetalleIngresos_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgvDetalleIngresos.CellFormatting

        If dgvDetalleIngresos.Columns(e.ColumnIndex).Name = "Producto/Servicio" Then
            Dim estado As Boolean = IsDBNull(dgvDetalleIngresos.Item(0, e.RowIndex).Value) Or dgvDetalleIngresos.Item(0, e.RowIndex).Value Is Nothing
        End If
    End Sub

    Private Sub btnPdf_Click(sender As System.Object, e As System.EventArgs)
        archivoguardar = InputBox("Escriba un nombre al archivo", "Nombre")
        If archivoguardar <> "" Then
            exportar_pdf_ingresos_personalizado2()
        End If
    End Sub
    ''' <summary>
    ''' Builds a sheet like the custom Excel export, with a title block in rows 1 and 2, headers in
    ''' row 3 and data from row 4. It then exports the sheet to PDF in landscape instead of saving a
    ''' workbook.
    ''' </summary>
    Sub exportar_pdf_ingresos_personalizado2()
        Dim rutaGuardar, ArchivoSeleccionado As String
        Dim folderDlg As New FolderBrowserDialog
        Dim result As DialogResult = folderDlg.ShowDialog()
        If (result = DialogResult.OK) Then
            ArchivoSeleccionado = folderDlg.SelectedPath
            Dim fgi As String = dteFechaDesde.Value.ToString("yyyy-MM-dd")
            Dim ffi As String = dteFechaHasta.Value.ToString("yyyy-MM-dd")
            Dim estado As Integer
            ' The PDF path is the chosen folder plus the typed name with ".pdf" appended.
            rutaGuardar = ArchivoSeleccionado & "\" & archivoguardar & ".pdf"
            frmProgress.Show()
            Try
                Dim oXL As Excel.Application
                Dim oWB As Excel.Workbook
                Dim oSheet As Excel.Worksheet
                ' Start Excel and get Application object.
                oXL = New Excel.Application
                oXL.SheetsInNewWorkbook = 1
                oWB = oXL.Workbooks.Add()
                oSheet = oWB.Worksheets(1)
                Dim dtExportar As New DataTable
                Dim date_a, date_b As String
                date_a = dteFechaDesde.Value.ToString("yyyy-MM-dd 00:00:00")
                date_b = dteFechaHasta.Value.ToString("yyyy-MM-dd 23:59:59")
                If cboEstado.SelectedItem = "Recibido" Then
                    estado = 1
                ElseIf cboEstado.SelectedItem = "Entregado" Then
                    estado = 2
                ElseIf cboEstado.SelectedItem = "Rechazado" Then
                    estado = 3
                ElseIf cboEstado.SelectedItem = "Listo" Then
                    estado = 4
                ElseIf cboEstado.SelectedItem = "Vencidos" Then
                    estado = 5
                ElseIf cboEstado.SelectedItem = "Por Vencer" Then
                    estado = 6
                End If
                ' This query passes an empty date-type argument instead of the cbotpofecha
                ' selection.
                dataExport = objOrden.getIngresosExportar(estado, txtusuario.Text, date_a, date_b, "")
                oSheet.Name = "Lavanderia"

                frmProgress.ProgressBar1.Value = 0
                frmProgress.ProgressBar1.Maximum = dataExport.Rows.Count
                ' A1, merged with B1, holds the export time. Row 2 shows the start date in C2:D2
                ' and the end date in G2:H2, so the report shows the range it covers.
                oSheet.Cells(1, 1) = Now.ToString("dd-MM-yyyy HH:mm:ss")
                oSheet.Cells(1, 5) = "EXPORTACIÓN INGRESOS"
                oSheet.Cells(2, 1) = "DESDE:"
                oSheet.Cells(2, 3) = dteFechaDesde.Value.ToString("dd-MM-yyyy")
                oSheet.Cells(2, 6) = "HASTA:"
                oSheet.Cells(2, 7) = dteFechaHasta.Value.ToString("dd-MM-yyyy")
                oSheet.Range("A1:B1").Merge()
                oSheet.Range("A2:B2").Merge()
                oSheet.Range("C2:D2").Merge()
                oSheet.Range("G2:H2").Merge()
                oSheet.Range("E1", "F1").Font.Bold = True
                If dataExport.Rows.Count > 0 Then
                    oSheet.Cells(3, 1) = "DOC"
                    oSheet.Cells(3, 2) = "ESTADO"
                    oSheet.Cells(3, 3) = "FECHA INGRESO"
                    oSheet.Cells(3, 4) = "ATIENDE"
                    oSheet.Cells(3, 5) = "FAMILIA"
                    oSheet.Cells(3, 6) = "SUBCATEGORIA"
                    oSheet.Cells(3, 7) = "PRODUCTO O SERV."
                    oSheet.Cells(3, 8) = "PRECIO"
                    oSheet.Cells(3, 9) = "CANT"
                    oSheet.Cells(3, 10) = "UNID"
                    oSheet.Cells(3, 11) = "DCTO"
                    oSheet.Cells(3, 12) = "TOTAL"
                    oSheet.Cells(3, 13) = "MEDIO DE PAGO"
                    oSheet.Cells(3, 14) = "TIPO DE OPERACIÓN"
                    oSheet.Cells(3, 15) = "CLIENTE"
                    oSheet.Cells(3, 16) = "FONO CLIENTE"
                    oSheet.Cells(3, 17) = "FECHA PAGO"
                    oSheet.Cells(3, 18) = "FECHA ENTREGA"
                    oSheet.Range("A3", "R3").Font.Bold = True
                    oSheet.Range("A3", "R3").Interior.Color = Color.LightBlue
                End If
                Dim i, j As Integer
                For i = 0 To dataExport.Rows.Count - 1
                    For j = 0 To dataExport.Columns.Count - 1
                        ' Data rows start at sheet row 4, below the title block and the header
                        ' row.
                        oSheet.Cells(i + 4, j + 1) = dataExport.Rows(i)(j)
                    Next
                    frmProgress.ProgressBar1.Value = i + 1
                Next
                ' Borders and autofit cover A3 to column R of the last data row. For example, 5
                ' data rows give A3:R8.
                oSheet.Range("A3", "R" & (dataExport.Rows.Count + 3)).Borders.LineStyle = Excel.XlLineStyle.xlContinuous

                oSheet.Range("A3:R" & (dataExport.Rows.Count + 3)).Columns.AutoFit()
                oXL.DisplayAlerts = False
                oSheet.PageSetup.Orientation = Excel.XlPageOrientation.xlLandscape

                ' Only this worksheet is written to the PDF. The workbook is then closed, and with
                ' alerts off no save prompt appears.
                oSheet.ExportAsFixedFormat(Excel.XlFixedFormatType.xlTypePDF, rutaGuardar)
                oWB.Close()
                oXL.Quit()
                MessageBox.Show("Exportación guardada correctamente")
                frmProgress.Close()
                Process.Start(rutaGuardar)
            Catch ex As Exception
                MessageBox.Show("Error " & ex.Message)
                frmProgress.Close()
            End Try

        End If
    End Sub
    Private Sub CambiarFechaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CambiarFechaToolStripMenuItem.Click
        If dgvIngresos.CurrentRow Is Nothing Then
            MessageBox.Show("Seleccione ingreso  que desea modificar", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        frmCambiarFecha.Show()
        frmCambiarFecha.Focus()
        ' The new date picker starts at the value in column 12 of the selected row. That cell must
        ' hold a value convertible to a date.
        frmCambiarFecha.lblId.Text = dgvIngresos.Item(0, dgvIngresos.CurrentRow.Index).Value
        frmCambiarFecha.dteFecha.Value = dgvIngresos.Item(12, dgvIngresos.CurrentRow.Index).Value

    End Sub

    Private Sub DescargarPDFToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DescargarPDFToolStripMenuItem.Click
        ' This check matters because exportar_pdf_ingresos_personalizado reads the ID from
        ' dgvIngresos.CurrentRow.
        If dgvIngresos.CurrentRow Is Nothing Then
            MessageBox.Show("Seleccione ingreso  que desea descargar", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        archivoguardar = InputBox("Escriba un nombre al archivo", "Nombre")
        If archivoguardar <> "" Then
            exportar_pdf_ingresos_personalizado()
        End If
    End Sub

#Region "EXPORTAR DESCARGAR PDF"

    ''' <summary>
    ''' Counts lines in steps. Add one for each category change, one for each group change, one more
    ''' when that group has a comment, one for each item, and one for each item comment. Then add
    ''' two when the discount is above 0, one always, two for "ABONO" or "PAGO RESTANTE", and one
    ''' when a payment method is given. For example, two items in one category and one uncommented
    ''' group, no discount, concept "PAGO" and no payment method give 5.
    ''' </summary>
    Public Function getRows(ByVal dtDatos As DataTable, ByVal concepto As String, ByVal mediopago As String) As Integer
        Dim cant As Double
        Dim catAux, ListadoP, producto, catActual, unidad As String
        Dim varDescuento As Double
        Dim precio As Double
        Dim contador As Integer = 0
        Dim ii As Integer = 1
        Dim ii2 As Integer = 2
        Dim idgrupo As String
        Dim x As Integer
        Dim grupoAux As String = ""
        catAux = ""
        For x = 0 To dtDatos.Rows.Count - 1
            ' Price and discount come from row 0 on every pass, so the discount test after the
            ' loop uses the first row's "Descuento %".
            precio = dtDatos.Rows(0).Item("TotalSDcto").ToString()
            varDescuento = dtDatos.Rows(0).Item("Descuento %").ToString()
            catActual = dtDatos.Rows(x).Item("Categoria").ToString().ToUpper
            Dim comentarioaux As String = dtDatos.Rows(x).Item("Comentario2").ToString()
            idgrupo = dtDatos.Rows(x).Item("Grupo").ToString
            If catActual <> catAux Then
                contador = contador + 1
                catAux = catActual

            End If
            Dim Sub_p As String = dtDatos.Rows(x).Item("Subcategoria").ToString().ToUpper

            ' Group IDs are compared as text. grupoAux starts empty, so the first row counts as a
            ' group change unless its Grupo is empty.
            If idgrupo <> grupoAux Then
                contador = contador + 1
                ' A database call per group change. An empty comment adds no extra line.
                Dim detalle = objOrden.getComentarioGrupo(dtDatos.Rows(x).Item("IDOperacion"), idgrupo)
                If detalle <> "" Then
                    contador = contador + 1
                End If

                grupoAux = idgrupo


            End If
            producto = dtDatos.Rows(x).Item("Producto").ToString
            cant = dtDatos.Rows(x).Item("Cantidad").ToString
            Dim price As String = dtDatos.Rows(x).Item("Valor").ToString
            Dim pricetotal As String = puntos(dtDatos.Rows(x).Item("Subtotal").ToString, 0)
            unidad = dtDatos.Rows(x).Item("Unidad").ToString
            Dim pricetotal_int_aux As String = dtDatos.Rows(x).Item("Total")
            ListadoP = cant & "" & unidad & " x  " & producto
            contador = contador + 1
            If comentarioaux <> "" Then
                ListadoP = comentarioaux
                contador = contador + 1
            End If

        Next
        ' Also increases the shared POSICION by 20 each call, so calling getRows more than once
        ' moves it further.
        POSICION = POSICION + 20
        If varDescuento > 0 Then
            contador = contador + 1
            contador = contador + 1
        End If
        contador = contador + 1 'valor Y 
        ' Both "ABONO" and "PAGO RESTANTE" add two lines. Any other concept adds none.
        If concepto = "ABONO" Or concepto = "PAGO RESTANTE" Then
            contador = contador + 1
            contador = contador + 1
        End If
        If mediopago <> "" Then
            contador = contador + 1
        End If
        ' For an empty table the loop does nothing and the count starts from the closing lines
        ' alone. For example, concept "PAGO" and no payment method give 1.
        Return contador
    End Function
    Public Function puntos(strValor As String, intNumDecimales As Integer) As String
        ' Regrouping happens only when MONEDA equals 14. For any other value the input string is
        ' returned unchanged.
        If MONEDA = 14 Then

            Dim EsNegativo As Boolean = False
            Dim strFormat As String = ""
            Dim strDecimal As String = ""
            Dim strSinDecimal As String = ""
            Dim contPuntos As Integer = 0

            ' RETURN EMPTY AND EXIT IF EMPTY VALUE
            If strValor.Length = 0 Then
                Return ""
            End If

            ' ELIMINAMOS CUALQUIER SEPARADOR DE MILES EN CASO DE ENCONTRARLO
            ' REMOVING ANY THOUSANDS/GROUP SEPARTORS IF APPER ON INPUT STRING 
            strValor = strValor.Replace(Application.CurrentCulture.NumberFormat.NumberGroupSeparator, "")

            'SEPARAMOS LA PORCION DE DECIMALES UTILIZANDO COMO SEPARADOR EL TENANT
            'SPLITING DECIMALS STRING BY USING DECIMAL SEPARATOR AS TENANT

            If strValor.Contains(Application.CurrentCulture.NumberFormat.NumberDecimalSeparator) Then
                ' The split uses the last decimal separator, so only the text after it counts as
                ' the fractional part.
                strSinDecimal = strValor.Substring(0, strValor.LastIndexOf(Application.CurrentCulture.NumberFormat.NumberDecimalSeparator))
                strDecimal = strValor.Substring(strValor.LastIndexOf(Application.CurrentCulture.NumberFormat.NumberDecimalSeparator) + 1)
            Else
                strSinDecimal = strValor
            End If

            ' COMPROBAMOS SI EL NUMERO ES NEGATIVO Y LO GUARDAMOS POR SEPARADO
            ' SPLITING NEGATIVE NUMBER SIGN FROM STRING 
            If strSinDecimal.Substring(0, 1) = Application.CurrentCulture.NumberFormat.NegativeSign Then
                EsNegativo = True
                strSinDecimal = strSinDecimal.Substring(1)
            End If

            'AGREGAMOS VALOR DE INTEROS A LA VARIABLE DE TRABAJO FINAL 
            'ADDING INTEGRES VALUE TO STRING USED FOR CREATE FINAL STRING
            strFormat = strSinDecimal

            'LIMPIAMOS VARIABLE DE TRABAJO FINAL PARA ARMAR CADENA FINAL NUEVAMENTE
            'SETTING EMPY A STRING FOR ACCUMULATES FINAL DATA
            strFormat = ""

            'INICIAMOS EL ARMADO DE LA CADENA CON SEPARADORES DE MILES NUEVOS
            'AND ITERATING (3X3) TO GATHER NEW FINAL STRING WITH NEW THOUSAND SEPARATOR VALUES
            While strSinDecimal.Length > 3
                strFormat = Application.CurrentCulture.NumberFormat.NumberGroupSeparator + strSinDecimal.Substring(strSinDecimal.Length - 3, 3) + strFormat
                strSinDecimal = strSinDecimal.Substring(0, strSinDecimal.Length - 3)
            End While

            'VERIFICAMOS ENTRADA DE DECIMALES POR ENTRADA DE USUARIO
            'CHECKING FOR ANY DECIAMLS NUMBER PASING IN FOR INPUT
            If intNumDecimales > 0 AndAlso strValor.Contains(Application.CurrentCulture.NumberFormat.PercentDecimalSeparator) Then

                'CONSTRUMOS CADENA DE DECIMALES
                'SETTING EMPY A STRING FOR ACCUMULATES DECIMALS DATA
                strDecimal = Application.CurrentCulture.NumberFormat.PercentDecimalSeparator + strValor.Substring(strValor.LastIndexOf(Application.CurrentCulture.NumberFormat.PercentDecimalSeparator) + 1)

                ' REVISAMOS NRO DE DECIMALES EN STRING ENVIADO POR USUARIO PARA RECORTAR O SOBRARLA
                'SETTIGN NEW LENGTH OF DECIMALS PART ON STRING INPUT 
                If strDecimal.Length > intNumDecimales Then
                    strDecimal = strDecimal.Substring(0, intNumDecimales + 1)
                End If

            End If

            'ARMAMOS LA CADENA FINAL CON VALORES PROCESADOS PREVIAMENTE
            strFormat = strSinDecimal + strFormat + strDecimal
            Return strFormat
        Else
            Return strValor
        End If
    End Function
    ''' <summary>
    ''' Export to PDF with the same query inputs as the custom Excel export, including the date
    ''' type. It has no title block: headers are in row 3 and data starts at row 4, and the sheet is
    ''' exported in landscape.
    ''' </summary>
    Sub exportar_pdf_ingresos_personalizado()
        Dim rutaGuardar, ArchivoSeleccionado As String
        Dim folderDlg As New FolderBrowserDialog
        Dim result As DialogResult = folderDlg.ShowDialog()
        If (result = DialogResult.OK) Then
            ArchivoSeleccionado = folderDlg.SelectedPath
            Dim fgi As String = dteFechaDesde.Value.ToString("yyyy-MM-dd")
            Dim ffi As String = dteFechaHasta.Value.ToString("yyyy-MM-dd")
            Dim estado As Integer
            ' Same folder-plus-name path as the other exports, with the .pdf extension.
            rutaGuardar = ArchivoSeleccionado & "\" & archivoguardar & ".pdf"
            frmProgress.Show()
            Try

                Dim oXL As Excel.Application
                Dim oWB As Excel.Workbook
                Dim oSheet As Excel.Worksheet
                ' Start Excel and get Application object.
                oXL = New Excel.Application
                oXL.SheetsInNewWorkbook = 1
                oWB = oXL.Workbooks.Add()
                oSheet = oWB.Worksheets(1)
                Dim dtExportar As New DataTable
                Dim date_a, date_b As String
                date_a = dteFechaDesde.Value.ToString("yyyy-MM-dd 00:00:00")
                date_b = dteFechaHasta.Value.ToString("yyyy-MM-dd 23:59:59")

                If cboEstado.SelectedItem = "Recibido" Then
                    estado = 1
                ElseIf cboEstado.SelectedItem = "Entregado" Then
                    estado = 2
                ElseIf cboEstado.SelectedItem = "Rechazado" Then
                    estado = 3
                ElseIf cboEstado.SelectedItem = "Listo" Then
                    estado = 4
                ElseIf cboEstado.SelectedItem = "Vencidos" Then
                    estado = 5
                ElseIf cboEstado.SelectedItem = "Por Vencer" Then
                    estado = 6
                End If
                ' The export table comes from getIngresosExportar and replaces dataExport, so the
                ' headers in A to R must match its column order.
                dataExport = objOrden.getIngresosExportar(estado, txtusuario.Text, date_a, date_b, cbotpofecha.SelectedItem)
                oSheet.Name = "Lavanderia"

                frmProgress.ProgressBar1.Value = 0
                frmProgress.ProgressBar1.Maximum = dataExport.Rows.Count
                Dim dtIngreso As DataTable = objOrden.getDatosEmpresa()

                Dim dtPagos As DataTable
                ' dgvIngresos.CurrentRow must be set here. DescargarPDFToolStripMenuItem_Click
                ' checks this before calling.
                Dim dtProducto As DataTable = objOrden.getIngresosxId(dgvIngresos.Item(0, dgvIngresos.CurrentRow.Index).Value)
                dtPagos = objOrden.getPagosxId(dgvIngresos.Item(0, dgvIngresos.CurrentRow.Index).Value)
                If dataExport.Rows.Count > 0 Then
                    oSheet.Cells(3, 1) = "DOC"
                    oSheet.Cells(3, 2) = "ESTADO"
                    oSheet.Cells(3, 3) = "FECHA INGRESO"
                    oSheet.Cells(3, 4) = "ATIENDE"
                    oSheet.Cells(3, 5) = "FAMILIA"
                    oSheet.Cells(3, 6) = "SUBCATEGORIA"
                    oSheet.Cells(3, 7) = "PRODUCTO O SERV."
                    oSheet.Cells(3, 8) = "PRECIO"
                    oSheet.Cells(3, 9) = "CANT"
                    oSheet.Cells(3, 10) = "UNID"
                    oSheet.Cells(3, 11) = "DCTO"
                    oSheet.Cells(3, 12) = "TOTAL"
                    oSheet.Cells(3, 13) = "MEDIO DE PAGO"
                    oSheet.Cells(3, 14) = "TIPO DE OPERACIÓN"
                    oSheet.Cells(3, 15) = "CLIENTE"
                    oSheet.Cells(3, 16) = "FONO CLIENTE"
                    oSheet.Cells(3, 17) = "FECHA PAGO"
                    oSheet.Cells(3, 18) = "FECHA ENTREGA"
                    oSheet.Range("A3", "R3").Font.Bold = True
                    oSheet.Range("A3", "R3").Interior.Color = Color.LightBlue
                End If
                Dim i, j As Integer
                For i = 0 To dataExport.Rows.Count - 1
                    For j = 0 To dataExport.Columns.Count - 1
                        ' Each record goes to sheet row i + 4, one COM call per cell.
                        oSheet.Cells(i + 4, j + 1) = dataExport.Rows(i)(j)
                    Next
                    frmProgress.ProgressBar1.Value = i + 1
                Next
                ' Borders and autofit cover A3 to column R of the last data row. For example, 2
                ' rows give A3:R5.
                oSheet.Range("A3", "R" & (dataExport.Rows.Count + 3)).Borders.LineStyle = Excel.XlLineStyle.xlContinuous

                oSheet.Range("A3:R" & (dataExport.Rows.Count + 3)).Columns.AutoFit()
                oXL.DisplayAlerts = False
                oSheet.PageSetup.Orientation = Excel.XlPageOrientation.xlLandscape

                ' Writes only this sheet to the PDF file. The workbook closes afterwards without a
                ' save prompt because alerts are off.
                oSheet.ExportAsFixedFormat(Excel.XlFixedFormatType.xlTypePDF, rutaGuardar)
                oWB.Close()
                oXL.Quit()
                MessageBox.Show("Exportación guardada correctamente")
                frmProgress.Close()
                Try
                    Process.Start(rutaGuardar)
                Catch ex As Exception
                    ' Saved already; only opening it failed (no program for the file).
                End Try
            Catch ex As Exception
                MessageBox.Show("Error " & ex.Message)
                frmProgress.Close()
            End Try
        End If
    End Sub
#End Region
    Private Sub ImprimirArtículoToolStripMenuItem_Click_1(sender As System.Object, e As System.EventArgs) Handles ImprimirArtículoToolStripMenuItem.Click
        If dgvIngresos.CurrentRow Is Nothing Then
            MessageBox.Show("Seleccione ingreso  que desea imprimir", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim dtIngreso As New DataTable
        ' Same lookup as the receipt print. Rows(0) assumes the order ID from column 0 exists.
        dtIngreso = objOrden.getIngresosxId(dgvIngresos.Item(0, dgvIngresos.CurrentRow.Index).Value)
        Dim tipo = "PAGO"
        Dim abono As Double = 0
        If IsDBNull(dtIngreso.Rows(0).Item("FechaPago")) Then
            tipo = "ABONO"
            abono = dtIngreso.Rows(0).Item("Abono")
        End If
        Dim fechagrabar = Format(dtIngreso.Rows(0).Item(1), "dd-MM-yyyy ")
        Dim horagrabar = Format(dtIngreso.Rows(0).Item(1), "HH:mm:ss")
        ' Unlike the receipt print, this passes CANTIMPENTRADA, the fixed type "FAMILIAS" and an
        ' amount of 0 to frmPrincipal.imprimir.
        frmPrincipal.imprimir(1, dgvIngresos.Item(0, dgvIngresos.CurrentRow.Index).Value, Me, CANTIMPENTRADA, "FAMILIAS", 0, fechagrabar, horagrabar, True)
    End Sub

    Private Sub btnAsignarTrabajo_Click(sender As System.Object, e As System.EventArgs) Handles btnAsignarTrabajo.Click
        ' Shows the default frmAssignacionTrabajo instance and gives it focus.
        frmAsignacionTrabajo.Show()
        frmAsignacionTrabajo.Focus()
    End Sub

    Private Sub callSendData(ByVal param As Object)
        ' DirectCast throws InvalidCastException for anything other than clsParameterRemote.
        ' Callers must pass that type.
        Dim clsParam As clsParameterRemote = DirectCast(param, clsParameterRemote)
        Dim Data As String = Me.getDataJson(clsParam.method, clsParam.dt, clsParam.id)
        ' A new thread is created for every send and stored in the field. callSendData returns as
        ' soon as the thread starts, so the UI never waits for the network call.
        thread = New Thread(AddressOf serv.sendDataEx)
        Dim pars As New ParamsRemote
        ' The JSON is turned into UTF-8 bytes and then Base64 text before it is handed to
        ' serv.sendDataEx through ParamsRemote.
        pars.value = EncodeStrToBase64(Data)
        thread.Start(pars)
    End Sub
    Private Function getDataJson(ByVal method As String, ByVal dt As DataTable, ByVal id As Integer) As String
        Dim encabezado As Integer = 0
        Dim Data As String = ""
        Data = Data + "{"
        ' Built by plain string concatenation. RUTREMOTE and method are inserted verbatim, so they
        ' must contain no double quote or backslash for the text to stay valid JSON.
        Data = Data + """rut_suc"":""" + RUTREMOTE + """,""table"":""operacion_prenda"",""method"":""" + method + ""","
        If method = "DELETE" Then
            ' For DELETE with id 57, the result is
            ' {"rut_suc":"<RUTREMOTE>","table":"operacion_prenda","method":"DELETE","IDOperacion":57}.
            Data = Data + """IDOperacion"":" + id.ToString + ""
        End If


        Data = Data + "}"
        Return Data
    End Function
    ''' <summary>
    ''' Reverses EncodeStrToBase64: Base64 to bytes, then UTF-8 text. Convert.FromBase64String
    ''' throws FormatException on input that is not valid Base64.
    ''' </summary>
    Public Shared Function DecodeBase64ToString(ByVal valor As String) As String
        Dim dataDecode As Byte()
        dataDecode = Convert.FromBase64String(valor)
        Return System.Text.Encoding.UTF8.GetString(dataDecode)
    End Function
    Public Shared Function EncodeStrToBase64(ByVal valor As String) As String
        Dim data As Byte()
        ' UTF-8 keeps accented characters intact. For example, "{}" encodes to "e30=".
        data = System.Text.Encoding.UTF8.GetBytes(valor)
        Return Convert.ToBase64String(data)
    End Function

    Private Sub dgvDetalleIngresos_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvDetalleIngresos.CellContentClick
        ' Only clicks on column 7, the blue Casillero column, open the locker picker. Clicks on
        ' other columns do nothing.
        If e.ColumnIndex = 7 Then
            Try
                ' A new frmSeleccionarCasillero is created for each click. It is shown first, and
                ' its labels are filled from columns 8, 9 and 10 of the current row.
                Dim f As New frmSeleccionarCasillero
                f.Show()
                f.lblIDOperacionPrenda.Text = dgvDetalleIngresos.Item(8, dgvDetalleIngresos.CurrentRow.Index).Value
                f.lblidProducto.Text = dgvDetalleIngresos.Item(9, dgvDetalleIngresos.CurrentRow.Index).Value
                ' On a group header row the Grupo cell is DBNull, so this assignment throws. The
                ' empty Catch then leaves the already shown form with only its first two labels
                ' filled.
                f.lblgrupo.Text = dgvDetalleIngresos.Item(10, dgvDetalleIngresos.CurrentRow.Index).Value
                f.Focus()


            Catch ex As Exception

            End Try
        End If
    End Sub
End Class
