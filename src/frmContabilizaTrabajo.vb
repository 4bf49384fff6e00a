Imports System.Data.SqlServerCe
Public Class frmContabilizaTrabajo


    Dim objProductos As New clsProductos
    Dim objOrdenes As New clsOrdenes
    Dim idcatselec, idprodselec, idsubcaselec As Integer

    Private Sub frmContabilizaTrabajo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' CODIGO DE PRODUCTOS
        Me.dteFechaDesde.Value = Now
        Me.dteFechaHasta.Value = Now
        llenaTreeview()
        ' fin codigo de productos

    End Sub
    ''' <summary>
    ''' Builds category, subcategory and product nodes from rows that must arrive ordered by
    ''' category and then subcategory. A group closes only when the id differs from the previous
    ''' row, so unordered rows would split one group into several nodes.
    ''' </summary>
    Sub llenaTreeview()
        Dim i, iii, iCantiCate, iCantiSubCate As Integer
        Dim iiii As Integer = -1
        Dim iiiSub As Integer = -1
        Dim dtDatos As New DataTable
        TreeView1.Nodes.Clear()
        ' Whole days are counted: the start is cut to 00:00:00 and the end pushed to 23:59:59,
        ' whatever time the pickers hold.
        Dim strFDesde = Me.dteFechaDesde.Value.ToString("yyyy-MM-dd 00:00:00")
        Dim strFHasta = Me.dteFechaHasta.Value.ToString("yyyy-MM-dd 23:59:59")
        dtDatos = objProductos.listarConteoProductosPorEntregarOEntregado(strFDesde, strFHasta)
        iCantiCate = 0
        iCantiSubCate = 0
        Dim iDato As New TreeNode
        Dim idsubcatac, _CatArray, _sbCatArray, idCata As Integer
        If dtDatos.Rows.Count > 0 Then
            For i = 0 To dtDatos.Rows.Count - 1
                idCata = dtDatos.Rows(i).Item("IDCategoria")
                idsubcatac = dtDatos.Rows(i).Item("IDSubCategoria")
                ' iii indexes the current category node and iiii its current subcategory node; -1
                ' marks that no row has been read yet.
                If iiii = -1 Then
                    Me.TreeView1.Nodes.Add(newNode(dtDatos.Rows(i).Item("Categoria"), "C_" & dtDatos.Rows(i).Item("IDCategoria")))
                    _CatArray = idCata
                End If
                If iiiSub = -1 Then
                    iiii = 0
                    Me.TreeView1.Nodes(iii).Nodes.Add(newNode(dtDatos.Rows(i).Item("SubCategoria"), "S_" & dtDatos.Rows(i).Item("IDSubCategoria")))
                    _sbCatArray = idsubcatac
                End If
                ' Totals go into the node text only when a group closes, as "(n)" after its name.
                If idCata <> _CatArray Then
                    'cada vez que cambia de categoria
                    TreeView1.Nodes(iii).Text = TreeView1.Nodes(iii).Text & "(" & iCantiCate & ")"
                    TreeView1.Nodes(iii).Nodes(iiii).Text = TreeView1.Nodes(iii).Nodes(iiii).Text & "(" & iCantiSubCate & ")"
                    iiii = 0
                    iiiSub = 0
                    iCantiCate = 0
                    iCantiSubCate = 0
                    iii = iii + 1
                    Me.TreeView1.Nodes.Add(newNode(dtDatos.Rows(i).Item("Categoria"), "C_" & dtDatos.Rows(i).Item("IDCategoria")))
                    If idsubcatac <> _sbCatArray Then
                        iiiSub = 0
                        Me.TreeView1.Nodes(iii).Nodes.Add(newNode(dtDatos.Rows(i).Item("SubCategoria"), "S_" & dtDatos.Rows(i).Item("IDSubCategoria")))
                        _sbCatArray = idsubcatac
                    Else
                        iiiSub = iiiSub + 1
                    End If
                    _CatArray = idCata
                ElseIf idsubcatac <> _sbCatArray Then
                    'cada vez que cambia de subcategoria
                    TreeView1.Nodes(iii).Nodes(iiii).Text = TreeView1.Nodes(iii).Nodes(iiii).Text & "(" & iCantiSubCate & ")"
                    iiiSub = 0
                    iiii = iiii + 1
                    iCantiSubCate = 0
                    Me.TreeView1.Nodes(iii).Nodes.Add(newNode(dtDatos.Rows(i).Item("SubCategoria"), "S_" & dtDatos.Rows(i).Item("IDSubCategoria")))
                    _sbCatArray = idsubcatac
                Else
                    iiiSub = iiiSub + 1
                End If
                'aqui sumo las cantidades de productos en subcategoria y categoria
                iCantiCate += dtDatos.Rows(i).Item("Cantidad")
                iCantiSubCate += dtDatos.Rows(i).Item("Cantidad")
                ' Example: two rows of 3 and 4 in one subcategory give product nodes "(3)" and
                ' "(4)", and later "(7)" on both the subcategory and the category.
                Me.TreeView1.Nodes(iii).Nodes(iiii).Nodes.Add(newNode(dtDatos.Rows(i).Item("Producto") & "(" & dtDatos.Rows(i).Item("Cantidad") & ")", "P_" & dtDatos.Rows(i).Item("IDProducto")))
            Next
            ' The last category and subcategory never see an id change, so their totals are added
            ' after the loop.
            TreeView1.Nodes(iii).Text = TreeView1.Nodes(iii).Text & "(" & iCantiCate & ")"
            TreeView1.Nodes(iii).Nodes(iiii).Text = TreeView1.Nodes(iii).Nodes(iiii).Text & "(" & iCantiSubCate & ")"
        End If
    End Sub
    Function newNode(ByVal texto As String, name As String) As TreeNode
        Dim n As New TreeNode
        n.Text = texto
        n.Name = name
        ' Every node shares the one menu, so Ordenes is offered on all three levels.
        n.ContextMenuStrip = ContextMenuStrip1
        Return n
    End Function


   
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        llenaTreeview()
    End Sub

    Private Sub OrdenesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OrdenesToolStripMenuItem.Click
        frmVerIngresosFiltro.Show()
        frmVerIngresosFiltro.Focus()

        ' Same range as llenaTreeview, so the order list matches the counts shown in the tree.
        Dim strFDesde As String = Me.dteFechaDesde.Value.ToString("yyyy-MM-dd 00:00:00")
        Dim strFHasta As String = Me.dteFechaHasta.Value.ToString("yyyy-MM-dd 23:59:59")

        frmVerIngresosFiltro.dgvIngresos.DataSource = objOrdenes.getIngresosFiltroCompletados(strFDesde, strFHasta, idcatselec, idsubcaselec, idprodselec)
        frmVerIngresosFiltro.dgvIngresos.Refresh()

    End Sub

    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        If e.Node.Text IsNot Nothing And e.Node.Parent IsNot Nothing Then
        End If
    End Sub

    
    Private Sub TreeView1_NodeMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles TreeView1.NodeMouseClick
        ' Names come from newNode as "C_", "S_" or "P_" plus the id. Any prefix other than C or S
        ' is taken as a product, and the other two ids are reset to 0.
        Dim sAr() As String = e.Node.Name.Split("_")
        If sAr(0) = "C" Then
            idcatselec = sAr(1)
            idsubcaselec = 0
            idprodselec = 0
        ElseIf sAr(0) = "S" Then
            idsubcaselec = sAr(1)
            idprodselec = 0
            idcatselec = 0
        Else
            idprodselec = sAr(1)
            idsubcaselec = 0
            idcatselec = 0
        End If

    End Sub

   
End Class
