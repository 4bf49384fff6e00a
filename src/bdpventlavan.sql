-- Base schema and seed rows of the program's database, before frmLogin.modificaBase() brings it up to date.
-- SQLite, as the SQL Server Compact stand-in (stubs/SqlServerCe) runs it. First user: admin / admin.
CREATE TABLE perfiles (IDPerfil INTEGER PRIMARY KEY, Descripcion nvarchar(50) NOT NULL);
INSERT INTO perfiles VALUES (1, 'ADMIN'), (2, 'VENDEDOR');

CREATE TABLE usuarios (IDUsuario INTEGER PRIMARY KEY AUTOINCREMENT, IDPerfil int NOT NULL, Nombre nvarchar(100) NOT NULL,
  Cuenta nvarchar(50) NOT NULL COLLATE NOCASE, Password varbinary(255), Activo int NOT NULL DEFAULT 1);
INSERT INTO usuarios VALUES (1, 1, 'Administrador', 'admin', CAST('admin' AS BLOB), 1);

CREATE TABLE empresa (IDEmpresa INTEGER PRIMARY KEY, Nombre nvarchar(100) NOT NULL, Rut nvarchar(20) NOT NULL, Giro nvarchar(100) NOT NULL,
  Direccion nvarchar(100) NOT NULL, Ciudad nvarchar(50) NOT NULL, Telefono nvarchar(30) NOT NULL);
INSERT INTO empresa VALUES (1, 'Lavandería', '', 'Lavandería', '', '', '');

CREATE TABLE empresa_maquinas (IDEmpresa int NOT NULL, IDMaquina nvarchar(100) NOT NULL, IDCaja int NOT NULL);

CREATE TABLE configuracion (IDConfiguracion INTEGER PRIMARY KEY AUTOINCREMENT, Param1 nvarchar(100) NOT NULL DEFAULT '',
  Param2 nvarchar(100) NOT NULL DEFAULT '', Param3 nvarchar(100) NOT NULL DEFAULT '');
INSERT INTO configuracion VALUES (1, '14', '', '19'), (2, 'Tickets', '320', '10'), (3, 'Imp Ingreso', '1', '1'),
  (4, 'Imp Salida', '1', '1'), (6, '', '', '');

CREATE TABLE monedas (IDMoneda INTEGER PRIMARY KEY, Nombre nvarchar(50) NOT NULL, SimboloM nvarchar(5) NOT NULL);
INSERT INTO monedas VALUES (14, 'Peso chileno', '$');

CREATE TABLE estados_operacion (IDEstado INTEGER PRIMARY KEY AUTOINCREMENT, Nombre nvarchar(50) NOT NULL);
INSERT INTO estados_operacion VALUES (1, 'Recibido'), (2, 'Entregado'), (3, 'Rechazado'), (4, 'Listo');

CREATE TABLE mediopago (IDMedioPago INTEGER PRIMARY KEY, Nombre nvarchar(50) NOT NULL);
INSERT INTO mediopago VALUES (1, 'Efectivo'), (2, 'Tarjeta Débito'), (3, 'Tarjeta Crédito'), (4, 'Cheque'), (5, 'Transferencia');

CREATE TABLE clientes (IDCliente INTEGER PRIMARY KEY AUTOINCREMENT, Rut nvarchar(100), Nombre nvarchar(100) NOT NULL COLLATE NOCASE,
  Ciudad nvarchar(50), Telefono nvarchar(30), Direccion nvarchar(100));

CREATE TABLE operarios (IDOperario INTEGER PRIMARY KEY AUTOINCREMENT, Rut nvarchar(20), Nombre nvarchar(100) NOT NULL COLLATE NOCASE,
  Ciudad nvarchar(50), Telefono nvarchar(30), Direccion nvarchar(100));

CREATE TABLE operario_categoria (IDOpCategoria INTEGER PRIMARY KEY AUTOINCREMENT, IDCategoria int, IDOperario int);

CREATE TABLE operario_categoria_bono (IDOpCategoriaBono INTEGER PRIMARY KEY AUTOINCREMENT, IDCategoria int NOT NULL,
  IDOperario int NOT NULL, Porcentaje int NOT NULL, UNIQUE (IDCategoria, IDOperario));

CREATE TABLE categoria_producto (IDCategoria INTEGER PRIMARY KEY AUTOINCREMENT, Descripcion nvarchar(100) NOT NULL COLLATE NOCASE,
  Estado int NOT NULL DEFAULT 1);

CREATE TABLE subcategoria_producto (IDSubCategoria INTEGER PRIMARY KEY AUTOINCREMENT, IDCategoria int NOT NULL,
  Descripcion nvarchar(100) NOT NULL COLLATE NOCASE, Estado int NOT NULL DEFAULT 1);

CREATE TABLE productos (IDProducto INTEGER PRIMARY KEY AUTOINCREMENT, Nombre nvarchar(100) NOT NULL COLLATE NOCASE,
  IDSubCategoria int NOT NULL, Valor money NOT NULL DEFAULT 0, Estado int NOT NULL DEFAULT 1);

CREATE TABLE operacion_prenda (IDOperacion INTEGER PRIMARY KEY AUTOINCREMENT, IDCliente int NOT NULL, IDUsuario int NOT NULL,
  IDEstado int NOT NULL, CodigoCaja int, TICKET nvarchar(30), Total money NOT NULL DEFAULT 0, Abono money NOT NULL DEFAULT 0,
  Saldo money NOT NULL DEFAULT 0, FechaOperacion datetime NOT NULL, IDMedioPago int NULL, TotalSDcto money NOT NULL DEFAULT 0,
  FechaEntrega datetime, comentario nvarchar(500), Descuento float DEFAULT 0, FechaPago datetime NULL, FechaSalida datetime NULL);

CREATE TABLE operacion_prenda_detalle (IDOperacion int NOT NULL, IDProducto int NOT NULL, Cantidad float NOT NULL,
  Subtotal money NOT NULL DEFAULT 0, Comentario nvarchar(500));

CREATE TABLE caja_usuario (IDCajaUsuario INTEGER PRIMARY KEY AUTOINCREMENT, Operacion nvarchar(50) NOT NULL, Descripcion nvarchar(250),
  IDUsuario int NOT NULL, Total money NOT NULL DEFAULT 0, Abierto int NOT NULL DEFAULT 0, Codigo int, Fecha datetime);
