-- Filas con que arranca el sistema: la estación y su configuración de facturación electrónica
-- (los directorios son relativos a la carpeta de trabajo del sitio), los catálogos y el usuario
-- "0" con que entran las páginas públicas.

INSERT INTO TEstacion (NumEs, RazonSocial, Siglas, Direccion, Ciudad, Estado, Telefono, Fax, RFC)
VALUES (1, 'SERVICIO LAS PALMAS SA DE CV', 'PALMAS', 'AV. JUAREZ 100', 'GUADALAJARA', 'JALISCO', '33 3600 0000', '33 3600 0001', 'SPA010101AB1')
GO
INSERT INTO TConfiguracionFE (NumEs, NumSerieElectronicaInternet, DirectorioPDF, DirectorioXML, PermitirFacturacionInternet, PermitirFacturacionLocalSinLoguearse)
VALUES (1, 2, 'fe/pdf', 'fe/xml', 1, 1)
GO
INSERT INTO TSeries (NumSerie, Descripcion, NumFacturaSerie) VALUES (1, 'A', 1), (2, 'I', 1)
GO
INSERT INTO TImpuestos (NumImpuesto, Descripcion, Tasa, TipoImpuesto, TipoAplicacionImpuesto)
VALUES (1, 'IVA 16%', 16, 1, 1), (2, 'RETENCION IVA 4%', 4, 1, 2)
GO
INSERT INTO TEstados (Estado, Descripcion)
VALUES (1, 'AGUASCALIENTES'), (2, 'BAJA CALIFORNIA'), (9, 'CIUDAD DE MEXICO'), (14, 'JALISCO'), (15, 'MEXICO'), (19, 'NUEVO LEON')
GO
INSERT INTO TTipoPago (TipoPago, Descripcion)
VALUES (1, 'EFECTIVO'), (2, 'CHEQUE'), (3, 'TRANSFERENCIA'), (4, 'TARJETA DE CREDITO'), (5, 'TARJETA DE DEBITO')
GO
INSERT INTO TUsuarios (NumUsuario, Usuario, Password, Activo) VALUES (0, '0', '0', 1)
GO
INSERT INTO TTipoEmpresa (TipoEmpresa, Descripcion)
VALUES (0, 'CONTADO'), (1, 'CREDITO'), (2, 'PREPAGO'), (3, 'ESPORADICO')
GO
INSERT INTO TTEstadoOperEmpresas (EstadoOperEmpresas, Descripcion)
VALUES (0, 'SUSPENDIDA'), (1, 'ACTIVA'), (2, 'BLOQUEADA')
GO
