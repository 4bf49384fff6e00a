Imports TelvaRa.ModuleGeneral
Imports System.Data.SqlServerCe
Imports System.IO
Imports System.Net
Imports System.Net.NetworkInformation
Imports System.Text
''' <summary>
''' Groups the application's data-access helpers over the single SQL Server Compact connection in
''' oBcn, together with cash-session bookkeeping in caja_usuario, schema probes, database reset
''' routines, casillero handling and email notification through an HTTP service. Module-level values
''' such as IDUSUARIO and CODIGOCAJAOPERACION come from ModuleGeneral and scope many of the queries.
''' </summary>
Public Class clsGeneral
    ''' <summary>
    ''' Holds the SQL text built by the most recent method call. Each query method overwrites it.
    ''' ejecutaQuery and sendEmail do not set it, so after those calls it still shows an earlier
    ''' statement.
    ''' </summary>
    Public _query As String
    ''' <summary>
    ''' Shared connection used by every method. Command-executing methods open it only when State is
    ''' Closed and never close it afterwards. A DataAdapter.Fill opens a closed connection itself
    ''' and closes it again, but leaves an already open one open.
    ''' </summary>
    Public oBcn As New clsConexion
    ''' <summary>
    ''' Set only by baseActiva, which stores the exception text there when its probe query fails.
    ''' </summary>
    Public message As String

    Public Function datosConfiguracion() As DataTable
        Dim da As SqlCeDataAdapter
        Dim dt As New DataTable
        ' The IDConfiguracion=1 test sits in the ON clause, not in a WHERE. Every configuracion
        ' row is therefore returned, and only row 1 can pick up a SimboloM when its Param1 matches
        ' an IDMoneda. The other rows get a null SimboloM.
        _query = "select IDConfiguracion,Param1,Param2,Param3,SimboloM From configuracion conf left  join monedas mo on(conf.Param1=mo.IDMoneda and IDConfiguracion=1) "
        da = New SqlCeDataAdapter(_query, oBcn._cnn)
        da.Fill(dt)
        Return dt
    End Function
    Public Function datosConfiguracionImpresora(ByVal idconfiguracion As Integer) As DataTable
        Dim da As SqlCeDataAdapter
        Dim dt As New DataTable
        ' idconfiguracion is an Integer, so the concatenation can only produce a numeric literal.
        _query = "select IDConfiguracion,Param1,Param2,Param3 From configuracion   WHERE  IDConfiguracion=" & idconfiguracion
        da = New SqlCeDataAdapter(_query, oBcn._cnn)
        da.Fill(dt)
        Return dt
    End Function
    ''' <summary>
    ''' param2 and param3 default to empty strings. A call that passes only param1 therefore also
    ''' blanks Param2 and Param3 of that row. The result is True whenever the statement runs, even
    ''' if no row matched the id, because the affected-row count is ignored.
    ''' </summary>
    Public Function updateDatosConfiguracion(ByVal idconfiguracion As String, ByVal param1 As String, Optional ByVal param2 As String = "", Optional ByVal param3 As String = "") As Boolean
        _query = "UPDATE configuracion set Param1=@param1,Param2=@param2,Param3=@param3 where IDConfiguracion=@idconfiguracion"
        Dim cmd As New SqlCeCommand(_query, oBcn._cnn)
        cmd.Parameters.AddWithValue("@param1", If(param1, ""))
        cmd.Parameters.AddWithValue("@param2", If(param2, ""))
        cmd.Parameters.AddWithValue("@param3", If(param3, ""))
        cmd.Parameters.AddWithValue("@idconfiguracion", If(idconfiguracion, ""))
        Try
            ' A State of 0 is ConnectionState.Closed. The connection is left open after the
            ' command, for later calls to reuse.
            If oBcn._cnn.State = 0 Then
                oBcn._cnn.Open()
            End If
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns the Nombre of the first empresa linked to the given machine id, or "" when the join
    ''' yields no row.
    ''' </summary>
    Public Function datosEmpresa(ByVal maquina As String) As String
        Dim da As SqlCeDataAdapter
        Dim dt As DataTable
        Dim resp As String = ""
        dt = New DataTable
        _query = "select Nombre FROM empresa em inner join empresa_maquinas maq on em.IDEmpresa=maq.IDEmpresa where IDMaquina=@maquina"
        da = New SqlCeDataAdapter(_query, oBcn._cnn)
        da.SelectCommand.Parameters.AddWithValue("@maquina", If(maquina, ""))
        da.Fill(dt)
        If dt.Rows.Count > 0 Then
            ' The cell is converted implicitly to String. A DBNull Nombre would raise a cast
            ' exception instead of returning "".
            resp = dt.Rows(0)("Nombre")
        End If
        Return resp
    End Function
    Public Function listarPerfiles() As DataTable
        Dim da As SqlCeDataAdapter
        Dim dt As New DataTable
        _query = " select *  from perfiles"
        da = New SqlCeDataAdapter(_query, oBcn._cnn)
        da.Fill(dt)
        Return dt
    End Function
    Public Function listarTiendas2() As DataTable
        Dim da As SqlCeDataAdapter
        Dim dt As New DataTable
        _query = " select 0 as IDTienda,'Todos' as NombreTienda union all select IDTienda,NombreTienda from tiendas"
        da = New SqlCeDataAdapter(_query, oBcn._cnn)
        da.Fill(dt)
        Return dt
    End Function
    Public Function CpuId() As String
        Dim computer As String = "."
        ' Late-bound WMI access through the winmgmts moniker. "." targets the local machine, so
        ' this needs Option Strict Off and the Windows WMI service.
        Dim wmi As Object = GetObject("winmgmts:{impersonationLevel=impersonate}!\\" & computer & "\root\cimv2")
        Dim info As Object = wmi.ExecQuery("Select * from Win32_Processor")
        Dim cpuIds As String = ""
        ' Each processor's ProcessorId is appended with a leading ", ". Two processors A and B
        ' give ", A, B".
        For Each i In info
            cpuIds = cpuIds & ", " & i.ProcessorId
        Next
        ' Strips the first two characters, the leading separator, so ", A, B" becomes "A, B". With
        ' no processors the string stays empty and is returned as "".
        If cpuIds.Length > 0 Then cpuIds = cpuIds.Substring(2)
        CpuId = cpuIds
    End Function
    ''' <summary>
    ''' No return type is declared, so the function returns Object. It takes whichever adapter
    ''' GetAllNetworkInterfaces lists first and gives its address as hex digits without separators.
    ''' An empty adapter list would raise an index exception.
    ''' </summary>
    Public Function getMacAddress()
        Dim nics() As NetworkInterface = NetworkInterface.GetAllNetworkInterfaces()
        Return nics(0).GetPhysicalAddress.ToString
    End Function
    ''' <summary>
    ''' Uses a full read of usuarios as a connectivity and schema probe. Any exception, such as a
    ''' missing file or a missing table, yields False and leaves the text in message.
    ''' </summary>
    Public Function baseActiva() As Boolean
        Dim dt As New DataTable
        _query = "select * FROM usuarios "
        Try
            Dim da As SqlCeDataAdapter
            da = New SqlCeDataAdapter(_query, oBcn._cnn)
            da.Fill(dt)
            Return True
        Catch ex As Exception
            message = ex.Message
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Builds the WHERE clause from whichever filters are non-empty, then binds only the parameters
    ''' whose placeholders were actually emitted. This keeps the SQL text and the parameter list in
    ''' step.
    ''' </summary>
    Public Function listarCierres(ByVal usuario As String, ByVal fechaDesde As String, ByVal fechaHasta As String) As DataTable
        Dim da As SqlCeDataAdapter
        Dim dt As New DataTable
        Dim where As String = "where"
        ' The user filter is tested first, so it never needs a leading "and".
        If usuario <> "" Then
            where = where & "  usu.Cuenta=@usuario"
        End If
        If fechaDesde <> "" Then
            ' Comparing against the bare "where" detects whether any condition has been added yet.
            ' For example, usuario "" with a fechaDesde gives "where  Fecha
            ' >=convert(datetime,@fechaDesde)" without an "and".
            If where = "where" Then
                where = where & "  Fecha >=convert(datetime,@fechaDesde)"
            Else
                where = where & " and Fecha >=convert(datetime,@fechaDesde)"
            End If
        End If
        If fechaHasta <> "" Then
            If where = "where" Then
                where = where & " Fecha <=convert(datetime,@fechaHasta)"
            Else
                where = where & " and Fecha <=convert(datetime,@fechaHasta)"
            End If
        End If
        ' With no filters at all, the dangling keyword is dropped so the query has no WHERE
        ' clause.
        If where = "where" Then
            where = ""
        End If


        ' Sorting by Codigo descending keeps all rows of one cash session together, newest session
        ' codes first.
        _query = " SELECT Codigo,Operacion,Descripcion,Total,usu.Nombre,Fecha FROM caja_usuario caj  inner join usuarios usu on(caj.IDUsuario=usu.IDUsuario)  " & where & " Order BY Codigo desc, IDCajaUsuario,Fecha DESC"
        da = New SqlCeDataAdapter(_query, oBcn._cnn)
        If usuario <> "" Then
            da.SelectCommand.Parameters.AddWithValue("@usuario", usuario)
        End If
        If fechaDesde <> "" Then
            ' Appending 00:00:00 to the start date and 23:59:59 to the end date makes both bounds
            ' cover whole days. For example, the same date for both returns that entire day.
            da.SelectCommand.Parameters.AddWithValue("@fechaDesde", fechaDesde & " 00:00:00")
        End If
        If fechaHasta <> "" Then
            da.SelectCommand.Parameters.AddWithValue("@fechaHasta", fechaHasta & " 23:59:59")
        End If
        da.Fill(dt)

        Return dt
    End Function
    Public Function listaCajaAbierta() As DataTable
        Dim da As SqlCeDataAdapter
        Dim dt As New DataTable
        ' The first half of the union sums operacion_prenda_pago amounts per payment method for
        ' the current session code and user, but only while that user's ABRIR row is still open.
        ' The second half lists every open caja_usuario row for the same code and user, such as
        ' ABRIR, INGRESO and RETIRO. The empty Comentario and null Fecha in the first half exist
        ' only to match the second half's column list.
        _query = "select mp.Nombre as [Item], sum(opp.Monto) as [Total],'' as [Comentario],null as [Fecha]  from operacion_prenda op inner join operacion_prenda_pago opp on(op.IDOperacion=opp.IDOperacion) inner join  caja_usuario scaj on (opp.CodigoCaja=scaj.Codigo ) inner join mediopago mp on opp.IDMedioPago=mp.IDMedioPago  where  opp.CodigoCaja= '" & CODIGOCAJAOPERACION & "' AND scaj.IDUsuario= " & IDUSUARIO & "  and  scaj.Abierto=1 and scaj.Operacion='ABRIR' group by opp.IDMedioPago,mp.Nombre  union all select  Operacion  as [Item],Total,Descripcion as [Comentario],Fecha FROM caja_usuario  where Abierto=1 and Codigo= '" & CODIGOCAJAOPERACION & "' AND IDUsuario= " & IDUSUARIO & ""
        da = New SqlCeDataAdapter(_query, oBcn._cnn)
        da.Fill(dt)
        Return dt
    End Function
    Public Function cajaAbierta() As DataTable
        Dim da As SqlCeDataAdapter
        Dim dt As New DataTable
        ' Finds the current user's open session by its ABRIR row with Abierto=1. An empty table
        ' means no session is open.
        _query = "select IDCajaUsuario,Codigo FROM caja_usuario where Operacion='ABRIR' AND IDUsuario=" & IDUSUARIO & " and Abierto=1"
        da = New SqlCeDataAdapter(_query, oBcn._cnn)
        da.Fill(dt)
        Return dt
    End Function
    Public Function getUltimoIDCajaOperacion() As Integer
        Dim da As SqlCeDataAdapter
        Dim dt As New DataTable
        ' Returns the highest IDCajaUsuario, or 0 when caja_usuario is empty.
        _query = "select top (1) IDCajaUsuario FROM caja_usuario order by IDCajaUsuario DESC "
        da = New SqlCeDataAdapter(_query, oBcn._cnn)
        da.Fill(dt)
        If dt.Rows.Count = 1 Then
            Return dt.Rows(0)("IDCajaUsuario")
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' fecha is pasted into the SQL as raw text, not bound. The default "getdate()" is evaluated by
    ''' the database, and any other value must already be a valid SQL expression or quoted literal.
    ''' An empty codigo falls back to CODIGOCAJAOPERACION.
    ''' </summary>
    Public Function abreCaja(Optional ByVal fecha As String = "getdate()", Optional ByVal codigo As String = "") As Boolean

        If codigo = "" Then
            codigo = CODIGOCAJAOPERACION
        End If

        ' The new row is the session's ABRIR marker, with Total 0 and Abierto=1. cajaAbierta and
        ' listaCajaAbierta look for this row.
        _query = "insert into caja_usuario(Operacion,Descripcion,IDUsuario,Total,Abierto,Codigo,Fecha) values('ABRIR','abre caja'," & IDUSUARIO & ",0,1,@codigo," & fecha & ")"

        Dim cmd As New SqlCeCommand(_query, oBcn._cnn)
        cmd.Parameters.AddWithValue("@codigo", If(codigo, ""))
        Try
            If oBcn._cnn.State = 0 Then
                oBcn._cnn.Open()
            End If
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Closing runs in three stages. First, a closed subtotal row is inserted for each
    ''' payment-method line. Next, a CERRAR row is inserted with the caller's total. Finally, if
    ''' CERRAR succeeded, every row with the session code is marked closed.
    ''' </summary>
    Public Function cierraCaja(ByVal total As Double, ByVal ventas As Integer, ByVal anotacion As String, Optional ByVal fecha As String = "getdate()", Optional ByVal codigo As String = "") As Boolean
        If codigo = "" Then
            codigo = CODIGOCAJAOPERACION
        End If
        Dim cmd As SqlCeCommand

        ' Must run before any insert or the Abierto reset, because listaCajaAbierta reads only
        ' rows still marked Abierto=1.
        Dim listacajas As DataTable = listaCajaAbierta()
        Dim resp As Boolean
        Dim respActualiza As Boolean
        Dim respSubtotales As Boolean = True
        For Each rowcaja As DataRow In listacajas.Rows
            ' ABRIR, INGRESO and RETIRO rows already exist in caja_usuario. Only the
            ' per-payment-method subtotals and any other items are copied as new rows with
            ' Abierto=0.
            If rowcaja("Item") <> "ABRIR" And rowcaja("Item") <> "INGRESO" And rowcaja("Item") <> "RETIRO" Then
                ' codigo and fecha are concatenated into the SQL text here, unlike abreCaja, which
                ' binds codigo as a parameter.
                _query = "insert into caja_usuario(Operacion,Descripcion,Total,IDUsuario,Codigo,Abierto,Fecha) values(@item,'',@total," & IDUSUARIO & "," & codigo & ",0," & fecha & ")"
                cmd = New SqlCeCommand(_query, oBcn._cnn)
                cmd.Parameters.AddWithValue("@item", rowcaja("Item"))
                cmd.Parameters.AddWithValue("@total", rowcaja("Total"))
                Try
                    If oBcn._cnn.State = 0 Then
                        oBcn._cnn.Open()
                    End If
                    cmd.ExecuteNonQuery()
                    resp = True
                Catch ex As Exception
                    resp = False
                    ' A single failed subtotal insert makes the overall result False, but the loop
                    ' continues and the session is still closed.
                    respSubtotales = False
                End Try
            End If
        Next
        ' The CERRAR row stores the total supplied by the caller. It is not recomputed from the
        ' subtotals inserted above.
        _query = "insert into caja_usuario(Operacion,Descripcion,Total,IDUsuario,Codigo,Abierto,Fecha) values('CERRAR',@anotacion,@total," & IDUSUARIO & "," & codigo & ",0," & fecha & ")"
        cmd = New SqlCeCommand(_query, oBcn._cnn)
        cmd.Parameters.AddWithValue("@anotacion", If(anotacion, ""))
        cmd.Parameters.AddWithValue("@total", total)
        Try
            If oBcn._cnn.State = 0 Then
                oBcn._cnn.Open()
            End If
            cmd.ExecuteNonQuery()
            resp = True
        Catch ex As Exception
            resp = False
        End Try
        ' The reset runs only when the CERRAR insert succeeded. It filters on Codigo alone, so
        ' every row carrying that code is set to Abierto=0, whichever user owns it.
        If resp Then
            _query = "update  caja_usuario set Abierto=0 where Codigo=@codigo "
            cmd = New SqlCeCommand(_query, oBcn._cnn)
            cmd.Parameters.AddWithValue("@codigo", If(codigo, ""))
            Try
                If oBcn._cnn.State = 0 Then
                    oBcn._cnn.Open()
                End If
                cmd.ExecuteNonQuery()
                respActualiza = True
            Catch ex As Exception
                respActualiza = False
            End Try
        End If
        ' respActualiza starts as False. A failed CERRAR insert or a failed reset therefore both
        ' return False, as does any failed subtotal.
        Return respActualiza And respSubtotales
    End Function
    Public Function ingresaDineroCaja(ByVal dinero As Double, ByVal anotacion As String) As Boolean
        ' The amount goes through dosDecimales and is inserted as a quoted string. The row stays
        ' Abierto=1, so listaCajaAbierta shows it until the session is closed.
        Dim newdinero As String = dosDecimales(dinero)
        _query = "insert into caja_usuario(Operacion,Descripcion,Total,IDUsuario,Codigo,Abierto,Fecha) values('INGRESO',@anotacion,'" & newdinero & "'," & IDUSUARIO & "," & CODIGOCAJAOPERACION & ",1,getdate())"
        Dim cmd As New SqlCeCommand(_query, oBcn._cnn)
        cmd.Parameters.AddWithValue("@anotacion", If(anotacion, ""))
        Try
            If oBcn._cnn.State = 0 Then
                oBcn._cnn.Open()
            End If
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' FormatNumber rounds to two decimals and returns culture-formatted text, which is converted
    ''' back to Double. ToString then uses the current culture's decimal mark, and any comma is
    ''' replaced with a dot. For example, 1234.567 becomes "1234.57" under both comma and dot
    ''' cultures. Whole amounts such as 5 come back as "5", without trailing zeros.
    ''' </summary>
    Public Function dosDecimales(ByVal numero As Double) As String
        Dim dob As Double = FormatNumber(numero, 2)
        Return dob.ToString.Replace(",", ".")
    End Function
    Public Function retiraDineroCaja(ByVal dinero As Double, ByVal anotacion As String) As Boolean
        Dim newdinero As String = dosDecimales(dinero)
        ' Same as ingresaDineroCaja but tagged RETIRO. The amount is stored exactly as passed,
        ' with no sign change applied here.
        _query = "insert into caja_usuario(Operacion,Descripcion,Total,IDUsuario,Codigo,Abierto,Fecha) values('RETIRO',@anotacion,'" & newdinero & "'," & IDUSUARIO & "," & CODIGOCAJAOPERACION & ",1,getdate())"
        Dim cmd As New SqlCeCommand(_query, oBcn._cnn)
        cmd.Parameters.AddWithValue("@anotacion", If(anotacion, ""))
        Try
            If oBcn._cnn.State = 0 Then
                oBcn._cnn.Open()
            End If
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Function listaMonedas() As DataTable
        Dim da As SqlCeDataAdapter
        Dim dt As New DataTable
        _query = "select IDMoneda,Nombre from monedas "
        da = New SqlCeDataAdapter(_query, oBcn._cnn)
        da.Fill(dt)
        Return dt
    End Function
    Public Function updateEmpresa(ByVal nombre As String, ByVal rut As String, ByVal giro As String, ByVal direccion As String, ByVal ciudad As String, ByVal telefono As String, ByVal email As String, ByVal milogo As String, ByVal terminos As String) As Boolean
        ' Always targets the empresa row with IDEmpresa=1. listarEmpresa reads the same row.
        _query = "UPDATE empresa set Nombre=@nombre,Rut=@rut,Giro=@giro,Direccion=@direccion ,Ciudad=@ciudad,Telefono=@telefono,Email=@email,Logo=@logo,condiciones=@terminos where IDEmpresa=1"
        Dim cmd As New SqlCeCommand(_query, oBcn._cnn)
        cmd.Parameters.AddWithValue("@nombre", If(nombre, ""))
        cmd.Parameters.AddWithValue("@rut", If(rut, ""))
        cmd.Parameters.AddWithValue("@giro", If(giro, ""))
        cmd.Parameters.AddWithValue("@direccion", If(direccion, ""))
        cmd.Parameters.AddWithValue("@ciudad", If(ciudad, ""))
        cmd.Parameters.AddWithValue("@telefono", If(telefono, ""))
        cmd.Parameters.AddWithValue("@email", If(email, ""))
        ' Logo and condiciones are declared NText explicitly rather than letting AddWithValue
        ' infer a length-limited nvarchar type, so long values such as an encoded logo fit.
        cmd.Parameters.Add("@logo", SqlDbType.NText).Value = If(milogo, "")
        cmd.Parameters.Add("@terminos", SqlDbType.NText).Value = If(terminos, "")
        Try
            If oBcn._cnn.State = 0 Then
                oBcn._cnn.Open()
            End If
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Function listarEmpresa() As DataTable
        Dim da As SqlCeDataAdapter
        Dim dt As New DataTable
        ' Also returns RutRemote, which updateEmpresa never writes.
        _query = " select Nombre,Rut,Giro,Direccion,Ciudad,Telefono,RutRemote,condiciones,Email,Logo  from empresa where IDEmpresa=1"
        da = New SqlCeDataAdapter(_query, oBcn._cnn)
        da.Fill(dt)
        Return dt
    End Function
    Public Function existeColumna(ByVal tabla As String, ByVal columna As String) As Boolean
        Dim da As SqlCeDataAdapter
        Dim dt As New DataTable
        ' Any matching row in information_schema.columns means the column exists. Table and column
        ' names are bound as parameters.
        _query = "SELECT *  FROM information_schema.columns  WHERE  Table_Name = @tabla AND Column_Name = @columna "
        da = New SqlCeDataAdapter(_query, oBcn._cnn)
        da.SelectCommand.Parameters.AddWithValue("@tabla", If(tabla, ""))
        da.SelectCommand.Parameters.AddWithValue("@columna", If(columna, ""))
        da.Fill(dt)
        If dt.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Function obtieneTipoColumna(ByVal tabla As String, ByVal columna As String) As String
        Dim da As SqlCeDataAdapter
        Dim dt As New DataTable
        _query = "SELECT *  FROM information_schema.columns  WHERE  Table_Name = @tabla AND Column_Name = @columna "
        da = New SqlCeDataAdapter(_query, oBcn._cnn)
        da.SelectCommand.Parameters.AddWithValue("@tabla", If(tabla, ""))
        da.SelectCommand.Parameters.AddWithValue("@columna", If(columna, ""))
        da.Fill(dt)
        If dt.Rows.Count > 0 Then
            ' Returns the DATA_TYPE text of the first match, or "" when the column is absent. This
            ' lets callers check the type before altering the column.
            Return dt.Rows(0)("DATA_TYPE")
        Else
            Return ""
        End If

    End Function
    Public Function existeTabla(ByVal tabla As String) As Boolean
        Dim da As SqlCeDataAdapter
        Dim dt As New DataTable
        _query = "SELECT *  FROM information_schema.tables where TABLE_NAME= @tabla "
        da = New SqlCeDataAdapter(_query, oBcn._cnn)
        da.SelectCommand.Parameters.AddWithValue("@tabla", If(tabla, ""))
        da.Fill(dt)
        If dt.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Adds a column with a default value. The table name is bracketed, while the column name and
    ''' type are inserted exactly as given.
    ''' </summary>
    Public Function agregaColumna(ByVal tabla As String, ByVal columna As String, ByVal tipo As String, ByVal defecto As String) As Boolean
        ' A literal default gives a NOT NULL column. For example, defecto "0" produces " NOT NULL
        ' DEFAULT '0'".
        Dim def As String = " NOT NULL DEFAULT '" & defecto & "'"
        ' Only the exact uppercase text "NULL" switches to a nullable column with " DEFAULT NULL".
        ' A lowercase "null" would become the quoted string 'null'.
        If defecto = "NULL" Then
            def = " DEFAULT " & defecto
        End If

        _query = "ALTER TABLE [" & tabla & "] ADD " & columna & " " & tipo & "  " & def
        Dim cmd As New SqlCeCommand(_query, oBcn._cnn)
        Try
            If oBcn._cnn.State = 0 Then
                oBcn._cnn.Open()
            End If
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Runs any non-query statement on the shared connection. Every exception is swallowed into a
    ''' False result, so callers that ignore the return value never see failures.
    ''' </summary>
    Public Function ejecutaQuery(ByVal query As String) As Boolean
        Dim cmd As New SqlCeCommand(query, oBcn._cnn)
        Try
            If oBcn._cnn.State = 0 Then
                oBcn._cnn.Open()
            End If
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Function eliminaCierre(ByVal codigocierre As Integer) As Boolean
        ' Deletes every caja_usuario row with this code, covering the ABRIR, movement, subtotal
        ' and CERRAR rows of that session.
        _query = "delete from caja_usuario where Codigo='" & codigocierre & "'"
        Dim cmd As New SqlCeCommand(_query, oBcn._cnn)
        Try
            If oBcn._cnn.State = 0 Then
                oBcn._cnn.Open()
            End If
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Runs limpiaOperaciones first, then empties the productos, categoria_producto, clientes and
    ''' operarios tables, resetting each identity seed to 1. It then re-creates a generic client
    ''' with id 1.
    ''' </summary>
    Public Function limpiaBase() As Boolean
        Try
            limpiaOperaciones()
            ' ejecutaQuery never throws, and its result is ignored here. A failed delete or reseed
            ' does not stop the sequence and does not change the True result.
            ejecutaQuery("delete from productos")
            ejecutaQuery("ALTER TABLE productos ALTER COLUMN IDProducto IDENTITY (1, 1)")
            ejecutaQuery("delete from categoria_producto")
            ejecutaQuery("ALTER TABLE categoria_producto ALTER COLUMN IDCategoria IDENTITY (1, 1)")
            ejecutaQuery("delete from clientes")
            ejecutaQuery("ALTER TABLE clientes ALTER COLUMN IDCliente IDENTITY (1, 1)")
            ejecutaQuery("delete from operarios")
            ejecutaQuery("ALTER TABLE operarios ALTER COLUMN IDOperario IDENTITY (1, 1)")

            ' Restores one client row after the reset. obj is passed both as the instance and as
            ' the argument to insertarCliente.
            Dim obj As New clsClientes
            obj.id = 1
            obj.run = "0-0"
            obj.nombre = "Genérico"
            obj.ciudad = ""
            obj.telefono = 0
            obj.insertarCliente(obj)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Empties the operation-related tables and resets their identity seeds with the SQL Server
    ''' Compact ALTER COLUMN IDENTITY syntax. It returns True even when individual statements fail
    ''' inside ejecutaQuery.
    ''' </summary>
    Public Function limpiaOperaciones() As Boolean
        Try
            ejecutaQuery("delete from operacion_prenda_pago")
            ejecutaQuery("ALTER TABLE operacion_prenda_pago ALTER COLUMN ID IDENTITY (1, 1)")
            ejecutaQuery("delete from operario_categoria")
            ejecutaQuery("ALTER TABLE operario_categoria ALTER COLUMN IDOpCategoria IDENTITY (1, 1)")
            ejecutaQuery("delete from operario_categoria_bono")
            ejecutaQuery("ALTER TABLE operario_categoria_bono ALTER COLUMN IDOpCategoriaBono IDENTITY (1, 1)")
            ejecutaQuery("delete from trabajos_asignacion")
            ejecutaQuery("ALTER TABLE trabajos_asignacion ALTER COLUMN ID IDENTITY (1, 1)")
            ejecutaQuery("delete from casillero_operacion")
            ejecutaQuery("ALTER TABLE casillero_operacion ALTER COLUMN ID IDENTITY (1, 1)")
            ejecutaQuery("delete from grupo_comentario")
            ejecutaQuery("ALTER TABLE grupo_comentario ALTER COLUMN ID IDENTITY (1, 1)")
            ' operacion_prenda_detalle is deleted before operacion_prenda and gets no identity
            ' reseed.
            ejecutaQuery("delete from operacion_prenda_detalle  ")
            ejecutaQuery("delete from operacion_prenda")
            ejecutaQuery("ALTER TABLE operacion_prenda ALTER COLUMN IDOperacion IDENTITY (1, 1)")
            ejecutaQuery("delete from caja_usuario")
            ejecutaQuery("ALTER TABLE caja_usuario ALTER COLUMN IDCajaUsuario IDENTITY (1, 1)")

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Function ingresaConf(ByVal idConf As Integer, ByVal name As String) As Boolean
        ' Seeds a configuracion row with an explicit id, Param2 '' and Param3 '0'. The name is
        ' stored with a leading space added below.
        _query = "insert into configuracion(IDConfiguracion,Param1,Param2,Param3) values( " & idConf & ",@name,'','0')"
        Dim cmd As New SqlCeCommand(_query, oBcn._cnn)
        cmd.Parameters.AddWithValue("@name", " " & name)
        Try
            If oBcn._cnn.State = 0 Then
                oBcn._cnn.Open()
            End If
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Function existeConf(ByVal idConf As Integer) As Boolean
        Dim da As SqlCeDataAdapter
        Dim dt As New DataTable
        _query = "select * FROM configuracion where  IDConfiguracion=" & idConf
        da = New SqlCeDataAdapter(_query, oBcn._cnn)
        da.Fill(dt)
        ' Returns True only for exactly one matching row. For zero or several rows the function
        ' ends without a Return and yields the default False.
        If dt.Rows.Count = 1 Then
            Return True
        End If
    End Function
    Public Function ingresaEstadoOperacion(ByVal id As Integer, ByVal name As String) As Boolean
        ' The id is written explicitly into IDEstado, and the name is stored with a leading space
        ' prepended.
        _query = "insert into estados_operacion(IDEstado,Nombre) values( " & id & ",@name)"
        Dim cmd As New SqlCeCommand(_query, oBcn._cnn)
        cmd.Parameters.AddWithValue("@name", " " & name)
        Try
            If oBcn._cnn.State = 0 Then
                oBcn._cnn.Open()
            End If
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Function existeEstadoOperacion(ByVal id As Integer) As Boolean
        Dim da As SqlCeDataAdapter
        Dim dt As New DataTable
        _query = "select * FROM estados_operacion where  IDEstado=" & id
        da = New SqlCeDataAdapter(_query, oBcn._cnn)
        da.Fill(dt)
        ' As with existeConf, only exactly one row gives True, and anything else falls through to
        ' False.
        If dt.Rows.Count = 1 Then
            Return True
        End If
    End Function
    Public Function listarEstadosOperacion() As DataTable
        Dim da As SqlCeDataAdapter
        Dim dt As New DataTable
        _query = "select IDEstado,Nombre FROM estados_operacion order by IDEstado"
        da = New SqlCeDataAdapter(_query, oBcn._cnn)
        da.Fill(dt)
        Return dt
    End Function
    Public Function desactivaIdentity(ByVal table As String) As Boolean
        Try
            ' Turns IDENTITY_INSERT on so that inserts may supply explicit identity values.
            ' ejecutaQuery leaves the connection open, so the session setting persists for later
            ' commands on oBcn until activaIdentity turns it off.
            Return ejecutaQuery("SET IDENTITY_INSERT [" & table & "] ON; ")
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Function activaIdentity(ByVal table As String) As Boolean
        Try
            ' Turns IDENTITY_INSERT off again for the table. The Try adds nothing, because
            ' ejecutaQuery already catches every exception.
            Return ejecutaQuery("SET IDENTITY_INSERT [" & table & "]  OFF; ")
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Sub enviaEmailEstadoOrden(ByVal estadoorden As String, ByVal idoperacion As String)
        Dim obj As New clsOrdenes
        ' Only the states "Listo" and "Rechazado" produce an email or a message. Any other state
        ' returns silently.
        If estadoorden = "Listo" Or estadoorden = "Rechazado" Then

            Dim email As String = ""
            Dim nombre As String = ""
            Dim titulo As String = ""

            Dim ctn As String = ""
            Dim califica As String
            Dim dtCliente As New DataTable
            dtCliente = obj.getClienteByOperacion(idoperacion)
            If dtCliente.Rows.Count > 0 Then
                ' Takes the email and name from the first client row for the operation. With no
                ' row, both stay "" and the no-email warning below is shown.
                email = dtCliente.Rows(0)("Email")
                nombre = dtCliente.Rows(0)("Nombre")
            End If
            If email <> "" Then
                Dim despedida As String = "Contáctate con nosotros respondiendo este correo o directamente <a href='https://api.whatsapp.com/send?phone=" + ModuleGeneral.WSPUSER + "'>aquí</a>"
                ctn = ctn & "Hola " & nombre & ",<br>La orden de trabajo N° " & idoperacion & ","
                ' For "Listo" the contact link in despedida is cleared. For the other state it
                ' stays, so the customer can reply about the observations.
                If estadoorden = "Listo" Then
                    ctn = ctn & " se encuentra lista para retirar.<br>Que tengas un buen día!!"
                    despedida = ""
                    califica = ""
                    titulo = " lista"
                Else
                    ctn = ctn & " se encuentra con observaciones "
                    califica = ""
                    titulo = " con observaciones"
                End If


                ' Val turns a non-numeric PORTEMAIL into 0. Both outcomes are reported to the user
                ' through a message box.
                If sendEmail(ModuleGeneral.SERVERSMPT, Val(ModuleGeneral.PORTEMAIL), ModuleGeneral.ENCRIPTEMAIL, ModuleGeneral.EMAILUSER, ModuleGeneral.CONTRAUSER, "Notificación orden" & titulo, "", email, ctn, despedida, califica, "") = True Then
                    MessageBox.Show("Guardado y envio de email correcto")
                Else
                    MessageBox.Show("Guardado pero no se pudo enviar email, verifique conexion a internet y email ", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            Else
                MessageBox.Show("Cliente " & nombre & " no tiene email configurado, solo se ha guardado, mas no se ha enviado email ", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Builds the HTML body, either from the template or from mensaje when the subject is exactly
    ''' "Prueba email". It then posts the SMTP settings and message to the service at
    ''' My.Settings.UrlEmail and returns True only when that service answers with code 201.
    ''' </summary>
    Public Function sendEmail(ByVal server As String, ByVal port As Integer, ByVal encrip As String, ByVal us As String, ByVal pass As String, ByVal asunto As String, ByVal mensaje As String, ByVal para As String, ByVal contenido As String, ByVal despedida As String, ByVal califica As String, ByVal filebase64 As String) As Boolean
        Try
            Dim myMailAddress As New System.Net.Mail.MailAddress(us)
            Dim myMailAddressTo As New System.Net.Mail.MailAddress(para)
            Dim mailMsg As New System.Net.Mail.MailMessage(myMailAddress, myMailAddressTo)
            Dim datain As String
            If asunto <> "Prueba email" Then
                datain = templateEmail()
            Else
                datain = mensaje
            End If

            ' templateEmail returns "" rather than Nothing when the file is missing. This check
            ' therefore stops only a Nothing mensaje in test mode, and an empty template is still
            ' sent.
            If Not IsNothing(datain) Then
                If asunto <> "Prueba email" Then
                    ' Fills the template placeholders. {titulo} is always replaced with an empty
                    ' string, and {final} gets a fixed closing text.
                    datain = datain.Replace("{titulo}", "")
                    datain = datain.Replace("{contenido}", contenido)
                    datain = datain.Replace("{despedida}", despedida)
                    datain = datain.Replace("{califica}", califica)
                    datain = datain.Replace("{final}", "LAVANDERIA MODELO")
                End If
                Dim request As WebRequest = WebRequest.Create(New Uri(My.Settings.UrlEmail))
                ' The JSON is assembled by hand, so the key names must match what the receiving
                ' service reads. The port is sent as a quoted string. The HTML body is
                ' base64-encoded so it needs no JSON escaping, and filebase64 is inserted
                ' unescaped, so it must already be base64 or empty.
                Dim data As String = "{""smtp_host"":" & JsonHelper.JsonSerializer(server) & ",""smpt_port"":""" & port & """,""smtp_user"":" & JsonHelper.JsonSerializer(us) & ",""smtp_pass"":" & JsonHelper.JsonSerializer(pass) & ",""name_from"":" & JsonHelper.JsonSerializer(ModuleGeneral.NOMBRENEGOCIO) & ",""temp_email"":""" & EncodeStrToBase64(datain) & """,""email_to"":" & JsonHelper.JsonSerializer(para) & ",""subject"":" & JsonHelper.JsonSerializer(asunto) & ",""file_b64"":""" & filebase64 & """}"
                ' The whole payload is base64-encoded a second time and wrapped as the single
                ' "data" field.
                Dim uri_b64 As String = EncodeStrToBase64(data)
                Dim dataJson As String = "{""data"":""" & uri_b64 & """}"
                Dim byteArray As Byte() = Encoding.UTF8.GetBytes(dataJson)
                request.Credentials = CredentialCache.DefaultCredentials
                CType(request, HttpWebRequest).UserAgent = ".NET Framework Example Client"
                request.Method = "POST"
                request.ContentType = "application/json"
                ' ContentLength must be the UTF-8 byte count, not the character count, which is
                ' why the bytes are computed first.
                request.ContentLength = byteArray.Length
                Dim dataStream As Stream = request.GetRequestStream()
                dataStream.Write(byteArray, 0, byteArray.Length)
                dataStream.Close()
                Try
                    Dim responseData As String
                    Dim response As WebResponse = request.GetResponse
                    Dim reader As New StreamReader(response.GetResponseStream())
                    responseData = reader.ReadToEnd
                    response.Close()
                    Dim respuesta As NResponse = JsonHelper.JsonDeserialize(Of NResponse)(responseData)

                    mensaje = respuesta.message
                    ' Any other code is treated as failure, and the service's own message is shown
                    ' to the user.
                    If respuesta.code = 201 Then
                        Return True
                    Else
                        MessageBox.Show(respuesta.message, "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return False
                    End If
                Catch ex As Exception
                    MessageBox.Show("Revise su red", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
        Return False
    End Function
    Public Shared Function DecodeBase64ToString(ByVal valor As String) As String
        ' Reverses EncodeStrToBase64. Input that is not valid base64 makes
        ' Convert.FromBase64String throw.
        Dim todecode_byte As Byte() = Convert.FromBase64String(valor)
        Return System.Text.Encoding.UTF8.GetString(todecode_byte)
    End Function

    Public Shared Function EncodeStrToBase64(ByVal valor As String) As String
        ' Encodes the text as UTF-8 before base64, so accented characters survive the round trip
        ' through DecodeBase64ToString.
        Dim toencode As Byte() = System.Text.Encoding.UTF8.GetBytes(valor)
        Return Convert.ToBase64String(toencode)
    End Function

    Private Function templateEmail() As String
        Dim strContent = ""
        ' The path is relative to the current working directory, not the executable's folder. A
        ' different working directory makes the template appear missing.
        Dim Path = Directory.GetCurrentDirectory() + "\Resources\templateEmail.vm"
        If File.Exists(Path) Then
            Dim objReader As New StreamReader(Path)
            Do While objReader.Peek() <> -1
                ' Reading line by line appends vbNewLine after every line, including the last, so
                ' the result ends with a newline.
                strContent = strContent + objReader.ReadLine + vbNewLine
            Loop
            objReader.Close()
        Else
            ' When the file is missing, the user sees the searched directory and an empty string
            ' is returned.
            MessageBox.Show("File Does Not Exist " + Directory.GetCurrentDirectory())
        End If
        Return strContent
    End Function
    Public Function getEstadosCasillero() As DataTable
        Dim da As SqlCeDataAdapter
        Dim dt As New DataTable
        _query = "select ID,Codigo,Nombre FROM estado_casillero order by ID  "
        da = New SqlCeDataAdapter(_query, oBcn._cnn)
        da.Fill(dt)
        Return dt
    End Function
    Public Function getCasillerosMantenedor() As DataTable
        Dim da As SqlCeDataAdapter
        Dim dt As New DataTable
        _query = "select ID,Codigo,Nombre,Activo,IDCategoriaCasillero FROM casillero order by Codigo  "
        da = New SqlCeDataAdapter(_query, oBcn._cnn)
        da.Fill(dt)
        Return dt
    End Function
    Public Function getCasilleroxCodigo(ByVal codigo As String) As DataTable
        Dim da As SqlCeDataAdapter
        Dim dt As New DataTable
        _query = "select ID,Codigo,Nombre,Activo,IDCategoriaCasillero FROM casillero where Codigo=@codigo"
        da = New SqlCeDataAdapter(_query, oBcn._cnn)
        da.SelectCommand.Parameters.AddWithValue("@codigo", If(codigo, ""))
        da.Fill(dt)
        Return dt
    End Function
    Public Function getCasillerosEstado(ByVal idcatcas As Integer) As DataTable
        Dim da As SqlCeDataAdapter
        Dim dt As New DataTable
        ' The left join on active casillero_operacion rows (Estado=1) gives each active locker its
        ' current IDOperacion, or null when free. A locker linked to several active operations
        ' appears once per operation.
        _query = "select ca.ID,ca.Codigo,ca.Nombre,ec.Nombre as Estado,co.IDOperacion,ca.IDEstado FROM casillero  ca  inner join estado_casillero ec on ca.IDEstado=ec.ID    left join casillero_operacion co on ca.ID=co.IDCasillero and co.Estado=1 where ca.Activo=1 and ca.IDCategoriaCasillero=" & idcatcas & " order by Codigo"
        da = New SqlCeDataAdapter(_query, oBcn._cnn)
        da.Fill(dt)
        Return dt
    End Function
    Public Function getCategoriasCasillero() As DataTable
        Dim da As SqlCeDataAdapter
        Dim dt As New DataTable
        _query = "select ID,Codigo,Nombre from categoria_casillero where Activo=1 order by Nombre"
        da = New SqlCeDataAdapter(_query, oBcn._cnn)
        da.Fill(dt)
        Return dt
    End Function
    Public Function addCasillero(ByVal codigo As String, ByVal nombre As String, ByVal activo As Integer, ByVal catcasille As Integer) As Boolean
        ' New lockers always start with IDEstado '1', whatever the caller passes for activo.
        _query = "insert into casillero(IDEstado,Codigo,Nombre,Activo,IDCategoriaCasillero) values('1',@codigo,@nombre," & activo & "," & catcasille & ")"
        Dim cmd As New SqlCeCommand(_query, oBcn._cnn)
        cmd.Parameters.AddWithValue("@codigo", If(codigo, ""))
        cmd.Parameters.AddWithValue("@nombre", If(nombre, ""))
        Try
            If oBcn._cnn.State = 0 Then
                oBcn._cnn.Open()
            End If
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function
    Public Function updateCasillero(ByVal id As Integer, ByVal codigo As String, ByVal nombre As String, ByVal activo As Integer, ByVal catcasille As Integer) As Boolean
        ' Code and name are bound as parameters, while activo, category and id are Integers
        ' concatenated as numeric literals.
        _query = "update casillero set Codigo=@codigo,Nombre=@nombre,Activo=" & activo & ",IDCategoriaCasillero=" & catcasille & " where ID=" & id
        Dim cmd As New SqlCeCommand(_query, oBcn._cnn)
        cmd.Parameters.AddWithValue("@codigo", If(codigo, ""))
        cmd.Parameters.AddWithValue("@nombre", If(nombre, ""))
        Try
            If oBcn._cnn.State = 0 Then
                oBcn._cnn.Open()
            End If
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function
    Public Function cambiaEstadoCasillero(ByVal id As Integer, ByVal idestado As Integer) As Boolean
        _query = "update casillero set IDEstado=" & idestado & " where ID=" & id
        Dim cmd As New SqlCeCommand(_query, oBcn._cnn)
        Try
            If oBcn._cnn.State = 0 Then
                oBcn._cnn.Open()
            End If
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function
    Public Function addCasilleroOperacion(ByVal idcasillero As Integer, ByVal idoperacion As Integer) As Boolean
        ' Links a locker to an operation as active (Estado=1), recording the current user and the
        ' database time.
        _query = "insert into casillero_operacion(IDCasillero,IDOperacion,IDUsuario,Estado,FechaIngreso) values(" & idcasillero & "," & idoperacion & "," & IDUSUARIO & ",1,getdate())"
        Dim cmd As New SqlCeCommand(_query, oBcn._cnn)
        Try
            If oBcn._cnn.State = 0 Then
                oBcn._cnn.Open()
            End If
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Function cambiaEstadoCasilleroOperacion(ByVal idoperacion As Integer, ByVal idestado As Integer) As Boolean
        ' Updates every locker link of the operation at once. Setting a non-1 state removes them
        ' all from getCasillerosOperacion and from the active join in getCasillerosEstado.
        _query = "update casillero_operacion set Estado=" & idestado & " where IDOperacion=" & idoperacion
        Dim cmd As New SqlCeCommand(_query, oBcn._cnn)
        Try
            If oBcn._cnn.State = 0 Then
                oBcn._cnn.Open()
            End If
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Function getCasillerosOperacion(ByVal idoperacion As Integer) As DataTable
        Dim da As SqlCeDataAdapter
        Dim dt As New DataTable
        ' Lists only the lockers still actively linked to the operation. It returns an empty table
        ' when none are linked.
        _query = "select IDCasillero FROM casillero_operacion where Estado=1 and IDOperacion=@idoperacion"
        da = New SqlCeDataAdapter(_query, oBcn._cnn)
        da.SelectCommand.Parameters.AddWithValue("@idoperacion", idoperacion)
        da.Fill(dt)
        Return dt
    End Function
    Public Function ConvertFileToBase64(ByVal fileName As String) As String
        ' Reads the whole file into memory before encoding, so memory use grows with file size.
        Dim data As Byte() = System.IO.File.ReadAllBytes(fileName)
        Return Convert.ToBase64String(data)
    End Function

End Class
