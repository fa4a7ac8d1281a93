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
    estatus VARCHAR(10) NULL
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

-- opcion 1: todos; 2: uno por codigo; 3: cantidad de productos del departamento
CREATE OR REPLACE PROCEDURE upCDepartamentos(IN `@codigoDepartamento` INT, IN `@descripcionDepartamento` VARCHAR(50),
                                             IN `@diasInventario` SMALLINT, IN `@opcion` TINYINT)
BEGIN
    IF `@opcion` = 1 THEN
        SELECT codigoDepartamento, descripcionDepartamento, diasInventario FROM catDepartamentosCat ORDER BY codigoDepartamento;
    ELSEIF `@opcion` = 2 THEN
        SELECT codigoDepartamento, descripcionDepartamento, diasInventario FROM catDepartamentosCat
         WHERE codigoDepartamento = `@codigoDepartamento`;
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
    VALUES (`@codigoDepartamento`, `@descripcionDepartamento`, `@diasInventario`);
END //

CREATE OR REPLACE PROCEDURE upMDepartamentos(IN `@codigoDepartamento` INT, IN `@descripcionDepartamento` VARCHAR(50),
                                             IN `@diasInventario` SMALLINT)
BEGIN
    UPDATE catDepartamentosCat
       SET descripcionDepartamento = `@descripcionDepartamento`, diasInventario = `@diasInventario`
     WHERE codigoDepartamento = `@codigoDepartamento`;
END //

DELIMITER ;
