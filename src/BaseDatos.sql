-- Local database of the kiosk: users, their fingerprints and the clock records.
-- Statements end with ';' and batches are separated by GO.

CREATE TABLE roles (
    id INT PRIMARY KEY,
    descripcion NVARCHAR(50) NOT NULL
);
INSERT INTO roles (id, descripcion) VALUES (1, N'ADMINISTRADOR');
INSERT INTO roles (id, descripcion) VALUES (2, N'USUARIO');

-- Ids of TipoMovimiento and TipoAutenticacion.
CREATE TABLE tiposMovimiento (
    id INT PRIMARY KEY,
    descripcion NVARCHAR(50) NOT NULL
);
INSERT INTO tiposMovimiento (id, descripcion) VALUES (1, N'ENTRADA');
INSERT INTO tiposMovimiento (id, descripcion) VALUES (2, N'SALIDA');

CREATE TABLE tiposAutenticacion (
    id INT PRIMARY KEY,
    descripcion NVARCHAR(50) NOT NULL
);
INSERT INTO tiposAutenticacion (id, descripcion) VALUES (1, N'HUELLA');
INSERT INTO tiposAutenticacion (id, descripcion) VALUES (2, N'CONTRASEÑA');

CREATE TABLE usuarios (
    id INT IDENTITY(1,1) PRIMARY KEY,
    numeroLegal NVARCHAR(20) NOT NULL UNIQUE,
    pass NVARCHAR(50) NOT NULL,
    rol INT NOT NULL,
    nombre NVARCHAR(100) NOT NULL,
    apellidos NVARCHAR(100) NULL,
    idEmpresa INT NOT NULL,
    inicioContrato DATETIME NULL,
    finContrato DATETIME NULL,
    mailPersonal NVARCHAR(100) NULL,
    mailCorporativo NVARCHAR(100) NULL,
    movilPersonal NVARCHAR(30) NULL,
    movilCorporativo NVARCHAR(30) NULL,
    idAlternativo INT NULL
);

CREATE TABLE usuariosHuellas (
    id INT IDENTITY(1,1) PRIMARY KEY,
    idUsuario INT NOT NULL REFERENCES usuarios (id),
    fechaEnrolamiento DATETIME NOT NULL,
    dedo INT NOT NULL,
    huella VARBINARY(MAX) NOT NULL,
    activo BIT NOT NULL,
    mascara INT NOT NULL,
    tasaAceptacion INT NOT NULL,
    esEquivalente BIT NOT NULL,
    esExitoso BIT NOT NULL
);

CREATE TABLE Registros (
    id INT IDENTITY(1,1) PRIMARY KEY,
    idUsuario INT NOT NULL,
    tipoMovimiento INT NOT NULL REFERENCES tiposMovimiento (id),
    autenticacion INT NOT NULL REFERENCES tiposAutenticacion (id),
    fechaRegistro DATETIME NOT NULL,
    export BIT NOT NULL DEFAULT 0,
    fechaExport DATETIME NULL
);
GO

CREATE VIEW usuariosHuellasEnroladas AS
SELECT h.idUsuario, h.dedo, h.huella, h.mascara, h.tasaAceptacion, h.esEquivalente, h.esExitoso
FROM usuariosHuellas h INNER JOIN usuarios u ON u.id = h.idUsuario
WHERE h.activo = 1;
GO

CREATE PROCEDURE sp_RegistrosCrear @idUsuario INT, @tipoMovimiento INT, @autenticacion INT, @fechaRegistro DATETIME, @export BIT, @fechaExport DATETIME
AS
BEGIN
    SET NOCOUNT ON;
    INSERT INTO Registros (idUsuario, tipoMovimiento, autenticacion, fechaRegistro, export, fechaExport)
    VALUES (@idUsuario, @tipoMovimiento, @autenticacion, @fechaRegistro, @export, @fechaExport);
END
GO

-- Newest first: the kiosk takes the first row as the last record.
CREATE PROCEDURE sp_RegistrosLeer @filtro NVARCHAR(100)
AS
BEGIN
    SET NOCOUNT ON;
    SELECT g.id AS idRegistro, u.idAlternativo, u.numeroLegal AS numeroLegalUsuario, u.nombre AS nombreUsuario,
           u.apellidos AS apellidoUsuario, m.descripcion AS descripcionTipoMovimiento, a.descripcion AS descripcionTipoAutenticacion,
           g.fechaRegistro, g.idUsuario, g.tipoMovimiento AS idTipoMovimiento, g.autenticacion AS idTipoAutenticacion,
           g.export, g.fechaExport
    FROM Registros g
        INNER JOIN usuarios u ON u.id = g.idUsuario
        INNER JOIN tiposMovimiento m ON m.id = g.tipoMovimiento
        INNER JOIN tiposAutenticacion a ON a.id = g.autenticacion
    WHERE @filtro = '' OR u.nombre LIKE @filtro OR u.apellidos LIKE @filtro OR u.numeroLegal LIKE @filtro
        OR CONVERT(VARCHAR(20), u.idAlternativo) LIKE @filtro OR m.descripcion LIKE @filtro
        OR CONVERT(VARCHAR(10), g.fechaRegistro, 105) LIKE @filtro
    ORDER BY g.fechaRegistro DESC, g.id DESC;
END
GO

CREATE PROCEDURE sp_usuariosLeer2 @filtro NVARCHAR(100)
AS
BEGIN
    SET NOCOUNT ON;
    SELECT u.id, u.idAlternativo, u.numeroLegal, u.nombre, u.apellidos, u.idEmpresa, u.inicioContrato, u.finContrato,
           (SELECT COUNT(*) FROM usuariosHuellas h WHERE h.idUsuario = u.id) AS huellasEnroladas,
           u.pass, r.descripcion AS descripcionRol, u.mailCorporativo, u.mailPersonal, u.movilCorporativo, u.movilPersonal
    FROM usuarios u LEFT JOIN roles r ON r.id = u.rol
    WHERE @filtro = '' OR u.nombre LIKE @filtro OR u.apellidos LIKE @filtro OR u.numeroLegal LIKE @filtro
        OR CONVERT(VARCHAR(20), u.idAlternativo) LIKE @filtro
    ORDER BY u.apellidos, u.nombre;
END
GO

CREATE PROCEDURE sp_usuariosCrear @numeroLegal NVARCHAR(20), @pass NVARCHAR(50), @rol INT, @nombre NVARCHAR(100), @apellidos NVARCHAR(100),
    @idEmpresa INT, @inicioContrato DATETIME, @finContrato DATETIME, @mailPersonal NVARCHAR(100), @mailCorporativo NVARCHAR(100),
    @movilPersonal NVARCHAR(30), @movilCorporativo NVARCHAR(30), @idAlternativo INT
AS
BEGIN
    SET NOCOUNT ON;
    IF EXISTS (SELECT 1 FROM usuarios WHERE numeroLegal = @numeroLegal)
        THROW 50001, N'El número legal ya está registrado para otro usuario.', 1;
    INSERT INTO usuarios (numeroLegal, pass, rol, nombre, apellidos, idEmpresa, inicioContrato, finContrato,
                          mailPersonal, mailCorporativo, movilPersonal, movilCorporativo, idAlternativo)
    VALUES (@numeroLegal, @pass, @rol, @nombre, @apellidos, @idEmpresa, @inicioContrato, @finContrato,
            @mailPersonal, @mailCorporativo, @movilPersonal, @movilCorporativo, @idAlternativo);
END
GO

CREATE PROCEDURE sp_usuariosEditar @idUsuario INT, @numeroLegal NVARCHAR(20), @pass NVARCHAR(50), @rol INT, @nombre NVARCHAR(100),
    @apellidos NVARCHAR(100), @idEmpresa INT, @inicioContrato DATETIME, @finContrato DATETIME, @mailPersonal NVARCHAR(100),
    @mailCorporativo NVARCHAR(100), @movilPersonal NVARCHAR(30), @movilCorporativo NVARCHAR(30), @idAlternativo INT
AS
BEGIN
    SET NOCOUNT ON;
    UPDATE usuarios SET numeroLegal = @numeroLegal, pass = @pass, rol = @rol, nombre = @nombre, apellidos = @apellidos,
        idEmpresa = @idEmpresa, inicioContrato = @inicioContrato, finContrato = @finContrato, mailPersonal = @mailPersonal,
        mailCorporativo = @mailCorporativo, movilPersonal = @movilPersonal, movilCorporativo = @movilCorporativo,
        idAlternativo = @idAlternativo
    WHERE id = @idUsuario;
END
GO

CREATE PROCEDURE sp_usuariosEliminar @idUsuario INT
AS
BEGIN
    SET NOCOUNT ON;
    DELETE FROM usuariosHuellas WHERE idUsuario = @idUsuario;
    DELETE FROM usuarios WHERE id = @idUsuario;
END
GO

CREATE PROCEDURE sp_UsuariosEnrolar @idUsuario INT, @fechaEnrolamiento DATETIME, @dedo INT, @huella VARBINARY(MAX), @activo BIT,
    @mascara INT, @tasaAceptacion INT, @esEquivalente BIT, @esExitoso BIT
AS
BEGIN
    SET NOCOUNT ON;
    INSERT INTO usuariosHuellas (idUsuario, fechaEnrolamiento, dedo, huella, activo, mascara, tasaAceptacion, esEquivalente, esExitoso)
    VALUES (@idUsuario, @fechaEnrolamiento, @dedo, @huella, @activo, @mascara, @tasaAceptacion, @esEquivalente, @esExitoso);
END
GO

CREATE PROCEDURE sp_UsuariosEnrolarEliminar @idUsuario INT
AS
BEGIN
    SET NOCOUNT ON;
    DELETE FROM usuariosHuellas WHERE idUsuario = @idUsuario;
END
GO

CREATE PROCEDURE sp_usuariosObtenerId @numeroLegal NVARCHAR(20)
AS
BEGIN
    SET NOCOUNT ON;
    SELECT id FROM usuarios WHERE numeroLegal = @numeroLegal;
END
GO

-- 1 when the legal number and password match a user, else 0.
CREATE PROCEDURE sp_UsuariosAutenticar @numeroLegal NVARCHAR(20), @password NVARCHAR(50)
AS
BEGIN
    SET NOCOUNT ON;
    SELECT CASE WHEN EXISTS (SELECT 1 FROM usuarios WHERE numeroLegal = @numeroLegal AND pass = @password) THEN 1 ELSE 0 END AS valido;
END
GO
