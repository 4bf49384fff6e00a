' Reads and writes the product catalogue tables of a SQL Server Compact database: categories,
' subcategories, products, offers, and a per-product tally of quantities from operation details.
' Every method builds its SQL into the shared _query field and runs it over the connection held by
' oBcn. Reads fill a fresh DataTable through a SqlCeDataAdapter, and writes execute a
' SqlCeCommand. Write methods open the connection when it is closed and leave it open afterwards,
' while adapter Fill opens and closes a closed connection by itself. Writes report success as a
' Boolean and catch the exception, and only insertarProducto shows the message to the user.
Imports System.Data.SqlServerCe
Public Class clsProductos    
    ''' <summary>
    ''' Holds the SQL text of the most recent call; each method overwrites it, so it reflects only
    ''' the last call made on this instance.
    ''' </summary>
    Public _query As String = ""
    Public _precio_oferta As Integer
    Public _cant_minima_oferta As Integer
    Public _min_vta_igual As Boolean
    ''' <summary>
    ''' Each instance creates its own clsConexion; every query and command in the class runs on its
    ''' _cnn connection.
    ''' </summary>
    Public oBcn As New clsConexion
    ''' <summary>
    ''' Used only by eliminaOferta, around the delete of an offer.
    ''' </summary>
    Public objGeneral As New clsGeneral
    ''' <summary>
    ''' Lists only active categories (Estado=1), sorted by description.
    ''' </summary>
    Public Function listarCategorias() As DataTable
        Dim cmmd As SqlCeDataAdapter
        Dim tablaCategoria As New DataTable
        _query = "select IDCategoria,Descripcion FROM categoria_producto where Estado=1 order by Descripcion"
        cmmd = New SqlCeDataAdapter(_query, oBcn._cnn)
        cmmd.Fill(tablaCategoria)
        Return tablaCategoria
    End Function
    ''' <summary>
    ''' Lists active subcategories of every category, each with its category's description as
    ''' Categoria; the inner join drops subcategories whose category row is missing, and rows are
    ''' grouped by category name before subcategory name.
    ''' </summary>
    Public Function listarSubCategorias() As DataTable
        Dim cmmd As SqlCeDataAdapter
        Dim tablaSubCategoria As New DataTable
        _query = "select sp.IDSubCategoria,sp.IDCategoria,sp.Descripcion,cp.Descripcion as Categoria FROM subcategoria_producto sp inner join categoria_producto cp on sp.IDCategoria=cp.IDCategoria where sp.Estado=1 order by cp.Descripcion,sp.Descripcion"
        cmmd = New SqlCeDataAdapter(_query, oBcn._cnn)
        cmmd.Fill(tablaSubCategoria)
        Return tablaSubCategoria
    End Function
    ''' <summary>
    ''' Same columns as the parameterless overload, but limited to one category and sorted by
    ''' subcategory only; the integer id is written into the SQL text, so no parameter is added.
    ''' </summary>
    Public Function listarSubCategorias(idcategoria As Integer) As DataTable
        Dim cmmd As SqlCeDataAdapter
        Dim tablaSubCategoria As New DataTable
        _query = "select sp.IDSubCategoria,sp.Descripcion,sp.IDCategoria,cp.Descripcion as Categoria FROM subcategoria_producto sp inner join categoria_producto cp on sp.IDCategoria=cp.IDCategoria where sp.Estado=1 and sp.IDCategoria=" & idcategoria & " order by sp.Descripcion"
        cmmd = New SqlCeDataAdapter(_query, oBcn._cnn)
        cmmd.Fill(tablaSubCategoria)
        Return tablaSubCategoria
    End Function
    ''' <summary>
    ''' Unlike listarCategorias, this ignores Estado, so inactive categories appear too, and it
    ''' leaves out the category whose IDCategoria is 6.
    ''' </summary>
    Public Function listarCategorias2() As DataTable
        Dim cmmd As SqlCeDataAdapter
        Dim tablaCategoria As New DataTable
        _query = "select IDCategoria,Descripcion FROM categoria_producto WHERE IDCategoria<>6 order by Descripcion"
        cmmd = New SqlCeDataAdapter(_query, oBcn._cnn)
        cmmd.Fill(tablaCategoria)
        Return tablaCategoria
    End Function
    ''' <summary>
    ''' Returns zero or one row including Estado, in a table named table1; an id that matches
    ''' nothing yields an empty table that still has the three columns.
    ''' </summary>
    Public Function buscaCategoriasID(ByVal id As Integer) As DataTable
        Dim cmmd As SqlCeDataAdapter
        Dim tablaCategoria As New DataTable("table1")
        _query = "select IDCategoria,Descripcion,Estado FROM categoria_producto where IDCategoria=" & id
        cmmd = New SqlCeDataAdapter(_query, oBcn._cnn)
        cmmd.Fill(tablaCategoria)
        Return tablaCategoria
    End Function
    ''' <summary>
    ''' Exact match on description, bound as a parameter; a Nothing argument is sent as an empty
    ''' string, which matches only categories whose description is empty.
    ''' </summary>
    Public Function buscaCategoriasDES(ByVal des As String) As DataTable
        Dim cmmd As SqlCeDataAdapter
        Dim tablaCategoria As New DataTable("table1")
        _query = "select IDCategoria,Descripcion,Estado FROM categoria_producto where Descripcion=@des"
        cmmd = New SqlCeDataAdapter(_query, oBcn._cnn)
        cmmd.SelectCommand.Parameters.AddWithValue("@des", If(des, ""))
        cmmd.Fill(tablaCategoria)
        Return tablaCategoria
    End Function
    ''' <summary>
    ''' Looks for a subcategory with this exact description inside one category only, so the same
    ''' name under a different category returns no rows.
    ''' </summary>
    Public Function buscaSubCategoriasDES(ByVal des As String, ByVal idcategoria As Integer) As DataTable
        Dim cmmd As SqlCeDataAdapter
        Dim tablaSubCategoria As New DataTable("table1")
        _query = "select IDSubCategoria,IDCategoria,Descripcion,Estado FROM subcategoria_producto where Descripcion=@des and IDCategoria=" & idcategoria
        cmmd = New SqlCeDataAdapter(_query, oBcn._cnn)
        cmmd.SelectCommand.Parameters.AddWithValue("@des", If(des, ""))
        cmmd.Fill(tablaSubCategoria)
        Return tablaSubCategoria
    End Function
    ''' <summary>
    ''' Full listing for one EAN that joins productos directly on P.IDCategoria, not through a
    ''' subcategory; VentaSinStock shows as SI when it is 1 and as NO for any other value, NULL
    ''' included.
    ''' </summary>
    Public Function buscarProductosxEan2(ByVal ean As String) As DataTable
        Dim cmmd As SqlCeDataAdapter
        Dim tablaProducto As New DataTable
        _query = "select  IDProducto,EAN,P.Descripcion,C.Descripcion AS [Categoria],PVenta AS [P. Venta],IVA,PCompraCIVA as [P. Neto],PorcentajeGanancia AS [Ganancia(%)] ,Unidad,P.IDCategoria,StockMinimo,case VentaSinStock when 1 then 'SI' ELSE 'NO' END AS [V. S/Stock],CantidadStock FROM productos  as P inner join categoria_producto as C on(P.IDCategoria=C.IDCategoria) WHERE P.EAN=@ean"
        cmmd = New SqlCeDataAdapter(_query, oBcn._cnn)
        cmmd.SelectCommand.Parameters.AddWithValue("@ean", If(ean, ""))
        cmmd.Fill(tablaProducto)        
        Return tablaProducto
    End Function
    ''' <summary>
    ''' Lighter lookup by EAN with no join, so a product is found even when its category row is
    ''' missing.
    ''' </summary>
    Public Function buscarProductoxEan(ByVal ean As String) As DataTable
        Dim cmmd As SqlCeDataAdapter
        Dim tablaProducto As New DataTable
        _query = "select IDProducto,EAN,P.Descripcion,PVenta FROM productos  as P  WHERE P.EAN=@ean"
        cmmd = New SqlCeDataAdapter(_query, oBcn._cnn)
        cmmd.SelectCommand.Parameters.AddWithValue("@ean", If(ean, ""))
        cmmd.Fill(tablaProducto)
        Return tablaProducto
    End Function
    ''' <summary>
    ''' Same columns as buscarProductosxEan2, filtered by category; the id arrives as a String and
    ''' is bound as a parameter, and Nothing becomes an empty string.
    ''' </summary>
    Public Function buscarProductosxCategoria(ByVal idcategoria As String) As DataTable
        Dim cmmd As SqlCeDataAdapter
        Dim tablaProducto As New DataTable
        _query = "select  IDProducto,EAN,P.Descripcion,C.Descripcion AS [Categoria],PVenta AS [P. Venta],IVA,PCompraCIVA as [P. Neto],PorcentajeGanancia AS [Ganancia(%)] ,Unidad,P.IDCategoria,StockMinimo,case VentaSinStock when 1 then 'SI' ELSE 'NO' END AS [V. S/Stock],CantidadStock FROM productos  as P inner join categoria_producto as C on(P.IDCategoria=C.IDCategoria) WHERE P.IDCategoria=@idcategoria"
        cmmd = New SqlCeDataAdapter(_query, oBcn._cnn)
        cmmd.SelectCommand.Parameters.AddWithValue("@idcategoria", If(idcategoria, ""))
        cmmd.Fill(tablaProducto)
        Return tablaProducto
    End Function
    'Productos
#Region "ProductosClases"
    ''' <summary>
    ''' Returns the IDProducto of the first matching product, or 0 when getProductoServicio finds no
    ''' row; the Object read from the row is converted implicitly to Integer.
    ''' </summary>
    Public Function existeProductoServicio(nombre As String, subcategoria As String) As Integer
        Dim tablaProducto As New DataTable 'Tabla
        tablaProducto = getProductoServicio(nombre, subcategoria)
        If tablaProducto.Rows.Count > 0 Then
            Return tablaProducto.Rows(0).Item(0)
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Matches on exact name and subcategory; the subcategory arrives as text and is bound as a
    ''' parameter compared with IDSubCategoria. Because both joins are inner, a product whose
    ''' subcategory or category row is missing is not found.
    ''' </summary>
    Public Function getProductoServicio(nombre As String, subcategoria As String) As DataTable
        Dim cmmd As SqlCeDataAdapter
        Dim tabla As New DataTable
        _query = "select IDProducto,P.Nombre,C.Descripcion AS [Familia],P.Unidad,P.Valor,C.IDCategoria,P.Estado,P.IDSubCategoria FROM productos  as P inner join subcategoria_producto sp on(P.IDSubCategoria=sp.IDSubCategoria) inner join categoria_producto as C on(sp.IDCategoria=C.IDCategoria) WHERE P.Nombre=@nombre and P.IDSubCategoria=@subcategoria"
        cmmd = New SqlCeDataAdapter(_query, oBcn._cnn)
        cmmd.SelectCommand.Parameters.AddWithValue("@nombre", If(nombre, ""))
        cmmd.SelectCommand.Parameters.AddWithValue("@subcategoria", If(subcategoria, ""))
        cmmd.Fill(tabla)
        Return tabla
    End Function
    Public Function buscarProductosID(ByVal ID As String) As DataTable
        Dim tabla As New DataTable
        ' In Visual Basic a String compared with = to Nothing is also equal to an empty string, so
        ' both Nothing and "" skip the query and return a table with no columns and no rows.
        If ID = Nothing Then
        Else
            _query = "select P.IDProducto,P.Nombre,C.Descripcion AS [Familia],P.Unidad,P.Valor,C.IDCategoria,P.Estado,P.IDSubCategoria FROM productos  as P inner join subcategoria_producto sp on(P.IDSubCategoria=sp.IDSubCategoria) inner join categoria_producto as C on(sp.IDCategoria=C.IDCategoria) WHERE P.IDProducto =@id"
            Dim cmmd As New SqlCeDataAdapter(_query, oBcn._cnn)
            cmmd.SelectCommand.Parameters.AddWithValue("@id", ID)
            cmmd.Fill(tabla)
        End If
        Return tabla
    End Function
    ''' <summary>
    ''' All products regardless of Estado, ordered by name, with subcategory and category
    ''' descriptions; the inner joins leave out products that lack a matching subcategory or
    ''' category.
    ''' </summary>
    Public Function listarProductos() As DataTable
        Dim cmmd As SqlCeDataAdapter
        Dim tablaProducto As New DataTable
        _query = "select IDProducto,P.Nombre,sp.Descripcion AS [Subcategoria],C.Descripcion AS [Familia],P.Unidad, P.Valor,C.IDCategoria,sp.IDSubCategoria FROM productos  as P inner join subcategoria_producto sp on(P.IDSubCategoria=sp.IDSubCategoria) inner join categoria_producto as C on(sp.IDCategoria=C.IDCategoria) order by P.Nombre"
        cmmd = New SqlCeDataAdapter(_query, oBcn._cnn)
        cmmd.Fill(tablaProducto)
        Return tablaProducto
    End Function

    ''' <summary>
    ''' Same columns and order as listarProductos, limited to one category through the subcategory's
    ''' IDCategoria.
    ''' </summary>
    Public Function listarProductosxCategoria(idcategoria As Integer) As DataTable
        Dim cmmd As SqlCeDataAdapter
        Dim tablaProducto As New DataTable
        _query = "select IDProducto,P.Nombre,sp.Descripcion AS [Subcategoria],C.Descripcion AS [Familia],P.Unidad,P.Valor,C.IDCategoria,sp.IDSubCategoria FROM productos  as P inner join subcategoria_producto sp on(P.IDSubCategoria=sp.IDSubCategoria) inner join categoria_producto as C on(sp.IDCategoria=C.IDCategoria) where C.IDCategoria=" & idcategoria & " order by P.Nombre"
        cmmd = New SqlCeDataAdapter(_query, oBcn._cnn)
        cmmd.Fill(tablaProducto)
        Return tablaProducto
    End Function
    ''' <summary>
    ''' Same columns and order as listarProductos, limited to a single subcategory.
    ''' </summary>
    Public Function listarProductosxSubCategoria(idsubcategoria As Integer) As DataTable
        Dim cmmd As SqlCeDataAdapter
        Dim tablaProducto As New DataTable
        _query = "select IDProducto,P.Nombre,sp.Descripcion AS [Subcategoria],C.Descripcion AS [Familia],P.Unidad,P.Valor,C.IDCategoria,sp.IDSubCategoria FROM productos  as P inner join subcategoria_producto sp on(P.IDSubCategoria=sp.IDSubCategoria) inner join categoria_producto as C on(sp.IDCategoria=C.IDCategoria) where sp.IDSubCategoria=" & idsubcategoria & " order by P.Nombre"
        cmmd = New SqlCeDataAdapter(_query, oBcn._cnn)
        cmmd.Fill(tablaProducto)
        Return tablaProducto
    End Function
    ''' <summary>
    ''' Export listing with both purchase prices, gross and net; WHERE 1=1 filters nothing, and rows
    ''' are sorted by description.
    ''' </summary>
    Public Function listarProductosExportar() As DataTable
        Dim cmmd As SqlCeDataAdapter
        Dim tablaProducto As New DataTable
        _query = "select EAN,P.Descripcion,C.Descripcion AS [Categoria],PVenta AS [P. Venta],PCompraSIVA as [P. Bruto],IVA ,PCompraCIVA as [P. Neto],Unidad,StockMinimo,CantidadStock FROM productos  as P inner join categoria_producto as C on(P.IDCategoria=C.IDCategoria) WHERE 1=1 order by P.Descripcion"
        cmmd = New SqlCeDataAdapter(_query, oBcn._cnn)
        cmmd.Fill(tablaProducto)
        Return tablaProducto
    End Function
    ''' <summary>
    ''' An empty EAN lists every product that has an offer, and any other value limits the list to
    ''' that EAN. A product appears once for each of its rows in ofertas.
    ''' </summary>
    Public Function listarProductosconOferta(Optional ByVal EAN As String = "") As DataTable
        Dim cmmd As SqlCeDataAdapter
        Dim tablaProducto As New DataTable
        'VALIDAR FILTROS
        If EAN = "" Then
            _query = "select p.EAN,p.Descripcion,MIN_Vta as [Cantidad],P_Unid_Oferta as [PrecioUnidad], p.IDProducto,ofe.IDOferta,ofe.MIN_VtaIgual as[Igual] FROM productos p inner join ofertas ofe on p.IDProducto=ofe.IDProducto order by p.Descripcion"
        Else
            _query = " select P.EAN,P.Descripcion,MIN_Vta as [Cantidad],P_Unid_Oferta as [PrecioUnidad],P.IDProducto,ofe.IDOferta,ofe.MIN_VtaIgual as[Igual] FROM productos  as P inner join ofertas ofe on P.IDProducto=ofe.IDProducto  where EAN=@ean order by P.Descripcion"
        End If
        'FINFILTROS 
        cmmd = New SqlCeDataAdapter(_query, oBcn._cnn)
        ' The parameter is added under the same test that chose the filtered query, so the SQL
        ' text and its parameters always agree.
        If EAN <> "" Then
            cmmd.SelectCommand.Parameters.AddWithValue("@ean", EAN)
        End If
        cmmd.Fill(tablaProducto)
        Return tablaProducto
    End Function
    ''' <summary>
    ''' Same columns as listarProductosconOferta for one product id, which is written into the SQL
    ''' between quotes instead of being bound.
    ''' </summary>
    Public Function listarProductosconOfertaxId(ByVal idproducto As Integer) As DataTable
        Dim cmmd As SqlCeDataAdapter
        Dim tablaProducto As New DataTable
        _query = " select P.EAN,P.Descripcion,MIN_Vta as [Cantidad],P_Unid_Oferta as [PrecioUnidad],P.IDProducto,ofe.IDOferta,ofe.MIN_VtaIgual as[Igual] FROM productos  as P inner join ofertas ofe on P.IDProducto=ofe.IDProducto  where ofe.IDProducto='" & idproducto & "' order by P.Descripcion"
        cmmd = New SqlCeDataAdapter(_query, oBcn._cnn)
        cmmd.Fill(tablaProducto)
        Return tablaProducto
    End Function
    ''' <summary>
    ''' Returns at most one row, the product with the highest IDProducto, or an empty table when
    ''' productos has no rows.
    ''' </summary>
    Public Function ultimoProducto() As DataTable
        Dim cmmd As SqlCeDataAdapter
        Dim tabla As New DataTable
        _query = "select top(1) IDProducto,EAN,P.Descripcion from productos P order by IDProducto DESC  "
        cmmd = New SqlCeDataAdapter(_query, oBcn._cnn)
        cmmd.Fill(tabla)
        Return tabla
    End Function
    ''' <summary>
    ''' COUNT yields one row even on an empty table, so the result is that count; if the value
    ''' cannot be converted, the exception is dropped and 0 is returned.
    ''' </summary>
    Public Function totalProductos() As Integer
        Dim cmmd As SqlCeDataAdapter
        Dim tabla As New DataTable
        _query = "select count(IDProducto) as Total from productos   "
        cmmd = New SqlCeDataAdapter(_query, oBcn._cnn)
        cmmd.Fill(tabla)
        If tabla.Rows.Count > 0 Then
            Try
                Return CInt(tabla.Rows(0).Item("Total"))
            Catch ex As Exception

            End Try
        End If
        Return 0
    End Function
    ''' <summary>
    ''' Adds a product under the given subcategory. The subcategory id is written into the SQL, and
    ''' the other values are parameters. On failure the exception message is shown in a message box
    ''' and False is returned.
    ''' </summary>
    Public Function insertarProducto(ByVal nombre As String, ByVal idsubcategoria As Integer, ByVal valor As Double, ByVal unidad As String) As Boolean
        ' @valor receives the two-decimal text from dosDecimales, not the Double itself.
        ' New products always start with Estado=1.
        _query = "insert into productos(Nombre,IDSubCategoria,Valor,Estado,Unidad) values(@nombre," & idsubcategoria & ",@valor,1,@unidad)"
        Dim cmd As New SqlCeCommand(_query, oBcn._cnn)
        cmd.Parameters.AddWithValue("@nombre", If(nombre, ""))
        cmd.Parameters.AddWithValue("@valor", dosDecimales(valor))
        cmd.Parameters.AddWithValue("@unidad", If(unidad, ""))
        ' Opens only when the state is Closed, and nothing here closes it, so the connection stays
        ' open after the insert for later commands.
        Try
            If oBcn._cnn.State = ConnectionState.Closed Then
                oBcn._cnn.Open()
            End If
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Stores an offer row with a minimum sale quantity, a unit price and the MIN_VtaIgual value
    ''' taken from cantidadporigual. All four values are written into the SQL text, the first two
    ''' between quotes. Any exception returns False with no message.
    ''' </summary>
    Public Function insertarProductoOferta(ByVal idproducto As Integer, ByVal minvta As Integer, precio_unidad As Integer, cantidadporigual As Integer) As Boolean
        ' si entra aqui es por que no existe en la bd por lo tanto lo crea        
        _query = "insert into ofertas(IDProducto,MIN_Vta,P_Unid_Oferta,MIN_VtaIgual) values('" & idproducto & "','" & minvta & "'," & precio_unidad & "," & cantidadporigual & ")"
        Dim cmd As New SqlCeCommand(_query, oBcn._cnn)
        Try
            If oBcn._cnn.State = ConnectionState.Closed Then
                oBcn._cnn.Open()
            End If
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Rewrites all four offer fields of the row with this IDOferta. True means only that no
    ''' exception was raised, even when no row has that id, because the affected row count is not
    ''' checked.
    ''' </summary>
    Public Function modificarProductoOferta(ByVal idoferta As Integer, ByVal idproducto As Integer, ByVal minvta As Integer, precio_unidad As Integer, cantidadporigual As Integer) As Boolean
        _query = "update ofertas set IDProducto='" & idproducto & "',MIN_Vta='" & minvta & "',P_Unid_Oferta=" & precio_unidad & ",MIN_VtaIgual=" & cantidadporigual & " where IDOferta=" & idoferta & ""
        Dim cmd As New SqlCeCommand(_query, oBcn._cnn)
        Try
            If oBcn._cnn.State = ConnectionState.Closed Then
                oBcn._cnn.Open()
            End If
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Adds a category with its description only, leaving every other column unsupplied; any
    ''' exception returns False.
    ''' </summary>
    Public Function insertarCategoria(ByVal CATEGORIA As String) As Boolean

        _query = "insert into categoria_producto (Descripcion)VALUES(@categoria)"
        Dim cmd As New SqlCeCommand(_query, oBcn._cnn)
        cmd.Parameters.AddWithValue("@categoria", If(CATEGORIA, ""))
        Try
            If oBcn._cnn.State = ConnectionState.Closed Then
                oBcn._cnn.Open()
            End If
            cmd.ExecuteNonQuery()            
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Adds a subcategory under idcategoria, which is written into the SQL text; only the
    ''' description is a parameter.
    ''' </summary>
    Public Function insertarSubCategoria(ByVal idcategoria As Integer, ByVal CATEGORIA As String) As Boolean
        _query = "insert into subcategoria_producto (IDCategoria,Descripcion)VALUES(" & idcategoria & ", @categoria)"
        Dim cmd As New SqlCeCommand(_query, oBcn._cnn)
        cmd.Parameters.AddWithValue("@categoria", If(CATEGORIA, ""))
        Try
            If oBcn._cnn.State = ConnectionState.Closed Then
                oBcn._cnn.Open()
            End If
            cmd.ExecuteNonQuery()            
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Renames one category; as with the other updates, True is returned even when the id matches
    ''' no row.
    ''' </summary>
    Public Function modificarCategoria(ByVal idcategoria As Integer, ByVal categoria As String) As Boolean
        _query = "update categoria_producto set Descripcion=@categoria where IDCategoria=" & idcategoria & ""
        Dim cmd As New SqlCeCommand(_query, oBcn._cnn)
        cmd.Parameters.AddWithValue("@categoria", If(categoria, ""))
        Try
            If oBcn._cnn.State = ConnectionState.Closed Then
                oBcn._cnn.Open()
            End If
            cmd.ExecuteNonQuery()          
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Renames a subcategory and sets its IDCategoria in the same statement, so it can also move
    ''' the subcategory to another category.
    ''' </summary>
    Public Function modificarSubCategoria(ByVal idsubcategoria As Integer, ByVal idcategoria As Integer, ByVal subcategoria As String) As Boolean
        _query = "update subcategoria_producto set Descripcion=@subcategoria,IDCategoria=" & idcategoria & " where IDSubCategoria=" & idsubcategoria & ""
        Dim cmd As New SqlCeCommand(_query, oBcn._cnn)
        cmd.Parameters.AddWithValue("@subcategoria", If(subcategoria, ""))
        Try
            If oBcn._cnn.State = ConnectionState.Closed Then
                oBcn._cnn.Open()
            End If
            cmd.ExecuteNonQuery()           
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Deletes the category row only; subcategories and products that refer to it are not touched
    ''' here, and any error during execution comes back as False.
    ''' </summary>
    Public Function eliminaCategoria(ByVal id As Integer) As Boolean
        _query = "delete from categoria_producto where IDCategoria=" & id & ""
        Dim cmd As New SqlCeCommand(_query, oBcn._cnn)
        Try
            If oBcn._cnn.State = ConnectionState.Closed Then
                oBcn._cnn.Open()
            End If
            cmd.ExecuteNonQuery()           
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Deletes the subcategory row only, with the same True-or-False reporting as eliminaCategoria.
    ''' </summary>
    Public Function eliminaSubCategoria(ByVal id As Integer) As Boolean
        _query = "delete from subcategoria_producto where IDSubCategoria=" & id & ""
        Dim cmd As New SqlCeCommand(_query, oBcn._cnn)
        Try
            If oBcn._cnn.State = ConnectionState.Closed Then
                oBcn._cnn.Open()
            End If
            cmd.ExecuteNonQuery()           
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Deletes one product by an id bound as a parameter; Nothing becomes an empty string.
    ''' </summary>
    Public Function eliminaProductoID(ByVal id As String) As Boolean
        _query = "delete from productos where IDProducto=@id"
        Dim cmd As New SqlCeCommand(_query, oBcn._cnn)
        cmd.Parameters.AddWithValue("@id", If(id, ""))
        Try
            If oBcn._cnn.State = ConnectionState.Closed Then
                oBcn._cnn.Open()
            End If
            cmd.ExecuteNonQuery()            
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Returns id and description pairs of every product, sorted by description; there is no join,
    ''' so products without a category are included.
    ''' </summary>
    Public Function listarcomboProducto() As DataTable
        Dim cmmd As SqlCeDataAdapter
        Dim tablaproducto As New DataTable
        _query = "select IDProducto,Descripcion FROM productos order by Descripcion asc"
        cmmd = New SqlCeDataAdapter(_query, oBcn._cnn)
        cmmd.Fill(tablaproducto)
        Return tablaproducto
    End Function
    ''' <summary>
    ''' Updates name, subcategory, price and unit of the product with this id; True means no
    ''' exception was raised, not that a row changed.
    ''' </summary>
    Public Function actualizaProducto(ByVal id As String, ByVal nombre As String, ByVal IDSubCategoria As Integer, ByVal VALOR As Double, ByVal unidad As String) As Boolean
        ' @valor receives the two-decimal text from dosDecimales, not the Double itself.
        ' Saving a product also sets Estado=1, so an edit reactivates an inactive product.
        _query = "update productos set Nombre=@nombre,IDSubCategoria=" & IDSubCategoria & ",Valor=@valor,Unidad=@unidad, Estado=1 where IDProducto=@id"
        Dim cmd As New SqlCeCommand(_query, oBcn._cnn)
        cmd.Parameters.AddWithValue("@nombre", If(nombre, ""))
        cmd.Parameters.AddWithValue("@valor", dosDecimales(VALOR))
        cmd.Parameters.AddWithValue("@unidad", If(unidad, ""))
        cmd.Parameters.AddWithValue("@id", If(id, ""))
        Try
            If oBcn._cnn.State = ConnectionState.Closed Then
                oBcn._cnn.Open()
            End If
            cmd.ExecuteNonQuery()
           
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Deletes one offer. The delete runs between objGeneral.desactivaIdentity and
    ''' objGeneral.activaIdentity, both given the table name ofertas, and the connection is opened
    ''' after the first call.
    ''' </summary>
    Public Function eliminaOferta(ByVal idoferta As Integer) As Boolean
        _query = "delete from ofertas where IDOferta='" & idoferta & "'"
        Dim cmd As New SqlCeCommand(_query, oBcn._cnn)
        Try
            objGeneral.desactivaIdentity("ofertas")
            If oBcn._cnn.State = ConnectionState.Closed Then
                oBcn._cnn.Open()
            End If
            cmd.ExecuteNonQuery()
            objGeneral.activaIdentity("ofertas")
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Produces the price text that insertarProducto and actualizaProducto bind, with at most two
    ''' decimals and a point as the separator.
    ''' </summary>
    Public Function dosDecimales(ByVal numero As Double) As String
        ' FormatNumber rounds to two decimals and formats in the current culture, and CDbl parses
        ' the result back with the same culture, so 7.456 becomes 7.46. Converting back to Double
        ' drops trailing zeros, so 3 ends as "3" and 5.5 as "5.5".
        Dim doubleNumber As Double = CDbl(FormatNumber(numero, 2))
        ' ToString uses the current culture's decimal mark, so a comma-decimal culture gives
        ' "7,46"; the replace turns it into "7.46", the same text as under a point-decimal
        ' culture.
        Return doubleNumber.ToString.Replace(",", ".")
    End Function
#End Region
    ''' <summary>
    ''' Sums detail quantities per product over operations whose IDEstado is 2 or 4, optionally
    ''' bounded by FechaListo from desde to hasta inclusive. Each row carries the category,
    ''' subcategory and product names, and the rows are sorted in that order.
    ''' </summary>
    Public Function listarConteoProductosPorEntregarOEntregado(Optional ByVal desde As String = "", Optional ByVal hasta As String = "") As DataTable
        Dim cmmd As SqlCeDataAdapter
        Dim tabla As New DataTable
        Dim filtros As String = ""
        'FILTROS
        If desde <> "" Then
            ' Each bound adds its own condition after the WHERE 1=1 base, so either, both or
            ' neither may be given; with only desde the WHERE ends in "1=1 and
            ' (op.FechaListo>=@desde )".
            filtros += " and (op.FechaListo>=@desde )"
        End If
        If hasta <> "" Then
            filtros += " and (op.FechaListo<=@hasta )"
        End If
        'FIN FILTROS
        _query = "select cp.Descripcion as Categoria,spro.Descripcion as SubCategoria,p.Nombre as Producto ,sum(opd.Cantidad) as Cantidad,spro.IDCategoria,p.IDSubCategoria,opd.IDProducto from operacion_prenda_detalle opd " & _
        " inner join operacion_prenda op on (opd.IDOperacion=op.IDOperacion AND (op.IDEstado=2 OR op.IDEstado=4)) " & _
        " inner join productos p on opd.IDProducto=p.IDProducto" & _
        " inner join subcategoria_producto spro on p.IDSubCategoria=spro.IDSubCategoria" & _
        " inner join categoria_producto cp on spro.IDCategoria=cp.IDCategoria" & _
        " where 1=1 " & filtros & " group by cp.Descripcion,spro.Descripcion,p.Nombre,spro.IDCategoria,p.IDSubCategoria,opd.IDProducto" & _
        " order by cp.Descripcion,spro.Descripcion,p.Nombre"
        cmmd = New SqlCeDataAdapter(_query, oBcn._cnn)
        ' Parameters are added under the same tests that built filtros, so each placeholder in the
        ' SQL gets a value. The dates are passed as strings for the database to compare with
        ' FechaListo.
        If desde <> "" Then
            cmmd.SelectCommand.Parameters.AddWithValue("@desde", desde)
        End If
        If hasta <> "" Then
            cmmd.SelectCommand.Parameters.AddWithValue("@hasta", hasta)
        End If
        cmmd.Fill(tabla)
        Return tabla
    End Function
End Class
