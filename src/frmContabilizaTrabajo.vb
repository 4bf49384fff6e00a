' Builds a three-level tree of categories, subcategories and products, with quantities counted
' over a chosen date range, and lets the user open the matching completed orders for a clicked
' node. On load and on each search, llenaTreeview queries the counts for the range and rebuilds
' the tree. It tags each node's Name with a C_, S_ or P_ prefix plus its id. A node click parses
' that name into the three selection fields. The context menu's orders item then passes those
' fields, with the same date range, to the order filter window.
Imports System.Data.SqlServerCe
Public Class frmContabilizaTrabajo


    Dim objProductos As New clsProductos
    Dim objOrdenes As New clsOrdenes
    ''' <summary>
    ''' After any node click, one of these holds the clicked node's id and the other two are 0;
    ''' before any click all three are 0.
    ''' </summary>
    Dim idcatselec, idprodselec, idsubcaselec As Integer

    Private Sub frmContabilizaTrabajo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' CODIGO DE PRODUCTOS
        Me.dteFechaDesde.Value = Now
        Me.dteFechaHasta.Value = Now
        llenaTreeview()
        ' fin codigo de productos

    End Sub
    Sub llenaTreeview()
        Dim i, indiceCat, iCantiCate, iCantiSubCate As Integer
        Dim indiceSubCat As Integer = -1
        Dim indiceProd As Integer = -1
        Dim dtDatos As New DataTable
        TreeView1.Nodes.Clear()
        ' The fixed times stretch the range to whole days, so the same date in both pickers still
        ' covers that entire day.
        Dim strFDesde = Me.dteFechaDesde.Value.ToString("yyyy-MM-dd 00:00:00")
        Dim strFHasta = Me.dteFechaHasta.Value.ToString("yyyy-MM-dd 23:59:59")
        dtDatos = objProductos.listarConteoProductosPorEntregarOEntregado(strFDesde, strFHasta)
        iCantiCate = 0
        iCantiSubCate = 0
        Dim iDato As New TreeNode
        Dim idsubcatac, idCatAnterior, idSubCatAnterior, idCata As Integer
        ' Rows are grouped only by comparing each one with the previous row, so the query must
        ' return them ordered by category and then subcategory; a category that reappears later
        ' would get a second node.
        If dtDatos.Rows.Count > 0 Then
            For i = 0 To dtDatos.Rows.Count - 1
                idCata = dtDatos.Rows(i).Item("IDCategoria")
                idsubcatac = dtDatos.Rows(i).Item("IDSubCategoria")
                ' indiceCat indexes the current category node and indiceSubCat its current
                ' subcategory node; -1 marks that no row has been read yet.
                If indiceSubCat = -1 Then
                    Me.TreeView1.Nodes.Add(newNode(dtDatos.Rows(i).Item("Categoria"), "C_" & dtDatos.Rows(i).Item("IDCategoria")))
                    idCatAnterior = idCata
                End If
                If indiceProd = -1 Then
                    indiceSubCat = 0
                    Me.TreeView1.Nodes(indiceCat).Nodes.Add(newNode(dtDatos.Rows(i).Item("SubCategoria"), "S_" & dtDatos.Rows(i).Item("IDSubCategoria")))
                    idSubCatAnterior = idsubcatac
                End If
                ' Example: rows (cat 1, sub 1, qty 2), (cat 1, sub 1, qty 3), (cat 1, sub 2, qty
                ' 4), (cat 2, sub 5, qty 1) give sub 1 "(5)" when sub 2 starts, then cat 1 "(9)"
                ' and sub 2 "(4)" when cat 2 starts.
                If idCata <> idCatAnterior Then
                    'cada vez que cambia de categoria
                    TreeView1.Nodes(indiceCat).Text = TreeView1.Nodes(indiceCat).Text & "(" & iCantiCate & ")"
                    TreeView1.Nodes(indiceCat).Nodes(indiceSubCat).Text = TreeView1.Nodes(indiceCat).Nodes(indiceSubCat).Text & "(" & iCantiSubCate & ")"
                    indiceSubCat = 0
                    indiceProd = 0
                    iCantiCate = 0
                    iCantiSubCate = 0
                    indiceCat = indiceCat + 1
                    Me.TreeView1.Nodes.Add(newNode(dtDatos.Rows(i).Item("Categoria"), "C_" & dtDatos.Rows(i).Item("IDCategoria")))
                    If idsubcatac <> idSubCatAnterior Then
                        indiceProd = 0
                        Me.TreeView1.Nodes(indiceCat).Nodes.Add(newNode(dtDatos.Rows(i).Item("SubCategoria"), "S_" & dtDatos.Rows(i).Item("IDSubCategoria")))
                        idSubCatAnterior = idsubcatac
                    Else
                        indiceProd = indiceProd + 1
                    End If
                    idCatAnterior = idCata
                ElseIf idsubcatac <> idSubCatAnterior Then
                    'cada vez que cambia de subcategoria
                    TreeView1.Nodes(indiceCat).Nodes(indiceSubCat).Text = TreeView1.Nodes(indiceCat).Nodes(indiceSubCat).Text & "(" & iCantiSubCate & ")"
                    indiceProd = 0
                    indiceSubCat = indiceSubCat + 1
                    iCantiSubCate = 0
                    Me.TreeView1.Nodes(indiceCat).Nodes.Add(newNode(dtDatos.Rows(i).Item("SubCategoria"), "S_" & dtDatos.Rows(i).Item("IDSubCategoria")))
                    idSubCatAnterior = idsubcatac
                Else
                    indiceProd = indiceProd + 1
                End If
                'aqui sumo las cantidades de productos en subcategoria y categoria
                iCantiCate += dtDatos.Rows(i).Item("Cantidad")
                iCantiSubCate += dtDatos.Rows(i).Item("Cantidad")
                ' Each row becomes a product leaf under the current subcategory, with its own
                ' quantity in parentheses.
                Me.TreeView1.Nodes(indiceCat).Nodes(indiceSubCat).Nodes.Add(newNode(dtDatos.Rows(i).Item("Producto") & "(" & dtDatos.Rows(i).Item("Cantidad") & ")", "P_" & dtDatos.Rows(i).Item("IDProducto")))
            Next
            ' The last category and subcategory have no following row to close them, so their
            ' totals are appended after the loop.
            TreeView1.Nodes(indiceCat).Text = TreeView1.Nodes(indiceCat).Text & "(" & iCantiCate & ")"
            TreeView1.Nodes(indiceCat).Nodes(indiceSubCat).Text = TreeView1.Nodes(indiceCat).Nodes(indiceSubCat).Text & "(" & iCantiSubCate & ")"
        End If
    End Sub
    Function newNode(ByVal texto As String, name As String) As TreeNode
        Dim n As New TreeNode
        n.Text = texto
        n.Name = name
        ' Every node shares the form's context menu, so right-clicking any level offers the orders
        ' item.
        n.ContextMenuStrip = ContextMenuStrip1
        Return n
    End Function


   
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        llenaTreeview()
    End Sub

    Private Sub OrdenesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OrdenesToolStripMenuItem.Click
        frmVerIngresosFiltro.Show()
        frmVerIngresosFiltro.Focus()

        ' These are the same whole-day bounds the tree uses, so the order list covers the range
        ' the counts came from.
        Dim strFDesde As String = Me.dteFechaDesde.Value.ToString("yyyy-MM-dd 00:00:00")
        Dim strFHasta As String = Me.dteFechaHasta.Value.ToString("yyyy-MM-dd 23:59:59")

        ' Only one of the three ids is nonzero, which tells the query which level to filter on;
        ' with no prior click all are 0.
        frmVerIngresosFiltro.dgvIngresos.DataSource = objOrdenes.getIngresosFiltroCompletados(strFDesde, strFHasta, idcatselec, idsubcaselec, idprodselec)
        frmVerIngresosFiltro.dgvIngresos.Refresh()

    End Sub

    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
    End Sub

    
    Private Sub TreeView1_NodeMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles TreeView1.NodeMouseClick
        ' NodeMouseClick also fires for right-clicks, so the selection is set before the context
        ' menu item runs; sAr(1) is converted implicitly to Integer.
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
