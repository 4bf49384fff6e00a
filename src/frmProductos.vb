' Maintains a product catalogue through clsProductos: it lists products in a grid, edits one at a
' time in the fields above it, and saves, updates or deletes it. lblid carries the edited
' product's id, and "0" means a new product, which decides between insert and update on save. The
' category combo drives the subcategory combo through SelectedValueChanged. When SENDREMOTE is
' set, each successful change is wrapped in a clsParameterRemote, turned into JSON and Base64 by
' callSendData, and handed to NService on a background thread.
Imports System.Data.SqlServerCe
Imports System.Text
Imports System.Threading

Public Class frmProductos

    Dim objProductos As New clsProductos
    Dim cursorventa As Boolean
    ''' <summary>
    ''' Holds the most recent sender thread; callSendData replaces it with a new thread on every
    ''' call.
    ''' </summary>
    Private thread As New Thread(AddressOf Me.callSendData)
    Dim serv As New NService

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        ' All four checks run because And does not short-circuit. Unit is compared with "" because
        ' its values are the text codes from combounidad.
        If txtNombre.Text <> "" And cboSubcategoria.SelectedValue > 0 And txtValor.Text <> "" And cboUnidad.SelectedValue <> "" Then


            ' lblid below 1 ("0" after btnNuevo) means insert; any id copied from the grid means
            ' update.
            If CDbl(lblid.Text) < 1 Then

                If DEMO And Not DEMOTIEMPO Then
                    ' Caps the trial at ten products: with 10 stored, totalProductos is 10 > 9 and
                    ' the save is refused, while with 9 the tenth is allowed.
                    If objProductos.totalProductos > 9 Then
                        MessageBox.Show("Error, Versión de prueba no permite mas de 10 productos. Compre nuestro producto para continuar!", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return
                    End If
                End If

                ' Rejects a name already used inside the same subcategory; the same name may exist
                ' in a different subcategory.
                If objProductos.existeProductoServicio(txtNombre.Text, cboSubcategoria.SelectedValue) > 0 Then
                    MessageBox.Show("Error, un producto ya ha sido registrado anteriormente con " & txtNombre.Text, "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                End If

                If objProductos.insertarProducto(txtNombre.Text, cboSubcategoria.SelectedValue, txtValor.Text, cboUnidad.SelectedValue) Then

                    If SENDREMOTE Then
                        Dim prs As New clsParameterRemote
                        prs.method = "POST"
                        ' The row is read back by name and subcategory after the insert, so the
                        ' POST carries the database's IDProducto and stored fields rather than the
                        ' form text.
                        prs.dt = objProductos.getProductoServicio(txtNombre.Text, cboSubcategoria.SelectedValue)
                        callSendData(prs)
                    End If

                    MessageBox.Show("Producto Ingresado Correctamente")
                    limpiar()
                    desabilita()
                    ' Resets to "new" mode and reloads the grid so it shows the saved row.
                    lblid.Text = "0"
                    actualiza()
                Else
                    MessageBox.Show("Problemas al Ingresar", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                If objProductos.actualizaProducto(lblid.Text, txtNombre.Text, cboSubcategoria.SelectedValue, txtValor.Text, cboUnidad.SelectedValue) Then

                    If SENDREMOTE Then
                        Dim prs As New clsParameterRemote
                        prs.method = "PUT"
                        ' The PUT payload is re-read by id so it reflects what the update actually
                        ' stored.
                        prs.dt = objProductos.buscarProductosID(lblid.Text)
                        callSendData(prs)
                    End If

                    MessageBox.Show("Producto actualizado Correctamente")
                    limpiar()
                    desabilita()
                    lblid.Text = "0"
                    actualiza()
                Else
                    MessageBox.Show("Problemas al modificar", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        Else
            MessageBox.Show("Faltan datos", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub
    ''' <summary>
    ''' Unit and subcategory selections are kept, so several products of the same kind can be
    ''' entered in a row.
    ''' </summary>
    Sub limpiar()
        txtValor.Text = ""
        txtNombre.Text = ""
        txtNombre.Focus()
    End Sub

    Private Sub frmProductos_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Me.Visible = False
    End Sub

    Private Sub frmProductos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As New DataTable
        Dim dt2 As New DataTable
        Call combounidad()

        ' Two separate tables are used because two combos bound to one DataTable share a
        ' CurrencyManager, and choosing a family filter would then also change the edit category.
        dt = objProductos.listarCategorias
        dt2 = objProductos.listarCategorias

        cboCategoria.DataSource = dt
        cboCategoria.DisplayMember = "Descripcion"
        cboCategoria.ValueMember = "IDCategoria"

        cboBuscaxfamilia.DataSource = dt2
        cboBuscaxfamilia.DisplayMember = "Descripcion"
        cboBuscaxfamilia.ValueMember = "IDCategoria"
        actualiza()
        lblSimbolo.Text = SIMBOLOM
        If dgvProductos.Rows.Count > 0 Then
            Call listarProductos()
        End If
    End Sub

    ''' <summary>
    ''' The value codes ("u", "kg", "m²") must match what the grid's Unidad column holds, since
    ''' SelectionChanged selects the unit by that value.
    ''' </summary>
    Sub combounidad()
        Dim dt As New DataTable

        dt.Columns.Add("IDUnidad") '0
        dt.Columns.Add("Descripcion") '1

        dt.Rows.Add(New Object() {"u", "Unidad"})
        dt.Rows.Add(New Object() {"kg", "Kilogramo"})
        dt.Rows.Add(New Object() {"m²", "Metro ²"})


        cboUnidad.DataSource = dt
        cboUnidad.DisplayMember = "Descripcion"
        cboUnidad.ValueMember = "IDUnidad"
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from every product. Column order must stay id, name, subcategory, family,
    ''' unit, value, category id, subcategory id, because SelectionChanged and the family filter
    ''' read cells by these indexes. Any load error is shown to the user and leaves the grid cleared
    ''' or partly filled.
    ''' </summary>
    Sub actualiza()
        Try
            Dim dtDatosIniciales As New DataTable("data2")
            dtDatosIniciales = objProductos.listarProductos()
            Dim cadena() As String
            dgvProductos.Rows.Clear()
            dgvProductos.Refresh()
            For Each r As DataRow In dtDatosIniciales.Rows
                cadena = {r("IDProducto"), r("Nombre"), r("Subcategoria"), r("Familia"), r("Unidad"), r("Valor"),
                          r("IDCategoria"), r("IDSubCategoria")}
                dgvProductos.Rows.Add(cadena)
            Next
            If dtDatosIniciales.Rows.Count > 0 Then
                Call listarProductos()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub txtValor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtValor.KeyPress
        cursorventa = True
        ' Enter moves focus to the save button; the filter below then blanks the Enter character
        ' itself.
        If e.KeyChar = Chr(Keys.Enter) Then
            btnGuardar.Focus()
        End If
        ' Keeps only codes 44–57 (',', '-', '.', '/', digits) and backspace; any other key is
        ' replaced by ChrW(0), which the text box ignores.
        If ((e.KeyChar < ChrW(44) Or e.KeyChar > ChrW(57)) And e.KeyChar <> ChrW(8)) Then
            e.KeyChar = ChrW(0)
        End If
        ' This swap runs after the filter, so it only sees characters that passed it.
        If e.KeyChar = Chr(CARACTMAL) Then e.KeyChar = Chr(CARACTREPL)
    End Sub

    Sub listarProductos()

    End Sub


    ''' <summary>
    ''' Setting lblid to "0" makes the next save an insert; modify is disabled until a grid row is
    ''' chosen again.
    ''' </summary>
    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        lblid.Text = "0"
        Call habilita()
        Call limpiar()
        btnModificar.Enabled = False
    End Sub

    Sub habilita()
        cboUnidad.Enabled = True
        cboCategoria.Enabled = True
        cboSubcategoria.Enabled = True
        txtValor.Enabled = True
        btnGuardar.Enabled = True
        txtNombre.Enabled = True
    End Sub

    Sub desabilita()
        cboUnidad.Enabled = False
        cboCategoria.Enabled = False
        cboSubcategoria.Enabled = False
        txtValor.Enabled = False
        btnGuardar.Enabled = False
        txtNombre.Enabled = False
    End Sub

    ''' <summary>
    ''' Only unlocks the fields; lblid keeps the selected id, so the next save updates that product.
    ''' </summary>
    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        Call habilita()
    End Sub

    Private Sub dgvProductos_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvProductos.CellContentClick

    End Sub

    ''' <summary>
    ''' Copies the current row into the edit fields. Category is set before subcategory because
    ''' changing the category fires listaSubcategoria, which rebinds the subcategory list; only then
    ''' can the subcategory id be selected. Conversion errors are swallowed and leave the fields
    ''' partly filled.
    ''' </summary>
    Private Sub dgvProductos_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvProductos.SelectionChanged
        If dgvProductos.CurrentRow Is Nothing Then
            Return
        End If
        Try
            lblid.Text = dgvProductos(0, dgvProductos.CurrentRow.Index).Value
            cboUnidad.SelectedValue = dgvProductos(4, dgvProductos.CurrentRow.Index).Value
            txtValor.Text = dgvProductos(5, dgvProductos.CurrentRow.Index).Value
            cboCategoria.SelectedValue = CInt(dgvProductos(6, dgvProductos.CurrentRow.Index).Value)
            cboSubcategoria.SelectedValue = CInt(dgvProductos(7, dgvProductos.CurrentRow.Index).Value)
            txtNombre.Text = dgvProductos(1, dgvProductos.CurrentRow.Index).Value
            btnModificar.Enabled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each line feed and carriage return becomes the given text on its own, so "a\r\nb" with " "
    ''' gives "a  b" with two spaces.
    ''' </summary>
    Private Function quitarSaltosLinea(ByVal texto As String, ByVal caracterReemplazar As String) As String
        Return Replace(Replace(texto, Chr(10), caracterReemplazar), Chr(13), caracterReemplazar)
    End Function

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click

        ' The label text is converted to Boolean, so "0" (nothing selected) falls to "Faltan
        ' Datos" and a nonzero id proceeds.
        If lblid.Text Then
            If MessageBox.Show("Está seguro de eliminar " & txtNombre.Text & " ? Cualquier venta realizada con este producto perderá su detalle", "Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.No Then
                Return
            End If
            If objProductos.eliminaProductoID(lblid.Text) Then

                If SENDREMOTE Then
                    Dim prs As New clsParameterRemote
                    prs.method = "DELETE"
                    ' DELETE sends only the id, since the row no longer exists to be read back.
                    prs.id = lblid.Text
                    callSendData(prs)
                End If

                MessageBox.Show("Eliminado correctamente", "Sistema")
                Call actualiza()
            Else
                MessageBox.Show("Falló operación", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("Faltan Datos", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If


    End Sub

    ''' <summary>
    ''' Rebinds both category combos just as Load does, for example after categories were edited in
    ''' another form.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim dt As New DataTable
        Dim dt2 As New DataTable

        dt = objProductos.listarCategorias
        dt2 = objProductos.listarCategorias

        cboCategoria.DataSource = dt
        cboCategoria.DisplayMember = "Descripcion"
        cboCategoria.ValueMember = "IDCategoria"

        cboBuscaxfamilia.DataSource = dt2
        cboBuscaxfamilia.DisplayMember = "Descripcion"
        cboBuscaxfamilia.ValueMember = "IDCategoria"
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        frmCategoriaProductos.Show()
    End Sub

    Private Sub txtNombre_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNombre.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            txtValor.Focus()
        End If
    End Sub

    Private Sub txtNombre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged

    End Sub

    Private Sub txtValor_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValor.TextChanged

    End Sub

    Private Sub cboBuscaxfamilia_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBuscaxfamilia.SelectedIndexChanged
        Try
            Dim tipd As Object = cboBuscaxfamilia.SelectedValue
            ' While the combo is being bound, SelectedValue can still be a DataRowView rather than
            ' the id, so filtering waits until it is an Int32. A null value throws and is
            ' swallowed by the Catch.
            If (tipd.GetType().FullName = "System.Int32") Then
                Dim dtDatosIniciales As New DataTable("data1")
                ' Fills the grid in the same column order as actualiza, limited to one family.
                dtDatosIniciales = objProductos.listarProductosxCategoria(cboBuscaxfamilia.SelectedValue)
                Dim cadena() As String
                dgvProductos.Rows.Clear()
                dgvProductos.Refresh()
                For Each r As DataRow In dtDatosIniciales.Rows
                    cadena = {r("IDProducto"), r("Nombre"), r("Subcategoria"), r("Familia"), r("Unidad"), r("Valor"),
                              r("IDCategoria"), r("IDSubCategoria")}
                    dgvProductos.Rows.Add(cadena)
                Next
                If dtDatosIniciales.Rows.Count > 0 Then
                    Call listarProductos()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btntodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btntodos.Click
        Call actualiza()
    End Sub

    Private Sub cboCategoria_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCategoria.SelectedIndexChanged

    End Sub

    Private Sub btnActualizaSubcate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActualizaSubcate.Click
        Call listaSubcategoria()
    End Sub

    ''' <summary>
    ''' Loads the subcategories of the currently selected category. On error the previous list stays
    ''' bound.
    ''' </summary>
    Sub listaSubcategoria()
        Dim dts As New DataTable

        Try
            dts = objProductos.listarSubCategorias(cboCategoria.SelectedValue)

            cboSubcategoria.DataSource = dts
            cboSubcategoria.DisplayMember = "Descripcion"
            cboSubcategoria.ValueMember = "IDSubCategoria"
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cboCategoria_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCategoria.SelectedValueChanged
        listaSubcategoria()
    End Sub

    ''' <summary>
    ''' The JSON and Base64 are built on the calling UI thread; only the send in NService.sendDataEx
    ''' runs on the new thread, so the form does not wait for the network.
    ''' </summary>
    Private Sub callSendData(ByVal param As Object)

        Dim param2 As clsParameterRemote = CType(param, clsParameterRemote)

        Dim json As String = getDataJson(param2.method, param2.dt, param2.id)

        Dim parSend As New ParamsRemote
        ' The JSON is sent as Base64 of its UTF-8 bytes rather than as raw text.
        parSend.value = EncodeStrToBase64(json)
        thread = New Thread(AddressOf serv.sendDataEx)
        thread.Start(parSend)

    End Sub

    ''' <summary>
    ''' For DELETE only id is used, giving
    ''' {"rut_suc":"…","table":"productos","method":"DELETE","IDProducto":7} for id 7. Otherwise dt
    ''' must hold at least one row. IDProducto is written as a bare number and all other fields as
    ''' quoted strings, the name escaped.
    ''' </summary>
    Private Function getDataJson(ByVal method As String, ByVal dt As DataTable, ByVal id As Integer) As String
        Dim num As Integer = 0
        Dim retorna As String = ""
        retorna += "{"
        retorna += ("""rut_suc"":""" + RUTREMOTE + """,""table"":""productos"",""method"":""" + method + """,")

        ' Any method other than "DELETE" ("POST" or "PUT" here) takes the full-row branch.
        If (method = "DELETE") Then
            retorna += ("""IDProducto"":" + CStr(id) + "")
        Else
            ' Only the first row of dt is read; further rows are ignored.
            retorna += ("""IDProducto"":" & dt.Rows(0)("IDProducto") _
                        & ",""Nombre"":" & JsonHelper.JsonSerializer(dt.Rows(0)("Nombre")) _
                        & ",""Estado"":""" & dt.Rows(0)("Estado") _
                        & """,""IDSubCategoria"":""" & dt.Rows(0)("IDSubCategoria") _
                        & """,""Unidad"":""" & dt.Rows(0)("Unidad") _
                        & """,""Valor"":""" & dt.Rows(0)("Valor") & """")
        End If

        retorna += "}"
        Return retorna
    End Function

    ''' <summary>
    ''' Reverses EncodeStrToBase64; Convert.FromBase64String throws FormatException on text that is
    ''' not valid Base64.
    ''' </summary>
    Public Shared Function DecodeBase64ToString(ByVal valor As String) As String
        Dim decode As Byte() = System.Convert.FromBase64String(valor)
        Return System.Text.Encoding.UTF8.GetString(decode)
    End Function

    ''' <summary>
    ''' Encodes UTF-8 bytes, so "{}" becomes "e30=" and a non-ASCII letter such as "ñ" takes two
    ''' bytes before encoding.
    ''' </summary>
    Public Shared Function EncodeStrToBase64(ByVal valor As String) As String
        Dim encode As Byte() = System.Text.Encoding.UTF8.GetBytes(valor)
        EncodeStrToBase64 = System.Convert.ToBase64String(encode)
    End Function

    ''' <summary>
    ''' Uses the form's default instance; Focus brings it forward if it was already open.
    ''' </summary>
    Private Sub btnNuevaSubcate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevaSubcate.Click
        frmSubCategoriaProducto.Show()
        frmSubCategoriaProducto.Focus()
    End Sub
End Class
