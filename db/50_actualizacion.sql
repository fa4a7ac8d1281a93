-- Área 50: lo que sólo usa el servicio de actualizaciones 002 (ServicioWindowsBelvoVio): la configuración de
-- los envíos y sus horas, lo pendiente de enviar al servicio web (resumen diario de movimientos y de servicios
-- electrónicos, productos, servicios activos), las imágenes y mensajes que llegan de él, y la integración de
-- los archivos de los proveedores (cambio de precios, precios y ofertas para pedidos, facturas, bonificaciones).
-- Las tablas de las otras áreas (productos 20, compras 30, ventas 40, configuración 10) se usan como estén.
USE BDBelvoVio;

-- Cada envío al servicio web: cuándo fue el último y cada cuántas horas toca (tipoMovimiento:
-- resumenMovimientos, resumenServiciosElec, imagenesPublicidad, mensajesBanner). ClaseBase arma los
-- parámetros de upCHoras y upMconResumenDiarioMovimientos con estas columnas.
CREATE TABLE IF NOT EXISTS conConfiguracionEnviosCnf (
    tipoMovimiento VARCHAR(30) NOT NULL PRIMARY KEY,
    fechaUltimoEnvio DATETIME NOT NULL,
    intervaloHoras INT NOT NULL DEFAULT 24
);

-- Productos del catálogo que ya se mandaron al servicio web (ActualizaCatalogo)
CREATE TABLE IF NOT EXISTS conProductosEnviados (
    codigoProducto INT NOT NULL PRIMARY KEY,
    fechaEnvio DATETIME NOT NULL
);

DELIMITER //

-- ----------------------------------------------------------------------------- Envíos al servicio web
-- Opcion 1: la configuración de cada envío
CREATE OR REPLACE PROCEDURE upCHoras(IN `@tipoMovimiento` VARCHAR(30), IN `@fechaUltimoEnvio` DATETIME,
                                     IN `@intervaloHoras` INT, IN `@opcion` TINYINT)
BEGIN
    SELECT tipoMovimiento, fechaUltimoEnvio, intervaloHoras FROM conConfiguracionEnviosCnf
     WHERE `@opcion` = 1 ORDER BY tipoMovimiento;
END //

-- El envío se hizo: su fecha pasa a ahora. Opcion 1: resumen de movimientos, imágenes y mensajes;
-- 3: resumen de servicios electrónicos
CREATE OR REPLACE PROCEDURE upMconResumenDiarioMovimientos(IN `@tipoMovimiento` VARCHAR(30), IN `@fechaUltimoEnvio` DATETIME,
                                                           IN `@intervaloHoras` INT, IN `@opcion` TINYINT)
BEGIN
    IF `@opcion` NOT IN (1, 3) THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'Opción de envío no válida';
    END IF;
    UPDATE conConfiguracionEnviosCnf SET fechaUltimoEnvio = NOW() WHERE tipoMovimiento = `@tipoMovimiento`;
END //

-- Lo que hay que mandar desde el último envío. Opcion 1: el concentrado diario de movimientos por
-- producto (desde el día del último envío, que se vuelve a mandar con lo que sumó después); 2: el
-- siguiente lote de productos que el servicio no tiene; 3: los servicios electrónicos y su estatus;
-- 4: el concentrado diario de servicios electrónicos. Todo con el número de licencia de la tienda.
CREATE OR REPLACE PROCEDURE upCResumenDiarioMovimientos(IN `@Opcion` INT, IN `@fechaUltimoMovimiento` DATETIME)
BEGIN
    DECLARE vLicencia VARCHAR(50) DEFAULT IFNULL((SELECT numeroLicencia FROM cnfRegistroProducto LIMIT 1), '');
    CASE `@Opcion`
    WHEN 1 THEN
        SELECT vLicencia AS numeroLicencia, fecha, codigoRelacionado, descripcionProducto, cantidadVendida, cantidadDevueltaVenta,
               cantidadPedida, cantidadCompra, cantidadDevueltaCompra, precioVenta, precioCompra, proveedor1, RFCProveedor1,
               cantidadProveedor1, proveedor2, RFCProveedor2, cantidadProveedor2, proveedor3, RFCProveedor3, cantidadProveedor3,
               proveedor4, RFCProveedor4, cantidadProveedor4, proveedor5, RFCProveedor5, cantidadProveedor5, laboratorioVenta,
               laboratorioCompra, precioFarmacia, costoPromedio
          FROM conResumenDiarioMovimientos
         WHERE fecha >= DATE(`@fechaUltimoMovimiento`)
         ORDER BY fecha, codigoRelacionado;
    WHEN 2 THEN
        SELECT vLicencia AS numeroLicencia, P.codigoProducto,
               IFNULL((SELECT C.codigoRelacionado FROM catProductosCodigosCat C WHERE C.codigoProducto = P.codigoProducto
                        ORDER BY C.renglon LIMIT 1), '') AS codigoRelacionado,
               P.descripcionProducto, P.estatus, P.gravaIVA, P.tipoProducto, IFNULL(L.descripcionLaboratorio, '') AS laboratorio,
               IFNULL(D.descripcionDepartamento, '') AS departamento, P.precioPublicoVenta, P.precioFarmaciaCompra
          FROM catProductosCat P
          LEFT JOIN catLaboratoriosCat L ON L.codigoLaboratorio = P.codigoLaboratorio
          LEFT JOIN catDepartamentosCat D ON D.codigoDepartamento = P.codigoDepartamento
         WHERE NOT EXISTS (SELECT 1 FROM conProductosEnviados E WHERE E.codigoProducto = P.codigoProducto)
         ORDER BY P.codigoProducto
         LIMIT 500;
    WHEN 3 THEN
        SELECT vLicencia AS numeroLicencia, codigoServicioElectronico, SKU, descripcion, proveedor, status, proveedorServicio
          FROM catServiciosElectronicosCat
         ORDER BY codigoServicioElectronico;
    WHEN 4 THEN
        SELECT vLicencia AS numeroLicencia, fecha, codigoServicioElectronico, cantidadVendida, montoPagoServicios
          FROM conResumenDiarioServiciosElectronicos
         WHERE fecha >= DATE(`@fechaUltimoMovimiento`)
         ORDER BY fecha, codigoServicioElectronico;
    ELSE
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'Opción de consulta no válida';
    END CASE;
END //

-- Opcion 1: el lote de productos que regresó upCResumenDiarioMovimientos (opcion 2) quedó enviado
CREATE OR REPLACE PROCEDURE upMProductosEnviados(IN `@opcion` INT)
BEGIN
    IF `@opcion` = 1 THEN
        INSERT INTO conProductosEnviados (codigoProducto, fechaEnvio)
        SELECT P.codigoProducto, NOW() FROM catProductosCat P
         WHERE NOT EXISTS (SELECT 1 FROM conProductosEnviados E WHERE E.codigoProducto = P.codigoProducto)
         ORDER BY P.codigoProducto
         LIMIT 500;
    END IF;
END //

-- ----------------------------------------------------------------------------- Publicidad que llega del servicio web
CREATE OR REPLACE PROCEDURE upICnfFotosPublicidad(IN `@nombreFoto` VARCHAR(50), IN `@foto` LONGBLOB)
BEGIN
    REPLACE INTO cnfFotosPublicidad (nombreFoto, foto) VALUES (`@nombreFoto`, `@foto`);
END //

-- Opcion 1: todas las imágenes; 2: la del nombre
CREATE OR REPLACE PROCEDURE upECnfFotosPublicidad(IN `@nombreFoto` VARCHAR(50), IN `@opcion` TINYINT)
BEGIN
    DELETE FROM cnfFotosPublicidad WHERE `@opcion` = 1 OR nombreFoto = `@nombreFoto`;
END //

CREATE OR REPLACE PROCEDURE upIMensajesBanner(IN `@mensajeBanner` VARCHAR(500))
BEGIN
    INSERT INTO cnfMensajesBanner (mensajeBanner) VALUES (`@mensajeBanner`);
END //

-- Opcion 1: todos los mensajes (los reemplazan los que mandó el servicio web)
CREATE OR REPLACE PROCEDURE upEMensajesBanner(IN `@mensajeBanner` VARCHAR(500), IN `@opcion` TINYINT)
BEGIN
    DELETE FROM cnfMensajesBanner WHERE `@opcion` = 1 OR mensajeBanner = `@mensajeBanner`;
END //

-- ----------------------------------------------------------------------------- Archivos de los proveedores
-- El servicio deja el archivo del proveedor (de su FTP o de su carpeta) en la ruta del layout, en esta
-- máquina; cada campo de un renglón está en su posición fija (inicio desde 1 y longitud). @baseDatos y
-- @servidor son la base y el servidor de la conexión, los mismos en que corre el procedimiento.

-- Los renglones del archivo en tmpArchivoProveedor (renglon, texto); error si no se puede leer
CREATE OR REPLACE PROCEDURE upLeeArchivoProveedor(IN `@fileName` VARCHAR(200))
BEGIN
    DECLARE vTexto LONGTEXT DEFAULT CONVERT(LOAD_FILE(REPLACE(`@fileName`, '\\', '/')) USING latin1);
    DECLARE vInicio INT DEFAULT 1;
    DECLARE vFin INT;
    DECLARE vRenglon INT DEFAULT 0;
    IF vTexto IS NULL THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'No se pudo leer el archivo del proveedor';
    END IF;
    DROP TEMPORARY TABLE IF EXISTS tmpArchivoProveedor;
    CREATE TEMPORARY TABLE tmpArchivoProveedor (renglon INT NOT NULL PRIMARY KEY, texto VARCHAR(2000) NOT NULL);
    WHILE vInicio <= CHAR_LENGTH(vTexto) DO
        SET vFin = LOCATE('\n', vTexto, vInicio);
        IF vFin = 0 THEN SET vFin = CHAR_LENGTH(vTexto) + 1; END IF;
        SET vRenglon = vRenglon + 1;
        INSERT INTO tmpArchivoProveedor VALUES (vRenglon, TRIM(TRAILING '\r' FROM SUBSTRING(vTexto, vInicio, vFin - vInicio)));
        SET vInicio = vFin + 1;
    END WHILE;
    DELETE FROM tmpArchivoProveedor WHERE TRIM(texto) = '';
END //

-- El campo de un renglón (sin espacios); vacío si el layout no lo trae
CREATE OR REPLACE FUNCTION fnCampoArchivo(`@texto` VARCHAR(2000), `@inicio` INT, `@longitud` INT) RETURNS VARCHAR(2000)
    DETERMINISTIC
BEGIN
    RETURN IF(IFNULL(`@inicio`, 0) < 1 OR IFNULL(`@longitud`, 0) < 1, '', TRIM(SUBSTRING(`@texto`, `@inicio`, `@longitud`)));
END //

-- El número de un campo; NULL si no es número (títulos, renglones incompletos)
CREATE OR REPLACE FUNCTION fnNumeroArchivo(`@campo` VARCHAR(2000)) RETURNS DECIMAL(19,4)
    DETERMINISTIC
BEGIN
    RETURN IF(`@campo` REGEXP '^-?[0-9]+([.][0-9]+)?$', CAST(`@campo` AS DECIMAL(19,4)), NULL);
END //

-- El producto del código que trae el archivo: código relacionado (de barras) o código del proveedor
CREATE OR REPLACE FUNCTION fnProductoArchivo(`@codigoProveedor` INT, `@codigo` VARCHAR(50)) RETURNS INT
    READS SQL DATA
BEGIN
    RETURN IFNULL((SELECT codigoProducto FROM catProductosCodigosCat WHERE codigoRelacionado = `@codigo` LIMIT 1),
                  (SELECT codigoProducto FROM catProductosProveedoresCodigosCat
                    WHERE codigoProveedor = `@codigoProveedor` AND codigoProductoProveedor = `@codigo` LIMIT 1));
END //

-- Cambio de precios: el precio público nuevo de cada producto queda pendiente en catProductosCambioPrecios,
-- donde lo toma el cambio de precios del catálogo de productos (una vez cada precio pendiente: el servicio
-- vuelve a integrar el archivo cada vez que le toca)
CREATE OR REPLACE PROCEDURE upIntegraArchivoCambioPrecios(IN `@codigoProveedor` INT, IN `@baseDatos` VARCHAR(200),
    IN `@fileName` VARCHAR(200), IN `@servidor` VARCHAR(200), IN `@codigoRelacionadoInicio` INT,
    IN `@codigoRelacionadoLongitud` INT, IN `@precioPublicoInicio` INT, IN `@precioPublicoLongitud` INT)
BEGIN
    CALL upLeeArchivoProveedor(`@fileName`);
    INSERT INTO catProductosCambioPrecios (codigoProducto, codigoProveedor, codigoRelacionado, precioPublicoNuevo, fechaRegistro)
    SELECT codigoProducto, `@codigoProveedor`, codigoRelacionado, precio, NOW()
      FROM (SELECT fnProductoArchivo(`@codigoProveedor`, fnCampoArchivo(texto, `@codigoRelacionadoInicio`, `@codigoRelacionadoLongitud`)) AS codigoProducto,
                   fnCampoArchivo(texto, `@codigoRelacionadoInicio`, `@codigoRelacionadoLongitud`) AS codigoRelacionado,
                   fnNumeroArchivo(fnCampoArchivo(texto, `@precioPublicoInicio`, `@precioPublicoLongitud`)) AS precio
              FROM tmpArchivoProveedor) A
     WHERE codigoProducto IS NOT NULL AND precio IS NOT NULL
       AND NOT EXISTS (SELECT 1 FROM catProductosCambioPrecios X WHERE X.codigoProducto = A.codigoProducto
                          AND X.fechaActualizacion IS NULL AND X.precioPublicoNuevo = A.precio);
    DROP TEMPORARY TABLE tmpArchivoProveedor;
END //

-- Precios de catálogo del proveedor para los pedidos (tipoCatálogo P): precio farmacia y descuento financiero
CREATE OR REPLACE PROCEDURE upIntegraArchivoPreciosPedidos(IN `@codigoProveedor` INT, IN `@baseDatos` VARCHAR(200),
    IN `@fileName` VARCHAR(200), IN `@servidor` VARCHAR(200), IN `@zonaInicio` INT, IN `@zonaLongitud` INT,
    IN `@codigoRelacionadoInicio` INT, IN `@codigoRelacionadoLongitud` INT, IN `@precioFarmaciaInicio` INT,
    IN `@precioFarmaciaLongitud` INT, IN `@descuentoFinancieroInicio` INT, IN `@descuentoFinancieroLongitud` INT,
    IN `@antibioticoInicio` INT, IN `@antibioticoLongitud` INT)
BEGIN
    CALL upIntegraArchivoPrecios(`@codigoProveedor`, 'P', `@fileName`, `@zonaInicio`, `@zonaLongitud`, `@codigoRelacionadoInicio`,
        `@codigoRelacionadoLongitud`, `@precioFarmaciaInicio`, `@precioFarmaciaLongitud`, 0, 0,
        `@descuentoFinancieroInicio`, `@descuentoFinancieroLongitud`);
END //

-- Ofertas del proveedor para los pedidos (tipoCatálogo O): precio farmacia, descuento de la oferta y financiero
CREATE OR REPLACE PROCEDURE upIntegraArchivoOfertasPedidos(IN `@codigoProveedor` INT, IN `@baseDatos` VARCHAR(200),
    IN `@fileName` VARCHAR(200), IN `@servidor` VARCHAR(200), IN `@zonaInicio` INT, IN `@zonaLongitud` INT,
    IN `@codigoRelacionadoInicio` INT, IN `@codigoRelacionadoLongitud` INT, IN `@precioFarmaciaInicio` INT,
    IN `@precioFarmaciaLongitud` INT, IN `@descuentoOfertaInicio` INT, IN `@descuentoOfertaLongitud` INT,
    IN `@piezasConCargoInicio` INT, IN `@piezasConCargoLongitud` INT, IN `@piezasSinCargoInicio` INT,
    IN `@piezasSinCargoLongitud` INT, IN `@limitePiezasSinCargoInicio` INT, IN `@limitePiezasSinCargoLongitud` INT,
    IN `@descuentoFinancieroInicio` INT, IN `@descuentoFinancieroLongitud` INT, IN `@antibioticoInicio` INT,
    IN `@antibioticoLongitud` INT)
BEGIN
    CALL upIntegraArchivoPrecios(`@codigoProveedor`, 'O', `@fileName`, `@zonaInicio`, `@zonaLongitud`, `@codigoRelacionadoInicio`,
        `@codigoRelacionadoLongitud`, `@precioFarmaciaInicio`, `@precioFarmaciaLongitud`, `@descuentoOfertaInicio`,
        `@descuentoOfertaLongitud`, `@descuentoFinancieroInicio`, `@descuentoFinancieroLongitud`);
END //

-- Precios u ofertas (comProductosPrecioOferta) de los renglones del archivo; con zona, sólo los de la zona
-- de la tienda en el layout del proveedor
CREATE OR REPLACE PROCEDURE upIntegraArchivoPrecios(IN `@codigoProveedor` INT, IN `@tipoCatalogo` VARCHAR(1),
    IN `@fileName` VARCHAR(200), IN `@zonaInicio` INT, IN `@zonaLongitud` INT, IN `@codigoInicio` INT, IN `@codigoLongitud` INT,
    IN `@precioInicio` INT, IN `@precioLongitud` INT, IN `@ofertaInicio` INT, IN `@ofertaLongitud` INT,
    IN `@financieroInicio` INT, IN `@financieroLongitud` INT)
BEGIN
    DECLARE vZonas VARCHAR(200) DEFAULT IFNULL((SELECT GROUP_CONCAT(TRIM(codigoZonaProveedor)) FROM cnfLayOutsProveedoresCnf
                                                 WHERE codigoProveedor = `@codigoProveedor` AND TRIM(codigoZonaProveedor) <> ''), '');
    CALL upLeeArchivoProveedor(`@fileName`);
    REPLACE INTO comProductosPrecioOferta (codigoProveedor, codigoProducto, tipoCatalogo, codigoRelacionado, precioUnitario,
                                          porcentajeDescuentoOferta, porcentajeDescuentoFinanciero, fecha)
    SELECT `@codigoProveedor`, codigoProducto, `@tipoCatalogo`, codigoRelacionado, precio, IFNULL(oferta, 0), IFNULL(financiero, 0), NOW()
      FROM (SELECT fnProductoArchivo(`@codigoProveedor`, fnCampoArchivo(texto, `@codigoInicio`, `@codigoLongitud`)) AS codigoProducto,
                   fnCampoArchivo(texto, `@codigoInicio`, `@codigoLongitud`) AS codigoRelacionado,
                   fnCampoArchivo(texto, `@zonaInicio`, `@zonaLongitud`) AS zona,
                   fnNumeroArchivo(fnCampoArchivo(texto, `@precioInicio`, `@precioLongitud`)) AS precio,
                   fnNumeroArchivo(fnCampoArchivo(texto, `@ofertaInicio`, `@ofertaLongitud`)) AS oferta,
                   fnNumeroArchivo(fnCampoArchivo(texto, `@financieroInicio`, `@financieroLongitud`)) AS financiero
              FROM tmpArchivoProveedor) A
     WHERE codigoProducto IS NOT NULL AND precio IS NOT NULL
       AND (zona = '' OR vZonas = '' OR FIND_IN_SET(zona, vZonas) > 0);
    DROP TEMPORARY TABLE tmpArchivoProveedor;
END //

-- Facturas del proveedor para la sucursal: los renglones de cada factura del archivo cuyo cliente es la
-- tienda (su código principal o alterno en el layout del proveedor) reemplazan los que tenía en comFacturas,
-- de donde las toma la compra por su documento
CREATE OR REPLACE PROCEDURE upIntegraArchivoFacturas(IN `@codigoSucursal` INT, IN `@codigoProveedor` INT,
    IN `@baseDatos` VARCHAR(200), IN `@fileName` VARCHAR(200), IN `@servidor` VARCHAR(200), IN `@codigoClienteInicio` INT,
    IN `@codigoClienteLongitud` INT, IN `@numeroFacturaInicio` INT, IN `@numeroFacturaLongitud` INT,
    IN `@codigoRelacionadoInicio` INT, IN `@codigoRelacionadoLongitud` INT, IN `@precioFarmaciaInicio` INT,
    IN `@precioFarmaciaLongitud` INT, IN `@piezasConCargoInicio` INT, IN `@piezasConCargoLongitud` INT,
    IN `@piezasSinCargoInicio` INT, IN `@piezasSinCargoLongitud` INT, IN `@tasaIVAInicio` INT, IN `@tasaIVALongitud` INT,
    IN `@descuentoOfertaInicio` INT, IN `@descuentoOfertaLongitud` INT, IN `@descuentoFinancieroInicio` INT,
    IN `@descuentoFinancieroLongitud` INT, IN `@folioPedidoInicio` INT, IN `@folioPedidoLongitud` INT)
BEGIN
    DECLARE vPrincipal VARCHAR(10) DEFAULT IFNULL((SELECT TRIM(codigoPrincipalProveedor) FROM cnfLayOutsProveedoresCnf
                                                    WHERE codigoSucursal = `@codigoSucursal` AND codigoProveedor = `@codigoProveedor`), '');
    DECLARE vAlterno VARCHAR(10) DEFAULT IFNULL((SELECT TRIM(codigoAlternoProveedor) FROM cnfLayOutsProveedoresCnf
                                                  WHERE codigoSucursal = `@codigoSucursal` AND codigoProveedor = `@codigoProveedor`), '');
    CALL upLeeArchivoProveedor(`@fileName`);
    DROP TEMPORARY TABLE IF EXISTS tmpFacturasProveedor;
    CREATE TEMPORARY TABLE tmpFacturasProveedor AS
    SELECT renglon, fnCampoArchivo(texto, `@codigoClienteInicio`, `@codigoClienteLongitud`) AS cliente,
           LEFT(fnCampoArchivo(texto, `@numeroFacturaInicio`, `@numeroFacturaLongitud`), 12) AS folioFactura,
           LEFT(fnCampoArchivo(texto, `@codigoRelacionadoInicio`, `@codigoRelacionadoLongitud`), 13) AS codigoRelacionado,
           fnNumeroArchivo(fnCampoArchivo(texto, `@precioFarmaciaInicio`, `@precioFarmaciaLongitud`)) AS precioFarmacia,
           fnNumeroArchivo(fnCampoArchivo(texto, `@piezasConCargoInicio`, `@piezasConCargoLongitud`)) AS conCargo,
           fnNumeroArchivo(fnCampoArchivo(texto, `@piezasSinCargoInicio`, `@piezasSinCargoLongitud`)) AS sinCargo,
           fnNumeroArchivo(fnCampoArchivo(texto, `@tasaIVAInicio`, `@tasaIVALongitud`)) AS tasaIVA,
           fnNumeroArchivo(fnCampoArchivo(texto, `@descuentoOfertaInicio`, `@descuentoOfertaLongitud`)) AS descuentoOferta,
           fnNumeroArchivo(fnCampoArchivo(texto, `@descuentoFinancieroInicio`, `@descuentoFinancieroLongitud`)) AS descuentoFinanciero,
           LEFT(fnCampoArchivo(texto, `@folioPedidoInicio`, `@folioPedidoLongitud`), 10) AS folioPedido
      FROM tmpArchivoProveedor;
    DROP TEMPORARY TABLE tmpArchivoProveedor;
    DELETE FROM tmpFacturasProveedor
     WHERE folioFactura = '' OR precioFarmacia IS NULL OR conCargo IS NULL
        OR (vPrincipal <> '' AND cliente NOT IN (vPrincipal, vAlterno));
    DELETE F FROM comFacturas F
     WHERE F.codigoSucursal = `@codigoSucursal` AND F.codigoProveedor = `@codigoProveedor`
       AND F.folioFactura IN (SELECT folioFactura FROM tmpFacturasProveedor);
    INSERT INTO comFacturas (codigoSucursal, codigoProveedor, folioFactura, codigoProducto, renglon, fechaFactura,
                             codigoRelacionado, cantidadConCargo, cantidadSinCargo, precioFarmacia, tasaIVA, descuentoOferta,
                             descuentoFinanciero, folioPedido)
    SELECT `@codigoSucursal`, `@codigoProveedor`, folioFactura, IFNULL(fnProductoArchivo(`@codigoProveedor`, codigoRelacionado), 0),
           ROW_NUMBER() OVER (PARTITION BY folioFactura ORDER BY renglon), NOW(), codigoRelacionado, conCargo, IFNULL(sinCargo, 0),
           precioFarmacia, IFNULL(tasaIVA, 0), IFNULL(descuentoOferta, 0), IFNULL(descuentoFinanciero, 0), IFNULL(folioPedido, '')
      FROM tmpFacturasProveedor;
    DROP TEMPORARY TABLE tmpFacturasProveedor;
END //

-- Bonificaciones (notas de crédito) del proveedor: el porcentaje por producto vigente desde hoy para la
-- tienda (los renglones de su grupo o de su código principal en el layout del proveedor)
CREATE OR REPLACE PROCEDURE upIntegraArchivoBonificacionNC(IN `@codigoSucursal` INT, IN `@codigoProveedor` INT,
    IN `@baseDatos` VARCHAR(200), IN `@fileName` VARCHAR(200), IN `@servidor` VARCHAR(200),
    IN `@codigoRelacionadoInicio` INT, IN `@codigoRelacionadoLongitud` INT, IN `@porcentajeBonificacionInicio` INT,
    IN `@porcentajeBonificacionLongitud` INT, IN `@grupoInicio` INT, IN `@grupoLongitud` INT,
    IN `@codigoPrincipalInicio` INT, IN `@codigoPrincipalLongitud` INT)
BEGIN
    DECLARE vPrincipal VARCHAR(10) DEFAULT IFNULL((SELECT TRIM(codigoPrincipalProveedor) FROM cnfLayOutsProveedoresCnf
                                                    WHERE codigoSucursal = `@codigoSucursal` AND codigoProveedor = `@codigoProveedor`), '');
    DECLARE vGrupo VARCHAR(10) DEFAULT IFNULL((SELECT TRIM(codigoGrupoProveedor) FROM cnfLayOutsProveedoresCnf
                                                WHERE codigoSucursal = `@codigoSucursal` AND codigoProveedor = `@codigoProveedor`), '');
    CALL upLeeArchivoProveedor(`@fileName`);
    REPLACE INTO catProductosProveedoresBonificacionNC (fecha, codigoProveedor, codigoProducto, codigoRelacionado, porcentajeBonificacion)
    SELECT CURDATE(), `@codigoProveedor`, codigoProducto, codigoRelacionado, porcentaje
      FROM (SELECT fnProductoArchivo(`@codigoProveedor`, fnCampoArchivo(texto, `@codigoRelacionadoInicio`, `@codigoRelacionadoLongitud`)) AS codigoProducto,
                   LEFT(fnCampoArchivo(texto, `@codigoRelacionadoInicio`, `@codigoRelacionadoLongitud`), 13) AS codigoRelacionado,
                   fnNumeroArchivo(fnCampoArchivo(texto, `@porcentajeBonificacionInicio`, `@porcentajeBonificacionLongitud`)) AS porcentaje,
                   fnCampoArchivo(texto, `@grupoInicio`, `@grupoLongitud`) AS grupo,
                   fnCampoArchivo(texto, `@codigoPrincipalInicio`, `@codigoPrincipalLongitud`) AS principal
              FROM tmpArchivoProveedor) A
     WHERE codigoProducto IS NOT NULL AND porcentaje IS NOT NULL
       AND ((vGrupo = '' AND vPrincipal = '') OR grupo = vGrupo OR principal = vPrincipal);
    DROP TEMPORARY TABLE tmpArchivoProveedor;
END //

DELIMITER ;
