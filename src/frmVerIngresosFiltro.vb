''' <summary>
''' Fills the detail grid from the order selected in the income grid. Each selection change reads
''' the order id from the first cell and fetches the order's detail rows through objOrden. It copies
''' them into a new all-text table, looking up the assigned operator for each row. Before each run
''' of rows sharing a Grupo value, it inserts a header row with the subcategory and the group
''' comment. The table is bound to dgvDetalleIngresos and the header rows are coloured.
''' </summary>
Public Class frmVerIngresosFiltro

    Private objOrden As New clsOrdenes


    Private Sub dgvIngresos_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvIngresos.CellContentClick

    End Sub

    Private Sub dgvIngresos_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dgvIngresos.SelectionChanged
        ' The grid can have no current row, for example while it is empty or being rebound, so
        ' there is nothing to look up.
        If Me.dgvIngresos.CurrentRow Is Nothing Then Exit Sub

        Try
            Dim idorden As Integer = CInt(Me.dgvIngresos.Item(0, dgvIngresos.CurrentRow.Index).Value)


            Dim tbDetalleOrden As New DataTable
            Dim tbDetalle As New DataTable


            tbDetalleOrden = objOrden.getIngresosDetalle(idorden)

            ' Every column is text so header rows can leave the numeric columns blank.
            tbDetalle.Columns.Add("Familia", GetType(System.String))
            tbDetalle.Columns.Add("Producto/Servicio", GetType(System.String))
            tbDetalle.Columns.Add("Comentario", GetType(System.String))
            tbDetalle.Columns.Add("Cantidad", GetType(System.String))
            tbDetalle.Columns.Add("Unidad", GetType(System.String))
            tbDetalle.Columns.Add("Subtotal", GetType(System.String))
            tbDetalle.Columns.Add("IDOperacion", GetType(System.String))
            tbDetalle.Columns.Add("IDProducto", GetType(System.String))
            tbDetalle.Columns.Add("Operario", GetType(System.String))

            Dim i As Integer = 0
            Dim fila As Integer = 0

            Dim grupo As Integer
            Dim grupo_ant As Integer
            Dim comentariogrupo As String

            Dim arrfilasgrupos As New ArrayList()

            Dim operario As String

            For i = 0 To tbDetalleOrden.Rows.Count - 1

                grupo = CInt(tbDetalleOrden.Rows(i)("Grupo"))

                ' grupo_ant starts at 0, so a first group numbered 0 gets no header. A header
                ' appears only when consecutive rows differ, so a group split by another group
                ' gets two headers.
                If grupo <> grupo_ant Then
                    grupo_ant = grupo
                    comentariogrupo = objOrden.getComentarioGrupo(CInt(tbDetalleOrden.Rows(i)("IDOperacion")), grupo_ant)
                    tbDetalle.Rows.Add("", _
                                       tbDetalleOrden.Rows(i)("Subcategoria"), _
                                        comentariogrupo, _
                                       "", _
                                       "", _
                                       "", _
                                       "", _
                                       "", _
                                       "")
                    ' fila is always the index the next added row will take. For groups 5,5,7 the
                    ' headers land at 0 and 3 and the details at 1, 2 and 4.
                    arrfilasgrupos.Add(fila)
                    fila = fila + 1
                End If

                fila = fila + 1

                ' Runs one lookup per detail row, on top of one comment lookup per group.
                operario = objOrden.getOperarioAsignadoCategoria(CInt(tbDetalleOrden.Rows(i)("IDOperacion")), CInt(tbDetalleOrden.Rows(i)("IDCategoria")), CInt(tbDetalleOrden.Rows(i)("IDProducto")))

                tbDetalle.Rows.Add(tbDetalleOrden.Rows(i)("Familia"), _
                                   tbDetalleOrden.Rows(i)("Producto/Servicio"), _
                                   tbDetalleOrden.Rows(i)("Comentario"), _
                                   tbDetalleOrden.Rows(i)("Cantidad"), _
                                   tbDetalleOrden.Rows(i)("Unidad"), _
                                   tbDetalleOrden.Rows(i)("Subtotal"), _
                                   tbDetalleOrden.Rows(i)("IDOperacion"), _
                                   tbDetalleOrden.Rows(i)("IDProducto"), _
                                   operario)

            Next

            ' Bound with autosizing off, then sized to its cells: Mono's grid throws sizing a column that its new row lacks.
            dgvDetalleIngresos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            Me.dgvDetalleIngresos.DataSource = tbDetalle
            dgvDetalleIngresos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells

            ' Column 3 is Cantidad.
            dgvDetalleIngresos.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            ' Styles are applied after binding because the grid rows exist only then. The recorded
            ' indices match because rows are bound in table order.
            For i = 0 To arrfilasgrupos.Count - 1
                Me.dgvDetalleIngresos.Rows(CInt(arrfilasgrupos(i))).Cells(1).Style.ForeColor = Color.SaddleBrown
                Me.dgvDetalleIngresos.Rows(CInt(arrfilasgrupos(i))).Cells(2).Style.ForeColor = Color.SaddleBrown
            Next



        Catch ex As Exception
            ' The detail grid is bound only after the loop, so a failure before binding leaves it
            ' showing the previous order.
            MessageBox.Show(ex.Message, "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
End Class
