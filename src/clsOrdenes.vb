Imports System.Data.SqlServerCe
Imports System.Data
Imports System.Data.SqlClient

Public Class clsOrdenes

    Public _query As String = ""
    ''' <summary>
    ''' Shared connection holder. The write methods open oBcn._cnn when it is closed and never close
    ''' it. The read methods only hand it to a SqlCeDataAdapter, whose Fill opens a closed
    ''' connection itself. abonoOrden runs ExecuteNonQuery without opening it, so it expects an
    ''' earlier call to have left the connection open; otherwise the call throws and the method
    ''' returns False.
    ''' </summary>
    Public oBcn As New clsConexion

    ''' <summary>
    ''' Reset to 0 at the start of insertaOperacionPrenda and set to the new id as soon as the
    ''' header row is found. It keeps that id even when the detail insert fails afterwards and the
    ''' header is deleted again.
    ''' </summary>
    Public _idOperacion As Integer

    ''' <summary>
    ''' Writes the order header, finds its id, then writes the detail lines taken from the form's
    ''' grid. If the detail lines fail, the header and its lines are deleted. Exit Try then leaves
    ''' the block, and the function ends without a Return, so it yields the Integer default 0. It
    ''' returns the new IDOperacion on success, and 0 when the id lookup finds nothing or any
    ''' exception occurs.
    ''' </summary>
    Public Function insertaOperacionPrenda(ByVal idcliente As Integer, ByVal idusuario As Integer, ByVal total As Double, ByVal ticket As String, ByVal abono As Double, ByVal saldo As Double, ByVal medioPago As String, ByVal fechaentrega As String, ByVal comentario As String, ByVal frmFrom As Ingresos) As Integer

        Dim IDOperacion As Integer = 0
        _idOperacion = 0

        Try
            ' Rounds the total to two places and renders it with a point separator. The same text
            ' is written to both Total and TotalSDcto, so a new order starts with no discount
            ' between them. Example: 12.345 gives "12.35".
            Dim nuevototal As String = dosDecimales(total).Replace(",", ".")

            ' The insert below needs an open connection, and the connection is left open
            ' afterwards for the follow-up calls.
            If oBcn._cnn.State = ConnectionState.Closed Then
                oBcn._cnn.Open()
            End If

            ' Numeric values are concatenated after swapping "," for ".", so the SQL always sees a
            ' point decimal whatever the machine's culture is. Ticket, delivery date and comment
            ' go in as parameters. medioPago is spliced in as-is, so it must already be valid SQL
            ' such as a number. IDEstado starts at 1, TICKET2 at an empty string, and
            ' FechaOperacion comes from getdate().
            _query = "insert into operacion_prenda(IDCliente,IDUsuario,IDEstado,CodigoCaja,TICKET,Total,Abono,Saldo,FechaOperacion,IDMedioPago,TotalSDcto,TICKET2,FechaEntrega,comentario) " & _
                 " values(" & idcliente & "," & idusuario & ",1, " & CODIGOCAJAOPERACION & ",@ticket,'" & nuevototal & "'," & abono.ToString.Replace(",", ".") & "," & saldo.ToString.Replace(",", ".") & ",getdate()," & medioPago & ",'" & nuevototal & "','',@fechaentrega ,@comentario)"


            Dim cmd As New SqlCeCommand(_query, oBcn._cnn)
            ' If() turns Nothing into an empty string, so each of the three parameters always
            ' carries a value.
            cmd.Parameters.AddWithValue("@ticket", If(ticket, ""))
            cmd.Parameters.AddWithValue("@fechaentrega", If(fechaentrega, ""))
            cmd.Parameters.AddWithValue("@comentario", If(comentario, ""))
            cmd.ExecuteNonQuery()
            ' Takes the highest IDOperacion in the table. This is the row just inserted only if no
            ' other insert with a higher id happened in between on the same database.
            IDOperacion = getIDUltimaOperacionPrenda()

            ' A result of 0 means the lookup returned no row, so no detail lines are attempted.
            If IDOperacion > 0 Then 'controlando error
                _idOperacion = IDOperacion

                ' Undoes the order when the details fail: eliminaOperacion removes any detail rows
                ' already written and then the header.
                If insertaDetalleOperacionPrenda(IDOperacion, frmFrom) = False Then
                    eliminaOperacion(IDOperacion)
                    Exit Try
                End If

            Else
                Return 0
            End If

            Return _idOperacion
        Catch ex As Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Walks every row of the form's dgvOrdenes grid. Rows whose column 0 is not "0" are product
    ''' lines, inserted into operacion_prenda_detalle using column 0 (product id), 1 (quantity), 2
    ''' (unit), 4 (subtotal), 5 (comment) and 7 (group). Rows with "0" and a non-empty column 5 are
    ''' group comments; they are collected and written to grupo_comentario after the loop. The flag
    ''' starts False, so a grid with no product rows returns False. Any exception also returns
    ''' False, leaving already-written rows for the caller to remove.
    ''' </summary>
    Public Function insertaDetalleOperacionPrenda(ByVal IDOperacion As Integer, ByVal frmFrom As Ingresos) As Boolean
        Dim resultado As Boolean = False
        Dim obj As New clsProductos
        Dim grilla As New DataGridView
        Dim dt_tabla As New DataTable
        ' Only the form's grid is read; the DataGridView created above is replaced by this
        ' reference.
        grilla = frmFrom.dgvOrdenes

        Try
            If oBcn._cnn.State = ConnectionState.Closed Then
                oBcn._cnn.Open()
            End If

            Dim i As Integer
            Dim dt As New DataTable
            Dim varvalor As Double
            ' insertando COMENTARIOS POR GRPOS
            Dim listacomentariosgrupos As New List(Of ComentarioGrupo)

            For i = 0 To grilla.Rows.Count - 1

                ' The cell value is compared as text, so the marker must be exactly "0" to be
                ' treated as a comment row.
                If grilla(0, i).Value <> "0" Then

                    ' Set to True again for each product row before its insert. The value returned
                    ' is the state left by the last insert or error.
                    resultado = True
                    ' Product lookup by id. If no product matches, Rows(0) throws, and the Catch
                    ' turns that into a False result.
                    dt_tabla = obj.buscarProductosID(grilla(0, i).Value)
                    varvalor = dt_tabla.Rows(0)("Valor")

                    ' Product id, unit and group are written as quoted literals. Quantity gets its
                    ' comma swapped for a point, and the subtotal goes through dosDecimales. Only
                    ' the line comment is a parameter.
                    Me._query = "insert into operacion_prenda_detalle(IDOperacion,IDProducto,Cantidad,Subtotal,Unidad,Comentario,Grupo) values(" & IDOperacion & ",'" & grilla(0, i).Value & "','" & grilla(1, i).Value.ToString.Replace(",", ".") & "','" & dosDecimales(grilla(4, i).Value) & "','" & grilla(2, i).Value & "',@comentario,'" & grilla(7, i).Value & "')"


                    Dim cmd As New SqlCeCommand(_query, oBcn._cnn)
                    ' Appending "" turns a Nothing cell into an empty string, so the parameter
                    ' always has a value.
                    cmd.Parameters.AddWithValue("@comentario", grilla(5, i).Value & "")
                    ' No affected row is treated as a failed line.
                    If cmd.ExecuteNonQuery < 1 Then
                        resultado = False
                    End If

                ElseIf grilla(5, i).Value <> "" Then

                    ' Group comment rows take their group from column 8 rather than column 7,
                    ' which the product rows use.
                    listacomentariosgrupos.Add(New ComentarioGrupo(grilla(8, i).Value, grilla(5, i).Value))

                End If

            Next

            'recorremos la lista comentarios para insertarlos
            If listacomentariosgrupos.Count > 0 Then
                Dim j As Integer
                For j = 0 To listacomentariosgrupos.Count - 1

                    ' The group number is spliced unquoted and the operation id quoted; the
                    ' comment itself is bound as a parameter.
                    Me._query = "insert into grupo_comentario(Grupo,IDOperacion,Comentario) values(" & listacomentariosgrupos(j).grupo & ",'" & IDOperacion & "',@comentario)"

                    Dim cmd2 As New SqlCeCommand(_query, oBcn._cnn)
                    cmd2.Parameters.AddWithValue("@comentario", listacomentariosgrupos(j).comentario)
                    If cmd2.ExecuteNonQuery < 1 Then
                        resultado = False
                    End If

                Next
            End If

        Catch ex As Exception
            ' A failure partway leaves earlier rows in place. insertaOperacionPrenda relies on
            ' this False to delete them.
            resultado = False
        End Try
        Return resultado
    End Function

    ''' <summary>
    ''' Returns the first stored comment for this operation and group, or "" when none exists.
    ''' </summary>
    Public Function getComentarioGrupo(ByVal idopera As Integer, ByVal idgrupo As Integer) As String
        Dim dt_resultado As New DataTable
        Dim comentario As String = ""
        Me._query = "select Comentario  from grupo_comentario   where IDOperacion= " & idopera & " and Grupo=" & idgrupo

        Dim da As New SqlCeDataAdapter(_query, oBcn._cnn)
        da.Fill(dt_resultado)

        If Not dt_resultado.Rows.Count = 0 Then
            comentario = dt_resultado.Rows(0)("Comentario")
        End If
        Return comentario

    End Function

    ''' <summary>
    ''' Builds a comma-separated list of distinct operator names assigned to this operation,
    ''' category and product. Only assignments whose IDUsuarioElimina is null are counted. Example:
    ''' rows X, Y, Z give "X,Y,Z"; no rows give "".
    ''' </summary>
    Public Function getOperarioAsignadoCategoria(ByVal idopera As Integer, ByVal idcategoria As Integer, ByVal idproducto As Integer) As String
        Dim dt_resultado As New DataTable
        Dim operarios As String = ""
        Dim i As Integer
        Me._query = "select distinct o.Nombre from trabajos_asignacion ta inner join operarios o on ta.IDOperario=o.IDOperario " & _
            " where ta.IDUsuarioElimina is null " & _
            "and ta.IDOperacion=" & idopera & _
            " and ta.IDCategoria= " & idcategoria & _
            " and ta.IDProducto= " & idproducto

        Dim da As New SqlCeDataAdapter(_query, oBcn._cnn)
        da.Fill(dt_resultado)

        If Not dt_resultado.Rows.Count = 0 Then
            For i = 0 To dt_resultado.Rows.Count - 1
                operarios &= dt_resultado.Rows(i)("Nombre")
                ' Adds a comma only between names, so the list never ends with one.
                If i + 1 < dt_resultado.Rows.Count Then
                    operarios &= ","
                End If
            Next
        End If
        Return operarios

    End Function

    ''' <summary>
    ''' Returns the largest IDOperacion in operacion_prenda, or 0 when the table is empty.
    ''' insertaOperacionPrenda uses it to identify the header it just inserted.
    ''' </summary>
    Public Function getIDUltimaOperacionPrenda() As Integer

        Dim dt_resultado As New DataTable
        Dim rtn As Integer = 0
        _query = "select top(1) IDOperacion from operacion_prenda " & _
            "  where 1=1 order by IDOperacion DESC "

        Dim da As New SqlCeDataAdapter(_query, oBcn._cnn)
        da.Fill(dt_resultado)

        If dt_resultado.Rows.Count > 0 Then
            rtn = dt_resultado.Rows(0)("IDOperacion")
        End If
        Return rtn

    End Function
    ''' <summary>
    ''' FormatNumber rounds to two places and returns text with group separators. Assigning it to a
    ''' Double parses it back in the current culture, which drops the separators and any trailing
    ''' zeros. Example: 1234.567 becomes "1,234.57", then 1234.57, then "1234.57", while 3.5 becomes
    ''' "3.5", not "3.50". Under a comma-decimal culture, Replace turns the comma into a point.
    ''' </summary>
    Public Function dosDecimales(ByVal numero As Double) As String
        Dim decimales As Double
        decimales = FormatNumber(numero, 2)
        Return decimales.ToString.Replace(",", ".")
    End Function

    ''' <summary>
    ''' One row per detail line of the order, carrying header, client, user, status, product,
    ''' subcategory and category data. Payment method is a left join, so orders without one still
    ''' appear with a null MedioPago. Every other join is inner, so an order with no detail lines
    ''' returns an empty table. Rows are sorted by category, then subcategory description.
    ''' </summary>
    Public Function getIngresosxId(ByVal idoperacion As Integer) As DataTable
        Dim dt_resultado As New DataTable

        _query = "  select op.IDOperacion,op.FechaOperacion as [Fecha Operacion],eop.Nombre as Estado,op.TICKET,op.TotalSDcto,op.Descuento as [Descuento %], " & _
        "op.Total,medp.Nombre as MedioPago,op.CodigoCaja as [Codigo Caja],usu.Cuenta as Atiende, " & _
        "cli.Nombre as Cliente,cli.Telefono as [Fno. Cliente] , " & _
        "prod.Nombre as Producto,oppd.Cantidad,oppd.Subtotal,prod.Valor,oppd.Unidad,op.TICKET2,sprod.IDSubCategoria,sprod.Descripcion as Subcategoria,cprod.IDCategoria,cprod.Descripcion as Categoria," & _
        "op.FechaEntrega,op.comentario as Comentario,oppd.Comentario as Comentario2,oppd.Grupo,op.Abono,op.FechaPago  " & _
        " FROM operacion_prenda op  " & _
        " inner join usuarios usu on op.IDUsuario=usu.IDUsuario  " & _
        " inner join clientes cli on op.IDCliente=cli.IDCliente " & _
         "inner join estados_operacion eop on op.IDEstado=eop.IDEstado  " & _
        "inner join operacion_prenda_detalle oppd on oppd.IDOperacion=op.IDOperacion  " & _
        "inner join productos prod on prod.IDProducto=oppd.IDProducto  " & _
        "inner join subcategoria_producto sprod on sprod.IDSubCategoria=prod.IDSubCategoria  " & _
         "inner join categoria_producto cprod on cprod.IDCategoria=sprod.IDCategoria  " & _
          "left join mediopago medp on op.IDMedioPago=medp.IDMedioPago  " & _
        "where op.IDOperacion='" & idoperacion & "' order by cprod.Descripcion,sprod.Descripcion "

        Dim da As New SqlCeDataAdapter(_query, oBcn._cnn)
        da.Fill(dt_resultado)

        Return dt_resultado

    End Function

    ''' <summary>
    ''' Returns raw ids and amounts, one row per detail line, for reloading an order.
    ''' FechaOperacion, FechaPago and FechaEntrega are converted to text with style 121 (yyyy-mm-dd
    ''' hh:mi:ss.mmm). FechaSalida and FechaListo are returned unconverted.
    ''' </summary>
    Public Function getIngresoYDetallexId(ByVal idoperacion As Integer) As DataTable
        Dim dt_resultado As New DataTable

        _query = "  select op.IDOperacion,op.IDUsuario,op.IDCliente,op.IDEstado,op.CodigoCaja,op.TICKET," & _
        "op.Total,op.Abono,op.Saldo,op.TotalSDcto, " & _
        " CONVERT(nvarchar(30), op.FechaOperacion, 121) as FechaOperacion" & _
        ",op.Descuento,op.IDMedioPago,CONVERT(nvarchar(30), op.FechaPago, 121) as FechaPago,op.FechaSalida,op.TICKET2,CONVERT(nvarchar(30), op.FechaEntrega, 121) as FechaEntrega,op.comentario, " & _
         " op.FechaListo, opd.IDProducto, opd.Cantidad, opd.Subtotal, opd.Unidad, opd.Comentario as comentariolinea, opd.Grupo " & _
         " from operacion_prenda op  " & _
         " inner join operacion_prenda_detalle opd on op.IDOperacion=opd.IDOperacion " & _
         " where op.IDOperacion=" & idoperacion

        Dim da As New SqlCeDataAdapter(_query, oBcn._cnn)
        da.Fill(dt_resultado)

        Return dt_resultado

    End Function
    ''' <summary>
    ''' Client name, with the Rut column returned under the alias Email. The inner join on usuarios
    ''' means an order whose user row is missing returns no row.
    ''' </summary>
    Public Function getClienteByOperacion(ByVal idoperacion As Integer) As DataTable
        Dim dt_resultado As New DataTable

        _query = "  select cli.Nombre, cli.Rut as [Email] " & _
        "  FROM operacion_prenda op  " & _
        " inner join usuarios usu on op.IDUsuario=usu.IDUsuario  " & _
        " inner join clientes cli on op.IDCliente=cli.IDCliente " & _
        " where op.IDOperacion=" & idoperacion

        Dim da As New SqlCeDataAdapter(_query, oBcn._cnn)
        da.Fill(dt_resultado)

        Return dt_resultado

    End Function
    ''' <summary>
    ''' Counts detail lines per category and group. Example: three lines in category 5 group 1 plus
    ''' one line in category 5 group 2 give two rows, (3,5,1) and (1,5,2).
    ''' </summary>
    Public Function getTotalFamiliasIngresoxId(ByVal idoperacion As Integer) As DataTable
        Dim dt_resultado As New DataTable

        _query = "  select count(cprod.IDCategoria) as Total, cprod.IDCategoria,oppd.Grupo  " & _
        "  FROM operacion_prenda op  " & _
        " inner join operacion_prenda_detalle oppd on oppd.IDOperacion=op.IDOperacion  " & _
        "inner join productos prod on prod.IDProducto=oppd.IDProducto  " & _
        " inner join subcategoria_producto sprod on sprod.IDSubCategoria=prod.IDSubCategoria  " & _
         "inner join categoria_producto cprod on cprod.IDCategoria=sprod.IDCategoria  " & _
        "where op.IDOperacion='" & idoperacion & "' group by cprod.IDCategoria,oppd.Grupo"

        Dim da As New SqlCeDataAdapter(_query, oBcn._cnn)
        da.Fill(dt_resultado)

        Return dt_resultado

    End Function
    ''' <summary>
    ''' Same count as getTotalFamiliasIngresoxId but ignoring groups. The example there would give a
    ''' single row, (4,5).
    ''' </summary>
    Public Function getTotalFamiliasIngresoxId2(ByVal idoperacion As Integer) As DataTable
        Dim dt_resultado As New DataTable

        _query = "  select count(cprod.IDCategoria) as Total, cprod.IDCategoria  " & _
        "  FROM operacion_prenda op  " & _
        " inner join operacion_prenda_detalle oppd on oppd.IDOperacion=op.IDOperacion  " & _
        "inner join productos prod on prod.IDProducto=oppd.IDProducto  " & _
        " inner join subcategoria_producto sprod on sprod.IDSubCategoria=prod.IDSubCategoria  " & _
         "inner join categoria_producto cprod on cprod.IDCategoria=sprod.IDCategoria  " & _
        "where op.IDOperacion='" & idoperacion & "' group by cprod.IDCategoria"

        Dim da As New SqlCeDataAdapter(_query, oBcn._cnn)
        da.Fill(dt_resultado)

        Return dt_resultado

    End Function
    ''' <summary>
    ''' Counts detail lines per subcategory and group, through the same join chain as the category
    ''' counts.
    ''' </summary>
    Public Function getTotalCategoriasIngresoxId(ByVal idoperacion As Integer) As DataTable
        Dim dt_resultado As New DataTable

        _query = "  select count(sprod.IDSubCategoria) as Total, sprod.IDSubCategoria ,oppd.Grupo  " & _
        "  FROM operacion_prenda op  " & _
        " inner join operacion_prenda_detalle oppd on oppd.IDOperacion=op.IDOperacion  " & _
        "inner join productos prod on prod.IDProducto=oppd.IDProducto  " & _
        " inner join subcategoria_producto sprod on sprod.IDSubCategoria=prod.IDSubCategoria  " & _
         "inner join categoria_producto cprod on cprod.IDCategoria=sprod.IDCategoria  " & _
        "where op.IDOperacion='" & idoperacion & "' group by sprod.IDSubCategoria,oppd.Grupo "

        Dim da As New SqlCeDataAdapter(_query, oBcn._cnn)
        da.Fill(dt_resultado)

        Return dt_resultado

    End Function

    ''' <summary>
    ''' One payment method name per payment row of the order, so repeated methods appear repeatedly.
    ''' A failed Fill is swallowed and returns whatever was loaded, possibly an empty table.
    ''' </summary>
    Public Function getMediosPagoOrden(ByVal idoperacion As Integer) As DataTable
        Dim dt_resultado As New DataTable

        _query = "select mp1.Nombre as MedioPago  " & _
          " FROM operacion_prenda op  " & _
          " inner join   operacion_prenda_pago opp1 on (op.IDOperacion=opp1.IDOperacion) " & _
                 " inner join  mediopago mp1 on opp1.IDMedioPago=mp1.IDMedioPago" & _
        " where op.IDOperacion= " & idoperacion

        Dim da As New SqlCeDataAdapter(_query, oBcn._cnn)
        Try
            da.Fill(dt_resultado)
        Catch ex As Exception

        End Try

        Return dt_resultado

    End Function
    ''' <summary>
    ''' Raw payment rows for the order, with FechaOperacion turned into style-121 text. Errors give
    ''' an empty or partial table.
    ''' </summary>
    Public Function getMediosPagoOrdenTable(ByVal idoperacion As Integer) As DataTable
        Dim dt_resultado As New DataTable

        _query = "select opp.ID,opp.CodigoCaja,opp.IDOperacion,opp.IDMedioPago,CONVERT(nvarchar(30), opp.FechaOperacion, 121) as FechaOperacion ,opp.Monto  " & _
          " FROM    operacion_prenda_pago opp  " & _
          " where opp.IDOperacion= " & idoperacion

        Dim da As New SqlCeDataAdapter(_query, oBcn._cnn)
        Try
            da.Fill(dt_resultado)
        Catch ex As Exception

        End Try

        Return dt_resultado

    End Function
    ''' <summary>
    ''' Delegates to clsGeneral.listarEmpresa; nothing here touches this class's connection.
    ''' </summary>
    Public Function getDatosEmpresa() As DataTable
        Return New clsGeneral().listarEmpresa()
    End Function
    ''' <summary>
    ''' Same payment rows as getMediosPagoOrdenTable, but the id is bound as a parameter, the date
    ''' stays a date, and rows are ordered by ID.
    ''' </summary>
    Public Function getPagosxId(ByVal idoperacion As Integer) As DataTable
        Dim dt_resultado As New DataTable
        _query = "select opp.ID,opp.CodigoCaja,opp.IDOperacion,opp.IDMedioPago,opp.FechaOperacion,opp.Monto  " & _
          " FROM    operacion_prenda_pago opp  " & _
          " where opp.IDOperacion=@idoperacion order by opp.ID"
        Dim da As New SqlCeDataAdapter(_query, oBcn._cnn)
        da.SelectCommand.Parameters.AddWithValue("@idoperacion", idoperacion)
        Try
            da.Fill(dt_resultado)
        Catch ex As Exception

        End Try
        Return dt_resultado
    End Function
    Public Function getIngresosFiltrocampo(ByVal campo As String, ByVal valor As String, Optional ByVal simb As String = " = ", Optional ByVal orr As String = "") As DataTable
        Dim dt_resultado As New DataTable

        Dim izq As String = "left"

        ' Filtering by locker code needs the locker joins to be inner, so only orders with an
        ' active locker (co.Estado=1) are returned. Every other field keeps them left, so orders
        ' without a locker are listed too.
        If campo = "ca.Codigo" Then
            izq = " inner"
        End If

        _query = "  select distinct op.IDOperacion,op.TICKET AS [Ticket],op.FechaOperacion as [Fecha Operacion]," & _
        "eop.Nombre as Estado,op.TotalSDcto,op.Descuento as [Descuento %], " & _
        "op.Total,usu.Cuenta as Atiende, cli.Nombre as Cliente,cli.Telefono as [Fno. Cliente] ," & _
        "op.FechaPago as [F. Pago],op.FechaSalida as [F. Entregado],op.FechaEntrega,op.comentario as Comentario,op.Abono,  " & _
        " cli.Rut as [Email Cli], " & _
         "COALESCE(mp1.Nombre ,'-')  +  COALESCE(mp2.Nombre ,'-') +  COALESCE(mp3.Nombre ,'-') +  COALESCE(mp4.Nombre ,'-') +  COALESCE(mp5.Nombre ,'-') as MedioPago" & _
         ",op.Saldo,co.IDCasillero,usu2.Cuenta as Entrega  " & _
        " FROM operacion_prenda op  " & _
        " inner join usuarios usu on op.IDUsuario=usu.IDUsuario  " & _
        " inner join clientes cli on op.IDCliente=cli.IDCliente " & _
         "inner join estados_operacion eop on op.IDEstado=eop.IDEstado " & _
          izq & " join casillero_operacion co on (op.IDOperacion=co.IDOperacion and co.Estado=1 )" & _
            izq & " join casillero  ca on co.IDCasillero=ca.ID " & _
           "  left join   operacion_prenda_pago opp1 on (op.IDOperacion=opp1.IDOperacion  and opp1.IDMedioPago=1) " & _
                " left join  mediopago mp1 on opp1.IDMedioPago=mp1.IDMedioPago" & _
                  " left join   operacion_prenda_pago opp2 on (op.IDOperacion=opp2.IDOperacion  and opp2.IDMedioPago=2) " & _
                 " left join  mediopago mp2 on opp2.IDMedioPago=mp2.IDMedioPago" & _
                   " left join   operacion_prenda_pago opp3 on (op.IDOperacion=opp3.IDOperacion  and opp3.IDMedioPago=3) " & _
                 " left join  mediopago mp3 on opp3.IDMedioPago=mp3.IDMedioPago" & _
                  " left join   operacion_prenda_pago opp4 on (op.IDOperacion=opp4.IDOperacion  and opp4.IDMedioPago=4) " & _
                 " left join  mediopago mp4 on opp4.IDMedioPago=mp4.IDMedioPago" & _
                   " left join   operacion_prenda_pago opp5 on (op.IDOperacion=opp5.IDOperacion  and opp5.IDMedioPago=5) " & _
                 " left join  mediopago mp5 on opp5.IDMedioPago=mp5.IDMedioPago" & _
          "  left join usuarios usu2 on op.IDUsuarioEntrega=usu2.IDUsuario  " & _
        " where " & campo & simb & " LOWER(@valor) " & orr & " order by op.IDOperacion desc "


        Dim da As New SqlCeDataAdapter(_query, oBcn._cnn)
        ' Nothing becomes "", so the placeholder always has a value.
        da.SelectCommand.Parameters.AddWithValue("@valor", If(valor, ""))
        Try
            da.Fill(dt_resultado)

        Catch ex As Exception

        End Try
        Return dt_resultado

    End Function
    ''' <summary>
    ''' Each optional argument adds one AND clause to the "where 1=1" base, and an empty argument or
    ''' 0 adds nothing. Which date column is filtered depends on tipofechafiltro: "Fecha de Ingreso"
    ''' uses FechaOperacion, "Fecha compromiso Entrega" uses FechaEntrega, and any other text,
    ''' including "", uses FechaPago. Dates are passed as strings for the database to compare.
    ''' </summary>
    Public Function getIngresosFiltro2(Optional ByVal estado As Integer = 0, Optional ByVal cuenta As String = "", Optional ByVal desde As String = "", Optional ByVal hasta As String = "", Optional ByVal tipofechafiltro As String = "") As DataTable
        Dim dt_resultado As New DataTable
        Dim filtro As String = ""
        If estado <> 0 Then
            ' The state id is inlined as a quoted literal, not a parameter.
            filtro &= " and op.IDEstado='" & estado & "'"
        End If
        If Not cuenta = "" Then
            filtro &= " and usu.Cuenta=@cuenta"
        End If

        If Not desde = "" Then
            If tipofechafiltro = "Fecha de Ingreso" Then
                filtro &= " and op.FechaOperacion>=@desde"
            ElseIf tipofechafiltro = "Fecha compromiso Entrega" Then
                filtro &= " and op.FechaEntrega>=@desde"
            Else
                filtro &= " and op.FechaPago >=@desde"
            End If
        End If
        If Not hasta = "" Then
            If tipofechafiltro = "Fecha de Ingreso" Then
                filtro &= " and op.FechaOperacion <=@hasta"
            ElseIf tipofechafiltro = "Fecha compromiso Entrega" Then
                filtro &= " and op.FechaEntrega <=@hasta"
            Else
                filtro &= " and op.FechaPago <=@hasta"
            End If
        End If

        _query = "  select distinct op.IDOperacion,op.TICKET AS [Ticket],op.FechaOperacion as [Fecha Operacion]," & _
        "eop.Nombre as Estado,op.TotalSDcto,op.Descuento as [Descuento %], " & _
        "op.Total,usu.Cuenta as Atiende, cli.Nombre as Cliente,cli.Telefono as [Fno. Cliente] ," & _
        "op.FechaPago as [F. Pago],op.FechaSalida as [F. Entregado],op.FechaEntrega,op.comentario as Comentario,op.Abono, " & _
         " cli.Rut as [Email Cli] , " & _
         "COALESCE(mp1.Nombre ,'-')  +  COALESCE(mp2.Nombre ,'-') +  COALESCE(mp3.Nombre ,'-') +  COALESCE(mp4.Nombre ,'-') +  COALESCE(mp5.Nombre ,'-') as MedioPago " & _
         ",op.Saldo,co.IDCasillero,usu2.Cuenta as Entrega  " & _
        " FROM operacion_prenda op  " & _
        " inner join usuarios usu on op.IDUsuario=usu.IDUsuario  " & _
        " inner join clientes cli on op.IDCliente=cli.IDCliente " & _
         "inner join estados_operacion eop on op.IDEstado=eop.IDEstado  " & _
         "  left join   operacion_prenda_pago opp1 on (op.IDOperacion=opp1.IDOperacion  and opp1.IDMedioPago=1) " & _
                " left join  mediopago mp1 on opp1.IDMedioPago=mp1.IDMedioPago" & _
                  " left join   operacion_prenda_pago opp2 on (op.IDOperacion=opp2.IDOperacion  and opp2.IDMedioPago=2) " & _
                 " left join  mediopago mp2 on opp2.IDMedioPago=mp2.IDMedioPago" & _
                   " left join   operacion_prenda_pago opp3 on (op.IDOperacion=opp3.IDOperacion  and opp3.IDMedioPago=3) " & _
                 " left join  mediopago mp3 on opp3.IDMedioPago=mp3.IDMedioPago" & _
                  " left join   operacion_prenda_pago opp4 on (op.IDOperacion=opp4.IDOperacion  and opp4.IDMedioPago=4) " & _
                 " left join  mediopago mp4 on opp4.IDMedioPago=mp4.IDMedioPago" & _
                   " left join   operacion_prenda_pago opp5 on (op.IDOperacion=opp5.IDOperacion  and opp5.IDMedioPago=5) " & _
                 " left join  mediopago mp5 on opp5.IDMedioPago=mp5.IDMedioPago" & _
                  " left join casillero_operacion co on (op.IDOperacion=co.IDOperacion and co.Estado=1)" & _
                 " left join casillero  ca on co.IDCasillero=ca.ID " & _
                  "left join usuarios usu2 on op.IDUsuarioEntrega=usu2.IDUsuario  " & _
        " where 1=1 " & filtro & " order by op.IDOperacion desc "


        Dim da As New SqlCeDataAdapter(_query, oBcn._cnn)
        ' Parameters are added under exactly the same conditions that added their placeholders, so
        ' every placeholder in the query always has a value. Changing one side requires changing
        ' the other.
        If Not cuenta = "" Then
            da.SelectCommand.Parameters.AddWithValue("@cuenta", cuenta)
        End If
        If Not desde = "" Then
            da.SelectCommand.Parameters.AddWithValue("@desde", desde)
        End If
        If Not hasta = "" Then
            da.SelectCommand.Parameters.AddWithValue("@hasta", hasta)
        End If
        Try
            da.Fill(dt_resultado)

        Catch ex As Exception

        End Try
        Return dt_resultado

    End Function
    ''' <summary>
    ''' Lists orders whose IDEstado is 2 or 4, filtered by category, subcategory or product of any
    ''' of their lines and by a FechaListo range. Only header columns are selected, so DISTINCT
    ''' reduces several matching lines to one row per order.
    ''' </summary>
    Public Function getIngresosFiltroCompletados(Optional ByVal desde As String = "", Optional ByVal hasta As String = "", Optional ByVal idcat As Integer = 0, Optional ByVal idsubcat As Integer = 0, Optional ByVal idprod As Integer = 0) As DataTable
        Dim dt_resultado As New DataTable
        Dim filtro As String = ""

        If Not idcat = 0 Then
            filtro &= " and spro.IDCategoria='" & idcat & "'"
        End If
        If Not idsubcat = 0 Then
            filtro &= " and p.IDSubCategoria='" & idsubcat & "'"
        End If
        If Not idprod = 0 Then
            filtro &= " and opd.IDProducto='" & idprod & "'"
        End If

        If Not desde = "" Then
            ' Both date bounds apply to FechaListo regardless of any other date.
            filtro &= " and (op.FechaListo>=@desde )"
        End If
        If Not hasta = "" Then
            filtro &= " and (op.FechaListo<=@hasta )"
        End If

        _query = "  select distinct op.IDOperacion,op.TICKET AS [Ticket],op.FechaOperacion as [Fecha Operacion]," & _
        "eop.Nombre as Estado,op.TotalSDcto,op.Descuento as [Descuento %], " & _
        "op.Total,usu.Cuenta as Atiende, cli.Nombre as Cliente,cli.Telefono as [Fno. Cliente] ," & _
        "op.FechaPago as [F. Pago],op.FechaSalida as [F. Entregado],op.FechaEntrega,op.comentario as Comentario,op.Abono,  " & _
         " cli.Rut as [Email Cli]  " & _
        " FROM operacion_prenda op  " & _
        " inner join operacion_prenda_detalle opd on (opd.IDOperacion=op.IDOperacion AND (op.IDEstado=2 OR op.IDEstado=4)) " & _
         " inner join productos p on opd.IDProducto=p.IDProducto " & _
           " inner join subcategoria_producto spro on p.IDSubCategoria=spro.IDSubCategoria " & _
         " inner join categoria_producto cp on spro.IDCategoria=cp.IDCategoria " & _
        " inner join usuarios usu on op.IDUsuario=usu.IDUsuario  " & _
        " inner join clientes cli on op.IDCliente=cli.IDCliente " & _
         "inner join estados_operacion eop on op.IDEstado=eop.IDEstado  " & _
        " where 1=1 " & filtro & " order by op.IDOperacion desc "


        Dim da As New SqlCeDataAdapter(_query, oBcn._cnn)
        If Not desde = "" Then
            da.SelectCommand.Parameters.AddWithValue("@desde", desde)
        End If
        If Not hasta = "" Then
            da.SelectCommand.Parameters.AddWithValue("@hasta", hasta)
        End If
        Try
            da.Fill(dt_resultado)

        Catch ex As Exception

        End Try
        Return dt_resultado

    End Function

    ''' <summary>
    ''' Export rows, one per detail line, with product price, quantity and subtotal. Unlike
    ''' getIngresosFiltro2, any tipofechafiltro other than "Fecha de Ingreso" filters on
    ''' FechaEntrega; there is no FechaPago option. TipoOperacion is 'Pago' when Abono is 0 and
    ''' 'Abono' otherwise.
    ''' </summary>
    Public Function getIngresosExportar(Optional ByVal estado As Integer = 0, Optional ByVal cuenta As String = "", Optional ByVal desde As String = "", Optional ByVal hasta As String = "", Optional ByVal tipofechafiltro As String = "") As DataTable
        Dim dt_resultado As New DataTable
        Dim filtro As String = ""
        If estado <> 0 Then
            filtro &= " and op.IDEstado='" & estado & "'"
        End If
        If Not cuenta = "" Then
            filtro &= " and usu.Cuenta=@cuenta"
        End If

        If Not desde = "" Then
            If tipofechafiltro = "Fecha de Ingreso" Then
                filtro &= " and op.FechaOperacion>=@desde"
            Else
                filtro &= " and op.FechaEntrega>=@desde"
            End If

        End If
        If Not hasta = "" Then
            If tipofechafiltro = "Fecha de Ingreso" Then
                filtro &= " and op.FechaOperacion <=@hasta"
            Else
                filtro &= " and op.FechaEntrega <=@hasta"
            End If
        End If

        _query = "select distinct op.IDOperacion,eop.Nombre as Estado,op.FechaOperacion as [Fecha Operacion]," & _
        "usu.Cuenta as Atiende,catp.Descripcion as Familia,scatp.Descripcion as Subcategoria, prod.Nombre as Producto," & _
        "prod.Valor as Precio,opd.Cantidad,opd.Unidad,op.Descuento,opd.Subtotal, " & _
        "COALESCE(mp1.Nombre ,'-')  +  COALESCE(mp2.Nombre ,'-') +  COALESCE(mp3.Nombre ,'-') +  COALESCE(mp4.Nombre ,'-') +  COALESCE(mp5.Nombre ,'-')  " & _
        "as MedioPago ,case when op.Abono=0 then 'Pago' else 'Abono' end as TipoOperacion, " & _
               "cli.Nombre as Cliente,cli.Telefono as [Fno. Cliente] ,op.FechaPago as [F. Pago], op.FechaEntrega,op.TICKET " & _
        " FROM operacion_prenda op" & _
        " inner join operacion_prenda_detalle opd on op.IDOperacion=opd.IDOperacion" & _
        " inner join productos prod on opd.IDProducto=prod.IDProducto" & _
        " inner join subcategoria_producto scatp on prod.IDSubCategoria= scatp.IDSubCategoria" & _
        " inner join categoria_producto catp on scatp.IDCategoria=catp.IDCategoria" & _
        " inner join usuarios usu on op.IDUsuario=usu.IDUsuario " & _
         "  inner join clientes cli on op.IDCliente=cli.IDCliente  " & _
        "inner join estados_operacion eop on op.IDEstado=eop.IDEstado  " & _
   "  left join   operacion_prenda_pago opp1 on (op.IDOperacion=opp1.IDOperacion  and opp1.IDMedioPago=1) " & _
                " left join  mediopago mp1 on opp1.IDMedioPago=mp1.IDMedioPago	" & _
                  " left join   operacion_prenda_pago opp2 on (op.IDOperacion=opp2.IDOperacion  and opp2.IDMedioPago=2) " & _
                 " left join  mediopago mp2 on opp2.IDMedioPago=mp2.IDMedioPago	" & _
                   " left join   operacion_prenda_pago opp3 on (op.IDOperacion=opp3.IDOperacion  and opp3.IDMedioPago=3) " & _
                 " left join  mediopago mp3 on opp3.IDMedioPago=mp3.IDMedioPago	" & _
                  " left join   operacion_prenda_pago opp4 on (op.IDOperacion=opp4.IDOperacion  and opp4.IDMedioPago=4)  " & _
                 " left join  mediopago mp4 on opp4.IDMedioPago=mp4.IDMedioPago	 " & _
                   " left join   operacion_prenda_pago opp5 on (op.IDOperacion=opp5.IDOperacion  and opp5.IDMedioPago=5)  " & _
                 " left join  mediopago mp5 on opp5.IDMedioPago=mp5.IDMedioPago	 " & _
          "  where 1=1  " & filtro & " order by op.IDOperacion desc "


        Dim da As New SqlCeDataAdapter(_query, oBcn._cnn)
        ' Placeholders and parameters follow the same conditions, as in getIngresosFiltro2.
        If Not cuenta = "" Then
            da.SelectCommand.Parameters.AddWithValue("@cuenta", cuenta)
        End If
        If Not desde = "" Then
            da.SelectCommand.Parameters.AddWithValue("@desde", desde)
        End If
        If Not hasta = "" Then
            da.SelectCommand.Parameters.AddWithValue("@hasta", hasta)
        End If
        Try
            da.Fill(dt_resultado)

        Catch ex As Exception

        End Try
        Return dt_resultado

    End Function

    ''' <summary>
    ''' Detail lines of one order with their category, subcategory, group and locker, sorted like
    ''' getIngresosxId.
    ''' </summary>
    Public Function getIngresosDetalle(ByVal idorden As Integer) As DataTable
        Dim dt_resultado As New DataTable
        _query = "  select cat.Descripcion as Familia" & _
        ",prod.Nombre as [Producto/Servicio], det.Cantidad,det.Unidad,det.Subtotal,det.IDOperacion,det.IDProducto,det.Comentario,sp.IDSubCategoria" & _
        ",sp.Descripcion as Subcategoria  " & _
       ",det.Grupo,cat.IDCategoria,det.Casillero" & _
       " from operacion_prenda_detalle det  " & _
       " inner join productos prod on det.IDProducto=prod.IDProducto  " & _
       " inner join subcategoria_producto sp on prod.IDSubCategoria=sp.IDSubCategoria  " & _
       " inner join categoria_producto cat on sp.IDCategoria=cat.IDCategoria " & _
       "  where det.IDOperacion = " & idorden & " order by  cat.Descripcion,sp.Descripcion "

        Dim da As SqlCeDataAdapter = New SqlCeDataAdapter(_query, oBcn._cnn)
        da.Fill(dt_resultado)
        Return dt_resultado
    End Function
    ''' <summary>
    ''' Deletes every detail line of the operation. It returns True even when no row existed, and
    ''' False only on an exception, so eliminaOperacion can proceed on an order with no details.
    ''' </summary>
    Public Function eliminaOperacionDetalle(ByVal operacion As Integer) As Boolean
        Try
            If oBcn._cnn.State = ConnectionState.Closed Then
                oBcn._cnn.Open()
            End If

            _query = "delete from operacion_prenda_detalle where IDOperacion=" & operacion

            Dim cmd As New SqlCeCommand(_query, oBcn._cnn)
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Sets the locker text on all lines of one product within one group. It returns True even if
    ''' no line matched.
    ''' </summary>
    Public Function modificaCasilleroOperacionDetalle(ByVal idoperacion As Integer, ByVal idproducto As Integer, ByVal grupo As Integer, ByVal casillero As String) As Boolean
        Try
            If oBcn._cnn.State = ConnectionState.Closed Then
                oBcn._cnn.Open()
            End If


            _query = "update operacion_prenda_detalle  set Casillero= @casillero" & _
            " where IDOperacion=" & idoperacion & _
            " AND IDProducto=" & idproducto & " AND Grupo=" & grupo

            Dim cmd As New SqlCeCommand(_query, oBcn._cnn)
            cmd.Parameters.AddWithValue("@casillero", If(casillero, ""))
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Deletes every line of the product in the operation, across all groups, and returns False
    ''' when none existed. It then subtracts total once from the header totals. The result of that
    ''' subtraction is not checked: True follows any delete that removed at least one row.
    ''' </summary>
    Public Function eliminaOperacionDetallexprod(ByVal operacion As Integer, ByVal idproducto As Integer, ByVal total As Double) As Boolean
        Try
            If oBcn._cnn.State = ConnectionState.Closed Then
                oBcn._cnn.Open()
            End If

            _query = "delete from operacion_prenda_detalle where IDOperacion=" & operacion & " and IDProducto=" & idproducto

            Dim cmd As New SqlCeCommand(_query, oBcn._cnn)
            If cmd.ExecuteNonQuery < 1 Then
                Return False
            End If
            restaDetalleEstadoOperacion(operacion, total)

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Deletes detail lines first, then the header. If the detail delete fails, the If is skipped
    ''' and the function ends without a Return, yielding False. A header delete that affects no row
    ''' also returns False.
    ''' </summary>
    Public Function eliminaOperacion(ByVal operacion As Integer) As Boolean

        If eliminaOperacionDetalle(operacion) = True Then
            Try
                If oBcn._cnn.State = ConnectionState.Closed Then
                    oBcn._cnn.Open()
                End If

                _query = "delete from operacion_prenda where IDOperacion=" & operacion

                Dim cmd As New SqlCeCommand(_query, oBcn._cnn)
                If cmd.ExecuteNonQuery < 1 Then
                    Return False
                End If
                Return True
            Catch ex As Exception
                Return False
            End Try
        End If

    End Function

    ''' <summary>
    ''' fechasal and fechalisto are spliced as SQL expressions. The exact text "NULL" means leave
    ''' that column untouched rather than set it to null. Example: estado 3, fechasal "getdate()",
    ''' fechalisto "NULL" gives "update operacion_prenda set IDEstado=3 ,FechaSalida=getdate() where
    ''' IDOperacion=…". Any other value must be valid SQL, such as a quoted date.
    ''' </summary>
    Public Function modificaEstadoOperacion(ByVal operacion As Integer, ByVal estado As Integer, ByVal fechasal As String, ByVal fechalisto As String) As Boolean
        Dim fechas As String = ""
        If Not fechasal = "NULL" Then
            fechas &= " ,FechaSalida=" & fechasal
        End If
        If Not fechalisto = "NULL" Then
            fechas &= " ,FechaListo=" & fechalisto
        End If

        Try

            If oBcn._cnn.State = ConnectionState.Closed Then
                oBcn._cnn.Open()
            End If

            _query = "update operacion_prenda set IDEstado=" & estado & fechas & " where IDOperacion=" & operacion

            Dim cmd As New SqlCeCommand(_query, oBcn._cnn)
            If cmd.ExecuteNonQuery < 1 Then
                Return False
            End If
            Return True

        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Records which user handed the order over. It returns False when the operation id matches no
    ''' row.
    ''' </summary>
    Public Function modificaUsuarioEntregaOperacion(ByVal operacion As Integer, ByVal idusuarioentrega As Integer) As Boolean
        Try

            If oBcn._cnn.State = ConnectionState.Closed Then
                oBcn._cnn.Open()
            End If

            _query = "update operacion_prenda set IDUsuarioEntrega=" & idusuarioentrega & " where IDOperacion=" & operacion

            Dim cmd As New SqlCeCommand(_query, oBcn._cnn)
            If cmd.ExecuteNonQuery < 1 Then
                Return False
            End If
            Return True

        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Subtracts the same amount from TotalSDcto and Total, so a stored discount is not
    ''' recalculated. Example: total 12.5 gives "TotalSDcto=TotalSDcto-12.5,Total=Total-12.5".
    ''' </summary>
    Public Function restaDetalleEstadoOperacion(ByVal operacion As Integer, ByVal total As Double) As Boolean

        Try
            If oBcn._cnn.State = ConnectionState.Closed Then
                oBcn._cnn.Open()
            End If

            _query = "update operacion_prenda set TotalSDcto=TotalSDcto-" & total.ToString.Replace(",", ".") & ",Total=Total-" & total.ToString.Replace(",", ".") & " where IDOperacion=" & operacion

            Dim cmd As New SqlCeCommand(_query, oBcn._cnn)
            If cmd.ExecuteNonQuery < 1 Then
                Return False
            End If
            Return True

        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Three updates chosen by concepto. "PAGO" writes method, discount, total, abono, payment date
    ''' and balance. "ABONO" writes the same fields but leaves FechaPago untouched. Any other value
    ''' only sets the method and payment date and zeroes Saldo. mediopago is spliced as SQL text.
    ''' </summary>
    Public Function modificaOrdenCobrar(ByVal operacion As Integer, ByVal descuento As Double, ByVal totalfin As Double, ByVal mediopago As String, ByVal concepto As String, ByVal abono As Double, Optional ByVal fechapago As String = Nothing) As Boolean
        Dim saldo As Double = 0
        ' FechaPago is now unless a payment date is given (frmPagarFecha).
        Dim fecha As String = If(fechapago Is Nothing, "getdate()", "@fechapago")
        ' Only the "PAGO" branch uses this value. Example: totalfin 100 with abono 40 gives Saldo
        ' 60, while abono 0 leaves Saldo 0.
        If Not abono = 0 Then
            saldo = totalfin - abono
        End If
        If concepto = "PAGO" Then
            Me._query = "update operacion_prenda set   IDMedioPago=" & mediopago & _
            ",Descuento= " & descuento.ToString.Replace(",", ".") & ",Total= " & totalfin.ToString.Replace(",", ".") & ",Abono= " & abono.ToString.Replace(",", ".") & ",FechaPago=" & fecha & ",Saldo=" & saldo.ToString.Replace(",", ".") & " where IDOperacion=" & operacion
        ElseIf concepto = "ABONO" Then
            ' "ABONO" always derives the balance, so abono 0 gives Saldo equal to totalfin.
            saldo = totalfin - abono
            Me._query = "update operacion_prenda set   IDMedioPago=" & mediopago & _
                       ",Descuento= " & descuento.ToString.Replace(",", ".") & ",Total= " & totalfin.ToString.Replace(",", ".") & ",Abono= " & abono.ToString.Replace(",", ".") & ",Saldo=" & saldo.ToString.Replace(",", ".") & " where IDOperacion=" & operacion
        Else
            _query = "update operacion_prenda set   IDMedioPago=" & mediopago & _
            ",FechaPago=" & fecha & ",Saldo=0 where IDOperacion=" & operacion

        End If

        Try
            If oBcn._cnn.State = ConnectionState.Closed Then
                oBcn._cnn.Open()
            End If


            Dim cmd As New SqlCeCommand(_query, oBcn._cnn)
            ' The parameter is added only when the chosen branch used the placeholder. The "ABONO"
            ' branch never does, so a given fechapago is ignored there.
            If _query.Contains("@fechapago") Then cmd.Parameters.AddWithValue("@fechapago", fechapago)
            If cmd.ExecuteNonQuery < 1 Then
                Return False
            End If
            Return True

        Catch ex As Exception
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Records one payment row with the box code, method, amount and current date. It does not
    ''' update the header's Abono or Saldo; modificaOrdenCobrar does that separately.
    ''' </summary>
    Public Function abonoOrden(ByVal operacion As Integer, ByVal monto As Double, ByVal mediopago As Integer) As Boolean
        Try
            _query = "insert into operacion_prenda_pago (CodigoCaja,IDOperacion,IDMedioPago,FechaOperacion,Monto)values(" & CODIGOCAJAOPERACION & "," & operacion & " ," & mediopago & ",getdate(), " & monto.ToString.Replace(",", ".") & ")"

            Dim cmd As New SqlCeCommand(_query, oBcn._cnn)
            If cmd.ExecuteNonQuery < 1 Then
                Return False
            End If
            Return True

        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' An order counts as paid when its header has a payment method set. A missing order returns
    ''' False.
    ''' </summary>
    Public Function isOrdenPagada(ByVal idorden As Integer) As Boolean
        Dim dt_resultado As New DataTable
        _query = "  select * from operacion_prenda where IDOperacion = " & idorden & " AND IDMedioPago IS NOT NULL"

        Dim da As New SqlCeDataAdapter(_query, oBcn._cnn)
        da.Fill(dt_resultado)

        If dt_resultado.Rows.Count > 0 Then 'existe
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' The new delivery date is bound as a parameter, and its text must be something the database
    ''' can convert. It returns False when no order matches.
    ''' </summary>
    Public Function nuevaFechaEntrega(ByVal idorden As Integer, ByVal fecha As String) As Boolean
        Try

            If oBcn._cnn.State = ConnectionState.Closed Then
                oBcn._cnn.Open()
            End If

            _query = "update operacion_prenda set FechaEntrega=@fecha where IDOperacion=" & idorden & " "

            Dim cmd As New SqlCeCommand(_query, oBcn._cnn)
            cmd.Parameters.AddWithValue("@fecha", If(fecha, ""))
            If cmd.ExecuteNonQuery < 1 Then
                Return False
            End If
            Return True

        Catch ex As Exception
            Return False
        End Try
    End Function

#Region "descuentoBono"

    ''' <summary>
    ''' Updates the discount and comment of the row keyed by operation, category, product and group.
    ''' It returns False both when no row matches and on an error.
    ''' </summary>
    Public Function modificaDescuentoBono(ByVal idoperacion As Integer, ByVal idcategoria As Integer, ByVal descuento As Double, ByVal comentario As String, ByVal idproducto As Integer, ByVal grupo As Integer) As Boolean
        Try
            If oBcn._cnn.State = ConnectionState.Closed Then
                oBcn._cnn.Open()
            End If

            _query = "update operacion_prenda_bono_descuento set Descuento=" & descuento.ToString.Replace(",", ".") & ",Comentario=@comentario" & _
           " where IDOperacion=" & idoperacion & _
           " AND IDCategoria=" & idcategoria & _
           " AND IDProducto=" & idproducto & " AND Grupo=" & grupo

            Dim cmd As New SqlCeCommand(_query, oBcn._cnn)
            cmd.Parameters.AddWithValue("@comentario", If(comentario, ""))
            If cmd.ExecuteNonQuery < 1 Then
                Return False
            End If
            Return True

        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Inserts a discount row for the same four-part key. No check for an existing row with that
    ''' key is made here.
    ''' </summary>
    Public Function insertaDescuentoBono(ByVal idoperacion As Integer, ByVal idcategoria As Integer, ByVal descuento As Double, ByVal comentario As String, ByVal idproducto As Integer, ByVal grupo As Integer) As Boolean
        Try
            If oBcn._cnn.State = ConnectionState.Closed Then
                oBcn._cnn.Open()
            End If

            _query = "insert into operacion_prenda_bono_descuento(IDCategoria,IDOperacion,Comentario,Descuento,IDProducto,Grupo) values(" & idcategoria & "," & idoperacion & ",@comentario," & descuento.ToString.Replace(",", ".") & "," & idproducto & "," & grupo & ")"

            Dim cmd As New SqlCeCommand(_query, oBcn._cnn)
            cmd.Parameters.AddWithValue("@comentario", If(comentario, ""))
            If cmd.ExecuteNonQuery < 1 Then
                Return False
            End If
            Return True

        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Discount rows for the four-part key; the table is empty when none exist.
    ''' </summary>
    Public Function getDescuentoBono(ByVal idorden As Integer, ByVal idcategoria As Integer, ByVal idproducto As Integer, ByVal grupo As Integer) As DataTable

        Dim dt_resultado As New DataTable

        Me._query = "  select ID,Comentario,Descuento,IDProducto from operacion_prenda_bono_descuento where IDOperacion = " & idorden & _
       " AND IDCategoria=" & idcategoria & " AND IDProducto=" & idproducto & " AND Grupo=" & grupo

        Dim da As New SqlCeDataAdapter(_query, oBcn._cnn)
        da.Fill(dt_resultado)


        Return dt_resultado

    End Function


#End Region

End Class
