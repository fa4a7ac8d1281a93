-- Area 40, ventas y caja (011 ModuloVentas, las pantallas de caja de 012 y los creditos, pagos y
-- movimientos de caja que llaman Clientes y Proveedores de 008): ventas, pendientes, seguimiento,
-- facturas, facturas electronicas, clientes de contado, devoluciones, cotizaciones, movimientos de
-- caja, cuentas por cobrar y sus pagos, servicios electronicos vendidos y el resumen diario.
-- Los catalogos (20) y las existencias (30) se usan como los describen los DataSets de 008 y 010.
USE BDBelvoVio;

CREATE TABLE IF NOT EXISTS venVentasCab (
    folioVenta VARCHAR(10) NOT NULL,
    codigoSucursal SMALLINT NOT NULL,
    fechaVenta DATETIME,
    fechaVentaSinHora DATETIME,
    tipoVenta VARCHAR(1) NOT NULL,
    codigoCliente INT NOT NULL,
    codigoEmpleado INT,
    codigoBeneficiario INT,
    codigoUsuarioVendedor VARCHAR(5) NOT NULL,
    codigoUsuarioCajero VARCHAR(5) NOT NULL,
    codigoCaja SMALLINT NOT NULL,
    subTotal DECIMAL(19,4) NOT NULL,
    importeDescuento DECIMAL(19,4) NOT NULL,
    importeIVA DECIMAL(19,4) NOT NULL,
    importeCopago DECIMAL(19,4) NOT NULL,
    importeRedondeo DECIMAL(19,4) NOT NULL,
    importeCambioEfectivo DECIMAL(19,4) NOT NULL,
    importeCambioDolares DECIMAL(19,4) NOT NULL,
    tipoPrecio VARCHAR(1),
    facturado TINYINT(1) NOT NULL DEFAULT 0,
    PRIMARY KEY (codigoSucursal, folioVenta),
    KEY ixVentasCabFecha (fechaVentaSinHora)
);

CREATE TABLE IF NOT EXISTS venVentasDet (
    folioVenta VARCHAR(10) NOT NULL,
    codigoSucursal INT NOT NULL,
    codigoProducto INT NOT NULL,
    renglon SMALLINT NOT NULL,
    codigoRelacionado VARCHAR(13) NOT NULL,
    cantidad DECIMAL(10,4) NOT NULL,
    precioUnitario DECIMAL(19,4) NOT NULL,
    porcentajeDescuento DECIMAL(10,4) NOT NULL,
    importeDescuento DECIMAL(19,4) NOT NULL,
    importeCopago DECIMAL(19,4) NOT NULL,
    codigoTasaIVA SMALLINT NOT NULL,
    porcentajeTasaIVA DECIMAL(10,4) NOT NULL,
    importeTasaIVA DECIMAL(19,4) NOT NULL,
    costoUnitario DECIMAL(19,4) NOT NULL,
    tiempoAire TINYINT(1) NOT NULL DEFAULT 0,
    NIPNatural TINYINT(1) NOT NULL DEFAULT 0,
    folioFactura VARCHAR(20) NOT NULL DEFAULT '',
    importeComision DECIMAL(19,4) NOT NULL DEFAULT 0,
    PRIMARY KEY (folioVenta, codigoSucursal, codigoProducto, renglon)
);

-- Formas de pago de cada venta (y de cada pago de servicios)
CREATE TABLE IF NOT EXISTS venIngresosCaja (
    folioVenta VARCHAR(10) NOT NULL,
    codigoFormaPago SMALLINT NOT NULL,
    codigoSucursal SMALLINT NOT NULL,
    codigoCaja SMALLINT NOT NULL,
    codigoUsuarioCajero VARCHAR(5) NOT NULL,
    fechaIngreso DATETIME,
    fechaHoraIngreso DATETIME,
    numeroDocumento VARCHAR(20),
    numeroAutorizacion VARCHAR(20),
    importePago DECIMAL(19,4) NOT NULL,
    tipoCambio DECIMAL(19,4) NOT NULL,
    PRIMARY KEY (folioVenta, codigoFormaPago)
);

-- Datos adicionales que pide el cliente en la venta (receta, empleado, fecha...)
CREATE TABLE IF NOT EXISTS venContenidoDatosVentas (
    folioVenta VARCHAR(10) NOT NULL,
    codigoCliente INT NOT NULL,
    codigoDato SMALLINT NOT NULL,
    contenidoDato VARCHAR(50),
    PRIMARY KEY (folioVenta, codigoDato)
);

CREATE TABLE IF NOT EXISTS venContenidoDatosPagoServicios (
    folioPago VARCHAR(10) NOT NULL,
    codigoServicio SMALLINT NOT NULL,
    codigoDato SMALLINT NOT NULL,
    contenidoDato VARCHAR(50) NOT NULL,
    PRIMARY KEY (folioPago, codigoServicio, codigoDato)
);

-- Servicios electronicos vendidos: tiempo aire, pago de servicios y remesas
CREATE TABLE IF NOT EXISTS venPagosServiciosDet (
    folioPago VARCHAR(10) NOT NULL,
    codigoServicioElectronico INT NOT NULL,
    codigoSucursal INT NOT NULL,
    codigoCaja SMALLINT NOT NULL,
    tipoServicio SMALLINT NOT NULL,
    fechaHoraTransaccion DATETIME,
    SKU VARCHAR(13),
    referencia VARCHAR(50),
    idOperacion VARCHAR(50),
    confirmacion VARCHAR(50),
    importe DECIMAL(19,4) NOT NULL,
    importeIVA DECIMAL(19,4) NOT NULL,
    noSecUnico VARCHAR(20),
    noSecUnicoPT VARCHAR(20),
    NoFactura VARCHAR(20),
    codigoRespuesta VARCHAR(10),
    cargoXServicio DECIMAL(19,4),
    IVACargoXServicio DECIMAL(19,4) NOT NULL,
    esNIPContingencia TINYINT UNSIGNED,
    esReversoDevol TINYINT UNSIGNED NOT NULL,
    importeCambioEfectivo DECIMAL(19,4),
    codigoUsuarioCajero VARCHAR(5),
    PRIMARY KEY (folioPago, codigoServicioElectronico)
);

-- Seguimiento de productos controlados: receta y medico
CREATE TABLE IF NOT EXISTS venVentasSeguimiento (
    folioVenta VARCHAR(10) NOT NULL,
    codigoSucursal INT NOT NULL,
    codigoProducto INT NOT NULL,
    codigoRelacionado VARCHAR(13) NOT NULL,
    receta VARCHAR(10),
    cedula VARCHAR(10),
    nombreMedico VARCHAR(25),
    domicilioDoctor VARCHAR(100),
    retenerReceta TINYINT(1) NOT NULL DEFAULT 0,
    consecutivoReceta INT NOT NULL DEFAULT 0,
    consecutivo INT NOT NULL DEFAULT 0,
    PRIMARY KEY (folioVenta, codigoSucursal, codigoProducto)
);

-- Renglones vendidos con programa de beneficios (conciliacion)
CREATE TABLE IF NOT EXISTS venVentasProgramasBeneficios (
    codigoProgramaBeneficios INT NOT NULL,
    folioVenta VARCHAR(10) NOT NULL,
    fechaVenta DATETIME,
    codigoSucursal VARCHAR(10),
    numeroTarjetaProgramaBeneficios VARCHAR(30),
    idSesionProgramaBeneficios VARCHAR(50),
    numeroAutorizacionProgramaBeneficios VARCHAR(30),
    codigoCadenaProgramaBeneficios VARCHAR(20),
    codigoRelacionado VARCHAR(13) NOT NULL,
    piezasPagadas DECIMAL(10,4),
    piezasGratis DECIMAL(10,4),
    precioFijoProgramaBeneficios DECIMAL(19,4),
    porcentajeDescuentoProgramaBeneficios DECIMAL(10,4),
    montoDescuentoProgramaBeneficios DECIMAL(19,4),
    tipoPrecioDescuento SMALLINT,
    precioMaximoPublico DECIMAL(19,4),
    precioFinalVenta DECIMAL(19,4),
    PRIMARY KEY (folioVenta, codigoRelacionado)
);

-- Ingresos ("I") y retiros ("E") de efectivo; estatus V vigente, A aplicado a un pago a proveedor
CREATE TABLE IF NOT EXISTS venMovimientosCaja (
    folioMovimientoCaja VARCHAR(10) NOT NULL,
    codigoSucursal INT NOT NULL,
    tipoMovimiento VARCHAR(1) NOT NULL,
    codigoCaja SMALLINT NOT NULL,
    codigoUsuario VARCHAR(5) NOT NULL,
    fechaMovimiento DATETIME NOT NULL,
    observaciones VARCHAR(50) NOT NULL,
    importe DECIMAL(19,4) NOT NULL,
    estatus VARCHAR(1) NOT NULL,
    folioPago VARCHAR(10) NOT NULL DEFAULT '',
    fechaAplicacionPago DATETIME,
    PRIMARY KEY (folioMovimientoCaja, codigoSucursal)
);

CREATE TABLE IF NOT EXISTS venVentasPendientesCab (
    noTicket INT NOT NULL,
    codigoSucursal INT NOT NULL,
    fecha DATETIME NOT NULL,
    tipoVenta VARCHAR(1) NOT NULL,
    codigoCliente INT NOT NULL,
    importeTotal DECIMAL(19,4) NOT NULL,
    observaciones VARCHAR(50),
    PRIMARY KEY (noTicket, codigoSucursal)
);

CREATE TABLE IF NOT EXISTS venVentasPendientesDet (
    noTicket INT NOT NULL,
    codigoSucursal INT NOT NULL,
    codigoProducto INT NOT NULL,
    renglon INT NOT NULL,
    codigoRelacionado VARCHAR(13) NOT NULL,
    descripcionProducto VARCHAR(100),
    cantidad DECIMAL(10,4) NOT NULL,
    precioUnitario DECIMAL(19,4) NOT NULL,
    porcentajeDescuento DECIMAL(10,4) NOT NULL,
    importeDescuento DECIMAL(19,4) NOT NULL,
    importeCopago DECIMAL(19,4) NOT NULL,
    codigoTasaIVA INT NOT NULL,
    porcentajeTasaIVA DECIMAL(10,4) NOT NULL,
    importeTasaIVA DECIMAL(19,4) NOT NULL,
    costounitario DECIMAL(19,4) NOT NULL,
    importeComision DECIMAL(19,4) NOT NULL,
    PRIMARY KEY (noTicket, codigoSucursal, renglon)
);

-- Cuentas por cobrar: una por venta a credito; el saldo es importeNeto - pagos
CREATE TABLE IF NOT EXISTS venVentasCredito (
    folioVenta VARCHAR(10) NOT NULL,
    codigoSucursal INT NOT NULL,
    codigoCliente INT NOT NULL,
    fechaVenta DATETIME,
    importeNeto DECIMAL(19,4) NOT NULL,
    pagos DECIMAL(19,4) NOT NULL DEFAULT 0,
    fechaPago DATETIME NOT NULL,
    folioPago VARCHAR(10) NOT NULL DEFAULT '',
    PRIMARY KEY (folioVenta, codigoSucursal),
    KEY ixVentasCreditoCliente (codigoCliente)
);

-- Pagos (abonos) de los clientes a su cuenta
CREATE TABLE IF NOT EXISTS venPagos (
    folioPago VARCHAR(10) NOT NULL,
    codigoSucursal INT NOT NULL,
    codigoCliente INT NOT NULL,
    fechaPago DATETIME NOT NULL,
    importePago DECIMAL(19,4) NOT NULL,
    cancelado TINYINT(1) NOT NULL DEFAULT 0,
    fechaCancelacion DATETIME NOT NULL,
    codigoUsuario VARCHAR(5) NOT NULL DEFAULT '',
    codigoUsuarioCancelacion VARCHAR(5) NOT NULL DEFAULT '',
    PRIMARY KEY (folioPago, codigoSucursal)
);

CREATE TABLE IF NOT EXISTS venFacturasCab (
    folioFactura VARCHAR(20) NOT NULL,
    codigoSucursal INT NOT NULL,
    fechaFactura DATETIME,
    RFC VARCHAR(13) NOT NULL,
    tipoFactura VARCHAR(1) NOT NULL,
    subTotal DECIMAL(19,4) NOT NULL,
    importeDescuento DECIMAL(19,4) NOT NULL,
    importeIVA DECIMAL(19,4) NOT NULL,
    ImporteCopago DECIMAL(19,4) NOT NULL,
    importeRedondeo DECIMAL(19,4) NOT NULL,
    estatus VARCHAR(1) NOT NULL,
    fechaCancelacion DATETIME,
    observaciones VARCHAR(100),
    PRIMARY KEY (folioFactura, codigoSucursal)
);

CREATE TABLE IF NOT EXISTS venFacturasDet (
    folioFactura VARCHAR(20) NOT NULL,
    codigoSucursal INT NOT NULL,
    codigoProducto INT NOT NULL,
    renglon SMALLINT NOT NULL,
    codigoRelacionado VARCHAR(13) NOT NULL,
    cantidad DECIMAL(10,4) NOT NULL,
    precioUnitario DECIMAL(19,4) NOT NULL,
    importeDescuento DECIMAL(19,4) NOT NULL,
    porcentajeDescuento DECIMAL(10,4) NOT NULL,
    codigoTasaIVA SMALLINT NOT NULL,
    porcentajeTasaIVA DECIMAL(10,4) NOT NULL,
    importeTasaIVA DECIMAL(19,4) NOT NULL,
    importeCopago DECIMAL(19,4) NOT NULL,
    PRIMARY KEY (folioFactura, codigoSucursal, codigoProducto, renglon)
);

-- El comprobante (XML) de cada factura; estatus A activa, C cancelada
CREATE TABLE IF NOT EXISTS venFacturasElectronicas (
    folioFactura VARCHAR(20) NOT NULL,
    codigoSucursal INT NOT NULL,
    factura LONGTEXT NOT NULL,
    fechaFactura DATETIME NOT NULL,
    estatus VARCHAR(1) NOT NULL,
    codigoUsuario VARCHAR(5) NOT NULL,
    fechaCancelacion DATETIME,
    codigousuarioCancelacion VARCHAR(5),
    observaciones VARCHAR(100),
    PRIMARY KEY (folioFactura, codigoSucursal)
);

-- Clientes que piden factura en la caja sin estar en el catalogo de clientes
CREATE TABLE IF NOT EXISTS catClientesFacturasContado (
    RFC VARCHAR(13) NOT NULL PRIMARY KEY,
    nombreCliente VARCHAR(100) NOT NULL,
    direccion VARCHAR(80),
    colonia VARCHAR(40),
    codigoPostal VARCHAR(6),
    ciudad VARCHAR(40),
    estado VARCHAR(40),
    municipioDelegacion VARCHAR(40)
);

CREATE TABLE IF NOT EXISTS venDevolucionesCab (
    folioDevolucion VARCHAR(10) NOT NULL,
    codigoSucursal SMALLINT NOT NULL,
    fechaDevolucion DATETIME,
    tipoDevolucion VARCHAR(1) NOT NULL,
    folioVenta VARCHAR(10) NOT NULL,
    codigoCliente INT NOT NULL,
    codigoCaja SMALLINT NOT NULL,
    codigoUsuarioCajero VARCHAR(5) NOT NULL,
    codigoUsuarioAutorizacion VARCHAR(5) NOT NULL,
    subTotal DECIMAL(19,4) NOT NULL,
    importeDescuento DECIMAL(19,4) NOT NULL,
    importeIVA DECIMAL(19,4) NOT NULL,
    importeRedondeo DECIMAL(19,4) NOT NULL,
    importeCopago DECIMAL(19,4) NOT NULL,
    PRIMARY KEY (folioDevolucion),
    KEY ixDevolucionesVenta (folioVenta)
);

CREATE TABLE IF NOT EXISTS venDevolucionesDet (
    folioDevolucion VARCHAR(10) NOT NULL,
    codigoSucursal INT NOT NULL,
    codigoProducto INT NOT NULL,
    renglon VARCHAR(18) NOT NULL,
    codigoRelacionado VARCHAR(13) NOT NULL,
    cantidad DECIMAL(10,4) NOT NULL,
    costoUnitario DECIMAL(19,4) NOT NULL,
    precioUnitario DECIMAL(19,4) NOT NULL,
    porcentajeDescuento DECIMAL(10,4) NOT NULL,
    importeDescuento DECIMAL(19,4) NOT NULL,
    codigoTasaIVA SMALLINT NOT NULL,
    porcentajeTasaIVA DECIMAL(10,4) NOT NULL,
    importeTasaIVA DECIMAL(19,4) NOT NULL,
    PRIMARY KEY (folioDevolucion, renglon, codigoProducto)
);

-- Lo que se le regresa al cliente en cada devolucion, por forma de pago
CREATE TABLE IF NOT EXISTS venDevolucionesEgresos (
    folioDevolucion VARCHAR(10) NOT NULL,
    codigoFormaPago SMALLINT NOT NULL,
    codigoSucursal INT NOT NULL,
    codigoCaja SMALLINT NOT NULL,
    codigoUsuarioCajero VARCHAR(5) NOT NULL,
    fechaEgreso DATETIME,
    fechaHoraEgreso DATETIME,
    numeroDocumento VARCHAR(20),
    numeroAutorizacion VARCHAR(20),
    importePago DECIMAL(19,4) NOT NULL,
    tipoCambio DECIMAL(19,4) NOT NULL,
    PRIMARY KEY (folioDevolucion, codigoFormaPago)
);

-- Cotizaciones; estatus V vigente, C cobrada (convertida en venta), X cancelada
CREATE TABLE IF NOT EXISTS venCotizacionesCab (
    folioCotizacion VARCHAR(10) NOT NULL,
    codigoSucursal INT NOT NULL,
    fechaCotizacion DATETIME,
    fechaVigencia DATETIME,
    tipoVenta VARCHAR(1),
    codigoCliente INT,
    codigoEmpleado INT,
    codigoBeneficiario INT,
    codigoUsuarioVendedor VARCHAR(5),
    codigoUsuarioCajero VARCHAR(5),
    codigoCaja SMALLINT,
    subTotal DECIMAL(19,4),
    importeDescuento DECIMAL(19,4),
    importeIVA DECIMAL(19,4),
    importeCopago DECIMAL(19,4),
    importeRedondeo DECIMAL(19,4),
    tipoPrecio VARCHAR(1),
    estatus VARCHAR(1),
    folioVenta VARCHAR(10),
    codigoUsuarioCobro VARCHAR(5),
    fechaCobro DATETIME,
    PRIMARY KEY (codigoSucursal, folioCotizacion)
);

CREATE TABLE IF NOT EXISTS venCotizacionesDet (
    folioCotizacion VARCHAR(10) NOT NULL,
    codigoSucursal INT NOT NULL,
    codigoProducto INT NOT NULL,
    renglon INT NOT NULL,
    codigoRelacionado VARCHAR(13),
    cantidad DECIMAL(10,4),
    precioUnitario DECIMAL(19,4),
    porcentajeDescuento DECIMAL(19,4),
    importeDescuento DECIMAL(19,4),
    importeCopago DECIMAL(10,4),
    codigoTasaIVA SMALLINT,
    porcentajeTasaIVA DECIMAL(19,4),
    importeTasaIVA DECIMAL(19,4),
    costoUnitario DECIMAL(19,4),
    PRIMARY KEY (folioCotizacion, codigoSucursal, codigoProducto, renglon)
);

-- Concentrado diario por producto de lo vendido, devuelto, pedido y comprado (lo envia el servicio 002)
CREATE TABLE IF NOT EXISTS conResumenDiarioMovimientos (
    numeroLicencia VARCHAR(50) NOT NULL DEFAULT '',
    fecha DATETIME NOT NULL,
    codigoRelacionado VARCHAR(13) NOT NULL,
    descripcionProducto VARCHAR(100) NOT NULL DEFAULT '',
    cantidadVendida DECIMAL(10,4) NOT NULL DEFAULT 0,
    cantidadDevueltaVenta DECIMAL(10,4) NOT NULL DEFAULT 0,
    cantidadPedida DECIMAL(10,4) NOT NULL DEFAULT 0,
    cantidadCompra DECIMAL(10,4) NOT NULL DEFAULT 0,
    cantidadDevueltaCompra DECIMAL(10,4) NOT NULL DEFAULT 0,
    precioVenta DECIMAL(19,4) NOT NULL DEFAULT 0,
    precioCompra DECIMAL(19,4) NOT NULL DEFAULT 0,
    proveedor1 VARCHAR(100) NOT NULL DEFAULT '',
    RFCProveedor1 VARCHAR(13) NOT NULL DEFAULT '',
    cantidadProveedor1 DECIMAL(10,4) NOT NULL DEFAULT 0,
    proveedor2 VARCHAR(100) NOT NULL DEFAULT '',
    RFCProveedor2 VARCHAR(13) NOT NULL DEFAULT '',
    cantidadProveedor2 DECIMAL(10,4) NOT NULL DEFAULT 0,
    proveedor3 VARCHAR(100) NOT NULL DEFAULT '',
    RFCProveedor3 VARCHAR(13) NOT NULL DEFAULT '',
    cantidadProveedor3 DECIMAL(10,4) NOT NULL DEFAULT 0,
    proveedor4 VARCHAR(100) NOT NULL DEFAULT '',
    RFCProveedor4 VARCHAR(13) NOT NULL DEFAULT '',
    cantidadProveedor4 DECIMAL(10,4) NOT NULL DEFAULT 0,
    proveedor5 VARCHAR(100) NOT NULL DEFAULT '',
    RFCProveedor5 VARCHAR(13) NOT NULL DEFAULT '',
    cantidadProveedor5 DECIMAL(10,4) NOT NULL DEFAULT 0,
    laboratorioVenta VARCHAR(50) NOT NULL DEFAULT '',
    laboratorioCompra VARCHAR(50) NOT NULL DEFAULT '',
    precioFarmacia DECIMAL(19,4) NOT NULL DEFAULT 0,
    costoPromedio DECIMAL(19,4) NOT NULL DEFAULT 0,
    PRIMARY KEY (fecha, codigoRelacionado)
);

-- Concentrado diario por servicio electronico vendido
CREATE TABLE IF NOT EXISTS conResumenDiarioServiciosElectronicos (
    numeroLicencia VARCHAR(50) NOT NULL DEFAULT '',
    fecha DATETIME NOT NULL,
    codigoServicioElectronico INT NOT NULL,
    cantidadVendida INT NOT NULL DEFAULT 0,
    montoPagoServicios DECIMAL(19,4) NOT NULL DEFAULT 0,
    PRIMARY KEY (fecha, codigoServicioElectronico)
);

DELIMITER //

-- ============================== Ventas ==============================
-- Importe neto de una venta: subtotal - descuento + IVA + redondeo (como lo totaliza la caja)

-- Alta de la cabecera (Ventas.Guardar). Una venta a credito ("R") abre su cuenta por cobrar y
-- sube el saldo del cliente por el importe neto.
CREATE OR REPLACE PROCEDURE upIVentasCab(IN `@folioVenta` VARCHAR(10), IN `@codigoSucursal` SMALLINT, IN `@fechaVenta` DATETIME,
    IN `@fechaVentaSinHora` DATETIME, IN `@tipoVenta` VARCHAR(1), IN `@codigoCliente` INT, IN `@codigoEmpleado` INT,
    IN `@codigoBeneficiario` INT, IN `@codigoUsuarioVendedor` VARCHAR(5), IN `@codigoUsuarioCajero` VARCHAR(5),
    IN `@codigoCaja` SMALLINT, IN `@subTotal` DECIMAL(19,4), IN `@importeDescuento` DECIMAL(19,4), IN `@importeIVA` DECIMAL(19,4),
    IN `@importeCopago` DECIMAL(19,4), IN `@importeRedondeo` DECIMAL(19,4), IN `@importeCambioEfectivo` DECIMAL(19,4),
    IN `@importeCambioDolares` DECIMAL(19,4), IN `@tipoPrecio` VARCHAR(1), IN `@facturado` TINYINT, IN `@opcion` TINYINT)
BEGIN
    DECLARE vNeto DECIMAL(19,4);
    IF EXISTS (SELECT 1 FROM venVentasCab WHERE folioVenta = `@folioVenta` AND codigoSucursal = `@codigoSucursal`) THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'La venta ya existe';
    END IF;
    INSERT INTO venVentasCab (folioVenta, codigoSucursal, fechaVenta, fechaVentaSinHora, tipoVenta, codigoCliente, codigoEmpleado,
        codigoBeneficiario, codigoUsuarioVendedor, codigoUsuarioCajero, codigoCaja, subTotal, importeDescuento, importeIVA,
        importeCopago, importeRedondeo, importeCambioEfectivo, importeCambioDolares, tipoPrecio, facturado)
    VALUES (`@folioVenta`, `@codigoSucursal`, IFNULL(`@fechaVenta`, NOW()), IFNULL(`@fechaVentaSinHora`, CURDATE()), `@tipoVenta`,
        `@codigoCliente`, IFNULL(`@codigoEmpleado`, 0), IFNULL(`@codigoBeneficiario`, 0), IFNULL(`@codigoUsuarioVendedor`, ''),
        IFNULL(`@codigoUsuarioCajero`, ''), IFNULL(`@codigoCaja`, 0), IFNULL(`@subTotal`, 0), IFNULL(`@importeDescuento`, 0),
        IFNULL(`@importeIVA`, 0), IFNULL(`@importeCopago`, 0), IFNULL(`@importeRedondeo`, 0), IFNULL(`@importeCambioEfectivo`, 0),
        IFNULL(`@importeCambioDolares`, 0), `@tipoPrecio`, IFNULL(`@facturado`, 0));
    IF `@tipoVenta` = 'R' THEN
        SET vNeto = IFNULL(`@subTotal`, 0) - IFNULL(`@importeDescuento`, 0) + IFNULL(`@importeIVA`, 0) + IFNULL(`@importeRedondeo`, 0);
        INSERT INTO venVentasCredito (folioVenta, codigoSucursal, codigoCliente, fechaVenta, importeNeto, pagos, fechaPago, folioPago)
        VALUES (`@folioVenta`, `@codigoSucursal`, `@codigoCliente`, IFNULL(`@fechaVenta`, NOW()), vNeto, 0, '1900-01-01', '');
        UPDATE catClientesInformacionCredito SET saldo = IFNULL(saldo, 0) + vNeto WHERE codigoCliente = `@codigoCliente`;
    END IF;
END //

-- opcion 1: la cabecera por folio (y sucursal); 2: el folio con su cliente, si esta facturada y la factura
CREATE OR REPLACE PROCEDURE upCVentasCab(IN `@folioVenta` VARCHAR(10), IN `@codigoSucursal` SMALLINT, IN `@fechaVenta` DATETIME,
    IN `@fechaVentaSinHora` DATETIME, IN `@tipoVenta` VARCHAR(1), IN `@codigoCliente` INT, IN `@codigoEmpleado` INT,
    IN `@codigoBeneficiario` INT, IN `@codigoUsuarioVendedor` VARCHAR(5), IN `@codigoUsuarioCajero` VARCHAR(5),
    IN `@codigoCaja` SMALLINT, IN `@subTotal` DECIMAL(19,4), IN `@importeDescuento` DECIMAL(19,4), IN `@importeIVA` DECIMAL(19,4),
    IN `@importeCopago` DECIMAL(19,4), IN `@importeRedondeo` DECIMAL(19,4), IN `@importeCambioEfectivo` DECIMAL(19,4),
    IN `@importeCambioDolares` DECIMAL(19,4), IN `@tipoPrecio` VARCHAR(1), IN `@facturado` TINYINT, IN `@opcion` TINYINT)
BEGIN
    IF `@opcion` = 2 THEN
        SELECT c.folioVenta, c.codigoSucursal, c.codigoCliente, c.fechaVenta, c.facturado,
               IFNULL((SELECT MAX(d.folioFactura) FROM venVentasDet d WHERE d.folioVenta = c.folioVenta AND d.codigoSucursal = c.codigoSucursal), '') AS folioFactura,
               c.subTotal - c.importeDescuento + c.importeIVA + c.importeRedondeo AS total
          FROM venVentasCab c WHERE c.folioVenta = `@folioVenta`;
    ELSE
        SELECT folioVenta, codigoSucursal, fechaVenta, fechaVentaSinHora, tipoVenta, codigoCliente, codigoEmpleado, codigoBeneficiario,
               codigoUsuarioVendedor, codigoUsuarioCajero, codigoCaja, subTotal, importeDescuento, importeIVA, importeCopago,
               importeRedondeo, importeCambioEfectivo, importeCambioDolares, tipoPrecio, facturado
          FROM venVentasCab
         WHERE folioVenta = `@folioVenta` AND (IFNULL(`@codigoSucursal`, 0) = 0 OR codigoSucursal = `@codigoSucursal`);
    END IF;
END //

-- opcion 1: cambia la cabecera; 2: solo la marca de facturada (Facturas.afectaVentasCab)
CREATE OR REPLACE PROCEDURE upMVentasCab(IN `@folioVenta` VARCHAR(10), IN `@codigoSucursal` INT, IN `@fechaVenta` DATETIME,
    IN `@fechaVentaSinHora` DATETIME, IN `@tipoVenta` VARCHAR(1), IN `@codigoCliente` INT, IN `@codigoEmpleado` INT,
    IN `@codigoBeneficiario` INT, IN `@codigoUsuarioVendedor` VARCHAR(5), IN `@codigoUsuarioCajero` VARCHAR(5),
    IN `@codigoCaja` SMALLINT, IN `@subTotal` DECIMAL(19,4), IN `@importeDescuento` DECIMAL(19,4), IN `@importeIVA` DECIMAL(19,4),
    IN `@importeCopago` DECIMAL(19,4), IN `@importeRedondeo` DECIMAL(19,4), IN `@importeCambioEfectivo` DECIMAL(19,4),
    IN `@importeCambioDolares` DECIMAL(19,4), IN `@tipoPrecio` VARCHAR(1), IN `@facturado` TINYINT, IN `@opcion` TINYINT)
BEGIN
    IF `@opcion` = 2 THEN
        UPDATE venVentasCab SET facturado = IFNULL(`@facturado`, 0)
         WHERE folioVenta = `@folioVenta` AND codigoSucursal = `@codigoSucursal`;
    ELSE
        UPDATE venVentasCab
           SET fechaVenta = `@fechaVenta`, fechaVentaSinHora = `@fechaVentaSinHora`, tipoVenta = `@tipoVenta`, codigoCliente = `@codigoCliente`,
               codigoEmpleado = `@codigoEmpleado`, codigoBeneficiario = `@codigoBeneficiario`, codigoUsuarioVendedor = `@codigoUsuarioVendedor`,
               codigoUsuarioCajero = `@codigoUsuarioCajero`, codigoCaja = `@codigoCaja`, subTotal = `@subTotal`,
               importeDescuento = `@importeDescuento`, importeIVA = `@importeIVA`, importeCopago = `@importeCopago`,
               importeRedondeo = `@importeRedondeo`, importeCambioEfectivo = `@importeCambioEfectivo`,
               importeCambioDolares = `@importeCambioDolares`, tipoPrecio = `@tipoPrecio`, facturado = `@facturado`
         WHERE folioVenta = `@folioVenta` AND codigoSucursal = `@codigoSucursal`;
    END IF;
END //

CREATE OR REPLACE PROCEDURE upIVentasDet(IN `@folioVenta` VARCHAR(10), IN `@codigoSucursal` INT, IN `@codigoProducto` INT,
    IN `@renglon` SMALLINT, IN `@codigoRelacionado` VARCHAR(13), IN `@cantidad` DECIMAL(10,4), IN `@precioUnitario` DECIMAL(19,4),
    IN `@porcentajeDescuento` DECIMAL(10,4), IN `@importeDescuento` DECIMAL(19,4), IN `@importeCopago` DECIMAL(19,4),
    IN `@codigoTasaIVA` SMALLINT, IN `@porcentajeTasaIVA` DECIMAL(10,4), IN `@importeTasaIVA` DECIMAL(19,4),
    IN `@costoUnitario` DECIMAL(19,4), IN `@tiempoAire` TINYINT, IN `@NIPNatural` TINYINT, IN `@folioFactura` VARCHAR(20),
    IN `@importeComision` DECIMAL(19,4), IN `@opcion` TINYINT)
BEGIN
    IF NOT EXISTS (SELECT 1 FROM venVentasCab WHERE folioVenta = `@folioVenta` AND codigoSucursal = `@codigoSucursal`) THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'La venta no existe';
    END IF;
    INSERT INTO venVentasDet (folioVenta, codigoSucursal, codigoProducto, renglon, codigoRelacionado, cantidad, precioUnitario,
        porcentajeDescuento, importeDescuento, importeCopago, codigoTasaIVA, porcentajeTasaIVA, importeTasaIVA, costoUnitario,
        tiempoAire, NIPNatural, folioFactura, importeComision)
    VALUES (`@folioVenta`, `@codigoSucursal`, `@codigoProducto`, `@renglon`, `@codigoRelacionado`, `@cantidad`, `@precioUnitario`,
        IFNULL(`@porcentajeDescuento`, 0), IFNULL(`@importeDescuento`, 0), IFNULL(`@importeCopago`, 0), IFNULL(`@codigoTasaIVA`, 0),
        IFNULL(`@porcentajeTasaIVA`, 0), IFNULL(`@importeTasaIVA`, 0), IFNULL(`@costoUnitario`, 0), IFNULL(`@tiempoAire`, 0),
        IFNULL(`@NIPNatural`, 0), IFNULL(`@folioFactura`, ''), IFNULL(`@importeComision`, 0));
END //

-- opcion 1: los productos de la venta con su descripcion y unidad. El precio unitario lleva IVA;
-- precioMaximoPublico e importeTotalDescuento se dan sin IVA, como los arma la caja.
CREATE OR REPLACE PROCEDURE upCVentasDet(IN `@folioVenta` VARCHAR(10), IN `@codigoSucursal` INT, IN `@codigoProducto` INT,
    IN `@renglon` SMALLINT, IN `@codigoRelacionado` VARCHAR(13), IN `@cantidad` DECIMAL(10,4), IN `@precioUnitario` DECIMAL(19,4),
    IN `@porcentajeDescuento` DECIMAL(10,4), IN `@importeDescuento` DECIMAL(19,4), IN `@importeCopago` DECIMAL(19,4),
    IN `@codigoTasaIVA` SMALLINT, IN `@porcentajeTasaIVA` DECIMAL(10,4), IN `@importeTasaIVA` DECIMAL(19,4),
    IN `@costoUnitario` DECIMAL(19,4), IN `@tiempoAire` TINYINT, IN `@NIPNatural` TINYINT, IN `@folioFactura` VARCHAR(20),
    IN `@importeComision` DECIMAL(19,4), IN `@opcion` TINYINT)
BEGIN
    SELECT d.folioVenta, d.codigoSucursal, d.codigoProducto, d.renglon, IFNULL(p.descripcionProducto, '') AS descripcion,
           d.codigoRelacionado, d.cantidad, d.precioUnitario, d.porcentajeDescuento, d.importeDescuento, d.importeCopago,
           d.codigoTasaIVA, d.porcentajeTasaIVA, d.importeTasaIVA, d.costoUnitario, d.tiempoAire, d.NIPNatural,
           LEFT(d.folioFactura, 10) AS folioFactura, d.importeComision,
           ROUND(d.cantidad * (d.precioUnitario - d.importeDescuento), 4) AS importe,
           IFNULL((SELECT MAX(pc.unidad) FROM catProductosCodigosCat pc
                    WHERE pc.codigoProducto = d.codigoProducto AND pc.codigoRelacionado = d.codigoRelacionado), 1) AS unidad,
           d.precioUnitario AS precioUnitarioConIva, d.importeDescuento AS importeDescuentoConIva, d.precioUnitario AS precioPublicoVenta,
           0 AS descuentoXVolumen, '' AS ubicacionInventario,
           ROUND(d.precioUnitario / (1 + d.porcentajeTasaIVA / 100), 4) AS precioMaximoPublico, d.porcentajeDescuento AS porcDescuento,
           ROUND(d.importeDescuento / (1 + d.porcentajeTasaIVA / 100), 4) AS importeTotalDescuento
      FROM venVentasDet d LEFT JOIN catProductosCat p ON p.codigoProducto = d.codigoProducto
     WHERE d.folioVenta = `@folioVenta` AND (IFNULL(`@codigoSucursal`, 0) = 0 OR d.codigoSucursal = `@codigoSucursal`)
     ORDER BY d.renglon, d.codigoSucursal, d.codigoProducto;
END //

-- opcion 1: cambia el renglon; 2: liga los productos de la venta (codigoProducto 0: todos) a la factura
CREATE OR REPLACE PROCEDURE upMVentasDet(IN `@folioVenta` VARCHAR(10), IN `@codigoSucursal` INT, IN `@codigoProducto` INT,
    IN `@renglon` SMALLINT, IN `@codigoRelacionado` VARCHAR(13), IN `@cantidad` DECIMAL(10,4), IN `@precioUnitario` DECIMAL(19,4),
    IN `@porcentajeDescuento` DECIMAL(10,4), IN `@importeDescuento` DECIMAL(19,4), IN `@importeCopago` DECIMAL(19,4),
    IN `@codigoTasaIVA` SMALLINT, IN `@porcentajeTasaIVA` DECIMAL(10,4), IN `@importeTasaIVA` DECIMAL(19,4),
    IN `@costoUnitario` DECIMAL(19,4), IN `@tiempoAire` TINYINT, IN `@NIPNatural` TINYINT, IN `@folioFactura` VARCHAR(20),
    IN `@importeComision` DECIMAL(19,4), IN `@opcion` TINYINT)
BEGIN
    IF `@opcion` = 2 THEN
        UPDATE venVentasDet SET folioFactura = IFNULL(`@folioFactura`, '')
         WHERE folioVenta = `@folioVenta` AND codigoSucursal = `@codigoSucursal`
           AND (IFNULL(`@codigoProducto`, 0) = 0 OR codigoProducto = `@codigoProducto`);
    ELSE
        UPDATE venVentasDet
           SET codigoRelacionado = `@codigoRelacionado`, cantidad = `@cantidad`, precioUnitario = `@precioUnitario`,
               porcentajeDescuento = `@porcentajeDescuento`, importeDescuento = `@importeDescuento`, importeCopago = `@importeCopago`,
               codigoTasaIVA = `@codigoTasaIVA`, porcentajeTasaIVA = `@porcentajeTasaIVA`, importeTasaIVA = `@importeTasaIVA`,
               costoUnitario = `@costoUnitario`, tiempoAire = `@tiempoAire`, NIPNatural = `@NIPNatural`,
               folioFactura = `@folioFactura`, importeComision = `@importeComision`
         WHERE folioVenta = `@folioVenta` AND codigoSucursal = `@codigoSucursal` AND codigoProducto = `@codigoProducto`
           AND renglon = `@renglon`;
    END IF;
END //

CREATE OR REPLACE PROCEDURE upIIngresosCaja(IN `@folioVenta` VARCHAR(10), IN `@codigoFormaPago` SMALLINT, IN `@codigoSucursal` SMALLINT,
    IN `@codigoCaja` SMALLINT, IN `@codigoUsuarioCajero` VARCHAR(5), IN `@fechaIngreso` DATETIME, IN `@fechaHoraIngreso` DATETIME,
    IN `@numeroDocumento` VARCHAR(20), IN `@numeroAutorizacion` VARCHAR(20), IN `@importePago` DECIMAL(19,4),
    IN `@tipoCambio` DECIMAL(19,4), IN `@opcion` TINYINT)
BEGIN
    INSERT INTO venIngresosCaja (folioVenta, codigoFormaPago, codigoSucursal, codigoCaja, codigoUsuarioCajero, fechaIngreso,
        fechaHoraIngreso, numeroDocumento, numeroAutorizacion, importePago, tipoCambio)
    VALUES (`@folioVenta`, `@codigoFormaPago`, `@codigoSucursal`, IFNULL(`@codigoCaja`, 0), IFNULL(`@codigoUsuarioCajero`, ''),
        IFNULL(`@fechaIngreso`, CURDATE()), IFNULL(`@fechaHoraIngreso`, NOW()), IFNULL(`@numeroDocumento`, ''),
        IFNULL(`@numeroAutorizacion`, ''), `@importePago`, IF(IFNULL(`@tipoCambio`, 0) <= 0, 1, `@tipoCambio`))
    ON DUPLICATE KEY UPDATE importePago = importePago + VALUES(importePago);
END //

-- opcion 1: las formas de pago de la venta; 2: con su descripcion (ticket electronico y reimpresion)
CREATE OR REPLACE PROCEDURE upCIngresosCaja(IN `@folioVenta` VARCHAR(10), IN `@codigoFormaPago` SMALLINT, IN `@codigoSucursal` SMALLINT,
    IN `@codigoCaja` SMALLINT, IN `@codigoUsuarioCajero` VARCHAR(5), IN `@fechaIngreso` DATETIME, IN `@fechaHoraIngreso` DATETIME,
    IN `@numeroDocumento` VARCHAR(20), IN `@numeroAutorizacion` VARCHAR(20), IN `@importePago` DECIMAL(19,4),
    IN `@tipoCambio` DECIMAL(19,4), IN `@opcion` TINYINT)
BEGIN
    IF `@opcion` = 2 THEN
        SELECT IFNULL(f.descripcionFormaPago, CONCAT('FORMA DE PAGO ', i.codigoFormaPago)) AS descripcionFormaPago, i.importePago
          FROM venIngresosCaja i LEFT JOIN catFormasPagoCat f ON f.codigoFormaPago = i.codigoFormaPago
         WHERE i.folioVenta = `@folioVenta` ORDER BY i.codigoFormaPago;
    ELSE
        SELECT folioVenta, codigoFormaPago, codigoSucursal, codigoCaja, codigoUsuarioCajero, fechaIngreso, fechaHoraIngreso,
               numeroDocumento, numeroAutorizacion, importePago, tipoCambio
          FROM venIngresosCaja WHERE folioVenta = `@folioVenta` ORDER BY codigoFormaPago;
    END IF;
END //

CREATE OR REPLACE PROCEDURE upIContenidoDatosVentas(IN `@folioVenta` VARCHAR(10), IN `@codigoCliente` INT, IN `@codigoDato` SMALLINT,
    IN `@contenidoDato` VARCHAR(50), IN `@opcion` TINYINT)
BEGIN
    INSERT INTO venContenidoDatosVentas (folioVenta, codigoCliente, codigoDato, contenidoDato)
    VALUES (`@folioVenta`, `@codigoCliente`, `@codigoDato`, `@contenidoDato`)
    ON DUPLICATE KEY UPDATE contenidoDato = VALUES(contenidoDato);
END //

CREATE OR REPLACE PROCEDURE upIContenidoDatosPagoServicios(IN `@folioPago` VARCHAR(10), IN `@codigoServicio` SMALLINT,
    IN `@codigoDato` SMALLINT, IN `@contenidoDato` VARCHAR(50), IN `@opcion` TINYINT)
BEGIN
    INSERT INTO venContenidoDatosPagoServicios (folioPago, codigoServicio, codigoDato, contenidoDato)
    VALUES (`@folioPago`, `@codigoServicio`, `@codigoDato`, IFNULL(`@contenidoDato`, ''))
    ON DUPLICATE KEY UPDATE contenidoDato = VALUES(contenidoDato);
END //

-- Listado de ventas (cabeceras y productos). opcion 1: por fechas y cliente (0 todos); 2: por folio;
-- 3: las no facturadas de las fechas (factura global). El precio de los productos va sin IVA (la
-- devolucion le suma el IVA) y precioConIVA es el neto que pago el cliente.
CREATE OR REPLACE PROCEDURE upCListadoVentas(IN `@fechaInicial` DATETIME, IN `@fechaFinal` DATETIME, IN `@codigoCliente` INT,
    IN `@codigoSucursal` INT, IN `@folioVenta` VARCHAR(10), IN `@opcion` INT)
BEGIN
    DROP TEMPORARY TABLE IF EXISTS tmpListadoVentas;
    CREATE TEMPORARY TABLE tmpListadoVentas (folioVenta VARCHAR(10) PRIMARY KEY, codigoSucursal INT);
    INSERT INTO tmpListadoVentas
    SELECT c.folioVenta, c.codigoSucursal FROM venVentasCab c
     WHERE c.codigoSucursal = `@codigoSucursal`
       AND ((`@opcion` = 2 AND c.folioVenta = `@folioVenta`)
         OR (`@opcion` <> 2 AND c.fechaVentaSinHora BETWEEN DATE(`@fechaInicial`) AND DATE(`@fechaFinal`)
             AND (IFNULL(`@codigoCliente`, 0) = 0 OR c.codigoCliente = `@codigoCliente`)
             AND (`@opcion` <> 3 OR c.facturado = 0)));
    SELECT c.folioVenta, c.fechaVenta, c.codigoCliente, IFNULL(cl.nombreCliente, '') AS nombreCliente,
           CASE c.tipoVenta WHEN 'R' THEN 'CREDITO' ELSE 'CONTADO' END AS tipoVenta
      FROM tmpListadoVentas t JOIN venVentasCab c ON c.folioVenta = t.folioVenta AND c.codigoSucursal = t.codigoSucursal
      LEFT JOIN catClientesCat cl ON cl.codigoCliente = c.codigoCliente
     ORDER BY c.fechaVenta DESC;
    SELECT d.folioVenta, d.codigoProducto, d.codigoRelacionado, IFNULL(p.descripcionProducto, '') AS descripcionProducto,
           d.cantidad,
           IFNULL((SELECT SUM(dd.cantidad) FROM venDevolucionesDet dd JOIN venDevolucionesCab dc ON dc.folioDevolucion = dd.folioDevolucion
                    WHERE dc.folioVenta = d.folioVenta AND dd.codigoProducto = d.codigoProducto
                      AND dd.codigoRelacionado = d.codigoRelacionado), 0) AS devuelto,
           d.precioUnitario - d.importeTasaIVA AS PrecioUnitario, d.porcentajeDescuento, d.importeDescuento, d.codigoTasaIVA,
           d.porcentajeTasaIVA, d.importeTasaIVA, d.precioUnitario - d.importeDescuento AS precioConIVA
      FROM tmpListadoVentas t JOIN venVentasDet d ON d.folioVenta = t.folioVenta AND d.codigoSucursal = t.codigoSucursal
      LEFT JOIN catProductosCat p ON p.codigoProducto = d.codigoProducto
     ORDER BY d.folioVenta, d.renglon, d.codigoProducto;
    DROP TEMPORARY TABLE tmpListadoVentas;
END //

-- ============================== Ventas pendientes ==============================
-- El numero de ticket lo da el procedimiento (el siguiente de la sucursal)
CREATE OR REPLACE PROCEDURE upIVentasPendientesCab(INOUT `@noTicket` INT, IN `@codigoSucursal` INT, IN `@fecha` DATETIME,
    IN `@tipoVenta` VARCHAR(1), IN `@codigoCliente` INT, IN `@importeTotal` DECIMAL(19,4), IN `@observaciones` VARCHAR(50),
    IN `@opcion` TINYINT)
BEGIN
    SET `@noTicket` = (SELECT IFNULL(MAX(noTicket), 0) + 1 FROM venVentasPendientesCab WHERE codigoSucursal = `@codigoSucursal`);
    INSERT INTO venVentasPendientesCab (noTicket, codigoSucursal, fecha, tipoVenta, codigoCliente, importeTotal, observaciones)
    VALUES (`@noTicket`, `@codigoSucursal`, IFNULL(`@fecha`, NOW()), IFNULL(`@tipoVenta`, 'C'), IFNULL(`@codigoCliente`, 0),
        IFNULL(`@importeTotal`, 0), IFNULL(`@observaciones`, ''));
END //

CREATE OR REPLACE PROCEDURE upIVentasPendientesDet(IN `@noTicket` INT, IN `@codigoSucursal` INT, IN `@codigoProducto` INT,
    IN `@renglon` INT, IN `@codigoRelacionado` VARCHAR(13), IN `@descripcionProducto` VARCHAR(100), IN `@cantidad` DECIMAL(10,4),
    IN `@precioUnitario` DECIMAL(19,4), IN `@porcentajeDescuento` DECIMAL(10,4), IN `@importeDescuento` DECIMAL(19,4),
    IN `@importeCopago` DECIMAL(19,4), IN `@codigoTasaIVA` INT, IN `@porcentajeTasaIVA` DECIMAL(10,4),
    IN `@importeTasaIVA` DECIMAL(19,4), IN `@costounitario` DECIMAL(19,4), IN `@importeComision` DECIMAL(19,4), IN `@opcion` TINYINT)
BEGIN
    INSERT INTO venVentasPendientesDet (noTicket, codigoSucursal, codigoProducto, renglon, codigoRelacionado, descripcionProducto,
        cantidad, precioUnitario, porcentajeDescuento, importeDescuento, importeCopago, codigoTasaIVA, porcentajeTasaIVA,
        importeTasaIVA, costounitario, importeComision)
    VALUES (`@noTicket`, `@codigoSucursal`, `@codigoProducto`, `@renglon`, `@codigoRelacionado`, `@descripcionProducto`, `@cantidad`,
        IFNULL(`@precioUnitario`, 0), IFNULL(`@porcentajeDescuento`, 0), IFNULL(`@importeDescuento`, 0), IFNULL(`@importeCopago`, 0),
        IFNULL(`@codigoTasaIVA`, 0), IFNULL(`@porcentajeTasaIVA`, 0), IFNULL(`@importeTasaIVA`, 0), IFNULL(`@costounitario`, 0),
        IFNULL(`@importeComision`, 0));
END //

-- Las ventas pendientes de la sucursal; opcion (ordenamiento) 1: por fecha
CREATE OR REPLACE PROCEDURE upCVentasPendientesCab(IN `@noTicket` INT, IN `@codigoSucursal` INT, IN `@fecha` DATETIME,
    IN `@tipoVenta` VARCHAR(1), IN `@codigoCliente` INT, IN `@importeTotal` DECIMAL(19,4), IN `@observaciones` VARCHAR(50),
    IN `@opcion` TINYINT)
BEGIN
    SELECT noTicket, codigoSucursal, fecha, tipoVenta, codigoCliente, importeTotal, observaciones
      FROM venVentasPendientesCab WHERE codigoSucursal = `@codigoSucursal`
     ORDER BY CASE WHEN `@opcion` = 1 THEN fecha END, noTicket;
END //

-- opcion 1: los productos del ticket pendiente
CREATE OR REPLACE PROCEDURE upCVentasPendientesDet(IN `@noTicket` INT, IN `@codigoSucursal` INT, IN `@codigoProducto` INT,
    IN `@renglon` INT, IN `@codigoRelacionado` VARCHAR(13), IN `@descripcionProducto` VARCHAR(100), IN `@cantidad` DECIMAL(10,4),
    IN `@precioUnitario` DECIMAL(19,4), IN `@porcentajeDescuento` DECIMAL(10,4), IN `@importeDescuento` DECIMAL(19,4),
    IN `@importeCopago` DECIMAL(19,4), IN `@codigoTasaIVA` INT, IN `@porcentajeTasaIVA` DECIMAL(10,4),
    IN `@importeTasaIVA` DECIMAL(19,4), IN `@costounitario` DECIMAL(19,4), IN `@importeComision` DECIMAL(19,4), IN `@opcion` TINYINT)
BEGIN
    SELECT noTicket, codigoProducto, renglon, codigoRelacionado, descripcionProducto, cantidad, precioUnitario, porcentajeDescuento,
           importeDescuento, importeCopago, codigoTasaIVA, porcentajeTasaIVA, importeTasaIVA, costounitario, importeComision
      FROM venVentasPendientesDet WHERE noTicket = `@noTicket` AND codigoSucursal = `@codigoSucursal` ORDER BY renglon;
END //

-- opcion 1: borra las pendientes de la sucursal anteriores a la fecha; 2: borra el ticket
CREATE OR REPLACE PROCEDURE upEVentasPendientes(IN `@noTicket` INT, IN `@codigoSucursal` INT, IN `@fecha` DATETIME,
    IN `@tipoVenta` VARCHAR(1), IN `@codigoCliente` INT, IN `@importeTotal` DECIMAL(19,4), IN `@observaciones` VARCHAR(50),
    IN `@opcion` TINYINT)
BEGIN
    IF `@opcion` = 1 THEN
        DELETE d FROM venVentasPendientesDet d JOIN venVentasPendientesCab c ON c.noTicket = d.noTicket AND c.codigoSucursal = d.codigoSucursal
         WHERE c.codigoSucursal = `@codigoSucursal` AND c.fecha < DATE(`@fecha`);
        DELETE FROM venVentasPendientesCab WHERE codigoSucursal = `@codigoSucursal` AND fecha < DATE(`@fecha`);
    ELSE
        DELETE FROM venVentasPendientesDet WHERE noTicket = `@noTicket` AND codigoSucursal = `@codigoSucursal`;
        DELETE FROM venVentasPendientesCab WHERE noTicket = `@noTicket` AND codigoSucursal = `@codigoSucursal`;
    END IF;
END //

-- ============================== Seguimiento de controlados ==============================
CREATE OR REPLACE PROCEDURE upIVentasSeguimiento(IN `@folioVenta` VARCHAR(10), IN `@codigoSucursal` INT, IN `@codigoProducto` INT,
    IN `@codigoRelacionado` VARCHAR(13), IN `@receta` VARCHAR(10), IN `@cedula` VARCHAR(10), IN `@nombreMedico` VARCHAR(25),
    IN `@domicilioDoctor` VARCHAR(100), IN `@retenerReceta` TINYINT, IN `@consecutivoReceta` INT, IN `@consecutivo` INT,
    IN `@opcion` TINYINT)
BEGIN
    INSERT INTO venVentasSeguimiento (folioVenta, codigoSucursal, codigoProducto, codigoRelacionado, receta, cedula, nombreMedico,
        domicilioDoctor, retenerReceta, consecutivoReceta, consecutivo)
    VALUES (`@folioVenta`, `@codigoSucursal`, `@codigoProducto`, `@codigoRelacionado`, IFNULL(`@receta`, ''), IFNULL(`@cedula`, ''),
        IFNULL(`@nombreMedico`, ''), IFNULL(`@domicilioDoctor`, ''), IFNULL(`@retenerReceta`, 0), IFNULL(`@consecutivoReceta`, 0),
        IFNULL(`@consecutivo`, 0));
END //

-- opcion 1: el ultimo medico con esa cedula (la caja lee nombre y domicilio en las columnas 2 y 3);
-- 2: el seguimiento de la venta
CREATE OR REPLACE PROCEDURE upCVentasSeguimiento(IN `@folioVenta` VARCHAR(10), IN `@codigoSucursal` INT, IN `@codigoProducto` INT,
    IN `@codigoRelacionado` VARCHAR(13), IN `@receta` VARCHAR(10), IN `@cedula` VARCHAR(10), IN `@nombreMedico` VARCHAR(25),
    IN `@domicilioDoctor` VARCHAR(100), IN `@retenerReceta` TINYINT, IN `@consecutivoReceta` INT, IN `@consecutivo` INT,
    IN `@opcion` TINYINT)
BEGIN
    IF `@opcion` = 1 THEN
        SELECT s.cedula, s.receta, s.nombreMedico, s.domicilioDoctor
          FROM venVentasSeguimiento s JOIN venVentasCab c ON c.folioVenta = s.folioVenta AND c.codigoSucursal = s.codigoSucursal
         WHERE s.cedula = `@cedula` ORDER BY c.fechaVenta DESC LIMIT 1;
    ELSE
        SELECT folioVenta, codigoSucursal, codigoProducto, codigoRelacionado, receta, cedula, nombreMedico, domicilioDoctor,
               retenerReceta, consecutivoReceta, consecutivo
          FROM venVentasSeguimiento WHERE folioVenta = `@folioVenta`
           AND (IFNULL(`@codigoSucursal`, 0) = 0 OR codigoSucursal = `@codigoSucursal`);
    END IF;
END //

-- Los ultimos consecutivos del libro de controlados (la caja usa el siguiente): el de seguimiento y el
-- de receta retenida; retenida dice si esa receta ya se retuvo (su consecutivo de receta, o 0)
CREATE OR REPLACE PROCEDURE upCConsecutivoSeguimiento(IN `@receta` VARCHAR(10), IN `@opcion` INT)
BEGIN
    SELECT (SELECT IFNULL(MAX(consecutivo), 0) FROM venVentasSeguimiento) AS consecutivo,
           (SELECT IFNULL(MAX(consecutivoReceta), 0) FROM venVentasSeguimiento) AS consecutivoReceta,
           IFNULL((SELECT MAX(consecutivoReceta) FROM venVentasSeguimiento
                    WHERE receta = `@receta` AND IFNULL(`@receta`, '') <> '' AND retenerReceta = 1), 0) AS retenida;
END //

-- Renglones con programa de beneficios: los parametros son las columnas que arma la caja
CREATE OR REPLACE PROCEDURE upIVentasProgramasBeneficios(IN `@codigoProgramaBeneficios` INT, IN `@folioVenta` VARCHAR(10),
    IN `@fechaVenta` DATETIME, IN `@codigoSucursal` VARCHAR(10), IN `@numeroTarjetaProgramaBeneficios` VARCHAR(30),
    IN `@idSesionProgramaBeneficios` VARCHAR(50), IN `@numeroAutorizacionProgramaBeneficios` VARCHAR(30),
    IN `@codigoCadenaProgramaBeneficios` VARCHAR(20), IN `@codigoRelacionado` VARCHAR(13), IN `@piezasPagadas` DECIMAL(10,4),
    IN `@piezasGratis` DECIMAL(10,4), IN `@precioFijoProgramaBeneficios` DECIMAL(19,4),
    IN `@porcentajeDescuentoProgramaBeneficios` DECIMAL(10,4), IN `@montoDescuentoProgramaBeneficios` DECIMAL(19,4),
    IN `@tipoPrecioDescuento` SMALLINT, IN `@precioMaximoPublico` DECIMAL(19,4), IN `@precioFinalVenta` DECIMAL(19,4),
    IN `@opcion` TINYINT)
BEGIN
    INSERT INTO venVentasProgramasBeneficios (codigoProgramaBeneficios, folioVenta, fechaVenta, codigoSucursal,
        numeroTarjetaProgramaBeneficios, idSesionProgramaBeneficios, numeroAutorizacionProgramaBeneficios,
        codigoCadenaProgramaBeneficios, codigoRelacionado, piezasPagadas, piezasGratis, precioFijoProgramaBeneficios,
        porcentajeDescuentoProgramaBeneficios, montoDescuentoProgramaBeneficios, tipoPrecioDescuento, precioMaximoPublico,
        precioFinalVenta)
    VALUES (`@codigoProgramaBeneficios`, `@folioVenta`, `@fechaVenta`, `@codigoSucursal`, `@numeroTarjetaProgramaBeneficios`,
        `@idSesionProgramaBeneficios`, `@numeroAutorizacionProgramaBeneficios`, `@codigoCadenaProgramaBeneficios`, `@codigoRelacionado`,
        `@piezasPagadas`, `@piezasGratis`, `@precioFijoProgramaBeneficios`, `@porcentajeDescuentoProgramaBeneficios`,
        `@montoDescuentoProgramaBeneficios`, `@tipoPrecioDescuento`, `@precioMaximoPublico`, `@precioFinalVenta`);
END //

-- ============================== Movimientos de caja ==============================
CREATE OR REPLACE PROCEDURE upIMovimientosCaja(IN `@folioMovimientoCaja` VARCHAR(10), IN `@codigoSucursal` INT,
    IN `@tipoMovimiento` VARCHAR(1), IN `@codigoCaja` SMALLINT, IN `@codigoUsuario` VARCHAR(5), IN `@fechaMovimiento` DATETIME,
    IN `@observaciones` VARCHAR(50), IN `@importe` DECIMAL(19,4), IN `@estatus` VARCHAR(1), IN `@folioPago` VARCHAR(10),
    IN `@fechaAplicacionPago` DATETIME, IN `@opcion` TINYINT)
BEGIN
    IF EXISTS (SELECT 1 FROM venMovimientosCaja WHERE folioMovimientoCaja = `@folioMovimientoCaja` AND codigoSucursal = `@codigoSucursal`) THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'El movimiento de caja ya existe';
    END IF;
    INSERT INTO venMovimientosCaja (folioMovimientoCaja, codigoSucursal, tipoMovimiento, codigoCaja, codigoUsuario, fechaMovimiento,
        observaciones, importe, estatus, folioPago, fechaAplicacionPago)
    VALUES (`@folioMovimientoCaja`, `@codigoSucursal`, `@tipoMovimiento`, IFNULL(`@codigoCaja`, 0), IFNULL(`@codigoUsuario`, ''),
        IFNULL(`@fechaMovimiento`, NOW()), IFNULL(`@observaciones`, ''), `@importe`, IF(IFNULL(`@estatus`, '') = '', 'V', `@estatus`),
        '', NULL);
END //

-- opcion 1: el movimiento por folio; 2: los retiros vigentes del dia de la sucursal, para aplicarlos a
-- un pago a proveedores (Proveedores.consultaMovimientosCajaDelDia)
CREATE OR REPLACE PROCEDURE upCMovimientosCaja(IN `@folioMovimientoCaja` VARCHAR(10), IN `@codigoSucursal` INT,
    IN `@tipoMovimiento` VARCHAR(1), IN `@codigoCaja` SMALLINT, IN `@codigoUsuario` VARCHAR(5), IN `@fechaMovimiento` DATETIME,
    IN `@observaciones` VARCHAR(50), IN `@importe` DECIMAL(19,4), IN `@estatus` VARCHAR(1), IN `@folioPago` VARCHAR(10),
    IN `@fechaAplicacionPago` DATETIME, IN `@opcion` TINYINT)
BEGIN
    IF `@opcion` = 2 THEN
        SELECT folioMovimientoCaja, codigoSucursal, observaciones, importe, 0 AS aplicar
          FROM venMovimientosCaja
         WHERE codigoSucursal = `@codigoSucursal` AND tipoMovimiento = 'E' AND estatus = 'V'
           AND DATE(fechaMovimiento) = CURDATE()
         ORDER BY folioMovimientoCaja;
    ELSE
        SELECT folioMovimientoCaja, codigoSucursal, tipoMovimiento, codigoCaja, codigoUsuario, fechaMovimiento, observaciones, importe,
               estatus, folioPago, fechaAplicacionPago
          FROM venMovimientosCaja
         WHERE folioMovimientoCaja = `@folioMovimientoCaja` AND (IFNULL(`@codigoSucursal`, 0) = 0 OR codigoSucursal = `@codigoSucursal`);
    END IF;
END //

-- opcion 1: aplica el retiro a un pago a proveedor; 2: lo desaplica (cancelacion de ese pago)
CREATE OR REPLACE PROCEDURE upMMovimientosCaja(IN `@folioMovimientoCaja` VARCHAR(10), IN `@codigoSucursal` INT,
    IN `@tipoMovimiento` VARCHAR(1), IN `@codigoCaja` SMALLINT, IN `@codigoUsuario` VARCHAR(5), IN `@fechaMovimiento` DATETIME,
    IN `@observaciones` VARCHAR(50), IN `@importe` DECIMAL(19,4), IN `@estatus` VARCHAR(1), IN `@folioPago` VARCHAR(10),
    IN `@fechaAplicacionPago` DATETIME, IN `@opcion` TINYINT)
BEGIN
    IF `@opcion` = 2 THEN
        UPDATE venMovimientosCaja SET estatus = `@estatus`, folioPago = '', fechaAplicacionPago = NULL
         WHERE codigoSucursal = `@codigoSucursal` AND folioPago = `@folioPago` AND IFNULL(`@folioPago`, '') <> '';
    ELSE
        UPDATE venMovimientosCaja SET estatus = `@estatus`, folioPago = `@folioPago`, fechaAplicacionPago = `@fechaAplicacionPago`
         WHERE folioMovimientoCaja = `@folioMovimientoCaja` AND codigoSucursal = `@codigoSucursal`;
    END IF;
END //

-- ============================== Servicios electronicos vendidos ==============================
CREATE OR REPLACE PROCEDURE upIPagosServiciosDet(IN `@folioPago` VARCHAR(10), IN `@codigoServicioElectronico` INT,
    IN `@codigoSucursal` INT, IN `@codigoCaja` SMALLINT, IN `@tipoServicio` SMALLINT, IN `@fechaHoraTransaccion` DATETIME,
    IN `@SKU` VARCHAR(13), IN `@referencia` VARCHAR(50), IN `@idOperacion` VARCHAR(50), IN `@confirmacion` VARCHAR(50),
    IN `@importe` DECIMAL(19,4), IN `@importeIVA` DECIMAL(19,4), IN `@noSecUnico` VARCHAR(20), IN `@noSecUnicoPT` VARCHAR(20),
    IN `@NoFactura` VARCHAR(20), IN `@codigoRespuesta` VARCHAR(10), IN `@cargoXServicio` DECIMAL(19,4),
    IN `@IVACargoXServicio` DECIMAL(19,4), IN `@esNIPContingencia` TINYINT, IN `@esReversoDevol` TINYINT,
    IN `@importeCambioEfectivo` DECIMAL(19,4), IN `@codigoUsuarioCajero` VARCHAR(5), IN `@opcion` TINYINT)
BEGIN
    INSERT INTO venPagosServiciosDet (folioPago, codigoServicioElectronico, codigoSucursal, codigoCaja, tipoServicio,
        fechaHoraTransaccion, SKU, referencia, idOperacion, confirmacion, importe, importeIVA, noSecUnico, noSecUnicoPT, NoFactura,
        codigoRespuesta, cargoXServicio, IVACargoXServicio, esNIPContingencia, esReversoDevol, importeCambioEfectivo, codigoUsuarioCajero)
    VALUES (`@folioPago`, `@codigoServicioElectronico`, `@codigoSucursal`, IFNULL(`@codigoCaja`, 0), IFNULL(`@tipoServicio`, 0),
        IFNULL(`@fechaHoraTransaccion`, NOW()), IFNULL(`@SKU`, ''), IFNULL(`@referencia`, ''), IFNULL(`@idOperacion`, ''),
        IFNULL(`@confirmacion`, ''), IFNULL(`@importe`, 0), IFNULL(`@importeIVA`, 0), IFNULL(`@noSecUnico`, ''),
        IFNULL(`@noSecUnicoPT`, ''), IFNULL(`@NoFactura`, ''), IFNULL(`@codigoRespuesta`, ''), IFNULL(`@cargoXServicio`, 0),
        IFNULL(`@IVACargoXServicio`, 0), IFNULL(`@esNIPContingencia`, 0), IFNULL(`@esReversoDevol`, 0),
        IFNULL(`@importeCambioEfectivo`, 0), IFNULL(`@codigoUsuarioCajero`, ''));
END //

-- opcion 1: el detalle del pago por folio
CREATE OR REPLACE PROCEDURE upCPagosServiciosDet(IN `@folioPago` VARCHAR(10), IN `@codigoServicioElectronico` INT,
    IN `@codigoSucursal` INT, IN `@codigoCaja` SMALLINT, IN `@tipoServicio` SMALLINT, IN `@fechaHoraTransaccion` DATETIME,
    IN `@SKU` VARCHAR(13), IN `@referencia` VARCHAR(50), IN `@idOperacion` VARCHAR(50), IN `@confirmacion` VARCHAR(50),
    IN `@importe` DECIMAL(19,4), IN `@importeIVA` DECIMAL(19,4), IN `@noSecUnico` VARCHAR(20), IN `@noSecUnicoPT` VARCHAR(20),
    IN `@NoFactura` VARCHAR(20), IN `@codigoRespuesta` VARCHAR(10), IN `@cargoXServicio` DECIMAL(19,4),
    IN `@IVACargoXServicio` DECIMAL(19,4), IN `@esNIPContingencia` TINYINT, IN `@esReversoDevol` TINYINT,
    IN `@importeCambioEfectivo` DECIMAL(19,4), IN `@codigoUsuarioCajero` VARCHAR(5), IN `@opcion` TINYINT)
BEGIN
    SELECT folioPago, codigoServicioElectronico, codigoSucursal, codigoCaja, tipoServicio, fechaHoraTransaccion, SKU, referencia,
           idOperacion, confirmacion, importe, importeIVA, noSecUnico, noSecUnicoPT, NoFactura, codigoRespuesta, cargoXServicio,
           IVACargoXServicio, esNIPContingencia, esReversoDevol, importeCambioEfectivo, codigoUsuarioCajero
      FROM venPagosServiciosDet WHERE folioPago = `@folioPago` ORDER BY codigoServicioElectronico;
END //

-- El pago de servicios con los nombres de campo del detalle de PagaTodo (opcion 1: por folio)
CREATE OR REPLACE PROCEDURE upCPagatodoDet(IN `@folio` VARCHAR(15), IN `@opcion` SMALLINT)
BEGIN
    SELECT LPAD(p.tipoServicio, 2, '0') AS tipoServicio, p.folioPago AS folio,
           CAST(ROW_NUMBER() OVER (ORDER BY p.codigoServicioElectronico) AS UNSIGNED) AS renglon,
           p.codigoServicioElectronico AS codigo, IFNULL(p.SKU, '') AS SKU, LPAD(p.codigoSucursal, 4, '0') AS idTienda,
           LPAD(p.codigoCaja, 4, '0') AS idTerminal, p.fechaHoraTransaccion, IFNULL(p.referencia, '') AS referencia,
           LEFT(IFNULL(p.confirmacion, ''), 10) AS confirmacion, LEFT(IFNULL(p.idOperacion, ''), 16) AS folioNIP, p.importe,
           '' AS idCliente, LEFT(IFNULL(p.noSecUnico, ''), 6) AS noSecUnico, LEFT(IFNULL(p.noSecUnicoPT, ''), 12) AS noSecUnicoPT,
           LEFT(IFNULL(p.NoFactura, ''), 12) AS noFactura, LEFT(IFNULL(p.codigoRespuesta, ''), 2) AS codigoRespuesta,
           IFNULL(p.cargoXServicio, 0) AS cargoXServicio, p.IVACargoXServicio AS IVAcargoXServicio,
           IFNULL(p.esNIPContingencia, 0) <> 0 AS NIPContingencia, p.esReversoDevol <> 0 AS ReversoDevol
      FROM venPagosServiciosDet p WHERE p.folioPago = TRIM(`@folio`);
END //

-- Conciliacion del dia con el proveedor de servicios (catalogo de servicios del area 10): con
-- @proveedor 1 (PagaTodo) en el formato de su archivo, 3 (Datalogic) en el suyo, 4 y 5 (3V, ServyTAE)
-- en el de recargas; no entran los reversos
CREATE OR REPLACE PROCEDURE upCConciliacion(IN `@fecha` DATETIME, IN `@proveedor` INT, IN `@opcion` TINYINT)
BEGIN
    DROP TEMPORARY TABLE IF EXISTS tmpConciliacion;
    CREATE TEMPORARY TABLE tmpConciliacion AS
    SELECT p.*, IFNULL(s.descripcion, '') AS descripcionServicio, IFNULL(s.telefonica, 0) AS telefonica
      FROM venPagosServiciosDet p LEFT JOIN catServiciosElectronicosCat s ON s.codigoServicioElectronico = p.codigoServicioElectronico
     WHERE DATE(p.fechaHoraTransaccion) = DATE(`@fecha`) AND p.esReversoDevol = 0 AND IFNULL(s.proveedor, `@proveedor`) = `@proveedor`;
    IF `@proveedor` = 3 THEN
        SELECT 'D' AS Indicador, CAST(ROW_NUMBER() OVER (ORDER BY fechaHoraTransaccion) AS CHAR) AS Contador,
               DATE_FORMAT(fechaHoraTransaccion, '%Y%m%d') AS Fecha, DATE_FORMAT(fechaHoraTransaccion, '%H%i%s') AS Hora,
               SKU AS CodigoProducto, confirmacion AS NumeroAutorizacion, referencia AS Referencia, FORMAT(importe, 2, 'en_US') AS Importe,
               FORMAT(IFNULL(cargoXServicio, 0) + IVACargoXServicio, 2, 'en_US') AS Comision,
               CONCAT(LPAD(codigoSucursal, 4, '0'), LPAD(codigoCaja, 4, '0')) AS TerminalID, idOperacion AS Transaccion
          FROM tmpConciliacion ORDER BY fechaHoraTransaccion;
    ELSEIF `@proveedor` IN (4, 5) THEN
        SELECT folioPago AS folioVenta, DATE_FORMAT(fechaHoraTransaccion, '%Y%m%d') AS fecha,
               DATE_FORMAT(fechaHoraTransaccion, '%H%i%s') AS hora, SKU AS codigoProducto, confirmacion AS noAuto,
               referencia AS telefono, descripcionServicio AS carrier, FORMAT(importe, 2, 'en_US') AS monto
          FROM tmpConciliacion ORDER BY fechaHoraTransaccion;
    ELSE
        SELECT DATE_FORMAT(fechaHoraTransaccion, '%y%m%d') AS Fecha, DATE_FORMAT(fechaHoraTransaccion, '%H%i%s') AS Hora,
               LPAD(codigoSucursal, 4, '0') AS NumeroTienda, LPAD(codigoCaja, 4, '0') AS NumeroTerminal,
               IFNULL(noSecUnico, '') AS NumeroTransaccion, SKU AS CodigoProducto, FORMAT(importe, 2, 'en_US') AS Importe,
               referencia AS NumeroReferencia, confirmacion AS NumeroConfirmacion, IFNULL(noSecUnicoPT, '') AS NumeroTransaccionPagatodo,
               '' AS NumeroClientePagatodo, folioPago AS NumeroFolio
          FROM tmpConciliacion ORDER BY fechaHoraTransaccion;
    END IF;
    DROP TEMPORARY TABLE tmpConciliacion;
END //

-- Concentrado diario por servicio: opcion 1 tiempo aire, 2 pago de servicios y remesas; suma al
-- renglon del dia
CREATE OR REPLACE PROCEDURE upConcentradoInformacionServiciosElectronicos(IN `@numeroLicencia` VARCHAR(50), IN `@fecha` DATETIME,
    IN `@codigoServicioElectronico` INT, IN `@cantidadVendida` INT, IN `@montoPagoServicios` DECIMAL(19,4), IN `@opcion` TINYINT)
BEGIN
    INSERT INTO conResumenDiarioServiciosElectronicos (numeroLicencia, fecha, codigoServicioElectronico, cantidadVendida, montoPagoServicios)
    VALUES (IFNULL(`@numeroLicencia`, ''), DATE(`@fecha`), `@codigoServicioElectronico`, IFNULL(`@cantidadVendida`, 0),
        IFNULL(`@montoPagoServicios`, 0))
    ON DUPLICATE KEY UPDATE cantidadVendida = cantidadVendida + VALUES(cantidadVendida),
                            montoPagoServicios = montoPagoServicios + VALUES(montoPagoServicios);
END //

-- Concentrado diario por producto: opcion 1 venta, 2 devolucion de venta, 3 pedido, 4 compra,
-- 5 devolucion de compra; cada uno suma sus cantidades al renglon del dia y deja sus precios
CREATE OR REPLACE PROCEDURE upConcetrardoInformacion(IN `@numeroLicencia` VARCHAR(50), IN `@fecha` DATETIME,
    IN `@codigoRelacionado` VARCHAR(13), IN `@descripcionProducto` VARCHAR(100), IN `@cantidadVendida` DECIMAL(10,4),
    IN `@cantidadDevueltaVenta` DECIMAL(10,4), IN `@cantidadPedida` DECIMAL(10,4), IN `@cantidadCompra` DECIMAL(10,4),
    IN `@cantidadDevueltaCompra` DECIMAL(10,4), IN `@precioVenta` DECIMAL(19,4), IN `@precioCompra` DECIMAL(19,4),
    IN `@proveedor1` VARCHAR(100), IN `@RFCProveedor1` VARCHAR(13), IN `@cantidadProveedor1` DECIMAL(10,4),
    IN `@proveedor2` VARCHAR(100), IN `@RFCProveedor2` VARCHAR(13), IN `@cantidadProveedor2` DECIMAL(10,4),
    IN `@proveedor3` VARCHAR(100), IN `@RFCProveedor3` VARCHAR(13), IN `@cantidadProveedor3` DECIMAL(10,4),
    IN `@proveedor4` VARCHAR(100), IN `@RFCProveedor4` VARCHAR(13), IN `@cantidadProveedor4` DECIMAL(10,4),
    IN `@proveedor5` VARCHAR(100), IN `@RFCProveedor5` VARCHAR(13), IN `@cantidadProveedor5` DECIMAL(10,4),
    IN `@laboratorioVenta` VARCHAR(50), IN `@laboratorioCompra` VARCHAR(50), IN `@precioFarmacia` DECIMAL(19,4),
    IN `@costoPromedio` DECIMAL(19,4), IN `@opcion` TINYINT)
BEGIN
    INSERT INTO conResumenDiarioMovimientos (numeroLicencia, fecha, codigoRelacionado, descripcionProducto)
    VALUES (IFNULL(`@numeroLicencia`, ''), DATE(`@fecha`), `@codigoRelacionado`, IFNULL(`@descripcionProducto`, ''))
    ON DUPLICATE KEY UPDATE descripcionProducto = IF(VALUES(descripcionProducto) = '', descripcionProducto, VALUES(descripcionProducto));
    UPDATE conResumenDiarioMovimientos
       SET cantidadVendida = cantidadVendida + IFNULL(`@cantidadVendida`, 0),
           cantidadDevueltaVenta = cantidadDevueltaVenta + IFNULL(`@cantidadDevueltaVenta`, 0),
           cantidadPedida = cantidadPedida + IFNULL(`@cantidadPedida`, 0),
           cantidadCompra = cantidadCompra + IFNULL(`@cantidadCompra`, 0),
           cantidadDevueltaCompra = cantidadDevueltaCompra + IFNULL(`@cantidadDevueltaCompra`, 0),
           precioVenta = IF(`@opcion` = 1, IFNULL(`@precioVenta`, 0), precioVenta),
           laboratorioVenta = IF(`@opcion` = 1 AND IFNULL(`@laboratorioVenta`, '') <> '', `@laboratorioVenta`, laboratorioVenta),
           costoPromedio = IF(`@opcion` = 1, IFNULL(`@costoPromedio`, 0), costoPromedio),
           precioFarmacia = IF(`@opcion` IN (1, 4) AND IFNULL(`@precioFarmacia`, 0) <> 0, `@precioFarmacia`, precioFarmacia),
           precioCompra = IF(`@opcion` = 4, IFNULL(`@precioCompra`, 0), precioCompra),
           laboratorioCompra = IF(`@opcion` = 4 AND IFNULL(`@laboratorioCompra`, '') <> '', `@laboratorioCompra`, laboratorioCompra),
           proveedor1 = IF(`@opcion` = 4, IFNULL(`@proveedor1`, ''), proveedor1),
           RFCProveedor1 = IF(`@opcion` = 4, IFNULL(`@RFCProveedor1`, ''), RFCProveedor1),
           cantidadProveedor1 = IF(`@opcion` = 4, cantidadProveedor1 + IFNULL(`@cantidadProveedor1`, 0), cantidadProveedor1),
           proveedor2 = IF(`@opcion` = 4 AND IFNULL(`@proveedor2`, '') <> '', `@proveedor2`, proveedor2),
           RFCProveedor2 = IF(`@opcion` = 4 AND IFNULL(`@proveedor2`, '') <> '', IFNULL(`@RFCProveedor2`, ''), RFCProveedor2),
           cantidadProveedor2 = cantidadProveedor2 + IF(`@opcion` = 4, IFNULL(`@cantidadProveedor2`, 0), 0),
           proveedor3 = IF(`@opcion` = 4 AND IFNULL(`@proveedor3`, '') <> '', `@proveedor3`, proveedor3),
           RFCProveedor3 = IF(`@opcion` = 4 AND IFNULL(`@proveedor3`, '') <> '', IFNULL(`@RFCProveedor3`, ''), RFCProveedor3),
           cantidadProveedor3 = cantidadProveedor3 + IF(`@opcion` = 4, IFNULL(`@cantidadProveedor3`, 0), 0),
           proveedor4 = IF(`@opcion` = 4 AND IFNULL(`@proveedor4`, '') <> '', `@proveedor4`, proveedor4),
           RFCProveedor4 = IF(`@opcion` = 4 AND IFNULL(`@proveedor4`, '') <> '', IFNULL(`@RFCProveedor4`, ''), RFCProveedor4),
           cantidadProveedor4 = cantidadProveedor4 + IF(`@opcion` = 4, IFNULL(`@cantidadProveedor4`, 0), 0),
           proveedor5 = IF(`@opcion` = 4 AND IFNULL(`@proveedor5`, '') <> '', `@proveedor5`, proveedor5),
           RFCProveedor5 = IF(`@opcion` = 4 AND IFNULL(`@proveedor5`, '') <> '', IFNULL(`@RFCProveedor5`, ''), RFCProveedor5),
           cantidadProveedor5 = cantidadProveedor5 + IF(`@opcion` = 4, IFNULL(`@cantidadProveedor5`, 0), 0)
     WHERE fecha = DATE(`@fecha`) AND codigoRelacionado = `@codigoRelacionado`;
END //

-- ============================== Cuentas por cobrar ==============================
-- opcion 1: la informacion de credito del cliente (tabla del area 20)
CREATE OR REPLACE PROCEDURE upCClientesInformacionCredito(IN `@codigoCliente` INT, IN `@tipoPrecio` VARCHAR(1),
    IN `@limiteCredito` DECIMAL(19,4), IN `@diasCredito` SMALLINT, IN `@descuentoGeneral` DECIMAL(10,4),
    IN `@emitirContraVales` TINYINT, IN `@limitarCredito` TINYINT, IN `@suspendido` TINYINT, IN `@porcentajeCopago` DECIMAL(10,4),
    IN `@importeCopago` DECIMAL(19,4), IN `@saldo` DECIMAL(19,4), IN `@saldoAFavor` DECIMAL(19,4), IN `@opcion` TINYINT)
BEGIN
    SELECT codigoCliente, tipoPrecio, limiteCredito, diasCredito, descuentoGeneral, emitirContraVales, limitarCredito, suspendido,
           porcentajeCopago, importeCopago, saldo, saldoAFavor
      FROM catClientesInformacionCredito WHERE codigoCliente = `@codigoCliente`;
END //

-- opcion 1: los datos de credito (catalogo de clientes); 3: un pago baja el saldo y lo que sobra queda a
-- favor; 6: el saldo a favor se aplica al saldo; 7: saldo y saldo a favor como los calcula quien llama
-- (cancelacion de pagos, devoluciones a credito)
CREATE OR REPLACE PROCEDURE upMClientesInformacionCredito(IN `@codigoCliente` INT, IN `@tipoPrecio` VARCHAR(1),
    IN `@limiteCredito` DECIMAL(19,4), IN `@diasCredito` SMALLINT, IN `@descuentoGeneral` DECIMAL(10,4),
    IN `@emitirContraVales` TINYINT, IN `@limitarCredito` TINYINT, IN `@suspendido` TINYINT, IN `@porcentajeCopago` DECIMAL(10,4),
    IN `@importeCopago` DECIMAL(19,4), IN `@saldo` DECIMAL(19,4), IN `@saldoAFavor` DECIMAL(19,4), IN `@opcion` TINYINT)
BEGIN
    IF `@opcion` = 3 THEN
        UPDATE catClientesInformacionCredito
           SET saldoAFavor = saldoAFavor + GREATEST(IFNULL(`@saldo`, 0) - saldo, 0),
               saldo = GREATEST(saldo - IFNULL(`@saldo`, 0), 0)
         WHERE codigoCliente = `@codigoCliente`;
    ELSEIF `@opcion` = 6 THEN
        BEGIN
            DECLARE vAplicado DECIMAL(19,4);
            SELECT LEAST(saldo, saldoAFavor) INTO vAplicado FROM catClientesInformacionCredito WHERE codigoCliente = `@codigoCliente`;
            UPDATE catClientesInformacionCredito SET saldo = saldo - vAplicado, saldoAFavor = saldoAFavor - vAplicado
             WHERE codigoCliente = `@codigoCliente`;
        END;
    ELSEIF `@opcion` = 7 THEN
        UPDATE catClientesInformacionCredito SET saldo = IFNULL(`@saldo`, 0), saldoAFavor = IFNULL(`@saldoAFavor`, 0)
         WHERE codigoCliente = `@codigoCliente`;
    ELSE
        UPDATE catClientesInformacionCredito
           SET tipoPrecio = IFNULL(`@tipoPrecio`, ''), limiteCredito = IFNULL(`@limiteCredito`, 0), diasCredito = IFNULL(`@diasCredito`, 0),
               descuentoGeneral = IFNULL(`@descuentoGeneral`, 0), emitirContraVales = IFNULL(`@emitirContraVales`, 0),
               limitarCredito = IFNULL(`@limitarCredito`, 0), suspendido = IFNULL(`@suspendido`, 0),
               porcentajeCopago = IFNULL(`@porcentajeCopago`, 0), importeCopago = IFNULL(`@importeCopago`, 0)
         WHERE codigoCliente = `@codigoCliente`;
    END IF;
END //

-- opcion 1: la cuenta de una venta; 2: las ventas del cliente con saldo, de la mas antigua a la mas
-- nueva (los pagos se aplican en ese orden); 4: los productos de esas ventas; 5: las ventas del cliente
-- con pagos, del ultimo pago al primero (cancelacion de un pago)
CREATE OR REPLACE PROCEDURE upCVentasCredito(IN `@folioVenta` VARCHAR(10), IN `@codigoSucursal` INT, IN `@codigoCliente` INT,
    IN `@fechaVenta` DATETIME, IN `@importeNeto` DECIMAL(19,4), IN `@pagos` DECIMAL(19,4), IN `@fechaPago` DATETIME,
    IN `@folioPago` VARCHAR(10), IN `@opcion` TINYINT)
BEGIN
    IF `@opcion` = 4 THEN
        SELECT d.folioVenta, d.codigoProducto, d.codigoRelacionado, IFNULL(MAX(p.descripcionProducto), '') AS descripcionProducto,
               SUM(d.cantidad) AS cantidad, MAX(d.precioUnitario) AS precio, SUM(d.cantidad * (d.precioUnitario - d.importeDescuento)) AS importe
          FROM venVentasCredito v
          JOIN venVentasDet d ON d.folioVenta = v.folioVenta AND d.codigoSucursal = v.codigoSucursal
          LEFT JOIN catProductosCat p ON p.codigoProducto = d.codigoProducto
         WHERE v.codigoCliente = `@codigoCliente` AND v.codigoSucursal = `@codigoSucursal` AND v.importeNeto - v.pagos > 0
         GROUP BY d.folioVenta, d.codigoProducto, d.codigoRelacionado
         ORDER BY d.folioVenta, d.codigoProducto;
    ELSE
        SELECT folioVenta, codigoSucursal, codigoCliente, fechaVenta, importeNeto, pagos, fechaPago, folioPago, importeNeto - pagos AS saldo
          FROM venVentasCredito
         WHERE (`@opcion` = 1 AND folioVenta = `@folioVenta` AND codigoSucursal = `@codigoSucursal`)
            OR (`@opcion` = 2 AND codigoCliente = `@codigoCliente` AND codigoSucursal = `@codigoSucursal` AND importeNeto - pagos > 0)
            OR (`@opcion` = 5 AND codigoCliente = `@codigoCliente` AND codigoSucursal = `@codigoSucursal` AND pagos > 0)
         ORDER BY CASE WHEN `@opcion` = 5 THEN fechaPago END DESC, fechaVenta, folioVenta;
    END IF;
END //

-- opcion 1: deja los pagos de la venta (saldo a favor aplicado); 2: suma un pago; 3: una devolucion
-- baja el importe de la venta; 4: una cancelacion de pago resta lo que se le habia aplicado
CREATE OR REPLACE PROCEDURE upMVentasCredito(IN `@folioVenta` VARCHAR(10), IN `@codigoSucursal` INT, IN `@codigoCliente` INT,
    IN `@fechaVenta` DATETIME, IN `@importeNeto` DECIMAL(19,4), IN `@pagos` DECIMAL(19,4), IN `@fechaPago` DATETIME,
    IN `@folioPago` VARCHAR(10), IN `@opcion` TINYINT)
BEGIN
    IF `@opcion` = 1 THEN
        UPDATE venVentasCredito SET pagos = `@pagos`, fechaPago = `@fechaPago`, folioPago = `@folioPago`
         WHERE folioVenta = `@folioVenta` AND codigoSucursal = `@codigoSucursal`;
    ELSEIF `@opcion` = 2 THEN
        UPDATE venVentasCredito SET pagos = pagos + IFNULL(`@pagos`, 0), fechaPago = `@fechaPago`, folioPago = `@folioPago`
         WHERE folioVenta = `@folioVenta` AND codigoSucursal = `@codigoSucursal`;
    ELSEIF `@opcion` = 3 THEN
        UPDATE venVentasCredito SET importeNeto = GREATEST(importeNeto - IFNULL(`@importeNeto`, 0), 0)
         WHERE folioVenta = `@folioVenta` AND codigoSucursal = `@codigoSucursal`;
    ELSEIF `@opcion` = 4 THEN
        UPDATE venVentasCredito SET pagos = GREATEST(pagos - IFNULL(`@pagos`, 0), 0)
         WHERE folioVenta = `@folioVenta` AND codigoSucursal = `@codigoSucursal`;
    END IF;
END //

CREATE OR REPLACE PROCEDURE upIPagos(IN `@folioPago` VARCHAR(10), IN `@codigoSucursal` INT, IN `@codigoCliente` INT,
    IN `@fechaPago` DATETIME, IN `@importePago` DECIMAL(19,4), IN `@cancelado` TINYINT, IN `@fechaCancelacion` DATETIME,
    IN `@codigoUsuario` VARCHAR(5), IN `@codigoUsuarioCancelacion` VARCHAR(5), IN `@opcion` TINYINT)
BEGIN
    IF EXISTS (SELECT 1 FROM venPagos WHERE folioPago = `@folioPago` AND codigoSucursal = `@codigoSucursal`) THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'El pago ya existe';
    END IF;
    INSERT INTO venPagos (folioPago, codigoSucursal, codigoCliente, fechaPago, importePago, cancelado, fechaCancelacion, codigoUsuario,
        codigoUsuarioCancelacion)
    VALUES (`@folioPago`, `@codigoSucursal`, `@codigoCliente`, IFNULL(`@fechaPago`, NOW()), `@importePago`, IFNULL(`@cancelado`, 0),
        IFNULL(`@fechaCancelacion`, '1900-01-01'), IFNULL(`@codigoUsuario`, ''), IFNULL(`@codigoUsuarioCancelacion`, ''));
END //

-- opcion 1: los pagos del cliente en la sucursal; 2: un pago por folio (y cliente, si se da)
CREATE OR REPLACE PROCEDURE upCPagos(IN `@folioPago` VARCHAR(10), IN `@codigoSucursal` INT, IN `@codigoCliente` INT,
    IN `@fechaPago` DATETIME, IN `@importePago` DECIMAL(19,4), IN `@cancelado` TINYINT, IN `@fechaCancelacion` DATETIME,
    IN `@codigoUsuario` VARCHAR(5), IN `@codigoUsuarioCancelacion` VARCHAR(5), IN `@opcion` TINYINT)
BEGIN
    SELECT folioPago, codigoSucursal, codigoCliente, fechaPago, importePago, cancelado, fechaCancelacion, codigoUsuario,
           codigoUsuarioCancelacion
      FROM venPagos
     WHERE codigoSucursal = `@codigoSucursal`
       AND ((`@opcion` = 2 AND folioPago = `@folioPago` AND (IFNULL(`@codigoCliente`, 0) = 0 OR codigoCliente = `@codigoCliente`))
         OR (`@opcion` <> 2 AND codigoCliente = `@codigoCliente`))
     ORDER BY fechaPago, folioPago;
END //

-- opcion 1: cancela el pago
CREATE OR REPLACE PROCEDURE upMPagos(IN `@folioPago` VARCHAR(10), IN `@codigoSucursal` INT, IN `@codigoCliente` INT,
    IN `@fechaPago` DATETIME, IN `@importePago` DECIMAL(19,4), IN `@cancelado` TINYINT, IN `@fechaCancelacion` DATETIME,
    IN `@codigoUsuario` VARCHAR(5), IN `@codigoUsuarioCancelacion` VARCHAR(5), IN `@opcion` TINYINT)
BEGIN
    UPDATE venPagos SET cancelado = 1, fechaCancelacion = NOW(), codigoUsuarioCancelacion = IFNULL(`@codigoUsuarioCancelacion`, '')
     WHERE folioPago = `@folioPago` AND codigoSucursal = `@codigoSucursal` AND codigoCliente = `@codigoCliente` AND cancelado = 0;
    IF ROW_COUNT() = 0 THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'El pago no existe o ya estaba cancelado';
    END IF;
END //

-- Saldos de clientes (opcion 1): los clientes con credito; sucursal y cliente 0 son todos
CREATE OR REPLACE PROCEDURE upCCxCConsultas(IN `@codigoSucursal` INT, IN `@codigoCliente` INT, IN `@opcion` TINYINT)
BEGIN
    SELECT c.nombreCliente, i.saldo - i.saldoAFavor AS saldoNeto, i.limiteCredito,
           IFNULL((SELECT MAX(v.fechaVenta) FROM venVentasCredito v WHERE v.codigoCliente = c.codigoCliente
                    AND (IFNULL(`@codigoSucursal`, 0) = 0 OR v.codigoSucursal = `@codigoSucursal`)), CAST('1900-01-01' AS DATETIME)) AS fechaUltimaVenta,
           IFNULL((SELECT SUM(v.importeNeto) FROM venVentasCredito v WHERE v.codigoCliente = c.codigoCliente
                    AND (IFNULL(`@codigoSucursal`, 0) = 0 OR v.codigoSucursal = `@codigoSucursal`)), 0) AS ventaAcumulada,
           i.saldo, i.saldoAFavor, i.limiteCredito - i.saldo + i.saldoAFavor AS creditoDisponible, c.codigoCliente
      FROM catClientesCat c JOIN catClientesInformacionCredito i ON i.codigoCliente = c.codigoCliente
     WHERE (IFNULL(`@codigoCliente`, 0) = 0 OR c.codigoCliente = `@codigoCliente`)
       AND (c.tipoCliente = 'R' OR i.saldo <> 0 OR i.saldoAFavor <> 0
            OR EXISTS (SELECT 1 FROM venVentasCredito v WHERE v.codigoCliente = c.codigoCliente))
     ORDER BY c.nombreCliente;
END //

-- ============================== Facturas ==============================
CREATE OR REPLACE PROCEDURE upIFacturasCab(IN `@folioFactura` VARCHAR(20), IN `@codigoSucursal` INT, IN `@fechaFactura` DATETIME,
    IN `@RFC` VARCHAR(13), IN `@tipoFactura` VARCHAR(1), IN `@subTotal` DECIMAL(19,4), IN `@importeDescuento` DECIMAL(19,4),
    IN `@importeIVA` DECIMAL(19,4), IN `@ImporteCopago` DECIMAL(19,4), IN `@importeRedondeo` DECIMAL(19,4), IN `@estatus` VARCHAR(1),
    IN `@fechaCancelacion` DATETIME, IN `@observaciones` VARCHAR(100), IN `@opcion` TINYINT)
BEGIN
    DECLARE vDel, vAl DATE;
    IF EXISTS (SELECT 1 FROM venFacturasCab WHERE folioFactura = `@folioFactura` AND codigoSucursal = `@codigoSucursal`) THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'La factura ya existe';
    END IF;
    INSERT INTO venFacturasCab (folioFactura, codigoSucursal, fechaFactura, RFC, tipoFactura, subTotal, importeDescuento, importeIVA,
        ImporteCopago, importeRedondeo, estatus, fechaCancelacion, observaciones)
    VALUES (`@folioFactura`, `@codigoSucursal`, IFNULL(`@fechaFactura`, NOW()), `@RFC`, `@tipoFactura`, IFNULL(`@subTotal`, 0),
        IFNULL(`@importeDescuento`, 0), IFNULL(`@importeIVA`, 0), IFNULL(`@ImporteCopago`, 0), IFNULL(`@importeRedondeo`, 0),
        `@estatus`, `@fechaCancelacion`, IFNULL(`@observaciones`, ''));
    -- La factura global (la del RFC del cliente de caja, el 1, que se guarda sin renglones ni ventas ligadas;
    -- una factura de ventas ya ligo las suyas con afectaVentasDet) cubre las ventas sin facturar del cliente 1
    -- de su dia, o de su mes con ImporteCopago 1 (las de upCFacturasCab 7 a 9): quedan facturadas con su
    -- folio, y upMFacturacionCancelar las suelta al cancelarla
    IF `@RFC` = (SELECT RFC FROM catClientesCat WHERE codigoCliente = 1)
       AND NOT EXISTS (SELECT 1 FROM venVentasDet WHERE codigoSucursal = `@codigoSucursal` AND folioFactura = `@folioFactura`) THEN
        SET vAl = DATE(IFNULL(`@fechaFactura`, NOW()));
        SET vDel = IF(IFNULL(`@ImporteCopago`, 0) = 1, DATE_FORMAT(vAl, '%Y-%m-01'), vAl);
        UPDATE venVentasDet d JOIN venVentasCab c ON c.folioVenta = d.folioVenta AND c.codigoSucursal = d.codigoSucursal
           SET d.folioFactura = `@folioFactura`
         WHERE c.codigoSucursal = `@codigoSucursal` AND c.codigoCliente = 1 AND c.facturado = 0
           AND c.fechaVentaSinHora BETWEEN vDel AND vAl;
        UPDATE venVentasCab c SET c.facturado = 1
         WHERE c.codigoSucursal = `@codigoSucursal` AND c.codigoCliente = 1 AND c.facturado = 0
           AND c.fechaVentaSinHora BETWEEN vDel AND vAl;
    END IF;
END //

CREATE OR REPLACE PROCEDURE upMFacturasCab(IN `@folioFactura` VARCHAR(20), IN `@codigoSucursal` INT, IN `@fechaFactura` DATETIME,
    IN `@RFC` VARCHAR(13), IN `@tipoFactura` VARCHAR(1), IN `@subTotal` DECIMAL(19,4), IN `@importeDescuento` DECIMAL(19,4),
    IN `@importeIVA` DECIMAL(19,4), IN `@ImporteCopago` DECIMAL(19,4), IN `@importeRedondeo` DECIMAL(19,4), IN `@estatus` VARCHAR(1),
    IN `@fechaCancelacion` DATETIME, IN `@observaciones` VARCHAR(100), IN `@opcion` TINYINT)
BEGIN
    UPDATE venFacturasCab
       SET fechaFactura = `@fechaFactura`, RFC = `@RFC`, tipoFactura = `@tipoFactura`, subTotal = `@subTotal`,
           importeDescuento = `@importeDescuento`, importeIVA = `@importeIVA`, ImporteCopago = `@ImporteCopago`,
           importeRedondeo = `@importeRedondeo`, estatus = `@estatus`, fechaCancelacion = `@fechaCancelacion`,
           observaciones = `@observaciones`
     WHERE folioFactura = `@folioFactura` AND codigoSucursal = `@codigoSucursal`;
END //

CREATE OR REPLACE PROCEDURE upEFacturasCab(IN `@folioFactura` VARCHAR(20), IN `@codigoSucursal` INT, IN `@fechaFactura` DATETIME,
    IN `@RFC` VARCHAR(13), IN `@tipoFactura` VARCHAR(1), IN `@subTotal` DECIMAL(19,4), IN `@importeDescuento` DECIMAL(19,4),
    IN `@importeIVA` DECIMAL(19,4), IN `@ImporteCopago` DECIMAL(19,4), IN `@importeRedondeo` DECIMAL(19,4), IN `@estatus` VARCHAR(1),
    IN `@fechaCancelacion` DATETIME, IN `@observaciones` VARCHAR(100), IN `@opcion` TINYINT)
BEGIN
    DELETE FROM venFacturasDet WHERE folioFactura = `@folioFactura` AND codigoSucursal = `@codigoSucursal`;
    DELETE FROM venFacturasCab WHERE folioFactura = `@folioFactura` AND codigoSucursal = `@codigoSucursal`;
END //

-- Consultas de facturas. opcion 1: la cabecera por folio; 3: listado por fechas (fechaFactura a
-- fechaCancelacion, en cualquier orden); 4: listado por folio; 5: las ventas de la factura; 6: las
-- cabeceras del dia; 7, 8 y 9: la factura global de las fechas por tasa de IVA, de las ventas sin
-- facturar del cliente de caja (el 1, las que revisa el registro de facturas con upCListadoVentas 3):
-- 7 lo vendido, 8 lo devuelto de esas ventas, que se resta, 9 el redondeo, que se suma; 10: cabeceras de
-- las fechas para un RFC
CREATE OR REPLACE PROCEDURE upCFacturasCab(IN `@folioFactura` VARCHAR(20), IN `@codigoSucursal` INT, IN `@fechaFactura` DATETIME,
    IN `@RFC` VARCHAR(13), IN `@tipoFactura` VARCHAR(1), IN `@subTotal` DECIMAL(19,4), IN `@importeDescuento` DECIMAL(19,4),
    IN `@importeIVA` DECIMAL(19,4), IN `@ImporteCopago` DECIMAL(19,4), IN `@importeRedondeo` DECIMAL(19,4), IN `@estatus` VARCHAR(1),
    IN `@fechaCancelacion` DATETIME, IN `@observaciones` VARCHAR(100), IN `@opcion` TINYINT)
BEGIN
    DECLARE vDel DATE DEFAULT LEAST(DATE(`@fechaFactura`), DATE(IFNULL(`@fechaCancelacion`, `@fechaFactura`)));
    DECLARE vAl DATE DEFAULT GREATEST(DATE(`@fechaFactura`), DATE(IFNULL(`@fechaCancelacion`, `@fechaFactura`)));
    IF `@opcion` IN (3, 4) THEN
        SELECT f.folioFactura, DATE_FORMAT(f.fechaFactura, '%d/%m/%Y') AS fechaFactura,
               IFNULL((SELECT MIN(c.codigoCliente) FROM catClientesCat c WHERE c.RFC = f.RFC), 0) AS codigoCliente,
               IFNULL((SELECT MIN(c.nombreCliente) FROM catClientesCat c WHERE c.RFC = f.RFC),
                      IFNULL((SELECT k.nombreCliente FROM catClientesFacturasContado k WHERE k.RFC = f.RFC), '')) AS nombreCliente,
               f.estatus
          FROM venFacturasCab f
         WHERE f.codigoSucursal = `@codigoSucursal`
           AND ((`@opcion` = 3 AND DATE(f.fechaFactura) BETWEEN vDel AND vAl)
             OR (`@opcion` = 4 AND f.folioFactura LIKE CONCAT('%', TRIM(`@folioFactura`), '%')))
         ORDER BY f.fechaFactura DESC;
    ELSEIF `@opcion` = 5 THEN
        SELECT c.codigoCliente, c.folioVenta, DATE_FORMAT(c.fechaVenta, '%d/%m/%Y') AS fechaVenta, c.subTotal, c.importeDescuento,
               c.importeIVA, c.subTotal - c.importeDescuento + c.importeIVA + c.importeRedondeo AS total
          FROM venVentasCab c
         WHERE c.codigoSucursal = `@codigoSucursal`
           AND EXISTS (SELECT 1 FROM venVentasDet d WHERE d.folioVenta = c.folioVenta AND d.codigoSucursal = c.codigoSucursal
                          AND d.folioFactura = `@folioFactura`)
         ORDER BY c.fechaVenta;
    ELSEIF `@opcion` = 7 THEN
        SELECT d.porcentajeTasaIVA,
               SUM(d.cantidad * ROUND(d.precioUnitario / (1 + d.porcentajeTasaIVA / 100), 4)) AS subTotal,
               SUM(d.cantidad * ROUND(d.importeDescuento / (1 + d.porcentajeTasaIVA / 100), 4)) AS importeDescuento,
               SUM(d.cantidad * d.importeTasaIVA) AS importeIVA
          FROM venVentasCab c JOIN venVentasDet d ON d.folioVenta = c.folioVenta AND d.codigoSucursal = c.codigoSucursal
         WHERE c.codigoSucursal = `@codigoSucursal` AND c.codigoCliente = 1 AND c.facturado = 0 AND c.fechaVentaSinHora BETWEEN vDel AND vAl
         GROUP BY d.porcentajeTasaIVA;
    ELSEIF `@opcion` = 8 THEN
        SELECT dd.porcentajeTasaIVA,
               SUM(dd.cantidad * ROUND(dd.precioUnitario / (1 + dd.porcentajeTasaIVA / 100), 4)) AS subTotal,
               SUM(dd.cantidad * ROUND(dd.importeDescuento / (1 + dd.porcentajeTasaIVA / 100), 4)) AS importeDescuento,
               SUM(dd.cantidad * dd.importeTasaIVA) AS importeIVA
          FROM venDevolucionesCab dc JOIN venDevolucionesDet dd ON dd.folioDevolucion = dc.folioDevolucion
          JOIN venVentasCab c ON c.folioVenta = dc.folioVenta AND c.codigoSucursal = dc.codigoSucursal
         WHERE c.codigoSucursal = `@codigoSucursal` AND c.codigoCliente = 1 AND c.facturado = 0 AND c.fechaVentaSinHora BETWEEN vDel AND vAl
         GROUP BY dd.porcentajeTasaIVA;
    ELSEIF `@opcion` = 9 THEN
        SELECT CAST(0 AS DECIMAL(10,4)) AS porcentajeTasaIVA, SUM(c.importeRedondeo) AS subTotal,
               CAST(0 AS DECIMAL(19,4)) AS importeDescuento, CAST(0 AS DECIMAL(19,4)) AS importeIVA
          FROM venVentasCab c
         WHERE c.codigoSucursal = `@codigoSucursal` AND c.codigoCliente = 1 AND c.facturado = 0 AND c.fechaVentaSinHora BETWEEN vDel AND vAl
           AND c.importeRedondeo <> 0
        HAVING COUNT(*) > 0;
    ELSE
        SELECT folioFactura, codigoSucursal, fechaFactura, RFC, tipoFactura, subTotal, importeDescuento, importeIVA, ImporteCopago,
               importeRedondeo, estatus, fechaCancelacion, observaciones
          FROM venFacturasCab
         WHERE codigoSucursal = `@codigoSucursal`
           AND ((`@opcion` = 1 AND folioFactura = `@folioFactura`)
             OR (`@opcion` = 6 AND DATE(fechaFactura) = DATE(`@fechaFactura`))
             OR (`@opcion` = 10 AND DATE(fechaFactura) BETWEEN vDel AND vAl AND RFC = `@RFC`))
         ORDER BY fechaFactura;
    END IF;
END //

-- La factura con el nombre de parametros de guardarFacturaCab y traeDatosCab (Facturas)
CREATE OR REPLACE PROCEDURE upIFacturaCab(IN `@folioFactura` VARCHAR(20), IN `@codigoSucursal` INT, IN `@fechaFactura` DATETIME,
    IN `@RFC` VARCHAR(13), IN `@tipoFactura` VARCHAR(1), IN `@subTotal` DECIMAL(19,4), IN `@importeDescuento` DECIMAL(19,4),
    IN `@importeIVA` DECIMAL(19,4), IN `@importeCopago` DECIMAL(19,4), IN `@importeRedondeo` DECIMAL(19,4), IN `@estatus` VARCHAR(1))
BEGIN
    CALL upIFacturasCab(`@folioFactura`, `@codigoSucursal`, `@fechaFactura`, `@RFC`, `@tipoFactura`, `@subTotal`, `@importeDescuento`,
        `@importeIVA`, `@importeCopago`, `@importeRedondeo`, `@estatus`, NULL, '', 0);
END //

CREATE OR REPLACE PROCEDURE upCFacturaCab(IN `@folioFactura` VARCHAR(20), IN `@opcion` TINYINT)
BEGIN
    SELECT folioFactura, codigoSucursal, fechaFactura, RFC, tipoFactura, subTotal, importeDescuento, importeIVA, ImporteCopago,
           importeRedondeo, estatus, fechaCancelacion, observaciones
      FROM venFacturasCab WHERE folioFactura = TRIM(`@folioFactura`);
END //

CREATE OR REPLACE PROCEDURE upIFacturasDet(IN `@folioFactura` VARCHAR(20), IN `@codigoSucursal` INT, IN `@codigoProducto` INT,
    IN `@renglon` SMALLINT, IN `@codigoRelacionado` VARCHAR(13), IN `@cantidad` DECIMAL(10,4), IN `@precioUnitario` DECIMAL(19,4),
    IN `@importeDescuento` DECIMAL(19,4), IN `@porcentajeDescuento` DECIMAL(10,4), IN `@codigoTasaIVA` SMALLINT,
    IN `@porcentajeTasaIVA` DECIMAL(10,4), IN `@importeTasaIVA` DECIMAL(19,4), IN `@importeCopago` DECIMAL(19,4), IN `@opcion` TINYINT)
BEGIN
    INSERT INTO venFacturasDet (folioFactura, codigoSucursal, codigoProducto, renglon, codigoRelacionado, cantidad, precioUnitario,
        importeDescuento, porcentajeDescuento, codigoTasaIVA, porcentajeTasaIVA, importeTasaIVA, importeCopago)
    VALUES (`@folioFactura`, `@codigoSucursal`, `@codigoProducto`, `@renglon`, IFNULL(`@codigoRelacionado`, ''), `@cantidad`,
        `@precioUnitario`, IFNULL(`@importeDescuento`, 0), IFNULL(`@porcentajeDescuento`, 0), IFNULL(`@codigoTasaIVA`, 0),
        IFNULL(`@porcentajeTasaIVA`, 0), IFNULL(`@importeTasaIVA`, 0), IFNULL(`@importeCopago`, 0));
END //

CREATE OR REPLACE PROCEDURE upMFacturasDet(IN `@folioFactura` VARCHAR(20), IN `@codigoSucursal` INT, IN `@codigoProducto` INT,
    IN `@renglon` SMALLINT, IN `@codigoRelacionado` VARCHAR(13), IN `@cantidad` DECIMAL(10,4), IN `@precioUnitario` DECIMAL(19,4),
    IN `@importeDescuento` DECIMAL(19,4), IN `@porcentajeDescuento` DECIMAL(10,4), IN `@codigoTasaIVA` SMALLINT,
    IN `@porcentajeTasaIVA` DECIMAL(10,4), IN `@importeTasaIVA` DECIMAL(19,4), IN `@importeCopago` DECIMAL(19,4), IN `@opcion` TINYINT)
BEGIN
    UPDATE venFacturasDet
       SET codigoRelacionado = `@codigoRelacionado`, cantidad = `@cantidad`, precioUnitario = `@precioUnitario`,
           importeDescuento = `@importeDescuento`, porcentajeDescuento = `@porcentajeDescuento`, codigoTasaIVA = `@codigoTasaIVA`,
           porcentajeTasaIVA = `@porcentajeTasaIVA`, importeTasaIVA = `@importeTasaIVA`, importeCopago = `@importeCopago`
     WHERE folioFactura = `@folioFactura` AND codigoSucursal = `@codigoSucursal` AND codigoProducto = `@codigoProducto`
       AND renglon = `@renglon`;
END //

CREATE OR REPLACE PROCEDURE upEFacturasDet(IN `@folioFactura` VARCHAR(20), IN `@codigoSucursal` INT, IN `@codigoProducto` INT,
    IN `@renglon` SMALLINT, IN `@codigoRelacionado` VARCHAR(13), IN `@cantidad` DECIMAL(10,4), IN `@precioUnitario` DECIMAL(19,4),
    IN `@importeDescuento` DECIMAL(19,4), IN `@porcentajeDescuento` DECIMAL(10,4), IN `@codigoTasaIVA` SMALLINT,
    IN `@porcentajeTasaIVA` DECIMAL(10,4), IN `@importeTasaIVA` DECIMAL(19,4), IN `@importeCopago` DECIMAL(19,4), IN `@opcion` TINYINT)
BEGIN
    DELETE FROM venFacturasDet
     WHERE folioFactura = `@folioFactura` AND codigoSucursal = `@codigoSucursal` AND codigoProducto = `@codigoProducto`
       AND renglon = `@renglon`;
END //

-- opcion 1: los renglones de la factura
CREATE OR REPLACE PROCEDURE upCFacturasDet(IN `@folioFactura` VARCHAR(20), IN `@codigoSucursal` INT, IN `@codigoProducto` INT,
    IN `@renglon` SMALLINT, IN `@codigoRelacionado` VARCHAR(13), IN `@cantidad` DECIMAL(10,4), IN `@precioUnitario` DECIMAL(19,4),
    IN `@importeDescuento` DECIMAL(19,4), IN `@porcentajeDescuento` DECIMAL(10,4), IN `@codigoTasaIVA` SMALLINT,
    IN `@porcentajeTasaIVA` DECIMAL(10,4), IN `@importeTasaIVA` DECIMAL(19,4), IN `@importeCopago` DECIMAL(19,4), IN `@opcion` TINYINT)
BEGIN
    SELECT folioFactura, codigoSucursal, codigoProducto, renglon, codigoRelacionado, cantidad, precioUnitario, importeDescuento,
           porcentajeDescuento, codigoTasaIVA, porcentajeTasaIVA, importeTasaIVA, importeCopago
      FROM venFacturasDet WHERE folioFactura = `@folioFactura` AND codigoSucursal = `@codigoSucursal` ORDER BY renglon, codigoProducto;
END //

CREATE OR REPLACE PROCEDURE upIFacturaDet(IN `@folioFactura` VARCHAR(20), IN `@codigoSucursal` INT, IN `@codigoProducto` INT,
    IN `@renglon` SMALLINT, IN `@codigoRelacionado` VARCHAR(13), IN `@cantidad` DECIMAL(10,4), IN `@precioUnitario` DECIMAL(19,4),
    IN `@importeDescuento` DECIMAL(19,4), IN `@porcentajeDescuento` DECIMAL(10,4), IN `@codigoTasaIVA` SMALLINT,
    IN `@porcentajeTasaIVA` DECIMAL(10,4), IN `@importeTasaIVA` DECIMAL(19,4), IN `@importeCopago` DECIMAL(19,4))
BEGIN
    CALL upIFacturasDet(`@folioFactura`, `@codigoSucursal`, `@codigoProducto`, `@renglon`, `@codigoRelacionado`, `@cantidad`,
        `@precioUnitario`, `@importeDescuento`, `@porcentajeDescuento`, `@codigoTasaIVA`, `@porcentajeTasaIVA`, `@importeTasaIVA`,
        `@importeCopago`, 0);
END //

CREATE OR REPLACE PROCEDURE upCFacturaDet(IN `@folioFactura` VARCHAR(20), IN `@opcion` TINYINT)
BEGIN
    SELECT folioFactura, codigoSucursal, codigoProducto, renglon, codigoRelacionado, cantidad, precioUnitario, importeDescuento,
           porcentajeDescuento, codigoTasaIVA, porcentajeTasaIVA, importeTasaIVA, importeCopago
      FROM venFacturasDet WHERE folioFactura = TRIM(`@folioFactura`) ORDER BY renglon, codigoSucursal, codigoProducto;
END //

CREATE OR REPLACE PROCEDURE upIFacturasElectronicas(IN `@folioFactura` VARCHAR(20), IN `@codigoSucursal` INT, IN `@factura` LONGTEXT,
    IN `@fechaFactura` DATETIME, IN `@estatus` VARCHAR(1), IN `@codigoUsuario` VARCHAR(5), IN `@fechaCancelacion` DATETIME,
    IN `@codigousuarioCancelacion` VARCHAR(5), IN `@observaciones` VARCHAR(100), IN `@opcion` TINYINT)
BEGIN
    INSERT INTO venFacturasElectronicas (folioFactura, codigoSucursal, factura, fechaFactura, estatus, codigoUsuario, fechaCancelacion,
        codigousuarioCancelacion, observaciones)
    VALUES (`@folioFactura`, `@codigoSucursal`, `@factura`, IFNULL(`@fechaFactura`, NOW()), `@estatus`, IFNULL(`@codigoUsuario`, ''),
        NULL, '', IFNULL(`@observaciones`, ''));
END //

-- Cambia el comprobante (el XML ya timbrado o sellado de nuevo) y su estatus
CREATE OR REPLACE PROCEDURE upMFacturasElectronicas(IN `@folioFactura` VARCHAR(20), IN `@codigoSucursal` INT, IN `@factura` LONGTEXT,
    IN `@fechaFactura` DATETIME, IN `@estatus` VARCHAR(1), IN `@codigoUsuario` VARCHAR(5), IN `@fechaCancelacion` DATETIME,
    IN `@codigousuarioCancelacion` VARCHAR(5), IN `@observaciones` VARCHAR(100), IN `@opcion` TINYINT)
BEGIN
    UPDATE venFacturasElectronicas
       SET factura = `@factura`, fechaFactura = `@fechaFactura`, estatus = `@estatus`, codigoUsuario = `@codigoUsuario`
     WHERE folioFactura = `@folioFactura` AND codigoSucursal = `@codigoSucursal`;
END //

-- opcion 1: el comprobante por folio; 2: los comprobantes del mes de fechaFactura (reporte mensual)
CREATE OR REPLACE PROCEDURE upCFacturasElectronicas(IN `@folioFactura` VARCHAR(20), IN `@codigoSucursal` INT, IN `@factura` LONGTEXT,
    IN `@fechaFactura` DATETIME, IN `@estatus` VARCHAR(1), IN `@codigoUsuario` VARCHAR(5), IN `@fechaCancelacion` DATETIME,
    IN `@codigousuarioCancelacion` VARCHAR(5), IN `@observaciones` VARCHAR(100), IN `@opcion` TINYINT)
BEGIN
    SELECT folioFactura, codigoSucursal, factura, fechaFactura, estatus, codigoUsuario, fechaCancelacion, codigousuarioCancelacion,
           observaciones
      FROM venFacturasElectronicas
     WHERE codigoSucursal = `@codigoSucursal`
       AND ((`@opcion` = 2 AND YEAR(fechaFactura) = YEAR(`@fechaFactura`) AND MONTH(fechaFactura) = MONTH(`@fechaFactura`))
         OR (`@opcion` <> 2 AND folioFactura = `@folioFactura`))
     ORDER BY fechaFactura;
END //

-- Cancela la factura (cabecera y comprobante) y libera sus ventas para volver a facturarlas
CREATE OR REPLACE PROCEDURE upMFacturacionCancelar(IN `@folioFactura` VARCHAR(20), IN `@codigoSucursal` INT,
    IN `@fechaCancelacion` DATETIME, IN `@codigousuarioCancelacion` VARCHAR(5))
BEGIN
    UPDATE venFacturasElectronicas
       SET estatus = 'C', fechaCancelacion = IFNULL(`@fechaCancelacion`, NOW()), codigousuarioCancelacion = IFNULL(`@codigousuarioCancelacion`, '')
     WHERE folioFactura = `@folioFactura` AND codigoSucursal = `@codigoSucursal`;
    UPDATE venFacturasCab SET estatus = 'C', fechaCancelacion = IFNULL(`@fechaCancelacion`, NOW())
     WHERE folioFactura = `@folioFactura` AND codigoSucursal = `@codigoSucursal`;
    UPDATE venVentasCab c SET c.facturado = 0
     WHERE c.codigoSucursal = `@codigoSucursal`
       AND EXISTS (SELECT 1 FROM venVentasDet d WHERE d.folioVenta = c.folioVenta AND d.codigoSucursal = c.codigoSucursal
                      AND d.folioFactura = `@folioFactura`);
    UPDATE venVentasDet SET folioFactura = '' WHERE codigoSucursal = `@codigoSucursal` AND folioFactura = `@folioFactura`;
END //

-- Ventas de una lista de folios separados por espacio: opcion 1 sus productos; 2 la suma de su redondeo
CREATE OR REPLACE PROCEDURE upCFacturacionVentaDetalles(IN `@foliosVenta` VARCHAR(500), IN `@opcion` TINYINT)
BEGIN
    DECLARE vLista VARCHAR(500) DEFAULT REPLACE(TRIM(`@foliosVenta`), ' ', ',');
    IF `@opcion` = 2 THEN
        SELECT IFNULL(SUM(importeRedondeo), 0) AS importeRedondeo FROM venVentasCab WHERE FIND_IN_SET(folioVenta, vLista) > 0;
    ELSE
        SELECT d.folioVenta, d.codigoProducto, d.renglon, d.codigoRelacionado, IFNULL(p.descripcionProducto, '') AS descripcionProducto,
               d.cantidad, d.precioUnitario, d.porcentajeDescuento, d.importeDescuento, d.codigoTasaIVA, d.porcentajeTasaIVA,
               d.importeTasaIVA, d.importeCopago
          FROM venVentasDet d LEFT JOIN catProductosCat p ON p.codigoProducto = d.codigoProducto
         WHERE FIND_IN_SET(d.folioVenta, vLista) > 0
         ORDER BY d.folioVenta, d.renglon, d.codigoSucursal, d.codigoProducto;
    END IF;
END //

-- ============================== Clientes de contado (factura en caja) ==============================
CREATE OR REPLACE PROCEDURE upCClientesFacturasContado(IN `@RFC` VARCHAR(13), IN `@nombreCliente` VARCHAR(100), IN `@direccion` VARCHAR(80),
    IN `@colonia` VARCHAR(40), IN `@codigoPostal` VARCHAR(6), IN `@ciudad` VARCHAR(40), IN `@estado` VARCHAR(40),
    IN `@municipioDelegacion` VARCHAR(40), IN `@opcion` TINYINT)
BEGIN
    SELECT RFC, nombreCliente, direccion, colonia, codigoPostal, ciudad, estado, municipioDelegacion
      FROM catClientesFacturasContado WHERE RFC = `@RFC`;
END //

CREATE OR REPLACE PROCEDURE upIClientesFacturasContado(IN `@RFC` VARCHAR(13), IN `@nombreCliente` VARCHAR(100), IN `@direccion` VARCHAR(80),
    IN `@colonia` VARCHAR(40), IN `@codigoPostal` VARCHAR(6), IN `@ciudad` VARCHAR(40), IN `@estado` VARCHAR(40),
    IN `@municipioDelegacion` VARCHAR(40), IN `@opcion` TINYINT)
BEGIN
    INSERT INTO catClientesFacturasContado (RFC, nombreCliente, direccion, colonia, codigoPostal, ciudad, estado, municipioDelegacion)
    VALUES (`@RFC`, `@nombreCliente`, `@direccion`, `@colonia`, `@codigoPostal`, `@ciudad`, `@estado`, `@municipioDelegacion`)
    ON DUPLICATE KEY UPDATE nombreCliente = VALUES(nombreCliente), direccion = VALUES(direccion), colonia = VALUES(colonia),
        codigoPostal = VALUES(codigoPostal), ciudad = VALUES(ciudad), estado = VALUES(estado),
        municipioDelegacion = VALUES(municipioDelegacion);
END //

CREATE OR REPLACE PROCEDURE upMClientesFacturasContado(IN `@RFC` VARCHAR(13), IN `@nombreCliente` VARCHAR(100), IN `@direccion` VARCHAR(80),
    IN `@colonia` VARCHAR(40), IN `@codigoPostal` VARCHAR(6), IN `@ciudad` VARCHAR(40), IN `@estado` VARCHAR(40),
    IN `@municipioDelegacion` VARCHAR(40), IN `@opcion` TINYINT)
BEGIN
    UPDATE catClientesFacturasContado
       SET nombreCliente = `@nombreCliente`, direccion = `@direccion`, colonia = `@colonia`, codigoPostal = `@codigoPostal`,
           ciudad = `@ciudad`, estado = `@estado`, municipioDelegacion = `@municipioDelegacion`
     WHERE RFC = `@RFC`;
END //

-- Los mismos clientes con los nombres de guardarClienteContado (Facturas)
CREATE OR REPLACE PROCEDURE upIClientesContado(IN `@RFC` VARCHAR(13), IN `@nombreCliente` VARCHAR(100), IN `@direccion` VARCHAR(80),
    IN `@colonia` VARCHAR(40), IN `@codigoPostal` VARCHAR(6), IN `@ciudad` VARCHAR(40), IN `@estado` VARCHAR(40),
    IN `@municipioDelegacion` VARCHAR(40))
BEGIN
    IF EXISTS (SELECT 1 FROM catClientesFacturasContado WHERE RFC = `@RFC`) THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'El cliente de contado ya existe';
    END IF;
    CALL upIClientesFacturasContado(`@RFC`, `@nombreCliente`, `@direccion`, `@colonia`, `@codigoPostal`, `@ciudad`, `@estado`,
        `@municipioDelegacion`, 0);
END //

CREATE OR REPLACE PROCEDURE upMClientesContado(IN `@RFC` VARCHAR(13), IN `@nombreCliente` VARCHAR(100), IN `@direccion` VARCHAR(80),
    IN `@colonia` VARCHAR(40), IN `@codigoPostal` VARCHAR(6), IN `@ciudad` VARCHAR(40), IN `@estado` VARCHAR(40),
    IN `@municipioDelegacion` VARCHAR(40))
BEGIN
    CALL upMClientesFacturasContado(`@RFC`, `@nombreCliente`, `@direccion`, `@colonia`, `@codigoPostal`, `@ciudad`, `@estado`,
        `@municipioDelegacion`, 0);
END //

-- ============================== Cotizaciones ==============================
CREATE OR REPLACE PROCEDURE upICotizacionesCab(IN `@folioCotizacion` VARCHAR(10), IN `@codigoSucursal` INT, IN `@fechaCotizacion` DATETIME,
    IN `@fechaVigencia` DATETIME, IN `@tipoVenta` VARCHAR(1), IN `@codigoCliente` INT, IN `@codigoEmpleado` INT,
    IN `@codigoBeneficiario` INT, IN `@codigoUsuarioVendedor` VARCHAR(5), IN `@codigoUsuarioCajero` VARCHAR(5), IN `@codigoCaja` SMALLINT,
    IN `@subTotal` DECIMAL(19,4), IN `@importeDescuento` DECIMAL(19,4), IN `@importeIVA` DECIMAL(19,4), IN `@importeCopago` DECIMAL(19,4),
    IN `@importeRedondeo` DECIMAL(19,4), IN `@tipoPrecio` VARCHAR(1), IN `@estatus` VARCHAR(1), IN `@folioVenta` VARCHAR(10),
    IN `@codigoUsuarioCobro` VARCHAR(5), IN `@fechaCobro` DATETIME)
BEGIN
    IF EXISTS (SELECT 1 FROM venCotizacionesCab WHERE folioCotizacion = `@folioCotizacion` AND codigoSucursal = `@codigoSucursal`) THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'La cotizacion ya existe';
    END IF;
    INSERT INTO venCotizacionesCab (folioCotizacion, codigoSucursal, fechaCotizacion, fechaVigencia, tipoVenta, codigoCliente,
        codigoEmpleado, codigoBeneficiario, codigoUsuarioVendedor, codigoUsuarioCajero, codigoCaja, subTotal, importeDescuento,
        importeIVA, importeCopago, importeRedondeo, tipoPrecio, estatus, folioVenta, codigoUsuarioCobro, fechaCobro)
    VALUES (`@folioCotizacion`, `@codigoSucursal`, `@fechaCotizacion`, `@fechaVigencia`, `@tipoVenta`, `@codigoCliente`, `@codigoEmpleado`,
        `@codigoBeneficiario`, `@codigoUsuarioVendedor`, `@codigoUsuarioCajero`, `@codigoCaja`, `@subTotal`, `@importeDescuento`,
        `@importeIVA`, `@importeCopago`, `@importeRedondeo`, `@tipoPrecio`, IF(IFNULL(`@estatus`, '') = '', 'V', `@estatus`),
        IFNULL(`@folioVenta`, ''), IFNULL(`@codigoUsuarioCobro`, ''), `@fechaCobro`);
END //

CREATE OR REPLACE PROCEDURE upICotizacionesDet(IN `@folioCotizacion` VARCHAR(10), IN `@codigoSucursal` INT, IN `@codigoProducto` INT,
    IN `@renglon` INT, IN `@codigoRelacionado` VARCHAR(13), IN `@cantidad` DECIMAL(10,4), IN `@precioUnitario` DECIMAL(19,4),
    IN `@porcentajeDescuento` DECIMAL(19,4), IN `@importeDescuento` DECIMAL(19,4), IN `@importeCopago` DECIMAL(10,4),
    IN `@codigoTasaIVA` SMALLINT, IN `@porcentajeTasaIVA` DECIMAL(19,4), IN `@importeTasaIVA` DECIMAL(19,4), IN `@costoUnitario` DECIMAL(19,4))
BEGIN
    INSERT INTO venCotizacionesDet (folioCotizacion, codigoSucursal, codigoProducto, renglon, codigoRelacionado, cantidad, precioUnitario,
        porcentajeDescuento, importeDescuento, importeCopago, codigoTasaIVA, porcentajeTasaIVA, importeTasaIVA, costoUnitario)
    VALUES (`@folioCotizacion`, `@codigoSucursal`, `@codigoProducto`, `@renglon`, `@codigoRelacionado`, `@cantidad`, `@precioUnitario`,
        `@porcentajeDescuento`, `@importeDescuento`, `@importeCopago`, `@codigoTasaIVA`, `@porcentajeTasaIVA`, `@importeTasaIVA`,
        `@costoUnitario`);
END //

-- opcion 1: cancela (estatus C); 2: cobrada al volverse venta (estatus, folio de venta, quien y cuando)
CREATE OR REPLACE PROCEDURE upMCotizacionesCab(IN `@folioCotizacion` VARCHAR(10), IN `@codigoSucursal` INT, IN `@estatus` VARCHAR(1),
    IN `@folioVenta` VARCHAR(10), IN `@codigoUsuarioCobro` VARCHAR(5), IN `@fechaCobro` DATETIME, IN `@opcion` INT)
BEGIN
    IF `@opcion` = 2 THEN
        UPDATE venCotizacionesCab SET estatus = `@estatus`, folioVenta = `@folioVenta`, codigoUsuarioCobro = `@codigoUsuarioCobro`,
               fechaCobro = `@fechaCobro`
         WHERE folioCotizacion = `@folioCotizacion` AND codigoSucursal = `@codigoSucursal`;
    ELSE
        UPDATE venCotizacionesCab SET estatus = `@estatus`
         WHERE folioCotizacion = `@folioCotizacion` AND codigoSucursal = `@codigoSucursal`;
    END IF;
END //

-- opcion 1: la cabecera de la cotizacion
CREATE OR REPLACE PROCEDURE upCCotizacionesCab(IN `@folioCotizacion` VARCHAR(13), IN `@codigoSucursal` INT, IN `@opcion` TINYINT)
BEGIN
    SELECT folioCotizacion, codigoSucursal, fechaCotizacion, fechaVigencia, tipoVenta, codigoCliente, codigoEmpleado,
           codigoBeneficiario, codigoUsuarioVendedor, codigoUsuarioCajero AS codigousUarioCajero, codigoCaja, subTotal,
           importeDescuento, importeIVA, importeCopago, importeRedondeo, tipoPrecio, estatus, folioVenta, codigoUsuarioCobro, fechaCobro
      FROM venCotizacionesCab WHERE folioCotizacion = TRIM(`@folioCotizacion`) AND codigoSucursal = `@codigoSucursal`;
END //

-- opcion 1: los productos de la cotizacion con su descripcion
CREATE OR REPLACE PROCEDURE upCCotizacionesDet(IN `@folioCotizacion` VARCHAR(13), IN `@codigoSucursal` INT, IN `@opcion` TINYINT)
BEGIN
    SELECT d.folioCotizacion, d.codigoSucursal, d.codigoProducto, d.renglon, IFNULL(p.descripcionProducto, '') AS descripcion,
           d.codigoRelacionado, d.cantidad, d.precioUnitario, d.porcentajeDescuento, d.importeDescuento, d.importeCopago,
           d.codigoTasaIVA, d.porcentajeTasaIVA, d.importeTasaIVA, d.costoUnitario
      FROM venCotizacionesDet d LEFT JOIN catProductosCat p ON p.codigoProducto = d.codigoProducto
     WHERE d.folioCotizacion = TRIM(`@folioCotizacion`) AND d.codigoSucursal = `@codigoSucursal`
     ORDER BY d.renglon;
END //

-- Listado de cotizaciones (cabeceras y productos). opcion 1: por fechas y cliente (0 todos); 2: por folio.
-- La cotizacion guarda el precio sin IVA; precioConIVA es el neto por pieza con su IVA. Una vigente (V) cuya
-- vigencia ya paso se lista vencida (E); con 0 horas de vigencia en la configuracion no vence.
CREATE OR REPLACE PROCEDURE upCCotizaciones(IN `@fechaInicial` DATETIME, IN `@fechaFinal` DATETIME, IN `@codigoCliente` INT,
    IN `@codigoSucursal` INT, IN `@folioCotizacion` VARCHAR(10), IN `@opcion` INT)
BEGIN
    DROP TEMPORARY TABLE IF EXISTS tmpListadoCotizaciones;
    CREATE TEMPORARY TABLE tmpListadoCotizaciones (folioCotizacion VARCHAR(10) PRIMARY KEY);
    INSERT INTO tmpListadoCotizaciones
    SELECT folioCotizacion FROM venCotizacionesCab
     WHERE codigoSucursal = `@codigoSucursal`
       AND ((`@opcion` = 2 AND folioCotizacion = `@folioCotizacion`)
         OR (`@opcion` <> 2 AND DATE(fechaCotizacion) BETWEEN DATE(`@fechaInicial`) AND DATE(`@fechaFinal`)
             AND (IFNULL(`@codigoCliente`, 0) = 0 OR codigoCliente = `@codigoCliente`)));
    SELECT c.folioCotizacion, c.fechaCotizacion, c.fechaVigencia,
           c.subTotal - c.importeDescuento + c.importeIVA + c.importeRedondeo AS importe, c.codigoCliente,
           IFNULL(cl.nombreCliente, '') AS nombreCliente,
           IF(c.estatus = 'V' AND c.fechaVigencia > c.fechaCotizacion AND c.fechaVigencia < NOW(), 'E', c.estatus) AS estatus, 0 AS marcar
      FROM tmpListadoCotizaciones t JOIN venCotizacionesCab c ON c.folioCotizacion = t.folioCotizacion AND c.codigoSucursal = `@codigoSucursal`
      LEFT JOIN catClientesCat cl ON cl.codigoCliente = c.codigoCliente
     ORDER BY c.fechaCotizacion DESC;
    SELECT d.folioCotizacion, CAST(d.codigoProducto AS CHAR) AS codigoProducto, d.codigoRelacionado,
           IFNULL(p.descripcionProducto, '') AS descripcionProducto, d.cantidad, d.precioUnitario, d.porcentajeDescuento,
           d.importeDescuento, d.codigoTasaIVA, d.porcentajeTasaIVA, d.importeTasaIVA,
           d.precioUnitario - d.importeDescuento + d.importeTasaIVA AS precioConIVA
      FROM tmpListadoCotizaciones t JOIN venCotizacionesDet d ON d.folioCotizacion = t.folioCotizacion AND d.codigoSucursal = `@codigoSucursal`
      LEFT JOIN catProductosCat p ON p.codigoProducto = d.codigoProducto
     ORDER BY d.folioCotizacion, d.renglon;
    DROP TEMPORARY TABLE tmpListadoCotizaciones;
END //

-- ============================== Devoluciones de venta ==============================
-- @Tipo 1: la cabecera (V1 folio, V2 sucursal, V4 tipo, V5 folio de venta, V6 cliente, V7 caja, V8 cajero,
-- V9 quien autoriza, V10 a V14 subtotal, descuento, IVA, redondeo y copago); 2: un producto (V15 folio,
-- V2 sucursal, V16 producto, V17 renglon, V18 codigo, V19 cantidad, V20 costo, V21 precio,
-- V22 y V23 descuento, V24 a V26 IVA)
CREATE OR REPLACE PROCEDURE upIDevoluciones(IN `@Tipo` INT, IN `@V1` VARCHAR(10), IN `@V2` SMALLINT, IN `@V4` VARCHAR(1),
    IN `@V5` VARCHAR(10), IN `@V6` INT, IN `@V7` SMALLINT, IN `@V8` VARCHAR(5), IN `@V9` VARCHAR(5), IN `@V10` DECIMAL(19,4),
    IN `@V11` DECIMAL(19,4), IN `@V12` DECIMAL(19,4), IN `@V13` DECIMAL(19,4), IN `@V14` DECIMAL(19,4), IN `@V15` VARCHAR(10),
    IN `@V16` INT, IN `@V17` VARCHAR(18), IN `@V18` VARCHAR(13), IN `@V19` DECIMAL(10,4), IN `@V20` DECIMAL(19,4),
    IN `@V21` DECIMAL(19,4), IN `@V22` DECIMAL(10,4), IN `@V23` DECIMAL(19,4), IN `@V24` SMALLINT, IN `@V25` DECIMAL(10,4),
    IN `@V26` DECIMAL(19,4))
BEGIN
    IF `@Tipo` = 1 THEN
        IF EXISTS (SELECT 1 FROM venDevolucionesCab WHERE folioDevolucion = `@V1`) THEN
            SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'La devolucion ya existe';
        END IF;
        IF NOT EXISTS (SELECT 1 FROM venVentasCab WHERE folioVenta = `@V5` AND codigoSucursal = `@V2`) THEN
            SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'La venta de la devolucion no existe';
        END IF;
        INSERT INTO venDevolucionesCab (folioDevolucion, codigoSucursal, fechaDevolucion, tipoDevolucion, folioVenta, codigoCliente,
            codigoCaja, codigoUsuarioCajero, codigoUsuarioAutorizacion, subTotal, importeDescuento, importeIVA, importeRedondeo, importeCopago)
        VALUES (`@V1`, `@V2`, NOW(), `@V4`, `@V5`, `@V6`, `@V7`, `@V8`, `@V9`, `@V10`, `@V11`, `@V12`, `@V13`, `@V14`);
    ELSE
        INSERT INTO venDevolucionesDet (folioDevolucion, codigoSucursal, codigoProducto, renglon, codigoRelacionado, cantidad,
            costoUnitario, precioUnitario, porcentajeDescuento, importeDescuento, codigoTasaIVA, porcentajeTasaIVA, importeTasaIVA)
        VALUES (`@V15`, `@V2`, `@V16`, `@V17`, `@V18`, `@V19`, `@V20`, `@V21`, `@V22`, `@V23`, `@V24`, `@V25`, `@V26`);
    END IF;
END //

-- @Tipo 1: cabeceras de las devoluciones de la venta; 2: sus productos; 3: la cabecera por folio de
-- devolucion; 4: sus productos; 5: estado de la venta ('total' si ya se devolvio todo, 'parcial' o
-- 'ninguna'); 6: los productos de la devolucion para su ticket (precio con IVA)
CREATE OR REPLACE PROCEDURE upCDevoluciones(IN `@FolioVenta` VARCHAR(20), IN `@codigoSucursal` INT, IN `@FolioDevol` VARCHAR(10),
    IN `@CodProducto` INT, IN `@Tipo` INT)
BEGIN
    IF `@Tipo` IN (1, 3) THEN
        SELECT folioDevolucion, codigoSucursal, fechaDevolucion, tipoDevolucion, folioVenta, codigoCliente, codigoCaja,
               codigoUsuarioCajero, codigoUsuarioAutorizacion, subTotal, importeDescuento, importeIVA, importeRedondeo, importeCopago
          FROM venDevolucionesCab
         WHERE codigoSucursal = `@codigoSucursal`
           AND ((`@Tipo` = 1 AND folioVenta = `@FolioVenta`) OR (`@Tipo` = 3 AND folioDevolucion = `@FolioDevol`))
         ORDER BY fechaDevolucion;
    ELSEIF `@Tipo` IN (2, 4) THEN
        SELECT d.folioDevolucion, d.codigoSucursal, d.codigoProducto, d.renglon, d.codigoRelacionado,
               IFNULL(p.descripcionProducto, '') AS descripcionProducto, d.cantidad, d.cantidad AS cantidadDevuelta, d.costoUnitario,
               d.precioUnitario, d.porcentajeDescuento, d.importeDescuento, d.codigoTasaIVA, d.porcentajeTasaIVA, d.importeTasaIVA
          FROM venDevolucionesDet d JOIN venDevolucionesCab c ON c.folioDevolucion = d.folioDevolucion
          LEFT JOIN catProductosCat p ON p.codigoProducto = d.codigoProducto
         WHERE c.codigoSucursal = `@codigoSucursal`
           AND ((`@Tipo` = 2 AND c.folioVenta = `@FolioVenta`) OR (`@Tipo` = 4 AND c.folioDevolucion = `@FolioDevol`))
           AND (IFNULL(`@CodProducto`, 0) = 0 OR d.codigoProducto = `@CodProducto`)
         ORDER BY d.folioDevolucion, d.renglon, d.codigoProducto;
    ELSEIF `@Tipo` = 5 THEN
        SELECT CASE WHEN IFNULL(SUM(dev.cantidad), 0) = 0 THEN 'ninguna'
                    WHEN SUM(dev.cantidad) >= (SELECT SUM(v.cantidad) FROM venVentasDet v
                                               WHERE v.folioVenta = `@FolioVenta` AND v.codigoSucursal = `@codigoSucursal`) THEN 'total'
                    ELSE 'parcial' END AS estado
          FROM venDevolucionesDet dev JOIN venDevolucionesCab c ON c.folioDevolucion = dev.folioDevolucion
         WHERE c.folioVenta = `@FolioVenta` AND c.codigoSucursal = `@codigoSucursal`;
    ELSE
        SELECT d.codigoProducto AS Codigo, IFNULL(p.descripcionProducto, '') AS Descripcion, '' AS ubicacionInventario,
               d.cantidad AS Cantidad, d.precioUnitario + d.importeTasaIVA AS Precio, d.importeDescuento AS Descuento,
               d.cantidad * (d.precioUnitario + d.importeTasaIVA) AS Importe, d.codigoRelacionado AS CodRelacionado
          FROM venDevolucionesDet d JOIN venDevolucionesCab c ON c.folioDevolucion = d.folioDevolucion
          LEFT JOIN catProductosCat p ON p.codigoProducto = d.codigoProducto
         WHERE d.folioDevolucion = `@FolioDevol` AND c.codigoSucursal = `@codigoSucursal`
         ORDER BY d.renglon, d.codigoProducto;
    END IF;
END //

CREATE OR REPLACE PROCEDURE upIDevolucionesEgresos(IN `@folioDevolucion` VARCHAR(10), IN `@codigoFormaPago` SMALLINT,
    IN `@codigoSucursal` INT, IN `@codigoCaja` SMALLINT, IN `@codigoUsuarioCajero` VARCHAR(5), IN `@fechaEgreso` DATETIME,
    IN `@fechaHoraEgreso` DATETIME, IN `@numeroDocumento` VARCHAR(20), IN `@numeroAutorizacion` VARCHAR(20),
    IN `@importePago` DECIMAL(19,4), IN `@tipoCambio` DECIMAL(19,4), IN `@opcion` TINYINT)
BEGIN
    INSERT INTO venDevolucionesEgresos (folioDevolucion, codigoFormaPago, codigoSucursal, codigoCaja, codigoUsuarioCajero, fechaEgreso,
        fechaHoraEgreso, numeroDocumento, numeroAutorizacion, importePago, tipoCambio)
    VALUES (`@folioDevolucion`, `@codigoFormaPago`, `@codigoSucursal`, IFNULL(`@codigoCaja`, 0), IFNULL(`@codigoUsuarioCajero`, ''),
        IFNULL(`@fechaEgreso`, CURDATE()), IFNULL(`@fechaHoraEgreso`, NOW()), IFNULL(`@numeroDocumento`, ''),
        IFNULL(`@numeroAutorizacion`, ''), `@importePago`, IF(IFNULL(`@tipoCambio`, 0) <= 0, 1, `@tipoCambio`))
    ON DUPLICATE KEY UPDATE importePago = importePago + VALUES(importePago);
END //

-- opcion 1: lo regresado en la devolucion; 2: lo regresado en todas las devoluciones de la venta
-- (folioDevolucion trae el folio de la venta)
CREATE OR REPLACE PROCEDURE upCDevolucionesEgresos(IN `@folioDevolucion` VARCHAR(10), IN `@codigoFormaPago` SMALLINT,
    IN `@codigoSucursal` INT, IN `@codigoCaja` SMALLINT, IN `@codigoUsuarioCajero` VARCHAR(5), IN `@fechaEgreso` DATETIME,
    IN `@fechaHoraEgreso` DATETIME, IN `@numeroDocumento` VARCHAR(20), IN `@numeroAutorizacion` VARCHAR(20),
    IN `@importePago` DECIMAL(19,4), IN `@tipoCambio` DECIMAL(19,4), IN `@opcion` TINYINT)
BEGIN
    IF `@opcion` = 2 THEN
        SELECT MIN(e.folioDevolucion) AS folioDevolucion, e.codigoFormaPago, MIN(e.codigoSucursal) AS codigoSucursal,
               MIN(e.codigoCaja) AS codigoCaja, MIN(e.codigoUsuarioCajero) AS codigoUsuarioCajero, MIN(e.fechaEgreso) AS fechaEgreso,
               MIN(e.fechaHoraEgreso) AS fechaHoraEgreso, '' AS numeroDocumento, '' AS numeroAutorizacion,
               SUM(e.importePago) AS importePago, 1 AS tipoCambio
          FROM venDevolucionesEgresos e JOIN venDevolucionesCab c ON c.folioDevolucion = e.folioDevolucion
         WHERE c.folioVenta = `@folioDevolucion`
         GROUP BY e.codigoFormaPago;
    ELSE
        SELECT folioDevolucion, codigoFormaPago, codigoSucursal, codigoCaja, codigoUsuarioCajero, fechaEgreso, fechaHoraEgreso,
               numeroDocumento, numeroAutorizacion, importePago, tipoCambio
          FROM venDevolucionesEgresos WHERE folioDevolucion = `@folioDevolucion` ORDER BY codigoFormaPago;
    END IF;
END //

-- ============================== Resumen diario de caja ==============================
-- Como cuenta la caja una forma de pago (catalogo del area 10): E efectivo (la forma 1 y las divisas),
-- T tarjeta, C cheque, O otra (el credito a la cuenta del cliente)
CREATE OR REPLACE FUNCTION apoyoTipoFormaPago(vForma SMALLINT) RETURNS CHAR(1) READS SQL DATA
RETURN IFNULL((SELECT CASE WHEN f.codigoFormaPago = 1 OR f.divisa = 1 THEN 'E'
                           WHEN f.descripcionFormaPago LIKE '%tarjeta%' THEN 'T'
                           WHEN f.descripcionFormaPago LIKE '%cheque%' THEN 'C' ELSE 'O' END
                 FROM catFormasPagoCat f WHERE f.codigoFormaPago = vForma), IF(vForma = 1, 'E', 'O')) //

-- Ventas y devoluciones de las fechas (y del cajero, si vUsuario no esta en blanco) y los movimientos de
-- efectivo de la caja (tmpVentasDia, tmpDevolucionesDia, tmpCaja: I ingresos, E egresos) para el resumen
-- diario y el reporte de gastos.
CREATE OR REPLACE PROCEDURE apoyoMovimientosCaja(IN vDel DATE, IN vAl DATE, IN vUsuario VARCHAR(5))
BEGIN
    DROP TEMPORARY TABLE IF EXISTS tmpVentasDia;
    CREATE TEMPORARY TABLE tmpVentasDia AS
    SELECT c.folioVenta, c.codigoSucursal, c.tipoVenta, c.importeCambioEfectivo, c.subTotal - c.importeDescuento AS importe,
           IFNULL((SELECT SUM(d.cantidad * d.costoUnitario) FROM venVentasDet d
                    WHERE d.folioVenta = c.folioVenta AND d.codigoSucursal = c.codigoSucursal), 0) AS costo
      FROM venVentasCab c
     WHERE c.fechaVentaSinHora BETWEEN vDel AND vAl
       AND (vUsuario = '' OR c.codigoUsuarioCajero = vUsuario OR c.codigoUsuarioVendedor = vUsuario);
    DROP TEMPORARY TABLE IF EXISTS tmpDevolucionesDia;
    CREATE TEMPORARY TABLE tmpDevolucionesDia AS
    SELECT dc.folioDevolucion, dc.folioVenta, dc.tipoDevolucion, dc.subTotal - dc.importeDescuento AS importe,
           IFNULL((SELECT SUM(dd.cantidad * dd.costoUnitario) FROM venDevolucionesDet dd WHERE dd.folioDevolucion = dc.folioDevolucion), 0) AS costo
      FROM venDevolucionesCab dc
     WHERE DATE(dc.fechaDevolucion) BETWEEN vDel AND vAl AND (vUsuario = '' OR dc.codigoUsuarioCajero = vUsuario);
    DROP TEMPORARY TABLE IF EXISTS tmpCaja;
    CREATE TEMPORARY TABLE tmpCaja (orden INT, tipo CHAR(1), Concepto VARCHAR(60), detalle VARCHAR(100), Importe DECIMAL(19,4));
    INSERT INTO tmpCaja
    SELECT 1, 'I', 'VENTAS EN EFECTIVO', i.folioVenta, i.importePago * i.tipoCambio
      FROM venIngresosCaja i JOIN tmpVentasDia v ON v.folioVenta = i.folioVenta AND v.codigoSucursal = i.codigoSucursal
     WHERE apoyoTipoFormaPago(i.codigoFormaPago) = 'E';
    INSERT INTO tmpCaja
    SELECT 2, 'I', 'ABONOS DE CLIENTES', p.folioPago, p.importePago
      FROM venPagos p
     WHERE DATE(p.fechaPago) BETWEEN vDel AND vAl AND p.cancelado = 0 AND (vUsuario = '' OR p.codigoUsuario = vUsuario);
    INSERT INTO tmpCaja
    SELECT 3, IF(m.tipoMovimiento = 'I', 'I', 'E'), IF(m.tipoMovimiento = 'I', 'INGRESOS A CAJA', 'RETIROS DE CAJA'),
           CONCAT(m.folioMovimientoCaja, ' ', m.observaciones), m.importe
      FROM venMovimientosCaja m
     WHERE DATE(m.fechaMovimiento) BETWEEN vDel AND vAl AND (vUsuario = '' OR m.codigoUsuario = vUsuario);
    INSERT INTO tmpCaja
    SELECT 4, 'E', 'CAMBIO ENTREGADO', v.folioVenta, v.importeCambioEfectivo FROM tmpVentasDia v WHERE v.importeCambioEfectivo > 0;
    INSERT INTO tmpCaja
    SELECT 5, 'E', 'DEVOLUCIONES', e.folioDevolucion, e.importePago * e.tipoCambio
      FROM venDevolucionesEgresos e JOIN tmpDevolucionesDia d ON d.folioDevolucion = e.folioDevolucion
     WHERE apoyoTipoFormaPago(e.codigoFormaPago) = 'E';
    -- tiempo aire, pagos de servicios y remesas: se cobran en efectivo (importe y comision, ya sin el cambio)
    INSERT INTO tmpCaja
    SELECT 6, 'I', 'SERVICIOS ELECTRONICOS', p.folioPago, p.importe + p.cargoXServicio + p.IVACargoXServicio
      FROM venPagosServiciosDet p
     WHERE DATE(p.fechaHoraTransaccion) BETWEEN vDel AND vAl AND p.esReversoDevol = 0
       AND (vUsuario = '' OR p.codigoUsuarioCajero = vUsuario);
END //

-- Lo del dia (y del cajero, si @codigoUsuario no esta en blanco). opcion 1: ventas de contado, a
-- credito, devoluciones y total, sin IVA, con su costo y utilidad; 2: ingresos de efectivo (ventas, abonos de
-- clientes, ingresos a caja, servicios electronicos); 3: egresos de efectivo (cambio entregado, retiros, devoluciones);
-- 4: lo cobrado con tarjeta; 5 y 6: ingresos y egresos con su detalle (reporte); 7: lo cobrado con cheque.
CREATE OR REPLACE PROCEDURE upCResumenDiario(IN `@fecha` DATETIME, IN `@codigoUsuario` VARCHAR(5), IN `@opcion` INT)
BEGIN
    CALL apoyoMovimientosCaja(DATE(`@fecha`), DATE(`@fecha`), TRIM(IFNULL(`@codigoUsuario`, '')));
    IF `@opcion` = 1 THEN
        SELECT t.tipoVenta, t.ImporteVenta, t.importeCosto, t.ImporteVenta - t.importeCosto AS Utilidad,
               IF(t.ImporteVenta = 0, 0, ROUND((t.ImporteVenta - t.importeCosto) * 100 / t.ImporteVenta, 2)) AS ptjUtilidad
          FROM (SELECT 1 AS orden, 'VENTAS DE CONTADO' AS tipoVenta,
                       IFNULL((SELECT SUM(importe) FROM tmpVentasDia WHERE tipoVenta <> 'R'), 0) AS ImporteVenta,
                       IFNULL((SELECT SUM(costo) FROM tmpVentasDia WHERE tipoVenta <> 'R'), 0) AS importeCosto
                UNION ALL
                SELECT 2, 'VENTAS A CREDITO', IFNULL((SELECT SUM(importe) FROM tmpVentasDia WHERE tipoVenta = 'R'), 0),
                       IFNULL((SELECT SUM(costo) FROM tmpVentasDia WHERE tipoVenta = 'R'), 0)
                UNION ALL
                SELECT 3, 'DEVOLUCIONES', -IFNULL((SELECT SUM(importe) FROM tmpDevolucionesDia), 0),
                       -IFNULL((SELECT SUM(costo) FROM tmpDevolucionesDia), 0)
                UNION ALL
                SELECT 4, 'TOTAL', IFNULL((SELECT SUM(importe) FROM tmpVentasDia), 0) - IFNULL((SELECT SUM(importe) FROM tmpDevolucionesDia), 0),
                       IFNULL((SELECT SUM(costo) FROM tmpVentasDia), 0) - IFNULL((SELECT SUM(costo) FROM tmpDevolucionesDia), 0)) t
         ORDER BY t.orden;
    ELSEIF `@opcion` IN (2, 3) THEN
        SELECT Concepto, SUM(Importe) AS Importe, MIN(orden) AS orden
          FROM tmpCaja WHERE tipo = IF(`@opcion` = 2, 'I', 'E')
         GROUP BY Concepto ORDER BY MIN(orden);
    ELSEIF `@opcion` IN (5, 6) THEN
        SELECT Concepto, detalle, Importe FROM tmpCaja WHERE tipo = IF(`@opcion` = 5, 'I', 'E') ORDER BY orden, detalle;
    ELSE
        SELECT IFNULL(SUM(i.importePago * i.tipoCambio), 0) AS importePago
          FROM venIngresosCaja i JOIN tmpVentasDia v ON v.folioVenta = i.folioVenta AND v.codigoSucursal = i.codigoSucursal
         WHERE apoyoTipoFormaPago(i.codigoFormaPago) = IF(`@opcion` = 4, 'T', 'C');
    END IF;
    DROP TEMPORARY TABLE tmpCaja;
    DROP TEMPORARY TABLE tmpDevolucionesDia;
    DROP TEMPORARY TABLE tmpVentasDia;
END //

-- ============================== Reportes de ventas ==============================
-- Renglones vendidos entre las fechas con los datos por los que se agrupan y filtran los reportes
-- (tmpLineasVentas); con @ventasNetas 1 la cantidad ya trae restado lo devuelto.
-- Las columnas que la pantalla de reportes reescribe (el cajero cifrado por su nombre) salen de una
-- tabla con lugar para el nombre: una columna calculada llega de solo lectura a la DataTable que
-- se llena con su esquema, y una de la tabla de ventas con el largo del codigo (5).
CREATE OR REPLACE PROCEDURE apoyoLineasVentas(IN vSucursal INT, IN vDel DATETIME, IN vAl DATETIME, IN vNetas TINYINT)
BEGIN
    DROP TEMPORARY TABLE IF EXISTS tmpLineasVentas;
    CREATE TEMPORARY TABLE tmpLineasVentas (codigoUsuarioCajero VARCHAR(100)) AS
    SELECT c.folioVenta, c.fechaVenta, c.tipoVenta, c.codigoCliente, IFNULL(cl.nombreCliente, '') AS nombreCliente,
           c.codigoUsuarioCajero, d.codigoProducto, d.codigoRelacionado, IFNULL(p.descripcionProducto, '') AS descripcionProducto,
           d.cantidad - IF(vNetas = 1, IFNULL((SELECT SUM(dd.cantidad) FROM venDevolucionesDet dd
                JOIN venDevolucionesCab dc ON dc.folioDevolucion = dd.folioDevolucion
               WHERE dc.folioVenta = d.folioVenta AND dd.codigoProducto = d.codigoProducto
                 AND dd.codigoRelacionado = d.codigoRelacionado), 0), 0) AS cantidad,
           d.precioUnitario, d.importeDescuento, d.importeTasaIVA, d.costoUnitario, d.porcentajeTasaIVA,
           IFNULL(p.codigoDepartamento, 0) AS codigoDepartamento, IFNULL(dp.descripcionDepartamento, '') AS departamento,
           IF(IFNULL(p.gravaIVA, 0) = 1, 'SI', 'NO') AS gravaIVA, IF(IFNULL(p.seguimiento, 0) > 0, 'SI', 'NO') AS seguimiento,
           IFNULL(p.tipoProducto, '') AS tipoProducto, IF(IFNULL(p.caducidad, 0) = 1, 'SI', 'NO') AS caducidad
      FROM venVentasCab c JOIN venVentasDet d ON d.folioVenta = c.folioVenta AND d.codigoSucursal = c.codigoSucursal
      LEFT JOIN catClientesCat cl ON cl.codigoCliente = c.codigoCliente
      LEFT JOIN catProductosCat p ON p.codigoProducto = d.codigoProducto
      LEFT JOIN catDepartamentosCat dp ON dp.codigoDepartamento = p.codigoDepartamento
     WHERE c.codigoSucursal = vSucursal AND c.fechaVentaSinHora BETWEEN DATE(vDel) AND DATE(vAl);
END //

-- El valor por el que agrupa cada agrupador de los reportes: 1 cliente, 2 departamento, 3 grava IVA,
-- 4 producto, 5 seguimiento, 6 tipo de producto, 7 tipo de venta, 8 usuario, 9 caducidad
CREATE OR REPLACE FUNCTION apoyoAgrupador(vAgrupador INT, vCliente VARCHAR(100), vDepartamento VARCHAR(50), vGravaIVA VARCHAR(2),
    vProducto VARCHAR(100), vSeguimiento VARCHAR(2), vTipoProducto VARCHAR(1), vTipoVenta VARCHAR(1), vUsuario VARCHAR(5),
    vCaducidad VARCHAR(2)) RETURNS VARCHAR(100) DETERMINISTIC
RETURN CASE vAgrupador WHEN 1 THEN vCliente WHEN 2 THEN vDepartamento WHEN 3 THEN vGravaIVA WHEN 4 THEN vProducto
                       WHEN 5 THEN vSeguimiento WHEN 6 THEN vTipoProducto WHEN 7 THEN IF(vTipoVenta = 'R', 'CREDITO', 'CONTADO')
                       WHEN 8 THEN vUsuario WHEN 9 THEN vCaducidad ELSE '' END //

-- opcion 1: ventas por folio (concentrado); 3: con sus productos (detallado)
CREATE OR REPLACE PROCEDURE upCReporteVentas(IN `@codigoSucursal` INT, IN `@fechaInicial` DATETIME, IN `@fechaFinal` DATETIME,
    IN `@ventasNetas` TINYINT, IN `@opcion` INT)
BEGIN
    CALL apoyoLineasVentas(`@codigoSucursal`, `@fechaInicial`, `@fechaFinal`, `@ventasNetas`);
    IF `@opcion` = 3 THEN
        SELECT l.folioVenta, l.codigoRelacionado AS codigoEAN, l.fechaVenta, IF(l.tipoVenta = 'R', 'CREDITO', 'CONTADO') AS tipoVenta,
               l.nombreCliente, l.codigoUsuarioCajero,
               t.SubTotal, t.IVA, t.SubTotal - t.importeDescuento + t.IVA AS Total, t.importeDescuento,
               l.descripcionProducto, l.cantidad, l.precioUnitario, l.importeDescuento AS importeDescuentoUnitario,
               l.importeTasaIVA AS importeIVAUnitario, l.precioUnitario - l.importeDescuento AS importeUnitario
          FROM tmpLineasVentas l
          JOIN (SELECT folioVenta, SUM(cantidad * (precioUnitario - importeTasaIVA)) AS SubTotal,
                       SUM(cantidad * importeDescuento) AS importeDescuento, SUM(cantidad * importeTasaIVA) AS IVA
                  FROM tmpLineasVentas GROUP BY folioVenta) t ON t.folioVenta = l.folioVenta
         WHERE l.cantidad > 0
         ORDER BY l.fechaVenta, l.folioVenta;
    ELSE
        DROP TEMPORARY TABLE IF EXISTS tmpReporteVentas;
        CREATE TEMPORARY TABLE tmpReporteVentas (codigoUsuarioCajero VARCHAR(100)) AS
        SELECT l.folioVenta, MIN(l.fechaVenta) AS fechaVenta, IF(MIN(l.tipoVenta) = 'R', 'CREDITO', 'CONTADO') AS tipoVenta,
               MIN(l.nombreCliente) AS nombreCliente, MIN(l.codigoUsuarioCajero) AS codigoUsuarioCajero,
               SUM(l.cantidad * (l.precioUnitario - l.importeTasaIVA)) AS SubTotal, SUM(l.cantidad * l.importeTasaIVA) AS IVA,
               SUM(l.cantidad * (l.precioUnitario - l.importeDescuento)) AS Total, SUM(l.cantidad * l.importeDescuento) AS importeDescuento
          FROM tmpLineasVentas l
         GROUP BY l.folioVenta HAVING SUM(l.cantidad) > 0;
        SELECT folioVenta, fechaVenta, tipoVenta, nombreCliente, codigoUsuarioCajero, SubTotal, IVA, Total, importeDescuento
          FROM tmpReporteVentas ORDER BY fechaVenta;
        DROP TEMPORARY TABLE tmpReporteVentas;
    END IF;
    DROP TEMPORARY TABLE tmpLineasVentas;
END //

-- Ventas por producto con agrupadores y filtros (0, 2, 'T' son todos)
CREATE OR REPLACE PROCEDURE upCReporteVentasVista(IN `@codigoSucursal` INT, IN `@fechaInicial` DATETIME, IN `@fechaFinal` DATETIME,
    IN `@agrupador1` TINYINT, IN `@agrupador2` TINYINT, IN `@agrupador3` TINYINT, IN `@codigoCliente` INT,
    IN `@codigoDepartamento` INT, IN `@gravaIVA` INT, IN `@codigoProducto` INT, IN `@seguimiento` INT, IN `@tipoProducto` VARCHAR(1),
    IN `@tipoVenta` VARCHAR(1), IN `@codigoUsuario` VARCHAR(5), IN `@caducidad` INT, IN `@ventasNetas` TINYINT, IN `@opcion` INT)
BEGIN
    CALL apoyoLineasVentas(`@codigoSucursal`, `@fechaInicial`, `@fechaFinal`, `@ventasNetas`);
    -- los agrupadores por usuario tambien los reescribe la pantalla
    DROP TEMPORARY TABLE IF EXISTS tmpReporteVentasVista;
    CREATE TEMPORARY TABLE tmpReporteVentasVista (agrupador1 VARCHAR(100), agrupador2 VARCHAR(100), agrupador3 VARCHAR(100)) AS
    SELECT folioVenta, codigoRelacionado AS codigoEAN, fechaVenta, IF(tipoVenta = 'R', 'CREDITO', 'CONTADO') AS tipoVenta, nombreCliente,
           codigoUsuarioCajero, descripcionProducto, cantidad, precioUnitario, importeDescuento AS importeDescuentoUnitario,
           importeTasaIVA AS importeIVAUnitario, precioUnitario - importeDescuento AS importeUnitario, seguimiento, tipoProducto,
           gravaIVA, departamento,
           apoyoAgrupador(`@agrupador1`, nombreCliente, departamento, gravaIVA, descripcionProducto, seguimiento, tipoProducto, tipoVenta, codigoUsuarioCajero, caducidad) AS agrupador1,
           apoyoAgrupador(`@agrupador2`, nombreCliente, departamento, gravaIVA, descripcionProducto, seguimiento, tipoProducto, tipoVenta, codigoUsuarioCajero, caducidad) AS agrupador2,
           apoyoAgrupador(`@agrupador3`, nombreCliente, departamento, gravaIVA, descripcionProducto, seguimiento, tipoProducto, tipoVenta, codigoUsuarioCajero, caducidad) AS agrupador3
      FROM tmpLineasVentas
     WHERE cantidad > 0
       AND (IFNULL(`@codigoCliente`, 0) = 0 OR codigoCliente = `@codigoCliente`)
       AND (IFNULL(`@codigoDepartamento`, 0) = 0 OR codigoDepartamento = `@codigoDepartamento`)
       AND (IFNULL(`@gravaIVA`, 2) = 2 OR gravaIVA = IF(`@gravaIVA` = 1, 'SI', 'NO'))
       AND (IFNULL(`@codigoProducto`, 0) = 0 OR codigoProducto = `@codigoProducto`)
       AND (IFNULL(`@seguimiento`, 2) = 2 OR seguimiento = IF(`@seguimiento` = 1, 'SI', 'NO'))
       AND (IFNULL(`@tipoProducto`, 'T') = 'T' OR tipoProducto = `@tipoProducto`)
       AND (IFNULL(`@tipoVenta`, 'T') = 'T' OR tipoVenta = `@tipoVenta`)
       AND (IFNULL(`@codigoUsuario`, 'T') = 'T' OR codigoUsuarioCajero = `@codigoUsuario`)
       AND (IFNULL(`@caducidad`, 2) = 2 OR caducidad = IF(`@caducidad` = 1, 'SI', 'NO'));
    SELECT folioVenta, codigoEAN, fechaVenta, tipoVenta, nombreCliente, codigoUsuarioCajero, descripcionProducto, cantidad, precioUnitario,
           importeDescuentoUnitario, importeIVAUnitario, importeUnitario, seguimiento, tipoProducto, gravaIVA, departamento,
           agrupador1, agrupador2, agrupador3
      FROM tmpReporteVentasVista ORDER BY agrupador1, agrupador2, agrupador3, fechaVenta;
    DROP TEMPORARY TABLE tmpReporteVentasVista;
    DROP TEMPORARY TABLE tmpLineasVentas;
END //

-- Devoluciones por producto con agrupadores y filtros, como el de ventas (folio en blanco: todas)
CREATE OR REPLACE PROCEDURE upCReporteDevolucionesVista(IN `@codigoSucursal` INT, IN `@fechaInicial` DATETIME, IN `@fechaFinal` DATETIME,
    IN `@folioDevolucion` VARCHAR(10), IN `@agrupador1` INT, IN `@agrupador2` INT, IN `@agrupador3` INT, IN `@codigoCliente` INT,
    IN `@codigoDepartamento` INT, IN `@gravaIVA` INT, IN `@codigoProducto` INT, IN `@seguimiento` INT, IN `@tipoProducto` VARCHAR(1),
    IN `@tipoDevolucion` VARCHAR(1), IN `@codigoUsuario` VARCHAR(5), IN `@caducidad` INT)
BEGIN
    -- el cajero y los agrupadores por usuario los reescribe la pantalla con el nombre (ver apoyoLineasVentas)
    DROP TEMPORARY TABLE IF EXISTS tmpReporteDevolucionesVista;
    CREATE TEMPORARY TABLE tmpReporteDevolucionesVista (codigoUsuarioCajero VARCHAR(100), agrupador1 VARCHAR(100),
        agrupador2 VARCHAR(100), agrupador3 VARCHAR(100)) AS
    SELECT t.*,
           apoyoAgrupador(`@agrupador1`, t.nombreCliente, t.departamento, t.gravaIVA, t.descripcionProducto, t.seguimiento, t.tipoProducto, t.tipo, t.codigoUsuarioCajero, t.caducable) AS agrupador1,
           apoyoAgrupador(`@agrupador2`, t.nombreCliente, t.departamento, t.gravaIVA, t.descripcionProducto, t.seguimiento, t.tipoProducto, t.tipo, t.codigoUsuarioCajero, t.caducable) AS agrupador2,
           apoyoAgrupador(`@agrupador3`, t.nombreCliente, t.departamento, t.gravaIVA, t.descripcionProducto, t.seguimiento, t.tipoProducto, t.tipo, t.codigoUsuarioCajero, t.caducable) AS agrupador3
      FROM (SELECT dc.folioDevolucion, dc.folioVenta, dd.codigoRelacionado, MIN(dc.fechaDevolucion) AS fechaDevolucion,
                   IFNULL(MIN(cl.nombreCliente), '') AS nombreCliente, MIN(dc.codigoUsuarioCajero) AS codigoUsuarioCajero,
                   IFNULL(MIN(p.descripcionProducto), '') AS descripcionProducto, SUM(dd.cantidad) AS cantidad,
                   MIN(dd.precioUnitario) AS precioUnitario, SUM(dd.cantidad * dd.importeDescuento) AS importeDescuento,
                   SUM(dd.cantidad * dd.importeTasaIVA) AS importeTasaIVA,
                   SUM(dd.cantidad * (dd.precioUnitario - dd.importeDescuento + dd.importeTasaIVA)) AS total,
                   IF(IFNULL(MIN(p.seguimiento), 0) > 0, 'SI', 'NO') AS seguimiento, IFNULL(MIN(p.tipoProducto), '') AS tipoProducto,
                   IF(IFNULL(MIN(p.gravaIVA), 0) = 1, 'SI', 'NO') AS gravaIVA, IFNULL(MIN(dp.descripcionDepartamento), '') AS departamento,
                   IF(IFNULL(MIN(p.caducidad), 0) = 1, 'SI', 'NO') AS caducable, MIN(dc.tipoDevolucion) AS tipo,
                   MIN(dc.codigoCliente) AS codigoCliente, IFNULL(MIN(p.codigoDepartamento), 0) AS codigoDepartamento,
                   MIN(dd.codigoProducto) AS codigoProducto
              FROM venDevolucionesCab dc JOIN venDevolucionesDet dd ON dd.folioDevolucion = dc.folioDevolucion
              LEFT JOIN catClientesCat cl ON cl.codigoCliente = dc.codigoCliente
              LEFT JOIN catProductosCat p ON p.codigoProducto = dd.codigoProducto
              LEFT JOIN catDepartamentosCat dp ON dp.codigoDepartamento = p.codigoDepartamento
             WHERE dc.codigoSucursal = `@codigoSucursal` AND DATE(dc.fechaDevolucion) BETWEEN DATE(`@fechaInicial`) AND DATE(`@fechaFinal`)
               AND (IFNULL(`@folioDevolucion`, '') = '' OR dc.folioDevolucion = `@folioDevolucion`)
             GROUP BY dc.folioDevolucion, dc.folioVenta, dd.codigoRelacionado) t
     WHERE (IFNULL(`@codigoCliente`, 0) = 0 OR t.codigoCliente = `@codigoCliente`)
       AND (IFNULL(`@codigoDepartamento`, 0) = 0 OR t.codigoDepartamento = `@codigoDepartamento`)
       AND (IFNULL(`@gravaIVA`, 2) = 2 OR t.gravaIVA = IF(`@gravaIVA` = 1, 'SI', 'NO'))
       AND (IFNULL(`@codigoProducto`, 0) = 0 OR t.codigoProducto = `@codigoProducto`)
       AND (IFNULL(`@seguimiento`, 2) = 2 OR t.seguimiento = IF(`@seguimiento` = 1, 'SI', 'NO'))
       AND (IFNULL(`@tipoProducto`, 'T') = 'T' OR t.tipoProducto = `@tipoProducto`)
       AND (IFNULL(`@tipoDevolucion`, 'T') = 'T' OR t.tipo = `@tipoDevolucion`)
       AND (IFNULL(`@codigoUsuario`, 'T') = 'T' OR t.codigoUsuarioCajero = `@codigoUsuario`)
       AND (IFNULL(`@caducidad`, 2) = 2 OR t.caducable = IF(`@caducidad` = 1, 'SI', 'NO'));
    SELECT folioDevolucion, folioVenta, codigoRelacionado, fechaDevolucion, nombreCliente, codigoUsuarioCajero, descripcionProducto,
           cantidad, precioUnitario, importeDescuento, importeTasaIVA, total, seguimiento, tipoProducto, gravaIVA, departamento,
           caducable, agrupador1, agrupador2, agrupador3, tipo, codigoCliente, codigoDepartamento, codigoProducto
      FROM tmpReporteDevolucionesVista ORDER BY agrupador1, agrupador2, agrupador3, fechaDevolucion;
    DROP TEMPORARY TABLE tmpReporteDevolucionesVista;
END //

-- Venta neta (sin IVA), costo y utilidad por producto
CREATE OR REPLACE PROCEDURE upCReporteVentasUtilidad(IN `@codigoSucursal` INT, IN `@fechaInicial` DATETIME, IN `@fechaFinal` DATETIME,
    IN `@filtro` TINYINT, IN `@opcion` TINYINT)
BEGIN
    CALL apoyoLineasVentas(`@codigoSucursal`, `@fechaInicial`, `@fechaFinal`, 1);
    SELECT t.codigoRelacionado, t.descripcionProducto, t.cantidad, t.ventaNeta, t.costoTotal, t.ventaNeta - t.costoTotal AS diferencia,
           IF(t.ventaNeta = 0, 0, ROUND((t.ventaNeta - t.costoTotal) * 100 / t.ventaNeta, 2)) AS utilidad
      FROM (SELECT codigoRelacionado, MIN(descripcionProducto) AS descripcionProducto, SUM(cantidad) AS cantidad,
                   SUM(cantidad * (precioUnitario - importeDescuento - importeTasaIVA)) AS ventaNeta,
                   SUM(cantidad * costoUnitario) AS costoTotal
              FROM tmpLineasVentas GROUP BY codigoRelacionado HAVING SUM(cantidad) > 0) t
     ORDER BY t.descripcionProducto;
    DROP TEMPORARY TABLE tmpLineasVentas;
END //

-- Los productos mas vendidos (los primeros @cantidadProductos por piezas)
CREATE OR REPLACE PROCEDURE upCReporteProductosMasVendidos(IN `@codigoSucursal` INT, IN `@fechaInicial` DATETIME, IN `@fechaFinal` DATETIME,
    IN `@cantidadProductos` INT, IN `@opcion` INT)
BEGIN
    DECLARE vCuantos INT DEFAULT IFNULL(`@cantidadProductos`, 10);
    CALL apoyoLineasVentas(`@codigoSucursal`, `@fechaInicial`, `@fechaFinal`, 1);
    SELECT codigoRelacionado, MIN(descripcionProducto) AS descripcionProducto, MIN(departamento) AS DescripcionDepartamento,
           MAX(precioUnitario) AS PrecioUnitario, SUM(cantidad) AS PiezasVendidas,
           SUM(cantidad * (precioUnitario - importeDescuento)) AS ImporteVenta
      FROM tmpLineasVentas GROUP BY codigoRelacionado HAVING SUM(cantidad) > 0
     ORDER BY PiezasVendidas DESC, ImporteVenta DESC LIMIT vCuantos;
    DROP TEMPORARY TABLE tmpLineasVentas;
END //

-- Productos con seguimiento vendidos: opcion 1 por producto, 2 por cedula del medico
CREATE OR REPLACE PROCEDURE upCReporteSeguimiento(IN `@codigoSucursal` INT, IN `@fechaInicial` DATETIME, IN `@fechaFinal` DATETIME,
    IN `@opcion` INT)
BEGIN
    SELECT s.codigoRelacionado, IFNULL(p.descripcionProducto, '') AS descripcionProducto, s.folioVenta, c.fechaVenta, s.cedula, s.nombreMedico
      FROM venVentasSeguimiento s JOIN venVentasCab c ON c.folioVenta = s.folioVenta AND c.codigoSucursal = s.codigoSucursal
      LEFT JOIN catProductosCat p ON p.codigoProducto = s.codigoProducto
     WHERE s.codigoSucursal = `@codigoSucursal` AND c.fechaVentaSinHora BETWEEN DATE(`@fechaInicial`) AND DATE(`@fechaFinal`)
     ORDER BY CASE WHEN `@opcion` = 2 THEN s.cedula ELSE IFNULL(p.descripcionProducto, '') END, c.fechaVenta;
END //

-- Libro de control (COFEPRIS): cada salida de un producto con seguimiento con su receta y medico; la
-- existencia despues de la salida la pone la pantalla con los movimientos de inventario
CREATE OR REPLACE PROCEDURE upCReporteSeguimientoCofepris(IN `@codigoSucursal` INT, IN `@fechaInicial` DATETIME,
    IN `@fechaFinal` DATETIME, IN `@opcion` INT)
BEGIN
    -- la existencia despues de cada salida la pone la pantalla con los movimientos del inventario: sale
    -- de una tabla (una columna calculada llega de solo lectura, ver apoyoLineasVentas)
    DROP TEMPORARY TABLE IF EXISTS tmpReporteCofepris;
    CREATE TEMPORARY TABLE tmpReporteCofepris (existencia DOUBLE NOT NULL DEFAULT 0) AS
    SELECT s.folioVenta AS folioMovimiento, s.folioVenta AS referencia, CAST(NULL AS DATETIME) AS fechaEntrada, c.fechaVenta AS fechaSalida,
           s.codigoProducto, s.codigoRelacionado, IFNULL(p.descripcionProducto, '') AS descripcionProducto, d.cantidad,
           s.nombreMedico, s.cedula, s.domicilioDoctor AS domicilioMedico, s.receta, s.consecutivo, s.consecutivoReceta,
           CAST(0 AS DOUBLE) AS existencia
      FROM venVentasSeguimiento s JOIN venVentasCab c ON c.folioVenta = s.folioVenta AND c.codigoSucursal = s.codigoSucursal
      JOIN (SELECT folioVenta, codigoSucursal, codigoProducto, SUM(cantidad) AS cantidad FROM venVentasDet
             GROUP BY folioVenta, codigoSucursal, codigoProducto) d
        ON d.folioVenta = s.folioVenta AND d.codigoSucursal = s.codigoSucursal AND d.codigoProducto = s.codigoProducto
      LEFT JOIN catProductosCat p ON p.codigoProducto = s.codigoProducto
     WHERE s.codigoSucursal = `@codigoSucursal` AND c.fechaVentaSinHora BETWEEN DATE(`@fechaInicial`) AND DATE(`@fechaFinal`);
    SELECT folioMovimiento, referencia, fechaEntrada, fechaSalida, codigoProducto, codigoRelacionado, descripcionProducto, cantidad,
           nombreMedico, cedula, domicilioMedico, receta, consecutivo, consecutivoReceta, existencia
      FROM tmpReporteCofepris ORDER BY consecutivo, fechaSalida;
    DROP TEMPORARY TABLE tmpReporteCofepris;
END //

-- Facturas de las fechas: opcion 1 todas, 2 vigentes, 3 canceladas; el metodo de pago son las formas
-- de pago de sus ventas, por su nombre
CREATE OR REPLACE PROCEDURE upCReporteListadoFacturas(IN `@codigoSucursal` INT, IN `@fechaInicial` DATETIME, IN `@fechaFinal` DATETIME,
    IN `@opcion` INT)
BEGIN
    SELECT f.folioFactura, f.fechaFactura,
           IFNULL((SELECT MIN(c.nombreCliente) FROM catClientesCat c WHERE c.RFC = f.RFC),
                  IFNULL((SELECT k.nombreCliente FROM catClientesFacturasContado k WHERE k.RFC = f.RFC), '')) AS nombreCliente,
           f.RFC, f.subTotal, f.importeDescuento AS Descuento, f.importeIVA AS IVA,
           f.subTotal - f.importeDescuento + f.importeIVA + f.importeRedondeo AS total,
           IFNULL((SELECT GROUP_CONCAT(DISTINCT IFNULL(fp.descripcionFormaPago, i.codigoFormaPago) ORDER BY i.codigoFormaPago SEPARATOR ', ')
                     FROM venIngresosCaja i JOIN venVentasDet d ON d.folioVenta = i.folioVenta AND d.codigoSucursal = f.codigoSucursal
                     LEFT JOIN catFormasPagoCat fp ON fp.codigoFormaPago = i.codigoFormaPago
                    WHERE d.folioFactura = f.folioFactura), '') AS metodoPago,
           IF(f.estatus = 'C', 'CANCELADA', 'VIGENTE') AS estatus
      FROM venFacturasCab f
     WHERE f.codigoSucursal = `@codigoSucursal` AND DATE(f.fechaFactura) BETWEEN DATE(`@fechaInicial`) AND DATE(`@fechaFinal`)
       AND (`@opcion` = 1 OR (`@opcion` = 2 AND f.estatus <> 'C') OR (`@opcion` = 3 AND f.estatus = 'C'))
     ORDER BY f.fechaFactura;
END //

-- Servicios electronicos vendidos: tiempo aire del proveedor @proveedorTAE y pagos de servicios del
-- proveedor @proveedorPS (0: de todos); sin los reversos. opcion 1: solo tiempo aire; 2: solo pagos de
-- servicios (y remesas); 3: ambos
CREATE OR REPLACE PROCEDURE upCReporteVentasServiciosElectronicos(IN `@codigoSucursal` INT, IN `@fechaInicial` DATETIME,
    IN `@fechaFinal` DATETIME, IN `@proveedorTAE` INT, IN `@proveedorPS` INT, IN `@opcion` INT)
BEGIN
    SELECT p.folioPago, p.fechaHoraTransaccion, p.SKU, IFNULL(s.descripcion, '') AS descripcion, p.referencia, p.importe
      FROM venPagosServiciosDet p LEFT JOIN catServiciosElectronicosCat s ON s.codigoServicioElectronico = p.codigoServicioElectronico
     WHERE p.codigoSucursal = `@codigoSucursal` AND p.esReversoDevol = 0
       AND DATE(p.fechaHoraTransaccion) BETWEEN DATE(`@fechaInicial`) AND DATE(`@fechaFinal`)
       AND ((p.tipoServicio = 1 AND IFNULL(`@opcion`, 3) <> 2 AND (IFNULL(`@proveedorTAE`, 0) = 0 OR s.proveedor = `@proveedorTAE`))
         OR (p.tipoServicio <> 1 AND IFNULL(`@opcion`, 3) <> 1 AND (IFNULL(`@proveedorPS`, 0) = 0 OR s.proveedor = `@proveedorPS`)))
     ORDER BY p.fechaHoraTransaccion;
END //

-- Conciliacion de programas de beneficios: agrupadores 1 tarjeta, 2 producto; producto 0: todos
CREATE OR REPLACE PROCEDURE upCReporteProgramasBeneficios(IN `@codigoSucursal` INT, IN `@fechaInicial` DATETIME, IN `@fechaFinal` DATETIME,
    IN `@agrupador1` TINYINT, IN `@agrupador2` TINYINT, IN `@codigoProducto` INT, IN `@opcion` INT)
BEGIN
    SELECT b.numeroTarjetaProgramaBeneficios AS Tarjeta, b.fechaVenta AS FechaHora, b.idSesionProgramaBeneficios AS Sesion,
           b.folioVenta AS FolioVenta, b.numeroAutorizacionProgramaBeneficios AS Autorizacion, b.codigoCadenaProgramaBeneficios AS CodigoCadena,
           b.codigoSucursal AS CodigoSucursal, b.codigoRelacionado AS SKU, IFNULL(p.descripcionProducto, '') AS Producto,
           b.piezasPagadas AS PiezasPagadas, b.piezasGratis AS PiezasGratis, b.precioFijoProgramaBeneficios AS PrecioFijo,
           b.porcentajeDescuentoProgramaBeneficios AS PorcentajeDescuento, b.montoDescuentoProgramaBeneficios AS MontoDescuento,
           CAST(b.tipoPrecioDescuento AS CHAR) AS tipoPrecio, b.precioMaximoPublico, b.precioFinalVenta AS precioMostrador,
           CASE `@agrupador1` WHEN 1 THEN b.numeroTarjetaProgramaBeneficios WHEN 2 THEN IFNULL(p.descripcionProducto, '') ELSE '' END AS agrupador1,
           CASE `@agrupador2` WHEN 1 THEN b.numeroTarjetaProgramaBeneficios WHEN 2 THEN IFNULL(p.descripcionProducto, '') ELSE '' END AS agrupador2
      FROM venVentasProgramasBeneficios b
      JOIN venVentasCab c ON c.folioVenta = b.folioVenta AND c.codigoSucursal = `@codigoSucursal`
      LEFT JOIN catProductosCodigosCat pc ON pc.codigoRelacionado = b.codigoRelacionado
      LEFT JOIN catProductosCat p ON p.codigoProducto = pc.codigoProducto
     WHERE DATE(b.fechaVenta) BETWEEN DATE(`@fechaInicial`) AND DATE(`@fechaFinal`)
       AND (IFNULL(`@codigoProducto`, 0) = 0 OR pc.codigoProducto = `@codigoProducto`)
     ORDER BY agrupador1, agrupador2, b.fechaVenta;
END //

-- Ritmo de ventas del mes: venta neta de cada dia, su acumulado y el presupuesto acumulado del mes
-- (el del ritmo de ventas de la configuracion, repartido por dia)
CREATE OR REPLACE PROCEDURE upCReporteRitmoDeVentas(IN `@codigoSucursal` INT, IN `@numeroDias` INT, IN `@mes` INT, IN `@anio` INT,
    IN `@opcion` INT)
BEGIN
    DECLARE vPresupuesto DECIMAL(19,4) DEFAULT 0;
    SELECT IFNULL(MAX(ELT(`@mes`, enero, febrero, marzo, abril, mayo, junio, julio, agosto, septiembre, octubre, noviembre, diciembre)), 0)
      INTO vPresupuesto FROM cnfRitmoDeVentasCnf WHERE codigoSucursal = `@codigoSucursal` AND TRIM(periodo) = CAST(`@anio` AS CHAR);
    SELECT t.dias, t.contadoCredito, t.total, SUM(t.total) OVER (ORDER BY t.dias) AS acumulado,
           ROUND(vPresupuesto * t.dias / `@numeroDias`, 2) AS presupuesto,
           IF(vPresupuesto = 0, 0, ROUND(SUM(t.total) OVER (ORDER BY t.dias) * 100 / (vPresupuesto * t.dias / `@numeroDias`), 2)) AS porcentaje
      FROM (WITH RECURSIVE dias (dia) AS (SELECT 1 UNION ALL SELECT dia + 1 FROM dias WHERE dia < `@numeroDias`)
            SELECT dias.dia AS dias,
                   IFNULL((SELECT SUM(c.subTotal - c.importeDescuento + c.importeIVA + c.importeRedondeo) FROM venVentasCab c
                            WHERE c.codigoSucursal = `@codigoSucursal` AND c.fechaVentaSinHora = MAKEDATE(`@anio`, 1) + INTERVAL (`@mes` - 1) MONTH + INTERVAL (dias.dia - 1) DAY), 0) AS contadoCredito,
                   IFNULL((SELECT SUM(c.subTotal - c.importeDescuento + c.importeIVA + c.importeRedondeo) FROM venVentasCab c
                            WHERE c.codigoSucursal = `@codigoSucursal` AND c.fechaVentaSinHora = MAKEDATE(`@anio`, 1) + INTERVAL (`@mes` - 1) MONTH + INTERVAL (dias.dia - 1) DAY), 0)
                 - IFNULL((SELECT SUM(d.subTotal - d.importeDescuento + d.importeIVA) FROM venDevolucionesCab d
                            WHERE d.codigoSucursal = `@codigoSucursal` AND DATE(d.fechaDevolucion) = MAKEDATE(`@anio`, 1) + INTERVAL (`@mes` - 1) MONTH + INTERVAL (dias.dia - 1) DAY), 0) AS total
              FROM dias) t
     ORDER BY t.dias;
END //

-- Gastos configurados del mes (configuracion de gastos del area 10)
CREATE OR REPLACE PROCEDURE upCReporteGastosMensual(IN `@codigoSucursal` INT, IN `@mes` INT, IN `@anio` INT, IN `@opcion` INT)
BEGIN
    SELECT IFNULL(MIN(k.descripcionGasto), CONCAT('GASTO ', g.idGasto)) AS descripcionGasto, SUM(g.monto) AS monto
      FROM cnfConfiguracionGastosCnf g LEFT JOIN cnfCatalagoGastosCat k ON k.idGasto = g.idGasto
     WHERE g.codigoSucursal = `@codigoSucursal` AND TRIM(g.periodo) = CAST(`@anio` AS CHAR) AND g.mesPeriodo = `@mes`
     GROUP BY g.idGasto ORDER BY descripcionGasto;
END //

-- Movimientos de la caja en el mes de @fechaMes: opcion 1 lo cobrado con cheque (importePago) y con
-- tarjeta; 2 ingresos de efectivo; 3 egresos de efectivo
CREATE OR REPLACE PROCEDURE upCReporteGastos(IN `@codigoSucursal` INT, IN `@fechaMes` DATETIME, IN `@codigoUsuario` VARCHAR(5),
    IN `@opcion` INT)
BEGIN
    DECLARE vDel DATE DEFAULT DATE(`@fechaMes`) - INTERVAL (DAY(`@fechaMes`) - 1) DAY;
    CALL apoyoMovimientosCaja(vDel, LAST_DAY(vDel), TRIM(IFNULL(`@codigoUsuario`, '')));
    IF `@opcion` = 1 THEN
        SELECT IFNULL(SUM(IF(apoyoTipoFormaPago(i.codigoFormaPago) = 'C', i.importePago, 0)), 0) AS importePago,
               IFNULL(SUM(IF(apoyoTipoFormaPago(i.codigoFormaPago) = 'T', i.importePago, 0)), 0) AS tarjeta
          FROM venIngresosCaja i JOIN tmpVentasDia v ON v.folioVenta = i.folioVenta AND v.codigoSucursal = i.codigoSucursal;
    ELSE
        SELECT CAST(MIN(orden) AS CHAR) AS orden, Concepto AS concepto, SUM(Importe) AS importe
          FROM tmpCaja WHERE tipo = IF(`@opcion` = 2, 'I', 'E') GROUP BY Concepto ORDER BY MIN(orden);
    END IF;
    DROP TEMPORARY TABLE tmpCaja;
    DROP TEMPORARY TABLE tmpDevolucionesDia;
    DROP TEMPORARY TABLE tmpVentasDia;
END //

DELIMITER ;
