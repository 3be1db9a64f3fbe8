-- Tickets de venta de la estación. Los escribe el punto de venta; la autofacturación
-- (autofactura.aspx, factWS.asmx) los convierte en factura. CodigoTicket es el código impreso en
-- el ticket; Producto es el código del producto en TProductos; Precio y Monto llevan impuestos.
-- NumFactura/NumSerie: la factura en que se facturó el ticket, 0 si no se ha facturado.
CREATE TABLE TMovimientos (
    NumMov INT NOT NULL PRIMARY KEY,
    CodigoTicket INT NOT NULL,
    Fecha DATETIME NOT NULL DEFAULT (GETDATE()),
    Producto VARCHAR(20) NOT NULL,
    Volumen DECIMAL(18,4) NOT NULL DEFAULT (0),
    Precio DECIMAL(18,4) NOT NULL DEFAULT (0),
    Monto DECIMAL(18,4) NOT NULL DEFAULT (0),
    NumFactura INT NOT NULL DEFAULT (0),
    NumSerie INT NOT NULL DEFAULT (0)
)
GO
