' Runs the login window. At startup it brings the local database schema up to date, creates
' working folders, records decimal separator codes and shows the register or buy buttons according
' to licence state. On login it confirms the database answers, finds or creates this machine's
' cash register, checks the credentials, then copies company data and configuration rows into
' shared global variables before hiding itself and showing the main form. modificaBase runs before
' any login query, so tables and columns read later already exist.
Imports System.IO
Imports System.Drawing.Printing
Imports System.Data.SqlServerCe
Imports System.Data.SqlClient
Imports System.Globalization

Public Class frmLogin
    ''' <summary>
    ''' objGeneral runs schema and configuration queries; objUsuario carries the register number and
    ''' user data between the successive calls of the login handler.
    ''' </summary>
    Dim objGeneral As New clsGeneral
    Dim objUsuario As New clsUsuarios
    Dim objVenta As New clsOrdenes
    ''' <summary>
    ''' serv answers the licence checks (isRegSis, isRegDemo) and supplies the machine identifier
    ''' used to look up the cash register.
    ''' </summary>
    Dim serv As New NService
    ''' <summary>
    ''' Order matters here: the schema migration runs before anything else queries the database, and
    ''' the separator codes are set before other forms handle numbers.
    ''' </summary>
    Private Sub frmLogin_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        SENDREMOTE = False
        modificaBase()
        createdir()
        ' CARACTMAL gets the character code of the separator the culture does not use and
        ' CARACTREPL the one it does: with "." it is 44 (comma) and 46 (period); with "," the two
        ' are swapped.
        SEPARATORDEC = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
        If SEPARATORDEC.Equals(".") Then
            CARACTMAL = 44
            CARACTREPL = 46
        Else
            CARACTMAL = 46
            CARACTREPL = 44
        End If
        ' Three licence states: full registration hides both buttons and clears DEMO, demo
        ' registration offers only purchase, and neither offers only registration. DEMO is
        ' assigned only in the first branch.
        If serv.isRegSis Then
            btnRegistrar.Visible = False
            btnComprar.Visible = False
            DEMO = False
        Else
            If serv.isRegDemo Then
                btnRegistrar.Visible = False
                btnComprar.Visible = True
            Else
                btnRegistrar.Visible = True
                btnComprar.Visible = False
            End If
        End If
      
    End Sub
    ''' <summary>
    ''' Handles the Entrar button despite its name. A login is attempted only when isRegDemo is
    ''' true; the steps are database check, register lookup, credential check, then loading globals.
    ''' </summary>
    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEntrar.Click
        If serv.isRegDemo Then
            Dim msge As String = ""
            Dim ok As Boolean
            Try
                ' An exception is folded into the same failure path as a false result, with its
                ' message kept for display.
                ok = objGeneral.baseActiva
                msge = objGeneral.message
            Catch ex As Exception
                ok = False
                msge = ex.Message
            End Try
            If ok Then
                ' IDMAQUINA is stored globally so the register lookup and later code share the
                ' same machine identifier.
                IDMAQUINA = serv.getMachine
                ' obtieneNroCaja fills objUsuario.idcaja for this machine; a value below 1 means
                ' it has no register, so one is inserted and looked up again so idcaja holds the
                ' new number.
                objUsuario.obtieneNroCaja(IDMAQUINA)
                If objUsuario.idcaja < 1 Then
                    If objUsuario.insertaNroCaja(IDMAQUINA) Then
                        objUsuario.obtieneNroCaja(IDMAQUINA)
                    Else
                        ' Without a register number the session cannot continue, so the Entrar
                        ' button stays disabled for the rest of this run.
                        MessageBox.Show("Vuelva a instalar y configure correctamente")
                        btnEntrar.Enabled = False
                        Exit Sub
                    End If
                End If
            Else
                ' End terminates the whole application at once, not only this form.
                MessageBox.Show("Base no responde " & msge)
                End
            End If
            ' Assigned before the field check so the register number is known even if the attempt
            ' stops below; it is assigned again after a successful login.
            NROCAJA = objUsuario.idcaja
            ' Or evaluates both sides; either empty box stops the attempt and returns focus to the
            ' user field.
            If txtusuario.Text = "" Or txtclave.Text = "" Then
                MessageBox.Show("Rellene campos")
                txtusuario.Focus()
                Exit Sub
            End If
            objUsuario.cuenta = txtusuario.Text
            objUsuario.password = txtclave.Text
            Dim resul As String = ""
            Try
                ' A non-empty return counts as success and becomes the logged-in name; any
                ' exception ends the application.
                resul = objUsuario.validaLogin(objUsuario.cuenta, objUsuario.password)
            Catch ex As Exception
                MessageBox.Show("Base no responde, intente mas tarde")
                End
            End Try

            If resul <> "" Then
                Dim dtEmpresa As New DataTable
                ' Company data is read once per successful login into globals used elsewhere.
                dtEmpresa = objGeneral.listarEmpresa
                ' The company fields are loaded only when exactly one empresa row exists; with
                ' zero or several rows those globals keep their previous values and the login
                ' still goes on.
                If dtEmpresa.Rows.Count = 1 Then
                    NOMBREVENDEDOR = resul
                    NOMBRENEGOCIO = dtEmpresa.Rows(0).Item("Nombre")
                    DIRECCIONNEGOCIO = dtEmpresa.Rows(0).Item("Direccion")
                    TELEFONONEGOCIO = dtEmpresa.Rows(0).Item("Telefono")
                    RUTNEGOCIO = dtEmpresa.Rows(0).Item("Rut")
                    RUTREMOTE = dtEmpresa.Rows(0).Item("RutRemote")
                    CIUDADNEGOCIO = dtEmpresa.Rows(0).Item("Ciudad")
                    GIRONEGOCIO = dtEmpresa.Rows(0).Item("Giro")
                    LOGONEGOCIO = dtEmpresa.Rows(0).Item("Logo")
                    EMAILNEGOCIO = dtEmpresa.Rows(0).Item("Email")
                    CONDICIONESNEGOCIO = dtEmpresa.Rows(0).Item("condiciones")
                    ' Must follow the RUTREMOTE assignment, since it derives NOMBRELOCAL from that
                    ' value.
                    getNameLocal()
                End If
                Dim sperfil As String
                USUARIOLOGUEADO = resul
                NROCAJA = objUsuario.idcaja
                IDUSUARIO = objUsuario.idusuario
                IDPERFIL = objUsuario.idperfil
                ' Profile 2 gets the seller label; every other profile id gets the admin label.
                If IDPERFIL = 2 Then
                    sperfil = "(VENDEDOR)"
                Else
                    sperfil = "(ADMIN)"
                End If
                frmPrincipal.lblNombre.Text = resul
                ' dtEmpresa is reused for configuration rows, read by position rather than ID, so
                ' the block needs rows at indexes 5 through 11. If rows come ordered by ID
                ' starting at 1, index n holds entry n+1: Rows(6) is entry 7 "Imp Etiquetado" and
                ' Rows(11) entry 12 "Imp Logo", both seeded in modificaBase.
                dtEmpresa = objGeneral.datosConfiguracion
                If dtEmpresa.Rows.Count > 0 Then
                    ' Row 5 carries the email account settings in Param1 to Param3.
                    EMAILUSER = dtEmpresa.Rows(5).Item("Param2")
                    CONTRAUSER = dtEmpresa.Rows(5).Item("Param3")
                    WSPUSER = dtEmpresa.Rows(5).Item("Param1")

                    ' A flag is on only when Param2 is exactly "1"; "0", an empty string or any
                    ' other value turns the option off.
                    If dtEmpresa.Rows(6).Item("Param2") = "1" Then
                        IMPETIQUETA = True
                    Else
                        IMPETIQUETA = False
                    End If
                    If dtEmpresa.Rows(7).Item("Param2") = "1" Then
                        SENDEMAILCLIENTE = True
                    Else
                        SENDEMAILCLIENTE = False
                    End If
                    If dtEmpresa.Rows(9).Item("Param2") = "1" Then
                        IMPCONDICIONES = True
                    Else
                        IMPCONDICIONES = False
                    End If
                    If dtEmpresa.Rows(10).Item("Param2") = "1" Then
                        IMPCODIGOBARRA = True
                    Else
                        IMPCODIGOBARRA = False
                    End If
                    If dtEmpresa.Rows(11).Item("Param2") = "1" Then
                        IMPLOGO = True
                    Else
                        IMPLOGO = False
                    End If
                    ' Row 8 (entry 9, seeded with an SMTP host name) carries server, port and
                    ' encryption setting.
                    SERVERSMPT = dtEmpresa.Rows(8).Item("Param1")
                    PORTEMAIL = dtEmpresa.Rows(8).Item("Param2")
                    ENCRIPTEMAIL = dtEmpresa.Rows(8).Item("Param3")
                End If

                ' The login form is hidden, not closed, so it stays alive while the main form
                ' runs.
                Hide()
                frmPrincipal.Show()
            Else
                ' The same message covers an unknown user and a wrong password.
                MessageBox.Show("Usuario o clave mal ingresados")
            End If
        Else
            MessageBox.Show("Regístrese para su primer uso")
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' End stops the application immediately without closing other forms first.
    ''' </summary>
    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        End
    End Sub
    Private Sub txtusuario_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtusuario.KeyPress
        ' Enter (character 13) only moves focus, here to the password box and from there to the
        ' button; it does not submit the login.
        If e.KeyChar = Chr(13) Then
            txtclave.Focus()
        End If
    End Sub
    Private Sub txtclave_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtclave.KeyPress
        If e.KeyChar = Chr(13) Then
            btnEntrar.Focus()
        End If
    End Sub

    Private Sub btnComprar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnComprar.Click
        frmDeposito.Show()
    End Sub

    Private Sub btnRegistrar_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegistrar.Click
        frmRegistrar.Show()
    End Sub
    ''' <summary>
    ''' Schema upgrade run on every start: each change is guarded by an existence or type check, so
    ''' repeating it does nothing. Steps are ordered so tables are created before later steps alter
    ''' them; for example operacion_prenda_pago and trabajos_asignacion must exist before the FLOAT
    ''' conversion at the end.
    ''' </summary>
    Sub modificaBase()
        If objGeneral.existeColumna("productos", "Unidad") = False Then
            ' agregaColumna takes table, column, SQL type and default; existing rows get the
            ' default, here "u".
            objGeneral.agregaColumna("productos", "Unidad", "nvarchar(6)", "u")
        End If
        If objGeneral.existeColumna("operacion_prenda_detalle", "Unidad") = False Then
            objGeneral.agregaColumna("operacion_prenda_detalle", "Unidad", "nvarchar(6)", "u")
        End If
        If objGeneral.existeColumna("operacion_prenda", "TICKET2") = False Then
            objGeneral.agregaColumna("operacion_prenda", "TICKET2", "nvarchar(30)", "")
        End If

        ' Configuration entries get fixed IDs that the login reads by position, so each insert is
        ' wrapped in desactivaIdentity and activaIdentity on the configuracion table, in that
        ' order.
        If objGeneral.existeConf(5) = False Then
            objGeneral.desactivaIdentity("configuracion")
            objGeneral.ingresaConf(5, "Impresora x")
            objGeneral.activaIdentity("configuracion")
        End If
        If objGeneral.existeColumna("operacion_prenda_detalle", "Grupo") = False Then
            objGeneral.agregaColumna("operacion_prenda_detalle", "Grupo", "int", "0")
        End If
        If objGeneral.existeTabla("grupo_comentario") = False Then
            objGeneral.ejecutaQuery("CREATE TABLE [grupo_comentario] ([ID] int  NOT NULL PRIMARY KEY IDENTITY(1,1)," & _
                "[Grupo] int  NOT NULL , [IDOperacion] int  NOT NULL, [Comentario] nvarchar(256) " & _
                ");")
        End If
        If objGeneral.existeTabla("operacion_prenda_pago") = False Then
            objGeneral.ejecutaQuery("CREATE TABLE [operacion_prenda_pago] ([ID] int  NOT NULL PRIMARY KEY IDENTITY(1,1)," & _
                "[CodigoCaja] INT NOT NULL , [IDOperacion] int  NOT NULL, [IDMedioPago] INT DEFAULT 1,[FechaOperacion] DATETIME NOT NULL DEFAULT GETDATE(), [Monto] MONEY NOT NULL " & _
                ");")
        End If
        If objGeneral.existeColumna("empresa", "condiciones") = False Then
            objGeneral.agregaColumna("empresa", "condiciones", "nvarchar(500)", "")
        End If
        If objGeneral.existeTabla("operacion_prenda_bono_descuento") = False Then
            objGeneral.ejecutaQuery("CREATE TABLE [operacion_prenda_bono_descuento] ([ID] int  NOT NULL PRIMARY KEY IDENTITY(1,1)," & _
                "[IDCategoria] INT NOT NULL , [IDOperacion] int  NOT NULL, [Comentario] nvarchar(255),[Descuento] MONEY NOT NULL, [Fecha] DATETIME NOT NULL DEFAULT GETDATE() " & _
                ");")
        End If
        ' Both columns are dropped when the first is present, so they are expected to exist
        ' together; trabajos_asignacion below carries columns with the same names.
        If objGeneral.existeColumna("operacion_prenda", "EstadoPagoOp") Then
            objGeneral.ejecutaQuery("alter Table operacion_prenda drop column EstadoPagoOp")
            objGeneral.ejecutaQuery("alter Table operacion_prenda drop column FechaPagoOp")
        End If
        'esquema casillero
        If objGeneral.existeTabla("estado_casillero") = False Then
            ' IDENTITY(1,1) gives the seed rows IDs 1, 2 and 3, so casillero's IDEstado default of
            ' 1 points at 'disp'.
            objGeneral.ejecutaQuery("CREATE TABLE [estado_casillero] ([ID] int  NOT NULL PRIMARY KEY IDENTITY(1,1)," & _
                "[Codigo] nvarchar(5) NOT NULL , [Nombre] nvarchar(50)  NOT NULL " & _
                ");")
            objGeneral.ejecutaQuery("insert into estado_casillero(Codigo,Nombre)values('disp','Disponible');")
            objGeneral.ejecutaQuery("insert into estado_casillero(Codigo,Nombre)values('ocup','Ocupado');")
            objGeneral.ejecutaQuery("insert into estado_casillero(Codigo,Nombre)values('fserv','Fuera de servicio');")
        End If
        If objGeneral.existeTabla("casillero") = False Then
            objGeneral.ejecutaQuery("CREATE TABLE [casillero] ([ID] int  NOT NULL PRIMARY KEY IDENTITY(1,1)," & _
                "[IDEstado] INT DEFAULT 1 ,[Codigo] nvarchar(5) NOT NULL , [Nombre] nvarchar(50)  NOT NULL, [Activo] INT DEFAULT 1 " & _
                ");")
        End If
        If objGeneral.existeTabla("casillero_operacion") = False Then
            objGeneral.ejecutaQuery("CREATE TABLE [casillero_operacion] ([ID] int  NOT NULL PRIMARY KEY IDENTITY(1,1)," & _
                "[IDCasillero] INT NOT NULL , [IDOperacion] INT NOT NULL , [IDUsuario] INT NOT NULL , [Estado] INT DEFAULT 1,[FechaIngreso] DATETIME NOT NULL DEFAULT GETDATE() " & _
                ");")
        End If

        If objGeneral.existeColumna("operacion_prenda", "FechaListo") = False Then
            ' The NULL default leaves existing operations without a ready date.
            objGeneral.agregaColumna("operacion_prenda", "FechaListo", "DATETIME", "NULL")
        End If
        'configura local
        If objGeneral.existeColumna("empresa", "RutRemote") = False Then
            objGeneral.agregaColumna("empresa", "RutRemote", "nvarchar(20)", "")
        End If
        If objGeneral.existeTabla("categoria_casillero") = False Then
            objGeneral.ejecutaQuery("CREATE TABLE [categoria_casillero] ([ID] int  NOT NULL PRIMARY KEY IDENTITY(1,1)," & _
                "[Codigo] nvarchar(5) NOT NULL , [Nombre] nvarchar(50)  NOT NULL, [Activo] INT DEFAULT 1 " & _
                ");")
            objGeneral.ejecutaQuery("insert into categoria_casillero(Codigo,Nombre,Activo)values('ROP','Ropa',1);")
            objGeneral.ejecutaQuery("insert into categoria_casillero(Codigo,Nombre,Activo)values('ZAP','Zapatos',1);")
            objGeneral.ejecutaQuery("insert into categoria_casillero(Codigo,Nombre,Activo)values('ACC','Accesorios',1);")
            objGeneral.ejecutaQuery("insert into categoria_casillero(Codigo,Nombre,Activo)values('EQQ','Equipajes',1);")
            objGeneral.ejecutaQuery("insert into categoria_casillero(Codigo,Nombre,Activo)values('OTR','Otros',1);")
        End If
        ' The default 1 points at 'ROP', the first category inserted above with identity starting
        ' at 1.
        If objGeneral.existeColumna("casillero", "IDCategoriaCasillero") = False Then
            objGeneral.agregaColumna("casillero", "IDCategoriaCasillero", "INT", "1")
        End If
        If objGeneral.existeTabla("trabajos_asignacion") = False Then
            objGeneral.ejecutaQuery("CREATE TABLE [trabajos_asignacion] ([ID] int  NOT NULL PRIMARY KEY IDENTITY(1,1)," & _
                "[IDOperacion] INT NOT NULL , [IDProducto] INT NOT NULL, [IDCategoria] INT NOT NULL, [IDOperario] INT NOT NULL , [CantidadHace] INT NOT NULL , [Modificable] INT DEFAULT 1, " & _
                "[Fecha] DATETIME NOT NULL DEFAULT GETDATE() ,[IDUsuarioAsigna] INT NOT NULL, [IDUsuarioElimina] INT  NULL, " & _
                "[EstadoPagoOp] nvarchar(50) NOT NULL DEFAULT 'Pendiente' ,[FechaPagoOp] DATETIME NULL,[Comenta] nvarchar(50) NULL ,[Eliminado] INT DEFAULT 0, [ValorNew] MONEY NOT NULL,[Grupo] INT NOT NULL " & _
                ");")
        End If
        If objGeneral.existeColumna("operacion_prenda_bono_descuento", "IDProducto") = False Then
            objGeneral.agregaColumna("operacion_prenda_bono_descuento", "IDProducto", "INT", "NULL")
        End If
        If objGeneral.existeColumna("operacion_prenda_bono_descuento", "Grupo") = False Then
            objGeneral.agregaColumna("operacion_prenda_bono_descuento", "Grupo", "INT", "NULL")
        End If
        If objGeneral.existeColumna("empresa", "Email") = False Then
            objGeneral.agregaColumna("empresa", "Email", "nvarchar(50)", "")
        End If
        If objGeneral.existeColumna("empresa", "Logo") = False Then
            objGeneral.agregaColumna("empresa", "Logo", "nvarchar(250)", "")
        End If
        If objGeneral.existeConf(7) = False Then
            objGeneral.desactivaIdentity("configuracion")
            objGeneral.ingresaConf(7, "Imp Etiquetado")
            objGeneral.activaIdentity("configuracion")
            ' Widening condiciones is tied to seeding entry 7, so it runs only on the start that
            ' creates that entry.
            objGeneral.ejecutaQuery("alter Table empresa alter column condiciones nvarchar(2000)")
        End If
        If objGeneral.existeConf(8) = False Then
            objGeneral.desactivaIdentity("configuracion")
            objGeneral.ingresaConf(8, "Envia Email cliente")
            objGeneral.activaIdentity("configuracion")
        End If
        If objGeneral.existeConf(9) = False Then
            objGeneral.desactivaIdentity("configuracion")
            objGeneral.ingresaConf(9, "smtp.gmail.com")
            objGeneral.activaIdentity("configuracion")
        End If
        If objGeneral.existeConf(10) = False Then
            objGeneral.desactivaIdentity("configuracion")
            objGeneral.ingresaConf(10, "Imp Condiciones")
            objGeneral.activaIdentity("configuracion")
        End If
        If objGeneral.existeConf(11) = False Then
            objGeneral.desactivaIdentity("configuracion")
            objGeneral.ingresaConf(11, "Imp Codigo Barra")
            objGeneral.activaIdentity("configuracion")
        End If
        If objGeneral.existeConf(12) = False Then
            objGeneral.desactivaIdentity("configuracion")
            objGeneral.ingresaConf(12, "Imp Logo")
            objGeneral.activaIdentity("configuracion")
        End If
        ' Operation status 5 follows the same fixed-ID pattern on estados_operacion.
        If objGeneral.existeEstadoOperacion(5) = False Then
            objGeneral.desactivaIdentity("estados_operacion")
            objGeneral.ingresaEstadoOperacion(5, "Vencido")
            objGeneral.activaIdentity("estados_operacion")
        End If
        If objGeneral.existeColumna("operacion_prenda_detalle", "Casillero") = False Then
            objGeneral.agregaColumna("operacion_prenda_detalle", "Casillero", "nvarchar(30)", "NA")
        End If
        If objGeneral.existeColumna("operacion_prenda", "IDUsuarioEntrega") = False Then
            objGeneral.agregaColumna("operacion_prenda", "IDUsuarioEntrega", "INT", "NULL")
        End If
        ' The type of operacion_prenda.Total triggers the numeric conversion: while it reads
        ' "money", every listed amount column becomes FLOAT with default 0. Total is converted in
        ' the same block, so on later starts the check fails and the block does not run again.
        Dim tcol As String = objGeneral.obtieneTipoColumna("operacion_prenda", "Total")
        If tcol = "money" Then
            objGeneral.ejecutaQuery("ALTER TABLE [operacion_prenda] ALTER COLUMN [Abono] [FLOAT]")
            objGeneral.ejecutaQuery("ALTER TABLE [operacion_prenda] ALTER COLUMN [Abono] SET  DEFAULT 0 ")
            objGeneral.ejecutaQuery("ALTER TABLE [operacion_prenda] ALTER COLUMN [Saldo] [FLOAT]")
            objGeneral.ejecutaQuery("ALTER TABLE [operacion_prenda] ALTER COLUMN [Saldo] SET DEFAULT 0 ")
            objGeneral.ejecutaQuery("ALTER TABLE [operacion_prenda] ALTER COLUMN [Total] [FLOAT]")
            objGeneral.ejecutaQuery("ALTER TABLE [operacion_prenda] ALTER COLUMN [Total] SET DEFAULT 0 ")
            objGeneral.ejecutaQuery("ALTER TABLE [operacion_prenda_detalle] ALTER COLUMN [Subtotal] [FLOAT]")
            objGeneral.ejecutaQuery("ALTER TABLE [operacion_prenda_detalle] ALTER COLUMN [Subtotal] SET DEFAULT 0 ")
            objGeneral.ejecutaQuery("ALTER TABLE [operacion_prenda_bono_descuento] ALTER COLUMN [Descuento] [FLOAT]")
            objGeneral.ejecutaQuery("ALTER TABLE [operacion_prenda_bono_descuento] ALTER COLUMN [Descuento] SET DEFAULT 0 ")
            objGeneral.ejecutaQuery("ALTER TABLE [operacion_prenda_pago] ALTER COLUMN [Monto] [FLOAT]")
            objGeneral.ejecutaQuery("ALTER TABLE [operacion_prenda_pago] ALTER COLUMN [Monto] SET DEFAULT 0 ")
            objGeneral.ejecutaQuery("ALTER TABLE [productos] ALTER COLUMN [Valor] [FLOAT]")
            objGeneral.ejecutaQuery("ALTER TABLE [productos] ALTER COLUMN [Valor] SET DEFAULT 0 ")
            objGeneral.ejecutaQuery("ALTER TABLE [trabajos_asignacion] ALTER COLUMN [ValorNew] [FLOAT]")
            objGeneral.ejecutaQuery("ALTER TABLE [trabajos_asignacion] ALTER COLUMN [ValorNew] SET DEFAULT 0 ")
            objGeneral.ejecutaQuery("ALTER TABLE [caja_usuario] ALTER COLUMN [Total] [FLOAT] ")
            objGeneral.ejecutaQuery("ALTER TABLE [caja_usuario] ALTER COLUMN [Total] SET DEFAULT 0 ")
        End If

    End Sub
    ''' <summary>
    ''' Creates C:\temp first, then its fs subfolder, each only when missing.
    ''' </summary>
    Sub createdir()
        If Not My.Computer.FileSystem.DirectoryExists("C:\temp") Then
            My.Computer.FileSystem.CreateDirectory("C:\temp")
        End If
        If Not My.Computer.FileSystem.DirectoryExists("C:\temp\fs") Then
            My.Computer.FileSystem.CreateDirectory("C:\temp\fs")
        End If

    End Sub
    ''' <summary>
    ''' Maps RUTREMOTE to a branch name; a value matching none of the cases leaves NOMBRELOCAL as it
    ''' was.
    ''' </summary>
    Sub getNameLocal()
        If RUTREMOTE = "11111111-1" Then
            NOMBRELOCAL = "Las Condes 1"
        ElseIf RUTREMOTE = "11111111-2" Then
            NOMBRELOCAL = "Las Condes 2"
        ElseIf RUTREMOTE = "22222222-2" Then
            NOMBRELOCAL = "La Dehesa"
        End If

    End Sub
    

End Class
