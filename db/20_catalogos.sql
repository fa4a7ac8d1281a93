-- Area 20, catalogos: productos (codigos de barras, mensajes, precios, codigos de proveedor),
-- departamentos, laboratorios, clientes (informacion de credito), proveedores y sus tipos.
-- Las columnas siguen las tablas tipadas de 008 (ProductosDS, ClientesDS, ProveedoresDS,
-- DepartamentosDS, LaboratoriosDS): ClaseBase arma los parametros de los procedimientos con las
-- columnas de la tabla, en su orden (upCConsultaTabla).
USE BDBelvoVio;

-- Productos (ProductosDT); codigoMensaje apunta a catProductosMensajesCat
CREATE TABLE IF NOT EXISTS catProductosCat (
    codigoProducto INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    descripcionProducto VARCHAR(100) NOT NULL,
    estatus CHAR(1) NOT NULL DEFAULT 'A',
    gravaIVA TINYINT(1) NOT NULL DEFAULT 0,
    codigoFamilia CHAR(4) NOT NULL DEFAULT '',
    codigoSubFamilia CHAR(4) NOT NULL DEFAULT '',
    codigoSsbFamilia CHAR(4) NOT NULL DEFAULT '',
    codigoSssFamilia CHAR(4) NOT NULL DEFAULT '',
    tipoProducto CHAR(1) NOT NULL DEFAULT '',
    codigoLaboratorio INT NULL,
    codigoClasificacionSSA CHAR(3) NOT NULL DEFAULT '',
    sinDescuento TINYINT(1) NOT NULL DEFAULT 0,
    sinDevolucion TINYINT(1) NOT NULL DEFAULT 0,
    descomponerPastillero TINYINT(1) NOT NULL DEFAULT 0,
    paquete TINYINT(1) NOT NULL DEFAULT 0,
    tiempoAire TINYINT(1) NOT NULL DEFAULT 0,
    tipoPrecio CHAR(1) NOT NULL DEFAULT 'C',
    precioFinalVenta DECIMAL(19,4) NOT NULL DEFAULT 0,
    precioPublicoVenta DECIMAL(19,4) NOT NULL DEFAULT 0,
    precioFarmaciaCompra DECIMAL(19,4) NOT NULL DEFAULT 0,
    ultimoCosto DECIMAL(19,4) NOT NULL DEFAULT 0,
    recalcularOptimo TINYINT(1) NOT NULL DEFAULT 0,
    codigoUbicacion SMALLINT NULL,
    codigoDepartamento INT NULL,
    precioEspecialVenta DECIMAL(19,4) NULL,
    seguimiento TINYINT NULL,
    codigoMensaje VARCHAR(8) NULL,
    caducidad TINYINT(1) NULL,
    KEY ixProductosDescripcion (descripcionProducto),
    KEY ixProductosDepartamento (codigoDepartamento)
);

-- Codigos relacionados (de barras) de cada producto (ProductosCodigosDT)
CREATE TABLE IF NOT EXISTS catProductosCodigosCat (
    codigoProducto INT NOT NULL,
    codigoRelacionado VARCHAR(13) NOT NULL,
    renglon SMALLINT NOT NULL DEFAULT 1,
    unidad SMALLINT NOT NULL DEFAULT 1,
    codigoPedido TINYINT(1) NOT NULL DEFAULT 0,
    PRIMARY KEY (codigoProducto, codigoRelacionado),
    KEY ixProductosCodigosRelacionado (codigoRelacionado)
);

-- Codigo con que cada proveedor conoce el producto (ProveedoresCodigosDT)
CREATE TABLE IF NOT EXISTS catProductosProveedoresCodigosCat (
    codigoProducto INT NOT NULL,
    codigoProveedor INT NOT NULL,
    codigoProductoProveedor VARCHAR(13) NOT NULL,
    PRIMARY KEY (codigoProducto, codigoProveedor)
);

-- Mensajes que la caja muestra al vender un producto (MensajesDT)
CREATE TABLE IF NOT EXISTS catProductosMensajesCat (
    codigoMensaje VARCHAR(8) NOT NULL PRIMARY KEY,
    mensaje VARCHAR(200) NOT NULL
);

-- Precios publicos nuevos que mandan los proveedores (archivo de cambio de precios); el cambio de
-- precios del catalogo los aplica y les pone fechaActualizacion (CambioPreciosDT)
CREATE TABLE IF NOT EXISTS catProductosCambioPrecios (
    codigoProducto INT NOT NULL,
    codigoProveedor INT NOT NULL DEFAULT 0,
    codigoRelacionado VARCHAR(13) NOT NULL DEFAULT '',
    precioPublicoNuevo DECIMAL(19,4) NOT NULL,
    fechaRegistro DATETIME NOT NULL,
    fechaActualizacion DATETIME NULL,
    KEY ixCambioPreciosProducto (codigoProducto)
);

-- Productos a integrar desde el archivo de un proveedor o el catalogo compartido; SqlBulkCopy la
-- llena por posicion con las columnas de ProductosIntegracionDT
CREATE TABLE IF NOT EXISTS catProductosIntegracionTemp (
    codigoRelacionado VARCHAR(13) NULL,
    descripcionProducto VARCHAR(100) NULL,
    aplicaIVA VARCHAR(10) NULL,
    precioFarmaciaCompra DECIMAL(19,4) NULL,
    precioPublicoVenta DECIMAL(19,4) NULL,
    descuento1 DECIMAL(19,4) NULL,
    precioFinalVenta DECIMAL(19,4) NULL,
    margenPrecioFinalVenta DECIMAL(19,4) NULL,
    descuento2 DECIMAL(19,4) NULL,
    precioEspecialVenta DECIMAL(19,4) NULL,
    margenPrecioEspecialVenta DECIMAL(19,4) NULL,
    tipoProducto VARCHAR(20) NULL,
    seguimiento VARCHAR(10) NULL,
    activo VARCHAR(10) NULL,
    descripcionDepartamento VARCHAR(50) NULL,
    claveMensaje VARCHAR(8) NULL,
    mensaje VARCHAR(200) NULL,
    caducidad VARCHAR(10) NULL,
    estatus VARCHAR(30) NULL
);

-- Departamentos (DepartamentosDT)
CREATE TABLE IF NOT EXISTS catDepartamentosCat (
    codigoDepartamento INT NOT NULL PRIMARY KEY,
    descripcionDepartamento VARCHAR(50) NOT NULL,
    diasInventario SMALLINT NOT NULL DEFAULT 0
);

-- Laboratorios (LaboratoriosDT)
CREATE TABLE IF NOT EXISTS catLaboratoriosCat (
    codigoLaboratorio INT NOT NULL PRIMARY KEY,
    descripcionLaboratorio VARCHAR(50) NOT NULL
);

-- Clientes (ClientesDT); el cliente 1 es el cliente general de la caja
CREATE TABLE IF NOT EXISTS catClientesCat (
    codigoCliente INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    nombreCliente VARCHAR(100) NOT NULL,
    aliasCliente VARCHAR(100) NOT NULL DEFAULT '',
    RFC VARCHAR(13) NOT NULL DEFAULT '',
    fechaAlta DATETIME NOT NULL,
    estatus CHAR(1) NOT NULL DEFAULT 'A',
    tipoCliente CHAR(1) NOT NULL DEFAULT '',
    direccion VARCHAR(80) NULL,
    colonia VARCHAR(40) NULL,
    codigoPostal VARCHAR(6) NULL,
    ciudad VARCHAR(40) NULL,
    municipioDelegacion VARCHAR(40) NULL,
    estado VARCHAR(40) NULL,
    telefono VARCHAR(40) NULL,
    observaciones VARCHAR(100) NULL,
    mensaje VARCHAR(100) NULL,
    tipoPrecio SMALLINT NULL,
    correoElectronico VARCHAR(60) NULL,
    codigoFormaPagoFacturaCredito INT NULL,
    KEY ixClientesNombre (nombreCliente),
    KEY ixClientesRFC (RFC)
);

-- Informacion de credito de cada cliente (ClientesInformacionCreditoDT); saldo y saldoAFavor los
-- mueven las ventas a credito y los pagos (area 40)
CREATE TABLE IF NOT EXISTS catClientesInformacionCredito (
    codigoCliente INT NOT NULL PRIMARY KEY,
    tipoPrecio CHAR(1) NOT NULL DEFAULT '',
    limiteCredito DECIMAL(19,4) NOT NULL DEFAULT 0,
    diasCredito SMALLINT NOT NULL DEFAULT 0,
    descuentoGeneral DECIMAL(10,4) NOT NULL DEFAULT 0,
    emitirContraVales TINYINT(1) NOT NULL DEFAULT 0,
    limitarCredito TINYINT(1) NOT NULL DEFAULT 0,
    suspendido TINYINT(1) NOT NULL DEFAULT 0,
    porcentajeCopago DECIMAL(10,4) NOT NULL DEFAULT 0,
    importeCopago DECIMAL(19,4) NOT NULL DEFAULT 0,
    saldo DECIMAL(19,4) NOT NULL DEFAULT 0,
    saldoAFavor DECIMAL(19,4) NOT NULL DEFAULT 0
);

-- Tipos de proveedor (TiposProveedorDT)
CREATE TABLE IF NOT EXISTS catTiposProveedorCat (
    codigoTipoProveedor SMALLINT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    descripcionTipoProveedor VARCHAR(50) NOT NULL
);

-- Proveedores (ProveedoresDT); saldo e importeNotasCredito los mueven compras, pagos y notas de
-- credito (area 30)
CREATE TABLE IF NOT EXISTS catProveedoresCat (
    codigoProveedor INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    nombreProveedor VARCHAR(100) NOT NULL,
    aliasProveedor VARCHAR(100) NOT NULL DEFAULT '',
    RFC VARCHAR(13) NOT NULL DEFAULT '',
    fechaAlta DATETIME NULL,
    estatus CHAR(1) NOT NULL DEFAULT 'A',
    tipoProveedor SMALLINT NOT NULL DEFAULT 0,
    direccion VARCHAR(80) NULL,
    colonia VARCHAR(40) NULL,
    codigoPostal VARCHAR(6) NULL,
    ciudad VARCHAR(40) NULL,
    municipioDelegacion VARCHAR(40) NULL,
    estado VARCHAR(40) NULL,
    telefono VARCHAR(40) NULL,
    observaciones VARCHAR(100) NULL,
    descuentoFinanciero DECIMAL(10,4) NULL,
    nivelSurtimiento DECIMAL(10,4) NULL,
    diasCredito SMALLINT NULL,
    saldo DECIMAL(19,4) NOT NULL DEFAULT 0,
    importeNotasCredito DECIMAL(19,4) NOT NULL DEFAULT 0,
    KEY ixProveedoresNombre (nombreProveedor)
);

DELIMITER //

-- ---------------------------------------------------------------------------------------------
-- Productos (008 Productos). ClaseBase manda una parametro por columna de catProductosCat.
-- ---------------------------------------------------------------------------------------------

-- opcion 1 y 4: un producto por codigo; 2: por descripcion (la pantalla revisa que no se repita)
CREATE OR REPLACE PROCEDURE upCProductos(IN `@codigoProducto` INT, IN `@descripcionProducto` VARCHAR(100), IN `@estatus` CHAR(1),
    IN `@gravaIVA` TINYINT(1), IN `@codigoFamilia` CHAR(4), IN `@codigoSubFamilia` CHAR(4), IN `@codigoSsbFamilia` CHAR(4),
    IN `@codigoSssFamilia` CHAR(4), IN `@tipoProducto` CHAR(1), IN `@codigoLaboratorio` INT, IN `@codigoClasificacionSSA` CHAR(3),
    IN `@sinDescuento` TINYINT(1), IN `@sinDevolucion` TINYINT(1), IN `@descomponerPastillero` TINYINT(1), IN `@paquete` TINYINT(1),
    IN `@tiempoAire` TINYINT(1), IN `@tipoPrecio` CHAR(1), IN `@precioFinalVenta` DECIMAL(19,4), IN `@precioPublicoVenta` DECIMAL(19,4),
    IN `@precioFarmaciaCompra` DECIMAL(19,4), IN `@ultimoCosto` DECIMAL(19,4), IN `@recalcularOptimo` TINYINT(1),
    IN `@codigoUbicacion` SMALLINT, IN `@codigoDepartamento` INT, IN `@precioEspecialVenta` DECIMAL(19,4), IN `@seguimiento` TINYINT,
    IN `@codigoMensaje` VARCHAR(8), IN `@caducidad` TINYINT(1), IN `@opcion` TINYINT)
BEGIN
    SELECT * FROM catProductosCat
     WHERE (`@opcion` IN (1, 4) AND codigoProducto = `@codigoProducto`)
        OR (`@opcion` = 2 AND descripcionProducto = TRIM(`@descripcionProducto`))
     ORDER BY codigoProducto;
END //

-- Alta; devuelve el codigo nuevo en @codigoProducto
CREATE OR REPLACE PROCEDURE upIProductos(INOUT `@codigoProducto` INT, IN `@descripcionProducto` VARCHAR(100), IN `@estatus` CHAR(1),
    IN `@gravaIVA` TINYINT(1), IN `@codigoFamilia` CHAR(4), IN `@codigoSubFamilia` CHAR(4), IN `@codigoSsbFamilia` CHAR(4),
    IN `@codigoSssFamilia` CHAR(4), IN `@tipoProducto` CHAR(1), IN `@codigoLaboratorio` INT, IN `@codigoClasificacionSSA` CHAR(3),
    IN `@sinDescuento` TINYINT(1), IN `@sinDevolucion` TINYINT(1), IN `@descomponerPastillero` TINYINT(1), IN `@paquete` TINYINT(1),
    IN `@tiempoAire` TINYINT(1), IN `@tipoPrecio` CHAR(1), IN `@precioFinalVenta` DECIMAL(19,4), IN `@precioPublicoVenta` DECIMAL(19,4),
    IN `@precioFarmaciaCompra` DECIMAL(19,4), IN `@ultimoCosto` DECIMAL(19,4), IN `@recalcularOptimo` TINYINT(1),
    IN `@codigoUbicacion` SMALLINT, IN `@codigoDepartamento` INT, IN `@precioEspecialVenta` DECIMAL(19,4), IN `@seguimiento` TINYINT,
    IN `@codigoMensaje` VARCHAR(8), IN `@caducidad` TINYINT(1))
BEGIN
    INSERT INTO catProductosCat (descripcionProducto, estatus, gravaIVA, codigoFamilia, codigoSubFamilia, codigoSsbFamilia,
                                 codigoSssFamilia, tipoProducto, codigoLaboratorio, codigoClasificacionSSA, sinDescuento,
                                 sinDevolucion, descomponerPastillero, paquete, tiempoAire, tipoPrecio, precioFinalVenta,
                                 precioPublicoVenta, precioFarmaciaCompra, ultimoCosto, recalcularOptimo, codigoUbicacion,
                                 codigoDepartamento, precioEspecialVenta, seguimiento, codigoMensaje, caducidad)
    VALUES (TRIM(`@descripcionProducto`), `@estatus`, IFNULL(`@gravaIVA`, 0), IFNULL(`@codigoFamilia`, ''),
            IFNULL(`@codigoSubFamilia`, ''), IFNULL(`@codigoSsbFamilia`, ''), IFNULL(`@codigoSssFamilia`, ''), `@tipoProducto`,
            NULLIF(`@codigoLaboratorio`, 0), IFNULL(`@codigoClasificacionSSA`, ''), IFNULL(`@sinDescuento`, 0),
            IFNULL(`@sinDevolucion`, 0), IFNULL(`@descomponerPastillero`, 0), IFNULL(`@paquete`, 0), IFNULL(`@tiempoAire`, 0),
            IFNULL(`@tipoPrecio`, 'C'), IFNULL(`@precioFinalVenta`, 0), IFNULL(`@precioPublicoVenta`, 0),
            IFNULL(`@precioFarmaciaCompra`, 0), IFNULL(`@ultimoCosto`, 0), IFNULL(`@recalcularOptimo`, 0), `@codigoUbicacion`,
            NULLIF(`@codigoDepartamento`, 0), `@precioEspecialVenta`, `@seguimiento`, IFNULL(`@codigoMensaje`, ''), `@caducidad`);
    SET `@codigoProducto` = LAST_INSERT_ID();
END //

-- opcion 1: cambia los datos del producto
CREATE OR REPLACE PROCEDURE upMProductos(IN `@codigoProducto` INT, IN `@descripcionProducto` VARCHAR(100), IN `@estatus` CHAR(1),
    IN `@gravaIVA` TINYINT(1), IN `@codigoFamilia` CHAR(4), IN `@codigoSubFamilia` CHAR(4), IN `@codigoSsbFamilia` CHAR(4),
    IN `@codigoSssFamilia` CHAR(4), IN `@tipoProducto` CHAR(1), IN `@codigoLaboratorio` INT, IN `@codigoClasificacionSSA` CHAR(3),
    IN `@sinDescuento` TINYINT(1), IN `@sinDevolucion` TINYINT(1), IN `@descomponerPastillero` TINYINT(1), IN `@paquete` TINYINT(1),
    IN `@tiempoAire` TINYINT(1), IN `@tipoPrecio` CHAR(1), IN `@precioFinalVenta` DECIMAL(19,4), IN `@precioPublicoVenta` DECIMAL(19,4),
    IN `@precioFarmaciaCompra` DECIMAL(19,4), IN `@ultimoCosto` DECIMAL(19,4), IN `@recalcularOptimo` TINYINT(1),
    IN `@codigoUbicacion` SMALLINT, IN `@codigoDepartamento` INT, IN `@precioEspecialVenta` DECIMAL(19,4), IN `@seguimiento` TINYINT,
    IN `@codigoMensaje` VARCHAR(8), IN `@caducidad` TINYINT(1), IN `@opcion` TINYINT)
BEGIN
    IF `@opcion` = 1 THEN
        UPDATE catProductosCat
           SET descripcionProducto = TRIM(`@descripcionProducto`), estatus = `@estatus`, gravaIVA = IFNULL(`@gravaIVA`, 0),
               codigoFamilia = IFNULL(`@codigoFamilia`, ''), codigoSubFamilia = IFNULL(`@codigoSubFamilia`, ''),
               codigoSsbFamilia = IFNULL(`@codigoSsbFamilia`, ''), codigoSssFamilia = IFNULL(`@codigoSssFamilia`, ''),
               tipoProducto = `@tipoProducto`, codigoLaboratorio = NULLIF(`@codigoLaboratorio`, 0),
               codigoClasificacionSSA = IFNULL(`@codigoClasificacionSSA`, ''), sinDescuento = IFNULL(`@sinDescuento`, 0),
               sinDevolucion = IFNULL(`@sinDevolucion`, 0), descomponerPastillero = IFNULL(`@descomponerPastillero`, 0),
               paquete = IFNULL(`@paquete`, 0), tiempoAire = IFNULL(`@tiempoAire`, 0), tipoPrecio = IFNULL(`@tipoPrecio`, 'C'),
               precioFinalVenta = IFNULL(`@precioFinalVenta`, 0), precioPublicoVenta = IFNULL(`@precioPublicoVenta`, 0),
               precioFarmaciaCompra = IFNULL(`@precioFarmaciaCompra`, 0), ultimoCosto = IFNULL(`@ultimoCosto`, 0),
               recalcularOptimo = IFNULL(`@recalcularOptimo`, 0), codigoUbicacion = `@codigoUbicacion`,
               codigoDepartamento = NULLIF(`@codigoDepartamento`, 0), precioEspecialVenta = `@precioEspecialVenta`,
               seguimiento = `@seguimiento`, codigoMensaje = IFNULL(`@codigoMensaje`, ''), caducidad = `@caducidad`
         WHERE codigoProducto = `@codigoProducto`;
    END IF;
END //

-- Baja del producto con sus codigos relacionados y sus codigos de proveedor
CREATE OR REPLACE PROCEDURE upEProductos(IN `@codigoProducto` INT, IN `@descripcionProducto` VARCHAR(100), IN `@estatus` CHAR(1),
    IN `@gravaIVA` TINYINT(1), IN `@codigoFamilia` CHAR(4), IN `@codigoSubFamilia` CHAR(4), IN `@codigoSsbFamilia` CHAR(4),
    IN `@codigoSssFamilia` CHAR(4), IN `@tipoProducto` CHAR(1), IN `@codigoLaboratorio` INT, IN `@codigoClasificacionSSA` CHAR(3),
    IN `@sinDescuento` TINYINT(1), IN `@sinDevolucion` TINYINT(1), IN `@descomponerPastillero` TINYINT(1), IN `@paquete` TINYINT(1),
    IN `@tiempoAire` TINYINT(1), IN `@tipoPrecio` CHAR(1), IN `@precioFinalVenta` DECIMAL(19,4), IN `@precioPublicoVenta` DECIMAL(19,4),
    IN `@precioFarmaciaCompra` DECIMAL(19,4), IN `@ultimoCosto` DECIMAL(19,4), IN `@recalcularOptimo` TINYINT(1),
    IN `@codigoUbicacion` SMALLINT, IN `@codigoDepartamento` INT, IN `@precioEspecialVenta` DECIMAL(19,4), IN `@seguimiento` TINYINT,
    IN `@codigoMensaje` VARCHAR(8), IN `@caducidad` TINYINT(1), IN `@opcion` TINYINT)
BEGIN
    DELETE FROM catProductosCodigosCat WHERE codigoProducto = `@codigoProducto`;
    DELETE FROM catProductosProveedoresCodigosCat WHERE codigoProducto = `@codigoProducto`;
    DELETE FROM catProductosCat WHERE codigoProducto = `@codigoProducto`;
END //

-- Codigos relacionados: Productos.Guardar borra los del producto y vuelve a dar de alta todos
CREATE OR REPLACE PROCEDURE upIProductosCodigos(IN `@codigoProducto` INT, IN `@codigoRelacionado` VARCHAR(13), IN `@renglon` SMALLINT,
                                                IN `@unidad` SMALLINT, IN `@codigoPedido` TINYINT(1))
BEGIN
    INSERT INTO catProductosCodigosCat (codigoProducto, codigoRelacionado, renglon, unidad, codigoPedido)
    VALUES (`@codigoProducto`, TRIM(`@codigoRelacionado`), `@renglon`, IFNULL(NULLIF(`@unidad`, 0), 1), IFNULL(`@codigoPedido`, 0));
END //

CREATE OR REPLACE PROCEDURE upEProductosCodigos(IN `@codigoProducto` INT, IN `@codigoRelacionado` VARCHAR(13), IN `@renglon` SMALLINT,
                                                IN `@unidad` SMALLINT, IN `@codigoPedido` TINYINT(1), IN `@opcion` TINYINT)
BEGIN
    DELETE FROM catProductosCodigosCat WHERE codigoProducto = `@codigoProducto`;
END //

-- Codigos de proveedor; opcion 1: los del producto, con el nombre del proveedor
CREATE OR REPLACE PROCEDURE upCProductosProveedoresCodigos(IN `@codigoProducto` INT, IN `@codigoProveedor` INT,
                                                           IN `@codigoProductoProveedor` VARCHAR(13), IN `@opcion` TINYINT)
BEGIN
    SELECT PC.codigoProducto, PC.codigoProveedor, PC.codigoProductoProveedor, IFNULL(P.nombreProveedor, '') AS nombreProveedor
      FROM catProductosProveedoresCodigosCat PC
      LEFT JOIN catProveedoresCat P ON P.codigoProveedor = PC.codigoProveedor
     WHERE `@opcion` = 1 AND PC.codigoProducto = `@codigoProducto`
     ORDER BY P.nombreProveedor;
END //

CREATE OR REPLACE PROCEDURE upIProductosProveedoresCodigos(IN `@codigoProducto` INT, IN `@codigoProveedor` INT,
                                                           IN `@codigoProductoProveedor` VARCHAR(13))
BEGIN
    INSERT INTO catProductosProveedoresCodigosCat (codigoProducto, codigoProveedor, codigoProductoProveedor)
    VALUES (`@codigoProducto`, `@codigoProveedor`, TRIM(`@codigoProductoProveedor`));
END //

CREATE OR REPLACE PROCEDURE upEProductosProveedoresCodigos(IN `@codigoProducto` INT, IN `@codigoProveedor` INT,
                                                           IN `@codigoProductoProveedor` VARCHAR(13), IN `@opcion` TINYINT)
BEGIN
    DELETE FROM catProductosProveedoresCodigosCat WHERE codigoProducto = `@codigoProducto`;
END //

-- Mensajes de productos. opcion 1: uno por codigo; 2: todos para el grid del catalogo (Modificar 1: ya
-- guardado, su codigo no se cambia); 3: todos para el combo del producto
CREATE OR REPLACE PROCEDURE upCProductosMensajes(IN `@codigoMensaje` VARCHAR(8), IN `@mensaje` VARCHAR(200), IN `@opcion` TINYINT)
BEGIN
    SELECT codigoMensaje, mensaje, CAST(1 AS UNSIGNED) AS Modificar
      FROM catProductosMensajesCat
     WHERE (`@opcion` = 1 AND codigoMensaje = TRIM(`@codigoMensaje`)) OR `@opcion` IN (2, 3)
     ORDER BY CASE WHEN `@opcion` = 3 THEN mensaje ELSE codigoMensaje END;
END //

CREATE OR REPLACE PROCEDURE upIProductosMensajes(IN `@codigoMensaje` VARCHAR(8), IN `@mensaje` VARCHAR(200))
BEGIN
    IF EXISTS (SELECT 1 FROM catProductosMensajesCat WHERE codigoMensaje = TRIM(`@codigoMensaje`)) THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'La clave del mensaje ya existe';
    END IF;
    INSERT INTO catProductosMensajesCat (codigoMensaje, mensaje) VALUES (TRIM(`@codigoMensaje`), TRIM(`@mensaje`));
END //

CREATE OR REPLACE PROCEDURE upMProductosMensajes(IN `@codigoMensaje` VARCHAR(8), IN `@mensaje` VARCHAR(200))
BEGIN
    UPDATE catProductosMensajesCat SET mensaje = TRIM(`@mensaje`) WHERE codigoMensaje = TRIM(`@codigoMensaje`);
END //

-- Cambio de precios. opcion 1: el ultimo precio nuevo pendiente de cada producto (sin IVA; la
-- pantalla le suma el IVA si el producto lo grava y deja los que difieren del precio publico)
CREATE OR REPLACE PROCEDURE upCProductosCambioPrecios(IN `@opcion` TINYINT)
BEGIN
    SELECT P.codigoProducto,
           IFNULL((SELECT PC.codigoRelacionado FROM catProductosCodigosCat PC WHERE PC.codigoProducto = P.codigoProducto
                    ORDER BY PC.renglon LIMIT 1), '') AS codigoRelacionado,
           P.descripcionProducto, P.precioPublicoVenta, CP.precioPublicoNuevo AS precioNuevo, P.gravaIVA,
           IFNULL(D.descripcionDepartamento, '') AS departamento
      FROM catProductosCambioPrecios CP
      JOIN catProductosCat P ON P.codigoProducto = CP.codigoProducto
      LEFT JOIN catDepartamentosCat D ON D.codigoDepartamento = P.codigoDepartamento
     WHERE `@opcion` = 1 AND CP.fechaActualizacion IS NULL AND P.estatus = 'A'
       AND CP.fechaRegistro = (SELECT MAX(X.fechaRegistro) FROM catProductosCambioPrecios X
                                WHERE X.codigoProducto = CP.codigoProducto AND X.fechaActualizacion IS NULL)
     GROUP BY P.codigoProducto
     ORDER BY departamento, P.descripcionProducto;
END //

-- Aplica el precio publico nuevo de un producto y marca sus cambios pendientes como aplicados
CREATE OR REPLACE PROCEDURE upMActualizaPrecios(IN `@codigoProducto` INT, IN `@precioPublicoVenta` DECIMAL(19,4),
                                                IN `@fechaActualizacion` DATETIME)
BEGIN
    UPDATE catProductosCat SET precioPublicoVenta = `@precioPublicoVenta` WHERE codigoProducto = `@codigoProducto`;
    UPDATE catProductosCambioPrecios SET fechaActualizacion = `@fechaActualizacion`
     WHERE codigoProducto = `@codigoProducto` AND fechaActualizacion IS NULL;
END //

-- Precio de un producto segun el tipo de precio del cliente (0 publico, 1 precio uno, 2 precio dos;
-- los de cajFrmCapturaVentas): lo usan el listado de productos y upPrecioVenta
CREATE OR REPLACE FUNCTION fnPrecioCliente(`@codigoProducto` INT, `@codigoCliente` INT) RETURNS DECIMAL(19,4)
    READS SQL DATA
BEGIN
    DECLARE lTipo SMALLINT DEFAULT (SELECT IFNULL(tipoPrecio, 0) FROM catClientesCat WHERE codigoCliente = `@codigoCliente`);
    RETURN (SELECT CASE WHEN sinDescuento = 1 THEN precioPublicoVenta
                        WHEN IFNULL(lTipo, 0) = 1 THEN precioFinalVenta
                        WHEN lTipo = 2 THEN IFNULL(precioEspecialVenta, precioFinalVenta)
                        ELSE precioPublicoVenta END
              FROM catProductosCat WHERE codigoProducto = `@codigoProducto`);
END //

-- Listado de productos con su codigo principal, el precio para el cliente y la existencia en la
-- sucursal (periodo del año en curso). opcion 1: activos (ventas, compras, inventarios);
-- 2: todos (catalogo y su reporte). Codigo 0 y filtros vacios: todos.
CREATE OR REPLACE PROCEDURE upCListadoProductos(IN `@codigoProducto` INT, IN `@codigoCliente` INT, IN `@codigoSucursal` INT,
                                                IN `@codigoRelacionado` VARCHAR(13), IN `@descripcionProducto` VARCHAR(100),
                                                IN `@opcion` TINYINT)
BEGIN
    SELECT P.codigoProducto, IFNULL(C.codigoRelacionado, '') AS codigoRelacionado, P.descripcionProducto,
           CASE WHEN P.estatus = 'A' THEN 'ACTIVO' ELSE 'INACTIVO' END AS estatus,
           IFNULL(P.codigoDepartamento, 0) AS codigoDepartamento, IFNULL(D.descripcionDepartamento, '') AS descripcionDepartamento,
           fnPrecioCliente(P.codigoProducto, `@codigoCliente`) AS precioVenta, P.gravaIVA,
           IFNULL((SELECT SUM(E.existenciaActual) FROM invExistencias E
                    WHERE E.codigoProducto = P.codigoProducto AND E.codigoSucursal = `@codigoSucursal`
                      AND E.periodo = CAST(YEAR(NOW()) AS CHAR)), 0) AS existenciaActual,
           IFNULL(C.unidad, 1) AS unidad, P.precioPublicoVenta AS precioMaximoPublico
      FROM catProductosCat P
      LEFT JOIN catProductosCodigosCat C ON C.codigoProducto = P.codigoProducto
            AND C.renglon = (SELECT MIN(X.renglon) FROM catProductosCodigosCat X WHERE X.codigoProducto = P.codigoProducto)
      LEFT JOIN catDepartamentosCat D ON D.codigoDepartamento = P.codigoDepartamento
     WHERE (`@opcion` = 2 OR P.estatus = 'A')
       AND (IFNULL(`@codigoProducto`, 0) = 0 OR P.codigoProducto = `@codigoProducto`)
       AND (IFNULL(`@codigoRelacionado`, '') = '' OR C.codigoRelacionado = TRIM(`@codigoRelacionado`))
       AND (IFNULL(`@descripcionProducto`, '') = '' OR P.descripcionProducto LIKE CONCAT('%', TRIM(`@descripcionProducto`), '%'))
     ORDER BY P.descripcionProducto;
END //

-- Precio de venta de un producto para un cliente, sucursal y cantidad. Con la cantidad de piezas
-- de un codigo de empaque del producto (unidad > 1) se vende al precio dos (Volumen); en una venta
-- a credito el descuento general del cliente baja el precio si da menos. soportaMargen: el precio
-- cubre el ultimo costo.
CREATE OR REPLACE PROCEDURE upPrecioVenta(IN `@codigoProducto` INT, IN `@codigoCliente` INT, IN `@codigoSucursal` INT,
                                          IN `@cantidad` DECIMAL(10,4), IN `@ventaCredito` TINYINT(1), IN `@fechaVenta` DATETIME)
BEGIN
    DECLARE lPublico, lPrecio, lEspecial, lCosto, lDescuento DECIMAL(19,4);
    DECLARE lSinDescuento, lVolumen, lMargen TINYINT(1) DEFAULT 0;
    DECLARE lEmpaque SMALLINT;
    SELECT precioPublicoVenta, fnPrecioCliente(codigoProducto, `@codigoCliente`), IFNULL(precioEspecialVenta, precioFinalVenta),
           ultimoCosto, sinDescuento
      INTO lPublico, lPrecio, lEspecial, lCosto, lSinDescuento
      FROM catProductosCat WHERE codigoProducto = `@codigoProducto` AND estatus = 'A';
    IF lPublico IS NOT NULL THEN
        SET lEmpaque = (SELECT MIN(unidad) FROM catProductosCodigosCat WHERE codigoProducto = `@codigoProducto` AND unidad > 1);
        IF lSinDescuento = 0 AND lEmpaque IS NOT NULL AND `@cantidad` >= lEmpaque AND lEspecial < lPrecio THEN
            SET lPrecio = lEspecial, lVolumen = 1;
        END IF;
        SET lDescuento = (SELECT descuentoGeneral FROM catClientesInformacionCredito WHERE codigoCliente = `@codigoCliente`);
        IF lSinDescuento = 0 AND `@ventaCredito` = 1 AND IFNULL(lDescuento, 0) > 0
           AND ROUND(lPublico * (1 - lDescuento / 100), 4) < lPrecio THEN
            SET lPrecio = ROUND(lPublico * (1 - lDescuento / 100), 4), lVolumen = 0;
        END IF;
        SET lMargen = lPrecio > lCosto;
        SELECT lPrecio AS precio,
               CAST(CASE WHEN lPublico > 0 THEN (1 - lPrecio / lPublico) * 100 ELSE 0 END AS DECIMAL(10,4)) AS porcentajeDescuento,
               lMargen AS soportaMargen, lVolumen AS Volumen;
    END IF;
END //

-- ---------------------------------------------------------------------------------------------
-- Importar y exportar el catalogo (catFrmABCdeProductosImportarExportar). Los archivos tienen las
-- columnas de ProductosIntegracionDT sin estatus; las marcas (aplica IVA, seguimiento, activo,
-- caducidad) van como SI/NO, el tipo de producto como U, G o S y el departamento por su nombre.
-- ---------------------------------------------------------------------------------------------

-- Marca en estatus por que no se integra cada renglon del archivo: pTipo 1 alta, 2 actualizacion
CREATE OR REPLACE PROCEDURE upPIntegracionProductosEstatus(IN pTipo TINYINT)
BEGIN
    UPDATE catProductosIntegracionTemp T
       SET T.estatus = CASE
           WHEN TRIM(IFNULL(T.codigoRelacionado, '')) = '' THEN 'SIN CODIGO'
           WHEN (SELECT COUNT(*) FROM (SELECT codigoRelacionado FROM catProductosIntegracionTemp) X
                  WHERE TRIM(X.codigoRelacionado) = TRIM(T.codigoRelacionado)) > 1 THEN 'CODIGO REPETIDO'
           WHEN pTipo = 1 AND EXISTS (SELECT 1 FROM catProductosCodigosCat C WHERE C.codigoRelacionado = TRIM(T.codigoRelacionado))
                THEN 'YA EXISTE'
           WHEN pTipo = 2 AND NOT EXISTS (SELECT 1 FROM catProductosCodigosCat C WHERE C.codigoRelacionado = TRIM(T.codigoRelacionado))
                THEN 'NO EXISTE'
           WHEN pTipo = 1 AND TRIM(IFNULL(T.descripcionProducto, '')) = '' THEN 'SIN DESCRIPCION'
           WHEN pTipo = 1 AND EXISTS (SELECT 1 FROM catProductosCat P WHERE P.descripcionProducto = TRIM(T.descripcionProducto))
                THEN 'DESCRIPCION EXISTE'
           WHEN pTipo = 1 AND (SELECT COUNT(*) FROM (SELECT descripcionProducto FROM catProductosIntegracionTemp) X
                  WHERE TRIM(X.descripcionProducto) = TRIM(T.descripcionProducto)) > 1 THEN 'DESCRIPCION REPETIDA'
           WHEN TRIM(IFNULL(T.descripcionDepartamento, '')) <> '' AND NOT EXISTS (SELECT 1 FROM catDepartamentosCat D
                 WHERE D.descripcionDepartamento = TRIM(T.descripcionDepartamento)) THEN 'SIN DEPARTAMENTO'
           WHEN IFNULL(T.precioPublicoVenta, 0) <= 0 THEN 'SIN PRECIO'
           WHEN IFNULL(T.precioFinalVenta, 0) > T.precioPublicoVenta OR IFNULL(T.precioEspecialVenta, 0) > T.precioPublicoVenta
                THEN 'PRECIO MAYOR AL MAXIMO'
           ELSE '' END;
END //

-- opcion 1 y 3: todo lo cargado, con estatus, para alta (1) o actualizacion (3); 2 y 4: lo que se
-- puede integrar; 5: catalogo compartido, lo cargado que aun no esta en el catalogo
CREATE OR REPLACE PROCEDURE upCCatalogoProductos(IN `@opcion` SMALLINT)
BEGIN
    IF `@opcion` IN (1, 2, 5) THEN
        CALL upPIntegracionProductosEstatus(1);
    ELSEIF `@opcion` IN (3, 4) THEN
        CALL upPIntegracionProductosEstatus(2);
    END IF;
    IF `@opcion` = 5 THEN
        SELECT CAST(0 AS SIGNED) AS seleccionado, codigoRelacionado, descripcionProducto, aplicaIVA, precioFarmaciaCompra,
               precioPublicoVenta, descuento1, precioFinalVenta, margenPrecioFinalVenta, descuento2, precioEspecialVenta,
               margenPrecioEspecialVenta, tipoProducto, seguimiento, activo, descripcionDepartamento, claveMensaje, mensaje, caducidad
          FROM catProductosIntegracionTemp WHERE estatus = '' ORDER BY descripcionProducto;
    ELSEIF `@opcion` IN (1, 2, 3, 4) THEN
        SELECT codigoRelacionado, descripcionProducto, aplicaIVA, precioFarmaciaCompra, precioPublicoVenta, descuento1,
               precioFinalVenta, margenPrecioFinalVenta, descuento2, precioEspecialVenta, margenPrecioEspecialVenta, tipoProducto,
               seguimiento, activo, descripcionDepartamento, claveMensaje, mensaje, caducidad, estatus
          FROM catProductosIntegracionTemp
         WHERE `@opcion` IN (1, 3) OR estatus = ''
         ORDER BY estatus DESC, descripcionProducto;
    END IF;
END //

-- opcion 1: vacia la tabla de integracion
CREATE OR REPLACE PROCEDURE upECatalogoProductos(IN `@opcion` SMALLINT)
BEGIN
    IF `@opcion` = 1 THEN
        DELETE FROM catProductosIntegracionTemp;
    END IF;
END //

-- Alta de los productos cargados que se pueden integrar, con su codigo, su mensaje y la ubicacion 0 del alta
-- del catalogo (las pantallas la leen como valor). opcion 1: todos; 2: los del catalogo compartido (si
-- @codigosIntegrar trae codigos separados por coma, solo esos)
CREATE OR REPLACE PROCEDURE upICatalogoProductos(IN `@codigosIntegrar` VARCHAR(8000), IN `@opcion` SMALLINT)
BEGIN
    DECLARE lFin BOOLEAN DEFAULT FALSE;
    DECLARE lCodigo VARCHAR(13);
    DECLARE lDescripcion VARCHAR(100);
    DECLARE cRenglones CURSOR FOR
        SELECT TRIM(codigoRelacionado), TRIM(descripcionProducto) FROM catProductosIntegracionTemp
         WHERE estatus = ''
           AND (`@opcion` = 1 OR IFNULL(`@codigosIntegrar`, '') = '' OR FIND_IN_SET(TRIM(codigoRelacionado), `@codigosIntegrar`) > 0);
    DECLARE CONTINUE HANDLER FOR NOT FOUND SET lFin = TRUE;
    CALL upPIntegracionProductosEstatus(1);
    INSERT INTO catProductosMensajesCat (codigoMensaje, mensaje)
    SELECT TRIM(T.claveMensaje), MAX(TRIM(T.mensaje)) FROM catProductosIntegracionTemp T
     WHERE T.estatus = '' AND TRIM(IFNULL(T.claveMensaje, '')) <> '' AND TRIM(IFNULL(T.mensaje, '')) <> ''
       AND NOT EXISTS (SELECT 1 FROM catProductosMensajesCat M WHERE M.codigoMensaje = TRIM(T.claveMensaje))
     GROUP BY TRIM(T.claveMensaje);
    OPEN cRenglones;
    renglones: LOOP
        FETCH cRenglones INTO lCodigo, lDescripcion;
        IF lFin THEN LEAVE renglones; END IF;
        INSERT INTO catProductosCat (descripcionProducto, estatus, gravaIVA, tipoProducto, precioFinalVenta, precioPublicoVenta,
                                     precioFarmaciaCompra, ultimoCosto, codigoDepartamento, precioEspecialVenta, seguimiento,
                                     codigoMensaje, caducidad, codigoUbicacion)
        SELECT lDescripcion, IF(UPPER(TRIM(IFNULL(T.activo, 'SI'))) IN ('NO', 'N', '0'), 'I', 'A'),
               UPPER(TRIM(IFNULL(T.aplicaIVA, ''))) IN ('SI', 'S', '1'),
               IF(LEFT(UPPER(TRIM(IFNULL(T.tipoProducto, ''))), 1) IN ('G', 'S'), LEFT(UPPER(TRIM(T.tipoProducto)), 1), 'U'),
               IFNULL(T.precioFinalVenta, T.precioPublicoVenta), T.precioPublicoVenta, IFNULL(T.precioFarmaciaCompra, 0),
               IFNULL(T.precioFarmaciaCompra, 0),
               (SELECT D.codigoDepartamento FROM catDepartamentosCat D WHERE D.descripcionDepartamento = TRIM(T.descripcionDepartamento)),
               IFNULL(T.precioEspecialVenta, IFNULL(T.precioFinalVenta, T.precioPublicoVenta)),
               UPPER(TRIM(IFNULL(T.seguimiento, ''))) IN ('SI', 'S', '1'),
               IFNULL((SELECT M.codigoMensaje FROM catProductosMensajesCat M WHERE M.codigoMensaje = TRIM(T.claveMensaje)), ''),
               UPPER(TRIM(IFNULL(T.caducidad, ''))) IN ('SI', 'S', '1'), 0
          FROM catProductosIntegracionTemp T WHERE TRIM(T.codigoRelacionado) = lCodigo LIMIT 1;
        INSERT INTO catProductosCodigosCat (codigoProducto, codigoRelacionado, renglon, unidad, codigoPedido)
        VALUES (LAST_INSERT_ID(), lCodigo, 1, 1, 1);
    END LOOP;
    CLOSE cRenglones;
    UPDATE catProductosIntegracionTemp SET estatus = 'INTEGRADO' WHERE estatus = '';
END //

-- opcion 1: actualiza los productos existentes con lo cargado (lo que el archivo no trae se queda)
CREATE OR REPLACE PROCEDURE upMCatalogoProductos(IN `@opcion` SMALLINT)
BEGIN
    IF `@opcion` = 1 THEN
        CALL upPIntegracionProductosEstatus(2);
        INSERT INTO catProductosMensajesCat (codigoMensaje, mensaje)
        SELECT TRIM(T.claveMensaje), MAX(TRIM(T.mensaje)) FROM catProductosIntegracionTemp T
         WHERE T.estatus = '' AND TRIM(IFNULL(T.claveMensaje, '')) <> '' AND TRIM(IFNULL(T.mensaje, '')) <> ''
           AND NOT EXISTS (SELECT 1 FROM catProductosMensajesCat M WHERE M.codigoMensaje = TRIM(T.claveMensaje))
         GROUP BY TRIM(T.claveMensaje);
        UPDATE catProductosCat P
          JOIN catProductosCodigosCat C ON C.codigoProducto = P.codigoProducto
          JOIN catProductosIntegracionTemp T ON TRIM(T.codigoRelacionado) = C.codigoRelacionado AND T.estatus = ''
           SET P.descripcionProducto = IF(TRIM(IFNULL(T.descripcionProducto, '')) = '', P.descripcionProducto, TRIM(T.descripcionProducto)),
               P.estatus = CASE WHEN T.activo IS NULL THEN P.estatus
                                WHEN UPPER(TRIM(T.activo)) IN ('NO', 'N', '0') THEN 'I' ELSE 'A' END,
               P.gravaIVA = IF(T.aplicaIVA IS NULL, P.gravaIVA, UPPER(TRIM(T.aplicaIVA)) IN ('SI', 'S', '1')),
               P.tipoProducto = IF(LEFT(UPPER(TRIM(IFNULL(T.tipoProducto, ''))), 1) IN ('U', 'G', 'S'),
                                   LEFT(UPPER(TRIM(T.tipoProducto)), 1), P.tipoProducto),
               P.precioFarmaciaCompra = IFNULL(T.precioFarmaciaCompra, P.precioFarmaciaCompra),
               P.ultimoCosto = IFNULL(T.precioFarmaciaCompra, P.ultimoCosto),
               P.precioFinalVenta = IFNULL(T.precioFinalVenta, LEAST(P.precioFinalVenta, T.precioPublicoVenta)),
               P.precioEspecialVenta = IFNULL(T.precioEspecialVenta, LEAST(IFNULL(P.precioEspecialVenta, P.precioFinalVenta), T.precioPublicoVenta)),
               P.precioPublicoVenta = T.precioPublicoVenta,
               P.codigoDepartamento = IFNULL((SELECT D.codigoDepartamento FROM catDepartamentosCat D
                                               WHERE D.descripcionDepartamento = TRIM(T.descripcionDepartamento)), P.codigoDepartamento),
               P.seguimiento = IF(T.seguimiento IS NULL, P.seguimiento, UPPER(TRIM(T.seguimiento)) IN ('SI', 'S', '1')),
               P.codigoMensaje = IFNULL((SELECT M.codigoMensaje FROM catProductosMensajesCat M
                                          WHERE M.codigoMensaje = TRIM(T.claveMensaje)), P.codigoMensaje),
               P.caducidad = IF(T.caducidad IS NULL, P.caducidad, UPPER(TRIM(T.caducidad)) IN ('SI', 'S', '1'));
        UPDATE catProductosIntegracionTemp SET estatus = 'ACTUALIZADO' WHERE estatus = '';
    END IF;
END //

-- Catalogo para exportar, con los filtros de la pantalla (2 o vacio: sin filtro). opcion 2 o
-- @existencia 1: solo con existencia; @existencia 0: solo sin existencia. La existencia es la de
-- todas las sucursales en el periodo del año en curso; los margenes, sobre el costo.
CREATE OR REPLACE PROCEDURE upCCatalogoProductosExportar(IN `@codigoDepartamento` INT, IN `@seguimiento` TINYINT,
                                                         IN `@gravaIVA` TINYINT, IN `@estatus` CHAR(1), IN `@tipoProducto` CHAR(1),
                                                         IN `@existencia` TINYINT, IN `@caducidad` TINYINT, IN `@opcion` TINYINT)
BEGIN
    SELECT codigoRelacionado, descripcionProducto, aplicaIVA, precioFarmaciaCompra, precioPublicoVenta, descuento1,
           precioFinalVenta, margenPrecioFinalVenta, descuento2, precioEspecialVenta, margenPrecioEspecialVenta, tipoProducto,
           seguimiento, activo, descripcionDepartamento, claveMensaje, mensaje, caducidad
      FROM (SELECT IFNULL(C.codigoRelacionado, '') AS codigoRelacionado, P.descripcionProducto,
                   IF(P.gravaIVA = 1, 'SI', 'NO') AS aplicaIVA, P.ultimoCosto AS precioFarmaciaCompra, P.precioPublicoVenta,
                   CAST(IF(P.precioPublicoVenta > 0, (1 - P.precioFinalVenta / P.precioPublicoVenta) * 100, 0) AS DECIMAL(10,2)) AS descuento1,
                   P.precioFinalVenta,
                   CAST(IF(P.precioFinalVenta > 0, (1 - P.ultimoCosto / P.precioFinalVenta) * 100, 0) AS DECIMAL(10,2)) AS margenPrecioFinalVenta,
                   CAST(IF(P.precioPublicoVenta > 0, (1 - IFNULL(P.precioEspecialVenta, P.precioFinalVenta) / P.precioPublicoVenta) * 100, 0)
                        AS DECIMAL(10,2)) AS descuento2,
                   IFNULL(P.precioEspecialVenta, P.precioFinalVenta) AS precioEspecialVenta,
                   CAST(IF(IFNULL(P.precioEspecialVenta, P.precioFinalVenta) > 0,
                           (1 - P.ultimoCosto / IFNULL(P.precioEspecialVenta, P.precioFinalVenta)) * 100, 0) AS DECIMAL(10,2))
                        AS margenPrecioEspecialVenta,
                   P.tipoProducto, IF(IFNULL(P.seguimiento, 0) <> 0, 'SI', 'NO') AS seguimiento,
                   IF(P.estatus = 'A', 'SI', 'NO') AS activo, IFNULL(D.descripcionDepartamento, '') AS descripcionDepartamento,
                   IFNULL(P.codigoMensaje, '') AS claveMensaje, IFNULL(M.mensaje, '') AS mensaje,
                   IF(IFNULL(P.caducidad, 0) = 1, 'SI', 'NO') AS caducidad,
                   IFNULL((SELECT SUM(E.existenciaActual) FROM invExistencias E WHERE E.codigoProducto = P.codigoProducto
                             AND E.periodo = CAST(YEAR(NOW()) AS CHAR)), 0) AS existenciaActual
              FROM catProductosCat P
              LEFT JOIN catProductosCodigosCat C ON C.codigoProducto = P.codigoProducto
                    AND C.renglon = (SELECT MIN(X.renglon) FROM catProductosCodigosCat X WHERE X.codigoProducto = P.codigoProducto)
              LEFT JOIN catDepartamentosCat D ON D.codigoDepartamento = P.codigoDepartamento
              LEFT JOIN catProductosMensajesCat M ON M.codigoMensaje = P.codigoMensaje
             WHERE (IFNULL(`@codigoDepartamento`, 0) = 0 OR P.codigoDepartamento = `@codigoDepartamento`)
               AND (IFNULL(`@seguimiento`, 2) = 2 OR (IFNULL(P.seguimiento, 0) <> 0) = `@seguimiento`)
               AND (IFNULL(`@gravaIVA`, 2) = 2 OR P.gravaIVA = `@gravaIVA`)
               AND (TRIM(IFNULL(`@estatus`, '')) = '' OR P.estatus = `@estatus`)
               AND (TRIM(IFNULL(`@tipoProducto`, '')) = '' OR P.tipoProducto = `@tipoProducto`)
               AND (IFNULL(`@caducidad`, 2) = 2 OR IFNULL(P.caducidad, 0) = `@caducidad`)) X
     WHERE (`@opcion` = 2 AND existenciaActual > 0)
        OR (`@opcion` <> 2 AND (IFNULL(`@existencia`, 2) = 2 OR (existenciaActual > 0) = `@existencia`))
     ORDER BY descripcionProducto;
END //

-- Carga en la tabla de integracion el archivo de catalogo de un proveedor, de campos de ancho fijo
-- (inicio y longitud de cada uno, del layout del proveedor). El archivo lo lee el servidor.
CREATE OR REPLACE PROCEDURE upIntegraArchivoProductosProveedores(IN `@codigoProveedor` INT, IN `@baseDatos` VARCHAR(200),
        IN `@fileName` VARCHAR(200), IN `@servidor` VARCHAR(200), IN `@codigoRelacionadoInicio` INT,
        IN `@codigoRelacionadoLongitud` INT, IN `@descripcionProductoInicio` INT, IN `@descripcionProductoLongitud` INT,
        IN `@aplicaIVAInicio` INT, IN `@aplicaIVALongitud` INT, IN `@precioFarmaciaInicio` INT, IN `@precioFarmaciaLongitud` INT,
        IN `@precioPublicoInicio` INT, IN `@precioPublicoLongitud` INT, IN `@seguimientoInicio` INT,
        IN `@seguimientoLongitud` INT, IN `@caducidadInicio` INT, IN `@caducidadLongitud` INT)
BEGIN
    DECLARE lArchivo LONGTEXT;
    DECLARE lLinea TEXT;
    DECLARE lFin INT;
    SET lArchivo = CONVERT(LOAD_FILE(REPLACE(`@fileName`, '\\', '/')) USING latin1);
    IF lArchivo IS NULL THEN
        SET lLinea = CONCAT('No se pudo leer el archivo del proveedor: ', `@fileName`);
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = lLinea;
    END IF;
    DELETE FROM catProductosIntegracionTemp;
    SET lArchivo = REPLACE(lArchivo, '\r', '');
    WHILE lArchivo <> '' DO
        SET lFin = LOCATE('\n', lArchivo);
        IF lFin = 0 THEN SET lFin = CHAR_LENGTH(lArchivo) + 1; END IF;
        SET lLinea = LEFT(lArchivo, lFin - 1);
        SET lArchivo = SUBSTRING(lArchivo, lFin + 1);
        IF TRIM(lLinea) <> '' THEN
            INSERT INTO catProductosIntegracionTemp (codigoRelacionado, descripcionProducto, aplicaIVA, precioFarmaciaCompra,
                                                     precioPublicoVenta, seguimiento, caducidad)
            VALUES (TRIM(SUBSTRING(lLinea, `@codigoRelacionadoInicio`, `@codigoRelacionadoLongitud`)),
                    TRIM(SUBSTRING(lLinea, `@descripcionProductoInicio`, `@descripcionProductoLongitud`)),
                    NULLIF(TRIM(SUBSTRING(lLinea, `@aplicaIVAInicio`, `@aplicaIVALongitud`)), ''),
                    CAST(NULLIF(TRIM(SUBSTRING(lLinea, `@precioFarmaciaInicio`, `@precioFarmaciaLongitud`)), '') AS DECIMAL(19,4)),
                    CAST(NULLIF(TRIM(SUBSTRING(lLinea, `@precioPublicoInicio`, `@precioPublicoLongitud`)), '') AS DECIMAL(19,4)),
                    NULLIF(TRIM(SUBSTRING(lLinea, `@seguimientoInicio`, `@seguimientoLongitud`)), ''),
                    NULLIF(TRIM(SUBSTRING(lLinea, `@caducidadInicio`, `@caducidadLongitud`)), ''));
        END IF;
    END WHILE;
END //

-- ---------------------------------------------------------------------------------------------
-- Departamentos y laboratorios (008 Departamentos, Laboratorios)
-- ---------------------------------------------------------------------------------------------

-- opcion 1: todos (combos); 2: uno por codigo, o todos con codigo 0 (grid del catalogo), con
-- Modificar 1 (ya guardado) y factorPedidos_Optimo, los dias de inventario del departamento por
-- los que el pedido sugerido multiplica el optimo diario; 3: cantidad de productos del departamento
CREATE OR REPLACE PROCEDURE upCDepartamentos(IN `@codigoDepartamento` INT, IN `@descripcionDepartamento` VARCHAR(50),
                                             IN `@diasInventario` SMALLINT, IN `@opcion` TINYINT)
BEGIN
    IF `@opcion` = 1 THEN
        SELECT codigoDepartamento, descripcionDepartamento, diasInventario, 1 AS Modificar
          FROM catDepartamentosCat ORDER BY descripcionDepartamento;
    ELSEIF `@opcion` = 2 THEN
        SELECT codigoDepartamento, descripcionDepartamento, diasInventario, 1 AS Modificar, diasInventario AS factorPedidos_Optimo
          FROM catDepartamentosCat
         WHERE IFNULL(`@codigoDepartamento`, 0) = 0 OR codigoDepartamento = `@codigoDepartamento`
         ORDER BY codigoDepartamento;
    ELSEIF `@opcion` = 3 THEN
        SELECT COUNT(*) AS cantidadProductos FROM catProductosCat WHERE codigoDepartamento = `@codigoDepartamento`;
    END IF;
END //

-- Alta; con codigo 0 o nulo toma el siguiente y lo devuelve
CREATE OR REPLACE PROCEDURE upIDepartamentos(INOUT `@codigoDepartamento` INT, IN `@descripcionDepartamento` VARCHAR(50),
                                             IN `@diasInventario` SMALLINT)
BEGIN
    IF IFNULL(`@codigoDepartamento`, 0) = 0 THEN
        SET `@codigoDepartamento` = (SELECT IFNULL(MAX(codigoDepartamento), 0) + 1 FROM catDepartamentosCat);
    ELSEIF EXISTS (SELECT 1 FROM catDepartamentosCat WHERE codigoDepartamento = `@codigoDepartamento`) THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'El departamento ya existe';
    END IF;
    INSERT INTO catDepartamentosCat (codigoDepartamento, descripcionDepartamento, diasInventario)
    VALUES (`@codigoDepartamento`, TRIM(`@descripcionDepartamento`), IFNULL(`@diasInventario`, 0));
END //

CREATE OR REPLACE PROCEDURE upMDepartamentos(IN `@codigoDepartamento` INT, IN `@descripcionDepartamento` VARCHAR(50),
                                             IN `@diasInventario` SMALLINT)
BEGIN
    UPDATE catDepartamentosCat
       SET descripcionDepartamento = TRIM(`@descripcionDepartamento`), diasInventario = IFNULL(`@diasInventario`, 0)
     WHERE codigoDepartamento = `@codigoDepartamento`;
END //

-- opcion 1: todos (combo); 2: uno por codigo, o todos con codigo 0 (grid del catalogo), con
-- Modificar 1; 3: cantidad de productos del laboratorio; 4: el laboratorio del producto que llega
-- en @codigoLaboratorio
CREATE OR REPLACE PROCEDURE upCLaboratorios(IN `@codigoLaboratorio` INT, IN `@descripcionLaboratorio` VARCHAR(50), IN `@opcion` TINYINT)
BEGIN
    IF `@opcion` IN (1, 2) THEN
        SELECT codigoLaboratorio, descripcionLaboratorio, 1 AS Modificar
          FROM catLaboratoriosCat
         WHERE `@opcion` = 1 OR IFNULL(`@codigoLaboratorio`, 0) = 0 OR codigoLaboratorio = `@codigoLaboratorio`
         ORDER BY CASE WHEN `@opcion` = 1 THEN descripcionLaboratorio ELSE LPAD(codigoLaboratorio, 10, '0') END;
    ELSEIF `@opcion` = 3 THEN
        SELECT COUNT(*) AS cantidadProductos FROM catProductosCat WHERE codigoLaboratorio = `@codigoLaboratorio`;
    ELSEIF `@opcion` = 4 THEN
        SELECT L.codigoLaboratorio, L.descripcionLaboratorio, 1 AS Modificar
          FROM catProductosCat P JOIN catLaboratoriosCat L ON L.codigoLaboratorio = P.codigoLaboratorio
         WHERE P.codigoProducto = `@codigoLaboratorio`;
    END IF;
END //

-- Alta; con codigo 0 toma el siguiente
CREATE OR REPLACE PROCEDURE upILaboratorios(IN `@codigoLaboratorio` INT, IN `@descripcionLaboratorio` VARCHAR(50))
BEGIN
    IF EXISTS (SELECT 1 FROM catLaboratoriosCat WHERE descripcionLaboratorio = TRIM(`@descripcionLaboratorio`)) THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'El laboratorio ya existe';
    END IF;
    INSERT INTO catLaboratoriosCat (codigoLaboratorio, descripcionLaboratorio)
    SELECT IF(IFNULL(`@codigoLaboratorio`, 0) = 0, IFNULL(MAX(codigoLaboratorio), 0) + 1, `@codigoLaboratorio`),
           TRIM(`@descripcionLaboratorio`)
      FROM catLaboratoriosCat;
END //

CREATE OR REPLACE PROCEDURE upMLaboratorios(IN `@codigoLaboratorio` INT, IN `@descripcionLaboratorio` VARCHAR(50))
BEGIN
    UPDATE catLaboratoriosCat SET descripcionLaboratorio = TRIM(`@descripcionLaboratorio`) WHERE codigoLaboratorio = `@codigoLaboratorio`;
END //

-- ---------------------------------------------------------------------------------------------
-- Clientes (008 Clientes). ClaseBase manda una parametro por columna de catClientesCat.
-- ---------------------------------------------------------------------------------------------

-- opcion 1: uno por codigo; 2: listado con su limite de credito; 3: por nombre; 4: por RFC;
-- 7: los activos (listas de clientes de devoluciones y facturas)
CREATE OR REPLACE PROCEDURE upCClientes(IN `@codigoCliente` INT, IN `@nombreCliente` VARCHAR(100), IN `@aliasCliente` VARCHAR(100),
    IN `@RFC` VARCHAR(13), IN `@fechaAlta` DATETIME, IN `@estatus` CHAR(1), IN `@tipoCliente` CHAR(1), IN `@direccion` VARCHAR(80),
    IN `@colonia` VARCHAR(40), IN `@codigoPostal` VARCHAR(6), IN `@ciudad` VARCHAR(40), IN `@municipioDelegacion` VARCHAR(40),
    IN `@estado` VARCHAR(40), IN `@telefono` VARCHAR(40), IN `@observaciones` VARCHAR(100), IN `@mensaje` VARCHAR(100),
    IN `@tipoPrecio` SMALLINT, IN `@correoElectronico` VARCHAR(60), IN `@codigoFormaPagoFacturaCredito` INT, IN `@opcion` TINYINT)
BEGIN
    IF `@opcion` IN (1, 3, 4) THEN
        SELECT * FROM catClientesCat
         WHERE (`@opcion` = 1 AND codigoCliente = `@codigoCliente`)
            OR (`@opcion` = 3 AND nombreCliente = TRIM(`@nombreCliente`))
            OR (`@opcion` = 4 AND RFC = TRIM(`@RFC`))
         ORDER BY codigoCliente;
    ELSEIF `@opcion` = 2 THEN
        SELECT C.codigoCliente, C.nombreCliente, IFNULL(I.limiteCredito, 0) AS limiteCredito
          FROM catClientesCat C LEFT JOIN catClientesInformacionCredito I ON I.codigoCliente = C.codigoCliente
         ORDER BY C.nombreCliente;
    ELSEIF `@opcion` = 7 THEN
        SELECT codigoCliente, nombreCliente FROM catClientesCat WHERE estatus = 'A' ORDER BY nombreCliente;
    END IF;
END //

-- Alta; devuelve el codigo nuevo en @codigoCliente
CREATE OR REPLACE PROCEDURE upIClientes(INOUT `@codigoCliente` INT, IN `@nombreCliente` VARCHAR(100), IN `@aliasCliente` VARCHAR(100),
    IN `@RFC` VARCHAR(13), IN `@fechaAlta` DATETIME, IN `@estatus` CHAR(1), IN `@tipoCliente` CHAR(1), IN `@direccion` VARCHAR(80),
    IN `@colonia` VARCHAR(40), IN `@codigoPostal` VARCHAR(6), IN `@ciudad` VARCHAR(40), IN `@municipioDelegacion` VARCHAR(40),
    IN `@estado` VARCHAR(40), IN `@telefono` VARCHAR(40), IN `@observaciones` VARCHAR(100), IN `@mensaje` VARCHAR(100),
    IN `@tipoPrecio` SMALLINT, IN `@correoElectronico` VARCHAR(60), IN `@codigoFormaPagoFacturaCredito` INT)
BEGIN
    INSERT INTO catClientesCat (nombreCliente, aliasCliente, RFC, fechaAlta, estatus, tipoCliente, direccion, colonia, codigoPostal,
                                ciudad, municipioDelegacion, estado, telefono, observaciones, mensaje, tipoPrecio, correoElectronico,
                                codigoFormaPagoFacturaCredito)
    VALUES (TRIM(`@nombreCliente`), IFNULL(`@aliasCliente`, ''), TRIM(IFNULL(`@RFC`, '')), IFNULL(`@fechaAlta`, NOW()),
            IFNULL(`@estatus`, 'A'), IFNULL(`@tipoCliente`, ''), `@direccion`, `@colonia`, `@codigoPostal`, `@ciudad`,
            `@municipioDelegacion`, `@estado`, `@telefono`, `@observaciones`, `@mensaje`, `@tipoPrecio`, `@correoElectronico`,
            `@codigoFormaPagoFacturaCredito`);
    SET `@codigoCliente` = LAST_INSERT_ID();
END //

-- opcion 1: cambia los datos del cliente (la fecha de alta se queda)
CREATE OR REPLACE PROCEDURE upMClientes(IN `@codigoCliente` INT, IN `@nombreCliente` VARCHAR(100), IN `@aliasCliente` VARCHAR(100),
    IN `@RFC` VARCHAR(13), IN `@fechaAlta` DATETIME, IN `@estatus` CHAR(1), IN `@tipoCliente` CHAR(1), IN `@direccion` VARCHAR(80),
    IN `@colonia` VARCHAR(40), IN `@codigoPostal` VARCHAR(6), IN `@ciudad` VARCHAR(40), IN `@municipioDelegacion` VARCHAR(40),
    IN `@estado` VARCHAR(40), IN `@telefono` VARCHAR(40), IN `@observaciones` VARCHAR(100), IN `@mensaje` VARCHAR(100),
    IN `@tipoPrecio` SMALLINT, IN `@correoElectronico` VARCHAR(60), IN `@codigoFormaPagoFacturaCredito` INT, IN `@opcion` TINYINT)
BEGIN
    IF `@opcion` = 1 THEN
        UPDATE catClientesCat
           SET nombreCliente = TRIM(`@nombreCliente`), aliasCliente = IFNULL(`@aliasCliente`, ''), RFC = TRIM(IFNULL(`@RFC`, '')),
               estatus = IFNULL(`@estatus`, estatus), tipoCliente = IFNULL(`@tipoCliente`, ''), direccion = `@direccion`,
               colonia = `@colonia`, codigoPostal = `@codigoPostal`, ciudad = `@ciudad`, municipioDelegacion = `@municipioDelegacion`,
               estado = `@estado`, telefono = `@telefono`, observaciones = `@observaciones`, mensaje = `@mensaje`,
               tipoPrecio = `@tipoPrecio`, correoElectronico = `@correoElectronico`,
               codigoFormaPagoFacturaCredito = `@codigoFormaPagoFacturaCredito`
         WHERE codigoCliente = `@codigoCliente`;
    END IF;
END //

-- Baja del cliente y de su informacion de credito
CREATE OR REPLACE PROCEDURE upEClientes(IN `@codigoCliente` INT, IN `@nombreCliente` VARCHAR(100), IN `@aliasCliente` VARCHAR(100),
    IN `@RFC` VARCHAR(13), IN `@fechaAlta` DATETIME, IN `@estatus` CHAR(1), IN `@tipoCliente` CHAR(1), IN `@direccion` VARCHAR(80),
    IN `@colonia` VARCHAR(40), IN `@codigoPostal` VARCHAR(6), IN `@ciudad` VARCHAR(40), IN `@municipioDelegacion` VARCHAR(40),
    IN `@estado` VARCHAR(40), IN `@telefono` VARCHAR(40), IN `@observaciones` VARCHAR(100), IN `@mensaje` VARCHAR(100),
    IN `@tipoPrecio` SMALLINT, IN `@correoElectronico` VARCHAR(60), IN `@codigoFormaPagoFacturaCredito` INT, IN `@opcion` TINYINT)
BEGIN
    DELETE FROM catClientesInformacionCredito WHERE codigoCliente = `@codigoCliente`;
    DELETE FROM catClientesCat WHERE codigoCliente = `@codigoCliente`;
END //

-- Informacion de credito de un cliente nuevo; el saldo empieza en cero
CREATE OR REPLACE PROCEDURE upIClientesInformacionCredito(IN `@codigoCliente` INT, IN `@tipoPrecio` CHAR(1),
        IN `@limiteCredito` DECIMAL(19,4), IN `@diasCredito` SMALLINT, IN `@descuentoGeneral` DECIMAL(10,4),
        IN `@emitirContraVales` TINYINT(1), IN `@limitarCredito` TINYINT(1), IN `@suspendido` TINYINT(1),
        IN `@porcentajeCopago` DECIMAL(10,4), IN `@importeCopago` DECIMAL(19,4), IN `@saldo` DECIMAL(19,4), IN `@saldoAFavor` DECIMAL(19,4))
BEGIN
    IF NOT EXISTS (SELECT 1 FROM catClientesCat WHERE codigoCliente = `@codigoCliente`) THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'No existe el cliente en el catálogo';
    END IF;
    INSERT INTO catClientesInformacionCredito (codigoCliente, tipoPrecio, limiteCredito, diasCredito, descuentoGeneral,
                                               emitirContraVales, limitarCredito, suspendido, porcentajeCopago, importeCopago)
    VALUES (`@codigoCliente`, IFNULL(`@tipoPrecio`, ''), IFNULL(`@limiteCredito`, 0), IFNULL(`@diasCredito`, 0),
            IFNULL(`@descuentoGeneral`, 0), IFNULL(`@emitirContraVales`, 0), IFNULL(`@limitarCredito`, 0), IFNULL(`@suspendido`, 0),
            IFNULL(`@porcentajeCopago`, 0), IFNULL(`@importeCopago`, 0));
END //

-- ---------------------------------------------------------------------------------------------
-- Proveedores (008 Proveedores); upMProveedores es del area 30 (saldos y notas de credito)
-- ---------------------------------------------------------------------------------------------

-- opcion 1: uno por codigo; 2: listado (estatus ACTIVO o INACTIVO); 3: por nombre
CREATE OR REPLACE PROCEDURE upCProveedores(IN `@codigoProveedor` INT, IN `@nombreProveedor` VARCHAR(100), IN `@aliasProveedor` VARCHAR(100),
    IN `@RFC` VARCHAR(13), IN `@fechaAlta` DATETIME, IN `@estatus` CHAR(1), IN `@tipoProveedor` SMALLINT, IN `@direccion` VARCHAR(80),
    IN `@colonia` VARCHAR(40), IN `@codigoPostal` VARCHAR(6), IN `@ciudad` VARCHAR(40), IN `@municipioDelegacion` VARCHAR(40),
    IN `@estado` VARCHAR(40), IN `@telefono` VARCHAR(40), IN `@observaciones` VARCHAR(100), IN `@descuentoFinanciero` DECIMAL(10,4),
    IN `@nivelSurtimiento` DECIMAL(10,4), IN `@diasCredito` SMALLINT, IN `@saldo` DECIMAL(19,4), IN `@importeNotasCredito` DECIMAL(19,4), IN `@opcion` TINYINT)
BEGIN
    IF `@opcion` IN (1, 3) THEN
        SELECT * FROM catProveedoresCat
         WHERE (`@opcion` = 1 AND codigoProveedor = `@codigoProveedor`)
            OR (`@opcion` = 3 AND nombreProveedor = TRIM(`@nombreProveedor`))
         ORDER BY codigoProveedor;
    ELSEIF `@opcion` = 2 THEN
        SELECT codigoProveedor, nombreProveedor, CASE WHEN estatus = 'A' THEN 'ACTIVO' ELSE 'INACTIVO' END AS estatus
          FROM catProveedoresCat ORDER BY nombreProveedor;
    END IF;
END //

-- Alta; devuelve el codigo nuevo en @codigoProveedor; el saldo y las notas empiezan en cero
CREATE OR REPLACE PROCEDURE upIProveedores(INOUT `@codigoProveedor` INT, IN `@nombreProveedor` VARCHAR(100), IN `@aliasProveedor` VARCHAR(100),
    IN `@RFC` VARCHAR(13), IN `@fechaAlta` DATETIME, IN `@estatus` CHAR(1), IN `@tipoProveedor` SMALLINT, IN `@direccion` VARCHAR(80),
    IN `@colonia` VARCHAR(40), IN `@codigoPostal` VARCHAR(6), IN `@ciudad` VARCHAR(40), IN `@municipioDelegacion` VARCHAR(40),
    IN `@estado` VARCHAR(40), IN `@telefono` VARCHAR(40), IN `@observaciones` VARCHAR(100), IN `@descuentoFinanciero` DECIMAL(10,4),
    IN `@nivelSurtimiento` DECIMAL(10,4), IN `@diasCredito` SMALLINT, IN `@saldo` DECIMAL(19,4), IN `@importeNotasCredito` DECIMAL(19,4))
BEGIN
    INSERT INTO catProveedoresCat (nombreProveedor, aliasProveedor, RFC, fechaAlta, estatus, tipoProveedor, direccion, colonia,
                                   codigoPostal, ciudad, municipioDelegacion, estado, telefono, observaciones, descuentoFinanciero,
                                   nivelSurtimiento, diasCredito)
    VALUES (TRIM(`@nombreProveedor`), IFNULL(`@aliasProveedor`, ''), TRIM(IFNULL(`@RFC`, '')), IFNULL(`@fechaAlta`, NOW()),
            IFNULL(`@estatus`, 'A'), IFNULL(`@tipoProveedor`, 0), `@direccion`, `@colonia`, `@codigoPostal`, `@ciudad`,
            `@municipioDelegacion`, `@estado`, `@telefono`, `@observaciones`, `@descuentoFinanciero`, `@nivelSurtimiento`,
            `@diasCredito`);
    SET `@codigoProveedor` = LAST_INSERT_ID();
END //

-- Baja del proveedor y de los codigos con que conoce los productos
CREATE OR REPLACE PROCEDURE upEProveedores(IN `@codigoProveedor` INT, IN `@nombreProveedor` VARCHAR(100), IN `@aliasProveedor` VARCHAR(100),
    IN `@RFC` VARCHAR(13), IN `@fechaAlta` DATETIME, IN `@estatus` CHAR(1), IN `@tipoProveedor` SMALLINT, IN `@direccion` VARCHAR(80),
    IN `@colonia` VARCHAR(40), IN `@codigoPostal` VARCHAR(6), IN `@ciudad` VARCHAR(40), IN `@municipioDelegacion` VARCHAR(40),
    IN `@estado` VARCHAR(40), IN `@telefono` VARCHAR(40), IN `@observaciones` VARCHAR(100), IN `@descuentoFinanciero` DECIMAL(10,4),
    IN `@nivelSurtimiento` DECIMAL(10,4), IN `@diasCredito` SMALLINT, IN `@saldo` DECIMAL(19,4), IN `@importeNotasCredito` DECIMAL(19,4), IN `@opcion` TINYINT)
BEGIN
    DELETE FROM catProductosProveedoresCodigosCat WHERE codigoProveedor = `@codigoProveedor`;
    DELETE FROM catProveedoresCat WHERE codigoProveedor = `@codigoProveedor`;
END //

-- opcion 1: uno por codigo; 2: todos
CREATE OR REPLACE PROCEDURE upCTiposProveedor(IN `@codigoTipoProveedor` SMALLINT, IN `@descripcionTipoProveedor` VARCHAR(50),
                                              IN `@opcion` TINYINT)
BEGIN
    SELECT codigoTipoProveedor, descripcionTipoProveedor FROM catTiposProveedorCat
     WHERE `@opcion` = 2 OR (`@opcion` = 1 AND codigoTipoProveedor = `@codigoTipoProveedor`)
     ORDER BY codigoTipoProveedor;
END //

-- Proveedores de un producto con su precio para el pedido sugerido. opcion 2: los que tienen precio
-- de catalogo (P) del producto en comProductosPrecioOferta (area 30); 1: todos los activos, sin precio
CREATE OR REPLACE PROCEDURE upCProveedoresPrecio(IN `@codigoProducto` INT, IN `@opcion` TINYINT)
BEGIN
    IF `@opcion` = 2 THEN
        SELECT P.codigoProveedor, P.nombreProveedor, P.nombreProveedor AS ProveedorPrecio, O.precioUnitario AS Precio,
               CASE WHEN P.estatus = 'A' THEN 'ACTIVO' ELSE 'INACTIVO' END AS estatus
          FROM comProductosPrecioOferta O JOIN catProveedoresCat P ON P.codigoProveedor = O.codigoProveedor
         WHERE O.codigoProducto = `@codigoProducto` AND O.tipoCatalogo = 'P' AND P.estatus = 'A'
         ORDER BY O.precioUnitario, P.nombreProveedor;
    ELSEIF `@opcion` = 1 THEN
        SELECT codigoProveedor, nombreProveedor, nombreProveedor AS ProveedorPrecio, CAST(0 AS DECIMAL(19,4)) AS Precio,
               'ACTIVO' AS estatus
          FROM catProveedoresCat WHERE estatus = 'A' ORDER BY nombreProveedor;
    END IF;
END //

DELIMITER ;
