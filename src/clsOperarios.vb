''' <summary>
''' Reads and writes worker records, the percentage each worker earns per family, work assignments
''' against orders, and the payout owed from those assignments, all through SQL Server Compact
''' commands on the one connection held by oBcn. Reads fill a new DataTable through a data adapter,
''' which opens and closes a closed connection by itself. Writes open the connection when it is
''' closed, leave it open, and report success as a Boolean, turning any exception into False.
''' Assignments are inserted as pending and modifiable, hidden from the listing and payout queries
''' once soft-deleted, and locked once marked paid, after which the delete methods no longer touch
''' them. Each method stores its SQL text in _query before running it.
''' </summary>
Public Class clsOperarios
    ''' <summary>
    ''' Holds the SQL text of the most recent call; every method overwrites it before building its
    ''' command, so it reflects only the last query run on this instance.
    ''' </summary>
    Public _query As String = ""
    ''' <summary>
    ''' Supplies the connection _cnn that every command and adapter here uses; writes may leave it
    ''' open, and later calls reuse that open state.
    ''' </summary>
    Public oBcn As New clsConexion
    ''' <summary>
    ''' Backing fields for the properties below; insertarOperario and actualizarOperario read them
    ''' through the properties of the object they are given, not from this instance.
    ''' </summary>
    Dim _id As String
    Dim _run As String
    Dim _nombre As String
    Dim _ciudad As String
    Dim _telefono As String
    Dim _direccion As String
    Public objGeneral As New clsGeneral

    ''' <summary>
    ''' Each filter is added only when its argument is non-empty, so calling with no arguments
    ''' returns every worker, and WHERE 1=1 lets each filter start with AND. Nulls in Rut, Ciudad
    ''' and Direccion come back as empty strings, and Rut is renamed Identificacion.
    ''' </summary>
    Function listarOperarios(Optional run As String = "", Optional nombre As String = "") As DataTable
        Dim dtt As New DataTable
        Dim AddWhere As String = ""
        If run <> "" Then
            AddWhere &= " AND Rut=@run"
        End If
        If nombre <> "" Then
            ' Lowering both sides and wrapping the value in % gives a case-insensitive contains
            ' match, so "ana" finds "Mariana".
            AddWhere &= " AND lower(Nombre) like lower(@nombre)"
        End If
        _query = "select IDOperario,case when Rut is null then '' else Rut end as Identificacion,Nombre,case when Ciudad is null then '' else Ciudad  end  as Ciudad,Telefono,case when Direccion is null then '' else Direccion end  as Direccion FROM Operarios where 1=1 " & AddWhere
        Dim da As New SqlServerCe.SqlCeDataAdapter(_query, oBcn._cnn)
        ' Parameters are added under the same conditions as their clauses above, so every
        ' placeholder in the text gets a value and no extra value is bound.
        If run <> "" Then
            da.SelectCommand.Parameters.AddWithValue("@run", run)
        End If
        If nombre <> "" Then
            da.SelectCommand.Parameters.AddWithValue("@nombre", "%" & nombre & "%")
        End If
        da.Fill(dtt)
        Return dtt
    End Function

    ''' <summary>
    ''' Unfiltered list sorted by name; unlike listarOperarios, nulls are returned as stored.
    ''' </summary>
    Function listarcomboOperarios() As DataTable
        Dim dtt As New DataTable
        _query = "select IDOperario,Nombre,Ciudad,Telefono FROM Operarios order by Nombre"
        Dim da As New SqlServerCe.SqlCeDataAdapter(_query, oBcn._cnn)
        da.Fill(dtt)
        Return dtt
    End Function

    Function listarcomboOperariosyTodos() As DataTable
        Dim dtt As New DataTable
        _query = "select * from ( select 0 as IDOperario,'TODOS' as Nombre,''as Ciudad, '' as Telefono union all  select * from (select IDOperario,Nombre,Ciudad,Telefono FROM Operarios  ) as t1 ) as t0 order by  t0.Nombre"
        Dim da As New SqlServerCe.SqlCeDataAdapter(_query, oBcn._cnn)
        da.Fill(dtt)
        Return dtt
    End Function

    ''' <summary>
    ''' Returns only workers with at least one percentage row for the given family; DISTINCT
    ''' collapses a worker who appears in several matching rows to one line.
    ''' </summary>
    Function listarcomboOperariosxCategoria(idcategoria As String) As DataTable
        Dim dtt As New DataTable
        _query = "select distinct  ocb.IDOperario,Nombre,Ciudad,Telefono FROM operarios op inner join operario_categoria_bono ocb on op.IDOperario=ocb.IDOperario  where ocb.IDCategoria=@idcategoria order by op.Nombre"
        Dim da As New SqlServerCe.SqlCeDataAdapter(_query, oBcn._cnn)
        da.SelectCommand.Parameters.AddWithValue("@idcategoria", idcategoria)
        da.Fill(dtt)
        Return dtt
    End Function

    ''' <summary>
    ''' id is an Integer, so concatenating it puts a plain number in the SQL text; an id with no
    ''' match gives an empty table rather than an error.
    ''' </summary>
    Function buscaOperario(ByVal id As Integer) As DataTable
        Dim dtt As New DataTable
        _query = "select IDOperario,case when Rut is null then '' else Rut end as Identificacion,Nombre,case when Ciudad is null then '' else Ciudad  end  as Ciudad,Telefono,case when Direccion is null then '' else Direccion end  as Direccion FROM Operarios where IDOperario=" & id
        Dim da As New SqlServerCe.SqlCeDataAdapter(_query, oBcn._cnn)
        da.Fill(dtt)
        Return dtt
    End Function

    ''' <summary>
    ''' Exact match on Rut. A null argument becomes an empty string, which matches rows whose Rut is
    ''' stored as empty but not rows where it is null.
    ''' </summary>
    Function buscaOperarioxIdentifica(ByVal identifica As String) As DataTable
        Dim dtt As New DataTable
        _query = "select IDOperario,case when Rut is null then '' else Rut end as Identificacion,Nombre,case when Ciudad is null then '' else Ciudad  end  as Ciudad,Telefono,case when Direccion is null then '' else Direccion end  as Direccion FROM Operarios where Rut=@identifica"
        Dim da As New SqlServerCe.SqlCeDataAdapter(_query, oBcn._cnn)
        da.SelectCommand.Parameters.AddWithValue("@identifica", If(identifica, ""))
        da.Fill(dtt)
        Return dtt
    End Function

    ''' <summary>
    ''' Same lookup on Telefono; a number shared by several workers returns all of them.
    ''' </summary>
    Function buscaOperarioxTelefono(ByVal telefono As String) As DataTable
        Dim dtt As New DataTable
        _query = "select IDOperario,case when Rut is null then '' else Rut end as Identificacion,Nombre,case when Ciudad is null then '' else Ciudad  end  as Ciudad,Telefono,case when Direccion is null then '' else Direccion end  as Direccion FROM Operarios where Telefono=@telefono"
        Dim da As New SqlServerCe.SqlCeDataAdapter(_query, oBcn._cnn)
        da.SelectCommand.Parameters.AddWithValue("@telefono", If(telefono, ""))
        da.Fill(dtt)
        Return dtt
    End Function

    ''' <summary>
    ''' Both telephone and name must match exactly; unlike listarOperarios, the name is neither
    ''' lowered nor wrapped in wildcards.
    ''' </summary>
    Function buscaOperarioxTelefonoynombre(ByVal telefono As String, ByVal nombre As String) As DataTable
        Dim dtt As New DataTable
        _query = "select IDOperario,case when Rut is null then '' else Rut end as Identificacion,Nombre,case when Ciudad is null then '' else Ciudad  end  as Ciudad,Telefono,case when Direccion is null then '' else Direccion end  as Direccion FROM Operarios where Telefono=@telefono and Nombre=@nombre"
        Dim da As New SqlServerCe.SqlCeDataAdapter(_query, oBcn._cnn)
        da.SelectCommand.Parameters.AddWithValue("@telefono", If(telefono, ""))
        da.SelectCommand.Parameters.AddWithValue("@nombre", If(nombre, ""))
        da.Fill(dtt)
        Return dtt
    End Function

    ''' <summary>
    ''' Copies every field from objOperario, turning nulls into empty strings, and updates the row
    ''' whose IDOperario equals its id. The row count is not checked, so an id with no matching row
    ''' still returns True; only an exception yields False.
    ''' </summary>
    Function actualizarOperario(ByVal objOperario As clsOperarios) As Boolean
        _query = "update Operarios set Rut=@run, Nombre=@nombre,Ciudad=@ciudad,Telefono=@telefono,Direccion=@direccion where IDOperario=@id"
        Dim cmd As New SqlServerCe.SqlCeCommand(_query, oBcn._cnn)
        cmd.Parameters.AddWithValue("@run", If(objOperario.run, ""))
        cmd.Parameters.AddWithValue("@nombre", If(objOperario.nombre, ""))
        cmd.Parameters.AddWithValue("@ciudad", If(objOperario.ciudad, ""))
        cmd.Parameters.AddWithValue("@telefono", If(objOperario.telefono, ""))
        cmd.Parameters.AddWithValue("@direccion", If(objOperario.direccion, ""))
        cmd.Parameters.AddWithValue("@id", If(objOperario.id, ""))
        Try
            ' Unlike the adapters, a command does not open the connection itself, so it must be
            ' open before ExecuteNonQuery; it stays open afterwards.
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
    ''' IDOperario is not supplied, so the table assigns it, and the new id is not returned to the
    ''' caller.
    ''' </summary>
    Function insertarOperario(ByVal objOperario As clsOperarios) As Boolean
        _query = "insert into Operarios (Rut,Nombre,Ciudad,Telefono,Direccion)values(@run,@nombre,@ciudad,@telefono,@direccion)"
        Dim cmd As New SqlServerCe.SqlCeCommand(_query, oBcn._cnn)
        cmd.Parameters.AddWithValue("@run", If(objOperario.run, ""))
        cmd.Parameters.AddWithValue("@nombre", If(objOperario.nombre, ""))
        cmd.Parameters.AddWithValue("@ciudad", If(objOperario.ciudad, ""))
        cmd.Parameters.AddWithValue("@telefono", If(objOperario.telefono, ""))
        cmd.Parameters.AddWithValue("@direccion", If(objOperario.direccion, ""))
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
    ''' Removes the worker row outright; returns True even when no row had that id.
    ''' </summary>
    Function eliminarOperario(ByVal id As String) As Boolean
        _query = "delete from Operarios  where IDOperario=@id"
        Dim cmd As New SqlServerCe.SqlCeCommand(_query, oBcn._cnn)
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
    ''' Declared without a type, so these properties hold Object; insertarOperario and
    ''' actualizarOperario read them on the instance passed to them.
    ''' </summary>
    Property id()
        Get
            Return _id
        End Get
        Set(ByVal value)
            _id = value
        End Set
    End Property

    Property run()
        Get
            Return _run
        End Get
        Set(ByVal value)
            _run = value
        End Set
    End Property
    Property nombre()
        Get
            Return _nombre
        End Get
        Set(ByVal value)
            _nombre = value
        End Set
    End Property
    Property ciudad()
        Get
            Return _ciudad
        End Get
        Set(ByVal value)
            _ciudad = value
        End Set
    End Property
    Property telefono()
        Get
            Return _telefono
        End Get
        Set(ByVal value)
            _telefono = value
        End Set
    End Property
    Property direccion()
        Get
            Return _direccion
        End Get
        Set(ByVal value)
            _direccion = value
        End Set
    End Property


    ''' <summary>
    ''' idfamilia takes precedence: when it is positive, idoperario is ignored, and when both are
    ''' zero or less every percentage row is returned. The inner joins drop percentage rows whose
    ''' family or worker row does not exist.
    ''' </summary>
    Function listarPorcentajeOperarios(idfamilia As Integer, idoperario As Integer, todos As Boolean)
        Dim dtt As New DataTable
        Dim wherefa As String = ""
        If idfamilia > 0 Then
            wherefa = " and cp.IDCategoria=" & idfamilia
        ElseIf idoperario > 0 Then
            wherefa = " and o.IDOperario=" & idoperario
        End If

        _query = "select ob.IDOpCategoriaBono as ID,cp.Descripcion as Familia,o.Nombre as Operario, ob.Porcentaje, cp.IDCategoria as IDFamilia, o.IDOperario  from operario_categoria_bono ob inner join categoria_producto cp on ob.IDCategoria=cp.IDCategoria " & _
        " inner join operarios o on ob.IDOperario=o.IDOperario where 1=1 " & wherefa
        Dim da As New SqlServerCe.SqlCeDataAdapter(_query, oBcn._cnn)
        da.Fill(dtt)
        Return dtt

    End Function

    ''' <summary>
    ''' Deletes one percentage row by its own ID, not by worker or family; returns True even when
    ''' nothing matched.
    ''' </summary>
    Function eliminarOperarioCategoriaBono(ByVal id As String) As Boolean
        _query = "delete from operario_categoria_bono  where IDOpCategoriaBono=@id"
        Dim cmd As New SqlServerCe.SqlCeCommand(_query, oBcn._cnn)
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
    ''' Adds a percentage row for a worker and family. A second row for the same pair is refused
    ''' by the table's unique key, and False is returned.
    ''' </summary>
    Function insertaPorcentajeOperario(idfamilia As Integer, idoperario As Integer, porcentaje As Integer) As Boolean
        ' Each integer is written into the SQL text quoted as a string literal.
        _query = "insert into operario_categoria_bono (IDCategoria,IDOperario,Porcentaje)values('" & idfamilia & "','" & idoperario & "','" & porcentaje & "')"
        Dim cmd As New SqlServerCe.SqlCeCommand(_query, oBcn._cnn)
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
    ''' Rewrites family, worker and percentage of the row whose IDOpCategoriaBono equals id; returns
    ''' True whether or not a row matched.
    ''' </summary>
    Function modificaPorcentajeOperario(id As Integer, idfamilia As Integer, idoperario As Integer, porcentaje As Integer) As Boolean
        _query = "update operario_categoria_bono  set IDCategoria=" & idfamilia & ",IDOperario=" & idoperario & ",Porcentaje=" & porcentaje & " where IDOpCategoriaBono=" & id & ""
        Dim cmd As New SqlServerCe.SqlCeCommand(_query, oBcn._cnn)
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
    ''' Lists the assignments of one order that are not soft-deleted, with product, subcategory and
    ''' family names. ta.ID is in the GROUP BY, so each Cantidad sums only rows sharing one ID.
    ''' Modificable tells the caller whether eliminaOperarioAsignacion can still remove the row.
    ''' </summary>
    Function trabajoAsignado(idoperacion As Integer) As DataTable
        Dim dtt As New DataTable
        _query = " select ta.ID,p.Nombre as Producto,scp.Descripcion as Categoria, cp.Descripcion as Familia,sum(ta.CantidadHace) as Cantidad,o.Nombre as Operario,ta.Fecha,p.IDProducto,scp.IDSubCategoria, cp.IDCategoria ,ta.Modificable  " & _
            "from trabajos_asignacion ta inner join productos p on ta.IDProducto=p.IDProducto inner join subcategoria_producto scp on scp.IDSubCategoria=p.IDSubCategoria inner join categoria_producto cp on scp.IDCategoria=cp.IDCategoria inner join operarios o on ta.IDOperario=o.IDOperario where ta.IDOperacion = " & idoperacion & " and ta.Eliminado=0  group by ta.ID,p.Nombre,scp.Descripcion, cp.Descripcion,ta.Fecha,p.IDProducto,scp.IDSubCategoria, cp.IDCategoria,o.Nombre,ta.Modificable  "
        Dim da As New SqlServerCe.SqlCeDataAdapter(_query, oBcn._cnn)
        da.Fill(dtt)
        Return dtt
    End Function

    Function trabajoPorAsignar(idoperacion As Integer) As DataTable
        Dim dtt As New DataTable
        ' Remaining is computed per product and group. If 10 are ordered and 4 are assigned, 6
        ' remain. VU is the unit value, so a subtotal of 5000 over 4 items gives 1250. VU is in
        ' the inner GROUP BY, so lines with different unit values stay separate and lines of one
        ' unit value are summed.
        _query = " select * from( " & _
                    " select t1.IDOperacion,t1.Producto,t1.Categoria,t1.Familia,t1.Cantidad- (case when t0.CantidadHace is null then 0 else t0.CantidadHace end) as Cantidad,t1.IDProducto,t1.IDSubCategoria,t1.IDCategoria,t1.VU,t1.Grupo  " & _
                    " from( " & _
                    " select opd.IDOperacion,p.Nombre as Producto,scp.Descripcion as Categoria, cp.Descripcion as Familia,sum(opd.Cantidad) as Cantidad,p.IDProducto,scp.IDSubCategoria, cp.IDCategoria,opd.Subtotal/opd.Cantidad as VU ,opd.Grupo " & _
                    " from operacion_prenda_detalle opd inner join productos p on opd.IDProducto=p.IDProducto " & _
                    " inner join subcategoria_producto scp on scp.IDSubCategoria=p.IDSubCategoria " & _
                    " inner join categoria_producto cp on scp.IDCategoria=cp.IDCategoria " & _
                    " where(opd.IDOperacion = " & idoperacion & ") " & _
                    " group by opd.IDOperacion,p.Nombre,scp.Descripcion, cp.Descripcion,p.IDProducto,scp.IDSubCategoria, cp.IDCategoria,opd.Subtotal/opd.Cantidad,opd.Grupo" & _
                    " ) as t1 " & _
                    " left join (select sum(ta.CantidadHace) as CantidadHace,ta.IDCategoria,ta.IDProducto,ta.IDOperacion,ta.Grupo from trabajos_asignacion ta where ta.IDOperacion=" & idoperacion & "  AND ta.Eliminado=0 group by ta.IDCategoria,ta.IDProducto,ta.IDOperacion,ta.Grupo ) as t0 " & _
                    " on t1.IDOperacion=t0.IDOperacion AND t1.IDProducto=t0.IDProducto AND t1.Grupo=t0.Grupo " & _
                    " ) as t2 " & _
                    " where(t2.Cantidad > 0) "
        ' The left join keeps lines with nothing assigned yet; their null sum counts as 0, so the
        ' full ordered quantity remains. The outer filter then drops lines with nothing left,
        ' including any where more was assigned than ordered. Assigned totals are matched on
        ' order, product and group only.
        Dim da As New SqlServerCe.SqlCeDataAdapter(_query, oBcn._cnn)
        da.Fill(dtt)
        Return dtt
    End Function

    ''' <summary>
    ''' Inserts a pending, modifiable assignment recorded against the user in
    ''' ModuleGeneral.IDUSUARIO. Only the date is passed as a parameter; every other value is
    ''' written into the SQL text.
    ''' </summary>
    Function insertaOperarioAsignacion(idproducto As Integer, idoperario As Integer, idoperacion As Integer, cantidad As Integer, fecha As String, idCategoria As Integer, valueNew As Double, grupo As Integer) As Boolean
        ' valueNew.ToString follows the current culture, so replacing the comma makes the literal
        ' use a decimal point: 12,5 becomes '12.5'.
        _query = "insert into trabajos_asignacion(IDOperacion,IDProducto,IDOperario,CantidadHace,Modificable,Fecha,IDUsuarioAsigna,IDCategoria,EstadoPagoOp,ValorNew,Grupo)values('" & idoperacion & "','" & idproducto & "','" & idoperario & "','" & cantidad & "',1,@fecha,'" & ModuleGeneral.IDUSUARIO & "','" & idCategoria & "','Pendiente','" & valueNew.ToString.Replace(",", ".") & "','" & grupo & "')"
        Dim cmd As New SqlServerCe.SqlCeCommand(_query, oBcn._cnn)
        cmd.Parameters.AddWithValue("@fecha", If(fecha, ""))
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
    ''' Soft delete: sets Eliminado=1 and records who removed the row. Rows with Modificable=0, such
    ''' as paid ones, are left unchanged, yet the method still returns True.
    ''' </summary>
    Function eliminaOperarioAsignacion(id As Integer) As Boolean
        _query = "update trabajos_asignacion set IDUsuarioElimina=" & ModuleGeneral.IDUSUARIO & " ,Eliminado=1 where ID='" & id & "' and Modificable=1 "
        Dim cmd As New SqlServerCe.SqlCeCommand(_query, oBcn._cnn)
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
    ''' Soft-deletes every modifiable assignment of one order and tags them with Comenta DEL_ORDEN;
    ''' paid rows of that order are untouched.
    ''' </summary>
    Function eliminaOperarioAsignacionByIDOperacion(idOperacion As Integer) As Boolean
        _query = "update trabajos_asignacion set IDUsuarioElimina=" & ModuleGeneral.IDUSUARIO & " ,Eliminado=1,Comenta='DEL_ORDEN' where IDOperacion='" & idOperacion & "' and Modificable=1 "
        Dim cmd As New SqlServerCe.SqlCeCommand(_query, oBcn._cnn)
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
    ''' Each filter applies only when its argument is positive or non-empty, so zeros and empty
    ''' strings return payouts for all workers, dates and orders. Dates are passed as parameters,
    ''' while worker and order numbers are concatenated into the text.
    ''' </summary>
    Function cuantoPagarOperarioBono(idoperario As Integer, desde As String, hasta As String, nrodoc As Integer) As DataTable
        Dim filtro As String = ""
        Dim dtt As New DataTable

        If idoperario > 0 Then
            filtro &= " and o.IDOperario=" & idoperario
        End If
        If desde <> "" Then
            filtro &= " and oc.Fecha>=@desde"
        End If
        If hasta <> "" Then
            filtro &= " and oc.Fecha<=@hasta"
        End If
        If nrodoc > 0 Then
            filtro &= " and oc.IDOperacion=" & nrodoc
        End If

        ' For each assignment, Importe is ValorNew times CantidadHace, Comision is Importe times
        ' Porcentaje/100, and TotalPagar is Comision minus Descuento, with a missing discount
        ' counted as 0. Example: 4 units at 1250 give 5000, 10 % of that is 500, and a discount of
        ' 100 leaves 400. The inner join on operario_categoria_bono excludes assignments whose
        ' worker has no percentage for that family.
        _query = "select ID,IDOperacion AS [Nro Doc],Fecha,Operario,Familia ,IDCategoria,Producto,Porcentaje,SUM(Importe)AS Importe,SUM(Comision)AS Comision,SUM(Descuento) AS Descuento,Comentario,SUM(TotalPagar)TotalPagar,EstadoPago,FechaPago,IDProducto,Grupo  from (" & _
        " select oc.ID,  oc.IDOperacion,oc.Fecha,o.Nombre as Operario,cp.Descripcion as Familia ,oc.IDCategoria,p.Nombre as Producto,(cast(ocb.Porcentaje as nvarchar(6))+' % ') as Porcentaje, oc.ValorNew * oc.CantidadHace as Importe,oc.ValorNew * oc.CantidadHace * cast(ocb.Porcentaje as float)/100.0 as Comision, opbd.Descuento,opbd.Comentario,((oc.ValorNew * oc.CantidadHace * cast(ocb.Porcentaje as float)/100.0)-COALESCE(opbd.Descuento,0)) as [TotalPagar],oc.EstadoPagoOp as EstadoPago,oc.FechaPagoOp as FechaPago,p.IDProducto,oc.Grupo" & _
        " from   trabajos_asignacion oc  inner join operarios o on oc.IDOperario=o.IDOperario " & _
        " inner join productos p on oc.IDProducto=p.IDProducto " & _
        " inner join subcategoria_producto sp on sp.IDSubCategoria=p.IDSubCategoria and oc.IDCategoria=sp.IDCategoria " & _
        " inner join categoria_producto cp on sp.IDCategoria=cp.IDCategoria and oc.IDCategoria=cp.IDCategoria" & _
        " inner join operario_categoria_bono ocb on  ocb.IDOperario=oc.IDOperario and ocb.IDCategoria=sp.IDCategoria" & _
        " left join operacion_prenda_bono_descuento opbd on oc.IDOperacion=opbd.IDOperacion and opbd.IDCategoria=cp.IDCategoria AND opbd.IDProducto=oc.IDProducto and opbd.Grupo=oc.Grupo" & _
        " where oc.Eliminado=0 " & filtro & " ) as t1 group by ID,IDOperacion,Fecha,Operario,Familia ,IDCategoria,Producto,Porcentaje,Comentario,EstadoPago,FechaPago,IDProducto,Grupo "

        Dim da As New SqlServerCe.SqlCeDataAdapter(_query, oBcn._cnn)
        ' Date parameters are bound under the same conditions that added their clauses above.
        If desde <> "" Then
            da.SelectCommand.Parameters.AddWithValue("@desde", desde)
        End If
        If hasta <> "" Then
            da.SelectCommand.Parameters.AddWithValue("@hasta", hasta)
        End If
        da.Fill(dtt)
        Return dtt
    End Function

    Function modificaOperarioCategoriaPagado(ids As String) As Boolean
        Try
            If oBcn._cnn.State = ConnectionState.Closed Then
                oBcn._cnn.Open()
            End If
            Dim cmd As New SqlServerCe.SqlCeCommand()
            Dim marcas As New List(Of String)
            For Each parte As String In If(ids, "").Split(","c)
                Dim valor As Integer
                If Not Integer.TryParse(parte.Trim(), valor) Then
                    Return False
                End If
                ' Parameters.Count before the add gives the next index, so names run @id0, @id1,
                ' @id2 without a separate counter.
                Dim nombreParam As String = "@id" & cmd.Parameters.Count
                cmd.Parameters.AddWithValue(nombreParam, valor)
                marcas.Add(nombreParam)
            Next
            ' Setting Modificable=0 locks the rows, so both eliminaOperarioAsignacion methods skip
            ' them afterwards.
            _query = "update trabajos_asignacion set EstadoPagoOp='Pagado', FechaPagoOp=getdate(),Modificable=0 where ID in (" & String.Join(",", marcas) & " ) "
            cmd.CommandText = _query
            cmd.Connection = oBcn._cnn
            ' Unlike the other writes, a row count of zero counts as failure, so False is returned
            ' when no ID matched.
            If cmd.ExecuteNonQuery < 1 Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
