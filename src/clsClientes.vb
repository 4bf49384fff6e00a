' Reads and writes rows of the clientes table in the SQL Server Compact database reached through
' the connection of a clsConexion that each instance creates. The lookup methods fill a DataTable
' through a SqlCeDataAdapter, mostly with one shared column list. The update, insert and delete
' methods run a SqlCeCommand, open the connection when it is closed, and report success as a
' Boolean. Update and insert read their values from another clsClientes passed in, whose six
' properties act as the client record, so one class serves both as the record and as the data
' access.
Imports System.Data.SqlServerCe
Public Class clsClientes
    ''' <summary>
    ''' Holds the SQL text of the most recent call; each method overwrites it before building its
    ''' command, so after a call it shows what that call ran.
    ''' </summary>
    Public _query As String = ""
    ''' <summary>
    ''' Each instance gets its own clsConexion, whose constructor may first move a pending temporary
    ''' database file into place before building the connection.
    ''' </summary>
    Public oBcn As clsConexion = New clsConexion()
    Public objGeneral As clsGeneral = New clsGeneral()

    ''' <summary>
    ''' Both filters are optional and combine with AND, and an empty string skips a filter, so
    ''' calling with no arguments returns every client. The name match is a case-insensitive
    ''' substring: nombre "ana" becomes the parameter "%ana%", so "Mariana" matches.
    ''' </summary>
    Public Function listarClientes(Optional run As String = "", Optional nombre As String = "") As DataTable
        Dim dt As DataTable = New DataTable()
        Dim quryPart As String = ""
        If run <> "" Then
            quryPart += " AND Rut=@run"
        End If
        If nombre <> "" Then
            quryPart += " AND lower(Nombre) like lower(@nombre)"
        End If
        ' The condition where 1=1 lets each filter start with AND without checking whether it
        ' comes first; with run "12" and no name, the text ends in "where 1=1  AND Rut=@run". The
        ' CASE expressions return '' instead of NULL for Rut (exposed as Identificacion), Ciudad
        ' and Direccion, while Nombre and Telefono pass through as stored.
        _query = "select IDCliente,case when Rut is null then '' else Rut end as Identificacion,Nombre,case when Ciudad is null then '' else Ciudad  end  as Ciudad,Telefono,case when Direccion is null then '' else Direccion end  as Direccion FROM clientes where 1=1 " + quryPart
        Dim da As SqlCeDataAdapter = New SqlCeDataAdapter(_query, oBcn._cnn)
        ' Parameters are added under the same conditions that appended their placeholders, which
        ' keeps the SQL text and the parameter list in step.
        If run <> "" Then
            da.SelectCommand.Parameters.AddWithValue("@run", run)
        End If
        If nombre <> "" Then
            da.SelectCommand.Parameters.AddWithValue("@nombre", "%" & nombre & "%")
        End If
        ' Fill opens the connection if it is closed and returns it to its previous state, so the
        ' read methods never open it themselves.
        da.Fill(dt)
        Return dt
    End Function

    ''' <summary>
    ''' Returns raw columns with no NULL replacement and no Rut, a shorter list than the other
    ''' queries.
    ''' </summary>
    Public Function listarcomboClientes() As DataTable
        Dim dt As DataTable = New DataTable()
        _query = "select IDCliente,Nombre,Ciudad,Telefono FROM clientes"
        Dim da As SqlCeDataAdapter = New SqlCeDataAdapter(_query, oBcn._cnn)
        da.Fill(dt)
        Return dt
    End Function

    Public Function buscaCliente(id As Integer) As DataTable
        Dim dt As DataTable = New DataTable()
        ' The id is an Integer, so the concatenated text can hold only digits and a sign. An id
        ' with no matching row yields an empty table.
        _query = "select IDCliente,case when Rut is null then '' else Rut end as Identificacion,Nombre,case when Ciudad is null then '' else Ciudad  end  as Ciudad,Telefono,case when Direccion is null then '' else Direccion end  as Direccion FROM clientes where IDCliente=" & id
        Dim da As SqlCeDataAdapter = New SqlCeDataAdapter(_query, oBcn._cnn)
        da.Fill(dt)
        Return dt
    End Function

    Public Function buscaClientexIdentifica(identifica As String) As DataTable
        Dim dt As DataTable = New DataTable()
        _query = "select IDCliente,case when Rut is null then '' else Rut end as Identificacion,Nombre,case when Ciudad is null then '' else Ciudad  end  as Ciudad,Telefono,case when Direccion is null then '' else Direccion end  as Direccion FROM clientes where Rut=@identifica"
        Dim da As SqlCeDataAdapter = New SqlCeDataAdapter(_query, oBcn._cnn)
        da.SelectCommand.Parameters.AddWithValue("@identifica", identifica)
        da.Fill(dt)
        Return dt
    End Function

    Public Function buscaClientexTelefono(telefono As String) As DataTable
        Dim dt As DataTable = New DataTable()
        _query = "select IDCliente,case when Rut is null then '' else Rut end as Identificacion,Nombre,case when Ciudad is null then '' else Ciudad  end  as Ciudad,Telefono,case when Direccion is null then '' else Direccion end  as Direccion FROM clientes where Telefono=@telefono"
        Dim da As SqlCeDataAdapter = New SqlCeDataAdapter(_query, oBcn._cnn)
        da.SelectCommand.Parameters.AddWithValue("@telefono", telefono)
        da.Fill(dt)
        Return dt
    End Function


    ''' <summary>
    ''' Matches the whole stored name exactly, unlike the partial, case-insensitive match in
    ''' listarClientes.
    ''' </summary>
    Public Function buscaClientexNombre(nombre As String) As DataTable
        Dim dt As DataTable = New DataTable()
        _query = "select IDCliente,case when Rut is null then '' else Rut end as Identificacion,Nombre,case when Ciudad is null then '' else Ciudad  end  as Ciudad,Telefono,case when Direccion is null then '' else Direccion end  as Direccion FROM clientes where Nombre=@nombre"
        Dim da As SqlCeDataAdapter = New SqlCeDataAdapter(_query, oBcn._cnn)
        da.SelectCommand.Parameters.AddWithValue("@nombre", nombre)
        da.Fill(dt)
        Return dt
    End Function

    Public Function buscaClientexTelefonoynombre(telefono As String, nombre As String) As DataTable
        Dim dt As DataTable = New DataTable()
        _query = "select IDCliente,case when Rut is null then '' else Rut end as Identificacion,Nombre,case when Ciudad is null then '' else Ciudad  end  as Ciudad,Telefono,case when Direccion is null then '' else Direccion end  as Direccion FROM clientes where Telefono=@telefono and Nombre=@nombre"
        Dim da As SqlCeDataAdapter = New SqlCeDataAdapter(_query, oBcn._cnn)
        da.SelectCommand.Parameters.AddWithValue("@telefono", telefono)
        da.SelectCommand.Parameters.AddWithValue("@nombre", nombre)
        da.Fill(dt)
        Return dt
    End Function
    ''' <summary>
    ''' objCliente carries the new values, and its id picks the row. Every property goes through
    ''' Convert.ToString, which turns an unset property into an empty string rather than NULL.
    ''' </summary>
    Public Function actualizarCliente(ByVal objCliente As clsClientes) As Boolean
        _query = "update clientes set Rut=@run, Nombre=@nombre,Ciudad=@ciudad,Telefono=@telefono,Direccion=@direccion where IDCliente=@id"
        Dim cmd As SqlCeCommand = New SqlCeCommand(_query, oBcn._cnn())
        cmd.Parameters.AddWithValue("@run", Convert.ToString(objCliente.run))
        cmd.Parameters.AddWithValue("@nombre", Convert.ToString(objCliente.nombre))
        cmd.Parameters.AddWithValue("@ciudad", Convert.ToString(objCliente.ciudad))
        cmd.Parameters.AddWithValue("@telefono", Convert.ToString(objCliente.telefono))
        cmd.Parameters.AddWithValue("@direccion", Convert.ToString(objCliente.direccion))
        cmd.Parameters.AddWithValue("@id", Convert.ToString(objCliente.id))
        ' ExecuteNonQuery needs an open connection, so it is opened here when closed and left open
        ' afterwards. True only means the statement ran: an id that matches no row still returns
        ' True, and any exception is swallowed into False.
        Try
            If oBcn._cnn().State = ConnectionState.Closed Then
                oBcn._cnn().Open()
            End If
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function insertarCliente(ByVal objCliente As clsClientes) As Boolean
        ' No IDCliente value is supplied; the other five columns come from objCliente, converted
        ' to strings as in actualizarCliente.
        _query = "insert into clientes (Rut,Nombre,Ciudad,Telefono,Direccion)values(@run,@nombre,@ciudad,@telefono,@direccion)"
        Dim cmd As SqlCeCommand = New SqlCeCommand(_query, oBcn._cnn())
        cmd.Parameters.AddWithValue("@run", Convert.ToString(objCliente.run))
        cmd.Parameters.AddWithValue("@nombre", Convert.ToString(objCliente.nombre))
        cmd.Parameters.AddWithValue("@ciudad", Convert.ToString(objCliente.ciudad))
        cmd.Parameters.AddWithValue("@telefono", Convert.ToString(objCliente.telefono))
        cmd.Parameters.AddWithValue("@direccion", Convert.ToString(objCliente.direccion))
        Try
            If oBcn._cnn().State = ConnectionState.Closed Then
                oBcn._cnn().Open()
            End If
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The id arrives as a string and is bound as such for the comparison with IDCliente. The same
    ''' open-if-closed and True/False reporting as actualizarCliente applies.
    ''' </summary>
    Public Function eliminarCliente(ByVal id As String) As Boolean
        _query = "delete from clientes  where IDCliente=@id"
        Dim cmd As SqlCeCommand = New SqlCeCommand(_query, oBcn._cnn())
        cmd.Parameters.AddWithValue("@id", id)
        Try
            If oBcn._cnn().State = ConnectionState.Closed Then
                oBcn._cnn().Open()
            End If
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The six properties below make an instance the data carrier for actualizarCliente and
    ''' insertarCliente. They are declared without a type, so they take and return Object while
    ''' storing into String fields.
    ''' </summary>
    Private _id As String
    Property id()
        Get
            Return _id
        End Get
        Set(value)
            _id = value
        End Set
    End Property
    Private _run As String
    Property run()
        Get
            Return _run
        End Get
        Set(value)
            _run = value
        End Set
    End Property
    Private _nombre As String
    Property nombre()
        Get
            Return _nombre
        End Get
        Set(value)
            _nombre = value
        End Set
    End Property
    Private _ciudad As String
    Property ciudad()
        Get
            Return _ciudad
        End Get
        Set(value)
            _ciudad = value
        End Set
    End Property
    Private _telefono As String
    Property telefono()
        Get
            Return _telefono
        End Get
        Set(value)
            _telefono = value
        End Set
    End Property
    Private _direccion As String
    Property direccion()
        Get
            Return _direccion
        End Get
        Set(value)
            _direccion = value
        End Set
    End Property

End Class
