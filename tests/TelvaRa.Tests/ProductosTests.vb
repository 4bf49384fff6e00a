Imports System.IO
Imports TelvaRa.My.MyProject

''' <summary>
''' Products, families and subcategories; work assigned to operators, the work count, operator bonuses and
''' their percentages.
''' </summary>
Public Class ProductosTests
    ''' <summary>Families LAVADO (1) and PLANCHADO (2), subcategories CAMISAS (1) and PANTALONES (2), one product per name given.</summary>
    Private Sub Catalogo(ParamArray productos() As String)
        ' Families get IDCategoria 1 and 2 in insert order, and the subcategory rows refer to
        ' those ids, so the families must go in first. The nth product name becomes IDProducto n.
        ' For example, after Catalogo("Camisa", "Blusa") the next two direct inserts are products
        ' 3 and 4.
        Consulta("insert into categoria_producto(Descripcion) values('LAVADO'),('PLANCHADO')")
        Consulta("insert into subcategoria_producto(IDCategoria,Descripcion) values(1,'CAMISAS'),(2,'PANTALONES')")
        For Each p In productos
            ' Every product lands in subcategory 1 (CAMISAS) at value 1000 with unit 'u'. Tests
            ' that need a product in another subcategory insert it directly.
            Consulta("insert into productos(Nombre,IDSubCategoria,Valor,Unidad) values('" & p & "',1,1000,'u')")
        Next
    End Sub

    ''' <summary>An order in the given state, ready today, with one line per (product, quantity, subtotal).</summary>
    Private Sub Orden(ByVal estado As Integer, ParamArray lineas()() As Integer)
        ' The order always goes to client 1 and user 1. FechaOperacion and FechaListo are both set
        ' to the current local time.
        Consulta("insert into operacion_prenda(IDCliente,IDUsuario,IDEstado,FechaOperacion,FechaListo) values(1,1," & estado & ",datetime('now','localtime'),datetime('now','localtime'))")
        For Each l In lineas
            ' Each line attaches to the newest order through max(IDOperacion), so orders must be
            ' created one call at a time. Each line is (product, quantity, subtotal), with group 1
            ' and unit 'u'.
            Consulta("insert into operacion_prenda_detalle(IDOperacion,IDProducto,Cantidad,Subtotal,Grupo,Unidad) values((select max(IDOperacion) from operacion_prenda)," & l(0) & "," & l(1) & "," & l(2) & ",1,'u')")
        Next
    End Sub

    ''' <summary>Operator Ana (IDOperario 1) with 10% on family LAVADO.</summary>
    Private Sub Operaria()
        ' On a fresh database Ana is the first operator, so she is the IDOperario 1 that the
        ' percentage row refers to.
        Assert.True(New clsOperarios().insertarOperario(New clsOperarios With {.nombre = "Ana"}))
        Assert.True(New clsOperarios().insertaPorcentajeOperario(1, 1, 10))
    End Sub

    ''' <summary>The first row of the query, its values joined with "|".</summary>
    Private Function Fila(ByVal sql As String) As String
        ' Joining the values lets one string compare several columns at once. A query with no rows
        ' throws here instead of returning an empty string.
        Return String.Join("|", Consulta(sql).Rows(0).ItemArray)
    End Function

    ''' <summary>The grid's rows, without the new-row line.</summary>
    Private Function Filas(ByVal g As DataGridView) As IEnumerable(Of DataGridViewRow)
        ' The grid's placeholder row for user additions is excluded, so counts equal the data
        ' rows.
        Return g.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow)
    End Function

    <Fact>
    Public Sub ProductoCreadoModificadoFiltradoYEliminado()
        Nueva()
        ' Catalogo takes IDProducto 1, so the product saved through the form becomes IDProducto 2.
        Catalogo("Camisa")
        Dim f As New frmProductos
        f.Show()
        f.btnNuevo.PerformClick()
        ' The family is set before the subcategory because the subcategory list depends on the
        ' family; PANTALONES (2) belongs to PLANCHADO (2).
        f.cboCategoria.SelectedValue = 2
        f.cboSubcategoria.SelectedValue = 2
        f.txtNombre.Text = "Pantalón"
        f.txtValor.Text = "1500.5"
        f.cboUnidad.SelectedValue = "kg"
        Assert.Contains("Producto Ingresado Correctamente", ConMensajes(Sub() f.btnGuardar.PerformClick()))
        ' Expected columns: id 2, subcategory 2, value 1500.5, unit kg, Estado 1.
        Assert.Equal("2|2|1500.5|kg|1", Fila("select IDProducto,IDSubCategoria,Valor,Unidad,Estado from productos where Nombre='Pantalón'"))
        Assert.Equal(2, Filas(f.dgvProductos).Count)
        f.btnNuevo.PerformClick()
        f.cboCategoria.SelectedValue = 2
        f.cboSubcategoria.SelectedValue = 2
        f.txtNombre.Text = "Pantalón"
        f.txtValor.Text = "1"
        ' The same name in the same subcategory is refused, and only the first message is checked.
        ' The table keeps value 1500.5, which the edit below then changes.
        Assert.Contains("un producto ya ha sido registrado", ConMensajes(Sub() f.btnGuardar.PerformClick())(0))
        ' Filtering by family 2 leaves only Pantalón; column 1 holds the name.
        f.cboBuscaxfamilia.SelectedValue = 2
        Assert.Equal("Pantalón", Filas(f.dgvProductos).Single().Cells(1).Value)
        f.dgvProductos.CurrentCell = f.dgvProductos.Rows(0).Cells(1)
        ' Choosing the row loads its id, value, unit, family and subcategory back into the editor.
        Assert.Equal({"2", "1500.5", "kg", "2", "2"}, {f.lblid.Text, f.txtValor.Text, f.cboUnidad.SelectedValue, CStr(f.cboCategoria.SelectedValue), CStr(f.cboSubcategoria.SelectedValue)})
        f.btnModificar.PerformClick()
        f.txtNombre.Text = "Pantalón largo"
        f.txtValor.Text = "2000"
        ' Saving after btnModificar updates the row whose id is in lblid instead of inserting, so
        ' the row is looked up by IDProducto=2.
        Assert.Contains("Producto actualizado Correctamente", ConMensajes(Sub() f.btnGuardar.PerformClick()))
        Assert.Equal("Pantalón largo|2|2000|kg", Fila("select Nombre,IDSubCategoria,Valor,Unidad from productos where IDProducto=2"))
        f.btntodos.PerformClick()
        ' After the filter is removed the row is found by name, so the test does not depend on row
        ' order.
        f.dgvProductos.CurrentCell = Filas(f.dgvProductos).First(Function(r) r.Cells(1).Value = "Pantalón largo").Cells(1)
        Assert.Contains("Eliminado correctamente", ConMensajes(Sub() f.btnEliminar.PerformClick(), DialogResult.Yes))
        ' Only Camisa is left, both in the table and in the grid.
        Assert.Equal("1", Fila("select count(*) from productos"))
        Assert.Equal(1, Filas(f.dgvProductos).Count)
        f.Close()
    End Sub

    <Fact>
    Public Sub DemoNoPermiteUndecimoProducto()
        Nueva()
        Assert.True(DEMO)
        ' With nine products in place, P10 is the tenth and is accepted, while P11 would be the
        ' eleventh and is refused.
        Catalogo("P1", "P2", "P3", "P4", "P5", "P6", "P7", "P8", "P9")
        Dim f As New frmProductos
        f.Show()
        For Each nombre In {"P10", "P11"}
            f.btnNuevo.PerformClick()
            f.btnActualizaSubcate.PerformClick() ' on Mono the subcategory list fills only on a family change or from this button
            f.txtNombre.Text = nombre
            f.txtValor.Text = "100"
            Dim mensajes = ConMensajes(Sub() f.btnGuardar.PerformClick())
            ' Single() requires exactly one message per save, whether the save succeeds or is
            ' refused.
            Assert.Equal(If(nombre = "P10", "Producto Ingresado Correctamente", "Error, Versión de prueba no permite mas de 10 productos. Compre nuestro producto para continuar!"), mensajes.Single())
        Next
        Assert.Equal("10", Fila("select count(*) from productos"))
        f.Close()
    End Sub

    <Fact>
    Public Sub FamiliaCreadaRenombradaYEliminada()
        Nueva()
        Dim f As New frmCategoriaProductos
        f.Show()
        f.txtCategoria.Text = "Lavado"
        Assert.Contains("Familia nueva agregada Correctamente", ConMensajes(Sub() f.btnCrearCateg.PerformClick()))
        f.txtCategoria.Text = "lavado"
        ' "lavado" counts as a duplicate of "Lavado", so the name check ignores case; the tree
        ' still holds one node, in upper case.
        Assert.Contains("Esta familia ya existe", ConMensajes(Sub() f.btnCrearCateg.PerformClick()))
        Assert.Equal("LAVADO", f.TreeView1.Nodes.Cast(Of TreeNode).Single().Text)
        f.TreeView1.SelectedNode = f.TreeView1.Nodes(0)
        f.txtCatmodificada.Text = "Tintorería"
        Assert.Contains("Familia modificada Correctamente", ConMensajes(Sub() f.btnGuardarModifica.PerformClick()))
        ' The rename is also stored in upper case with the accent kept: Tintorería becomes
        ' TINTORERÍA.
        Assert.Equal("TINTORERÍA", Fila("select Descripcion from categoria_producto where IDCategoria=1"))
        f.TreeView1.SelectedNode = f.TreeView1.Nodes(0)
        Assert.Contains("Eliminado correctamente", ConMensajes(Sub() f.btnEliminar.PerformClick(), DialogResult.Yes))
        Assert.Equal("0", Fila("select count(*) from categoria_producto"))
        ' Deleting the only family empties both the table and the tree.
        Assert.Empty(f.TreeView1.Nodes)
        f.Close()
    End Sub

    <Fact>
    Public Sub SubcategoriaCreadaRenombradaYEliminada()
        Nueva()
        ' Catalogo with no names gives the families and the two subcategories, so Blusas becomes
        ' IDSubCategoria 3.
        Catalogo()
        Dim f As New frmSubCategoriaProducto
        f.Show()
        f.cboCategoriaCrea.SelectedValue = 1
        f.txtSubCategoria.Text = "Blusas"
        Assert.Contains("Subcategoría nueva agregada Correctamente", ConMensajes(Sub() f.btnCrearSubCateg.PerformClick()))
        Dim lavado = f.TreeView1.Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = "LAVADO")
        ' Children under LAVADO are listed by name, so BLUSAS comes before CAMISAS and the new
        ' subcategory is Nodes(0).
        Assert.Equal({"BLUSAS", "CAMISAS"}, lavado.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        f.TreeView1.SelectedNode = lavado.Nodes(0)
        ' Choosing a subcategory node sets the family combo to that subcategory's family.
        Assert.Equal(1, f.cboCategoria.SelectedValue)
        f.txtSubCatmodificada.Text = "Faldas"
        Assert.Contains("Subcategoría modificada Correctamente", ConMensajes(Sub() f.btnGuardarModifica.PerformClick()))
        Assert.Equal("1|FALDAS", Fila("select IDCategoria,Descripcion from subcategoria_producto where IDSubCategoria=3"))
        ' After the rename, FALDAS sorts after CAMISAS, so it is now Nodes(1). LAVADO is looked up
        ' again by its text.
        f.TreeView1.SelectedNode = f.TreeView1.Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = "LAVADO").Nodes(1)
        Assert.Contains("Eliminado correctamente", ConMensajes(Sub() f.btnEliminar.PerformClick(), DialogResult.Yes))
        ' Only the two subcategories from Catalogo remain.
        Assert.Equal("CAMISAS,PANTALONES", Fila("select group_concat(Descripcion) from subcategoria_producto"))
        f.Close()
    End Sub

    ''' <summary>Two lines of one garment in one group, at 1500.5 each under a comma-decimal culture: 2 of the 6 assigned, 4 left.</summary>
    <Fact>
    Public Sub TrabajoAsignadoAOperarioYQuitado()
        Nueva()
        ' This user id is read back below as IDUsuarioAsigna and later as IDUsuarioElimina.
        IDUSUARIO = 1
        Catalogo("Camisa")
        Operaria()
        ' The unit value per line is subtotal divided by quantity: 3001/2 = 1500.5 and 6002/4 =
        ' 1500.5. The two lines hold 2 + 4 = 6 garments.
        Orden(1, {1, 2, 3001}, {1, 4, 6002})
        Dim lista As New frmListaIngresos
        lista.Show()
        lista.btnAsignarTrabajo.PerformClick()
        ' The default instance is the form the button opened, so the test drives that same window.
        Dim a = Forms.frmAsignacionTrabajo
        Assert.True(a.Visible)
        a.txtbuscar.Text = "OT N1"
        a.btnBuscar.PerformClick()
        a.dgvPorAsignar.CurrentCell = a.dgvPorAsignar.Rows(0).Cells(1)
        ' The assignment is saved inside EnChile, where "," is the decimal separator. ValorNew
        ' must still come out as 1500.5 below.
        EnChile(Sub()
                    a.AsignarToolStripMenuItem.PerformClick()
                    Dim n = Forms.frmNuevaAsignacion
                    ' The label joins family, subcategory and product with "->".
                    Assert.Equal("LAVADO->CAMISAS->Camisa", n.lblTexto.Text)
                    n.cboOperario.SelectedValue = 1
                    n.numCantidad.Value = 2
                    ConMensajes(Sub() n.btnGuardar.PerformClick(), DialogResult.Yes)
                End Sub)
        ' Expected columns: order 1, product 1, family 1, operator 1, quantity 2, unit value
        ' 1500.5, group 1, Pendiente, still modifiable, assigned by user 1.
        Assert.Equal("1|1|1|1|2|1500.5|1|Pendiente|1|1", Fila("select IDOperacion,IDProducto,IDCategoria,IDOperario,CantidadHace,ValorNew,Grupo,EstadoPagoOp,Modificable,IDUsuarioAsigna from trabajos_asignacion"))
        ' Column 4 of the pending grid shows what is left to assign: 6 − 2 = 4.
        Assert.Equal(4.0, a.dgvPorAsignar.Item(4, 0).Value)
        Assert.Equal("Ana", a.dgvAsignaciones.Item(5, 0).Value)
        a.dgvAsignaciones.CurrentCell = a.dgvAsignaciones.Rows(0).Cells(1)
        Assert.Contains("Eliminado correctamente", ConMensajes(Sub() a.EliminarToolStripMenuItem.PerformClick(), DialogResult.Yes))
        ' Deleting keeps the row and marks it Eliminado, recording user 1 as the one who deleted
        ' it. The pending count goes back to 6.
        Assert.Equal("1|1", Fila("select Eliminado,IDUsuarioElimina from trabajos_asignacion"))
        Assert.Equal(6.0, a.dgvPorAsignar.Item(4, 0).Value)
        Assert.Empty(Filas(a.dgvAsignaciones))
        a.Close()
        lista.Close()
    End Sub

    <Fact>
    Public Sub ConteoDeTrabajosYSusOrdenes()
        Nueva()
        Catalogo("Camisa", "Blusa")
        ' ABRIGOS becomes IDSubCategoria 3 under LAVADO, and the next line's Pantalón and Chaqueta
        ' become products 3 and 4.
        Consulta("insert into subcategoria_producto(IDCategoria,Descripcion) values(1,'ABRIGOS')")
        Consulta("insert into productos(Nombre,IDSubCategoria,Valor,Unidad) values('Pantalón',2,2000,'u'),('Chaqueta',3,5000,'u')")
        ' The orders refer to IDCliente 1, which this row supplies.
        Consulta("insert into clientes(Nombre) values('Pedro')")
        Orden(4, {1, 3, 3000}, {2, 2, 2000}, {4, 1, 5000})
        Orden(2, {1, 1, 1000}, {3, 1, 2000})
        ' The counts leave out this state-1 order. Camisa's 4 is 3 from the first order plus 1
        ' from the second, not counting the 5 here. LAVADO's 7 is 4 + Blusa 2 + Chaqueta 1.
        Orden(1, {1, 5, 5000})
        Dim f As New frmContabilizaTrabajo
        f.Show()
        ' Each family becomes "family>sub>products", with subcategories separated by commas.
        Dim textos = f.TreeView1.Nodes.Cast(Of TreeNode).Select(Function(c) c.Text & ">" & String.Join(",", c.Nodes.Cast(Of TreeNode).Select(Function(s) s.Text & ">" & String.Join(",", s.Nodes.Cast(Of TreeNode).Select(Function(p) p.Text)))))
        ' Nodes are ordered by name: ABRIGOS before CAMISAS, and Blusa before Camisa.
        Assert.Equal({"LAVADO(7)>ABRIGOS(1)>Chaqueta(1),CAMISAS(6)>Blusa(2),Camisa(4)", "PLANCHADO(1)>PANTALONES(1)>Pantalón(1)"}, textos)
        ' The path is LAVADO, then CAMISAS (index 1 after ABRIGOS), then Camisa (index 1 after
        ' Blusa).
        Dim camisa = f.TreeView1.Nodes(0).Nodes(1).Nodes(1)
        ' A right click on the node, as the mouse raises it.
        GetType(TreeView).GetMethod("OnNodeMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.TreeView1, {New TreeNodeMouseClickEventArgs(camisa, MouseButtons.Right, 1, 0, 0)})
        f.OrdenesToolStripMenuItem.PerformClick()
        Dim v = Forms.frmVerIngresosFiltro
        ' Only the two counted orders that hold Camisa are listed, 2 before 1.
        Assert.Equal({2, 1}, Filas(v.dgvIngresos).Select(Function(r) CInt(r.Cells(0).Value)))
        ' The work of order 2, as "ASIGNAR TRAB." stores it, shown in its detail with each line's operator.
        For Each op In {"Ana", "Luis"}
            Assert.True(New clsOperarios().insertarOperario(New clsOperarios With {.nombre = op}))
        Next
        Assert.True(New clsOperarios().insertaOperarioAsignacion(1, 1, 2, 1, Now.ToString("yyyy-MM-dd HH:mm:ss"), 1, 1000, 1))
        Assert.True(New clsOperarios().insertaOperarioAsignacion(3, 2, 2, 1, Now.ToString("yyyy-MM-dd HH:mm:ss"), 2, 2000, 1))
        ' Moving to another row first makes the move back to row 0 a real change. The detail of
        ' order 2 then loads again, now including the assignments inserted after the form opened.
        v.dgvIngresos.CurrentCell = v.dgvIngresos.Item(1, 1)
        v.dgvIngresos.CurrentCell = v.dgvIngresos.Item(1, 0)
        ' The detail starts with a CAMISAS heading row that has no operator; after it comes each
        ' product line with its operator in column 8.
        Assert.Equal({"CAMISAS|", "Camisa|Ana", "Pantalón|Luis"}, Filas(v.dgvDetalleIngresos).Select(Function(r) r.Cells(1).Value & "|" & r.Cells(8).Value))
        Using b As New Drawing.Bitmap(v.dgvDetalleIngresos.Width, v.dgvDetalleIngresos.Height)
            ' Painting the detail grid to a bitmap runs its drawing code; the test only needs this
            ' not to throw.
            v.dgvDetalleIngresos.DrawToBitmap(b, New Drawing.Rectangle(Drawing.Point.Empty, b.Size))
        End Using
        v.Close()
        f.Close()
    End Sub

    <Fact>
    Public Sub BonoBuscadoDescontadoExportadoYPagado()
        Nueva()
        IDUSUARIO = 1
        Catalogo("Camisa")
        Operaria()
        Orden(4, {1, 3, 3000})
        ' Luis is the second operator, so he is IDOperario 2.
        Assert.True(New clsOperarios().insertarOperario(New clsOperarios With {.run = "12.345.678-9", .nombre = "Luis"}))
        Assert.True(New clsOperarios().insertaPorcentajeOperario(1, 2, 10))
        ' Both filters apply together: "lu" with Luis's run finds him, while "ana" with the same
        ' run finds nothing.
        Assert.Equal(2, New clsOperarios().listarOperarios("12.345.678-9", "lu").Rows(0)("IDOperario"))
        Assert.Empty(New clsOperarios().listarOperarios("12.345.678-9", "ana").Rows)
        For Each op In {1, 2}
            ' The fourth argument gives operator 1 the value 3 − 1 = 2 and operator 2 the value 1.
            Assert.True(New clsOperarios().insertaOperarioAsignacion(1, op, 1, 3 - op, Now.ToString("yyyy-MM-dd HH:mm:ss"), 1, 1000, 1))
        Next
        Forms.frmPrincipal.mnuOperariosBonos.PerformClick()
        Dim f = Forms.frmOperariosBonos
        f.cboOperario.SelectedValue = 1
        f.txtnrodoc.Text = "O1"
        f.btnBuscar.PerformClick()
        Assert.Equal("Ana", Filas(f.dgvOperarioBono).Single().Cells(3).Value)
        ' The pending bonus is 10% of Ana's 2 × 1000 = 2000, which is 200.
        Assert.Equal("200", f.lblTotalPendiente.Text)
        f.dgvOperarioBono.CurrentCell = f.dgvOperarioBono.Rows(0).Cells(1)
        f.IngresarDescuentoToolStripMenuItem.PerformClick()
        Dim d = Forms.frmDescuentoBono
        d.txtdescuento.Text = "50"
        d.txtComentario.Text = "Mancha"
        ConMensajes(Sub() d.btnGuardar.PerformClick())
        ' 200 − 50 = 150 left pending.
        Assert.Equal("150", f.lblTotalPendiente.Text)
        ' The discount is stored against order, family, product and group, together with its
        ' comment.
        Assert.Equal("1|1|1|50|Mancha|1", Fila("select IDOperacion,IDCategoria,IDProducto,Descuento,Comentario,Grupo from operacion_prenda_bono_descuento"))
        ' Changed under a comma-decimal culture, then back.
        f.IngresarDescuentoToolStripMenuItem.PerformClick()
        Forms.frmDescuentoBono.txtdescuento.Text = "49,5"
        EnChile(Sub() ConMensajes(Sub() Forms.frmDescuentoBono.btnGuardar.PerformClick()))
        ' "49,5" entered under the comma-decimal culture is stored as 49.5.
        Assert.Equal("49.5", Fila("select Descuento from operacion_prenda_bono_descuento"))
        f.IngresarDescuentoToolStripMenuItem.PerformClick()
        Forms.frmDescuentoBono.txtdescuento.Text = "50"
        ' The discount is set back to 50 so that the export and payment figures match 150.
        ConMensajes(Sub() Forms.frmDescuentoBono.btnGuardar.PerformClick())
        Dim carpeta = Path.Combine(Path.GetTempPath(), "telvara-bonos-" & Process.GetCurrentProcess().Id)
        Directory.CreateDirectory(carpeta)
        Assert.Contains("Exportación guardada correctamente", ConMensajes(Sub() ConDialogos(carpeta, "bonos", Sub() f.btnExportar.PerformClick())))
        ' The exported file is read as tab-separated text lines even though it is named .xlsx.
        Dim lineas = File.ReadAllLines(Path.Combine(carpeta, "bonos.xlsx"))
        ' A header plus Ana's single row, because the search was limited to operator 1.
        Assert.Equal(2, lineas.Length)
        Assert.StartsWith("ID" & vbTab & "NRO DOC" & vbTab & "FECHA" & vbTab & "OPERARIO", lineas(0))
        ' Base 2000, bonus 200 at 10%, discount 50, net 150, still Pendiente.
        Assert.Contains(String.Join(vbTab, "Ana", "LAVADO", 1, "Camisa", "10 % ", 2000, 200, 50, "Mancha", 150, "Pendiente"), lineas(1))
        Directory.Delete(carpeta, True)
        ' Another operator picked without searching again: nothing of Ana's is paid.
        f.cboOperario.SelectedValue = 2
        Assert.Equal({" Error, no hay registros por pagar"}, ConMensajes(Sub() f.btnPagar.PerformClick()))
        f.cboOperario.SelectedValue = 1
        f.btnBuscar.PerformClick()
        Assert.Contains(" Operación correcta", ConMensajes(Sub() f.btnPagar.PerformClick()))
        ' Ana's assignment is now Pagado and locked (Modificable 0), while Luis's stays Pendiente
        ' and editable.
        Assert.Equal("Pagado|0,Pendiente|1", Fila("select group_concat(EstadoPagoOp||'|'||Modificable) from trabajos_asignacion order by ID"))
        ' The paid total is the net amount after the discount.
        Assert.Equal("150", f.lblTotalPagado.Text)
        Dim a = Forms.frmAsignacionTrabajo
        a.Show()
        a.txtbuscar.Text = "1"
        a.btnBuscar.PerformClick()
        a.dgvAsignaciones.CurrentCell = a.dgvAsignaciones.Rows(0).Cells(1)
        ' A paid assignment cannot be deleted, even when the confirmation is answered Yes; this is
        ' the only message.
        Assert.Equal({"No se puede eliminar registro ya pagado"}, ConMensajes(Sub() a.EliminarToolStripMenuItem.PerformClick(), DialogResult.Yes))
        a.Close()
        f.Close()
        Forms.frmPrincipal.Close()
    End Sub

    <Fact>
    Public Sub PorcentajeDeBonoPuestoPorAdministrador()
        Nueva()
        Catalogo()
        Assert.True(New clsOperarios().insertarOperario(New clsOperarios With {.nombre = "Ana"}))
        Assert.True(New clsOperarios().insertaPorcentajeOperario(1, 1, 5))
        ' With IDPERFIL 2, creating and modifying stay disabled, even once a row is selected.
        IDPERFIL = 2
        Dim vendedor As New frmPorcentajeBonos
        vendedor.Show()
        Assert.False(vendedor.btnNuevo.Enabled)
        ' Listing all percentages puts Ana's row in the grid, so there is a row to select.
        vendedor.rdTodos.Checked = True
        vendedor.dgvPorcentajes.CurrentCell = vendedor.dgvPorcentajes.Rows(0).Cells(1)
        Assert.False(vendedor.btnModificar.Enabled)
        vendedor.Close()
        ' The existing percentage is removed so that the administrator part starts with an empty
        ' table.
        Assert.True(New clsOperarios().eliminarOperarioCategoriaBono(1))
        IDPERFIL = 1
        Dim f As New frmPorcentajeBonos
        f.Show()
        f.btnNuevo.PerformClick()
        f.cboCategoria.SelectedValue = 2
        f.cboOperario.SelectedValue = 1
        f.txtPorcentaje.Text = "15"
        ' A successful save shows no message.
        Assert.Empty(ConMensajes(Sub() f.btnGuardar.PerformClick()))
        f.btnNuevo.PerformClick()
        f.cboCategoria.SelectedValue = 2
        f.cboOperario.SelectedValue = 1
        f.txtPorcentaje.Text = "30"
        ' A second percentage for the same operator and family is refused.
        Assert.Equal({"No se pudo insertar, puede que ya exista operario con dicha familia"}, ConMensajes(Sub() f.btnGuardar.PerformClick()))
        f.rdTodos.Checked = True
        Assert.Equal({"PLANCHADO", "Ana", 15}, {f.dgvPorcentajes.Item(1, 0).Value, f.dgvPorcentajes.Item(2, 0).Value, f.dgvPorcentajes.Item(3, 0).Value})
        f.dgvPorcentajes.CurrentCell = f.dgvPorcentajes.Rows(0).Cells(1)
        f.btnModificar.PerformClick()
        f.txtPorcentaje.Text = "20"
        Assert.Empty(ConMensajes(Sub() f.btnGuardar.PerformClick()))
        ' The modification updated the one row in place; the later count of 0 after a single
        ' delete confirms there was only one.
        Assert.Equal("1|2|20", Fila("select IDOperario,IDCategoria,Porcentaje from operario_categoria_bono"))
        f.dgvPorcentajes.CurrentCell = f.dgvPorcentajes.Rows(0).Cells(1)
        Assert.Contains("Eliminado correctamente", ConMensajes(Sub() f.btnEliminar.PerformClick(), DialogResult.Yes))
        Assert.Equal("0", Fila("select count(*) from operario_categoria_bono"))
        Assert.Empty(Filas(f.dgvPorcentajes))
        f.Close()
    End Sub
End Class
