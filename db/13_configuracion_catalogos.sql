-- Catálogos de la configuración general (008 ConfiguracionGeneral, ConfiguracionesEspeciales): gastos,
-- layouts de proveedores, programas de beneficios, ritmo de ventas, servicios electrónicos,
-- publicidad y mensajes del banner.
USE BDBelvoVio;

CREATE TABLE IF NOT EXISTS cnfCatalagoGastosCat (
    idGasto INT NOT NULL PRIMARY KEY,
    descripcionGasto VARCHAR(50) NOT NULL
);

-- Monto de cada gasto por sucursal, año y mes
CREATE TABLE IF NOT EXISTS cnfConfiguracionGastosCnf (
    codigoSucursal INT NOT NULL,
    periodo VARCHAR(4) NOT NULL,
    mesPeriodo INT NOT NULL,
    idGasto INT NOT NULL,
    monto DECIMAL(19,4) NOT NULL DEFAULT 0,
    PRIMARY KEY (codigoSucursal, periodo, mesPeriodo, idGasto)
);

-- Layouts de los archivos de cada proveedor. Cada campo es "PPP NNN": posición (tres dígitos), un
-- separador y el número que le da el proveedor (cnfFrmConfiguracionGeneral).
CREATE TABLE IF NOT EXISTS cnfLayOutsProveedoresCnf (
    codigoSucursal INT NOT NULL,
    codigoProveedor INT NOT NULL,
    codigoZonaProveedor VARCHAR(10) NOT NULL DEFAULT '',
    codigoPrincipalProveedor VARCHAR(10) NOT NULL DEFAULT '',
    codigoAlternoProveedor VARCHAR(10) NOT NULL DEFAULT '',
    codigoGrupoProveedor VARCHAR(10) NOT NULL DEFAULT '',
    PRIMARY KEY (codigoSucursal, codigoProveedor)
);
CREATE TABLE IF NOT EXISTS cnfLayOutCambioPreciosCnf (
    codigoProveedor INT NOT NULL PRIMARY KEY, rutaArchivo VARCHAR(150) NOT NULL DEFAULT '',
    directorioFTP VARCHAR(100) NOT NULL DEFAULT '', usuarioFTP VARCHAR(30) NOT NULL DEFAULT '',
    passwordFTP VARCHAR(30) NOT NULL DEFAULT '', codigoRelacionado VARCHAR(7) NOT NULL DEFAULT '',
    descripcionProducto VARCHAR(7) NOT NULL DEFAULT '', precioPublico VARCHAR(7) NOT NULL DEFAULT ''
);
CREATE TABLE IF NOT EXISTS cnfLayOutPreciosPedidosCnf (
    codigoProveedor INT NOT NULL PRIMARY KEY, rutaArchivo VARCHAR(150) NOT NULL DEFAULT '',
    directorioFTP VARCHAR(100) NOT NULL DEFAULT '', usuarioFTP VARCHAR(30) NOT NULL DEFAULT '',
    passwordFTP VARCHAR(30) NOT NULL DEFAULT '', codigoRelacionado VARCHAR(7) NOT NULL DEFAULT '',
    descripcionProducto VARCHAR(7) NOT NULL DEFAULT '', precioFarmacia VARCHAR(7) NOT NULL DEFAULT '',
    descuentoFinanciero VARCHAR(7) NOT NULL DEFAULT '', antibiotico VARCHAR(7) NOT NULL DEFAULT ''
);
CREATE TABLE IF NOT EXISTS cnfLayOutPreciosOfertasCnf (
    codigoProveedor INT NOT NULL PRIMARY KEY, rutaArchivo VARCHAR(150) NOT NULL DEFAULT '',
    directorioFTP VARCHAR(100) NOT NULL DEFAULT '', usuarioFTP VARCHAR(30) NOT NULL DEFAULT '',
    passwordFTP VARCHAR(30) NOT NULL DEFAULT '', diasVigenciaOfertas INT NOT NULL DEFAULT 0,
    zonaProveedor VARCHAR(7) NOT NULL DEFAULT '', codigoRelacionado VARCHAR(7) NOT NULL DEFAULT '',
    descripcionProducto VARCHAR(7) NOT NULL DEFAULT '', precioFarmacia VARCHAR(7) NOT NULL DEFAULT '',
    descuentoOferta VARCHAR(7) NOT NULL DEFAULT '', piezasConCargo VARCHAR(7) NOT NULL DEFAULT '',
    piezasSinCargo VARCHAR(7) NOT NULL DEFAULT '', descuentoFinanciero VARCHAR(7) NOT NULL DEFAULT '',
    antibiotico VARCHAR(7) NOT NULL DEFAULT ''
);
CREATE TABLE IF NOT EXISTS cnfLayOutFacturasCnf (
    codigoProveedor INT NOT NULL PRIMARY KEY, rutaArchivo VARCHAR(150) NOT NULL DEFAULT '',
    directorioFTP VARCHAR(100) NOT NULL DEFAULT '', usuarioFTP VARCHAR(30) NOT NULL DEFAULT '',
    passwordFTP VARCHAR(30) NOT NULL DEFAULT '', factura VARCHAR(7) NOT NULL DEFAULT '',
    sucursal VARCHAR(7) NOT NULL DEFAULT '', fechaFactura VARCHAR(7) NOT NULL DEFAULT '',
    codigoRelacionado VARCHAR(7) NOT NULL DEFAULT '', precioFarmacia VARCHAR(7) NOT NULL DEFAULT '',
    piezasConCargo VARCHAR(7) NOT NULL DEFAULT '', piezasSinCargo VARCHAR(7) NOT NULL DEFAULT '',
    tasaIVA VARCHAR(7) NOT NULL DEFAULT '', descuentoOferta VARCHAR(7) NOT NULL DEFAULT '',
    descuentoFinanciero VARCHAR(7) NOT NULL DEFAULT '', folioPedido VARCHAR(7) NOT NULL DEFAULT ''
);
CREATE TABLE IF NOT EXISTS cnfLayOutCatalogoCnf (
    codigoProveedor INT NOT NULL PRIMARY KEY, rutaArchivo VARCHAR(150) NOT NULL DEFAULT '',
    directorioFTP VARCHAR(100) NOT NULL DEFAULT '', usuarioFTP VARCHAR(30) NOT NULL DEFAULT '',
    passwordFTP VARCHAR(30) NOT NULL DEFAULT '', codigoRelacionado VARCHAR(7) NOT NULL DEFAULT '',
    descripcionProducto VARCHAR(7) NOT NULL DEFAULT '', aplicaIVA VARCHAR(7) NOT NULL DEFAULT '',
    precioFarmacia VARCHAR(7) NOT NULL DEFAULT '', precioPublico VARCHAR(7) NOT NULL DEFAULT '',
    seguimiento VARCHAR(7) NOT NULL DEFAULT '', caducidad VARCHAR(7) NOT NULL DEFAULT ''
);
CREATE TABLE IF NOT EXISTS cnfLayOutBonificacionNCCnf (
    codigoProveedor INT NOT NULL PRIMARY KEY, rutaArchivo VARCHAR(150) NOT NULL DEFAULT '',
    directorioFTP VARCHAR(100) NOT NULL DEFAULT '', usuarioFTP VARCHAR(30) NOT NULL DEFAULT '',
    passwordFTP VARCHAR(30) NOT NULL DEFAULT '', codigoRelacionado VARCHAR(7) NOT NULL DEFAULT '',
    porcentajeBonificacion VARCHAR(7) NOT NULL DEFAULT '', grupo VARCHAR(7) NOT NULL DEFAULT '',
    codigoPrincipal VARCHAR(7) NOT NULL DEFAULT ''
);
CREATE TABLE IF NOT EXISTS cnfLayOutPedidosCnf (
    codigoProveedor INT NOT NULL PRIMARY KEY, rutaArchivo VARCHAR(150) NOT NULL DEFAULT '',
    directorioFTP VARCHAR(100) NOT NULL DEFAULT '', usuarioFTP VARCHAR(30) NOT NULL DEFAULT '',
    passwordFTP VARCHAR(30) NOT NULL DEFAULT '', nodo VARCHAR(50) NOT NULL DEFAULT ''
);

-- Programas de beneficios (ProgramasBeneficiosDS); estatus 1 activo
CREATE TABLE IF NOT EXISTS cnfProgramasBeneficiosCnf (
    codigoProgramaBeneficios INT NOT NULL PRIMARY KEY,
    descripcionProgramaBeneficios VARCHAR(100) NOT NULL,
    estatus TINYINT NOT NULL DEFAULT 0,
    usuario VARCHAR(30) NOT NULL DEFAULT '',
    password VARCHAR(30) NOT NULL DEFAULT '',
    codigoCadena VARCHAR(30) NOT NULL DEFAULT '',
    codigoSucursal VARCHAR(30) NOT NULL DEFAULT '',
    webService VARCHAR(500) NOT NULL DEFAULT ''
);

-- Meta de venta de cada mes por sucursal y año
CREATE TABLE IF NOT EXISTS cnfRitmoDeVentasCnf (
    codigoSucursal INT NOT NULL,
    periodo VARCHAR(4) NOT NULL,
    enero DECIMAL(19,4) NOT NULL DEFAULT 0, febrero DECIMAL(19,4) NOT NULL DEFAULT 0,
    marzo DECIMAL(19,4) NOT NULL DEFAULT 0, abril DECIMAL(19,4) NOT NULL DEFAULT 0,
    mayo DECIMAL(19,4) NOT NULL DEFAULT 0, junio DECIMAL(19,4) NOT NULL DEFAULT 0,
    julio DECIMAL(19,4) NOT NULL DEFAULT 0, agosto DECIMAL(19,4) NOT NULL DEFAULT 0,
    septiembre DECIMAL(19,4) NOT NULL DEFAULT 0, octubre DECIMAL(19,4) NOT NULL DEFAULT 0,
    noviembre DECIMAL(19,4) NOT NULL DEFAULT 0, diciembre DECIMAL(19,4) NOT NULL DEFAULT 0,
    PRIMARY KEY (codigoSucursal, periodo)
);

-- Catálogo de servicios electrónicos (recargas de tiempo aire, pago de servicios, remesas) que
-- manda el servicio de actualización; status A activo. proveedor: quien da el servicio.
CREATE TABLE IF NOT EXISTS catServiciosElectronicosCat (
    codigoServicioElectronico INT NOT NULL PRIMARY KEY,
    SKU VARCHAR(13) NOT NULL DEFAULT '',
    descripcion VARCHAR(50) NOT NULL DEFAULT '',
    tipoServicioTAE TINYINT(1) NOT NULL DEFAULT 0,
    telefonica TINYINT UNSIGNED NOT NULL DEFAULT 0,
    proveedor TINYINT UNSIGNED NOT NULL DEFAULT 0,
    importe DECIMAL(19,4) NOT NULL DEFAULT 0,
    tasaIVA DECIMAL(10,4) NOT NULL DEFAULT 0,
    cobrarComision TINYINT(1) NOT NULL DEFAULT 0,
    importeComision DECIMAL(19,4) NOT NULL DEFAULT 0,
    tasaIVAComision DECIMAL(10,4) NOT NULL DEFAULT 0,
    longitudReferencia TINYINT UNSIGNED NOT NULL DEFAULT 0,
    caracteresPermitidosReferencia VARCHAR(100) NOT NULL DEFAULT '',
    status VARCHAR(1) NOT NULL DEFAULT 'A',
    proveedorServicio INT NOT NULL DEFAULT 0
);

-- Telefónicas de las recargas y la dirección de su servidor (LDI)
CREATE TABLE IF NOT EXISTS catTelefonicasCat (
    codigoTelefonica INT NOT NULL PRIMARY KEY,
    telefonica VARCHAR(50) NOT NULL DEFAULT '',
    direccionIP VARCHAR(15) NOT NULL DEFAULT '',
    numeroPuerto INT NOT NULL DEFAULT 0
);

-- Publicidad: la imagen y su nombre ("nombre|segundos|fecha de vigencia"); mensajes del banner.
-- ClaseBase arma los parámetros de sus procedimientos con estas columnas.
CREATE TABLE IF NOT EXISTS cnfFotosPublicidad (
    nombreFoto VARCHAR(50) NOT NULL PRIMARY KEY,
    foto LONGBLOB NULL
);
CREATE TABLE IF NOT EXISTS cnfMensajesBanner (
    mensajeBanner VARCHAR(500) NOT NULL
);

DELIMITER //

-- ----------------------------------------------------------------------------- Gastos
-- Opcion 1: el catálogo
CREATE OR REPLACE PROCEDURE upCCatalagoGastos(IN `@idGasto` INT, IN `@descripcionGasto` VARCHAR(100), IN `@opcion` TINYINT)
BEGIN
    SELECT idGasto, descripcionGasto, 0 AS Modificar FROM cnfCatalagoGastosCat
     WHERE `@opcion` = 1 OR idGasto = `@idGasto`
     ORDER BY idGasto;
END //

CREATE OR REPLACE PROCEDURE upICatalagoGastos(IN `@idGasto` INT, IN `@descripcionGasto` VARCHAR(50))
BEGIN
    IF EXISTS (SELECT 1 FROM cnfCatalagoGastosCat WHERE idGasto = `@idGasto` OR descripcionGasto = `@descripcionGasto`) THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'El gasto ya existe';
    END IF;
    INSERT INTO cnfCatalagoGastosCat (idGasto, descripcionGasto) VALUES (`@idGasto`, `@descripcionGasto`);
END //

CREATE OR REPLACE PROCEDURE upMCatalagoGastos(IN `@idGasto` INT, IN `@descripcionGasto` VARCHAR(50))
BEGIN
    UPDATE cnfCatalagoGastosCat SET descripcionGasto = `@descripcionGasto` WHERE idGasto = `@idGasto`;
END //

-- Cada gasto del catálogo con su monto en la sucursal, año y mes (0 si no tiene)
CREATE OR REPLACE PROCEDURE upCConfiguracionGastos(IN `@codigoSucursal` INT, IN `@periodo` VARCHAR(100), IN `@mesPeriodo` INT,
                                                   IN `@opcion` TINYINT)
BEGIN
    SELECT CAST(`@codigoSucursal` AS CHAR) AS codigoSucursal, `@periodo` AS periodo, CAST(`@mesPeriodo` AS CHAR) AS mesPeriodo,
           CAST(g.idGasto AS CHAR) AS idGasto, g.descripcionGasto, CAST(IFNULL(c.monto, 0) AS DOUBLE) AS monto
      FROM cnfCatalagoGastosCat g
      LEFT JOIN cnfConfiguracionGastosCnf c ON c.idGasto = g.idGasto AND c.codigoSucursal = `@codigoSucursal`
                                           AND c.periodo = `@periodo` AND c.mesPeriodo = `@mesPeriodo`
     ORDER BY g.idGasto;
END //

CREATE OR REPLACE PROCEDURE upIConfiguracionGastos(IN `@codigoSucursal` INT, IN `@periodo` VARCHAR(4), IN `@mesPeriodo` INT,
                                                   IN `@idGasto` INT, IN `@monto` DECIMAL(19,4))
BEGIN
    INSERT INTO cnfConfiguracionGastosCnf (codigoSucursal, periodo, mesPeriodo, idGasto, monto)
    VALUES (`@codigoSucursal`, `@periodo`, `@mesPeriodo`, `@idGasto`, `@monto`);
END //

-- El monto de un gasto que la pantalla muestra en 0 aún no está guardado: el cambio lo crea
CREATE OR REPLACE PROCEDURE upMConfiguracionGastos(IN `@codigoSucursal` INT, IN `@periodo` VARCHAR(4), IN `@mesPeriodo` INT,
                                                   IN `@idGasto` INT, IN `@monto` DECIMAL(19,4))
BEGIN
    INSERT INTO cnfConfiguracionGastosCnf (codigoSucursal, periodo, mesPeriodo, idGasto, monto)
    VALUES (`@codigoSucursal`, `@periodo`, `@mesPeriodo`, `@idGasto`, `@monto`)
    ON DUPLICATE KEY UPDATE monto = VALUES(monto);
END //

-- ----------------------------------------------------------------------------- Layouts de proveedores
-- Opcion 1: los ocho layouts del proveedor en la sucursal; cada campo va con su nombre y en datosN,
-- en el orden en que lo lee la pantalla
CREATE OR REPLACE PROCEDURE upCLayOutsProveedores(IN `@codigoSucursal` INT, IN `@codigoProveedor` INT, IN `@Opcion` INT)
BEGIN
    SELECT codigoSucursal, codigoProveedor, codigoZonaProveedor, codigoPrincipalProveedor, codigoAlternoProveedor,
           codigoGrupoProveedor
      FROM cnfLayOutsProveedoresCnf WHERE codigoSucursal = `@codigoSucursal` AND codigoProveedor = `@codigoProveedor`;
    SELECT codigoProveedor, rutaArchivo, directorioFTP, usuarioFTP, passwordFTP, codigoRelacionado,
           codigoRelacionado AS datos1, descripcionProducto, descripcionProducto AS datos2, precioPublico, precioPublico AS datos3
      FROM cnfLayOutCambioPreciosCnf WHERE codigoProveedor = `@codigoProveedor`;
    SELECT codigoProveedor, rutaArchivo, directorioFTP, usuarioFTP, passwordFTP, codigoRelacionado,
           codigoRelacionado AS datos1, descripcionProducto, descripcionProducto AS datos2, precioFarmacia,
           precioFarmacia AS datos3, descuentoFinanciero, descuentoFinanciero AS datos4, antibiotico, antibiotico AS datos5
      FROM cnfLayOutPreciosPedidosCnf WHERE codigoProveedor = `@codigoProveedor`;
    SELECT codigoProveedor, rutaArchivo, directorioFTP, usuarioFTP, passwordFTP, diasVigenciaOfertas, zonaProveedor,
           zonaProveedor AS datos1, codigoRelacionado, codigoRelacionado AS datos2, descripcionProducto,
           descripcionProducto AS datos3, precioFarmacia, precioFarmacia AS datos4, descuentoOferta, descuentoOferta AS datos5,
           piezasConCargo, piezasConCargo AS datos6, piezasSinCargo, piezasSinCargo AS datos7, descuentoFinanciero,
           descuentoFinanciero AS datos8, antibiotico, antibiotico AS datos9
      FROM cnfLayOutPreciosOfertasCnf WHERE codigoProveedor = `@codigoProveedor`;
    SELECT codigoProveedor, rutaArchivo, directorioFTP, usuarioFTP, passwordFTP, factura AS numeroFactura, factura AS datos1,
           sucursal AS cliente, sucursal AS datos2, fechaFactura, fechaFactura AS datos3, codigoRelacionado,
           codigoRelacionado AS datos4, precioFarmacia, precioFarmacia AS datos5, piezasConCargo, piezasConCargo AS datos6,
           piezasSinCargo, piezasSinCargo AS datos7, tasaIVA, tasaIVA AS datos8, descuentoOferta, descuentoOferta AS datos9,
           descuentoFinanciero, descuentoFinanciero AS datos10, folioPedido, folioPedido AS datos11
      FROM cnfLayOutFacturasCnf WHERE codigoProveedor = `@codigoProveedor`;
    SELECT codigoProveedor, rutaArchivo, directorioFTP, usuarioFTP, passwordFTP, codigoRelacionado,
           codigoRelacionado AS datos1, descripcionProducto, descripcionProducto AS datos2, aplicaIVA, aplicaIVA AS datos3,
           precioFarmacia, precioFarmacia AS datos4, precioPublico, precioPublico AS datos5, seguimiento,
           seguimiento AS datos6, caducidad, caducidad AS datos7
      FROM cnfLayOutCatalogoCnf WHERE codigoProveedor = `@codigoProveedor`;
    SELECT codigoProveedor, rutaArchivo, directorioFTP, usuarioFTP, passwordFTP, codigoRelacionado,
           codigoRelacionado AS datos1, porcentajeBonificacion, porcentajeBonificacion AS datos2, grupo, grupo AS datos3,
           codigoPrincipal, codigoPrincipal AS datos4
      FROM cnfLayOutBonificacionNCCnf WHERE codigoProveedor = `@codigoProveedor`;
    SELECT codigoProveedor, rutaArchivo, directorioFTP, usuarioFTP, passwordFTP, nodo
      FROM cnfLayOutPedidosCnf WHERE codigoProveedor = `@codigoProveedor`;
END //

-- Cada alta de layout reemplaza el que tenía el proveedor (opcion 1)
CREATE OR REPLACE PROCEDURE upILayOutsProveedores(IN `@codigoSucursal` INT, IN `@codigoProveedor` INT,
                                                  IN `@codigoZonaProveedor` VARCHAR(10), IN `@codigoPrincipalProveedor` VARCHAR(10),
                                                  IN `@codigoAlternoProveedor` VARCHAR(10), IN `@codigoGrupoProveedor` VARCHAR(10),
                                                  IN `@opcion` SMALLINT)
BEGIN
    REPLACE INTO cnfLayOutsProveedoresCnf (codigoSucursal, codigoProveedor, codigoZonaProveedor, codigoPrincipalProveedor,
                                           codigoAlternoProveedor, codigoGrupoProveedor)
    VALUES (`@codigoSucursal`, `@codigoProveedor`, IFNULL(`@codigoZonaProveedor`, ''), IFNULL(`@codigoPrincipalProveedor`, ''),
            IFNULL(`@codigoAlternoProveedor`, ''), IFNULL(`@codigoGrupoProveedor`, ''));
END //

CREATE OR REPLACE PROCEDURE upILayOutsProveedoresCambioPrecios(IN `@codigoProveedor` INT, IN `@rutaArchivo` VARCHAR(150),
    IN `@directorioFTP` VARCHAR(100), IN `@usuarioFTP` VARCHAR(30), IN `@passwordFTP` VARCHAR(30),
    IN `@codigoRelacionado` VARCHAR(7), IN `@descripcionProducto` VARCHAR(7), IN `@precioPublico` VARCHAR(7),
    IN `@precioFarmacia` VARCHAR(7), IN `@opcion` INT)
BEGIN
    REPLACE INTO cnfLayOutCambioPreciosCnf (codigoProveedor, rutaArchivo, directorioFTP, usuarioFTP, passwordFTP,
                                            codigoRelacionado, descripcionProducto, precioPublico)
    VALUES (`@codigoProveedor`, IFNULL(`@rutaArchivo`, ''), IFNULL(`@directorioFTP`, ''), IFNULL(`@usuarioFTP`, ''),
            IFNULL(`@passwordFTP`, ''), IFNULL(`@codigoRelacionado`, ''), IFNULL(`@descripcionProducto`, ''),
            IFNULL(`@precioPublico`, ''));
END //

CREATE OR REPLACE PROCEDURE upILayOutsProveedoresPreciosPedidos(IN `@codigoProveedor` INT, IN `@rutaArchivo` VARCHAR(150),
    IN `@directorioFTP` VARCHAR(100), IN `@usuarioFTP` VARCHAR(30), IN `@passwordFTP` VARCHAR(30),
    IN `@codigoRelacionado` VARCHAR(7), IN `@descripcionProducto` VARCHAR(7), IN `@precioFarmacia` VARCHAR(7),
    IN `@descuentoFinanciero` VARCHAR(7), IN `@antibiotico` VARCHAR(7), IN `@opcion` INT)
BEGIN
    REPLACE INTO cnfLayOutPreciosPedidosCnf (codigoProveedor, rutaArchivo, directorioFTP, usuarioFTP, passwordFTP,
                                             codigoRelacionado, descripcionProducto, precioFarmacia, descuentoFinanciero, antibiotico)
    VALUES (`@codigoProveedor`, IFNULL(`@rutaArchivo`, ''), IFNULL(`@directorioFTP`, ''), IFNULL(`@usuarioFTP`, ''),
            IFNULL(`@passwordFTP`, ''), IFNULL(`@codigoRelacionado`, ''), IFNULL(`@descripcionProducto`, ''),
            IFNULL(`@precioFarmacia`, ''), IFNULL(`@descuentoFinanciero`, ''), IFNULL(`@antibiotico`, ''));
END //

CREATE OR REPLACE PROCEDURE upILayOutsProveedoresPreciosOfertas(IN `@codigoProveedor` INT, IN `@rutaArchivo` VARCHAR(150),
    IN `@directorioFTP` VARCHAR(100), IN `@usuarioFTP` VARCHAR(30), IN `@passwordFTP` VARCHAR(30),
    IN `@diasVigenciaOfertas` INT, IN `@zonaProveedor` VARCHAR(7), IN `@codigoRelacionado` VARCHAR(7),
    IN `@descripcionProducto` VARCHAR(7), IN `@precioFarmacia` VARCHAR(7), IN `@descuentoOferta` VARCHAR(7),
    IN `@piezasConCargo` VARCHAR(7), IN `@piezasSinCargo` VARCHAR(7), IN `@descuentoFinanciero` VARCHAR(7),
    IN `@antibiotico` VARCHAR(7), IN `@opcion` INT)
BEGIN
    REPLACE INTO cnfLayOutPreciosOfertasCnf (codigoProveedor, rutaArchivo, directorioFTP, usuarioFTP, passwordFTP,
        diasVigenciaOfertas, zonaProveedor, codigoRelacionado, descripcionProducto, precioFarmacia, descuentoOferta,
        piezasConCargo, piezasSinCargo, descuentoFinanciero, antibiotico)
    VALUES (`@codigoProveedor`, IFNULL(`@rutaArchivo`, ''), IFNULL(`@directorioFTP`, ''), IFNULL(`@usuarioFTP`, ''),
            IFNULL(`@passwordFTP`, ''), IFNULL(`@diasVigenciaOfertas`, 0), IFNULL(`@zonaProveedor`, ''),
            IFNULL(`@codigoRelacionado`, ''), IFNULL(`@descripcionProducto`, ''), IFNULL(`@precioFarmacia`, ''),
            IFNULL(`@descuentoOferta`, ''), IFNULL(`@piezasConCargo`, ''), IFNULL(`@piezasSinCargo`, ''),
            IFNULL(`@descuentoFinanciero`, ''), IFNULL(`@antibiotico`, ''));
END //

CREATE OR REPLACE PROCEDURE upILayOutsProveedoresFacturas(IN `@codigoProveedor` INT, IN `@rutaArchivo` VARCHAR(150),
    IN `@directorioFTP` VARCHAR(100), IN `@usuarioFTP` VARCHAR(30), IN `@passwordFTP` VARCHAR(30),
    IN `@factura` VARCHAR(7), IN `@sucursal` VARCHAR(7), IN `@fechaFactura` VARCHAR(7), IN `@codigoRelacionado` VARCHAR(7),
    IN `@precioFarmacia` VARCHAR(7), IN `@piezasConCargo` VARCHAR(7), IN `@piezasSinCargo` VARCHAR(7), IN `@tasaIVA` VARCHAR(7),
    IN `@descuentoOferta` VARCHAR(7), IN `@descuentoFinanciero` VARCHAR(7), IN `@folioPedido` VARCHAR(7), IN `@opcion` INT)
BEGIN
    REPLACE INTO cnfLayOutFacturasCnf (codigoProveedor, rutaArchivo, directorioFTP, usuarioFTP, passwordFTP, factura, sucursal,
        fechaFactura, codigoRelacionado, precioFarmacia, piezasConCargo, piezasSinCargo, tasaIVA, descuentoOferta,
        descuentoFinanciero, folioPedido)
    VALUES (`@codigoProveedor`, IFNULL(`@rutaArchivo`, ''), IFNULL(`@directorioFTP`, ''), IFNULL(`@usuarioFTP`, ''),
            IFNULL(`@passwordFTP`, ''), IFNULL(`@factura`, ''), IFNULL(`@sucursal`, ''), IFNULL(`@fechaFactura`, ''),
            IFNULL(`@codigoRelacionado`, ''), IFNULL(`@precioFarmacia`, ''), IFNULL(`@piezasConCargo`, ''),
            IFNULL(`@piezasSinCargo`, ''), IFNULL(`@tasaIVA`, ''), IFNULL(`@descuentoOferta`, ''),
            IFNULL(`@descuentoFinanciero`, ''), IFNULL(`@folioPedido`, ''));
END //

CREATE OR REPLACE PROCEDURE upILayOutsProveedoresCatalogo(IN `@codigoProveedor` INT, IN `@rutaArchivo` VARCHAR(150),
    IN `@directorioFTP` VARCHAR(100), IN `@usuarioFTP` VARCHAR(30), IN `@passwordFTP` VARCHAR(30),
    IN `@codigoRelacionado` VARCHAR(7), IN `@descripcionProducto` VARCHAR(7), IN `@aplicaIVA` VARCHAR(7),
    IN `@precioFarmacia` VARCHAR(7), IN `@precioPublico` VARCHAR(7), IN `@seguimiento` VARCHAR(7), IN `@caducidad` VARCHAR(7),
    IN `@opcion` INT)
BEGIN
    REPLACE INTO cnfLayOutCatalogoCnf (codigoProveedor, rutaArchivo, directorioFTP, usuarioFTP, passwordFTP, codigoRelacionado,
        descripcionProducto, aplicaIVA, precioFarmacia, precioPublico, seguimiento, caducidad)
    VALUES (`@codigoProveedor`, IFNULL(`@rutaArchivo`, ''), IFNULL(`@directorioFTP`, ''), IFNULL(`@usuarioFTP`, ''),
            IFNULL(`@passwordFTP`, ''), IFNULL(`@codigoRelacionado`, ''), IFNULL(`@descripcionProducto`, ''),
            IFNULL(`@aplicaIVA`, ''), IFNULL(`@precioFarmacia`, ''), IFNULL(`@precioPublico`, ''), IFNULL(`@seguimiento`, ''),
            IFNULL(`@caducidad`, ''));
END //

CREATE OR REPLACE PROCEDURE upILayOutsProveedoresBonificacionNC(IN `@codigoProveedor` INT, IN `@rutaArchivo` VARCHAR(150),
    IN `@directorioFTP` VARCHAR(100), IN `@usuarioFTP` VARCHAR(30), IN `@passwordFTP` VARCHAR(30),
    IN `@codigoRelacionado` VARCHAR(7), IN `@porcentajeBonificacion` VARCHAR(7), IN `@grupo` VARCHAR(7),
    IN `@codigoPrincipal` VARCHAR(7), IN `@opcion` INT)
BEGIN
    REPLACE INTO cnfLayOutBonificacionNCCnf (codigoProveedor, rutaArchivo, directorioFTP, usuarioFTP, passwordFTP,
                                             codigoRelacionado, porcentajeBonificacion, grupo, codigoPrincipal)
    VALUES (`@codigoProveedor`, IFNULL(`@rutaArchivo`, ''), IFNULL(`@directorioFTP`, ''), IFNULL(`@usuarioFTP`, ''),
            IFNULL(`@passwordFTP`, ''), IFNULL(`@codigoRelacionado`, ''), IFNULL(`@porcentajeBonificacion`, ''),
            IFNULL(`@grupo`, ''), IFNULL(`@codigoPrincipal`, ''));
END //

CREATE OR REPLACE PROCEDURE upILayOutsProveedoresPedidos(IN `@codigoProveedor` INT, IN `@rutaArchivo` VARCHAR(150),
    IN `@directorioFTP` VARCHAR(100), IN `@usuarioFTP` VARCHAR(30), IN `@passwordFTP` VARCHAR(30), IN `@nodo` VARCHAR(50),
    IN `@opcion` INT)
BEGIN
    REPLACE INTO cnfLayOutPedidosCnf (codigoProveedor, rutaArchivo, directorioFTP, usuarioFTP, passwordFTP, nodo)
    VALUES (`@codigoProveedor`, IFNULL(`@rutaArchivo`, ''), IFNULL(`@directorioFTP`, ''), IFNULL(`@usuarioFTP`, ''),
            IFNULL(`@passwordFTP`, ''), IFNULL(`@nodo`, ''));
END //

-- ----------------------------------------------------------------------------- Programas de beneficios
-- Opcion 1: el programa; 2: todos para elegir en la configuración; 3: los activos (lealtad en la venta)
CREATE OR REPLACE PROCEDURE upCProgramasBeneficios(IN `@codigoPrograma` INT, IN `@opcion` TINYINT)
BEGIN
    IF `@opcion` = 1 THEN
        SELECT codigoProgramaBeneficios, descripcionProgramaBeneficios, estatus, usuario, password, codigoCadena,
               codigoSucursal, webService
          FROM cnfProgramasBeneficiosCnf WHERE codigoProgramaBeneficios = `@codigoPrograma`;
    ELSE
        SELECT codigoProgramaBeneficios, descripcionProgramaBeneficios FROM cnfProgramasBeneficiosCnf
         WHERE `@opcion` = 2 OR estatus <> 0
         ORDER BY codigoProgramaBeneficios;
    END IF;
END //

-- Opcion 1: los datos de acceso del programa y si está activo
CREATE OR REPLACE PROCEDURE upMProgramasBeneficios(IN `@codigoProgramaBeneficios` INT, IN `@descripcionProgramaBeneficios` VARCHAR(30),
                                                   IN `@estatus` TINYINT, IN `@usuario` VARCHAR(30), IN `@password` VARCHAR(30),
                                                   IN `@codigoCadena` VARCHAR(30), IN `@codigoSucursal` VARCHAR(30),
                                                   IN `@webService` VARCHAR(500), IN `@opcion` SMALLINT)
BEGIN
    UPDATE cnfProgramasBeneficiosCnf
       SET estatus = IF(`@estatus`, 1, 0), usuario = IFNULL(`@usuario`, ''), password = IFNULL(`@password`, ''),
           codigoCadena = IFNULL(`@codigoCadena`, ''), codigoSucursal = IFNULL(`@codigoSucursal`, ''),
           webService = IFNULL(`@webService`, '')
     WHERE codigoProgramaBeneficios = `@codigoProgramaBeneficios`;
END //

-- ----------------------------------------------------------------------------- Ritmo de ventas
CREATE OR REPLACE PROCEDURE upCRitmoDeVentas(IN `@codigoSucursal` INT, IN `@periodo` VARCHAR(4), IN `@opcion` INT)
BEGIN
    SELECT codigoSucursal, periodo, enero, febrero, marzo, abril, mayo, junio, julio, agosto, septiembre, octubre, noviembre,
           diciembre
      FROM cnfRitmoDeVentasCnf WHERE codigoSucursal = `@codigoSucursal` AND periodo = `@periodo`;
END //

-- El año ya capturado se reemplaza
CREATE OR REPLACE PROCEDURE upIRitmoDeVentas(IN `@codigoSucursal` INT, IN `@periodo` VARCHAR(4), IN `@enero` DECIMAL(19,4),
    IN `@febrero` DECIMAL(19,4), IN `@marzo` DECIMAL(19,4), IN `@abril` DECIMAL(19,4), IN `@mayo` DECIMAL(19,4),
    IN `@junio` DECIMAL(19,4), IN `@julio` DECIMAL(19,4), IN `@agosto` DECIMAL(19,4), IN `@septiembre` DECIMAL(19,4),
    IN `@octubre` DECIMAL(19,4), IN `@noviembre` DECIMAL(19,4), IN `@diciembre` DECIMAL(19,4), IN `@opcion` SMALLINT)
BEGIN
    REPLACE INTO cnfRitmoDeVentasCnf (codigoSucursal, periodo, enero, febrero, marzo, abril, mayo, junio, julio, agosto,
                                      septiembre, octubre, noviembre, diciembre)
    VALUES (`@codigoSucursal`, `@periodo`, `@enero`, `@febrero`, `@marzo`, `@abril`, `@mayo`, `@junio`, `@julio`, `@agosto`,
            `@septiembre`, `@octubre`, `@noviembre`, `@diciembre`);
END //

-- ----------------------------------------------------------------------------- Servicios electrónicos
-- Opcion 1: telefónicas con recargas activas del proveedor; 12: las de 3V Digital y ServyTAE (4 y 5);
-- 2: recargas activas del proveedor (de una telefónica, o de todas con telefónica 0); 10: las remesas
-- de Prepago Integral (proveedor 3, el de ProveedorPagoServicios, sin tiempo aire);
-- 3, 7, 11: pago de servicios de Pagatodo (1), LDI (2) y Datalogic (4); 4: un servicio;
-- 5 y 6: los servicios de Pagatodo y de LDI para activarlos en la configuración; 8: el catálogo
-- completo (servicio de actualización); 9: las telefónicas del catálogo con servicios del proveedor y su
-- servidor (LDI)
CREATE OR REPLACE PROCEDURE upCServiciosElectronicos(IN `@codigoServicioElectronico` INT, IN `@telefonica` INT,
                                                     IN `@proveedor` INT, IN `@opcion` TINYINT)
BEGIN
    CASE
    WHEN `@opcion` = 9 THEN
        -- la dirección sale de su columna para que la rejilla la deje cambiar; el puerto lo abre el código
        SELECT t.codigoTelefonica, t.telefonica, t.direccionIP, t.numeroPuerto + 0 AS numeroPuerto
          FROM catTelefonicasCat t
         WHERE EXISTS (SELECT 1 FROM catServiciosElectronicosCat s
                        WHERE s.telefonica = t.codigoTelefonica AND s.status = 'A' AND s.proveedor = `@proveedor`)
         ORDER BY t.codigoTelefonica;
    WHEN `@opcion` IN (1, 12) THEN
        SELECT DISTINCT s.telefonica AS codigoTelefonica, IFNULL(t.telefonica, CAST(s.telefonica AS CHAR)) AS Telefonica,
               IFNULL(t.telefonica, CAST(s.telefonica AS CHAR)) AS telefonica, IFNULL(t.direccionIP, '') AS direccionIP,
               IFNULL(t.numeroPuerto, 0) AS numeroPuerto
          FROM catServiciosElectronicosCat s
          LEFT JOIN catTelefonicasCat t ON t.codigoTelefonica = s.telefonica
         WHERE s.status = 'A' AND s.telefonica > 0
           AND ((`@opcion` = 12 AND s.proveedor IN (4, 5)) OR (`@opcion` <> 12 AND s.proveedor = `@proveedor`))
         ORDER BY s.telefonica;
    WHEN `@opcion` IN (2, 10) THEN
        SELECT codigoServicioElectronico, SKU, descripcion, telefonica, proveedor, importe, tasaIVA, cobrarComision,
               importeComision, tasaIVAComision, CAST(longitudReferencia AS CHAR) AS longitudReferencia
          FROM catServiciosElectronicosCat
         WHERE status = 'A' AND (IFNULL(`@telefonica`, 0) = 0 OR telefonica = `@telefonica`)
           AND IF(`@opcion` = 10, tipoServicioTAE = 0 AND proveedor = 3, proveedor = `@proveedor`)
         ORDER BY importe, codigoServicioElectronico;
    WHEN `@opcion` IN (3, 7, 11) THEN
        -- en los pagos de LDI (7) la pantalla lee en proveedor el servicio de LDI con que se cobra
        SELECT codigoServicioElectronico, SKU, descripcion, IF(`@opcion` = 7, proveedorServicio, proveedor) AS proveedor, cobrarComision, CAST(importeComision AS DOUBLE) AS importeComision,
               CAST(tasaIVAComision AS DOUBLE) AS tasaIVAComision, CAST(longitudReferencia AS CHAR) AS longitudReferencia
          FROM catServiciosElectronicosCat
         WHERE status = 'A' AND tipoServicioTAE = 0
           AND proveedor = CASE `@opcion` WHEN 3 THEN 1 WHEN 7 THEN 2 ELSE 4 END
         ORDER BY descripcion;
    WHEN `@opcion` IN (5, 6) THEN
        SELECT codigoServicioElectronico, descripcion, proveedor, status = 'A' AS status, proveedorServicio
          FROM catServiciosElectronicosCat
         WHERE proveedor = IF(`@opcion` = 5, 1, 2)
         ORDER BY codigoServicioElectronico;
    ELSE
        SELECT codigoServicioElectronico, SKU, descripcion, tipoServicioTAE, telefonica, proveedor, importe, tasaIVA,
               cobrarComision, importeComision, tasaIVAComision, longitudReferencia, caracteresPermitidosReferencia, status,
               proveedorServicio
          FROM catServiciosElectronicosCat
         WHERE `@opcion` <> 4 OR codigoServicioElectronico = `@codigoServicioElectronico`
         ORDER BY codigoServicioElectronico;
    END CASE;
END //

-- Opcion 1: alta (sin clave toma la siguiente); 2: cambio del servicio; 3: el servidor de la
-- telefónica (dirección y puerto, LDI)
CREATE OR REPLACE PROCEDURE upICatServiciosElectronicos(IN `@codigoServicioElectronico` INT, IN `@SKU` VARCHAR(13),
    IN `@descripcion` VARCHAR(50), IN `@tipoServicioTAE` TINYINT, IN `@telefonica` TINYINT UNSIGNED,
    IN `@proveedor` TINYINT UNSIGNED, IN `@importe` DECIMAL(19,4), IN `@tasaIVA` DECIMAL(10,4), IN `@cobrarComision` TINYINT,
    IN `@importeComision` DECIMAL(19,4), IN `@tasaIVAComision` DECIMAL(10,4), IN `@longitudReferencia` TINYINT UNSIGNED,
    IN `@caracteresPermitidosReferencia` VARCHAR(100), IN `@status` VARCHAR(1), IN `@proveedorServicio` INT,
    IN `@direccionIP` VARCHAR(15), IN `@numeroPuerto` INT, IN `@opcion` INT)
BEGIN
    DECLARE vCodigo INT;
    IF `@opcion` = 3 THEN
        INSERT INTO catTelefonicasCat (codigoTelefonica, direccionIP, numeroPuerto)
        VALUES (`@telefonica`, IFNULL(`@direccionIP`, ''), IFNULL(`@numeroPuerto`, 0))
        ON DUPLICATE KEY UPDATE direccionIP = VALUES(direccionIP), numeroPuerto = VALUES(numeroPuerto);
    ELSE
        SET vCodigo = IF(IFNULL(`@codigoServicioElectronico`, 0) > 0, `@codigoServicioElectronico`,
                         (SELECT IFNULL(MAX(codigoServicioElectronico), 0) + 1 FROM catServiciosElectronicosCat));
        IF `@opcion` = 1 AND EXISTS (SELECT 1 FROM catServiciosElectronicosCat WHERE codigoServicioElectronico = vCodigo) THEN
            SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'El servicio electrónico ya existe';
        END IF;
        REPLACE INTO catServiciosElectronicosCat (codigoServicioElectronico, SKU, descripcion, tipoServicioTAE, telefonica,
            proveedor, importe, tasaIVA, cobrarComision, importeComision, tasaIVAComision, longitudReferencia,
            caracteresPermitidosReferencia, status, proveedorServicio)
        VALUES (vCodigo, `@SKU`, `@descripcion`, `@tipoServicioTAE`, `@telefonica`, `@proveedor`, `@importe`, `@tasaIVA`,
                `@cobrarComision`, `@importeComision`, `@tasaIVAComision`, `@longitudReferencia`,
                IFNULL(`@caracteresPermitidosReferencia`, ''), IFNULL(`@status`, 'A'), IFNULL(`@proveedorServicio`, 0));
    END IF;
END //

-- Activar o desactivar un servicio en la configuración
CREATE OR REPLACE PROCEDURE upMcatServiciosElectronicos(IN `@codigoServicioElectronico` INT, IN `@proveedor` INT,
                                                        IN `@proveedorServicio` INT, IN `@estatus` TINYINT)
BEGIN
    UPDATE catServiciosElectronicosCat
       SET status = IF(`@estatus`, 'A', 'I'), proveedorServicio = IFNULL(`@proveedorServicio`, proveedorServicio)
     WHERE codigoServicioElectronico = `@codigoServicioElectronico`;
END //

-- ----------------------------------------------------------------------------- Publicidad
-- Opcion 3: los nombres de las imágenes; 2: la imagen de un nombre
CREATE OR REPLACE PROCEDURE upCFotosPublicidad(IN `@nombreFoto` VARCHAR(50), IN `@foto` LONGBLOB, IN `@opcion` TINYINT)
BEGIN
    IF `@opcion` = 3 THEN
        SELECT nombreFoto FROM cnfFotosPublicidad ORDER BY nombreFoto;
    ELSE
        SELECT nombreFoto, foto FROM cnfFotosPublicidad WHERE nombreFoto = `@nombreFoto`;
    END IF;
END //

CREATE OR REPLACE PROCEDURE upCMensajesBanner()
BEGIN
    SELECT mensajeBanner FROM cnfMensajesBanner;
END //

DELIMITER ;
