-- Esquema de la base de datos de la estación (SQL Server). Cada catálogo (BaseDatos, BaseDatosC)
-- tiene estas tablas. Los archivos de esta carpeta se corren en orden de nombre; GO separa los lotes.

CREATE TABLE TEstacion (
    NumEs INT NOT NULL PRIMARY KEY,
    RazonSocial VARCHAR(150) NOT NULL,
    Siglas VARCHAR(20) NOT NULL,
    Direccion VARCHAR(150) NOT NULL DEFAULT (''),
    Ciudad VARCHAR(60) NOT NULL DEFAULT (''),
    Estado VARCHAR(60) NOT NULL DEFAULT (''),
    Telefono VARCHAR(30) NOT NULL DEFAULT (''),
    Fax VARCHAR(30) NOT NULL DEFAULT (''),
    RFC VARCHAR(13) NOT NULL
)
GO
CREATE TABLE TConfiguracionFE (
    NumEs INT NOT NULL PRIMARY KEY,
    NumSerieElectronicaInternet INT NOT NULL DEFAULT (0),
    DirectorioPDF VARCHAR(250) NOT NULL,
    DirectorioXML VARCHAR(250) NOT NULL,
    PermitirFacturacionInternet BIT NOT NULL DEFAULT (0),
    PermitirFacturacionLocalSinLoguearse BIT NOT NULL DEFAULT (0)
)
GO
CREATE TABLE TSeries (
    NumSerie INT NOT NULL PRIMARY KEY,
    Descripcion VARCHAR(10) NOT NULL,
    NumFacturaSerie INT NOT NULL DEFAULT (1)
)
GO
CREATE TABLE TImpuestos (
    NumImpuesto INT NOT NULL PRIMARY KEY,
    Descripcion VARCHAR(50) NOT NULL,
    Tasa DECIMAL(10,4) NOT NULL,
    TipoImpuesto INT NOT NULL,
    TipoAplicacionImpuesto INT NOT NULL
)
GO
CREATE TABLE TEstados (
    Estado INT NOT NULL PRIMARY KEY,
    Descripcion VARCHAR(60) NOT NULL
)
GO
CREATE TABLE TTipoPago (
    TipoPago INT NOT NULL PRIMARY KEY,
    Descripcion VARCHAR(60) NOT NULL
)
GO
CREATE TABLE TUsuarios (
    NumUsuario INT NOT NULL PRIMARY KEY,
    Usuario VARCHAR(30) NOT NULL,
    Password VARCHAR(30) NOT NULL,
    Activo BIT NOT NULL DEFAULT (1)
)
GO
CREATE TABLE TTipoEmpresa (
    TipoEmpresa INT NOT NULL PRIMARY KEY,
    Descripcion VARCHAR(60) NOT NULL
)
GO
CREATE TABLE TTEstadoOperEmpresas (
    EstadoOperEmpresas INT NOT NULL PRIMARY KEY,
    Descripcion VARCHAR(60) NOT NULL
)
GO
CREATE TABLE TEmpresas (
    NumEmpresa INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    RazonSocial VARCHAR(150) NOT NULL,
    Siglas VARCHAR(20) NOT NULL,
    Direccion VARCHAR(150) NOT NULL DEFAULT (''),
    Colonia VARCHAR(80) NOT NULL DEFAULT (''),
    Estado INT NOT NULL,
    Ciudad VARCHAR(60) NOT NULL DEFAULT (''),
    CodigoPostal INT NOT NULL DEFAULT (0),
    Telefono VARCHAR(30) NOT NULL DEFAULT (''),
    Fax VARCHAR(30) NOT NULL DEFAULT (''),
    RFC VARCHAR(20) NOT NULL,
    CURP VARCHAR(20) NOT NULL DEFAULT (''),
    TipoEmpresa INT NOT NULL DEFAULT (3),
    EstadoOper INT NOT NULL DEFAULT (1),
    DiasCreditoFact INT NOT NULL DEFAULT (0),
    CreditoMaximo MONEY NOT NULL DEFAULT (0),
    Saldo MONEY NOT NULL DEFAULT (0),
    CodAccesoRem VARCHAR(30) NOT NULL DEFAULT (''),
    Email VARCHAR(150) NOT NULL DEFAULT (''),
    NumCtaPagoDefault VARCHAR(30) NOT NULL DEFAULT (''),
    TipoPagoDefault INT NOT NULL DEFAULT (1)
)
GO
CREATE TABLE TIDBandaMagnetica (
    IDBandaMagnetica VARCHAR(30) NOT NULL PRIMARY KEY,
    NumEmpresa INT NOT NULL
)
GO
CREATE TABLE TBitacora (
    NumBitacora INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    NumUsuario INT NOT NULL,
    NumEmpresa INT NOT NULL,
    Descripcion VARCHAR(250) NOT NULL,
    Fecha DATETIME NOT NULL DEFAULT (GETDATE())
)
GO
-- 1 si el RFC tiene la forma de un RFC mexicano (3 o 4 letras, fecha aammdd y homoclave de 3),
-- 0 si no.
CREATE FUNCTION dbo.FE_ValidaRFC (@RFC VARCHAR(13))
RETURNS INT
AS
BEGIN
    DECLARE @R VARCHAR(13) = UPPER(LTRIM(RTRIM(@RFC)))
    DECLARE @L INT = LEN(@R) - 9
    IF @L NOT IN (3, 4) RETURN 0
    IF PATINDEX('%[^A-Z&Ñ]%', LEFT(@R, @L)) > 0 RETURN 0
    IF ISDATE('20' + SUBSTRING(@R, @L + 1, 6)) = 0 AND ISDATE('19' + SUBSTRING(@R, @L + 1, 6)) = 0 RETURN 0
    IF PATINDEX('%[^A-Z0-9]%', RIGHT(@R, 3)) > 0 RETURN 0
    RETURN 1
END
GO
