''' <summary>
''' Staff bonus screen. Search, export and payment all work on dataExport, which holds the last
''' search result until the operator changes.
''' </summary>
Public Class frmOperariosBonos
    Dim objOperarios As New clsOperarios
    Dim objOrden As New clsOrdenes
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        grilla()
    End Sub

    ''' <summary>
    ''' Runs one search and rebinds dataExport, which the export, the payment and the discount menu
    ''' then all use. The form is disabled while it runs, so a second click cannot start another
    ''' search. An empty result shows zero in both totals.
    ''' </summary>
    Public Sub grilla()
        Me.Enabled = False
        Dim fec_desde, fec_hasta As String
        Dim nro_doc As Integer = 0
        ' Both ends are turned into text that covers whole days. For example, picking the same day
        ' in both pickers searches from 00:00:00 to 23:59:59 of that day.
        fec_desde = dteFechaDesde.Value.ToString("yyyy-MM-dd 00:00:00")
        fec_hasta = dteFechaHasta.Value.ToString("yyyy-MM-dd 23:59:59")
        ' When the selected value is DBNull, idoperario keeps its previous value, which starts at
        ' 0.
        If Not IsDBNull(cboOperario.SelectedValue) Then
            idoperario = cboOperario.SelectedValue
        End If
        Try
            ' A leading letter O is stripped, so "O123" searches document 123. Text that does not
            ' convert, such as an empty box, throws, and nro_doc stays 0.
            nro_doc = txtnrodoc.Text.Replace("O", "")
        Catch ex As Exception
        End Try
        dataExport = objOperarios.cuantoPagarOperarioBono(idoperario, fec_desde, fec_hasta, nro_doc)
        dgvOperarioBono.DataSource = dataExport
        If dataExport.Rows.Count > 0 Then
            ' Each total sums TotalPagar over the rows with that EstadoPago. If no row matches,
            ' Compute returns DBNull, and the label shows an empty string.
            lblTotalPagado.Text = dataExport.Compute("SUM(TotalPagar)", "EstadoPago='Pagado'").ToString
            lblTotalPendiente.Text = dataExport.Compute("SUM(TotalPagar)", "EstadoPago='Pendiente'").ToString
            ' Columns are addressed by position. The positions match the export headers, so 6 is
            ' PRODUCTO and 12 is TOTAL PAGAR. Column 11 keeps the default alignment and width.
            dgvOperarioBono.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            dgvOperarioBono.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            dgvOperarioBono.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            dgvOperarioBono.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            dgvOperarioBono.Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            dgvOperarioBono.Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            dgvOperarioBono.Columns(0).Width = 40  'ID
            dgvOperarioBono.Columns(1).Width = 65  'NRO DOC
            dgvOperarioBono.Columns(2).Width = 80  'FECHA
            dgvOperarioBono.Columns(3).Width = 80  'OPERARIO
            dgvOperarioBono.Columns(4).Width = 75  'FAMILIA
            dgvOperarioBono.Columns(5).Width = 40  'ID CATEGORIA
            dgvOperarioBono.Columns(6).Width = 60  'PRODUCTO
            dgvOperarioBono.Columns(7).Width = 40 'PORCENTAJE
            dgvOperarioBono.Columns(8).Width = 50 'IMPORTE
            dgvOperarioBono.Columns(9).Width = 50 'COMISION
            dgvOperarioBono.Columns(10).Width = 50  'DESCUENTO
            dgvOperarioBono.Columns(12).Width = 70  'TOTAL PAGAR

            dgvOperarioBono.Columns(13).Width = 70    'ESTADO PAGO
        Else
            lblTotalPagado.Text = 0
            lblTotalPendiente.Text = 0
        End If
        Me.Enabled = True
    End Sub

    ''' <summary>
    ''' Fills the operator combo. The returned table must have Nombre and IDOperario columns,
    ''' because grilla reads SelectedValue from IDOperario.
    ''' </summary>
    Public Sub cboOperario1()
        Dim dataoperario As New DataTable
        dataoperario = objOperarios.listarcomboOperariosyTodos
        cboOperario.DataSource = dataoperario
        cboOperario.DisplayMember = "Nombre"
        cboOperario.ValueMember = "IDOperario"
    End Sub

    Private Sub frmOperariosBonos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblMoneda.Text = SIMBOLOM
        ' The combo is filled before the first search, so grilla can read a selected operator.
        ' Both dates start at today, so the first search covers only the current day.
        cboOperario1()
        dteFechaDesde.Value = Now
        dteFechaHasta.Value = Now
        grilla()
        dgvOperarioBono.ContextMenuStrip = ContextMenuStrip1
    End Sub

    Private Sub dgvOperarioBono_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvOperarioBono.CellContentClick

    End Sub


    Private Sub IngresarDescuentoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IngresarDescuentoToolStripMenuItem.Click
        ' The check on column 0 stops the menu action when no row is selected or the ID cell holds
        ' DBNull.
        If dgvOperarioBono.CurrentRow Is Nothing OrElse IsDBNull(dgvOperarioBono.Item(0, dgvOperarioBono.CurrentRow.Index).Value) Then
            MessageBox.Show("Seleccione registro", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Dim estadopago As String
            Dim idorden, idfamilia, idproducto, idgrupo As Integer
            ' The IDs are read from fixed grid positions 1, 5, 13, 15 and 16. Reordering the
            ' columns in the query would feed the wrong values to the discount lookup.
            idorden = dgvOperarioBono.Item(1, dgvOperarioBono.CurrentRow.Index).Value
            idfamilia = dgvOperarioBono.Item(5, dgvOperarioBono.CurrentRow.Index).Value
            estadopago = dgvOperarioBono.Item(13, dgvOperarioBono.CurrentRow.Index).Value
            idproducto = dgvOperarioBono.Item(15, dgvOperarioBono.CurrentRow.Index).Value
            idgrupo = dgvOperarioBono.Item(16, dgvOperarioBono.CurrentRow.Index).Value
            ' A product ID of zero or less is refused with the message for old orders. A discount
            ' is allowed only on rows still marked Pendiente.
            If idproducto > 0 Then
                If estadopago = "Pendiente" Then
                    Dim dataimportebono As DataTable
                    dataimportebono = objOrden.getDescuentoBono(idorden, idfamilia, idproducto, idgrupo)
                    ' The discount form is shown first and then its labels are filled. When an
                    ' earlier discount row comes back, its ID, amount and comment are loaded;
                    ' otherwise lblid is set to 0 and the text boxes are cleared.
                    frmDescuentoBono.Show()
                    frmDescuentoBono.Focus()
                    frmDescuentoBono.lblidfamilia.Text = idfamilia
                    frmDescuentoBono.lblidorden.Text = idorden
                    frmDescuentoBono.lblfamilia.Text = dgvOperarioBono.Item(4, dgvOperarioBono.CurrentRow.Index).Value
                    frmDescuentoBono.lblidproducto.Text = idproducto
                    frmDescuentoBono.lblGrupo.Text = idgrupo
                    If dataimportebono.Rows.Count > 0 Then
                        frmDescuentoBono.lblid.Text = dataimportebono.Rows(0).Item("ID")
                        frmDescuentoBono.txtdescuento.Text = dataimportebono.Rows(0).Item("Descuento")
                        frmDescuentoBono.txtComentario.Text = dataimportebono.Rows(0).Item("Comentario")
                    Else
                        frmDescuentoBono.lblid.Text = 0
                        frmDescuentoBono.txtdescuento.Text = ""
                        frmDescuentoBono.txtComentario.Text = ""
                    End If
                Else
                    MessageBox.Show("No puede agregar descuento a bono de una orden ya pagada")
                End If
            Else
                MessageBox.Show("No válido para órdenes antiguas")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Holds the file name typed in btnExportar_Click for exportar_excel_bonos to use.
    ''' </summary>
    Private archivoguardar As String
    ''' <summary>
    ''' Keeps the last non-DBNull operator that grilla read from the combo.
    ''' </summary>
    Dim idoperario As Integer = 0
    ''' <summary>
    ''' Holds the last search result. grilla, the export, the payment and the combo handler all read
    ''' or replace it.
    ''' </summary>
    Dim dataExport As New DataTable

    Private Sub btnExportar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportar.Click
        ' InputBox returns an empty string on Cancel, so cancelling or leaving the name blank
        ' skips the export.
        archivoguardar = InputBox("Escriba un nombre al archivo", "Nombre")
        If archivoguardar <> "" Then
            exportar_excel_bonos()
        End If
    End Sub

    Public Sub exportar_excel_bonos()
        Me.Enabled = False
        Dim folder As String
        Dim myfolder As New FolderBrowserDialog
        If myfolder.ShowDialog = Windows.Forms.DialogResult.OK Then
            folder = myfolder.SelectedPath
            Dim fecha1 As String
            Dim fecha2 As String
            fecha1 = dteFechaDesde.Value.ToString("yyyy-MM-dd")
            fecha2 = dteFechaHasta.Value.ToString("yyyy-MM-dd")
            ' The full path is the chosen folder, then the typed name, then the .xlsx extension,
            ' which matches the Open XML format passed to SaveAs.
            Dim rutacompleta As String = folder & "\" & archivoguardar & ".xlsx"
            frmProgress.Show()
            Try
                Dim ExcelAppl As New Microsoft.Office.Interop.Excel.Application
                ' cargamos un workbook con una hoja de trabajo
                ExcelAppl.SheetsInNewWorkbook = 1
                Dim WorkBk As Microsoft.Office.Interop.Excel.Workbook
                WorkBk = ExcelAppl.Workbooks.Add()
                Dim WorkSht As Microsoft.Office.Interop.Excel.Worksheet
                WorkSht = WorkBk.Worksheets.Item(1)

                'renombramos la hoja de trabajo
                WorkSht.Name = "Lavanderia"
                Dim fila As Integer
                Dim colum As Integer
                frmProgress.ProgressBar1.Value = 0
                'Cargo los encabezados de las columnas
                frmProgress.ProgressBar1.Maximum = dataExport.Rows.Count
                ' The header row is written only when there are rows. It has 16 columns, A to P,
                ' and the bold and colour formatting is limited to that range.
                If dataExport.Rows.Count > 0 Then
                    WorkSht.Cells(1, 1) = "ID"
                    WorkSht.Cells(1, 2) = "NRO DOC"
                    WorkSht.Cells(1, 3) = "FECHA"
                    WorkSht.Cells(1, 4) = "OPERARIO"
                    WorkSht.Cells(1, 5) = "FAMILIA"
                    WorkSht.Cells(1, 6) = "ID CATEGORIA"
                    WorkSht.Cells(1, 7) = "PRODUCTO"
                    WorkSht.Cells(1, 8) = "PORCENTAJE"
                    WorkSht.Cells(1, 9) = "IMPORTE"
                    WorkSht.Cells(1, 10) = "COMISION"
                    WorkSht.Cells(1, 11) = "DESCUENTO"
                    WorkSht.Cells(1, 12) = "COMENTARIO"
                    WorkSht.Cells(1, 13) = "TOTAL PAGAR"
                    WorkSht.Cells(1, 14) = "ESTADO PAGO"
                    WorkSht.Cells(1, 15) = "FECHA PAGO"
                    WorkSht.Cells(1, 16) = "ID PRODUCTO"

                    WorkSht.Range("A1", "P1").Font.Bold = True
                    WorkSht.Range("A1", "P1").Interior.Color = Color.LightBlue
                End If

                ' Recorremos todas las filas, y por cada fila todas las columnas
                ' e vamos escribiendo.
                For fila = 0 To dataExport.Rows.Count - 1

                    For colum = 0 To dataExport.Columns.Count - 1
                        ' Data starts on sheet row 2 because row 1 holds the headers. The column
                        ' is shifted by one because Excel cells start at 1. For example, the first
                        ' column of dataExport row 0 goes to cell A2.
                        WorkSht.Cells(fila + 2, colum + 1) = dataExport.Rows(fila).Item(colum)
                    Next colum

                    frmProgress.ProgressBar1.Value = fila + 1

                Next fila
                ' The bordered range runs to the last data row. For example, 10 rows give A1:P11,
                ' and an empty table gives A1:P1.
                WorkSht.Range("A1", "P" & dataExport.Rows.Count + 1).Borders.LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
                WorkSht.Range("A1:P" & (dataExport.Rows.Count + 1)).Columns.AutoFit()
                ' With alerts off, SaveAs overwrites a file of the same name without asking.
                ExcelAppl.DisplayAlerts = False
                WorkBk.SaveAs(rutacompleta, Microsoft.Office.Interop.Excel.XlFileFormat.xlOpenXMLWorkbook)
                WorkBk.Close()
                ExcelAppl.Quit()
                MessageBox.Show("Exportación guardada correctamente")
                frmProgress.Close()
                Try
                    System.Diagnostics.Process.Start(rutacompleta)
                Catch ex As Exception
                    ' Saved already; only opening it failed (no program for the file).
                End Try

            Catch ex As Exception
                ' Any failure in building or saving the workbook ends up here. The progress form
                ' is closed and the message is shown.
                MessageBox.Show("Error " & ex.Message)
                frmProgress.Close()
            End Try
        End If
        Me.Enabled = True
    End Sub

    ''' <summary>
    ''' Pays every Pendiente row of the current search as one operation, after the user confirms.
    ''' The form stays disabled until the work ends.
    ''' </summary>
    Private Sub btnPagar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPagar.Click
        Me.Enabled = False
        Dim i As Integer
        Dim ids As String = ""
        Dim TotalP As Double
        For i = 0 To dataExport.Rows.Count - 1
            ' Builds a comma-separated ID list and the running total. For example, pending rows
            ' with ID 5 paying 20 and ID 8 paying 15 give "5,8" and a total of 35.
            If dataExport.Rows(i).Item("EstadoPago") = "Pendiente" Then
                If ids <> "" Then
                    ids = ids & ","
                End If
                ids = ids & dataExport.Rows(i).Item("ID")
                TotalP = TotalP + dataExport.Rows(i).Item("TotalPagar")
            End If
        Next
        ' Pending rows whose TotalPagar adds up to zero or less are treated the same as having
        ' nothing to pay.
        If TotalP > 0 Then
            Dim result As DialogResult = MessageBox.Show("Se ha encontrado $ " & TotalP & " por pagar, ¿está seguro que desea pagarlo? .Esta operación no tiene opción de volver atrás", "Sistema", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
            If result = Windows.Forms.DialogResult.OK Then
                ' All the listed IDs are marked paid in one call. The grid is then reloaded
                ' through grilla, so those rows show their new state and drop out of later
                ' payments.
                objOperarios.modificaOperarioCategoriaPagado(ids)
                MessageBox.Show(" Operación correcta", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)
                frmAsignacionTrabajo.Close()
                grilla()
            End If
        Else
            MessageBox.Show(" Error, no hay registros por pagar", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        Me.Enabled = True
    End Sub

    ''' <summary>
    ''' Changing operator clears the grid, the totals and dataExport, so export and payment wait
    ''' for a new search.
    ''' </summary>
    Private Sub cboOperario_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboOperario.SelectedIndexChanged
        lblTotalPagado.Text = 0
        lblTotalPendiente.Text = 0
        ' The table is replaced only when the grid shows rows. Otherwise dataExport is left as it
        ' is.
        If dgvOperarioBono.Rows.Count > 0 Then
            dataExport = New DataTable
            dgvOperarioBono.DataSource = dataExport
        End If
    End Sub
End Class
