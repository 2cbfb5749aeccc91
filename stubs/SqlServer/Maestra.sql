-- Stand-in for the payroll system's master database (a server not served here): the table the
-- kiosk uploads its records to, and the procedure that takes them. Written for the SQL Server
-- stand-in: XML_FILAS is its function that turns the DataTable.WriteXml document into rows.

CREATE TABLE remasistenciasRegistros (
    ID INT IDENTITY(1,1) PRIMARY KEY,
    ID_USUARIO INT NOT NULL,
    TIPO_MOVIMIENTO INT NOT NULL,
    AUTENTICACION INT NOT NULL,
    FECHA DATETIME NOT NULL
);
GO

CREATE PROCEDURE sp_remAsistenciasInsertarLogs @datosXml NVARCHAR(MAX)
AS
BEGIN
    SET NOCOUNT ON;
    INSERT INTO remasistenciasRegistros (ID_USUARIO, TIPO_MOVIMIENTO, AUTENTICACION, FECHA)
    SELECT json_extract(value, '$.idUsuario'), json_extract(value, '$.tipoMovimiento'), json_extract(value, '$.autenticacion'),
           CONVERT(DATETIME, json_extract(value, '$.fechaRegistro'), 126)
    FROM json_each(XML_FILAS(@datosXml));
    SELECT 1;
END
GO
