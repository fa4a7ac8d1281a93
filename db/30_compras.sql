-- Compras (009 Compras, Devoluciones, Pedidos, BonificacionesNC) y cuentas por pagar de proveedores
-- (008 Proveedores): compras, devoluciones de compra, pedidos y prepedidos, bonificaciones y notas
-- de credito, pagos a proveedores.
-- Las tablas de catalogo (catProductosCat, catProductosCodigosCat, catProveedoresCat,
-- catDepartamentosCat) son del area 20; las de inventario (invExistencias, movimientos) estan en
-- 35_inventarios.sql. Los procedimientos las leen al correr.
USE BDBelvoVio;

CREATE TABLE IF NOT EXISTS comComprasCab (
    folioCompra VARCHAR(10) NOT NULL,
    codigoSucursal INT NOT NULL,
    codigoProveedor INT NOT NULL,
    documento VARCHAR(12) NOT NULL,
    fechaCompra DATETIME NULL,
    fechaDocumento DATETIME NULL,
    folioPedido VARCHAR(10) NOT NULL DEFAULT '',
    folioRecepcion VARCHAR(10) NOT NULL DEFAULT '',
    subTotal DECIMAL(19,4) NOT NULL DEFAULT 0,
    importeOferta DECIMAL(19,4) NOT NULL DEFAULT 0,
    importeFinanciero DECIMAL(19,4) NOT NULL DEFAULT 0,
    importeIVA DECIMAL(19,4) NOT NULL DEFAULT 0,
    estatus VARCHAR(1) NOT NULL DEFAULT 'V',
    tipoCompra VARCHAR(1) NOT NULL DEFAULT '',
    folioFactura VARCHAR(12) NOT NULL DEFAULT '',
    PRIMARY KEY (folioCompra, codigoSucursal),
    KEY ixComprasDocumento (documento, codigoProveedor)
);

CREATE TABLE IF NOT EXISTS comComprasDet (
    folioCompra VARCHAR(10) NOT NULL,
    codigoSucursal INT NOT NULL,
    codigoProducto INT NOT NULL,
    renglon SMALLINT NOT NULL,
    codigoRelacionado VARCHAR(13) NOT NULL,
    cantidadCompra DECIMAL(10,4) NOT NULL DEFAULT 0,
    cantidadDevuelta DECIMAL(10,4) NOT NULL DEFAULT 0,
    cantidadPedida DECIMAL(10,4) NOT NULL DEFAULT 0,
    cantidadSurtida DECIMAL(10,4) NOT NULL DEFAULT 0,
    precioUnitario DECIMAL(19,4) NOT NULL DEFAULT 0,
    porcentajeOferta DECIMAL(10,4) NOT NULL DEFAULT 0,
    importeOferta DECIMAL(19,4) NOT NULL DEFAULT 0,
    porcentajeFinanciero DECIMAL(10,4) NOT NULL DEFAULT 0,
    importeFinanciero DECIMAL(19,4) NOT NULL DEFAULT 0,
    codigoTasaIVA SMALLINT NOT NULL DEFAULT 0,
    porcentajeTasaIVA DECIMAL(10,4) NOT NULL DEFAULT 0,
    importeTasaIVA DECIMAL(19,4) NOT NULL DEFAULT 0,
    PRIMARY KEY (folioCompra, codigoSucursal, codigoProducto, renglon)
);

-- Facturas de proveedores integradas de sus archivos (servicio 002); la compra las toma por documento
CREATE TABLE IF NOT EXISTS comFacturas (
    codigoSucursal INT NOT NULL,
    codigoProveedor INT NOT NULL,
    folioFactura VARCHAR(12) NOT NULL,
    codigoProducto INT NOT NULL DEFAULT 0,
    renglon INT NOT NULL,
    fechaFactura DATETIME NULL,
    codigoRelacionado VARCHAR(13) NOT NULL DEFAULT '',
    cantidadConCargo INT NOT NULL DEFAULT 0,
    cantidadSinCargo INT NOT NULL DEFAULT 0,
    precioFarmacia DECIMAL(19,4) NOT NULL DEFAULT 0,
    tasaIVA DECIMAL(10,4) NOT NULL DEFAULT 0,
    descuentoOferta DECIMAL(10,4) NOT NULL DEFAULT 0,
    descuentoFinanciero DECIMAL(10,4) NOT NULL DEFAULT 0,
    folioPedido VARCHAR(10) NOT NULL DEFAULT '',
    PRIMARY KEY (codigoSucursal, codigoProveedor, folioFactura, renglon)
);

-- Porcentaje de bonificacion (nota de credito) que da un proveedor por producto, vigente desde fecha
CREATE TABLE IF NOT EXISTS catProductosProveedoresBonificacionNC (
    fecha DATETIME NOT NULL,
    codigoProveedor INT NOT NULL,
    codigoProducto INT NOT NULL,
    codigoRelacionado VARCHAR(13) NOT NULL DEFAULT '',
    porcentajeBonificacion DECIMAL(10,4) NOT NULL DEFAULT 0,
    PRIMARY KEY (fecha, codigoProveedor, codigoProducto)
);

-- Precios de catalogo (P) y de oferta (O) de los proveedores para los pedidos
CREATE TABLE IF NOT EXISTS comProductosPrecioOferta (
    codigoProveedor INT NOT NULL,
    codigoProducto INT NOT NULL,
    tipoCatalogo VARCHAR(1) NOT NULL,
    codigoRelacionado VARCHAR(13) NOT NULL DEFAULT '',
    precioUnitario DECIMAL(19,4) NOT NULL DEFAULT 0,
    porcentajeDescuentoOferta DECIMAL(10,4) NOT NULL DEFAULT 0,
    porcentajeDescuentoFinanciero DECIMAL(10,4) NOT NULL DEFAULT 0,
    fecha DATETIME NULL,
    PRIMARY KEY (codigoProveedor, codigoProducto, tipoCatalogo)
);

CREATE TABLE IF NOT EXISTS comDevolucionesCab (
    folioDevolucion VARCHAR(10) NOT NULL,
    codigoSucursal INT NOT NULL,
    codigoProveedor INT NOT NULL,
    fechaDevolucion DATETIME NULL,
    folioCompra VARCHAR(10) NOT NULL DEFAULT '',
    documento VARCHAR(12) NOT NULL DEFAULT '',
    subTotal DECIMAL(19,4) NOT NULL DEFAULT 0,
    importeOferta DECIMAL(19,4) NOT NULL DEFAULT 0,
    importeFinanciero DECIMAL(19,4) NOT NULL DEFAULT 0,
    importeIVA DECIMAL(19,4) NOT NULL DEFAULT 0,
    estatus VARCHAR(1) NOT NULL DEFAULT 'V',
    folioNota VARCHAR(12) NOT NULL DEFAULT '',
    importeBonificacion DECIMAL(19,4) NOT NULL DEFAULT 0,
    PRIMARY KEY (folioDevolucion, codigoSucursal)
);

CREATE TABLE IF NOT EXISTS comDevolucionesDet (
    folioDevolucion VARCHAR(10) NOT NULL,
    codigoSucursal INT NOT NULL,
    codigoProducto INT NOT NULL,
    renglon INT NOT NULL,
    codigoRelacionado VARCHAR(13) NOT NULL DEFAULT '',
    cantidad DECIMAL(10,4) NOT NULL DEFAULT 0,
    precioUnitario DECIMAL(19,4) NOT NULL DEFAULT 0,
    porcentajeOferta DECIMAL(10,4) NOT NULL DEFAULT 0,
    importeOferta DECIMAL(19,4) NOT NULL DEFAULT 0,
    porcentajeFinanciero DECIMAL(10,4) NOT NULL DEFAULT 0,
    importeFinanciero DECIMAL(19,4) NOT NULL DEFAULT 0,
    codigoTasaIVA INT NOT NULL DEFAULT 0,
    porcentajeTasaIVA DECIMAL(10,4) NOT NULL DEFAULT 0,
    importeTasaIVA DECIMAL(19,4) NOT NULL DEFAULT 0,
    importeUnitarioDevolver DECIMAL(19,4) NOT NULL DEFAULT 0,
    tipoIncidencia VARCHAR(1) NOT NULL DEFAULT '',
    importeBonificacion DECIMAL(19,4) NOT NULL DEFAULT 0,
    PRIMARY KEY (folioDevolucion, codigoSucursal, codigoProducto, renglon)
);

CREATE TABLE IF NOT EXISTS comBonificacionesNCCab (
    folioBonificacion VARCHAR(10) NOT NULL,
    codigoSucursal INT NOT NULL,
    codigoProveedor INT NOT NULL,
    fechaBonificacion DATETIME NULL,
    folioCompra VARCHAR(10) NOT NULL DEFAULT '',
    documento VARCHAR(12) NOT NULL DEFAULT '',
    importeBonificacion DECIMAL(19,4) NOT NULL DEFAULT 0,
    estatus VARCHAR(1) NOT NULL DEFAULT 'V',
    folioNota VARCHAR(12) NOT NULL DEFAULT '',
    importeIVA DECIMAL(19,4) NOT NULL DEFAULT 0,
    codigoUsuario VARCHAR(5) NULL,
    PRIMARY KEY (folioBonificacion, codigoSucursal)
);

CREATE TABLE IF NOT EXISTS comBonificacionesNCDet (
    folioBonificacion VARCHAR(10) NOT NULL,
    codigoSucursal INT NOT NULL,
    codigoProducto INT NOT NULL,
    renglon SMALLINT NOT NULL,
    codigoRelacionado VARCHAR(13) NOT NULL DEFAULT '',
    cantidad DECIMAL(10,4) NOT NULL DEFAULT 0,
    importeBonificacion DECIMAL(19,4) NOT NULL DEFAULT 0,
    porcentajeBonificacion DECIMAL(10,4) NOT NULL DEFAULT 0,
    porcentajeTasaIVA DECIMAL(10,4) NOT NULL DEFAULT 0,
    importeTasaIVA DECIMAL(19,4) NOT NULL DEFAULT 0,
    PRIMARY KEY (folioBonificacion, codigoSucursal, codigoProducto, renglon)
);

CREATE TABLE IF NOT EXISTS pedPedidosCab (
    folioPedido VARCHAR(10) NOT NULL,
    codigoSucursal INT NOT NULL,
    codigoProveedor INT NOT NULL,
    fechaPedido DATETIME NULL,
    fechaSurtido DATETIME NULL,
    estatus VARCHAR(1) NOT NULL DEFAULT 'V',
    tipoPedido VARCHAR(1) NOT NULL DEFAULT 'A',
    PRIMARY KEY (folioPedido, codigoSucursal)
);

CREATE TABLE IF NOT EXISTS pedPedidosDet (
    folioPedido VARCHAR(10) NOT NULL,
    codigoSucursal INT NOT NULL,
    codigoProducto INT NOT NULL,
    codigoRelacionado VARCHAR(13) NOT NULL,
    cantidadPedidaConCargo DECIMAL(10,4) NOT NULL DEFAULT 0,
    cantidadPedidaSinCargo DECIMAL(10,4) NOT NULL DEFAULT 0,
    cantidadSurtida DECIMAL(10,4) NOT NULL DEFAULT 0,
    precioUnitario DECIMAL(19,4) NOT NULL DEFAULT 0,
    importeOferta DECIMAL(19,4) NOT NULL DEFAULT 0,
    porcentajeOferta DECIMAL(10,4) NOT NULL DEFAULT 0,
    importeFinanciero DECIMAL(19,4) NOT NULL DEFAULT 0,
    porcentajeFinanciero DECIMAL(10,4) NOT NULL DEFAULT 0,
    codigoTasaIVA SMALLINT NOT NULL DEFAULT 0,
    importeIVA DECIMAL(19,4) NOT NULL DEFAULT 0,
    tasaIVA DECIMAL(10,4) NOT NULL DEFAULT 0,
    estatus VARCHAR(1) NOT NULL DEFAULT 'V',
    porcentajeBonificacion DOUBLE NULL,
    PRIMARY KEY (folioPedido, codigoSucursal, codigoProducto, codigoRelacionado)
);

-- Borrador del pedido sugerido (lo que quedo sin pedir)
CREATE TABLE IF NOT EXISTS pedPrepedidos (
    fechaPrepedido DATETIME NOT NULL,
    tipoPedido VARCHAR(1) NOT NULL,
    codigoProveedor INT NOT NULL,
    codigoProducto INT NOT NULL,
    renglon INT NOT NULL,
    codigoRelacionado VARCHAR(13) NOT NULL,
    cantidadPedida DECIMAL(10,4) NOT NULL DEFAULT 0,
    cantidadPedidaConCargo DECIMAL(10,4) NOT NULL DEFAULT 0,
    cantidadPedidaSinCargo DECIMAL(10,4) NOT NULL DEFAULT 0,
    precioFarmacia DECIMAL(19,4) NOT NULL DEFAULT 0,
    porcentajeOferta DECIMAL(10,4) NOT NULL DEFAULT 0,
    porcentajeFinanciero DECIMAL(10,4) NOT NULL DEFAULT 0,
    tipoPrecioOferta VARCHAR(1) NOT NULL DEFAULT '',
    porcentajeBonificacion DOUBLE NULL,
    PRIMARY KEY (fechaPrepedido, tipoPedido, codigoProveedor, codigoProducto, renglon)
);

-- Cuentas por pagar: pagos a compras y notas de credito de proveedores
CREATE TABLE IF NOT EXISTS comPagos (
    folioPago VARCHAR(10) NOT NULL,
    codigoSucursal INT NOT NULL,
    codigoProveedor INT NOT NULL,
    folioCompra VARCHAR(10) NOT NULL,
    fechaPago DATETIME NULL,
    importePago DECIMAL(19,4) NOT NULL DEFAULT 0,
    cancelado TINYINT(1) NOT NULL DEFAULT 0,
    fechaCancelacion DATETIME NULL,
    codigoUsuario VARCHAR(5) NOT NULL DEFAULT '',
    codigoUsuarioCancelacion VARCHAR(5) NOT NULL DEFAULT '',
    PRIMARY KEY (folioPago, codigoSucursal, codigoProveedor, folioCompra)
);

CREATE TABLE IF NOT EXISTS cxpNotasCredito (
    codigoProveedor INT NOT NULL,
    folioNota VARCHAR(15) NOT NULL,
    tipoNota VARCHAR(1) NOT NULL DEFAULT '',
    fechaNota DATETIME NULL,
    fechaAplicacion DATETIME NULL,
    folioPagoAplicacion VARCHAR(10) NOT NULL DEFAULT '',
    concepto VARCHAR(150) NOT NULL DEFAULT '',
    subTotal DECIMAL(19,4) NOT NULL DEFAULT 0,
    importeOferta DECIMAL(19,4) NOT NULL DEFAULT 0,
    importeFinanciero DECIMAL(19,4) NOT NULL DEFAULT 0,
    importeIVA DECIMAL(19,4) NOT NULL DEFAULT 0,
    estatus VARCHAR(1) NOT NULL DEFAULT 'V',
    codigoUsuario VARCHAR(5) NULL,
    PRIMARY KEY (codigoProveedor, folioNota)
);

DELIMITER //

-- Valor de un agrupador de los reportes de compras, devoluciones y bonificaciones: 1 proveedor,
-- 2 departamento, 3 grava IVA, 4 producto, 5 seguimiento, 6 tipo de producto, 7 usuario, 8 caducable
CREATE OR REPLACE FUNCTION fnAgrupadorCompras(pAgrupador INT, pProveedor VARCHAR(100), pDepartamento VARCHAR(50),
                                              pGravaIVA VARCHAR(2), pProducto VARCHAR(120), pSeguimiento VARCHAR(2),
                                              pTipoProducto VARCHAR(1), pUsuario VARCHAR(5), pCaducable VARCHAR(2))
RETURNS VARCHAR(120) DETERMINISTIC
RETURN CASE pAgrupador
           WHEN 1 THEN pProveedor WHEN 2 THEN pDepartamento WHEN 3 THEN pGravaIVA WHEN 4 THEN pProducto
           WHEN 5 THEN pSeguimiento WHEN 6 THEN pTipoProducto WHEN 7 THEN pUsuario WHEN 8 THEN pCaducable
           ELSE '' END //

-- ----------------------------------------------------------------------------------------------
-- Compras
-- ----------------------------------------------------------------------------------------------

-- Listado de compras con su detalle (dos resultados): 1 por rango de fechas (proveedor 0 = todos),
-- 2 por documento
CREATE OR REPLACE PROCEDURE upCCompras(IN `@fechaInicial` DATETIME, IN `@fechaFinal` DATETIME, IN `@codigoProveedor` INT,
                                       IN `@codigoSucursal` INT, IN `@folioCompra` VARCHAR(10), IN `@documento` VARCHAR(12),
                                       IN `@opcion` INT)
BEGIN
    DROP TEMPORARY TABLE IF EXISTS tmpListadoCompras;
    CREATE TEMPORARY TABLE tmpListadoCompras AS
        SELECT C.folioCompra, C.documento, C.fechaCompra, C.codigoProveedor, IFNULL(P.nombreProveedor, '') AS nombreProveedor,
               C.folioFactura, C.folioPedido, C.codigoSucursal
          FROM comComprasCab C
          LEFT JOIN catProveedoresCat P ON P.codigoProveedor = C.codigoProveedor
         WHERE C.codigoSucursal = `@codigoSucursal` AND C.estatus <> 'C'
           AND ((`@opcion` = 1 AND DATE(C.fechaCompra) BETWEEN DATE(`@fechaInicial`) AND DATE(`@fechaFinal`)
                 AND (IFNULL(`@codigoProveedor`, 0) = 0 OR C.codigoProveedor = `@codigoProveedor`))
             OR (`@opcion` = 2 AND C.documento = TRIM(`@documento`)));
    SELECT folioCompra, documento, fechaCompra, codigoProveedor, nombreProveedor, folioFactura, folioPedido
      FROM tmpListadoCompras ORDER BY fechaCompra DESC, folioCompra;
    SELECT D.folioCompra, D.codigoProducto, D.codigoRelacionado, IFNULL(PR.descripcionProducto, '') AS descripcionProducto,
           SUM(D.cantidadCompra) AS cantidadCompra, SUM(D.cantidadDevuelta) AS cantidadDevuelta,
           MAX(D.precioUnitario) AS precioUnitario, MAX(D.porcentajeOferta) AS porcentajeOferta, MAX(D.importeOferta) AS importeOferta,
           MAX(D.porcentajeFinanciero) AS porcentajeFinanciero, MAX(D.importeFinanciero) AS importeFinanciero,
           MAX(D.codigoTasaIVA) AS codigoTasaIVA, MAX(D.porcentajeTasaIVA) AS porcentajeTasaIVA, MAX(D.importeTasaIVA) AS importeTasaIVA,
           MAX(D.precioUnitario - D.importeOferta - D.importeFinanciero + D.importeTasaIVA) AS precioConIVA
      FROM comComprasDet D
      JOIN tmpListadoCompras T ON T.folioCompra = D.folioCompra AND T.codigoSucursal = D.codigoSucursal
      LEFT JOIN catProductosCat PR ON PR.codigoProducto = D.codigoProducto
     GROUP BY D.folioCompra, D.codigoProducto, D.codigoRelacionado, PR.descripcionProducto
     ORDER BY D.folioCompra, MIN(D.renglon);
    DROP TEMPORARY TABLE IF EXISTS tmpListadoCompras;
END //

-- Encabezados de compra: 1 una compra por documento, sucursal y proveedor; 3 estado de cuenta del
-- proveedor (importe, abonos y saldo de cada compra); 4 compras del proveedor con saldo, para abonar
CREATE OR REPLACE PROCEDURE upCComprasCab(IN `@folioCompra` VARCHAR(10), IN `@codigoSucursal` INT, IN `@codigoProveedor` INT,
                                          IN `@documento` VARCHAR(12), IN `@fechaCompra` DATETIME, IN `@fechaDocumento` DATETIME,
                                          IN `@folioPedido` VARCHAR(10), IN `@folioRecepcion` VARCHAR(10), IN `@subTotal` DECIMAL(19,4),
                                          IN `@importeOferta` DECIMAL(19,4), IN `@importeFinanciero` DECIMAL(19,4),
                                          IN `@importeIVA` DECIMAL(19,4), IN `@estatus` VARCHAR(1), IN `@tipoCompra` VARCHAR(1),
                                          IN `@folioFactura` VARCHAR(12), IN `@opcion` TINYINT)
BEGIN
    IF `@opcion` = 1 THEN
        SELECT C.folioCompra, C.codigoSucursal, C.codigoProveedor, C.documento, C.fechaCompra, C.fechaDocumento, C.folioPedido,
               C.folioRecepcion, C.subTotal, C.importeOferta, C.importeFinanciero, C.importeIVA, C.estatus, C.tipoCompra,
               C.folioFactura, IFNULL(P.nombreProveedor, '') AS nombreProveedor, '' AS descripcionLaboratorio,
               IFNULL(P.RFC, '') AS RFCProveedor
          FROM comComprasCab C
          LEFT JOIN catProveedoresCat P ON P.codigoProveedor = C.codigoProveedor
         WHERE C.documento = TRIM(`@documento`) AND C.codigoSucursal = `@codigoSucursal` AND C.codigoProveedor = `@codigoProveedor`
           AND C.estatus <> 'C';
    ELSEIF `@opcion` IN (3, 4) THEN
        DROP TEMPORARY TABLE IF EXISTS tmpComprasCredito;
        CREATE TEMPORARY TABLE tmpComprasCredito AS
            SELECT C.folioCompra, C.codigoSucursal, C.codigoProveedor, C.documento, C.fechaCompra,
                   C.subTotal - C.importeOferta - C.importeFinanciero + C.importeIVA AS importe,
                   IFNULL((SELECT SUM(G.importePago) FROM comPagos G
                            WHERE G.folioCompra = C.folioCompra AND G.codigoSucursal = C.codigoSucursal
                              AND G.codigoProveedor = C.codigoProveedor AND G.cancelado = 0), 0) AS abonos
              FROM comComprasCab C
             WHERE C.codigoProveedor = `@codigoProveedor` AND C.codigoSucursal = `@codigoSucursal` AND C.estatus <> 'C';
        IF `@opcion` = 3 THEN
            SELECT folioCompra, codigoSucursal, codigoProveedor, documento, fechaCompra, importe, abonos, importe - abonos AS saldo
              FROM tmpComprasCredito ORDER BY fechaCompra, folioCompra;
        ELSE
            SELECT folioCompra, codigoSucursal, codigoProveedor, documento, fechaCompra, importe, CAST(0 AS DECIMAL(19,4)) AS pago,
                   importe - abonos AS saldo
              FROM tmpComprasCredito WHERE importe - abonos > 0 ORDER BY fechaCompra, folioCompra;
        END IF;
        DROP TEMPORARY TABLE IF EXISTS tmpComprasCredito;
    END IF;
END //

-- Detalle de compra: 1 el de una compra; 2 el de las compras de la sucursal con su importe
CREATE OR REPLACE PROCEDURE upCComprasDet(IN `@folioCompra` VARCHAR(10), IN `@codigoSucursal` INT, IN `@codigoProducto` INT,
                                          IN `@renglon` SMALLINT, IN `@codigoRelacionado` VARCHAR(13), IN `@cantidadCompra` DECIMAL(10,4),
                                          IN `@cantidadDevuelta` DECIMAL(10,4), IN `@cantidadPedida` DECIMAL(10,4),
                                          IN `@cantidadSurtida` DECIMAL(10,4), IN `@precioUnitario` DECIMAL(19,4),
                                          IN `@porcentajeOferta` DECIMAL(10,4), IN `@importeOferta` DECIMAL(19,4),
                                          IN `@porcentajeFinanciero` DECIMAL(10,4), IN `@importeFinanciero` DECIMAL(19,4),
                                          IN `@codigoTasaIVA` SMALLINT, IN `@porcentajeTasaIVA` DECIMAL(10,4),
                                          IN `@importeTasaIVA` DECIMAL(19,4), IN `@opcion` TINYINT)
BEGIN
    IF `@opcion` = 1 THEN
        SELECT D.folioCompra, D.codigoSucursal, D.codigoProducto, D.renglon, D.codigoRelacionado,
               IFNULL(P.descripcionProducto, '') AS descripcionProducto, D.cantidadCompra, D.cantidadDevuelta, D.cantidadPedida,
               D.cantidadSurtida, D.precioUnitario, D.porcentajeOferta, D.importeOferta, D.porcentajeFinanciero,
               D.importeFinanciero, D.codigoTasaIVA, D.porcentajeTasaIVA, D.importeTasaIVA
          FROM comComprasDet D
          LEFT JOIN catProductosCat P ON P.codigoProducto = D.codigoProducto
         WHERE D.folioCompra = `@folioCompra` AND D.codigoSucursal = `@codigoSucursal`
         ORDER BY D.renglon;
    ELSEIF `@opcion` = 2 THEN
        SELECT D.folioCompra, D.codigoSucursal, D.codigoProducto, D.codigoRelacionado,
               IFNULL(MAX(P.descripcionProducto), '') AS descripcionProducto, SUM(D.cantidadCompra) AS cantidadCompra,
               MAX(D.precioUnitario - D.importeOferta - D.importeFinanciero + D.importeTasaIVA) AS precio,
               SUM(D.cantidadCompra * (D.precioUnitario - D.importeOferta - D.importeFinanciero + D.importeTasaIVA)) AS importe
          FROM comComprasDet D
          JOIN comComprasCab C ON C.folioCompra = D.folioCompra AND C.codigoSucursal = D.codigoSucursal AND C.estatus <> 'C'
          LEFT JOIN catProductosCat P ON P.codigoProducto = D.codigoProducto
         WHERE D.codigoSucursal = `@codigoSucursal`
         GROUP BY D.folioCompra, D.codigoSucursal, D.codigoProducto, D.codigoRelacionado
         ORDER BY D.folioCompra, MIN(D.renglon);
    END IF;
END //

CREATE OR REPLACE PROCEDURE upIComprasCab(IN `@folioCompra` VARCHAR(10), IN `@codigoSucursal` INT, IN `@codigoProveedor` INT,
                                          IN `@documento` VARCHAR(12), IN `@fechaCompra` DATETIME, IN `@fechaDocumento` DATETIME,
                                          IN `@folioPedido` VARCHAR(10), IN `@folioRecepcion` VARCHAR(10), IN `@subTotal` DECIMAL(19,4),
                                          IN `@importeOferta` DECIMAL(19,4), IN `@importeFinanciero` DECIMAL(19,4),
                                          IN `@importeIVA` DECIMAL(19,4), IN `@estatus` VARCHAR(1), IN `@tipoCompra` VARCHAR(1),
                                          IN `@folioFactura` VARCHAR(12))
BEGIN
    IF EXISTS (SELECT 1 FROM comComprasCab WHERE documento = TRIM(`@documento`) AND codigoProveedor = `@codigoProveedor`
                                             AND codigoSucursal = `@codigoSucursal` AND estatus <> 'C') THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'Ya existe el documento para el proveedor';
    END IF;
    INSERT INTO comComprasCab (folioCompra, codigoSucursal, codigoProveedor, documento, fechaCompra, fechaDocumento, folioPedido,
                               folioRecepcion, subTotal, importeOferta, importeFinanciero, importeIVA, estatus, tipoCompra, folioFactura)
    VALUES (`@folioCompra`, `@codigoSucursal`, `@codigoProveedor`, TRIM(`@documento`), `@fechaCompra`, `@fechaDocumento`,
            IFNULL(`@folioPedido`, ''), IFNULL(`@folioRecepcion`, ''), IFNULL(`@subTotal`, 0), IFNULL(`@importeOferta`, 0),
            IFNULL(`@importeFinanciero`, 0), IFNULL(`@importeIVA`, 0), IFNULL(NULLIF(`@estatus`, ''), 'V'),
            IFNULL(`@tipoCompra`, ''), IFNULL(`@folioFactura`, ''));
END //

CREATE OR REPLACE PROCEDURE upMComprasCab(IN `@folioCompra` VARCHAR(10), IN `@codigoSucursal` INT, IN `@codigoProveedor` INT,
                                          IN `@documento` VARCHAR(12), IN `@fechaCompra` DATETIME, IN `@fechaDocumento` DATETIME,
                                          IN `@folioPedido` VARCHAR(10), IN `@folioRecepcion` VARCHAR(10), IN `@subTotal` DECIMAL(19,4),
                                          IN `@importeOferta` DECIMAL(19,4), IN `@importeFinanciero` DECIMAL(19,4),
                                          IN `@importeIVA` DECIMAL(19,4), IN `@estatus` VARCHAR(1), IN `@tipoCompra` VARCHAR(1),
                                          IN `@folioFactura` VARCHAR(12), IN `@opcion` TINYINT)
BEGIN
    UPDATE comComprasCab
       SET codigoProveedor = `@codigoProveedor`, documento = TRIM(`@documento`), fechaCompra = `@fechaCompra`,
           fechaDocumento = `@fechaDocumento`, folioPedido = `@folioPedido`, folioRecepcion = `@folioRecepcion`,
           subTotal = `@subTotal`, importeOferta = `@importeOferta`, importeFinanciero = `@importeFinanciero`,
           importeIVA = `@importeIVA`, estatus = `@estatus`, tipoCompra = `@tipoCompra`, folioFactura = `@folioFactura`
     WHERE folioCompra = `@folioCompra` AND codigoSucursal = `@codigoSucursal`;
END //

CREATE OR REPLACE PROCEDURE upEComprasCab(IN `@folioCompra` VARCHAR(10), IN `@codigoSucursal` INT, IN `@codigoProveedor` INT,
                                          IN `@documento` VARCHAR(12), IN `@fechaCompra` DATETIME, IN `@fechaDocumento` DATETIME,
                                          IN `@folioPedido` VARCHAR(10), IN `@folioRecepcion` VARCHAR(10), IN `@subTotal` DECIMAL(19,4),
                                          IN `@importeOferta` DECIMAL(19,4), IN `@importeFinanciero` DECIMAL(19,4),
                                          IN `@importeIVA` DECIMAL(19,4), IN `@estatus` VARCHAR(1), IN `@tipoCompra` VARCHAR(1),
                                          IN `@folioFactura` VARCHAR(12), IN `@opcion` TINYINT)
BEGIN
    DELETE FROM comComprasDet WHERE folioCompra = `@folioCompra` AND codigoSucursal = `@codigoSucursal`;
    DELETE FROM comComprasCab WHERE folioCompra = `@folioCompra` AND codigoSucursal = `@codigoSucursal`;
END //

CREATE OR REPLACE PROCEDURE upIComprasDet(IN `@folioCompra` VARCHAR(10), IN `@codigoSucursal` INT, IN `@codigoProducto` INT,
                                          IN `@renglon` SMALLINT, IN `@codigoRelacionado` VARCHAR(13), IN `@cantidadCompra` DECIMAL(10,4),
                                          IN `@cantidadDevuelta` DECIMAL(10,4), IN `@cantidadPedida` DECIMAL(10,4),
                                          IN `@cantidadSurtida` DECIMAL(10,4), IN `@precioUnitario` DECIMAL(19,4),
                                          IN `@porcentajeOferta` DECIMAL(10,4), IN `@importeOferta` DECIMAL(19,4),
                                          IN `@porcentajeFinanciero` DECIMAL(10,4), IN `@importeFinanciero` DECIMAL(19,4),
                                          IN `@codigoTasaIVA` SMALLINT, IN `@porcentajeTasaIVA` DECIMAL(10,4),
                                          IN `@importeTasaIVA` DECIMAL(19,4))
BEGIN
    INSERT INTO comComprasDet (folioCompra, codigoSucursal, codigoProducto, renglon, codigoRelacionado, cantidadCompra,
                               cantidadDevuelta, cantidadPedida, cantidadSurtida, precioUnitario, porcentajeOferta, importeOferta,
                               porcentajeFinanciero, importeFinanciero, codigoTasaIVA, porcentajeTasaIVA, importeTasaIVA)
    VALUES (`@folioCompra`, `@codigoSucursal`, `@codigoProducto`, `@renglon`, TRIM(`@codigoRelacionado`), `@cantidadCompra`,
            IFNULL(`@cantidadDevuelta`, 0), IFNULL(`@cantidadPedida`, 0), IFNULL(`@cantidadSurtida`, 0), `@precioUnitario`,
            IFNULL(`@porcentajeOferta`, 0), IFNULL(`@importeOferta`, 0), IFNULL(`@porcentajeFinanciero`, 0),
            IFNULL(`@importeFinanciero`, 0), IFNULL(`@codigoTasaIVA`, 0), IFNULL(`@porcentajeTasaIVA`, 0), IFNULL(`@importeTasaIVA`, 0));
END //

-- 1 modifica el renglon; 2 suma a lo devuelto del producto en la compra (devolucion de compra, que
-- manda el codigo relacionado sin renglon ni sucursal)
CREATE OR REPLACE PROCEDURE upMComprasDet(IN `@folioCompra` VARCHAR(10), IN `@codigoSucursal` INT, IN `@codigoProducto` INT,
                                          IN `@renglon` SMALLINT, IN `@codigoRelacionado` VARCHAR(13), IN `@cantidadCompra` DECIMAL(10,4),
                                          IN `@cantidadDevuelta` DECIMAL(10,4), IN `@cantidadPedida` DECIMAL(10,4),
                                          IN `@cantidadSurtida` DECIMAL(10,4), IN `@precioUnitario` DECIMAL(19,4),
                                          IN `@porcentajeOferta` DECIMAL(10,4), IN `@importeOferta` DECIMAL(19,4),
                                          IN `@porcentajeFinanciero` DECIMAL(10,4), IN `@importeFinanciero` DECIMAL(19,4),
                                          IN `@codigoTasaIVA` SMALLINT, IN `@porcentajeTasaIVA` DECIMAL(10,4),
                                          IN `@importeTasaIVA` DECIMAL(19,4), IN `@opcion` TINYINT)
BEGIN
    DECLARE vPendiente DECIMAL(10,4) DEFAULT IFNULL(`@cantidadDevuelta`, 0);
    DECLARE vRenglon SMALLINT;
    DECLARE vDisponible DECIMAL(10,4);
    IF `@opcion` = 1 THEN
        UPDATE comComprasDet
           SET codigoRelacionado = TRIM(`@codigoRelacionado`), cantidadCompra = `@cantidadCompra`, cantidadDevuelta = `@cantidadDevuelta`,
               cantidadPedida = `@cantidadPedida`, cantidadSurtida = `@cantidadSurtida`, precioUnitario = `@precioUnitario`,
               porcentajeOferta = `@porcentajeOferta`, importeOferta = `@importeOferta`, porcentajeFinanciero = `@porcentajeFinanciero`,
               importeFinanciero = `@importeFinanciero`, codigoTasaIVA = `@codigoTasaIVA`, porcentajeTasaIVA = `@porcentajeTasaIVA`,
               importeTasaIVA = `@importeTasaIVA`
         WHERE folioCompra = `@folioCompra` AND codigoSucursal = `@codigoSucursal` AND codigoProducto = `@codigoProducto`
           AND renglon = `@renglon`;
    ELSEIF `@opcion` = 2 THEN
        -- lo devuelto se reparte entre los renglones del producto con ese codigo, en orden
        WHILE vPendiente > 0 DO
            SET vRenglon = NULL;
            SELECT renglon, cantidadCompra - cantidadDevuelta INTO vRenglon, vDisponible
              FROM comComprasDet
             WHERE folioCompra = `@folioCompra` AND codigoProducto = `@codigoProducto`
               AND codigoRelacionado = TRIM(`@codigoRelacionado`)
               AND (`@codigoSucursal` IS NULL OR codigoSucursal = `@codigoSucursal`)
               AND cantidadCompra - cantidadDevuelta > 0
             ORDER BY renglon LIMIT 1;
            IF vRenglon IS NULL THEN
                SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'La cantidad devuelta es mayor a la comprada';
            END IF;
            UPDATE comComprasDet SET cantidadDevuelta = cantidadDevuelta + LEAST(vPendiente, vDisponible)
             WHERE folioCompra = `@folioCompra` AND codigoProducto = `@codigoProducto` AND renglon = vRenglon
               AND (`@codigoSucursal` IS NULL OR codigoSucursal = `@codigoSucursal`);
            SET vPendiente = vPendiente - LEAST(vPendiente, vDisponible);
        END WHILE;
    END IF;
END //

CREATE OR REPLACE PROCEDURE upEComprasDet(IN `@folioCompra` VARCHAR(10), IN `@codigoSucursal` INT, IN `@codigoProducto` INT,
                                          IN `@renglon` SMALLINT, IN `@codigoRelacionado` VARCHAR(13), IN `@cantidadCompra` DECIMAL(10,4),
                                          IN `@cantidadDevuelta` DECIMAL(10,4), IN `@cantidadPedida` DECIMAL(10,4),
                                          IN `@cantidadSurtida` DECIMAL(10,4), IN `@precioUnitario` DECIMAL(19,4),
                                          IN `@porcentajeOferta` DECIMAL(10,4), IN `@importeOferta` DECIMAL(19,4),
                                          IN `@porcentajeFinanciero` DECIMAL(10,4), IN `@importeFinanciero` DECIMAL(19,4),
                                          IN `@codigoTasaIVA` SMALLINT, IN `@porcentajeTasaIVA` DECIMAL(10,4),
                                          IN `@importeTasaIVA` DECIMAL(19,4), IN `@opcion` TINYINT)
BEGIN
    DELETE FROM comComprasDet
     WHERE folioCompra = `@folioCompra` AND codigoSucursal = `@codigoSucursal` AND codigoProducto = `@codigoProducto`
       AND renglon = `@renglon`;
END //

-- Reporte de compras por renglon, con filtros (0, 2 o 'T' = todos) y hasta tres agrupadores
CREATE OR REPLACE PROCEDURE upCComprasReporte(IN `@codigoSucursal` INT, IN `@codigoProveedor` INT, IN `@fechaInicio` DATETIME,
                                              IN `@fechaFinal` DATETIME, IN `@folioCompra` VARCHAR(10), IN `@agrupador1` SMALLINT,
                                              IN `@agrupador2` SMALLINT, IN `@agrupador3` SMALLINT, IN `@codigoDepartamento` SMALLINT,
                                              IN `@gravaIVA` SMALLINT, IN `@codigoProducto` SMALLINT, IN `@seguimiento` SMALLINT,
                                              IN `@tipoProducto` VARCHAR(3), IN `@codigoUsuario` VARCHAR(5), IN `@caducidad` SMALLINT,
                                              IN `@opcion` INT)
BEGIN
    SELECT folioCompra, documento, codigoEAN, fechaFactura, nombreProveedor, codigoUsuarioCajero, descripcionProducto, cantidad,
           precioUnitario, importeOferta, importeFinanciero, importeTasaIVA, subTotal, total, devoluciones, seguimiento,
           tipoProducto, gravaIVA, departamento, caducable,
           fnAgrupadorCompras(`@agrupador1`, nombreProveedor, departamento, gravaIVA, descripcionProducto, seguimiento, tipoProducto, codigoUsuarioCajero, caducable) AS agrupador1,
           fnAgrupadorCompras(`@agrupador2`, nombreProveedor, departamento, gravaIVA, descripcionProducto, seguimiento, tipoProducto, codigoUsuarioCajero, caducable) AS agrupador2,
           fnAgrupadorCompras(`@agrupador3`, nombreProveedor, departamento, gravaIVA, descripcionProducto, seguimiento, tipoProducto, codigoUsuarioCajero, caducable) AS agrupador3
      FROM (SELECT C.folioCompra, C.documento, D.codigoRelacionado AS codigoEAN, C.fechaCompra AS fechaFactura,
                   IFNULL(P.nombreProveedor, '') AS nombreProveedor,
                   IFNULL((SELECT M.codigoUsuario FROM invMovimientosInventarioGeneral M
                            WHERE M.referencia = C.folioCompra AND M.codigoSucursal = C.codigoSucursal AND M.codigoTipoMovimiento = 16
                            LIMIT 1), '') AS codigoUsuarioCajero,
                   IFNULL(MAX(PR.descripcionProducto), '') AS descripcionProducto, SUM(D.cantidadCompra) AS cantidad,
                   MAX(D.precioUnitario) AS precioUnitario, SUM(D.cantidadCompra * D.importeOferta) AS importeOferta,
                   SUM(D.cantidadCompra * D.importeFinanciero) AS importeFinanciero, SUM(D.cantidadCompra * D.importeTasaIVA) AS importeTasaIVA,
                   SUM(D.cantidadCompra * D.precioUnitario) AS subTotal,
                   SUM(D.cantidadCompra * (D.precioUnitario - D.importeOferta - D.importeFinanciero + D.importeTasaIVA)) AS total,
                   SUM(D.cantidadDevuelta * (D.precioUnitario - D.importeOferta - D.importeFinanciero + D.importeTasaIVA)) AS devoluciones,
                   CASE WHEN IFNULL(MAX(PR.seguimiento), 0) <> 0 THEN 'Si' ELSE 'No' END AS seguimiento,
                   IFNULL(MAX(PR.tipoProducto), '') AS tipoProducto,
                   CASE WHEN IFNULL(MAX(PR.gravaIVA), 0) <> 0 THEN 'Si' ELSE 'No' END AS gravaIVA,
                   IFNULL(MAX(DP.descripcionDepartamento), '') AS departamento,
                   CASE WHEN IFNULL(MAX(PR.caducidad), 0) <> 0 THEN 'Si' ELSE 'No' END AS caducable,
                   MAX(PR.codigoDepartamento) AS codigoDepartamento, MAX(PR.gravaIVA) AS valorGravaIVA,
                   MAX(PR.seguimiento) AS valorSeguimiento, MAX(PR.caducidad) AS valorCaducidad
              FROM comComprasCab C
              JOIN comComprasDet D ON D.folioCompra = C.folioCompra AND D.codigoSucursal = C.codigoSucursal
              LEFT JOIN catProveedoresCat P ON P.codigoProveedor = C.codigoProveedor
              LEFT JOIN catProductosCat PR ON PR.codigoProducto = D.codigoProducto
              LEFT JOIN catDepartamentosCat DP ON DP.codigoDepartamento = PR.codigoDepartamento
             WHERE C.codigoSucursal = `@codigoSucursal` AND C.estatus <> 'C'
               AND DATE(C.fechaCompra) BETWEEN DATE(`@fechaInicio`) AND DATE(`@fechaFinal`)
               AND (IFNULL(TRIM(`@folioCompra`), '') = '' OR C.folioCompra = TRIM(`@folioCompra`))
               AND (IFNULL(`@codigoProveedor`, 0) = 0 OR C.codigoProveedor = `@codigoProveedor`)
               AND (IFNULL(`@codigoProducto`, 0) = 0 OR D.codigoProducto = `@codigoProducto`)
             GROUP BY C.folioCompra, C.codigoSucursal, C.documento, D.codigoRelacionado, C.fechaCompra, P.nombreProveedor) R
     WHERE (IFNULL(`@codigoDepartamento`, 0) = 0 OR codigoDepartamento = `@codigoDepartamento`)
       AND (IFNULL(`@gravaIVA`, 2) = 2 OR IFNULL(valorGravaIVA, 0) = `@gravaIVA`)
       AND (IFNULL(`@seguimiento`, 2) = 2 OR (IFNULL(valorSeguimiento, 0) <> 0) = (`@seguimiento` <> 0))
       AND (IFNULL(`@tipoProducto`, 'T') IN ('T', '') OR tipoProducto = `@tipoProducto`)
       AND (IFNULL(`@codigoUsuario`, 'T') IN ('T', '') OR codigoUsuarioCajero = `@codigoUsuario`)
       AND (IFNULL(`@caducidad`, 2) = 2 OR IFNULL(valorCaducidad, 0) = `@caducidad`)
     ORDER BY folioCompra, codigoEAN;
END //

-- Facturas del proveedor para capturar la compra: 1 por documento (folio de factura)
CREATE OR REPLACE PROCEDURE upCFacturas(IN `@codigoSucursal` INT, IN `@documento` VARCHAR(12), IN `@opcion` INT)
BEGIN
    SELECT F.codigoSucursal, F.codigoProveedor, F.folioFactura,
           IF(F.codigoProducto <> 0, F.codigoProducto, IFNULL(PC.codigoProducto, 0)) AS codigoProducto,
           F.renglon, F.fechaFactura, F.codigoRelacionado, F.cantidadConCargo, F.cantidadSinCargo, F.precioFarmacia, F.tasaIVA,
           F.descuentoOferta, F.descuentoFinanciero, F.folioPedido
      FROM comFacturas F
      LEFT JOIN catProductosCodigosCat PC ON PC.codigoRelacionado = F.codigoRelacionado
     WHERE `@opcion` = 1 AND F.codigoSucursal = `@codigoSucursal` AND F.folioFactura = TRIM(`@documento`)
     ORDER BY F.renglon;
END //

-- Cambio de precios de venta de los productos comprados
CREATE OR REPLACE PROCEDURE upMProductosPrecios(IN `@codigoProducto` INT, IN `@precioFinalVenta` DECIMAL(19,4),
                                                IN `@precioPublicoVenta` DECIMAL(19,4), IN `@precioFarmaciaCompra` DECIMAL(19,4),
                                                IN `@precioEspecial` DECIMAL(19,4), IN `@opcion` INT)
BEGIN
    IF `@opcion` = 1 THEN
        UPDATE catProductosCat
           SET precioFinalVenta = `@precioFinalVenta`, precioPublicoVenta = `@precioPublicoVenta`,
               precioFarmaciaCompra = `@precioFarmaciaCompra`, precioEspecialVenta = `@precioEspecial`
         WHERE codigoProducto = `@codigoProducto`;
    END IF;
END //

-- Bonificacion vigente del proveedor para el producto en la fecha dada (la ultima dada de alta antes)
CREATE OR REPLACE PROCEDURE upCProductosProveedoresBonificacionNC(IN `@fecha` DATETIME, IN `@codigoProveedor` INT, IN `@codigoProducto` INT,
                                                                  IN `@codigoRelacionado` VARCHAR(13), IN `@porcentajeBonificacion` DECIMAL(10,4),
                                                                  IN `@opcion` TINYINT)
BEGIN
    SELECT fecha, codigoProveedor, codigoProducto, codigoRelacionado, porcentajeBonificacion
      FROM catProductosProveedoresBonificacionNC
     WHERE `@opcion` = 1 AND codigoProveedor = `@codigoProveedor` AND codigoProducto = `@codigoProducto`
       AND DATE(fecha) <= DATE(`@fecha`) AND porcentajeBonificacion > 0
     ORDER BY fecha DESC LIMIT 1;
END //

-- Saldo y notas de credito del proveedor (y su alta en el catalogo): 1 modifica los datos del
-- proveedor; 2 suma al saldo (compra, pago cancelado); 3 suma a las notas de credito; 4 resta del
-- saldo (pago); 5 resta de las notas de credito (aplicadas en un pago)
CREATE OR REPLACE PROCEDURE upMProveedores(IN `@codigoProveedor` INT, IN `@nombreProveedor` VARCHAR(100), IN `@aliasProveedor` VARCHAR(100),
                                           IN `@RFC` VARCHAR(13), IN `@fechaAlta` DATETIME, IN `@estatus` VARCHAR(1),
                                           IN `@tipoProveedor` SMALLINT, IN `@direccion` VARCHAR(80), IN `@colonia` VARCHAR(40),
                                           IN `@codigoPostal` VARCHAR(6), IN `@ciudad` VARCHAR(40), IN `@municipioDelegacion` VARCHAR(40),
                                           IN `@estado` VARCHAR(40), IN `@telefono` VARCHAR(40), IN `@observaciones` VARCHAR(100),
                                           IN `@descuentoFinanciero` DECIMAL(10,4), IN `@nivelSurtimiento` DECIMAL(10,4),
                                           IN `@diasCredito` SMALLINT, IN `@saldo` DECIMAL(19,4), IN `@importeNotasCredito` DECIMAL(19,4),
                                           IN `@opcion` TINYINT)
BEGIN
    IF `@opcion` = 1 THEN
        UPDATE catProveedoresCat
           SET nombreProveedor = `@nombreProveedor`, aliasProveedor = `@aliasProveedor`, RFC = `@RFC`, estatus = `@estatus`,
               tipoProveedor = `@tipoProveedor`, direccion = `@direccion`, colonia = `@colonia`, codigoPostal = `@codigoPostal`,
               ciudad = `@ciudad`, municipioDelegacion = `@municipioDelegacion`, estado = `@estado`, telefono = `@telefono`,
               observaciones = `@observaciones`, descuentoFinanciero = `@descuentoFinanciero`,
               nivelSurtimiento = `@nivelSurtimiento`, diasCredito = `@diasCredito`
         WHERE codigoProveedor = `@codigoProveedor`;
    ELSEIF `@opcion` = 2 THEN
        UPDATE catProveedoresCat SET saldo = IFNULL(saldo, 0) + IFNULL(`@saldo`, 0) WHERE codigoProveedor = `@codigoProveedor`;
    ELSEIF `@opcion` = 3 THEN
        UPDATE catProveedoresCat SET importeNotasCredito = IFNULL(importeNotasCredito, 0) + IFNULL(`@importeNotasCredito`, 0)
         WHERE codigoProveedor = `@codigoProveedor`;
    ELSEIF `@opcion` = 4 THEN
        UPDATE catProveedoresCat SET saldo = IFNULL(saldo, 0) - IFNULL(`@saldo`, 0) WHERE codigoProveedor = `@codigoProveedor`;
    ELSEIF `@opcion` = 5 THEN
        UPDATE catProveedoresCat SET importeNotasCredito = IFNULL(importeNotasCredito, 0) - IFNULL(`@importeNotasCredito`, 0)
         WHERE codigoProveedor = `@codigoProveedor`;
    END IF;
END //

-- ----------------------------------------------------------------------------------------------
-- Devoluciones de compra
-- ----------------------------------------------------------------------------------------------

CREATE OR REPLACE PROCEDURE upIDevolucionesCab(IN `@folioDevolucion` VARCHAR(10), IN `@codigoSucursal` INT, IN `@codigoProveedor` INT,
                                               IN `@fechaDevolucion` DATETIME, IN `@folioCompra` VARCHAR(10), IN `@documento` VARCHAR(12),
                                               IN `@subTotal` DECIMAL(19,4), IN `@importeOferta` DECIMAL(19,4),
                                               IN `@importeFinanciero` DECIMAL(19,4), IN `@importeIVA` DECIMAL(19,4),
                                               IN `@estatus` VARCHAR(1), IN `@folioNota` VARCHAR(12), IN `@importeBonificacion` DECIMAL(19,4))
BEGIN
    INSERT INTO comDevolucionesCab (folioDevolucion, codigoSucursal, codigoProveedor, fechaDevolucion, folioCompra, documento, subTotal,
                                    importeOferta, importeFinanciero, importeIVA, estatus, folioNota, importeBonificacion)
    VALUES (`@folioDevolucion`, `@codigoSucursal`, `@codigoProveedor`, `@fechaDevolucion`, `@folioCompra`, `@documento`,
            IFNULL(`@subTotal`, 0), IFNULL(`@importeOferta`, 0), IFNULL(`@importeFinanciero`, 0), IFNULL(`@importeIVA`, 0),
            IFNULL(NULLIF(`@estatus`, ''), 'V'), IFNULL(`@folioNota`, ''), IFNULL(`@importeBonificacion`, 0));
END //

CREATE OR REPLACE PROCEDURE upIDevolucionesDet(IN `@folioDevolucion` VARCHAR(10), IN `@codigoSucursal` INT, IN `@codigoProducto` INT,
                                               IN `@renglon` INT, IN `@codigoRelacionado` VARCHAR(13), IN `@cantidad` DECIMAL(10,4),
                                               IN `@precioUnitario` DECIMAL(19,4), IN `@porcentajeOferta` DECIMAL(10,4),
                                               IN `@importeOferta` DECIMAL(19,4), IN `@porcentajeFinanciero` DECIMAL(10,4),
                                               IN `@importeFinanciero` DECIMAL(19,4), IN `@codigoTasaIVA` INT,
                                               IN `@porcentajeTasaIVA` DECIMAL(10,4), IN `@importeTasaIVA` DECIMAL(19,4),
                                               IN `@importeUnitarioDevolver` DECIMAL(19,4), IN `@tipoIncidencia` VARCHAR(1),
                                               IN `@importeBonificacion` DECIMAL(19,4))
BEGIN
    INSERT INTO comDevolucionesDet (folioDevolucion, codigoSucursal, codigoProducto, renglon, codigoRelacionado, cantidad, precioUnitario,
                                    porcentajeOferta, importeOferta, porcentajeFinanciero, importeFinanciero, codigoTasaIVA,
                                    porcentajeTasaIVA, importeTasaIVA, importeUnitarioDevolver, tipoIncidencia, importeBonificacion)
    VALUES (`@folioDevolucion`, `@codigoSucursal`, `@codigoProducto`, `@renglon`, TRIM(`@codigoRelacionado`), `@cantidad`,
            IFNULL(`@precioUnitario`, 0), IFNULL(`@porcentajeOferta`, 0), IFNULL(`@importeOferta`, 0), IFNULL(`@porcentajeFinanciero`, 0),
            IFNULL(`@importeFinanciero`, 0), IFNULL(`@codigoTasaIVA`, 0), IFNULL(`@porcentajeTasaIVA`, 0), IFNULL(`@importeTasaIVA`, 0),
            IFNULL(`@importeUnitarioDevolver`, 0), IFNULL(`@tipoIncidencia`, ''), IFNULL(`@importeBonificacion`, 0));
END //

-- 2 liga la devolucion a la nota de credito con que el proveedor la pago
CREATE OR REPLACE PROCEDURE upMComprasDevolucionesCab(IN `@folioDevolucion` VARCHAR(10), IN `@codigoSucursal` INT, IN `@codigoProveedor` INT,
                                                      IN `@fechaDevolucion` DATETIME, IN `@folioCompra` VARCHAR(10), IN `@documento` VARCHAR(12),
                                                      IN `@subTotal` DECIMAL(19,4), IN `@importeOferta` DECIMAL(19,4),
                                                      IN `@importeFinanciero` DECIMAL(19,4), IN `@importeIVA` DECIMAL(19,4),
                                                      IN `@estatus` VARCHAR(1), IN `@folioNota` VARCHAR(12),
                                                      IN `@importeBonificacion` DECIMAL(19,4), IN `@opcion` TINYINT)
BEGIN
    IF `@opcion` = 2 THEN
        UPDATE comDevolucionesCab SET folioNota = `@folioNota`, estatus = `@estatus`
         WHERE folioDevolucion = `@folioDevolucion` AND codigoSucursal = `@codigoSucursal`
           AND (IFNULL(`@codigoProveedor`, 0) = 0 OR codigoProveedor = `@codigoProveedor`);
    END IF;
END //

-- "total" cuando de la compra ya se devolvio todo lo comprado, "parcial" si algo, "sin devolucion" si nada
CREATE OR REPLACE PROCEDURE upCDevolucionesCompraEstado(IN `@folioCompra` VARCHAR(10), IN `@codigoSucursal` INT, IN `@opcion` INT)
BEGIN
    SELECT CASE WHEN SUM(cantidadDevuelta) >= SUM(cantidadCompra) THEN 'total'
                WHEN SUM(cantidadDevuelta) > 0 THEN 'parcial'
                ELSE 'sin devolucion' END AS estado
      FROM comComprasDet
     WHERE `@opcion` = 1 AND folioCompra = TRIM(`@folioCompra`) AND codigoSucursal = `@codigoSucursal`
    HAVING COUNT(*) > 0;
END //

-- Reporte de devoluciones de compra por renglon, con los filtros y agrupadores del de compras
CREATE OR REPLACE PROCEDURE upCDevolucionesCompraReporte(IN `@codigoSucursal` INT, IN `@codigoProveedor` INT, IN `@fechaInicio` DATETIME,
                                                         IN `@fechaFinal` DATETIME, IN `@folioDevolucion` VARCHAR(10),
                                                         IN `@agrupador1` SMALLINT, IN `@agrupador2` SMALLINT, IN `@agrupador3` SMALLINT,
                                                         IN `@codigoDepartamento` SMALLINT, IN `@gravaIVA` SMALLINT, IN `@codigoProducto` INT,
                                                         IN `@seguimiento` SMALLINT, IN `@tipoProducto` VARCHAR(3),
                                                         IN `@codigoUsuario` VARCHAR(5), IN `@caducidad` SMALLINT, IN `@opcion` INT)
BEGIN
    SELECT folioDevolucion, documento, codigoRelacionado, fechaDevolucion, nombreProveedor, codigoUsuarioCajero, descripcionProducto,
           cantidad, precioUnitario, importeOferta, importeFinanciero, importeBonificacion, importeTasaIVA, total, seguimiento,
           tipoProducto, gravaIVA, departamento, caducable,
           fnAgrupadorCompras(`@agrupador1`, nombreProveedor, departamento, gravaIVA, descripcionProducto, seguimiento, tipoProducto, codigoUsuarioCajero, caducable) AS agrupador1,
           fnAgrupadorCompras(`@agrupador2`, nombreProveedor, departamento, gravaIVA, descripcionProducto, seguimiento, tipoProducto, codigoUsuarioCajero, caducable) AS agrupador2,
           fnAgrupadorCompras(`@agrupador3`, nombreProveedor, departamento, gravaIVA, descripcionProducto, seguimiento, tipoProducto, codigoUsuarioCajero, caducable) AS agrupador3
      FROM (SELECT C.folioDevolucion, C.documento, D.codigoRelacionado, C.fechaDevolucion, IFNULL(P.nombreProveedor, '') AS nombreProveedor,
                   IFNULL((SELECT M.codigoUsuario FROM invMovimientosInventarioGeneral M
                            WHERE M.referencia = C.folioDevolucion AND M.codigoSucursal = C.codigoSucursal AND M.codigoTipoMovimiento = 18
                            LIMIT 1), '') AS codigoUsuarioCajero,
                   IFNULL(MAX(PR.descripcionProducto), '') AS descripcionProducto, SUM(D.cantidad) AS cantidad,
                   MAX(D.precioUnitario) AS precioUnitario, SUM(D.cantidad * D.importeOferta) AS importeOferta,
                   SUM(D.cantidad * D.importeFinanciero) AS importeFinanciero, SUM(D.cantidad * D.importeBonificacion) AS importeBonificacion,
                   SUM(D.cantidad * D.importeTasaIVA) AS importeTasaIVA,
                   SUM(D.cantidad * (D.precioUnitario - D.importeOferta - D.importeFinanciero - D.importeBonificacion + D.importeTasaIVA)) AS total,
                   CASE WHEN IFNULL(MAX(PR.seguimiento), 0) <> 0 THEN 'Si' ELSE 'No' END AS seguimiento,
                   IFNULL(MAX(PR.tipoProducto), '') AS tipoProducto,
                   CASE WHEN IFNULL(MAX(PR.gravaIVA), 0) <> 0 THEN 'Si' ELSE 'No' END AS gravaIVA,
                   IFNULL(MAX(DP.descripcionDepartamento), '') AS departamento,
                   CASE WHEN IFNULL(MAX(PR.caducidad), 0) <> 0 THEN 'Si' ELSE 'No' END AS caducable,
                   MAX(PR.codigoDepartamento) AS codigoDepartamento, MAX(PR.gravaIVA) AS valorGravaIVA,
                   MAX(PR.seguimiento) AS valorSeguimiento, MAX(PR.caducidad) AS valorCaducidad
              FROM comDevolucionesCab C
              JOIN comDevolucionesDet D ON D.folioDevolucion = C.folioDevolucion AND D.codigoSucursal = C.codigoSucursal
              LEFT JOIN catProveedoresCat P ON P.codigoProveedor = C.codigoProveedor
              LEFT JOIN catProductosCat PR ON PR.codigoProducto = D.codigoProducto
              LEFT JOIN catDepartamentosCat DP ON DP.codigoDepartamento = PR.codigoDepartamento
             WHERE C.codigoSucursal = `@codigoSucursal`
               AND DATE(C.fechaDevolucion) BETWEEN DATE(`@fechaInicio`) AND DATE(`@fechaFinal`)
               AND (IFNULL(TRIM(`@folioDevolucion`), '') = '' OR C.folioDevolucion = TRIM(`@folioDevolucion`))
               AND (IFNULL(`@codigoProveedor`, 0) = 0 OR C.codigoProveedor = `@codigoProveedor`)
               AND (IFNULL(`@codigoProducto`, 0) = 0 OR D.codigoProducto = `@codigoProducto`)
             GROUP BY C.folioDevolucion, C.codigoSucursal, C.documento, D.codigoRelacionado, C.fechaDevolucion, P.nombreProveedor) R
     WHERE (IFNULL(`@codigoDepartamento`, 0) = 0 OR codigoDepartamento = `@codigoDepartamento`)
       AND (IFNULL(`@gravaIVA`, 2) = 2 OR IFNULL(valorGravaIVA, 0) = `@gravaIVA`)
       AND (IFNULL(`@seguimiento`, 2) = 2 OR (IFNULL(valorSeguimiento, 0) <> 0) = (`@seguimiento` <> 0))
       AND (IFNULL(`@tipoProducto`, 'T') IN ('T', '') OR tipoProducto = `@tipoProducto`)
       AND (IFNULL(`@codigoUsuario`, 'T') IN ('T', '') OR codigoUsuarioCajero = `@codigoUsuario`)
       AND (IFNULL(`@caducidad`, 2) = 2 OR IFNULL(valorCaducidad, 0) = `@caducidad`)
     ORDER BY folioDevolucion, codigoRelacionado;
END //

-- ----------------------------------------------------------------------------------------------
-- Bonificaciones por nota de credito
-- ----------------------------------------------------------------------------------------------

-- 1 por folio de bonificacion; 2 las de una compra
CREATE OR REPLACE PROCEDURE upCBonificacionesNCCab(IN `@folioBonificacion` VARCHAR(10), IN `@codigoSucursal` INT, IN `@codigoProveedor` INT,
                                                   IN `@fechaBonificacion` DATETIME, IN `@folioCompra` VARCHAR(10), IN `@documento` VARCHAR(12),
                                                   IN `@importeBonificacion` DECIMAL(19,4), IN `@estatus` VARCHAR(1),
                                                   IN `@folioNota` VARCHAR(12), IN `@importeIVA` DECIMAL(19,4),
                                                   IN `@codigoUsuario` VARCHAR(5), IN `@opcion` TINYINT)
BEGIN
    SELECT folioBonificacion, codigoSucursal, codigoProveedor, fechaBonificacion, folioCompra, documento, importeBonificacion, estatus,
           folioNota, importeIVA, codigoUsuario
      FROM comBonificacionesNCCab
     WHERE codigoSucursal = `@codigoSucursal`
       AND ((`@opcion` = 1 AND folioBonificacion = `@folioBonificacion`) OR (`@opcion` = 2 AND folioCompra = `@folioCompra`))
     ORDER BY folioBonificacion;
END //

-- 1 detalle de una bonificacion; 3 el mismo para su reporte, con descripcion e importe neto;
-- 4 el de las bonificaciones de una compra (el folio de compra llega como folioBonificacion)
CREATE OR REPLACE PROCEDURE upCBonificacionesNCDet(IN `@folioBonificacion` VARCHAR(10), IN `@codigoSucursal` INT, IN `@codigoProducto` INT,
                                                   IN `@renglon` SMALLINT, IN `@codigoRelacionado` VARCHAR(13), IN `@cantidad` DECIMAL(10,4),
                                                   IN `@importeBonificacion` DECIMAL(19,4), IN `@porcentajeBonificacion` DECIMAL(10,4),
                                                   IN `@porcentajeTasaIVA` DECIMAL(10,4), IN `@importeTasaIVA` DECIMAL(19,4),
                                                   IN `@opcion` TINYINT)
BEGIN
    IF `@opcion` = 1 THEN
        SELECT folioBonificacion, codigoSucursal, codigoProducto, renglon, codigoRelacionado, cantidad, importeBonificacion,
               porcentajeBonificacion, porcentajeTasaIVA, importeTasaIVA
          FROM comBonificacionesNCDet
         WHERE folioBonificacion = `@folioBonificacion` AND codigoSucursal = `@codigoSucursal`
         ORDER BY renglon;
    ELSEIF `@opcion` = 3 THEN
        SELECT D.codigoProducto, D.codigoRelacionado, D.cantidad, IFNULL(P.descripcionProducto, '') AS descripcionProducto,
               D.cantidad * D.importeBonificacion AS importeBonificacion, D.cantidad * D.importeTasaIVA AS importeTasaIVA,
               D.cantidad * (D.importeBonificacion + D.importeTasaIVA) AS importeNeto
          FROM comBonificacionesNCDet D
          LEFT JOIN catProductosCat P ON P.codigoProducto = D.codigoProducto
         WHERE D.folioBonificacion = `@folioBonificacion` AND D.codigoSucursal = `@codigoSucursal`
         ORDER BY D.renglon;
    ELSEIF `@opcion` = 4 THEN
        SELECT D.folioBonificacion, D.codigoSucursal, D.codigoProducto, D.renglon, D.codigoRelacionado, D.cantidad, D.importeBonificacion,
               D.porcentajeBonificacion, D.porcentajeTasaIVA, D.importeTasaIVA
          FROM comBonificacionesNCDet D
          JOIN comBonificacionesNCCab C ON C.folioBonificacion = D.folioBonificacion AND C.codigoSucursal = D.codigoSucursal
         WHERE C.folioCompra = `@folioBonificacion` AND C.codigoSucursal = `@codigoSucursal`
         ORDER BY D.folioBonificacion, D.renglon;
    END IF;
END //

CREATE OR REPLACE PROCEDURE upIBonificacionesNCCab(IN `@folioBonificacion` VARCHAR(10), IN `@codigoSucursal` INT, IN `@codigoProveedor` INT,
                                                   IN `@fechaBonificacion` DATETIME, IN `@folioCompra` VARCHAR(10), IN `@documento` VARCHAR(12),
                                                   IN `@importeBonificacion` DECIMAL(19,4), IN `@estatus` VARCHAR(1),
                                                   IN `@folioNota` VARCHAR(12), IN `@importeIVA` DECIMAL(19,4),
                                                   IN `@codigoUsuario` VARCHAR(5))
BEGIN
    INSERT INTO comBonificacionesNCCab (folioBonificacion, codigoSucursal, codigoProveedor, fechaBonificacion, folioCompra, documento,
                                        importeBonificacion, estatus, folioNota, importeIVA, codigoUsuario)
    VALUES (`@folioBonificacion`, `@codigoSucursal`, `@codigoProveedor`, `@fechaBonificacion`, IFNULL(`@folioCompra`, ''),
            IFNULL(`@documento`, ''), IFNULL(`@importeBonificacion`, 0), IFNULL(NULLIF(`@estatus`, ''), 'V'), IFNULL(`@folioNota`, ''),
            IFNULL(`@importeIVA`, 0), `@codigoUsuario`);
END //

-- 1 modifica la bonificacion; sin folio de compra (la nota de credito del proveedor) solo la liga a
-- la nota con su estatus
CREATE OR REPLACE PROCEDURE upMBonificacionesNCCab(IN `@folioBonificacion` VARCHAR(10), IN `@codigoSucursal` INT, IN `@codigoProveedor` INT,
                                                   IN `@fechaBonificacion` DATETIME, IN `@folioCompra` VARCHAR(10), IN `@documento` VARCHAR(12),
                                                   IN `@importeBonificacion` DECIMAL(19,4), IN `@estatus` VARCHAR(1),
                                                   IN `@folioNota` VARCHAR(12), IN `@importeIVA` DECIMAL(19,4),
                                                   IN `@codigoUsuario` VARCHAR(5), IN `@opcion` TINYINT)
BEGIN
    IF IFNULL(`@folioCompra`, '') = '' THEN
        UPDATE comBonificacionesNCCab SET folioNota = `@folioNota`, estatus = `@estatus`
         WHERE folioBonificacion = `@folioBonificacion` AND codigoSucursal = `@codigoSucursal`;
    ELSE
        UPDATE comBonificacionesNCCab
           SET codigoProveedor = `@codigoProveedor`, fechaBonificacion = `@fechaBonificacion`, folioCompra = `@folioCompra`,
               documento = `@documento`, importeBonificacion = `@importeBonificacion`, estatus = `@estatus`, folioNota = `@folioNota`,
               importeIVA = `@importeIVA`, codigoUsuario = `@codigoUsuario`
         WHERE folioBonificacion = `@folioBonificacion` AND codigoSucursal = `@codigoSucursal`;
    END IF;
END //

CREATE OR REPLACE PROCEDURE upEBonificacionesNCCab(IN `@folioBonificacion` VARCHAR(10), IN `@codigoSucursal` INT, IN `@codigoProveedor` INT,
                                                   IN `@fechaBonificacion` DATETIME, IN `@folioCompra` VARCHAR(10), IN `@documento` VARCHAR(12),
                                                   IN `@importeBonificacion` DECIMAL(19,4), IN `@estatus` VARCHAR(1),
                                                   IN `@folioNota` VARCHAR(12), IN `@importeIVA` DECIMAL(19,4),
                                                   IN `@codigoUsuario` VARCHAR(5), IN `@opcion` TINYINT)
BEGIN
    DELETE FROM comBonificacionesNCDet WHERE folioBonificacion = `@folioBonificacion` AND codigoSucursal = `@codigoSucursal`;
    DELETE FROM comBonificacionesNCCab WHERE folioBonificacion = `@folioBonificacion` AND codigoSucursal = `@codigoSucursal`;
END //

CREATE OR REPLACE PROCEDURE upIBonificacionesNCDet(IN `@folioBonificacion` VARCHAR(10), IN `@codigoSucursal` INT, IN `@codigoProducto` INT,
                                                   IN `@renglon` SMALLINT, IN `@codigoRelacionado` VARCHAR(13), IN `@cantidad` DECIMAL(10,4),
                                                   IN `@importeBonificacion` DECIMAL(19,4), IN `@porcentajeBonificacion` DECIMAL(10,4),
                                                   IN `@porcentajeTasaIVA` DECIMAL(10,4), IN `@importeTasaIVA` DECIMAL(19,4))
BEGIN
    INSERT INTO comBonificacionesNCDet (folioBonificacion, codigoSucursal, codigoProducto, renglon, codigoRelacionado, cantidad,
                                        importeBonificacion, porcentajeBonificacion, porcentajeTasaIVA, importeTasaIVA)
    VALUES (`@folioBonificacion`, `@codigoSucursal`, `@codigoProducto`, `@renglon`, TRIM(`@codigoRelacionado`), `@cantidad`,
            IFNULL(`@importeBonificacion`, 0), IFNULL(`@porcentajeBonificacion`, 0), IFNULL(`@porcentajeTasaIVA`, 0),
            IFNULL(`@importeTasaIVA`, 0));
END //

CREATE OR REPLACE PROCEDURE upMBonificacionesNCDet(IN `@folioBonificacion` VARCHAR(10), IN `@codigoSucursal` INT, IN `@codigoProducto` INT,
                                                   IN `@renglon` SMALLINT, IN `@codigoRelacionado` VARCHAR(13), IN `@cantidad` DECIMAL(10,4),
                                                   IN `@importeBonificacion` DECIMAL(19,4), IN `@porcentajeBonificacion` DECIMAL(10,4),
                                                   IN `@porcentajeTasaIVA` DECIMAL(10,4), IN `@importeTasaIVA` DECIMAL(19,4),
                                                   IN `@opcion` TINYINT)
BEGIN
    UPDATE comBonificacionesNCDet
       SET codigoRelacionado = TRIM(`@codigoRelacionado`), cantidad = `@cantidad`, importeBonificacion = `@importeBonificacion`,
           porcentajeBonificacion = `@porcentajeBonificacion`, porcentajeTasaIVA = `@porcentajeTasaIVA`, importeTasaIVA = `@importeTasaIVA`
     WHERE folioBonificacion = `@folioBonificacion` AND codigoSucursal = `@codigoSucursal` AND codigoProducto = `@codigoProducto`
       AND renglon = `@renglon`;
END //

CREATE OR REPLACE PROCEDURE upEBonificacionesNCDet(IN `@folioBonificacion` VARCHAR(10), IN `@codigoSucursal` INT, IN `@codigoProducto` INT,
                                                   IN `@renglon` SMALLINT, IN `@codigoRelacionado` VARCHAR(13), IN `@cantidad` DECIMAL(10,4),
                                                   IN `@importeBonificacion` DECIMAL(19,4), IN `@porcentajeBonificacion` DECIMAL(10,4),
                                                   IN `@porcentajeTasaIVA` DECIMAL(10,4), IN `@importeTasaIVA` DECIMAL(19,4),
                                                   IN `@opcion` TINYINT)
BEGIN
    DELETE FROM comBonificacionesNCDet
     WHERE folioBonificacion = `@folioBonificacion` AND codigoSucursal = `@codigoSucursal` AND codigoProducto = `@codigoProducto`
       AND renglon = `@renglon`;
END //

-- Bonificaciones y devoluciones de compra del proveedor que aun no tienen nota de credito: 1 los
-- encabezados en el rango de fechas; 2 el detalle de una bonificacion (folio B...); 3 el de una
-- devolucion (folio D...)
CREATE OR REPLACE PROCEDURE upCBonificaciones(IN `@folio` VARCHAR(10), IN `@codigoSucursal` INT, IN `@codigoProveedor` INT,
                                              IN `@fechaInicial` DATETIME, IN `@fechaFinal` DATETIME, IN `@opcion` TINYINT)
BEGIN
    IF `@opcion` = 1 THEN
        SELECT folio, codigoSucursal, codigoProveedor, fecha, subTotal, importeIVA, subTotal + importeIVA AS total, tipo,
               0 AS seleccionada
          FROM (SELECT B.folioBonificacion AS folio, B.codigoSucursal, B.codigoProveedor, B.fechaBonificacion AS fecha,
                       B.importeBonificacion AS subTotal, B.importeIVA, 'Bonificación' AS tipo
                  FROM comBonificacionesNCCab B
                 WHERE B.estatus = 'V' AND B.codigoSucursal = `@codigoSucursal` AND B.codigoProveedor = `@codigoProveedor`
                   AND DATE(B.fechaBonificacion) BETWEEN DATE(`@fechaInicial`) AND DATE(`@fechaFinal`)
                UNION ALL
                SELECT D.folioDevolucion, D.codigoSucursal, D.codigoProveedor, D.fechaDevolucion,
                       D.subTotal - D.importeOferta - D.importeFinanciero - D.importeBonificacion, D.importeIVA, 'Devolución'
                  FROM comDevolucionesCab D
                 WHERE D.estatus = 'V' AND D.codigoSucursal = `@codigoSucursal` AND D.codigoProveedor = `@codigoProveedor`
                   AND DATE(D.fechaDevolucion) BETWEEN DATE(`@fechaInicial`) AND DATE(`@fechaFinal`)) X
         ORDER BY fecha, folio;
    ELSEIF `@opcion` = 2 THEN
        SELECT D.folioBonificacion AS folio, D.codigoSucursal, C.codigoProveedor, D.codigoProducto, D.codigoRelacionado,
               IFNULL(P.descripcionProducto, '') AS descripcionProducto, D.cantidad, D.cantidad * D.importeBonificacion AS importe
          FROM comBonificacionesNCDet D
          JOIN comBonificacionesNCCab C ON C.folioBonificacion = D.folioBonificacion AND C.codigoSucursal = D.codigoSucursal
          LEFT JOIN catProductosCat P ON P.codigoProducto = D.codigoProducto
         WHERE D.folioBonificacion = `@folio` AND D.codigoSucursal = `@codigoSucursal`
         ORDER BY D.renglon;
    ELSEIF `@opcion` = 3 THEN
        SELECT D.folioDevolucion AS folio, D.codigoSucursal, C.codigoProveedor, D.codigoProducto, D.codigoRelacionado,
               IFNULL(P.descripcionProducto, '') AS descripcionProducto, D.cantidad,
               D.cantidad * (D.precioUnitario - D.importeOferta - D.importeFinanciero - D.importeBonificacion) AS importe
          FROM comDevolucionesDet D
          JOIN comDevolucionesCab C ON C.folioDevolucion = D.folioDevolucion AND C.codigoSucursal = D.codigoSucursal
          LEFT JOIN catProductosCat P ON P.codigoProducto = D.codigoProducto
         WHERE D.folioDevolucion = `@folio` AND D.codigoSucursal = `@codigoSucursal`
         ORDER BY D.renglon;
    END IF;
END //

-- Reporte de bonificaciones por producto, con los filtros y agrupadores de los reportes de compras
CREATE OR REPLACE PROCEDURE upCReporteBonificacionesVista(IN `@codigoSucursal` INT, IN `@fechaInicial` DATETIME, IN `@fechaFinal` DATETIME,
                                                          IN `@agrupador1` SMALLINT, IN `@agrupador2` SMALLINT, IN `@agrupador3` SMALLINT,
                                                          IN `@codigoProveedor` SMALLINT, IN `@codigoDepartamento` SMALLINT,
                                                          IN `@gravaIVA` SMALLINT, IN `@codigoProducto` SMALLINT, IN `@seguimiento` SMALLINT,
                                                          IN `@tipoProducto` VARCHAR(3), IN `@codigoUsuario` VARCHAR(5),
                                                          IN `@caducidad` SMALLINT, IN `@opcion` INT)
BEGIN
    SELECT folioBonificacion, codigoEAN, fechaBonificacion, nombreProveedor, codigoUsuarioCajero, descripcionProducto, cantidad,
           precioUnitario, importeDescuentoUnitario, importeIVAUnitario, importeUnitario, seguimiento, tipoProducto, gravaIVA, departamento,
           fnAgrupadorCompras(`@agrupador1`, nombreProveedor, departamento, gravaIVA, descripcionProducto, seguimiento, tipoProducto, codigoUsuarioCajero, caducable) AS agrupador1,
           fnAgrupadorCompras(`@agrupador2`, nombreProveedor, departamento, gravaIVA, descripcionProducto, seguimiento, tipoProducto, codigoUsuarioCajero, caducable) AS agrupador2,
           fnAgrupadorCompras(`@agrupador3`, nombreProveedor, departamento, gravaIVA, descripcionProducto, seguimiento, tipoProducto, codigoUsuarioCajero, caducable) AS agrupador3
      FROM (SELECT C.folioBonificacion, D.codigoRelacionado AS codigoEAN, C.fechaBonificacion, IFNULL(P.nombreProveedor, '') AS nombreProveedor,
                   IFNULL(C.codigoUsuario, '') AS codigoUsuarioCajero, IFNULL(PR.descripcionProducto, '') AS descripcionProducto,
                   D.cantidad,
                   IFNULL((SELECT CD.precioUnitario - CD.importeOferta - CD.importeFinanciero FROM comComprasDet CD
                            WHERE CD.folioCompra = C.folioCompra AND CD.codigoSucursal = C.codigoSucursal
                              AND CD.codigoProducto = D.codigoProducto LIMIT 1), 0) AS precioUnitario,
                   D.importeBonificacion AS importeDescuentoUnitario, D.importeTasaIVA AS importeIVAUnitario,
                   D.importeBonificacion + D.importeTasaIVA AS importeUnitario,
                   CASE WHEN IFNULL(PR.seguimiento, 0) <> 0 THEN 'Si' ELSE 'No' END AS seguimiento, IFNULL(PR.tipoProducto, '') AS tipoProducto,
                   CASE WHEN IFNULL(PR.gravaIVA, 0) <> 0 THEN 'Si' ELSE 'No' END AS gravaIVA,
                   IFNULL(DP.descripcionDepartamento, '') AS departamento,
                   CASE WHEN IFNULL(PR.caducidad, 0) <> 0 THEN 'Si' ELSE 'No' END AS caducable,
                   PR.codigoDepartamento, PR.gravaIVA AS valorGravaIVA, PR.seguimiento AS valorSeguimiento, PR.caducidad AS valorCaducidad,
                   C.codigoProveedor, D.codigoProducto, D.renglon
              FROM comBonificacionesNCCab C
              JOIN comBonificacionesNCDet D ON D.folioBonificacion = C.folioBonificacion AND D.codigoSucursal = C.codigoSucursal
              LEFT JOIN catProveedoresCat P ON P.codigoProveedor = C.codigoProveedor
              LEFT JOIN catProductosCat PR ON PR.codigoProducto = D.codigoProducto
              LEFT JOIN catDepartamentosCat DP ON DP.codigoDepartamento = PR.codigoDepartamento
             WHERE C.codigoSucursal = `@codigoSucursal` AND C.estatus <> 'C'
               AND DATE(C.fechaBonificacion) BETWEEN DATE(`@fechaInicial`) AND DATE(`@fechaFinal`)) R
     WHERE (IFNULL(`@codigoProveedor`, 0) = 0 OR codigoProveedor = `@codigoProveedor`)
       AND (IFNULL(`@codigoProducto`, 0) = 0 OR codigoProducto = `@codigoProducto`)
       AND (IFNULL(`@codigoDepartamento`, 0) = 0 OR codigoDepartamento = `@codigoDepartamento`)
       AND (IFNULL(`@gravaIVA`, 2) = 2 OR IFNULL(valorGravaIVA, 0) = `@gravaIVA`)
       AND (IFNULL(`@seguimiento`, 2) = 2 OR (IFNULL(valorSeguimiento, 0) <> 0) = (`@seguimiento` <> 0))
       AND (IFNULL(`@tipoProducto`, 'T') IN ('T', '') OR tipoProducto = `@tipoProducto`)
       AND (IFNULL(`@codigoUsuario`, 'T') IN ('T', '') OR codigoUsuarioCajero = `@codigoUsuario`)
       AND (IFNULL(`@caducidad`, 2) = 2 OR IFNULL(valorCaducidad, 0) = `@caducidad`)
     ORDER BY folioBonificacion, renglon;
END //

-- ----------------------------------------------------------------------------------------------
-- Pedidos y prepedidos
-- ----------------------------------------------------------------------------------------------

-- 1 un pedido (folio, sucursal y proveedor); 2 pedidos vigentes de la sucursal de los ultimos 30
-- dias; 3 un pedido (folio y sucursal); 4 pedido con su detalle para el ticket; 5 a 10 renglones
-- del archivo de pedido para cada mayorista (Nadro, Promesa, Marzam, Fanasa, ADSA, SABA)
CREATE OR REPLACE PROCEDURE upCPedidosCab(IN `@folioPedido` VARCHAR(10), IN `@codigoSucursal` INT, IN `@codigoProveedor` INT,
                                          IN `@fechaPedido` DATETIME, IN `@fechaSurtido` DATETIME, IN `@estatus` VARCHAR(1),
                                          IN `@tipoPedido` VARCHAR(1), IN `@opcion` SMALLINT)
BEGIN
    IF `@opcion` IN (1, 3) THEN
        SELECT folioPedido, codigoSucursal, codigoProveedor, fechaPedido, fechaSurtido, estatus, tipoPedido
          FROM pedPedidosCab
         WHERE folioPedido = TRIM(`@folioPedido`) AND codigoSucursal = `@codigoSucursal`
           AND (`@opcion` = 3 OR codigoProveedor = `@codigoProveedor`);
    ELSEIF `@opcion` = 2 THEN
        SELECT PC.folioPedido, PC.codigoSucursal, PC.codigoProveedor, PC.fechaPedido, IFNULL(P.nombreProveedor, '') AS nombreProveedor
          FROM pedPedidosCab PC
          LEFT JOIN catProveedoresCat P ON P.codigoProveedor = PC.codigoProveedor
         WHERE PC.codigoSucursal = `@codigoSucursal` AND PC.estatus = 'V' AND PC.fechaPedido > NOW() - INTERVAL 30 DAY
         ORDER BY PC.fechaPedido DESC, PC.folioPedido;
    ELSEIF `@opcion` = 4 THEN
        SELECT PC.folioPedido, PC.codigoSucursal, PC.codigoProveedor, IFNULL(P.nombreProveedor, '') AS nombreProveedor, PC.fechaPedido,
               D.codigoProducto, D.codigoRelacionado, IFNULL(PR.descripcionProducto, '') AS descripcionProducto,
               D.cantidadPedidaConCargo + D.cantidadPedidaSinCargo AS cantidadPedida
          FROM pedPedidosCab PC
          JOIN pedPedidosDet D ON D.folioPedido = PC.folioPedido AND D.codigoSucursal = PC.codigoSucursal
          LEFT JOIN catProveedoresCat P ON P.codigoProveedor = PC.codigoProveedor
          LEFT JOIN catProductosCat PR ON PR.codigoProducto = D.codigoProducto
         WHERE PC.folioPedido = TRIM(`@folioPedido`) AND PC.codigoSucursal = `@codigoSucursal`
         ORDER BY PR.descripcionProducto;
    ELSEIF `@opcion` BETWEEN 5 AND 10 THEN
        SELECT CASE `@opcion`
                   WHEN 5 THEN CONCAT(LPAD(D.codigoRelacionado, 13, '0'), LPAD(CAST(D.cantidadPedidaConCargo AS SIGNED), 4, '0'))
                   WHEN 6 THEN CONCAT(RPAD(D.codigoRelacionado, 14, ' '), LPAD(CAST(D.cantidadPedidaConCargo AS SIGNED), 5, '0'))
                   WHEN 7 THEN CONCAT(LPAD(D.codigoRelacionado, 13, '0'), LPAD(CAST(D.cantidadPedidaConCargo AS SIGNED), 5, '0'),
                                      LPAD(CAST(D.cantidadPedidaSinCargo AS SIGNED), 5, '0'))
                   WHEN 8 THEN CONCAT(D.codigoRelacionado, ',', CAST(D.cantidadPedidaConCargo AS SIGNED))
                   WHEN 9 THEN CONCAT(D.codigoRelacionado, '|', CAST(D.cantidadPedidaConCargo AS SIGNED), '|', PC.folioPedido)
                   ELSE CONCAT(D.codigoRelacionado, CHAR(9), CAST(D.cantidadPedidaConCargo AS SIGNED))
               END AS datos
          FROM pedPedidosCab PC
          JOIN pedPedidosDet D ON D.folioPedido = PC.folioPedido AND D.codigoSucursal = PC.codigoSucursal
         WHERE PC.folioPedido = TRIM(`@folioPedido`)
         ORDER BY D.codigoRelacionado;
    END IF;
END //

-- 1 detalle de un pedido
CREATE OR REPLACE PROCEDURE upCPedidosDet(IN `@folioPedido` VARCHAR(10), IN `@codigoSucursal` INT, IN `@codigoProducto` INT,
                                          IN `@codigoRelacionado` VARCHAR(13), IN `@cantidadPedidaConCargo` DECIMAL(10,4),
                                          IN `@cantidadPedidaSinCargo` DECIMAL(10,4), IN `@cantidadSurtida` DECIMAL(10,4),
                                          IN `@precioUnitario` DECIMAL(19,4), IN `@importeOferta` DECIMAL(19,4),
                                          IN `@porcentajeOferta` DECIMAL(10,4), IN `@importeFinanciero` DECIMAL(19,4),
                                          IN `@porcentajeFinanciero` DECIMAL(10,4), IN `@codigoTasaIVA` SMALLINT,
                                          IN `@importeIVA` DECIMAL(19,4), IN `@tasaIVA` DECIMAL(10,4), IN `@estatus` VARCHAR(1),
                                          IN `@porcentajeBonificacion` DOUBLE, IN `@opcion` TINYINT)
BEGIN
    SELECT folioPedido, codigoSucursal, codigoProducto, codigoRelacionado, cantidadPedidaConCargo, cantidadPedidaSinCargo, cantidadSurtida,
           precioUnitario, importeOferta, porcentajeOferta, importeFinanciero, porcentajeFinanciero, codigoTasaIVA, importeIVA, tasaIVA,
           estatus, porcentajeBonificacion
      FROM pedPedidosDet
     WHERE `@opcion` = 1 AND folioPedido = TRIM(`@folioPedido`) AND codigoSucursal = `@codigoSucursal`
     ORDER BY codigoRelacionado;
END //

CREATE OR REPLACE PROCEDURE upIPedidosCab(IN `@folioPedido` VARCHAR(10), IN `@codigoSucursal` INT, IN `@codigoProveedor` INT,
                                          IN `@fechaPedido` DATETIME, IN `@fechaSurtido` DATETIME, IN `@estatus` VARCHAR(1),
                                          IN `@tipoPedido` VARCHAR(1))
BEGIN
    INSERT INTO pedPedidosCab (folioPedido, codigoSucursal, codigoProveedor, fechaPedido, fechaSurtido, estatus, tipoPedido)
    VALUES (`@folioPedido`, `@codigoSucursal`, `@codigoProveedor`, `@fechaPedido`, `@fechaSurtido`, IFNULL(NULLIF(`@estatus`, ''), 'V'),
            IFNULL(`@tipoPedido`, 'A'));
END //

-- 1 modifica el pedido; 2 lo marca surtido por la compra (estatus y fecha de surtido)
CREATE OR REPLACE PROCEDURE upMPedidosCab(IN `@folioPedido` VARCHAR(10), IN `@codigoSucursal` INT, IN `@codigoProveedor` INT,
                                          IN `@fechaPedido` DATETIME, IN `@fechaSurtido` DATETIME, IN `@estatus` VARCHAR(1),
                                          IN `@tipoPedido` VARCHAR(1), IN `@opcion` TINYINT)
BEGIN
    IF `@opcion` = 1 THEN
        UPDATE pedPedidosCab
           SET codigoProveedor = `@codigoProveedor`, fechaPedido = `@fechaPedido`, fechaSurtido = `@fechaSurtido`, estatus = `@estatus`,
               tipoPedido = `@tipoPedido`
         WHERE folioPedido = `@folioPedido` AND codigoSucursal = `@codigoSucursal`;
    ELSEIF `@opcion` = 2 THEN
        UPDATE pedPedidosCab SET estatus = `@estatus`, fechaSurtido = `@fechaPedido`
         WHERE folioPedido = `@folioPedido` AND codigoSucursal = `@codigoSucursal`;
    END IF;
END //

CREATE OR REPLACE PROCEDURE upEPedidosCab(IN `@folioPedido` VARCHAR(10), IN `@codigoSucursal` INT, IN `@codigoProveedor` INT,
                                          IN `@fechaPedido` DATETIME, IN `@fechaSurtido` DATETIME, IN `@estatus` VARCHAR(1),
                                          IN `@tipoPedido` VARCHAR(1), IN `@opcion` TINYINT)
BEGIN
    DELETE FROM pedPedidosDet WHERE folioPedido = `@folioPedido` AND codigoSucursal = `@codigoSucursal`;
    DELETE FROM pedPedidosCab WHERE folioPedido = `@folioPedido` AND codigoSucursal = `@codigoSucursal`;
END //

CREATE OR REPLACE PROCEDURE upIPedidosDet(IN `@folioPedido` VARCHAR(10), IN `@codigoSucursal` INT, IN `@codigoProducto` INT,
                                          IN `@codigoRelacionado` VARCHAR(13), IN `@cantidadPedidaConCargo` DECIMAL(10,4),
                                          IN `@cantidadPedidaSinCargo` DECIMAL(10,4), IN `@cantidadSurtida` DECIMAL(10,4),
                                          IN `@precioUnitario` DECIMAL(19,4), IN `@importeOferta` DECIMAL(19,4),
                                          IN `@porcentajeOferta` DECIMAL(10,4), IN `@importeFinanciero` DECIMAL(19,4),
                                          IN `@porcentajeFinanciero` DECIMAL(10,4), IN `@codigoTasaIVA` SMALLINT,
                                          IN `@importeIVA` DECIMAL(19,4), IN `@tasaIVA` DECIMAL(10,4), IN `@estatus` VARCHAR(1),
                                          IN `@porcentajeBonificacion` DOUBLE)
BEGIN
    INSERT INTO pedPedidosDet (folioPedido, codigoSucursal, codigoProducto, codigoRelacionado, cantidadPedidaConCargo, cantidadPedidaSinCargo,
                               cantidadSurtida, precioUnitario, importeOferta, porcentajeOferta, importeFinanciero, porcentajeFinanciero,
                               codigoTasaIVA, importeIVA, tasaIVA, estatus, porcentajeBonificacion)
    VALUES (`@folioPedido`, `@codigoSucursal`, `@codigoProducto`, TRIM(`@codigoRelacionado`), IFNULL(`@cantidadPedidaConCargo`, 0),
            IFNULL(`@cantidadPedidaSinCargo`, 0), IFNULL(`@cantidadSurtida`, 0), IFNULL(`@precioUnitario`, 0), IFNULL(`@importeOferta`, 0),
            IFNULL(`@porcentajeOferta`, 0), IFNULL(`@importeFinanciero`, 0), IFNULL(`@porcentajeFinanciero`, 0), IFNULL(`@codigoTasaIVA`, 0),
            IFNULL(`@importeIVA`, 0), IFNULL(`@tasaIVA`, 0), IFNULL(NULLIF(`@estatus`, ''), 'V'), `@porcentajeBonificacion`);
END //

-- 1 modifica el renglon del pedido; sin codigo relacionado (la compra que surte el pedido) suma lo
-- surtido del producto y le pone su estatus
CREATE OR REPLACE PROCEDURE upMPedidosDet(IN `@folioPedido` VARCHAR(10), IN `@codigoSucursal` INT, IN `@codigoProducto` INT,
                                          IN `@codigoRelacionado` VARCHAR(13), IN `@cantidadPedidaConCargo` DECIMAL(10,4),
                                          IN `@cantidadPedidaSinCargo` DECIMAL(10,4), IN `@cantidadSurtida` DECIMAL(10,4),
                                          IN `@precioUnitario` DECIMAL(19,4), IN `@importeOferta` DECIMAL(19,4),
                                          IN `@porcentajeOferta` DECIMAL(10,4), IN `@importeFinanciero` DECIMAL(19,4),
                                          IN `@porcentajeFinanciero` DECIMAL(10,4), IN `@codigoTasaIVA` SMALLINT,
                                          IN `@importeIVA` DECIMAL(19,4), IN `@tasaIVA` DECIMAL(10,4), IN `@estatus` VARCHAR(1),
                                          IN `@porcentajeBonificacion` DOUBLE, IN `@opcion` TINYINT)
BEGIN
    IF IFNULL(TRIM(`@codigoRelacionado`), '') = '' THEN
        UPDATE pedPedidosDet SET cantidadSurtida = cantidadSurtida + IFNULL(`@cantidadSurtida`, 0), estatus = `@estatus`
         WHERE folioPedido = `@folioPedido` AND codigoSucursal = `@codigoSucursal` AND codigoProducto = `@codigoProducto`;
    ELSE
        UPDATE pedPedidosDet
           SET cantidadPedidaConCargo = `@cantidadPedidaConCargo`, cantidadPedidaSinCargo = `@cantidadPedidaSinCargo`,
               cantidadSurtida = `@cantidadSurtida`, precioUnitario = `@precioUnitario`, importeOferta = `@importeOferta`,
               porcentajeOferta = `@porcentajeOferta`, importeFinanciero = `@importeFinanciero`,
               porcentajeFinanciero = `@porcentajeFinanciero`, codigoTasaIVA = `@codigoTasaIVA`, importeIVA = `@importeIVA`,
               tasaIVA = `@tasaIVA`, estatus = `@estatus`, porcentajeBonificacion = `@porcentajeBonificacion`
         WHERE folioPedido = `@folioPedido` AND codigoSucursal = `@codigoSucursal` AND codigoProducto = `@codigoProducto`
           AND codigoRelacionado = TRIM(`@codigoRelacionado`);
    END IF;
END //

CREATE OR REPLACE PROCEDURE upEPedidosDet(IN `@folioPedido` VARCHAR(10), IN `@codigoSucursal` INT, IN `@codigoProducto` INT,
                                          IN `@codigoRelacionado` VARCHAR(13), IN `@cantidadPedidaConCargo` DECIMAL(10,4),
                                          IN `@cantidadPedidaSinCargo` DECIMAL(10,4), IN `@cantidadSurtida` DECIMAL(10,4),
                                          IN `@precioUnitario` DECIMAL(19,4), IN `@importeOferta` DECIMAL(19,4),
                                          IN `@porcentajeOferta` DECIMAL(10,4), IN `@importeFinanciero` DECIMAL(19,4),
                                          IN `@porcentajeFinanciero` DECIMAL(10,4), IN `@codigoTasaIVA` SMALLINT,
                                          IN `@importeIVA` DECIMAL(19,4), IN `@tasaIVA` DECIMAL(10,4), IN `@estatus` VARCHAR(1),
                                          IN `@porcentajeBonificacion` DOUBLE, IN `@opcion` TINYINT)
BEGIN
    DELETE FROM pedPedidosDet
     WHERE folioPedido = `@folioPedido` AND codigoSucursal = `@codigoSucursal` AND codigoProducto = `@codigoProducto`
       AND codigoRelacionado = TRIM(`@codigoRelacionado`);
END //

-- Borra el borrador del pedido sugerido entero (se vuelve a guardar completo)
CREATE OR REPLACE PROCEDURE upEPrepedidos(IN `@fechaPrepedido` DATETIME, IN `@tipoPedido` VARCHAR(1), IN `@codigoProveedor` INT,
                                          IN `@codigoProducto` INT, IN `@renglon` INT, IN `@codigoRelacionado` VARCHAR(13),
                                          IN `@cantidadPedida` DECIMAL(10,4), IN `@cantidadPedidaConCargo` DECIMAL(10,4),
                                          IN `@cantidadPedidaSinCargo` DECIMAL(10,4), IN `@precioFarmacia` DECIMAL(19,4),
                                          IN `@porcentajeOferta` DECIMAL(10,4), IN `@porcentajeFinanciero` DECIMAL(10,4),
                                          IN `@tipoPrecioOferta` VARCHAR(1), IN `@porcentajeBonificacion` DOUBLE, IN `@opcion` TINYINT)
BEGIN
    IF `@opcion` = 1 THEN
        DELETE FROM pedPrepedidos;
    END IF;
END //

CREATE OR REPLACE PROCEDURE upIPrepedidos(IN `@fechaPrepedido` DATETIME, IN `@tipoPedido` VARCHAR(1), IN `@codigoProveedor` INT,
                                          IN `@codigoProducto` INT, IN `@renglon` INT, IN `@codigoRelacionado` VARCHAR(13),
                                          IN `@cantidadPedida` DECIMAL(10,4), IN `@cantidadPedidaConCargo` DECIMAL(10,4),
                                          IN `@cantidadPedidaSinCargo` DECIMAL(10,4), IN `@precioFarmacia` DECIMAL(19,4),
                                          IN `@porcentajeOferta` DECIMAL(10,4), IN `@porcentajeFinanciero` DECIMAL(10,4),
                                          IN `@tipoPrecioOferta` VARCHAR(1), IN `@porcentajeBonificacion` DOUBLE)
BEGIN
    INSERT INTO pedPrepedidos (fechaPrepedido, tipoPedido, codigoProveedor, codigoProducto, renglon, codigoRelacionado, cantidadPedida,
                               cantidadPedidaConCargo, cantidadPedidaSinCargo, precioFarmacia, porcentajeOferta, porcentajeFinanciero,
                               tipoPrecioOferta, porcentajeBonificacion)
    VALUES (`@fechaPrepedido`, `@tipoPedido`, IFNULL(`@codigoProveedor`, 0), `@codigoProducto`, `@renglon`, TRIM(`@codigoRelacionado`),
            IFNULL(`@cantidadPedida`, 0), IFNULL(`@cantidadPedidaConCargo`, 0), IFNULL(`@cantidadPedidaSinCargo`, 0),
            IFNULL(`@precioFarmacia`, 0), IFNULL(`@porcentajeOferta`, 0), IFNULL(`@porcentajeFinanciero`, 0),
            IFNULL(`@tipoPrecioOferta`, ''), `@porcentajeBonificacion`);
END //

-- Pedido sugerido: 1 productos de la sucursal cuya existencia no llega al optimo, con lo que falta;
-- 2 lo mismo para un producto (aunque no le falte); 3 el borrador guardado
CREATE OR REPLACE PROCEDURE upCPrePedidos(IN `@codigoSucursal` INT, IN `@codigoProducto` INT, IN `@opcion` TINYINT)
BEGIN
    IF `@opcion` IN (1, 2) THEN
        SELECT E.codigoSucursal, E.codigoProducto,
               IFNULL((SELECT PC.codigoRelacionado FROM catProductosCodigosCat PC WHERE PC.codigoProducto = E.codigoProducto
                        ORDER BY PC.renglon LIMIT 1), '') AS codigoRelacionado,
               P.descripcionProducto, 0 AS pedir, 0 AS codigoProveedor, '' AS nombreProveedor,
               P.precioFarmaciaCompra AS precioUnitario, 0 AS codigoTasaIVA, 0 AS importeIVA, 0 AS porcentajeTasaIVA,
               E.existenciaActual, E.inventarioOptimo AS optimo,
               GREATEST(CEILING(E.inventarioOptimo - E.existenciaActual), 0) AS sugerido,
               P.precioFarmaciaCompra AS precioFarmacia, P.precioFarmaciaCompra AS precioUnitarioCompra, 0 AS porcentajeBonificacion
          FROM invExistencias E
          JOIN catProductosCat P ON P.codigoProducto = E.codigoProducto AND P.estatus = 'A'
         WHERE E.codigoSucursal = `@codigoSucursal` AND E.periodo = CAST(YEAR(NOW()) AS CHAR)
           AND ((`@opcion` = 1 AND E.inventarioOptimo > E.existenciaActual)
             OR (`@opcion` = 2 AND E.codigoProducto = `@codigoProducto`))
         ORDER BY P.descripcionProducto;
    ELSEIF `@opcion` = 3 THEN
        SELECT `@codigoSucursal` AS codigoSucursal, PP.codigoProducto, PP.codigoRelacionado, IFNULL(P.descripcionProducto, '') AS descripcionProducto,
               PP.cantidadPedida AS pedir, PP.codigoProveedor, IFNULL(PV.nombreProveedor, '') AS nombreProveedor,
               PP.precioFarmacia AS precioUnitario, 0 AS codigoTasaIVA, 0 AS importeIVA, 0 AS porcentajeTasaIVA,
               IFNULL(E.existenciaActual, 0) AS existenciaActual, IFNULL(E.inventarioOptimo, 0) AS optimo,
               GREATEST(CEILING(IFNULL(E.inventarioOptimo, 0) - IFNULL(E.existenciaActual, 0)), 0) AS sugerido,
               IFNULL(P.precioFarmaciaCompra, 0) AS precioFarmacia, PP.precioFarmacia AS precioUnitarioCompra,
               IFNULL(PP.porcentajeBonificacion, 0) AS porcentajeBonificacion
          FROM pedPrepedidos PP
          LEFT JOIN catProductosCat P ON P.codigoProducto = PP.codigoProducto
          LEFT JOIN catProveedoresCat PV ON PV.codigoProveedor = PP.codigoProveedor
          LEFT JOIN invExistencias E ON E.codigoProducto = PP.codigoProducto AND E.codigoSucursal = `@codigoSucursal`
                                    AND E.periodo = CAST(YEAR(NOW()) AS CHAR)
         ORDER BY PP.renglon;
    END IF;
END //

-- Precios del proveedor para un producto: 1 el de oferta (O) y el de catalogo (P), con sus descuentos
CREATE OR REPLACE PROCEDURE upCProductosPrecioOferta(IN `@codigoProveedor` INT, IN `@codigoProducto` INT, IN `@opcion` INT)
BEGIN
    SELECT tipoCatalogo, precioUnitario, precioUnitario * porcentajeDescuentoOferta / 100 AS descuentoOferta,
           porcentajeDescuentoOferta,
           (precioUnitario - precioUnitario * porcentajeDescuentoOferta / 100) * porcentajeDescuentoFinanciero / 100 AS descuentoFinanciero,
           porcentajeDescuentoFinanciero
      FROM comProductosPrecioOferta
     WHERE `@opcion` = 1 AND codigoProveedor = `@codigoProveedor` AND codigoProducto = `@codigoProducto`
     ORDER BY tipoCatalogo;
END //

-- Optimos de inventario de la sucursal: venta diaria de los ultimos 90 dias (movimientos de salida
-- por venta, menos devoluciones) por los dias de inventario del departamento del producto
CREATE OR REPLACE PROCEDURE upCalculodeOptimos()
BEGIN
    UPDATE invExistencias E
      JOIN catProductosCat P ON P.codigoProducto = E.codigoProducto
      LEFT JOIN catDepartamentosCat D ON D.codigoDepartamento = P.codigoDepartamento
      LEFT JOIN (SELECT codigoSucursal, codigoProducto,
                        SUM(CASE codigoTipoMovimiento WHEN 11 THEN cantidad WHEN 12 THEN -cantidad ELSE 0 END) AS vendido
                   FROM invMovimientosInventarioGeneral
                  WHERE fechaMovimiento >= NOW() - INTERVAL 90 DAY AND codigoTipoMovimiento IN (11, 12)
                  GROUP BY codigoSucursal, codigoProducto) V
             ON V.codigoSucursal = E.codigoSucursal AND V.codigoProducto = E.codigoProducto
       SET E.inventarioOptimo = LEAST(GREATEST(CEILING(IFNULL(V.vendido, 0) / 90 * IFNULL(NULLIF(D.diasInventario, 0), 30)), 0), 214748)
     WHERE E.periodo = CAST(YEAR(NOW()) AS CHAR) AND IFNULL(P.recalcularOptimo, 1) <> 0;
END //

-- Reporte de pedidos: tipo 1 vigentes, 2 surtidos, 0 todos; proveedor por nombre ('' = todos);
-- opcion 1 detallado por producto, 2 un renglon por pedido con sus totales
CREATE OR REPLACE PROCEDURE upCReportePedidos(IN `@codigoSucursal` SMALLINT, IN `@fechaInicial` DATETIME, IN `@fechaFinal` DATETIME,
                                              IN `@proveedor` TEXT, IN `@agrupar` INT, IN `@tipoPedido` INT, IN `@opcion` INT)
BEGIN
    SELECT PC.folioPedido, PC.codigoProveedor, IFNULL(P.nombreProveedor, '') AS nombreProveedor, PC.fechaPedido, PC.fechaSurtido,
           PC.estatus,
           CASE WHEN `@opcion` = 2 THEN '' ELSE D.codigoRelacionado END AS codigoRelacionado,
           CASE WHEN `@opcion` = 2 THEN '' ELSE IFNULL(MAX(PR.descripcionProducto), '') END AS descripcionProducto,
           SUM(D.cantidadPedidaConCargo) AS cantidadPedidaConCargo, SUM(D.cantidadSurtida) AS cantidadSurtida
      FROM pedPedidosCab PC
      JOIN pedPedidosDet D ON D.folioPedido = PC.folioPedido AND D.codigoSucursal = PC.codigoSucursal
      LEFT JOIN catProveedoresCat P ON P.codigoProveedor = PC.codigoProveedor
      LEFT JOIN catProductosCat PR ON PR.codigoProducto = D.codigoProducto
     WHERE PC.codigoSucursal = `@codigoSucursal`
       AND DATE(PC.fechaPedido) BETWEEN DATE(`@fechaInicial`) AND DATE(`@fechaFinal`)
       AND (IFNULL(`@proveedor`, '') = '' OR P.nombreProveedor = `@proveedor`)
       AND (IFNULL(`@tipoPedido`, 0) = 0 OR (`@tipoPedido` = 1 AND PC.estatus = 'V') OR (`@tipoPedido` = 2 AND PC.estatus = 'S'))
     GROUP BY PC.folioPedido, PC.codigoSucursal, PC.codigoProveedor, P.nombreProveedor, PC.fechaPedido, PC.fechaSurtido, PC.estatus,
              CASE WHEN `@opcion` = 2 THEN '' ELSE D.codigoRelacionado END
     ORDER BY CASE WHEN `@agrupar` = 1 THEN IFNULL(P.nombreProveedor, '') ELSE '' END, PC.fechaPedido, PC.folioPedido;
END //

-- ----------------------------------------------------------------------------------------------
-- Cuentas por pagar a proveedores: pagos y notas de credito
-- ----------------------------------------------------------------------------------------------

-- 1 saldo de cada proveedor con saldo o notas de credito: saldo, notas, neto y fecha de su ultima compra
CREATE OR REPLACE PROCEDURE upCCxPConsultas(IN `@codigoSucursal` INT, IN `@codigoProveedor` INT, IN `@opcion` TINYINT)
BEGIN
    SELECT P.nombreProveedor, IFNULL(P.saldo, 0) AS saldo, IFNULL(P.importeNotasCredito, 0) AS importeNotasCredito,
           IFNULL(P.saldo, 0) - IFNULL(P.importeNotasCredito, 0) AS saldoNeto,
           IFNULL((SELECT MAX(C.fechaCompra) FROM comComprasCab C
                    WHERE C.codigoProveedor = P.codigoProveedor AND C.estatus <> 'C'
                      AND (IFNULL(`@codigoSucursal`, 0) = 0 OR C.codigoSucursal = `@codigoSucursal`)), P.fechaAlta) AS fechaUltimaCompra,
           P.codigoProveedor
      FROM catProveedoresCat P
     WHERE `@opcion` = 1 AND (IFNULL(P.saldo, 0) <> 0 OR IFNULL(P.importeNotasCredito, 0) <> 0)
       AND (IFNULL(`@codigoProveedor`, 0) = 0 OR P.codigoProveedor = `@codigoProveedor`)
     ORDER BY P.nombreProveedor;
END //

-- 1 pagos del proveedor en la sucursal (un renglon por folio de pago)
CREATE OR REPLACE PROCEDURE upCPagosCompras(IN `@folioPago` VARCHAR(10), IN `@codigoSucursal` INT, IN `@codigoProveedor` INT,
                                            IN `@folioCompra` VARCHAR(10), IN `@fechaPago` DATETIME, IN `@importePago` DECIMAL(19,4),
                                            IN `@cancelado` TINYINT, IN `@fechaCancelacion` DATETIME, IN `@codigoUsuario` VARCHAR(5),
                                            IN `@codigoUsuarioCancelacion` VARCHAR(5), IN `@opcion` TINYINT)
BEGIN
    SELECT folioPago, codigoSucursal, codigoProveedor, MAX(fechaPago) AS fechaPago, SUM(importePago) AS importePago,
           MAX(cancelado) AS cancelado, MAX(IFNULL(fechaCancelacion, TIMESTAMP '1900-01-01 00:00:00')) AS fechaCancelacion
      FROM comPagos
     WHERE `@opcion` = 1 AND codigoProveedor = `@codigoProveedor` AND codigoSucursal = `@codigoSucursal`
     GROUP BY folioPago, codigoSucursal, codigoProveedor
     ORDER BY MAX(fechaPago) DESC, folioPago;
END //

CREATE OR REPLACE PROCEDURE upIPagosCompras(IN `@folioPago` VARCHAR(10), IN `@codigoSucursal` INT, IN `@codigoProveedor` INT,
                                            IN `@folioCompra` VARCHAR(10), IN `@fechaPago` DATETIME, IN `@importePago` DECIMAL(19,4),
                                            IN `@cancelado` TINYINT, IN `@fechaCancelacion` DATETIME, IN `@codigoUsuario` VARCHAR(5),
                                            IN `@codigoUsuarioCancelacion` VARCHAR(5))
BEGIN
    INSERT INTO comPagos (folioPago, codigoSucursal, codigoProveedor, folioCompra, fechaPago, importePago, cancelado, fechaCancelacion,
                          codigoUsuario, codigoUsuarioCancelacion)
    VALUES (`@folioPago`, `@codigoSucursal`, `@codigoProveedor`, `@folioCompra`, `@fechaPago`, `@importePago`, IFNULL(`@cancelado`, 0),
            `@fechaCancelacion`, IFNULL(`@codigoUsuario`, ''), IFNULL(`@codigoUsuarioCancelacion`, ''));
END //

-- 1 cancela el pago (todos sus renglones)
CREATE OR REPLACE PROCEDURE upMPagosCompras(IN `@folioPago` VARCHAR(10), IN `@codigoSucursal` INT, IN `@codigoProveedor` INT,
                                            IN `@folioCompra` VARCHAR(10), IN `@fechaPago` DATETIME, IN `@importePago` DECIMAL(19,4),
                                            IN `@cancelado` TINYINT, IN `@fechaCancelacion` DATETIME, IN `@codigoUsuario` VARCHAR(5),
                                            IN `@codigoUsuarioCancelacion` VARCHAR(5), IN `@opcion` TINYINT)
BEGIN
    IF `@opcion` = 1 THEN
        UPDATE comPagos SET cancelado = 1, fechaCancelacion = NOW(), codigoUsuarioCancelacion = IFNULL(`@codigoUsuarioCancelacion`, '')
         WHERE folioPago = `@folioPago` AND codigoSucursal = `@codigoSucursal` AND codigoProveedor = `@codigoProveedor` AND cancelado = 0;
    END IF;
END //

-- 1 una nota por proveedor y folio; 2 las notas vigentes (sin aplicar) del proveedor, para el pago
CREATE OR REPLACE PROCEDURE upCNotasCredito(IN `@codigoProveedor` INT, IN `@folioNota` VARCHAR(15), IN `@tipoNota` VARCHAR(1),
                                            IN `@fechaNota` DATETIME, IN `@fechaAplicacion` DATETIME, IN `@folioPagoAplicacion` VARCHAR(10),
                                            IN `@concepto` VARCHAR(150), IN `@subTotal` DECIMAL(19,4), IN `@importeOferta` DECIMAL(19,4),
                                            IN `@importeFinanciero` DECIMAL(19,4), IN `@importeIVA` DECIMAL(19,4), IN `@estatus` VARCHAR(1),
                                            IN `@codigoUsuario` VARCHAR(5), IN `@opcion` TINYINT)
BEGIN
    IF `@opcion` = 1 THEN
        SELECT codigoProveedor, folioNota, tipoNota, fechaNota, fechaAplicacion, folioPagoAplicacion, concepto, subTotal, importeOferta,
               importeFinanciero, importeIVA, estatus, codigoUsuario
          FROM cxpNotasCredito
         WHERE codigoProveedor = `@codigoProveedor` AND folioNota = TRIM(`@folioNota`);
    ELSEIF `@opcion` = 2 THEN
        SELECT codigoProveedor, folioNota, fechaNota, subTotal - importeOferta - importeFinanciero + importeIVA AS importe, 0 AS aplicar
          FROM cxpNotasCredito
         WHERE codigoProveedor = `@codigoProveedor` AND estatus = 'V'
         ORDER BY fechaNota, folioNota;
    END IF;
END //

CREATE OR REPLACE PROCEDURE upINotasCredito(IN `@codigoProveedor` INT, IN `@folioNota` VARCHAR(15), IN `@tipoNota` VARCHAR(1),
                                            IN `@fechaNota` DATETIME, IN `@fechaAplicacion` DATETIME, IN `@folioPagoAplicacion` VARCHAR(10),
                                            IN `@concepto` VARCHAR(150), IN `@subTotal` DECIMAL(19,4), IN `@importeOferta` DECIMAL(19,4),
                                            IN `@importeFinanciero` DECIMAL(19,4), IN `@importeIVA` DECIMAL(19,4), IN `@estatus` VARCHAR(1),
                                            IN `@codigoUsuario` VARCHAR(5))
BEGIN
    IF EXISTS (SELECT 1 FROM cxpNotasCredito WHERE codigoProveedor = `@codigoProveedor` AND folioNota = TRIM(`@folioNota`)) THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'La nota de crédito ya existe para el proveedor';
    END IF;
    INSERT INTO cxpNotasCredito (codigoProveedor, folioNota, tipoNota, fechaNota, fechaAplicacion, folioPagoAplicacion, concepto, subTotal,
                                 importeOferta, importeFinanciero, importeIVA, estatus, codigoUsuario)
    VALUES (`@codigoProveedor`, TRIM(`@folioNota`), IFNULL(`@tipoNota`, ''), `@fechaNota`, `@fechaAplicacion`, IFNULL(`@folioPagoAplicacion`, ''),
            IFNULL(`@concepto`, ''), IFNULL(`@subTotal`, 0), IFNULL(`@importeOferta`, 0), IFNULL(`@importeFinanciero`, 0),
            IFNULL(`@importeIVA`, 0), IFNULL(NULLIF(`@estatus`, ''), 'V'), `@codigoUsuario`);
END //

-- 1 aplica la nota en un pago; 2 la desaplica de los pagos con ese folio (pago cancelado)
CREATE OR REPLACE PROCEDURE upMNotasCredito(IN `@codigoProveedor` INT, IN `@folioNota` VARCHAR(15), IN `@tipoNota` VARCHAR(1),
                                            IN `@fechaNota` DATETIME, IN `@fechaAplicacion` DATETIME, IN `@folioPagoAplicacion` VARCHAR(10),
                                            IN `@concepto` VARCHAR(150), IN `@subTotal` DECIMAL(19,4), IN `@importeOferta` DECIMAL(19,4),
                                            IN `@importeFinanciero` DECIMAL(19,4), IN `@importeIVA` DECIMAL(19,4), IN `@estatus` VARCHAR(1),
                                            IN `@codigoUsuario` VARCHAR(5), IN `@opcion` TINYINT)
BEGIN
    DECLARE vImporte DECIMAL(19,4);
    IF `@opcion` = 1 THEN
        UPDATE cxpNotasCredito SET estatus = `@estatus`, fechaAplicacion = `@fechaAplicacion`, folioPagoAplicacion = `@folioPagoAplicacion`
         WHERE codigoProveedor = `@codigoProveedor` AND folioNota = TRIM(`@folioNota`);
    ELSEIF `@opcion` = 2 THEN
        -- lo que las notas vuelven a dejar a favor regresa a las notas de credito del proveedor
        SELECT IFNULL(SUM(subTotal - importeOferta - importeFinanciero + importeIVA), 0) INTO vImporte
          FROM cxpNotasCredito WHERE codigoProveedor = `@codigoProveedor` AND folioPagoAplicacion = `@folioPagoAplicacion` AND estatus = 'A';
        UPDATE catProveedoresCat SET importeNotasCredito = IFNULL(importeNotasCredito, 0) + vImporte
         WHERE codigoProveedor = `@codigoProveedor`;
        UPDATE cxpNotasCredito SET estatus = 'V', fechaAplicacion = '1900-01-01', folioPagoAplicacion = ''
         WHERE codigoProveedor = `@codigoProveedor` AND folioPagoAplicacion = `@folioPagoAplicacion`;
    END IF;
END //

CREATE OR REPLACE PROCEDURE upENotasCredito(IN `@codigoProveedor` INT, IN `@folioNota` VARCHAR(15), IN `@tipoNota` VARCHAR(1),
                                            IN `@fechaNota` DATETIME, IN `@fechaAplicacion` DATETIME, IN `@folioPagoAplicacion` VARCHAR(10),
                                            IN `@concepto` VARCHAR(150), IN `@subTotal` DECIMAL(19,4), IN `@importeOferta` DECIMAL(19,4),
                                            IN `@importeFinanciero` DECIMAL(19,4), IN `@importeIVA` DECIMAL(19,4), IN `@estatus` VARCHAR(1),
                                            IN `@codigoUsuario` VARCHAR(5), IN `@opcion` TINYINT)
BEGIN
    DELETE FROM cxpNotasCredito WHERE codigoProveedor = `@codigoProveedor` AND folioNota = TRIM(`@folioNota`) AND estatus = 'V';
END //

DELIMITER ;
