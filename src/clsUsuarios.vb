Imports System.Data.SqlServerCe
''' <summary>
''' Serves both as a user record, through the fields and properties below, and as the data-access
''' object for the usuarios and empresa_maquinas tables, working through oBcn._cnn.
''' </summary>
Public Class clsUsuarios
    ''' <summary>
    ''' Overwritten by every query method, so it holds only the SQL built by the most recent call.
    ''' </summary>
    Public _query As String = ""
    ''' <summary>
    ''' Each instance has its own clsConexion; insert and update methods open its _cnn when it is
    ''' closed and leave it open afterwards.
    ''' </summary>
    Public oBcn As New clsConexion
    Private _cuenta As String, _password As String, _nombre As String, _idperfil As Integer
    Private _idusuario As Integer
    Private _activo As Integer
    Private _idcaja As Integer
    ''' <summary>
    ''' An empty cuenta returns every user; otherwise only rows with that exact account are
    ''' returned. Fill opens a closed connection itself and restores its state afterwards.
    ''' </summary>
    Function listarUsuarios(Optional ByVal cuenta As String = "") As DataTable
        Dim da As SqlCeDataAdapter, dt As New DataTable
        If (cuenta <> "") Then
            _query = " select usu.IDUsuario,IDPerfil, Nombre,Cuenta,Activo " & _
                                " from usuarios usu " & _
                                " where Cuenta=@cuenta"
        Else
            _query = " select usu.IDUsuario,IDPerfil, Nombre,Cuenta,Activo " & _
                                " from usuarios usu "
        End If
        da = New SqlCeDataAdapter(_query, oBcn._cnn)
        If (cuenta <> "") Then
            da.SelectCommand.Parameters.AddWithValue("@cuenta", cuenta)
        End If
        da.Fill(dt)
        Return dt
    End Function

    ''' <summary>
    ''' True only when a row matches both account and password and the first row's IDPerfil equals
    ''' 2; no match or any other profile gives False. A null login or password is sent as an empty
    ''' string.
    ''' </summary>
    Function validaAdmin(ByVal login As String, pass As String, idtienda As Integer) As Boolean
        Dim da As SqlCeDataAdapter, dt As New DataTable
        _query = "select IDPerfil as Perfil from usuarios where Cuenta=@login AND Cast(Password As nvarchar(255))=@pass"
        da = New SqlCeDataAdapter(_query, oBcn._cnn)
        da.SelectCommand.Parameters.AddWithValue("@login", If(login, ""))
        da.SelectCommand.Parameters.AddWithValue("@pass", If(pass, ""))
        da.Fill(dt)
        If (dt.Rows.Count > 0) Then
            If (dt.Rows(0).Item("Perfil") = 2) Then
                Return True
            End If
        End If
        Return False
    End Function
    ''' <summary>
    ''' Returns the user's Nombre for an active account with matching credentials, or an empty
    ''' string otherwise. On success it also stores IDUsuario and IDPerfil in this instance, so
    ''' callers read idusuario and idperfil after this call; on failure those fields keep their
    ''' earlier values.
    ''' </summary>
    Function validaLogin(ByVal login As String, pass As String) As String
        Dim da As SqlCeDataAdapter, dt As New DataTable
        _query = " select usu.IDUsuario,IDPerfil,Nombre from usuarios usu" & _
                    " where Activo=1 " & _
                    " AND Cuenta=@login AND Cast(Password As nvarchar(255))=@pass"
        da = New SqlCeDataAdapter(_query, oBcn._cnn)
        da.SelectCommand.Parameters.AddWithValue("@login", If(login, ""))
        da.SelectCommand.Parameters.AddWithValue("@pass", If(pass, ""))
        da.Fill(dt)
        Dim nombre As String = ""
        If (dt.Rows.Count > 0) Then
            nombre = dt.Rows(0).Item("Nombre")
            _idusuario = CInt(dt.Rows(0).Item("IDUsuario"))
            _idperfil = CInt(dt.Rows(0).Item("IDPerfil"))
        End If
        Return nombre
    End Function
    ''' <summary>
    ''' The caja number is delivered only through _idcaja, read via the idcaja property; the
    ''' returned string is always empty. When the machine is not registered, _idcaja keeps its
    ''' previous value.
    ''' </summary>
    Function obtieneNroCaja(idmaquina As String) As String
        Dim da As SqlCeDataAdapter, dt As New DataTable
        _query = "select empm.IDCaja " & _
                " from  empresa_maquinas empm " & _
                " where empm.IDMaquina=@idmaquina "
        da = New SqlCeDataAdapter(_query, oBcn._cnn)
        da.SelectCommand.Parameters.AddWithValue("@idmaquina", If(idmaquina, ""))
        da.Fill(dt)
        Dim nombre As String = ""
        If (dt.Rows.Count > 0) Then
            _idcaja = CInt(dt.Rows(0).Item("IDCaja"))
        End If
        Return nombre
    End Function

    Function listarPerfiles() As DataTable
        Dim da As SqlCeDataAdapter, dt As New DataTable
        _query = "select IDPerfil,Descripcion FROM Perfiles"
        da = New SqlCeDataAdapter(_query, oBcn._cnn)
        da.Fill(dt)
        Return dt
    End Function

    ''' <summary>
    ''' Counts the registered machines; returns 0 if the count row is somehow absent.
    ''' </summary>
    Function getCantidadMaquinas() As Integer
        Dim da As SqlCeDataAdapter, dt As New DataTable
        _query = "select count(*) as total from empresa_maquinas "
        da = New SqlCeDataAdapter(_query, oBcn._cnn)
        da.Fill(dt)
        Dim nro As Integer = 0
        If (dt.Rows.Count > 0) Then
            nro = CInt(dt.Rows(0).Item("total"))
        End If
        Return nro
    End Function

    ''' <summary>
    ''' Numbers the new caja as count plus one, so with 3 machines registered the new row gets
    ''' IDCaja 4; IDEmpresa is fixed at 1. Any exception from opening or executing returns False.
    ''' </summary>
    Function insertaNroCaja(idMachine As String) As Boolean
        Dim idcaja As Integer = getCantidadMaquinas() + 1
        ' The caja number is an Integer built here, so it is written into the SQL text, while the
        ' machine id goes in as a parameter.
        _query = "insert into empresa_maquinas (IDEmpresa,IDMaquina,IDCaja)values(1,@idmaquina, " & idcaja & ");"
        Dim cmd As SqlCeCommand = New SqlCeCommand(_query, oBcn._cnn)
        cmd.Parameters.AddWithValue("@idmaquina", If(idMachine, ""))
        Dim resp As Boolean
        Try
            If oBcn._cnn.State = ConnectionState.Closed Then
                oBcn._cnn.Open()
            End If

            cmd.ExecuteNonQuery()
            resp = True
        Catch ex As Exception
            resp = False
        End Try
        Return resp
    End Function

    ''' <summary>
    ''' Takes every value from objUsuario, not from this instance, and refuses with False when the
    ''' account already exists. Casting the string parameter to varbinary on insert pairs with the
    ''' nvarchar cast in validaLogin and validaAdmin, so the same text compares equal.
    ''' </summary>
    Function insertarUsuario(objUsuario As clsUsuarios) As Boolean

        If existeCuenta(objUsuario.cuenta) Then
            Return False
        End If

        _query = "insert into usuarios (IDPerfil,Nombre,Cuenta,Password,Activo)" & _
                "values(@idperfil,@nombre,@cuenta,Cast(@password As varbinary(255)),@activo);"
        Dim cmd As SqlCeCommand = New SqlCeCommand(_query, oBcn._cnn)
        cmd.Parameters.AddWithValue("@idperfil", objUsuario._idperfil)
        ' The untyped property is converted with CStr first so that a Nothing value falls back to
        ' an empty string.
        cmd.Parameters.AddWithValue("@nombre", If(CStr(objUsuario.nombre), ""))
        cmd.Parameters.AddWithValue("@cuenta", If(CStr(objUsuario.cuenta), ""))
        cmd.Parameters.AddWithValue("@password", If(objUsuario._password, ""))
        cmd.Parameters.AddWithValue("@activo", objUsuario._activo)
        Dim resp As Boolean
        Try
            If oBcn._cnn.State = ConnectionState.Closed Then
                oBcn._cnn.Open()
            End If

            cmd.ExecuteNonQuery()
            resp = True
        Catch ex As Exception
            Return False
        End Try
        Return resp
    End Function

    ''' <summary>
    ''' True as soon as any row has this account; a null account is looked up as an empty string.
    ''' </summary>
    Function existeCuenta(cuenta As String) As Boolean
        Dim da As SqlCeDataAdapter, dt As New DataTable
        _query = "select IDUsuario  from usuarios where Cuenta=@cuenta"
        da = New SqlCeDataAdapter(_query, oBcn._cnn())
        da.SelectCommand.Parameters.AddWithValue("@cuenta", If(cuenta, ""))
        da.Fill(dt)
        If dt.Rows.Count > 0 Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Changes only the password of the row whose IDUsuario is objUsuario._idusuario; the
    ''' affected-row count is not checked, so an unknown id still returns True.
    ''' </summary>
    Function modificaClaveUsuario(ByVal objUsuario As clsUsuarios) As Boolean
        _query = "UPDATE usuarios SET Password=Cast(@password As varbinary(255)) WHERE IDUsuario=" & objUsuario._idusuario
        Dim cmd As SqlCeCommand = New SqlCeCommand(_query, oBcn._cnn)
        cmd.Parameters.AddWithValue("@password", If(objUsuario._password, ""))
        Dim resp As Boolean
        Try
            If oBcn._cnn.State = ConnectionState.Closed Then
                oBcn._cnn.Open()
            End If

            cmd.ExecuteNonQuery()
            resp = True
        Catch ex As Exception
            resp = False
        End Try

        Return resp
    End Function

    ''' <summary>
    ''' Updates profile, name and active flag but leaves account and password untouched; like
    ''' modificaClaveUsuario it returns True even when no row matched the id.
    ''' </summary>
    Function modificaUsuario(objUsuario As clsUsuarios) As Boolean

        _query = "UPDATE usuarios SET IDPerfil='" & objUsuario._idperfil & "',Nombre=@nombre,Activo=" & objUsuario._activo & " WHERE IDUsuario=" & objUsuario._idusuario
        Dim cmd As SqlCeCommand = New SqlCeCommand(_query, oBcn._cnn)
        cmd.Parameters.AddWithValue("@nombre", If(objUsuario._nombre, ""))
        Dim resp As Boolean

        Try
            If oBcn._cnn.State = ConnectionState.Closed Then
                oBcn._cnn.Open()
            End If

            cmd.ExecuteNonQuery()
            resp = True
        Catch ex As Exception
            resp = False
        End Try

        Return resp
    End Function

    ''' <summary>
    ''' These untyped properties convert on assignment with Option Strict off: setting idusuario to
    ''' "5" stores 5, while a non-numeric string throws InvalidCastException.
    ''' </summary>
    Public Property idusuario()
        Get
            Return _idusuario
        End Get
        Set(ByVal Value)
            _idusuario = Value
        End Set
    End Property
    Public Property activo()
        Get
            Return _activo
        End Get
        Set(ByVal Value)
            _activo = Value
        End Set
    End Property

    Public Property cuenta()
        Get
            Return _cuenta
        End Get
        Set(ByVal Value)
            _cuenta = Value
        End Set
    End Property

    Public Property nombre()
        Get
            Return _nombre
        End Get
        Set(ByVal Value)
            _nombre = Value
        End Set
    End Property

    ''' <summary>
    ''' The text is stored exactly as given; insertarUsuario and modificaClaveUsuario send it to the
    ''' database unchanged.
    ''' </summary>
    Public Property password()
        Get
            Return _password
        End Get
        Set(ByVal Value)
            _password = Value
        End Set
    End Property
    Public Property idperfil()
        Get
            Return _idperfil
        End Get
        Set(ByVal Value)
            _idperfil = Value
        End Set
    End Property

    ''' <summary>
    ''' Filled by obtieneNroCaja when the machine is registered.
    ''' </summary>
    Public Property idcaja()
        Get
            Return _idcaja
        End Get
        Set(ByVal Value)
            _idcaja = Value
        End Set
    End Property
End Class
