' Builds a touch catalog for entering items and sets up the rest of the intake form when it loads.
' On load, each category becomes a tab of subcategory buttons. Clicking a subcategory fills
' pnlProd with product buttons through listaProd. Clicking a product goes to brigAddProd, which
' either adds it at once or opens a quantity form. The click handlers share cambio and
' grupoActual: choosing a subcategory sets cambio, so the next product click starts a new group
' number.
Imports TelvaRa.ModuleGeneral
Partial Public Class Ingresos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Drops the form's reference to thread and forces a garbage collection when the form closes.
    ''' </summary>
    Private Sub Ingresos_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        thread = Nothing
        GC.Collect()
    End Sub

    Private Sub Ingresos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.WindowState = FormWindowState.Normal

        ' If this flag combination holds and the catalog has more than 10 products, Load returns
        ' right after the message. None of the setup below runs: no tabs, currency labels,
        ' register code or checkbox defaults.
        If DEMO And Not DEMOTIEMPO Then
            If objProductos.totalProductos() > 10 Then
                MessageBox.Show("Error, Versión de prueba no permite mas de 10 productos. Compre nuestro producto para continuar!", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        End If

        ' The bill-denomination buttons stay visible only when the currency symbol is exactly "$".
        If SIMBOLOM <> "$" Then
            btn1mil.Visible = False
            btn2mil.Visible = False
            btn5mil.Visible = False
            btn10mil.Visible = False
            btn20mil.Visible = False
        End If
        ' Group numbering starts at 1; btnClickProd raises it to 2 on the first product click
        ' after a subcategory is chosen.
        grupoActual = 1
        ' colores appends fifteen colors without clearing colorsBack or colorsFont, so every call
        ' adds fifteen more.
        colores()

        Dim dt As New DataTable
        dt = objProductos.listarCategorias
        Dim i As Integer
        ' Each category row gives its id in column 0 and its tab caption in column 1. Subcategory
        ' buttons are 120x110 and laid out six per row, starting at (7,7). Buttons one to six sit
        ' at x = 7, 127, 247, 367, 487 and 607. After the sixth, z = 6, so y moves to 117 and x
        ' resets, putting the seventh at (7,117).
        For Each row As DataRow In dt.Rows
            Dim tp As New TabPage
            tp.AutoScroll = True
            Dim dt1 As New DataTable
            Dim xinicial As Integer = 7
            Dim yinicial As Integer = 7
            Dim z As Integer = 0
            Dim width As Integer = 120
            Dim height As Integer = 110
            tp.Text = row.Item(1)
            dt1 = objProductos.listarSubCategorias(row.Item(0))
            For Each row1 As DataRow In dt1.Rows
                Dim btn As New Button
                btn.BackColor = Color.White
                btn.Font = New Font(Me.Font.FontFamily, 12, FontStyle.Bold)
                btn.ForeColor = Color.Black
                btn.Location = New Point(xinicial, yinicial)
                ' The button name carries the subcategory id, which btnClick later passes to
                ' listaProd.
                btn.Name = row1.Item(0)
                AddHandler btn.Click, AddressOf btnClick
                btn.Text = row1.Item(1)
                btn.Width = width
                btn.Height = height
                tp.Controls.Add(btn)
                z = z + 1
                If z Mod 6 = 0 Then
                    yinicial = yinicial + height
                    xinicial = 7
                Else
                    xinicial = xinicial + width
                End If
                i = i + 1
                If i > 14 Then
                    i = 0
                End If
            Next
            TabControlFamilia.TabPages.Add(tp)
            i = i + 1
            If i > 14 Then
                i = 0
            End If
        Next

        lblmoneda.Text = SIMBOLOM
        lblmoneda1.Text = SIMBOLOM
        lblmoneda2.Text = SIMBOLOM
        lblmoneda3.Text = SIMBOLOM
        lblmoneda4.Text = SIMBOLOM
        lblmonedasp.Text = SIMBOLOM

        ' The format string is turned back into a Date, so the default delivery time is today at
        ' 18:00.
        dteFechaEntrega.Value = Now.ToString("yyyy-MM-dd 18:00:00")

        Dim dtcaja As New DataTable
        dtcaja = objGeneral.cajaAbierta
        ' The register code is set only when exactly one open register is returned. Otherwise it
        ' keeps whatever value it already had.
        If dtcaja.Rows.Count = 1 Then
            CODIGOCAJAOPERACION = dtcaja.Rows(0)("Codigo")
        End If


        ' The form opens with item entry enabled and payment disabled.
        PanelPago.Enabled = False
        PanelIngresoPrendas.Enabled = True

        TabControl1.SelectedIndex = 0
        concepto = "PAGO"

        cantImp = CANTIMPENTRADA

        If IMPETIQUETA Then
            chkImprimeEtiqueta.Checked = True
        Else
            chkImprimeEtiqueta.Checked = False
        End If

        If SENDEMAILCLIENTE Then
            chkEnviaEmail.Checked = True
        Else
            chkEnviaEmail.Checked = False
        End If

        If IMPCONDICIONES Then
            chkImpTerminos.Checked = True
        Else
            chkImpTerminos.Checked = False
        End If

        ' Any profile number above 1 cannot edit the subtotal column of the orders grid.
        If IDPERFIL > 1 Then
            dgvOrdenes.Columns("cSubtot").ReadOnly = True

        End If

        txtNombre.Focus()

    End Sub

    Private Sub colores()
        colorsBack.Add(Color.FromArgb(32, 59, 100)) ' azul osc
        colorsFont.Add(Color.White)

        colorsBack.Add(Color.FromArgb(182, 152, 0)) 'Amarillo osc
        colorsFont.Add(Color.White)

        colorsBack.Add(Color.FromArgb(115, 151, 18)) 'Verde lim osc
        colorsFont.Add(Color.White)

        colorsBack.Add(Color.FromArgb(96, 22, 132)) 'Moradi osc
        colorsFont.Add(Color.White)

        colorsBack.Add(Color.FromArgb(22, 118, 132)) 'Azul osc
        colorsFont.Add(Color.White)


        colorsBack.Add(Color.FromArgb(255, 145, 12)) 'Naranja osc
        colorsFont.Add(Color.White)

        colorsBack.Add(Color.FromArgb(0, 180, 208))
        colorsFont.Add(Color.White)

        colorsBack.Add(Color.FromArgb(166, 67, 17))
        colorsFont.Add(Color.White)


        colorsBack.Add(Color.FromArgb(140, 107, 159)) 'Morado osc
        colorsFont.Add(Color.White)

        colorsBack.Add(Color.FromArgb(159, 137, 107))
        colorsFont.Add(Color.White)

        colorsBack.Add(Color.FromArgb(119, 159, 107))
        colorsFont.Add(Color.White)

        colorsBack.Add(Color.FromArgb(56, 85, 118)) 'Azul osc
        colorsFont.Add(Color.White)

        colorsBack.Add(Color.FromArgb(250, 236, 31))
        colorsFont.Add(Color.White)

        colorsBack.Add(Color.FromArgb(133, 109, 139))
        colorsFont.Add(Color.White)

        colorsBack.Add(Color.FromArgb(212, 109, 78))
        colorsFont.Add(Color.White)

    End Sub

    ''' <summary>
    ''' btn.Name holds the subcategory id as text and is converted to Integer for listaProd. Setting
    ''' cambio makes the next product click start a new group.
    ''' </summary>
    Private Sub btnClick(ByVal sender As Object, ByVal e As EventArgs)
        Dim btn As Button = TryCast(sender, Button)
        listaProd(btn.Name)
        idcategoriaselect = btn.Name
        nombrecategoria = btn.Text
        cambio = True
    End Sub
    Private Sub btnClickProd(ByVal sender As Object, ByVal e As EventArgs)

        ' grupoActual rises at most once per subcategory selection. For example, with grupoActual
        ' at 1, choosing a subcategory and then clicking products A and B leaves it at 2 for both.
        ' Choosing another subcategory and clicking C raises it to 3.
        If cambio Then
            grupoActual = grupoActual + 1
            cambio = False
        End If
        Dim btn As Button = TryCast(sender, Button)
        brigAddProd(btn.Name, btn.Text, False, 0)
    End Sub

    ''' <summary>
    ''' Lays out the product buttons for one subcategory in the same six-per-row, 120x110 grid used
    ''' for subcategories. Each button's name is the product id and its text is the product name.
    ''' </summary>
    Public Sub listaProd(ByVal idsubcategoria As Integer)
        Dim xinicial As Integer = 7
        Dim yinicial As Integer = 7
        Dim z As Integer = 0
        Dim width As Integer = 120
        Dim height As Integer = 110
        Dim i As Integer = 0
        ' Each subcategory click replaces the whole product list; the old buttons and their fonts
        ' are released.
        For Each viejo As Control In pnlProd.Controls.Cast(Of Control).ToList()
            viejo.Font.Dispose()
            viejo.Dispose()
        Next
        pnlProd.Controls.Clear()
        pnlProd.AutoScroll = True
        Dim dt As DataTable
        dt = objProductos.listarProductosxSubCategoria(idsubcategoria)
        For Each row As DataRow In dt.Rows
            Dim btn As New Button
            btn.BackColor = Color.White
            btn.Font = New Font(Me.Font.FontFamily, 12, FontStyle.Bold)
            btn.ForeColor = Color.Black
            btn.Location = New Point(xinicial, yinicial)
            btn.Name = row.Item(0)
            AddHandler btn.Click, AddressOf btnClickProd
            btn.Text = row.Item(1)
            btn.Width = width
            btn.Height = height
            pnlProd.Controls.Add(btn)
            z = z + 1
            If z Mod 6 = 0 Then
                yinicial = yinicial + height
                xinicial = 7
            Else
                xinicial = xinicial + width
            End If
            i = i + 1
            If i > 14 Then
                i = 0
            End If
        Next
    End Sub

    ''' <summary>
    ''' Reads only the first row of the lookup, so the id must match at least one product. Products
    ''' measured in "u" go straight to addProd with quantity 1. Any other unit needs a typed
    ''' quantity, entered on a form named after this one plus "Cant".
    ''' </summary>
    Public Sub brigAddProd(ByVal id As String, ByVal nombre As String, ByVal mas As Boolean, ByVal indexselected As Integer)
        Dim dt As New DataTable
        dt = objProductos.buscarProductosID(id)
        If dt.Rows(0)("Unidad").Equals("u") Then
            addProd(dt, 1, False, mas, indexselected)
        Else
            Dim fc As Form
            Try
                ' If the lookup throws, this counts as no quantity form being open.
                fc = FormFunctions.GetFormByName(Me.Name + "Cant")
            Catch ex As Exception
                fc = Nothing
            End Try

            If IsDBNull(fc) Or IsNothing(fc) Then
                ' The new form gets this form as frmFrom, plus the product id, name, mas and
                ' indexselected, so it can report the quantity back.
                Dim f As New frmCantidad
                f.Name = Me.Name + "Cant"
                f.frmFrom = Me
                f.Show()
                f.Focus()
                f.lblidproducto.Text = id
                f.lblNombre.Text = nombre
                f.txtCantidad.Focus()
                f.mas = mas
                f.indexselected = indexselected

                ' Only "kg" gets a kilogram label; every other unit that is not "u" is labeled in
                ' square meters.
                If dt.Rows(0)("Unidad").Equals("kg") Then
                    f.lblunidad.Text = "Cantidad(kg)"
                Else
                    f.lblunidad.Text = "Cantidad(m²)"

                End If
            Else
                ' An already open quantity form is only shown and focused. Its fields are not
                ' updated, so it keeps the product it was first opened for.
                fc.Show()
                fc.Focus()
            End If
        End If
    End Sub
End Class
