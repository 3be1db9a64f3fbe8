-- Facturas, notas de crédito, productos y las solicitudes al servicio de facturación electrónica.
-- Cada catálogo (BaseDatos, BaseDatosC) tiene estas tablas.

-- Facturas. NumFactura es el número interno dentro de la serie NumSerie; SerieE/NumFacturaE/
-- NombreArchivo los pone el servicio de facturación electrónica al timbrarla.
-- TipoFactura: 1 contado, 2 crédito (2 y 4 son de crédito para las notas de crédito).
-- NumMov: el ticket (TMovimientos) que se facturó, 0 si ninguno.
CREATE TABLE TFacturas (
    NumFactura INT NOT NULL,
    NumSerie INT NOT NULL REFERENCES TSeries (NumSerie),
    NumEmpresa INT NOT NULL,
    NumUsuario INT NOT NULL DEFAULT (0),
    Fecha_Emision DATETIME NOT NULL DEFAULT (GETDATE()),
    Concepto VARCHAR(4000) NOT NULL DEFAULT (''),
    Monto MONEY NOT NULL DEFAULT (0),
    IVA DECIMAL(10,4) NOT NULL DEFAULT (0),
    MontoPagado MONEY NOT NULL DEFAULT (0),
    Adeudo MONEY NOT NULL DEFAULT (0),
    MontoGeneradoNC MONEY NOT NULL DEFAULT (0),
    Cancelada BIT NOT NULL DEFAULT (0),
    TipoFactura INT NOT NULL DEFAULT (1),
    TipoPago INT NOT NULL DEFAULT (1),
    NumCtaPago VARCHAR(30) NOT NULL DEFAULT (''),
    SerieElectronica BIT NOT NULL DEFAULT (1),
    SerieE VARCHAR(10) NOT NULL DEFAULT (''),
    NumFacturaE INT NOT NULL DEFAULT (0),
    NombreArchivo VARCHAR(150) NOT NULL DEFAULT (''),
    VerificadaCFD BIT NOT NULL DEFAULT (0),
    VerificadaCCFD BIT NOT NULL DEFAULT (0),
    EnviarCorreo BIT NOT NULL DEFAULT (0),
    EnviadoPorCorreo BIT NOT NULL DEFAULT (0),
    ErrorFacturaElectronica VARCHAR(500) NOT NULL DEFAULT (''),
    NumMov INT NOT NULL DEFAULT (0),
    PRIMARY KEY (NumFactura, NumSerie)
)
GO
-- Renglones de la factura. IEPS es la cuota por unidad, TotalIEPS y TotalIVA los del renglón;
-- Monto es el importe del renglón con impuestos.
CREATE TABLE TArticulosFactura (
    NumFactura INT NOT NULL,
    NumSerie INT NOT NULL,
    Renglon INT NOT NULL,
    Volumen DECIMAL(18,4) NOT NULL DEFAULT (0),
    Descripcion VARCHAR(150) NOT NULL DEFAULT (''),
    Precio DECIMAL(18,4) NOT NULL DEFAULT (0),
    Monto DECIMAL(18,4) NOT NULL DEFAULT (0),
    IEPS DECIMAL(18,4) NOT NULL DEFAULT (0),
    TotalIEPS DECIMAL(18,4) NOT NULL DEFAULT (0),
    TotalIVA DECIMAL(18,4) NOT NULL DEFAULT (0),
    PRIMARY KEY (NumFactura, NumSerie, Renglon)
)
GO
-- Impuestos y renglones de totales de la factura (los de la tabla de totales de la página).
CREATE TABLE TImpuestosFactura (
    NumFactura INT NOT NULL,
    NumSerie INT NOT NULL,
    Renglon INT NOT NULL,
    Descripcion VARCHAR(150) NOT NULL DEFAULT (''),
    Importe MONEY NOT NULL DEFAULT (0),
    TipoImpuesto INT NOT NULL DEFAULT (0),
    TipoAplicacionImpuesto INT NOT NULL DEFAULT (0),
    Tasa DECIMAL(10,4) NOT NULL DEFAULT (0),
    PRIMARY KEY (NumFactura, NumSerie, Renglon)
)
GO
-- Series de notas de crédito: SerieBF es la serie electrónica, NumNCSiguiente el folio siguiente.
CREATE TABLE TSeriesNC (
    NumSerieNC INT NOT NULL PRIMARY KEY,
    SerieBF VARCHAR(10) NOT NULL,
    NumNCSiguiente INT NOT NULL DEFAULT (1)
)
GO
-- Notas de crédito: de la factura padre (NumFacturaPadre/NumSeriePadre) y, si está aplicada, a la
-- factura NumFacturaAplicada/NumSerieAplicada.
CREATE TABLE TNotasCredito (
    NumNotaCredito INT NOT NULL,
    NumSerieNC INT NOT NULL REFERENCES TSeriesNC (NumSerieNC),
    NumEmpresa INT NOT NULL,
    NumUsuario INT NOT NULL DEFAULT (0),
    Fecha_Emision DATETIME NOT NULL DEFAULT (GETDATE()),
    Concepto VARCHAR(4000) NOT NULL DEFAULT (''),
    InfoAdicional VARCHAR(500) NOT NULL DEFAULT (''),
    Monto MONEY NOT NULL DEFAULT (0),
    IVA DECIMAL(10,4) NOT NULL DEFAULT (0),
    Porcentaje DECIMAL(18,6) NOT NULL DEFAULT (0),
    NumFacturaPadre INT NOT NULL DEFAULT (0),
    NumSeriePadre INT NOT NULL DEFAULT (0),
    NumFacturaAplicada INT NOT NULL DEFAULT (0),
    NumSerieAplicada INT NOT NULL DEFAULT (0),
    Aplicada BIT NOT NULL DEFAULT (0),
    Cancelada BIT NOT NULL DEFAULT (0),
    SerieE VARCHAR(10) NOT NULL DEFAULT (''),
    NumNotaCreditoE INT NOT NULL DEFAULT (0),
    NombreArchivo VARCHAR(150) NOT NULL DEFAULT (''),
    EnviarCorreo BIT NOT NULL DEFAULT (0),
    ErrorFacturaElectronica VARCHAR(500) NOT NULL DEFAULT (''),
    PRIMARY KEY (NumNotaCredito, NumSerieNC)
)
GO
CREATE TABLE TArticulosNotaCredito (
    NumNotaCredito INT NOT NULL,
    NumSerieNC INT NOT NULL,
    Renglon INT NOT NULL,
    Volumen DECIMAL(18,4) NOT NULL DEFAULT (0),
    Descripcion VARCHAR(150) NOT NULL DEFAULT (''),
    Precio DECIMAL(18,4) NOT NULL DEFAULT (0),
    Monto DECIMAL(18,4) NOT NULL DEFAULT (0),
    IEPS DECIMAL(18,4) NOT NULL DEFAULT (0),
    TotalIEPS DECIMAL(18,4) NOT NULL DEFAULT (0),
    TotalIVA DECIMAL(18,4) NOT NULL DEFAULT (0),
    PRIMARY KEY (NumNotaCredito, NumSerieNC, Renglon)
)
GO
-- Productos que se facturan (BuscarProducto por código). Precio con impuestos; IEPS por unidad.
CREATE TABLE TProductos (
    Codigo VARCHAR(20) NOT NULL PRIMARY KEY,
    Descripcion VARCHAR(150) NOT NULL,
    Precio DECIMAL(18,4) NOT NULL DEFAULT (0),
    IEPS DECIMAL(18,4) NOT NULL DEFAULT (0)
)
GO
-- Solicitudes al servicio de facturación electrónica. ID es el NumTransaccion que espera
-- EsperarRespuesta. TipoSolicitud: 1 factura (NumDocumento/NumSerie de TFacturas), 2 nota de
-- crédito y 3 cancelación de nota de crédito (NumDocumento/NumSerie de TNotasCredito).
-- Estado: 0 pendiente, 1 atendida, 2 con error. Respuesta: "00" + NombreArchivo, o el código de
-- error y su texto.
CREATE TABLE TSolicitudesFE (
    ID INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    TipoSolicitud INT NOT NULL,
    NumDocumento INT NOT NULL,
    NumSerie INT NOT NULL,
    EnviarCorreo BIT NOT NULL DEFAULT (0),
    Estado INT NOT NULL DEFAULT (0),
    Respuesta VARCHAR(500) NOT NULL DEFAULT (''),
    FechaSolicitud DATETIME NOT NULL DEFAULT (GETDATE()),
    FechaRespuesta DATETIME NULL
)
GO
INSERT INTO TSeriesNC (NumSerieNC, SerieBF, NumNCSiguiente) VALUES (1, 'NC', 1)
GO
INSERT INTO TProductos (Codigo, Descripcion, Precio, IEPS)
VALUES ('1', 'MAGNA', 22.50, 0.4), ('2', 'PREMIUM', 24.20, 0.35), ('3', 'DIESEL', 24.80, 0.45), ('ACE', 'ACEITE 1L', 150, 0)
GO
