-- Configuración general (008 ConfiguracionGeneral), factura electrónica, registro del producto,
-- sucursales, países y estados, impresoras e impresión de tickets.
USE BDBelvoVio;

-- Una configuración por sucursal (ConfiguracionGeneralDS.ConfiguracionGeneralDT)
CREATE TABLE IF NOT EXISTS cnfConfiguracionGeneralCnf (
    codigoSucursal SMALLINT NOT NULL PRIMARY KEY,
    nivel SMALLINT NOT NULL DEFAULT 0,
    permitirMultiplesSesiones TINYINT(1) NOT NULL DEFAULT 0,
    imprimirLogoEnFactura TINYINT(1) NOT NULL DEFAULT 0,
    restringirMargen TINYINT(1) NOT NULL DEFAULT 0,
    permitirDevolucionesCredito TINYINT(1) NOT NULL DEFAULT 0,
    presupuestoVenta DECIMAL(19,4) NOT NULL DEFAULT 0,
    fondoMaximoCaja DECIMAL(19,4) NOT NULL DEFAULT 0,
    porcentajeUtilidadMinima DECIMAL(10,4) NOT NULL DEFAULT 0,
    redondeo DECIMAL(10,4) NOT NULL DEFAULT 0,
    imprimirTicketVenta TINYINT(1) NOT NULL DEFAULT 0,
    pedidosReposicionVenta TINYINT(1) NOT NULL DEFAULT 0,
    existenciaNegativo TINYINT(1) NOT NULL DEFAULT 0,
    TasaIVA SMALLINT NOT NULL DEFAULT 0,
    rutaRespaldo VARCHAR(150) NOT NULL DEFAULT '',
    pagoConTarjetaCDP TINYINT(1) NOT NULL DEFAULT 0,
    URLCDP VARCHAR(100) NOT NULL DEFAULT '',
    companiaCDP VARCHAR(20) NOT NULL DEFAULT '',
    branchCDP VARCHAR(20) NOT NULL DEFAULT '',
    usuarioCDP VARCHAR(20) NOT NULL DEFAULT '',
    contrasenaCDP VARCHAR(20) NOT NULL DEFAULT '',
    merchantCDP VARCHAR(20) NOT NULL DEFAULT '',
    pagoConTarjetaLDI TINYINT(1) NOT NULL DEFAULT 0,
    ventaTAELDI TINYINT(1) NOT NULL DEFAULT 0,
    servidorLDI VARCHAR(20) NOT NULL DEFAULT '',
    puertoLDI VARCHAR(20) NOT NULL DEFAULT '',
    empresaLDI VARCHAR(20) NOT NULL DEFAULT '',
    ventaTAEPagaTodo TINYINT(1) NOT NULL DEFAULT 0,
    pagoEmpresasPagaTodo TINYINT(1) NOT NULL DEFAULT 0,
    respaldarAutomaticamente TINYINT(1) NOT NULL DEFAULT 0,
    codigoImpresora INT NOT NULL DEFAULT 0,
    rutaImpresora VARCHAR(80) NOT NULL DEFAULT '',
    utilizarCajonDinero TINYINT(1) NOT NULL DEFAULT 0,
    diasVenta INT NOT NULL DEFAULT 0,
    pagoEmpresasLDI TINYINT(1) NOT NULL DEFAULT 0,
    numeroAfiliacionLDI VARCHAR(20) NOT NULL DEFAULT '',
    imprimirTicketEnPinPadLDI TINYINT(1) NOT NULL DEFAULT 0,
    hrsVigenciaCotizaciones INT NOT NULL DEFAULT 0,
    apartarInventarioCotizaciones TINYINT(1) NOT NULL DEFAULT 0,
    columnasTicket SMALLINT NOT NULL DEFAULT 0,
    logoEmpresa LONGBLOB NULL,
    pedirLoteCaducidad TINYINT(1) NOT NULL DEFAULT 0,
    mesesCaducidad SMALLINT NOT NULL DEFAULT 0,
    proveedorPedidos INT NOT NULL DEFAULT 0,
    porcentajeVentajaProveedor DECIMAL(10,4) NOT NULL DEFAULT 0,
    usuarioRecetaSALUTIS VARCHAR(20) NOT NULL DEFAULT '',
    `contraseñaRecetaSALUTIS` VARCHAR(20) NOT NULL DEFAULT '',
    regimenFiscal VARCHAR(500) NOT NULL DEFAULT '',
    `contraseñaVendedor` TINYINT(1) NOT NULL DEFAULT 0,
    ventaTAEDatalogic TINYINT(1) NOT NULL DEFAULT 0,
    usuarioDatalogic VARCHAR(50) NOT NULL DEFAULT '',
    contrasenaDatalogic VARCHAR(50) NOT NULL DEFAULT '',
    grupoDatalogic VARCHAR(4) NOT NULL DEFAULT '',
    cadenaDatalogic VARCHAR(4) NOT NULL DEFAULT '',
    tiendaDatalogic VARCHAR(4) NOT NULL DEFAULT '',
    keyDatalogic VARCHAR(20) NOT NULL DEFAULT '',
    timeoutDatalogic INT NOT NULL DEFAULT 0,
    urlDatalogic VARCHAR(100) NOT NULL DEFAULT '',
    infoTicket VARCHAR(150) NOT NULL DEFAULT '',
    imprimirIVA TINYINT(1) NOT NULL DEFAULT 0,
    usuarioOperativoRecibirAbonos TINYINT(1) NOT NULL DEFAULT 0,
    resumenDiarioTicket TINYINT(1) NOT NULL DEFAULT 0,
    habilitarNoMasTickets TINYINT(1) NOT NULL DEFAULT 0,
    CIFNMT VARCHAR(100) NOT NULL DEFAULT '',
    storeCodeNMT VARCHAR(100) NOT NULL DEFAULT '',
    userNMT VARCHAR(100) NOT NULL DEFAULT '',
    passwordNMT VARCHAR(100) NOT NULL DEFAULT '',
    extrasNMT VARCHAR(200) NOT NULL DEFAULT '',
    imprimirTicketNMT TINYINT(1) NOT NULL DEFAULT 0,
    storeSerialNumberNMT VARCHAR(100) NOT NULL DEFAULT '',
    proveedorTimbrado INT NOT NULL DEFAULT 0,
    usuarioOperativoResumenDiario TINYINT(1) NOT NULL DEFAULT 0,
    pagoServiciosDatalogic TINYINT(1) NOT NULL DEFAULT 0,
    remesasPrepagoIntegral TINYINT(1) NOT NULL DEFAULT 0,
    usuarioPI VARCHAR(100) NOT NULL DEFAULT '',
    contrasenaPI VARCHAR(100) NOT NULL DEFAULT '',
    idPuntoVentaPI VARCHAR(100) NOT NULL DEFAULT '',
    ventaTAE3VDigital TINYINT(1) NOT NULL DEFAULT 0,
    url3VDigital VARCHAR(100) NOT NULL DEFAULT '',
    usuario3VDigital VARCHAR(100) NOT NULL DEFAULT '',
    password3VDigital VARCHAR(100) NOT NULL DEFAULT '',
    timeOut3VDigital INT NOT NULL DEFAULT 0,
    ventaTAEServyTAE TINYINT(1) NOT NULL DEFAULT 0,
    urlServyTAE VARCHAR(100) NOT NULL DEFAULT '',
    usuarioServyTAE VARCHAR(100) NOT NULL DEFAULT '',
    passwordServyTAE VARCHAR(100) NOT NULL DEFAULT '',
    timeOutServyTAE INT NOT NULL DEFAULT 0
);

-- Datos de la factura electrónica: un solo renglón. ClaseBase arma los parámetros de sus
-- procedimientos con estas columnas (upCConsultaTabla), así que van tal cual.
CREATE TABLE IF NOT EXISTS cnfConfiguracionFacturaElectronicaCnf (
    rutaCertificado VARCHAR(300) NOT NULL DEFAULT '',
    `contraseñaCertificado` VARCHAR(50) NOT NULL DEFAULT '',
    rutaLlave VARCHAR(300) NOT NULL DEFAULT '',
    numeroAprobacion VARCHAR(50) NOT NULL DEFAULT '',
    `añoAprobacion` INT NOT NULL DEFAULT 0,
    folioInicial INT NOT NULL DEFAULT 0,
    folioFinal INT NOT NULL DEFAULT 0,
    consecutivo INT NOT NULL DEFAULT 0,
    serie VARCHAR(10) NOT NULL DEFAULT '',
    rutaArchivosXMLyPDF VARCHAR(200) NOT NULL DEFAULT '',
    impresionEnTicket TINYINT(1) NOT NULL DEFAULT 0,
    tipoFacturacion VARCHAR(1) NOT NULL DEFAULT '',
    webServiceProveedor VARCHAR(300) NOT NULL DEFAULT '',
    rutaCertificadoProveedor VARCHAR(300) NOT NULL DEFAULT '',
    numeroAprobacionCBB VARCHAR(50) NOT NULL DEFAULT '',
    fechaAprobacionCBB DATETIME NOT NULL DEFAULT '1900-01-01',
    imagenCBB LONGBLOB NULL,
    tipoPersona VARCHAR(1) NOT NULL DEFAULT '',
    facturaGlobal VARCHAR(1) NOT NULL DEFAULT '',
    webServiceCancelacionProveedor VARCHAR(300) NOT NULL DEFAULT '',
    urlTimbradoPAX VARCHAR(300) NOT NULL DEFAULT '',
    usuarioTimbradoPAX VARCHAR(100) NOT NULL DEFAULT '',
    contrasenaTimbradoPAX VARCHAR(100) NOT NULL DEFAULT '',
    urlCancelacionPAX VARCHAR(300) NOT NULL DEFAULT '',
    usuarioCancelacionPAX VARCHAR(100) NOT NULL DEFAULT '',
    contrasenaCancelacionPAX VARCHAR(100) NOT NULL DEFAULT ''
);

-- Registro del producto: la licencia con que se registró y la última actualización (un renglón)
CREATE TABLE IF NOT EXISTS cnfRegistroProducto (
    numeroLicencia VARCHAR(50) NOT NULL DEFAULT '',
    actualizarDatosCliente TINYINT(1) NOT NULL DEFAULT 0,
    IDActualizacion INT NOT NULL DEFAULT 0
);

-- Sucursales (SucursalesDS.SucursalesDT)
CREATE TABLE IF NOT EXISTS catSucursalesCat (
    codigoSucursal SMALLINT NOT NULL PRIMARY KEY,
    nombreSucursal VARCHAR(80) NOT NULL DEFAULT '',
    estatus VARCHAR(1) NOT NULL DEFAULT 'A',
    codigoEmpresa SMALLINT NOT NULL DEFAULT 0,
    direccion VARCHAR(80) NOT NULL DEFAULT '',
    colonia VARCHAR(40) NOT NULL DEFAULT '',
    codigoPostal VARCHAR(6) NOT NULL DEFAULT '',
    ciudad VARCHAR(40) NOT NULL DEFAULT '',
    municipioDelegacion VARCHAR(40) NOT NULL DEFAULT '',
    estado VARCHAR(40) NOT NULL DEFAULT '',
    telefono VARCHAR(40) NOT NULL DEFAULT '',
    codigoZona SMALLINT NOT NULL DEFAULT 0,
    codigoPlaza SMALLINT NOT NULL DEFAULT 0,
    codigoSubPlaza SMALLINT NOT NULL DEFAULT 0,
    nombreServidor VARCHAR(50) NOT NULL DEFAULT '',
    nombreBaseDatos VARCHAR(50) NOT NULL DEFAULT '',
    usuarioSQL VARCHAR(30) NOT NULL DEFAULT '',
    claveSQL VARCHAR(50) NOT NULL DEFAULT '',
    codigoTasaIVA SMALLINT NOT NULL DEFAULT 0,
    codigoClienteNadro VARCHAR(9) NOT NULL DEFAULT '',
    RFC VARCHAR(13) NOT NULL DEFAULT '',
    expedidoEnDireccion VARCHAR(80) NOT NULL DEFAULT '',
    expedidoEnColonia VARCHAR(40) NOT NULL DEFAULT '',
    expedidoEnCodigoPostal VARCHAR(6) NOT NULL DEFAULT '',
    expedidoEnCiudad VARCHAR(40) NOT NULL DEFAULT '',
    expedidoEnMunicipioDelegacion VARCHAR(40) NOT NULL DEFAULT '',
    expedidoEnEstado VARCHAR(40) NOT NULL DEFAULT '',
    nombreComercial VARCHAR(100) NOT NULL DEFAULT '',
    codigoPais INT NOT NULL DEFAULT 0,
    nombrePais VARCHAR(50) NOT NULL DEFAULT '',
    codigoEstado INT NOT NULL DEFAULT 0,
    codigoMunicipio VARCHAR(3) NOT NULL DEFAULT '',
    expedidoCodigoPais INT NOT NULL DEFAULT 0,
    expedidoNombrePais VARCHAR(50) NOT NULL DEFAULT '',
    expedidoCodigoEstado INT NOT NULL DEFAULT 0,
    expedidoCodigoMunicipio VARCHAR(3) NOT NULL DEFAULT '',
    repetirDatos TINYINT(1) NOT NULL DEFAULT 0
);

-- Países, estados, municipios y colonias por código postal (PaisesDS)
CREATE TABLE IF NOT EXISTS catPaisesCat (
    codigoPais INT NOT NULL PRIMARY KEY,
    nombrePais VARCHAR(50) NOT NULL
);
CREATE TABLE IF NOT EXISTS catEstadosCat (
    codigoPais INT NOT NULL,
    codigoEstado INT NOT NULL,
    nombreEstado VARCHAR(50) NOT NULL,
    PRIMARY KEY (codigoPais, codigoEstado)
);
CREATE TABLE IF NOT EXISTS catMunicipiosCat (
    codigoPais INT NOT NULL,
    codigoEstado INT NOT NULL,
    codigoMunicipio VARCHAR(3) NOT NULL,
    nombreMunicipio VARCHAR(80) NOT NULL,
    PRIMARY KEY (codigoPais, codigoEstado, codigoMunicipio)
);
CREATE TABLE IF NOT EXISTS catColoniasCPCat (
    codigoPais INT NOT NULL,
    codigoEstado INT NOT NULL,
    codigoMunicipio VARCHAR(3) NOT NULL,
    codigoPostal VARCHAR(5) NOT NULL,
    colonia VARCHAR(80) NOT NULL,
    PRIMARY KEY (codigoPostal, colonia)
);

-- Impresoras de tickets y sus secuencias de control (las lee ConfiguracionGeneral por posición:
-- 2 abrir cajón, 3 cortar papel, 4-6 letra chica, mediana y grande, 7-8 código de barras)
CREATE TABLE IF NOT EXISTS cnfImpresorasCat (
    codigoImpresora INT NOT NULL PRIMARY KEY,
    nombreImpresora VARCHAR(50) NOT NULL,
    secuenciaAbrirCajon VARCHAR(50) NOT NULL DEFAULT '',
    secuenciaCortarPapel VARCHAR(50) NOT NULL DEFAULT '',
    secuenciaLetraChica VARCHAR(50) NOT NULL DEFAULT '',
    secuenciaLetraMediana VARCHAR(50) NOT NULL DEFAULT '',
    secuenciaLetraGrande VARCHAR(50) NOT NULL DEFAULT '',
    secuenciaCodBarrasIni VARCHAR(50) NOT NULL DEFAULT '',
    secuenciaCodBarrasFin VARCHAR(50) NOT NULL DEFAULT ''
);

-- Formato de los tickets: por tipo de ticket y sección (E encabezado, D detalle, T totales), cada
-- renglón con su etiqueta, la fórmula que lo llena, la columna y los saltos de línea
CREATE TABLE IF NOT EXISTS cnfImpresionTicketsCnf (
    tipoTicket VARCHAR(1) NOT NULL,
    seccion VARCHAR(1) NOT NULL,
    renglon SMALLINT NOT NULL,
    etiqueta VARCHAR(25) NOT NULL DEFAULT '',
    formula VARCHAR(100) NOT NULL DEFAULT '',
    columna SMALLINT NULL,
    saltos SMALLINT NULL,
    PRIMARY KEY (tipoTicket, seccion, renglon)
);

DELIMITER //

-- ----------------------------------------------------------------------------- Configuración general
-- Opcion 1 (el arranque): la configuración de la sucursal, si la hay; 2 (la pantalla de
-- configuración): la misma o, en el primer arranque, una con los valores de inicio para la
-- sucursal 1, que la pantalla llena y guarda
CREATE OR REPLACE PROCEDURE upCConfiguracionGeneral(IN `@opcion` INT)
BEGIN
    IF `@opcion` = 2 AND NOT EXISTS (SELECT 1 FROM cnfConfiguracionGeneralCnf) THEN
        DROP TEMPORARY TABLE IF EXISTS tmpConfiguracionInicial;
        CREATE TEMPORARY TABLE tmpConfiguracionInicial LIKE cnfConfiguracionGeneralCnf;
        INSERT INTO tmpConfiguracionInicial (codigoSucursal) VALUES (1);
        SELECT * FROM tmpConfiguracionInicial;
        DROP TEMPORARY TABLE tmpConfiguracionInicial;
    ELSE
        SELECT * FROM cnfConfiguracionGeneralCnf ORDER BY codigoSucursal LIMIT 1;
    END IF;
END //

-- Alta y cambio reciben lo mismo; el alta de una sucursal que ya tiene configuración se rechaza
CREATE OR REPLACE PROCEDURE upIConfiguracionGeneral(
    IN `@codigoSucursal` SMALLINT, IN `@nivel` SMALLINT, IN `@permitirMultiplesSesiones` TINYINT,
    IN `@imprimirLogoEnFactura` TINYINT, IN `@restringirMargen` TINYINT, IN `@permitirDevolucionesCredito` TINYINT,
    IN `@presupuestoVenta` DECIMAL(19,4), IN `@fondoMaximoCaja` DECIMAL(19,4), IN `@porcentajeUtilidadMinima` DECIMAL(10,4),
    IN `@redondeo` DECIMAL(10,4), IN `@imprimirTicketVenta` TINYINT, IN `@pedidosReposicionVenta` TINYINT,
    IN `@existenciaNegativo` TINYINT, IN `@TasaIVA` SMALLINT, IN `@rutaRespaldo` VARCHAR(150), IN `@pagoConTarjetaCDP` TINYINT,
    IN `@URLCDP` VARCHAR(100), IN `@companiaCDP` VARCHAR(20), IN `@branchCDP` VARCHAR(20), IN `@usuarioCDP` VARCHAR(20),
    IN `@contrasenaCDP` VARCHAR(20), IN `@merchantCDP` VARCHAR(20), IN `@pagoConTarjetaLDI` TINYINT, IN `@ventaTAELDI` TINYINT,
    IN `@servidorLDI` VARCHAR(20), IN `@puertoLDI` VARCHAR(20), IN `@empresaLDI` VARCHAR(20), IN `@ventaTAEPagaTodo` TINYINT,
    IN `@pagoEmpresasPagaTodo` TINYINT, IN `@respaldarAutomaticamente` TINYINT, IN `@codigoImpresora` INT,
    IN `@rutaImpresora` VARCHAR(80), IN `@utilizarCajonDinero` TINYINT, IN `@diasVenta` INT, IN `@pagoEmpresasLDI` TINYINT,
    IN `@numeroAfiliacionLDI` VARCHAR(20), IN `@imprimirTicketEnPinPadLDI` TINYINT, IN `@hrsVigenciaCotizaciones` INT,
    IN `@apartarInventarioCotizaciones` TINYINT, IN `@columnasTicket` SMALLINT, IN `@logoEmpresa` LONGBLOB,
    IN `@pedirLoteCaducidad` TINYINT, IN `@mesesCaducidad` SMALLINT, IN `@proveedorPedidos` INT,
    IN `@porcentajeVentajaProveedor` DECIMAL(10,4), IN `@usuarioRecetaSALUTIS` VARCHAR(20), IN `@contraseñaRecetaSALUTIS` VARCHAR(20),
    IN `@regimenFiscal` VARCHAR(500), IN `@contraseñaVendedor` TINYINT, IN `@ventaTAEDatalogic` TINYINT,
    IN `@usuarioDatalogic` VARCHAR(50), IN `@contrasenaDatalogic` VARCHAR(50), IN `@grupoDatalogic` VARCHAR(4),
    IN `@cadenaDatalogic` VARCHAR(4), IN `@tiendaDatalogic` VARCHAR(4), IN `@keyDatalogic` VARCHAR(20), IN `@timeoutDatalogic` INT,
    IN `@urlDatalogic` VARCHAR(100), IN `@infoTicket` VARCHAR(150), IN `@imprimirIVA` TINYINT,
    IN `@usuarioOperativoRecibirAbono` TINYINT, IN `@resumenDiarioTicket` TINYINT, IN `@habilitarNoMasTickets` TINYINT,
    IN `@CIFNMT` VARCHAR(100), IN `@storeCodeNMT` VARCHAR(100), IN `@userNMT` VARCHAR(100), IN `@passwordNMT` VARCHAR(100),
    IN `@extrasNMT` VARCHAR(200), IN `@imprimirTicketNMT` TINYINT, IN `@storeSerialNumberNMT` VARCHAR(100),
    IN `@proveedorTimbrado` INT, IN `@usuarioOperativoResumenDiario` TINYINT, IN `@pagoServiciosDatalogic` TINYINT,
    IN `@remesasPrepagoIntegral` TINYINT, IN `@usuarioPI` VARCHAR(100), IN `@contrasenaPI` VARCHAR(100),
    IN `@idPuntoVentaPI` VARCHAR(100), IN `@ventaTAE3VDigital` TINYINT, IN `@url3VDigital` VARCHAR(100),
    IN `@usuario3VDigital` VARCHAR(100), IN `@password3VDigital` VARCHAR(100), IN `@timeOut3VDigital` VARCHAR(100),
    IN `@ventaTAEServyTAE` TINYINT, IN `@urlServyTAE` VARCHAR(100), IN `@usuarioServyTAE` VARCHAR(100),
    IN `@passwordServyTAE` VARCHAR(100), IN `@timeOutServyTAE` VARCHAR(100))
BEGIN
    IF EXISTS (SELECT 1 FROM cnfConfiguracionGeneralCnf WHERE codigoSucursal = `@codigoSucursal`) THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'La sucursal ya tiene configuración';
    END IF;
    CALL upMConfiguracionGeneral(`@codigoSucursal`, `@nivel`, `@permitirMultiplesSesiones`, `@imprimirLogoEnFactura`,
        `@restringirMargen`, `@permitirDevolucionesCredito`, `@presupuestoVenta`, `@fondoMaximoCaja`, `@porcentajeUtilidadMinima`,
        `@redondeo`, `@imprimirTicketVenta`, `@pedidosReposicionVenta`, `@existenciaNegativo`, `@TasaIVA`, `@rutaRespaldo`,
        `@pagoConTarjetaCDP`, `@URLCDP`, `@companiaCDP`, `@branchCDP`, `@usuarioCDP`, `@contrasenaCDP`, `@merchantCDP`,
        `@pagoConTarjetaLDI`, `@ventaTAELDI`, `@servidorLDI`, `@puertoLDI`, `@empresaLDI`, `@ventaTAEPagaTodo`,
        `@pagoEmpresasPagaTodo`, `@respaldarAutomaticamente`, `@codigoImpresora`, `@rutaImpresora`, `@utilizarCajonDinero`,
        `@diasVenta`, `@pagoEmpresasLDI`, `@numeroAfiliacionLDI`, `@imprimirTicketEnPinPadLDI`, `@hrsVigenciaCotizaciones`,
        `@apartarInventarioCotizaciones`, `@columnasTicket`, `@logoEmpresa`, `@pedirLoteCaducidad`, `@mesesCaducidad`,
        `@proveedorPedidos`, `@porcentajeVentajaProveedor`, `@usuarioRecetaSALUTIS`, `@contraseñaRecetaSALUTIS`,
        `@regimenFiscal`, `@contraseñaVendedor`, `@ventaTAEDatalogic`, `@usuarioDatalogic`, `@contrasenaDatalogic`,
        `@grupoDatalogic`, `@cadenaDatalogic`, `@tiendaDatalogic`, `@keyDatalogic`, `@timeoutDatalogic`, `@urlDatalogic`,
        `@infoTicket`, `@imprimirIVA`, `@usuarioOperativoRecibirAbono`, `@resumenDiarioTicket`, `@habilitarNoMasTickets`,
        `@CIFNMT`, `@storeCodeNMT`, `@userNMT`, `@passwordNMT`, `@extrasNMT`, `@imprimirTicketNMT`, `@storeSerialNumberNMT`,
        `@proveedorTimbrado`, `@usuarioOperativoResumenDiario`, `@pagoServiciosDatalogic`, `@remesasPrepagoIntegral`,
        `@usuarioPI`, `@contrasenaPI`, `@idPuntoVentaPI`, `@ventaTAE3VDigital`, `@url3VDigital`, `@usuario3VDigital`,
        `@password3VDigital`, `@timeOut3VDigital`, `@ventaTAEServyTAE`, `@urlServyTAE`, `@usuarioServyTAE`,
        `@passwordServyTAE`, `@timeOutServyTAE`);
END //

CREATE OR REPLACE PROCEDURE upMConfiguracionGeneral(
    IN `@codigoSucursal` SMALLINT, IN `@nivel` SMALLINT, IN `@permitirMultiplesSesiones` TINYINT,
    IN `@imprimirLogoEnFactura` TINYINT, IN `@restringirMargen` TINYINT, IN `@permitirDevolucionesCredito` TINYINT,
    IN `@presupuestoVenta` DECIMAL(19,4), IN `@fondoMaximoCaja` DECIMAL(19,4), IN `@porcentajeUtilidadMinima` DECIMAL(10,4),
    IN `@redondeo` DECIMAL(10,4), IN `@imprimirTicketVenta` TINYINT, IN `@pedidosReposicionVenta` TINYINT,
    IN `@existenciaNegativo` TINYINT, IN `@TasaIVA` SMALLINT, IN `@rutaRespaldo` VARCHAR(150), IN `@pagoConTarjetaCDP` TINYINT,
    IN `@URLCDP` VARCHAR(100), IN `@companiaCDP` VARCHAR(20), IN `@branchCDP` VARCHAR(20), IN `@usuarioCDP` VARCHAR(20),
    IN `@contrasenaCDP` VARCHAR(20), IN `@merchantCDP` VARCHAR(20), IN `@pagoConTarjetaLDI` TINYINT, IN `@ventaTAELDI` TINYINT,
    IN `@servidorLDI` VARCHAR(20), IN `@puertoLDI` VARCHAR(20), IN `@empresaLDI` VARCHAR(20), IN `@ventaTAEPagaTodo` TINYINT,
    IN `@pagoEmpresasPagaTodo` TINYINT, IN `@respaldarAutomaticamente` TINYINT, IN `@codigoImpresora` INT,
    IN `@rutaImpresora` VARCHAR(80), IN `@utilizarCajonDinero` TINYINT, IN `@diasVenta` INT, IN `@pagoEmpresasLDI` TINYINT,
    IN `@numeroAfiliacionLDI` VARCHAR(20), IN `@imprimirTicketEnPinPadLDI` TINYINT, IN `@hrsVigenciaCotizaciones` INT,
    IN `@apartarInventarioCotizaciones` TINYINT, IN `@columnasTicket` SMALLINT, IN `@logoEmpresa` LONGBLOB,
    IN `@pedirLoteCaducidad` TINYINT, IN `@mesesCaducidad` SMALLINT, IN `@proveedorPedidos` INT,
    IN `@porcentajeVentajaProveedor` DECIMAL(10,4), IN `@usuarioRecetaSALUTIS` VARCHAR(20), IN `@contraseñaRecetaSALUTIS` VARCHAR(20),
    IN `@regimenFiscal` VARCHAR(500), IN `@contraseñaVendedor` TINYINT, IN `@ventaTAEDatalogic` TINYINT,
    IN `@usuarioDatalogic` VARCHAR(50), IN `@contrasenaDatalogic` VARCHAR(50), IN `@grupoDatalogic` VARCHAR(4),
    IN `@cadenaDatalogic` VARCHAR(4), IN `@tiendaDatalogic` VARCHAR(4), IN `@keyDatalogic` VARCHAR(20), IN `@timeoutDatalogic` INT,
    IN `@urlDatalogic` VARCHAR(100), IN `@infoTicket` VARCHAR(150), IN `@imprimirIVA` TINYINT,
    IN `@usuarioOperativoRecibirAbono` TINYINT, IN `@resumenDiarioTicket` TINYINT, IN `@habilitarNoMasTickets` TINYINT,
    IN `@CIFNMT` VARCHAR(100), IN `@storeCodeNMT` VARCHAR(100), IN `@userNMT` VARCHAR(100), IN `@passwordNMT` VARCHAR(100),
    IN `@extrasNMT` VARCHAR(200), IN `@imprimirTicketNMT` TINYINT, IN `@storeSerialNumberNMT` VARCHAR(100),
    IN `@proveedorTimbrado` INT, IN `@usuarioOperativoResumenDiario` TINYINT, IN `@pagoServiciosDatalogic` TINYINT,
    IN `@remesasPrepagoIntegral` TINYINT, IN `@usuarioPI` VARCHAR(100), IN `@contrasenaPI` VARCHAR(100),
    IN `@idPuntoVentaPI` VARCHAR(100), IN `@ventaTAE3VDigital` TINYINT, IN `@url3VDigital` VARCHAR(100),
    IN `@usuario3VDigital` VARCHAR(100), IN `@password3VDigital` VARCHAR(100), IN `@timeOut3VDigital` VARCHAR(100),
    IN `@ventaTAEServyTAE` TINYINT, IN `@urlServyTAE` VARCHAR(100), IN `@usuarioServyTAE` VARCHAR(100),
    IN `@passwordServyTAE` VARCHAR(100), IN `@timeOutServyTAE` VARCHAR(100))
BEGIN
    -- la configuración de inicio que mostró la pantalla (upCConfiguracionGeneral opcion 2) llega
    -- como cambio: se crea aquí
    INSERT IGNORE INTO cnfConfiguracionGeneralCnf (codigoSucursal) VALUES (`@codigoSucursal`);
    UPDATE cnfConfiguracionGeneralCnf
       SET nivel = IFNULL(`@nivel`, 0), permitirMultiplesSesiones = IFNULL(`@permitirMultiplesSesiones`, 0),
           imprimirLogoEnFactura = IFNULL(`@imprimirLogoEnFactura`, 0), restringirMargen = IFNULL(`@restringirMargen`, 0),
           permitirDevolucionesCredito = IFNULL(`@permitirDevolucionesCredito`, 0),
           presupuestoVenta = IFNULL(`@presupuestoVenta`, 0), fondoMaximoCaja = IFNULL(`@fondoMaximoCaja`, 0),
           porcentajeUtilidadMinima = IFNULL(`@porcentajeUtilidadMinima`, 0), redondeo = IFNULL(`@redondeo`, 0),
           imprimirTicketVenta = IFNULL(`@imprimirTicketVenta`, 0), pedidosReposicionVenta = IFNULL(`@pedidosReposicionVenta`, 0),
           existenciaNegativo = IFNULL(`@existenciaNegativo`, 0), TasaIVA = IFNULL(`@TasaIVA`, 0),
           rutaRespaldo = IFNULL(`@rutaRespaldo`, ''), pagoConTarjetaCDP = IFNULL(`@pagoConTarjetaCDP`, 0),
           URLCDP = IFNULL(`@URLCDP`, ''), companiaCDP = IFNULL(`@companiaCDP`, ''), branchCDP = IFNULL(`@branchCDP`, ''),
           usuarioCDP = IFNULL(`@usuarioCDP`, ''), contrasenaCDP = IFNULL(`@contrasenaCDP`, ''),
           merchantCDP = IFNULL(`@merchantCDP`, ''), pagoConTarjetaLDI = IFNULL(`@pagoConTarjetaLDI`, 0),
           ventaTAELDI = IFNULL(`@ventaTAELDI`, 0), servidorLDI = IFNULL(`@servidorLDI`, ''), puertoLDI = IFNULL(`@puertoLDI`, ''),
           empresaLDI = IFNULL(`@empresaLDI`, ''), ventaTAEPagaTodo = IFNULL(`@ventaTAEPagaTodo`, 0),
           pagoEmpresasPagaTodo = IFNULL(`@pagoEmpresasPagaTodo`, 0),
           respaldarAutomaticamente = IFNULL(`@respaldarAutomaticamente`, 0), codigoImpresora = IFNULL(`@codigoImpresora`, 0),
           rutaImpresora = IFNULL(`@rutaImpresora`, ''), utilizarCajonDinero = IFNULL(`@utilizarCajonDinero`, 0),
           diasVenta = IFNULL(`@diasVenta`, 0), pagoEmpresasLDI = IFNULL(`@pagoEmpresasLDI`, 0),
           numeroAfiliacionLDI = IFNULL(`@numeroAfiliacionLDI`, ''), imprimirTicketEnPinPadLDI = IFNULL(`@imprimirTicketEnPinPadLDI`, 0),
           hrsVigenciaCotizaciones = IFNULL(`@hrsVigenciaCotizaciones`, 0),
           apartarInventarioCotizaciones = IFNULL(`@apartarInventarioCotizaciones`, 0),
           columnasTicket = IFNULL(`@columnasTicket`, 0), logoEmpresa = `@logoEmpresa`,
           pedirLoteCaducidad = IFNULL(`@pedirLoteCaducidad`, 0), mesesCaducidad = IFNULL(`@mesesCaducidad`, 0),
           proveedorPedidos = IFNULL(`@proveedorPedidos`, 0), porcentajeVentajaProveedor = IFNULL(`@porcentajeVentajaProveedor`, 0),
           usuarioRecetaSALUTIS = IFNULL(`@usuarioRecetaSALUTIS`, ''), `contraseñaRecetaSALUTIS` = IFNULL(`@contraseñaRecetaSALUTIS`, ''),
           regimenFiscal = IFNULL(`@regimenFiscal`, ''), `contraseñaVendedor` = IFNULL(`@contraseñaVendedor`, 0),
           ventaTAEDatalogic = IFNULL(`@ventaTAEDatalogic`, 0), usuarioDatalogic = IFNULL(`@usuarioDatalogic`, ''),
           contrasenaDatalogic = IFNULL(`@contrasenaDatalogic`, ''), grupoDatalogic = IFNULL(`@grupoDatalogic`, ''),
           cadenaDatalogic = IFNULL(`@cadenaDatalogic`, ''), tiendaDatalogic = IFNULL(`@tiendaDatalogic`, ''),
           keyDatalogic = IFNULL(`@keyDatalogic`, ''), timeoutDatalogic = IFNULL(`@timeoutDatalogic`, 0),
           urlDatalogic = IFNULL(`@urlDatalogic`, ''), infoTicket = IFNULL(`@infoTicket`, ''), imprimirIVA = IFNULL(`@imprimirIVA`, 0),
           usuarioOperativoRecibirAbonos = IFNULL(`@usuarioOperativoRecibirAbono`, 0),
           resumenDiarioTicket = IFNULL(`@resumenDiarioTicket`, 0), habilitarNoMasTickets = IFNULL(`@habilitarNoMasTickets`, 0),
           CIFNMT = IFNULL(`@CIFNMT`, ''), storeCodeNMT = IFNULL(`@storeCodeNMT`, ''), userNMT = IFNULL(`@userNMT`, ''),
           passwordNMT = IFNULL(`@passwordNMT`, ''), extrasNMT = IFNULL(`@extrasNMT`, ''),
           imprimirTicketNMT = IFNULL(`@imprimirTicketNMT`, 0), storeSerialNumberNMT = IFNULL(`@storeSerialNumberNMT`, ''),
           proveedorTimbrado = IFNULL(`@proveedorTimbrado`, 0),
           usuarioOperativoResumenDiario = IFNULL(`@usuarioOperativoResumenDiario`, 0),
           pagoServiciosDatalogic = IFNULL(`@pagoServiciosDatalogic`, 0), remesasPrepagoIntegral = IFNULL(`@remesasPrepagoIntegral`, 0),
           usuarioPI = IFNULL(`@usuarioPI`, ''), contrasenaPI = IFNULL(`@contrasenaPI`, ''), idPuntoVentaPI = IFNULL(`@idPuntoVentaPI`, ''),
           ventaTAE3VDigital = IFNULL(`@ventaTAE3VDigital`, 0), url3VDigital = IFNULL(`@url3VDigital`, ''),
           usuario3VDigital = IFNULL(`@usuario3VDigital`, ''), password3VDigital = IFNULL(`@password3VDigital`, ''),
           timeOut3VDigital = IFNULL(CAST(NULLIF(TRIM(`@timeOut3VDigital`), '') AS SIGNED), 0),
           ventaTAEServyTAE = IFNULL(`@ventaTAEServyTAE`, 0), urlServyTAE = IFNULL(`@urlServyTAE`, ''),
           usuarioServyTAE = IFNULL(`@usuarioServyTAE`, ''), passwordServyTAE = IFNULL(`@passwordServyTAE`, ''),
           timeOutServyTAE = IFNULL(CAST(NULLIF(TRIM(`@timeOutServyTAE`), '') AS SIGNED), 0)
     WHERE codigoSucursal = `@codigoSucursal`;
END //

-- ----------------------------------------------------------------------------- Factura electrónica
-- Los parámetros son las columnas de cnfConfiguracionFacturaElectronicaCnf (ClaseBase)
CREATE OR REPLACE PROCEDURE upCConfiguracionFacturaElectronica(
    IN `@rutaCertificado` VARCHAR(300), IN `@contraseñaCertificado` VARCHAR(50), IN `@rutaLlave` VARCHAR(300),
    IN `@numeroAprobacion` VARCHAR(50), IN `@añoAprobacion` INT, IN `@folioInicial` INT, IN `@folioFinal` INT,
    IN `@consecutivo` INT, IN `@serie` VARCHAR(10), IN `@rutaArchivosXMLyPDF` VARCHAR(200), IN `@impresionEnTicket` TINYINT,
    IN `@tipoFacturacion` VARCHAR(1), IN `@webServiceProveedor` VARCHAR(300), IN `@rutaCertificadoProveedor` VARCHAR(300),
    IN `@numeroAprobacionCBB` VARCHAR(50), IN `@fechaAprobacionCBB` DATETIME, IN `@imagenCBB` LONGBLOB,
    IN `@tipoPersona` VARCHAR(1), IN `@facturaGlobal` VARCHAR(1), IN `@webServiceCancelacionProveedor` VARCHAR(300),
    IN `@urlTimbradoPAX` VARCHAR(300), IN `@usuarioTimbradoPAX` VARCHAR(100), IN `@contrasenaTimbradoPAX` VARCHAR(100),
    IN `@urlCancelacionPAX` VARCHAR(300), IN `@usuarioCancelacionPAX` VARCHAR(100), IN `@contrasenaCancelacionPAX` VARCHAR(100),
    IN `@opcion` TINYINT)
BEGIN
    SELECT * FROM cnfConfiguracionFacturaElectronicaCnf LIMIT 1;
END //

CREATE OR REPLACE PROCEDURE upIConfiguracionFacturaElectronica(
    IN `@rutaCertificado` VARCHAR(300), IN `@contraseñaCertificado` VARCHAR(50), IN `@rutaLlave` VARCHAR(300),
    IN `@numeroAprobacion` VARCHAR(50), IN `@añoAprobacion` INT, IN `@folioInicial` INT, IN `@folioFinal` INT,
    IN `@consecutivo` INT, IN `@serie` VARCHAR(10), IN `@rutaArchivosXMLyPDF` VARCHAR(200), IN `@impresionEnTicket` TINYINT,
    IN `@tipoFacturacion` VARCHAR(1), IN `@webServiceProveedor` VARCHAR(300), IN `@rutaCertificadoProveedor` VARCHAR(300),
    IN `@numeroAprobacionCBB` VARCHAR(50), IN `@fechaAprobacionCBB` DATETIME, IN `@imagenCBB` LONGBLOB,
    IN `@tipoPersona` VARCHAR(1), IN `@facturaGlobal` VARCHAR(1), IN `@webServiceCancelacionProveedor` VARCHAR(300),
    IN `@urlTimbradoPAX` VARCHAR(300), IN `@usuarioTimbradoPAX` VARCHAR(100), IN `@contrasenaTimbradoPAX` VARCHAR(100),
    IN `@urlCancelacionPAX` VARCHAR(300), IN `@usuarioCancelacionPAX` VARCHAR(100), IN `@contrasenaCancelacionPAX` VARCHAR(100))
BEGIN
    IF EXISTS (SELECT 1 FROM cnfConfiguracionFacturaElectronicaCnf) THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'La configuración de la factura electrónica ya existe';
    END IF;
    INSERT INTO cnfConfiguracionFacturaElectronicaCnf (rutaCertificado) VALUES ('');
    CALL upMConfiguracionFacturaElectronica(`@rutaCertificado`, `@contraseñaCertificado`, `@rutaLlave`, `@numeroAprobacion`,
        `@añoAprobacion`, `@folioInicial`, `@folioFinal`, `@consecutivo`, `@serie`, `@rutaArchivosXMLyPDF`, `@impresionEnTicket`,
        `@tipoFacturacion`, `@webServiceProveedor`, `@rutaCertificadoProveedor`, `@numeroAprobacionCBB`, `@fechaAprobacionCBB`,
        `@imagenCBB`, `@tipoPersona`, `@facturaGlobal`, `@webServiceCancelacionProveedor`, `@urlTimbradoPAX`,
        `@usuarioTimbradoPAX`, `@contrasenaTimbradoPAX`, `@urlCancelacionPAX`, `@usuarioCancelacionPAX`,
        `@contrasenaCancelacionPAX`, 1);
END //

-- Opcion 1: todos los datos; 2: el consecutivo avanza uno (una factura timbrada)
CREATE OR REPLACE PROCEDURE upMConfiguracionFacturaElectronica(
    IN `@rutaCertificado` VARCHAR(300), IN `@contraseñaCertificado` VARCHAR(50), IN `@rutaLlave` VARCHAR(300),
    IN `@numeroAprobacion` VARCHAR(50), IN `@añoAprobacion` INT, IN `@folioInicial` INT, IN `@folioFinal` INT,
    IN `@consecutivo` INT, IN `@serie` VARCHAR(10), IN `@rutaArchivosXMLyPDF` VARCHAR(200), IN `@impresionEnTicket` TINYINT,
    IN `@tipoFacturacion` VARCHAR(1), IN `@webServiceProveedor` VARCHAR(300), IN `@rutaCertificadoProveedor` VARCHAR(300),
    IN `@numeroAprobacionCBB` VARCHAR(50), IN `@fechaAprobacionCBB` DATETIME, IN `@imagenCBB` LONGBLOB,
    IN `@tipoPersona` VARCHAR(1), IN `@facturaGlobal` VARCHAR(1), IN `@webServiceCancelacionProveedor` VARCHAR(300),
    IN `@urlTimbradoPAX` VARCHAR(300), IN `@usuarioTimbradoPAX` VARCHAR(100), IN `@contrasenaTimbradoPAX` VARCHAR(100),
    IN `@urlCancelacionPAX` VARCHAR(300), IN `@usuarioCancelacionPAX` VARCHAR(100), IN `@contrasenaCancelacionPAX` VARCHAR(100),
    IN `@opcion` TINYINT)
BEGIN
    IF `@opcion` = 2 THEN
        UPDATE cnfConfiguracionFacturaElectronicaCnf SET consecutivo = consecutivo + 1;
    ELSE
        IF NOT EXISTS (SELECT 1 FROM cnfConfiguracionFacturaElectronicaCnf) THEN
            INSERT INTO cnfConfiguracionFacturaElectronicaCnf (rutaCertificado) VALUES ('');
        END IF;
        UPDATE cnfConfiguracionFacturaElectronicaCnf
           SET rutaCertificado = IFNULL(`@rutaCertificado`, ''), `contraseñaCertificado` = IFNULL(`@contraseñaCertificado`, ''),
               rutaLlave = IFNULL(`@rutaLlave`, ''), numeroAprobacion = IFNULL(`@numeroAprobacion`, ''),
               `añoAprobacion` = IFNULL(`@añoAprobacion`, 0), folioInicial = IFNULL(`@folioInicial`, 0),
               folioFinal = IFNULL(`@folioFinal`, 0), consecutivo = IFNULL(`@consecutivo`, 0), serie = IFNULL(`@serie`, ''),
               rutaArchivosXMLyPDF = IFNULL(`@rutaArchivosXMLyPDF`, ''), impresionEnTicket = IFNULL(`@impresionEnTicket`, 0),
               tipoFacturacion = IFNULL(`@tipoFacturacion`, ''), webServiceProveedor = IFNULL(`@webServiceProveedor`, ''),
               rutaCertificadoProveedor = IFNULL(`@rutaCertificadoProveedor`, ''),
               numeroAprobacionCBB = IFNULL(`@numeroAprobacionCBB`, ''),
               fechaAprobacionCBB = IFNULL(`@fechaAprobacionCBB`, '1900-01-01'), imagenCBB = `@imagenCBB`,
               tipoPersona = IFNULL(`@tipoPersona`, ''), facturaGlobal = IFNULL(`@facturaGlobal`, ''),
               webServiceCancelacionProveedor = IFNULL(`@webServiceCancelacionProveedor`, ''),
               urlTimbradoPAX = IFNULL(`@urlTimbradoPAX`, ''), usuarioTimbradoPAX = IFNULL(`@usuarioTimbradoPAX`, ''),
               contrasenaTimbradoPAX = IFNULL(`@contrasenaTimbradoPAX`, ''), urlCancelacionPAX = IFNULL(`@urlCancelacionPAX`, ''),
               usuarioCancelacionPAX = IFNULL(`@usuarioCancelacionPAX`, ''),
               contrasenaCancelacionPAX = IFNULL(`@contrasenaCancelacionPAX`, '');
    END IF;
END //

-- ----------------------------------------------------------------------------- Registro del producto
-- Opcion 1: el registro
CREATE OR REPLACE PROCEDURE upCRegistroProducto(IN `@numeroLicencia` VARCHAR(50), IN `@actualizarDatosCliente` TINYINT,
                                                IN `@IDActualizacion` INT, IN `@opcion` TINYINT)
BEGIN
    SELECT numeroLicencia, actualizarDatosCliente, IDActualizacion FROM cnfRegistroProducto LIMIT 1;
END //

-- El registro es uno: la licencia nueva reemplaza a la anterior
CREATE OR REPLACE PROCEDURE upIRegistroProducto(IN `@numeroLicencia` VARCHAR(50), IN `@actualizarDatosCliente` TINYINT,
                                                IN `@IDActualizacion` INT)
BEGIN
    DELETE FROM cnfRegistroProducto;
    INSERT INTO cnfRegistroProducto (numeroLicencia, actualizarDatosCliente, IDActualizacion)
    VALUES (IFNULL(`@numeroLicencia`, ''), IFNULL(`@actualizarDatosCliente`, 0), IFNULL(`@IDActualizacion`, 0));
END //

-- Opcion 1: la licencia; 2: si hay que mandar los datos del cliente; 3: la última actualización
CREATE OR REPLACE PROCEDURE upMRegistroProducto(IN `@numeroLicencia` VARCHAR(50), IN `@actualizarDatosCliente` TINYINT,
                                                IN `@IDActualizacion` INT, IN `@opcion` TINYINT)
BEGIN
    IF NOT EXISTS (SELECT 1 FROM cnfRegistroProducto) THEN
        INSERT INTO cnfRegistroProducto (numeroLicencia) VALUES ('');
    END IF;
    CASE `@opcion`
        WHEN 1 THEN UPDATE cnfRegistroProducto SET numeroLicencia = IFNULL(`@numeroLicencia`, '');
        WHEN 2 THEN UPDATE cnfRegistroProducto SET actualizarDatosCliente = IFNULL(`@actualizarDatosCliente`, 0);
        ELSE UPDATE cnfRegistroProducto SET IDActualizacion = IFNULL(`@IDActualizacion`, 0);
    END CASE;
END //

-- Opcion 1: los datos del cliente (la sucursal y su licencia) que pide el servicio de actualización
CREATE OR REPLACE PROCEDURE upCDatosCliente(IN `@opcion` TINYINT)
BEGIN
    SELECT s.codigoSucursal AS codigoCliente, s.nombreSucursal AS nombreCliente, IFNULL(r.numeroLicencia, '') AS numeroLicencia,
           s.RFC, NOW() AS fechaAlta, NOW() AS fechaUltimaActualizacion, s.estatus, s.direccion, s.colonia, s.codigoPostal,
           s.ciudad, s.municipioDelegacion, s.estado, s.telefono, '' AS correoElectronico, 0 AS tipoLicencia
      FROM cnfConfiguracionGeneralCnf c
      JOIN catSucursalesCat s ON s.codigoSucursal = c.codigoSucursal
      LEFT JOIN cnfRegistroProducto r ON 1 = 1
     LIMIT 1;
END //

-- ----------------------------------------------------------------------------- Sucursales
-- La sucursal por su clave (tipoConsulta 1) o todas
CREATE OR REPLACE PROCEDURE upCSucursales(IN `@codigoSucursal` INT, IN `@nombreSucursal` VARCHAR(100), IN `@tipoConsulta` TINYINT,
                                          IN `@consulta` TINYINT, IN `@opcion` TINYINT)
BEGIN
    SELECT * FROM catSucursalesCat
     WHERE `@tipoConsulta` <> 1 OR codigoSucursal = `@codigoSucursal`
     ORDER BY codigoSucursal;
END //

-- Alta: la clave la da la base y regresa al llamador
CREATE OR REPLACE PROCEDURE upISucursales(
    INOUT `@codigoSucursal` SMALLINT, IN `@nombreSucursal` VARCHAR(80), IN `@estatus` VARCHAR(1), IN `@codigoEmpresa` SMALLINT,
    IN `@direccion` VARCHAR(80), IN `@colonia` VARCHAR(40), IN `@codigoPostal` VARCHAR(6), IN `@ciudad` VARCHAR(80),
    IN `@municipioDelegacion` VARCHAR(80), IN `@estado` VARCHAR(80), IN `@telefono` VARCHAR(80), IN `@codigoZona` SMALLINT,
    IN `@codigoPlaza` SMALLINT, IN `@codigoSubPlaza` SMALLINT, IN `@nombreServidor` VARCHAR(50), IN `@nombreBaseDatos` VARCHAR(50),
    IN `@usuarioSQL` VARCHAR(50), IN `@claveSQL` VARCHAR(50), IN `@codigoTasaIVA` SMALLINT, IN `@codigoClienteNadro` VARCHAR(9),
    IN `@RFC` VARCHAR(13), IN `@expedidoEnDireccion` VARCHAR(80), IN `@expedidoEnColonia` VARCHAR(40),
    IN `@expedidoEnCodigoPostal` VARCHAR(6), IN `@expedidoEnCiudad` VARCHAR(40), IN `@expedidoEnMunicipioDelegacion` VARCHAR(40),
    IN `@expedidoEnEstado` VARCHAR(40), IN `@nombreComercial` VARCHAR(100), IN `@codigoPais` INT, IN `@nombrePais` VARCHAR(50),
    IN `@codigoEstado` INT, IN `@codigoMunicipio` VARCHAR(3), IN `@expedidoCodigoPais` INT, IN `@expedidoNombrePais` VARCHAR(50),
    IN `@expedidoCodigoEstado` INT, IN `@expedidoCodigoMunicipio` VARCHAR(3), IN `@repetirDatos` TINYINT)
BEGIN
    SET `@codigoSucursal` = (SELECT IFNULL(MAX(codigoSucursal), 0) + 1 FROM catSucursalesCat);
    INSERT INTO catSucursalesCat (codigoSucursal) VALUES (`@codigoSucursal`);
    CALL upMSucursales(`@codigoSucursal`, `@nombreSucursal`, `@estatus`, `@codigoEmpresa`, `@direccion`, `@colonia`,
        `@codigoPostal`, `@ciudad`, `@municipioDelegacion`, `@estado`, `@telefono`, `@codigoZona`, `@codigoPlaza`, `@codigoSubPlaza`,
        `@nombreServidor`, `@nombreBaseDatos`, `@usuarioSQL`, `@claveSQL`, `@codigoTasaIVA`, `@codigoClienteNadro`, `@RFC`,
        `@expedidoEnDireccion`, `@expedidoEnColonia`, `@expedidoEnCodigoPostal`, `@expedidoEnCiudad`,
        `@expedidoEnMunicipioDelegacion`, `@expedidoEnEstado`, `@nombreComercial`, `@codigoPais`, `@nombrePais`, `@codigoEstado`,
        `@codigoMunicipio`, `@expedidoCodigoPais`, `@expedidoNombrePais`, `@expedidoCodigoEstado`, `@expedidoCodigoMunicipio`,
        `@repetirDatos`);
END //

CREATE OR REPLACE PROCEDURE upMSucursales(
    IN `@codigoSucursal` SMALLINT, IN `@nombreSucursal` VARCHAR(80), IN `@estatus` VARCHAR(1), IN `@codigoEmpresa` SMALLINT,
    IN `@direccion` VARCHAR(80), IN `@colonia` VARCHAR(40), IN `@codigoPostal` VARCHAR(6), IN `@ciudad` VARCHAR(80),
    IN `@municipioDelegacion` VARCHAR(80), IN `@estado` VARCHAR(80), IN `@telefono` VARCHAR(80), IN `@codigoZona` SMALLINT,
    IN `@codigoPlaza` SMALLINT, IN `@codigoSubPlaza` SMALLINT, IN `@nombreServidor` VARCHAR(50), IN `@nombreBaseDatos` VARCHAR(50),
    IN `@usuarioSQL` VARCHAR(50), IN `@claveSQL` VARCHAR(50), IN `@codigoTasaIVA` SMALLINT, IN `@codigoClienteNadro` VARCHAR(9),
    IN `@RFC` VARCHAR(13), IN `@expedidoEnDireccion` VARCHAR(80), IN `@expedidoEnColonia` VARCHAR(40),
    IN `@expedidoEnCodigoPostal` VARCHAR(6), IN `@expedidoEnCiudad` VARCHAR(40), IN `@expedidoEnMunicipioDelegacion` VARCHAR(40),
    IN `@expedidoEnEstado` VARCHAR(40), IN `@nombreComercial` VARCHAR(100), IN `@codigoPais` INT, IN `@nombrePais` VARCHAR(50),
    IN `@codigoEstado` INT, IN `@codigoMunicipio` VARCHAR(3), IN `@expedidoCodigoPais` INT, IN `@expedidoNombrePais` VARCHAR(50),
    IN `@expedidoCodigoEstado` INT, IN `@expedidoCodigoMunicipio` VARCHAR(3), IN `@repetirDatos` TINYINT)
BEGIN
    IF NOT EXISTS (SELECT 1 FROM catSucursalesCat WHERE codigoSucursal = `@codigoSucursal`) THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'La sucursal no existe';
    END IF;
    UPDATE catSucursalesCat
       SET nombreSucursal = IFNULL(`@nombreSucursal`, ''), estatus = IFNULL(`@estatus`, 'A'),
           codigoEmpresa = IFNULL(`@codigoEmpresa`, 0), direccion = IFNULL(`@direccion`, ''), colonia = IFNULL(`@colonia`, ''),
           codigoPostal = IFNULL(`@codigoPostal`, ''), ciudad = LEFT(IFNULL(`@ciudad`, ''), 40),
           municipioDelegacion = LEFT(IFNULL(`@municipioDelegacion`, ''), 40), estado = LEFT(IFNULL(`@estado`, ''), 40),
           telefono = LEFT(IFNULL(`@telefono`, ''), 40), codigoZona = IFNULL(`@codigoZona`, 0),
           codigoPlaza = IFNULL(`@codigoPlaza`, 0), codigoSubPlaza = IFNULL(`@codigoSubPlaza`, 0),
           nombreServidor = IFNULL(`@nombreServidor`, ''), nombreBaseDatos = IFNULL(`@nombreBaseDatos`, ''),
           usuarioSQL = LEFT(IFNULL(`@usuarioSQL`, ''), 30), claveSQL = IFNULL(`@claveSQL`, ''),
           codigoTasaIVA = IFNULL(`@codigoTasaIVA`, 0), codigoClienteNadro = IFNULL(`@codigoClienteNadro`, ''),
           RFC = IFNULL(`@RFC`, ''), expedidoEnDireccion = IFNULL(`@expedidoEnDireccion`, ''),
           expedidoEnColonia = IFNULL(`@expedidoEnColonia`, ''), expedidoEnCodigoPostal = IFNULL(`@expedidoEnCodigoPostal`, ''),
           expedidoEnCiudad = IFNULL(`@expedidoEnCiudad`, ''),
           expedidoEnMunicipioDelegacion = IFNULL(`@expedidoEnMunicipioDelegacion`, ''),
           expedidoEnEstado = IFNULL(`@expedidoEnEstado`, ''), nombreComercial = IFNULL(`@nombreComercial`, ''),
           codigoPais = IFNULL(`@codigoPais`, 0), nombrePais = IFNULL(`@nombrePais`, ''), codigoEstado = IFNULL(`@codigoEstado`, 0),
           codigoMunicipio = IFNULL(`@codigoMunicipio`, ''), expedidoCodigoPais = IFNULL(`@expedidoCodigoPais`, 0),
           expedidoNombrePais = IFNULL(`@expedidoNombrePais`, ''), expedidoCodigoEstado = IFNULL(`@expedidoCodigoEstado`, 0),
           expedidoCodigoMunicipio = IFNULL(`@expedidoCodigoMunicipio`, ''), repetirDatos = IFNULL(`@repetirDatos`, 0)
     WHERE codigoSucursal = `@codigoSucursal`;
END //

-- Opcion 1: países, estados, municipios y colonias (cuatro resultados); 2: estados del país;
-- 3: municipios del estado; 4: colonias del código postal; 5: países
CREATE OR REPLACE PROCEDURE upCPaisesEstados(IN `@codigoPais` INT, IN `@codigoEstado` INT, IN `@codigoMunicipio` VARCHAR(3),
                                             IN `@codigoPostal` VARCHAR(5), IN `@opcion` INT)
BEGIN
    IF `@opcion` IN (1, 5) THEN
        SELECT codigoPais, nombrePais FROM catPaisesCat ORDER BY nombrePais;
    END IF;
    IF `@opcion` IN (1, 2) THEN
        SELECT codigoPais, codigoEstado, nombreEstado FROM catEstadosCat
         WHERE `@opcion` = 1 OR codigoPais = `@codigoPais` ORDER BY nombreEstado;
    END IF;
    IF `@opcion` IN (1, 3) THEN
        SELECT codigoPais, codigoEstado, codigoMunicipio, nombreMunicipio FROM catMunicipiosCat
         WHERE `@opcion` = 1 OR codigoEstado = `@codigoEstado` ORDER BY nombreMunicipio;
    END IF;
    IF `@opcion` IN (1, 4) THEN
        SELECT codigoPais, codigoEstado, codigoMunicipio, codigoPostal, colonia FROM catColoniasCPCat
         WHERE `@opcion` = 1 OR codigoPostal = `@codigoPostal` ORDER BY colonia;
    END IF;
END //

-- ----------------------------------------------------------------------------- Impresoras y tickets
-- Opcion 1: el catálogo de impresoras para elegir (nombre y clave); 2: la impresora que tiene la
-- configuración, con sus secuencias
CREATE OR REPLACE PROCEDURE upCImpresoras(IN `@codigoImpresora` INT, IN `@nombreImpresora` VARCHAR(50), IN `@tipoConsulta` TINYINT,
                                          IN `@consulta` TINYINT, IN `@opcion` INT)
BEGIN
    IF `@opcion` = 2 THEN
        SELECT i.* FROM cnfImpresorasCat i
          JOIN cnfConfiguracionGeneralCnf c ON c.codigoImpresora = i.codigoImpresora
         LIMIT 1;
    ELSE
        SELECT nombreImpresora, codigoImpresora FROM cnfImpresorasCat ORDER BY codigoImpresora;
    END IF;
END //

-- Los renglones de una sección del ticket (sin sección: todos los del tipo)
CREATE OR REPLACE PROCEDURE upCImpresionTickets(IN `@seccion` VARCHAR(1), IN `@tipoTicket` VARCHAR(1))
BEGIN
    SELECT tipoTicket, renglon, etiqueta, formula, columna, saltos, seccion FROM cnfImpresionTicketsCnf
     WHERE tipoTicket = `@tipoTicket` AND (IFNULL(`@seccion`, '') = '' OR seccion = `@seccion`)
     ORDER BY seccion, renglon;
END //

DELIMITER ;
