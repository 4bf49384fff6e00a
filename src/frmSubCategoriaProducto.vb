' Manages product subcategories in a Windows form. It lists them in a tree grouped by category and
' creates, renames and deletes them through clsProductos. Load fills both category combo boxes and
' then builds the tree. Selecting a subcategory node puts its ID in lblID, which the modify and
' delete buttons read; "0" there means nothing is selected. After each successful database change,
' when SENDREMOTE is set, the handler fills a clsParameterRemote and callSendData turns it into
' Base64-encoded JSON, which NService.sendDataEx sends on a new background thread.
Imports System.Text
Imports System.Threading

Public Class frmSubCategoriaProducto
    Private objProductos As clsProductos = New clsProductos

    ''' <summary>
    ''' Each call to callSendData replaces this field with a new thread that runs serv.sendDataEx.
    ''' </summary>
    Private hilo As Thread = New Thread(AddressOf Me.callSendData)
    Private serv As New NService

    Private Sub btnCrearSubCateg_Click(sender As System.Object, e As System.EventArgs) Handles btnCrearSubCateg.Click
        ' Inserts only when the text is not empty and the selected category value is above zero.
        ' The name is stored in upper case.
        If txtSubCategoria.Text <> "" And cboCategoriaCrea.SelectedValue > 0 Then
            If objProductos.insertarSubCategoria(cboCategoriaCrea.SelectedValue, txtSubCategoria.Text.ToUpper) Then
                If SENDREMOTE Then
                    Dim objParam As New clsParameterRemote
                    objParam.method = "POST"
                    ' Reads the new row back by its upper-cased description and category, so the
                    ' payload carries the IDSubCategoria the database assigned. getDataJson uses
                    ' only the first row returned.
                    objParam.dt = objProductos.buscaSubCategoriasDES(txtSubCategoria.Text.ToUpper, cboCategoriaCrea.SelectedValue)
                    Call callSendData(objParam)
                End If

                MessageBox.Show("Subcategoría nueva agregada Correctamente", "Sistema", _
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.llenaTreeview()
                txtSubCategoria.Text = ""
            Else
                MessageBox.Show("Errores al Crear subcategoría", "Sistema", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("Ingrese Texto para SubCategoria a Crear")
            txtSubCategoria.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the tree from scratch, with one root per category and its subcategories as
    ''' children. It assumes rows of the same IDCategoria come back consecutively; if one category's
    ''' rows were split, it would get a second root node.
    ''' </summary>
    Public Sub llenaTreeview()
        Dim dt As New DataTable
        Dim i, j, idCategoria, c As Integer

        TreeView1.Nodes.Clear()

        dt = objProductos.listarSubCategorias

        i = 0
        c = -1

        j = 0

        Dim nodo As New TreeNode
        Dim idCategoriaAnterior As Integer
        idCategoria = 0
        If dt.Rows.Count > 0 Then
            For i = 0 To dt.Rows.Count - 1
                idCategoria = dt.Rows(i)("IDCategoria")
                ' c = -1 marks the first row. That row creates root 0 and then falls to the Else
                ' branch, so c becomes 0 and its subcategory becomes child 0. Trace for rows
                ' (1,x),(1,y),(2,z): x becomes child 0 of root 0 and y child 1. Then z's category
                ' change sets j to 1 and c to 0, adding root 1 with z as its first child.
                If c = -1 Then
                    TreeView1.Nodes.Add(New TreeNode(dt.Rows(i)("Categoria")))
                    ' Category nodes keep IDCategoria as text in Name. AfterSelect reads it back
                    ' with CInt to select the matching entry in cboCategoria.
                    TreeView1.Nodes(j).Name = dt.Rows(i)("IDCategoria")
                    idCategoriaAnterior = idCategoria
                End If
                If ((idCategoria <> idCategoriaAnterior) And (c <> -1)) Then
                    c = 0
                    j = j + 1
                    TreeView1.Nodes.Add(New TreeNode(dt.Rows(i)("Categoria")))
                    TreeView1.Nodes(j).Name = dt.Rows(i)("IDCategoria")
                    TreeView1.Nodes(j).Nodes.Add(New TreeNode(dt.Rows(i)("Descripcion")))
                    ' Subcategory node Name holds IDSubCategoria, which AfterSelect copies into
                    ' lblID for the modify and delete buttons.
                    TreeView1.Nodes(j).Nodes(c).Name = dt.Rows(i)("IDSubCategoria")
                    idCategoriaAnterior = idCategoria
                Else
                    c = c + 1
                    TreeView1.Nodes(j).Nodes.Add(New TreeNode(dt.Rows(i)("Descripcion")))
                    TreeView1.Nodes(j).Nodes(c).Name = dt.Rows(i)("IDSubCategoria")
                End If
            Next i
        End If
    End Sub
    Private Sub frmSubCategoriaProducto_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Call familias()
        Call llenaTreeview()
    End Sub
    ''' <summary>
    ''' Each combo box gets its own DataTable, so changing the selection in one does not move the
    ''' other through a shared binding position.
    ''' </summary>
    Public Sub familias()
        Dim dt As New DataTable
        Dim dt2 As New DataTable
        dt = objProductos.listarCategorias
        dt2 = objProductos.listarCategorias

        cboCategoria.DataSource = dt
        cboCategoria.DisplayMember = "Descripcion"
        cboCategoria.ValueMember = "IDCategoria"

        cboCategoriaCrea.DataSource = dt2
        cboCategoriaCrea.DisplayMember = "Descripcion"
        cboCategoriaCrea.ValueMember = "IDCategoria"
    End Sub

    Private Sub TreeView1_AfterSelect(sender As System.Object, e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        ' Only subcategory nodes have a parent. Clicking a category root leaves lblID and the edit
        ' fields as they were.
        If Not e.Node.Text Is Nothing And Not e.Node.Parent Is Nothing Then
            txtSubCatmodificada.Text = e.Node.Text
            lblID.Text = e.Node.Name
            lblElimina.Text = e.Node.Text
            cboCategoria.SelectedValue = CInt(e.Node.Parent.Name)
        End If
    End Sub

    Private Sub btnGuardarModifica_Click(sender As System.Object, e As System.EventArgs) Handles btnGuardarModifica.Click
        ' lblID "0" means no subcategory is selected, which is the state the delete handler leaves
        ' after it succeeds.
        If Not txtSubCatmodificada.Text = "" And Not lblID.Text = "0" Then
            ' The update can also move the subcategory to whichever category is selected in
            ' cboCategoria, not only rename it.
            If objProductos.modificarSubCategoria(lblID.Text, cboCategoria.SelectedValue, txtSubCatmodificada.Text.ToUpper) Then

                If SENDREMOTE Then
                    Dim objParam As New clsParameterRemote
                    objParam.method = "PUT"
                    objParam.dt = objProductos.buscaSubCategoriasDES(txtSubCatmodificada.Text.ToUpper, cboCategoria.SelectedValue)
                    Call callSendData(objParam)
                End If

                MessageBox.Show("Subcategoría modificada Correctamente", "Sistema", _
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.llenaTreeview()
                txtSubCatmodificada.Text = ""
            Else
                MessageBox.Show("Errores al modificar subcategoría", "Sistema", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("No puede cambiar subcategoría a vacío")
            txtSubCatmodificada.Focus()
        End If
    End Sub

    Private Sub btnEliminar_Click(sender As System.Object, e As System.EventArgs) Handles btnEliminar.Click
        If lblID.Text <> "0" Then
            If MessageBox.Show("Está seguro de eliminar " & lblElimina.Text & " ?", _
                            "Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
            If objProductos.eliminaSubCategoria(lblID.Text) Then
                If SENDREMOTE Then
                    Dim objParam As New clsParameterRemote
                    objParam.method = "DELETE"
                    objParam.id = lblID.Text
                    Call callSendData(objParam)
                End If
                ' Resetting to "0" stops later modify or delete clicks from acting on the removed
                ' ID until another node is selected.
                lblID.Text = "0"

                MessageBox.Show("Eliminado correctamente", "Sistema")
                Call llenaTreeview()
            Else
                MessageBox.Show("Falló operación", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("Faltan Datos", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' The Object parameter gives this method the signature a parameterized thread start needs. The
    ''' handlers call it directly on the UI thread, so only the send itself runs in the background.
    ''' </summary>
    Private Sub callSendData(param As Object)
        Dim objParam As clsParameterRemote
        objParam = CType(param, clsParameterRemote)
        Dim data As String
        data = Me.getDataJson(objParam.method, objParam.dt, objParam.id)
        Dim objParamRemote As ParamsRemote
        ' A new Thread is made for every send because a thread can be started only once. An
        ' earlier send keeps running on its own thread.
        hilo = New Thread(AddressOf serv.sendDataEx)
        objParamRemote = New ParamsRemote
        objParamRemote.value = EncodeStrToBase64(data)
        hilo.Start(objParamRemote)
    End Sub
    ''' <summary>
    ''' Builds the JSON by string concatenation. For example, DELETE with id 7 yields
    ''' {"rut_suc":"…","table":"subcategoria_producto","method":"DELETE","IDSubCategoria":7}, where
    ''' RUTREMOTE goes in between the quotes as it stands.
    ''' </summary>
    Private Function getDataJson(ByVal method As String, dt As DataTable, id As Integer) As String
        Dim data As String
        data = ""
        Dim i As Integer = 0
        data += "{"
        data += """rut_suc"":"""
        data += RUTREMOTE
        data += """,""table"":""subcategoria_producto"",""method"":"""
        data += method
        data += ""","
        ' DELETE sends only the ID, so dt is not read there. For POST and PUT, dt must hold at
        ' least one row.
        If method = "DELETE" Then
            data += """IDSubCategoria"":" + CStr(id) + ""
        Else
            ' IDSubCategoria goes out as a bare number, while Descripcion (escaped), Estado and
            ' IDCategoria go out as quoted strings.
            data += """IDSubCategoria"":" & dt.Rows(0)("IDSubCategoria") & _
                    ",""Descripcion"":" & JsonHelper.JsonSerializer(dt.Rows(0)("Descripcion")) & _
                    ",""Estado"":""" & dt.Rows(0)("Estado") & _
                    """,""IDCategoria"":""" & dt.Rows(0)("IDCategoria") & """"

        End If
        data += "}"

        Return data
    End Function

    ''' <summary>
    ''' The inverse of EncodeStrToBase64: Base64 text back to bytes, decoded as UTF-8. Input that is
    ''' not valid Base64 makes Convert.FromBase64String throw.
    ''' </summary>
    Public Shared Function DecodeBase64ToString(ByVal valor As String) As String
        Dim data As Byte() = Convert.FromBase64String(valor)
        Return System.Text.Encoding.UTF8.GetString(data)
    End Function
    ''' <summary>
    ''' Encodes the UTF-8 bytes as Base64, for example "A" becomes "QQ==". callSendData uses it to
    ''' wrap the JSON before sending.
    ''' </summary>
    Public Shared Function EncodeStrToBase64(ByVal valor As String) As String
        Dim data As Byte() = System.Text.Encoding.UTF8.GetBytes(valor)
        Return Convert.ToBase64String(data)
    End Function
End Class
