' Windows form for managing product categories: it lists them in a tree and creates, renames and
' deletes them through clsProductos. When SENDREMOTE is set, each change is also sent to a remote
' service. Selecting a tree node fills the edit box and two labels, and the rename and delete
' handlers read those, so a node must be selected first. After a local write succeeds, the handler
' builds a JSON string by hand, Base64-encodes it and sends it on a new background thread through
' NService.sendDataEx. The tree is reloaded from the database after every successful change.
Imports System.Threading
Imports System.Text

Public Class frmCategoriaProductos
    Private objProductos As New clsProductos

    ''' <summary>
    ''' Holds the most recent background send thread; callSendData replaces it on each remote send.
    ''' </summary>
    Private thread As New Thread(AddressOf callSendData)
    Dim serv As New NService

    Private Sub frmCategoriaProductos_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        thread = Nothing
    End Sub

    Private Sub frmCategoriaProductos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.llenaTreeview()
    End Sub

    ''' <summary>
    ''' Node Name carries the IDCategoria set in llenaTreeview, so lblID holds the selected ID as
    ''' text, and lblElimina keeps the name for the delete confirmation.
    ''' </summary>
    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        If e.Node.Text IsNot Nothing Then
            txtCatmodificada.Text = e.Node.Text
            lblID.Text = e.Node.Name
            lblElimina.Text = e.Node.Text
        End If
    End Sub

    Sub llenaTreeview()
        Dim dtCategorias As New DataTable, trNodo As TreeNode
        TreeView1.Nodes.Clear()
        dtCategorias = objProductos.listarCategorias
        If dtCategorias.Rows.Count > 0 Then
            For i = 0 To dtCategorias.Rows.Count - 1
                trNodo = New TreeNode
                ' Nodes are added in row order, so node index i matches row i; for example, row 0
                ' "BEBIDAS" with ID 5 becomes node 0 with text BEBIDAS and Name "5".
                trNodo = TreeView1.Nodes.Add(dtCategorias.Rows(i).Item("Descripcion"))

                TreeView1.Nodes(i).Name = dtCategorias.Rows(i).Item("IDCategoria")

            Next
        End If
    End Sub

    Private Sub btnCrearCateg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCrearCateg.Click
        If txtCategoria.Text <> "" Then
            ' The duplicate check uses the same uppercased text that gets stored, so "bebidas" is
            ' rejected when "BEBIDAS" exists.
            If objProductos.buscaCategoriasDES(txtCategoria.Text.ToUpper).Rows.Count > 0 Then
                MessageBox.Show("Esta familia ya existe", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If objProductos.insertarCategoria(txtCategoria.Text.ToUpper) Then
                If SENDREMOTE Then

                    Dim par As New clsParameterRemote
                        par.method = "POST"
                        ' The row is read back after the insert so the payload carries the stored
                        ' IDCategoria and Estado; getDataJson reads only the first row.
                        par.dt = objProductos.buscaCategoriasDES(txtCategoria.Text.ToUpper)
                        callSendData(par)
                    
                End If
                MessageBox.Show("Familia nueva agregada Correctamente", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.llenaTreeview()
                txtCategoria.Text = ""
            Else
                MessageBox.Show("Errores al Crear familia", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("Ingrese Texto para Categoria a Crear")
            txtCategoria.Focus()
        End If
    End Sub

    Private Sub btnGuardarModifica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardarModifica.Click
        ' lblID equal to "0" means no category is selected, and a successful delete resets it to
        ' that value. The duplicate check below also rejects saving a name identical to the
        ' current one.
        If txtCatmodificada.Text <> "" And lblID.Text <> "0" Then
            If objProductos.buscaCategoriasDES(txtCatmodificada.Text.ToUpper).Rows.Count > 0 Then
                MessageBox.Show("Esta Familia ya existe", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If objProductos.modificarCategoria(lblID.Text, txtCatmodificada.Text.ToUpper) Then
                If SENDREMOTE Then
                    Dim par As New clsParameterRemote
                    par.method = "PUT"
                    par.dt = objProductos.buscaCategoriasDES(txtCatmodificada.Text.ToUpper)
                    callSendData(par)
                End If

                MessageBox.Show("Familia modificada Correctamente", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.llenaTreeview()
                txtCategoria.Text = ""
            Else
                MessageBox.Show("Errores al modificar familia", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("No puede cambiar familia a vacío")
            txtCategoria.Focus()
        End If
    End Sub

    Private Sub btnEliminar_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        If lblID.Text <> "0" Then
            ' Answering No exits before any database or remote call.
            If MessageBox.Show("Está seguro de eliminar " + lblElimina.Text + " ?", "Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.No Then Exit Sub
            If objProductos.eliminaCategoria(lblID.Text) Then
                If SENDREMOTE Then
                    Dim par As New clsParameterRemote
                    par.method = "DELETE"
                    ' A DELETE payload needs only the ID; dt stays unset, and getDataJson does not
                    ' read it for this method.
                    par.id = lblID.Text
                    callSendData(par)
                End If
                lblID.Text = "0"
                MessageBox.Show("Eliminado correctamente", "Sistema")
                llenaTreeview()
            Else
                MessageBox.Show("Falló operación", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("Faltan Datos", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub callSendData(param As Object)
        Dim data As String
        Dim cparam As clsParameterRemote

        cparam = param
        ' Building the JSON runs on the calling UI thread, and only the send itself goes to the
        ' background thread. param must be a clsParameterRemote.
        data = getDataJson(cparam.method, cparam.dt, cparam.id)

        Dim params As New ParamsRemote()
        thread = New Thread(AddressOf serv.sendDataEx)
        params.value = EncodeStrToBase64(data)
        thread.Start(params)

    End Sub

    Private Function getDataJson(ByVal method As String, ByVal dt As DataTable, id As Integer) As String
        Dim count As Integer = 0
        getDataJson = ""

        getDataJson &= "{"
        ' For a DELETE with ID 7 this yields
        ' {"rut_suc":"<RUTREMOTE>","table":"categoria_producto","method":"DELETE","IDCategoria":7}.
        getDataJson &= """rut_suc"":""" & RUTREMOTE & """,""table"":""categoria_producto"",""method"":""" & method & ""","
        If method = "DELETE" Then
            getDataJson &= """IDCategoria"":" & id & ""
        Else
            ' Descripcion goes through JsonHelper.JsonSerializer instead of being quoted here,
            ' while IDCategoria is written bare and Estado is wrapped in quotes directly.
            getDataJson += """IDCategoria"":" & dt.Rows(0).Item("IDCategoria") & ",""Descripcion"":" & JsonHelper.JsonSerializer(dt.Rows(0).Item("Descripcion")) & ",""Estado"":""" & dt.Rows(0).Item("Estado") & """"
        End If
        getDataJson &= "}"
    End Function

    ''' <summary>
    ''' Reverses EncodeStrToBase64. Convert.FromBase64String throws FormatException on input that is
    ''' not valid Base64.
    ''' </summary>
    Public Shared Function DecodeBase64ToString(ByVal valor As String) As String
        Dim datosAConvertir As Byte() = Convert.FromBase64String(valor)
        Return System.Text.Encoding.UTF8.GetString(datosAConvertir)
    End Function

    ''' <summary>
    ''' UTF-8 keeps accented text intact; for example, "Sí" becomes bytes 53 C3 AD, which encode to
    ''' "U8Ot".
    ''' </summary>
    Public Shared Function EncodeStrToBase64(ByVal valor As String) As String
        Dim datosAConvertir As Byte() = System.Text.Encoding.UTF8.GetBytes(valor)
        Return Convert.ToBase64String(datosAConvertir)
    End Function
End Class
