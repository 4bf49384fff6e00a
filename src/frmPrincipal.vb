''' <summary>
''' Main window, shown by frmLogin after a good login. Its menu opens every screen; closing it ends
''' the program.
''' </summary>
Public Class frmPrincipal
    Dim objGeneral As New clsGeneral

    Private Sub frmPrincipal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The menu takes its colours from clsCustomColorTable through the standard professional
        ' renderer.
        MenuStrip1.Renderer = New ToolStripProfessionalRenderer(New clsCustomColorTable)
        ' The logo is shown only when a path is set and the file exists; otherwise the picture box
        ' keeps its designer background. Image.FromFile keeps the file open for as long as the
        ' image lives.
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
        ' Rows are read by position, so once any exist there must be at least four, in this order:
        ' row 0 holds currency and tax, and rows 2 and 3 hold the entry and payment copy settings.
        Dim dt As DataTable = objGeneral.datosConfiguracion
        If dt.Rows.Count > 0 Then
            MONEDA = dt.Rows(0).Item("Param1")
            IMPUESTO = dt.Rows(0).Item("Param3")
            SIMBOLOM = dt.Rows(0).Item("SimboloM")
            ' When Param3 is "1", Param2 is the copy count: Param3 "1" with Param2 "2" gives 2
            ' copies. Any other Param3 gives 0, and imprimir prints nothing for fewer than one
            ' copy.
            CANTIMPENTRADA = If(dt.Rows(2).Item("Param3") = "1", dt.Rows(2).Item("Param2"), 0)
            CANTIMPSALIDA = If(dt.Rows(3).Item("Param3") = "1", dt.Rows(3).Item("Param2"), 0)
        End If
        ' Configuracion 2 is printer 1 and 5 is printer 2, the same ids the two Impresora menu
        ' items hand to frmImpresora.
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
        ' The code is set only when exactly one cash register is open; none or several leave
        ' CODIGOCAJAOPERACION as it was.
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
        ' Closing first discards the default instance, so Show builds a fresh form instead of
        ' reusing one set to the other printer. lblIDConf is set before Show, so the form's Load
        ' already sees which configuration to edit.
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
        ' Zero or negative copies, as cargaConfiguracion gives when a print setting is off, end
        ' here silently.
        If copias < 1 Then Exit Sub
        Try
            Dim pags = paginasImpresion(idoperacion, concepto, monto, fecha, hora, imprimeterminos)
            ' An order id with no rows gives no pages, so nothing is printed and no message is
            ' shown.
            If pags.Count = 0 Then Exit Sub
            Dim nombre As String = If(impresora = 2, NOMBREIMPRESORA2, NOMBREIMPRESORA1)
            ' The stored name must match an installed printer exactly; an empty name from unread
            ' settings also stops here with the message.
            If Not Printing.PrinterSettings.InstalledPrinters.Cast(Of String).Contains(nombre) Then
                MessageBox.Show(frm, "No se encuentra la impresora " & nombre, "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            PrintDocument1.PrinterSettings.PrinterName = nombre
            ' Val reads the leading number of the stored width: "280" gives 280 hundredths of an
            ' inch (2.8 in). An empty or non-numeric value gives 0 and falls back to 320 (3.2 in).
            anchoPapel = Val(If(impresora = 2, ANCHOPAPEL2, ANCHOPAPEL1))
            If anchoPapel <= 0 Then anchoPapel = 320
            ' The page is as tall as the tallest page drawn at 100 dpi (hundredths of an inch, the
            ' printer's unit) plus the end-of-paper space.
            Dim alto As Single = 0
            Using bmp As New Bitmap(1, 1)
                bmp.SetResolution(100, 100)
                Using g As Graphics = Graphics.FromImage(bmp)
                    For Each p In pags
                        ' dibujaPagina draws on the throwaway bitmap only to get each page's
                        ' height: pages of 410 and 380 give alto 410.
                        alto = Math.Max(alto, dibujaPagina(g, p, anchoPapel))
                    Next
                End Using
            End Using
            ' Width 320, tallest page 410 and a stored end space of "50" give a 320 × 460 custom
            ' paper. Val turns an empty end space into 0.
            PrintDocument1.DefaultPageSettings.PaperSize = New Printing.PaperSize("Ticket", anchoPapel, alto + Val(If(impresora = 2, ALTOPAPEL2, ALTOPAPEL1)))
            PrintDocument1.DefaultPageSettings.Margins = New Printing.Margins(0, 0, 0, 0)
            ' Each copy repeats the whole page list in order, so 2 copies of a 3-label FAMILIAS
            ' run print 6 pages: 1, 2, 3, 1, 2, 3.
            paginas = New List(Of List(Of LineaImpresion))
            For i = 1 To copias
                paginas.AddRange(pags)
            Next
            ' Reset before each Print so PrintPage starts at the first page of this job.
            paginaActual = 0
            PrintDocument1.DocumentName = concepto & " " & idoperacion
            PrintDocument1.Print()
        Catch ex As Exception
            MessageBox.Show(frm, "Error al imprimir: " & ex.Message, "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' State carried from imprimir into the PrintPage calls it triggers: the pages of all copies in
    ''' order, the next page to draw and the width to draw them at.
    ''' </summary>
    Private paginas As List(Of List(Of LineaImpresion))
    Private paginaActual As Integer
    Private anchoPapel As Integer

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' A printer page is in hundredths of an inch, but Mono places and sizes its text as if they
        ' were points (1/72 inch).
        dibujaPagina(e.Graphics, paginas(paginaActual), anchoPapel, If(Type.GetType("Mono.Runtime") Is Nothing, 1, 0.72))
        paginaActual += 1
        ' With 6 pages, the sixth call leaves paginaActual at 6 and sets HasMorePages False,
        ' ending the job.
        e.HasMorePages = paginaActual < paginas.Count
    End Sub

    ''' <summary>
    ''' One printed line. Estilo: "T" title (bold, centred), "C" centred, "N" bold, "" plain, "LOGO" the
    ''' LOGONEGOCIO picture, "BARRA" Texto as a Code 39 barcode. Importe is drawn on the right.
    ''' </summary>
    Public Class LineaImpresion
        Public Estilo, Texto, Importe As String
    End Class

    Private Sub agrega(ByVal lineas As List(Of LineaImpresion), ByVal estilo As String, ByVal texto As String, Optional ByVal importe As String = "")
        lineas.Add(New LineaImpresion With {.Estilo = estilo, .Texto = texto, .Importe = importe})
    End Sub

    ''' <summary>An amount with its thousands and the up to two decimals that the order's totals keep (dosDecimales).</summary>
    Private Function importe(ByVal valor As Object) As String
        ' Trim drops the leading space when SIMBOLOM is empty.
        Return (SIMBOLOM & " " & frmListaIngresos.puntos(valor.ToString, 2)).Trim
    End Function

    ''' <summary>
    ''' The pages of one copy: the order ticket (one page), or for "FAMILIAS" one label per family
    ''' and group of the order (getTotalFamiliasIngresoxId; Total counts its detail lines).
    ''' </summary>
    Public Function paginasImpresion(ByVal idoperacion As String, ByVal concepto As String, ByVal monto As Double, ByVal fecha As String, ByVal hora As String, ByVal imprimeterminos As Boolean) As List(Of List(Of LineaImpresion))
        Dim objOrden As New clsOrdenes
        Dim pags As New List(Of List(Of LineaImpresion))
        Dim dt As DataTable = objOrden.getIngresosxId(idoperacion)
        If dt.Rows.Count = 0 Then Return pags
        ' Each row carries the order's header fields next to one order line, so row 0 serves as
        ' the header and the loop below reads every row as a line.
        Dim op As DataRow = dt.Rows(0)
        ' A missing delivery date prints as an empty "Entrega:" line.
        Dim entrega As String = If(IsDBNull(op("FechaEntrega")), "", Format(op("FechaEntrega"), "dd-MM-yyyy HH:mm"))
        Dim l As List(Of LineaImpresion)
        If concepto = "FAMILIAS" Then
            For Each fam As DataRow In objOrden.getTotalFamiliasIngresoxId(idoperacion).Rows
                l = New List(Of LineaImpresion)
                agrega(l, "T", "ORDEN Nº " & idoperacion)
                agrega(l, "", op("Cliente").ToString)
                ' Every family returned must have at least one line in dt with its IDCategoria,
                ' whose Categoria names the label; fam("Total") goes on the right.
                agrega(l, "N", dt.Select("IDCategoria = " & fam("IDCategoria"))(0)("Categoria").ToString.ToUpper, fam("Total").ToString)
                agrega(l, "", "Entrega: " & entrega)
                pags.Add(l)
            Next
            Return pags
        End If

        l = New List(Of LineaImpresion)
        ' The logo line is added only when logo printing is on and the file exists, since
        ' dibujaPagina opens LOGONEGOCIO with no check of its own.
        If IMPLOGO And LOGONEGOCIO <> "" AndAlso IO.File.Exists(LOGONEGOCIO) Then agrega(l, "LOGO", "")
        agrega(l, "T", NOMBRENEGOCIO)
        ' Empty business fields are skipped, so they leave no blank lines.
        For Each dato As String In {RUTNEGOCIO, GIRONEGOCIO, DIRECCIONNEGOCIO, CIUDADNEGOCIO, TELEFONONEGOCIO, EMAILNEGOCIO, NOMBRELOCAL}
            If dato <> "" Then agrega(l, "C", dato)
        Next
        agrega(l, "T", "ORDEN Nº " & idoperacion)
        ' The id must hold only digits: any other character is missing from code39, and the whole
        ' print stops in imprimir's Catch.
        If IMPCODIGOBARRA Then agrega(l, "BARRA", "N" & idoperacion & "G")
        ' fecha and hora are joined with no space, so any separator must come inside them; with no
        ' fecha the current time is printed.
        agrega(l, "", "Fecha: " & If(fecha <> "", fecha & hora, Now.ToString("dd-MM-yyyy HH:mm:ss")))
        agrega(l, "", "Atiende: " & op("Atiende").ToString)
        agrega(l, "", "Cliente: " & op("Cliente").ToString)
        agrega(l, "", "Fono: " & op("Fno. Cliente").ToString)
        If (op("TICKET") & op("TICKET2")).ToString <> "" Then agrega(l, "", "Ticket: " & (op("TICKET") & " " & op("TICKET2")).ToString.Trim)
        agrega(l, "", "Entrega: " & entrega)
        If op("Comentario").ToString <> "" Then agrega(l, "", op("Comentario").ToString)
        agrega(l, "", " ")

        ' Body as frmListaIngresos.getRows counts it: family heading, group heading and comment,
        ' then each line with its own comment.
        Dim familia As String = Nothing, grupo As String = Nothing
        For Each r As DataRow In dt.Rows
            ' Headings print only when the value changes, so rows must arrive grouped by family
            ' and group for each heading to print once. The first row gets its heading unless its
            ' family is empty, since VB compares Nothing equal to an empty string.
            If r("Categoria").ToString.ToUpper <> familia Then
                familia = r("Categoria").ToString.ToUpper
                agrega(l, "N", familia)
            End If
            If r("Grupo").ToString <> grupo Then
                grupo = r("Grupo").ToString
                agrega(l, "", r("Subcategoria").ToString.ToUpper)
                ' The group's comment is fetched once per group and printed right under its
                ' heading.
                Dim comentario As String = objOrden.getComentarioGrupo(idoperacion, r("Grupo"))
                If comentario <> "" Then agrega(l, "", comentario)
            End If
            ' Cantidad 2, Unidad "kg", Producto "Camisa" and Subtotal 3500 give "2kg x Camisa"
            ' with the amount on the right.
            agrega(l, "", r("Cantidad") & r("Unidad").ToString & " x " & r("Producto").ToString, importe(r("Subtotal")))
            If r("Comentario2").ToString <> "" Then agrega(l, "", "  " & r("Comentario2").ToString)
        Next

        agrega(l, "", " ")
        ' A null discount counts as 0, which prints neither the subtotal nor the discount line.
        Dim descuento As Double = If(IsDBNull(op("Descuento %")), 0, op("Descuento %"))
        If descuento > 0 Then
            agrega(l, "", "Subtotal", importe(op("TotalSDcto")))
            ' TotalSDcto 10000 and Total 9000 at 10 print Subtotal 10000 and "Descuento 10%" 1000.
            agrega(l, "", "Descuento " & descuento & "%", importe(op("TotalSDcto") - op("Total")))
        End If
        agrega(l, "N", "TOTAL", importe(op("Total")))
        If concepto = "ABONO" Or concepto = "PAGO RESTANTE" Then
            ' ABONO: monto is the deposit; PAGO RESTANTE: monto is what was left after op.Abono.
            Dim abonoPrevio As Double = If(concepto = "PAGO RESTANTE" And Not IsDBNull(op("Abono")), op("Abono"), 0)
            agrega(l, "", "Pagado", importe(monto))
            ' For a Total of 10000, an ABONO of 4000 gives Saldo 6000. A later PAGO RESTANTE of
            ' 6000 with Abono 4000 gives Saldo 0.
            agrega(l, "", "Saldo", importe(op("Total") - abonoPrevio - monto))
        End If
        Dim medios As New List(Of String)
        For Each mp As DataRow In objOrden.getMediosPagoOrden(idoperacion).Rows
            ' Each payment method is listed once, in first-seen order, even when several payments
            ' used it.
            If Not medios.Contains(mp("MedioPago").ToString) Then medios.Add(mp("MedioPago").ToString)
        Next
        If medios.Count > 0 Then agrega(l, "", "Medio de pago: " & String.Join(", ", medios))
        ' Terms print only when the caller asks for them and the business has set some.
        If imprimeterminos And CONDICIONESNEGOCIO <> "" Then
            agrega(l, "", " ")
            agrega(l, "C", CONDICIONESNEGOCIO)
        End If
        pags.Add(l)
        Return pags
    End Function

    ''' <summary>
    ''' Draws the lines from the top of a page ancho hundredths of an inch wide and returns the height
    ''' used, in hundredths of an inch. Text is drawn scaled by k. Long texts wrap.
    ''' </summary>
    Public Function dibujaPagina(ByVal g As Graphics, ByVal lineas As List(Of LineaImpresion), ByVal ancho As Single, Optional ByVal k As Single = 1) As Single
        ' A 5-unit margin sits at the top and on each side, so the text width w leaves 10 for both
        ' sides.
        Dim y As Single = 5
        Dim w As Single = ancho - 10
        Using normal As New Font("Arial", 8), negrita As New Font("Arial", 8, FontStyle.Bold), titulo As New Font("Arial", 10, FontStyle.Bold)
            For Each l In lineas
                If l.Estilo = "LOGO" Then
                    Using img As Image = Image.FromFile(LOGONEGOCIO)
                        ' The logo takes half the width, centred, with its height in proportion: w
                        ' 310 and a 400×200 image draw 155 × 77.5.
                        Dim h As Single = w / 2 * img.Height / img.Width
                        g.DrawImage(img, 5 + w / 4, y, w / 2, h)
                        y += h + 3
                    End Using
                    Continue For
                End If
                Dim f As Font = If(l.Estilo = "T", titulo, If(l.Estilo = "N", negrita, normal))
                Dim formato As New StringFormat With {.Alignment = If(l.Estilo = "" Or l.Estilo = "N", StringAlignment.Near, StringAlignment.Center)}
                ' A BARRA line draws the bars and moves down 42 (40 of bars plus 2 of gap). It
                ' then still draws its Texto centred below as a readable caption.
                If l.Estilo = "BARRA" Then
                    dibujaCodigoBarras(g, l.Texto, y, w)
                    y += 42
                End If
                ' The amount is measured first so the text's box leaves room for it on the right.
                ' The 10000 height lets the text wrap onto as many lines as it needs.
                Dim anchoImporte As Single = If(l.Importe <> "", g.MeasureString(l.Importe, f).Width, 0)
                Dim area As New SizeF(w - anchoImporte, 10000)
                Dim alto As Single = g.MeasureString(l.Texto, f, area, formato).Height
                ' Save and Restore confine the k scale to this line's drawing; the heights
                ' measured above stay in unscaled units.
                Dim estado = g.Save()
                g.ScaleTransform(k, k)
                If l.Importe <> "" Then g.DrawString(l.Importe, f, Brushes.Black, 5 + w - anchoImporte, y)
                g.DrawString(l.Texto, f, Brushes.Black, New RectangleF(New PointF(5, y), area), formato)
                g.Restore(estado)
                y += alto
            Next
        End Using
        ' The 5-unit bottom margin is added, so an empty list returns 10.
        Return y + 5
    End Function

    ''' <summary>Code 39 patterns (bar, space, bar, ...; 1 = wide) of the characters of "N&lt;id&gt;G".</summary>
    Private Shared ReadOnly code39 As New Dictionary(Of Char, String) From {
        {"0"c, "000110100"}, {"1"c, "100100001"}, {"2"c, "001100001"}, {"3"c, "101100000"}, {"4"c, "000110001"},
        {"5"c, "100110000"}, {"6"c, "001110000"}, {"7"c, "000100101"}, {"8"c, "100100100"}, {"9"c, "001100100"},
        {"N"c, "000010011"}, {"G"c, "000001101"}, {"*"c, "010010100"}}

    ''' <summary>Draws codigo as Code 39 bars 0.4 inch tall, centred in ancho.</summary>
    Private Sub dibujaCodigoBarras(ByVal g As Graphics, ByVal codigo As String, ByVal y As Single, ByVal ancho As Single)
        Dim barras As String = ""
        ' Asterisks frame the code as start and stop characters, and a narrow space follows each
        ' character's nine elements.
        For Each c As Char In "*" & codigo & "*"
            barras &= code39(c) & "0"
        Next
        Dim modulos As Integer = 0
        For Each b As Char In barras
            ' Wide elements count 3 modules and narrow ones 1: a character with three wide
            ' elements plus its gap takes 3×3+6+1 = 16 modules.
            modulos += If(b = "1"c, 3, 1)
        Next
        ' A module is at most 2 units (0.02 in) and shrinks so the whole code fits: 96 modules in
        ' w 310 use 2 each, 192 in all, starting at 5 + 59 = 64.
        Dim modulo As Single = Math.Min(2, ancho / modulos)
        Dim x As Single = 5 + (ancho - modulos * modulo) / 2
        For i = 0 To barras.Length - 1
            Dim anchoBarra As Single = If(barras(i) = "1"c, 3, 1) * modulo
            ' Patterns alternate bar and space starting with a bar, so even positions are bars;
            ' the added gap keeps that alternation across characters.
            If i Mod 2 = 0 Then g.FillRectangle(Brushes.Black, x, y, anchoBarra, 40)
            x += anchoBarra
        Next
    End Sub
End Class
