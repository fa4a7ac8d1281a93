-- Folios (008 Folios, ConfiguracionesEspeciales.Foliadores) y formas de pago (008 FormasPago)
USE BDBelvoVio;

-- Un foliador por clase de documento: su prefijo de una letra y el último consecutivo dado
CREATE TABLE IF NOT EXISTS cnfFoliosCnf (
    codigoFolio SMALLINT NOT NULL PRIMARY KEY,
    descripcionFolio VARCHAR(20) NOT NULL,
    prefijoFolio VARCHAR(20) NOT NULL DEFAULT '',
    consecutivo INT NOT NULL DEFAULT 0
);

-- Formas de pago (FormasPagoDS.FormasPagoDT); estatus A activa
CREATE TABLE IF NOT EXISTS catFormasPagoCat (
    codigoFormaPago SMALLINT NOT NULL PRIMARY KEY,
    descripcionFormaPago VARCHAR(30) NOT NULL,
    teclaRapida VARCHAR(1) NOT NULL DEFAULT '',
    estatus VARCHAR(1) NOT NULL DEFAULT 'A',
    abrirCajon TINYINT(1) NOT NULL DEFAULT 0,
    divisa TINYINT(1) NOT NULL DEFAULT 0,
    tipoCambio DECIMAL(10,4) NOT NULL DEFAULT 0,
    comisionBancaria TINYINT(1) NOT NULL DEFAULT 0,
    porcentajeComisionBancaria DECIMAL(10,4) NOT NULL DEFAULT 0,
    codigoTasaIVA SMALLINT NOT NULL DEFAULT 0,
    requiereDocumento TINYINT(1) NOT NULL DEFAULT 0,
    requiereAutorizacion TINYINT(1) NOT NULL DEFAULT 0,
    restringirFacturacion TINYINT(1) NOT NULL DEFAULT 0,
    restringirCambio0 TINYINT(1) NOT NULL DEFAULT 0,
    disminuirDescuento TINYINT(1) NOT NULL DEFAULT 0,
    desglosarMoneda TINYINT(1) NOT NULL DEFAULT 0
);

-- Billetes y monedas en que se desglosa una forma de pago
CREATE TABLE IF NOT EXISTS catFormasPagoDenominacionesCat (
    codigoFormaPago SMALLINT NOT NULL,
    codigoDenominacion SMALLINT NOT NULL,
    valorDenominacion DECIMAL(19,4) NOT NULL,
    PRIMARY KEY (codigoFormaPago, codigoDenominacion)
);

DELIMITER //

-- Opcion 1: el foliador (FoliosDT); 4: el folio siguiente, prefijo y nueve dígitos (FolioConsecutivoDT), que
-- queda dado: el consecutivo del foliador avanza a él en el mismo paso. Los foliadores que comparten prefijo
-- (recargas, pagos de servicios y pagos electrónicos van a la misma tabla y los busca la letra S) siguen un
-- solo consecutivo: el mayor de los del mismo prefijo, más uno. Cada foliador del prefijo se lee bloqueado por
-- su llave, en orden, hasta que termina la transacción (la del llamador, o una propia si no hay), así que dos
-- usuarios que piden folio del mismo prefijo a la vez no reciben el mismo y los de otros prefijos no esperan.
CREATE OR REPLACE PROCEDURE upCFolios(IN `@codigoFolio` SMALLINT, IN `@descripcionFolio` VARCHAR(20),
                                      IN `@tipoConsulta` TINYINT, IN `@consulta` TINYINT, IN `@opcion` TINYINT)
BEGIN
    DECLARE vPrefijo VARCHAR(1);
    DECLARE vCodigo SMALLINT;
    DECLARE vConsecutivo INT;
    DECLARE vFin TINYINT(1) DEFAULT 0;
    DECLARE vPropia TINYINT(1) DEFAULT @@in_transaction = 0;
    DECLARE cPrefijo CURSOR FOR SELECT codigoFolio FROM cnfFoliosCnf WHERE LEFT(prefijoFolio, 1) = vPrefijo ORDER BY codigoFolio;
    DECLARE CONTINUE HANDLER FOR NOT FOUND SET vFin = 1;
    DECLARE EXIT HANDLER FOR SQLEXCEPTION
    BEGIN
        IF vPropia THEN ROLLBACK; END IF;
        RESIGNAL;
    END;
    IF `@opcion` = 4 THEN
        IF vPropia THEN START TRANSACTION; END IF;
        SELECT LEFT(prefijoFolio, 1) INTO vPrefijo FROM cnfFoliosCnf WHERE codigoFolio = `@codigoFolio`;
        OPEN cPrefijo;
        foliadores: LOOP
            FETCH cPrefijo INTO vCodigo;
            IF vFin THEN LEAVE foliadores; END IF;
            SELECT GREATEST(IFNULL(vConsecutivo, consecutivo), consecutivo) INTO vConsecutivo FROM cnfFoliosCnf
             WHERE codigoFolio = vCodigo FOR UPDATE;
        END LOOP;
        CLOSE cPrefijo;
        UPDATE cnfFoliosCnf SET consecutivo = vConsecutivo + 1 WHERE codigoFolio = `@codigoFolio`;
        IF vPropia THEN COMMIT; END IF;
        SELECT CONCAT(vPrefijo, LPAD(vConsecutivo + 1, 9, '0')) AS Folio FROM DUAL WHERE vPrefijo IS NOT NULL;
    ELSE
        SELECT codigoFolio, descripcionFolio, prefijoFolio, consecutivo FROM cnfFoliosCnf
         WHERE `@tipoConsulta` <> 1 OR codigoFolio = `@codigoFolio`
         ORDER BY codigoFolio;
    END IF;
END //

-- Opcion 1: descripción, prefijo y consecutivo; 2: el consecutivo que se acaba de dar
CREATE OR REPLACE PROCEDURE upMFolios(IN `@codigoFolio` SMALLINT, IN `@descripcionFolio` VARCHAR(20),
                                      IN `@prefijoFolio` VARCHAR(20), IN `@consecutivo` INT, IN `@opcion` TINYINT)
BEGIN
    IF NOT EXISTS (SELECT 1 FROM cnfFoliosCnf WHERE codigoFolio = `@codigoFolio`) THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'El foliador no existe';
    END IF;
    IF `@opcion` = 2 THEN
        UPDATE cnfFoliosCnf SET consecutivo = `@consecutivo` WHERE codigoFolio = `@codigoFolio`;
    ELSE
        UPDATE cnfFoliosCnf SET descripcionFolio = `@descripcionFolio`, prefijoFolio = `@prefijoFolio`,
               consecutivo = `@consecutivo`
         WHERE codigoFolio = `@codigoFolio`;
    END IF;
END //

-- Opcion 1: por clave; 2: por descripción; 4: por tecla rápida; 5: las de contado (sin crédito ni
-- tarjeta en terminal); 7: crédito (cuenta del cliente, la 4); 8: las de contado con la tarjeta en
-- terminal (cuando la configuración tiene cobro con tarjeta)
CREATE OR REPLACE PROCEDURE upCFormasPago(IN `@codigoFormaPago` SMALLINT, IN `@descripcionFormaPago` VARCHAR(30),
                                          IN `@teclaRapida` VARCHAR(1), IN `@opcion` TINYINT)
BEGIN
    SELECT codigoFormaPago, descripcionFormaPago, teclaRapida, estatus, abrirCajon, divisa, tipoCambio, comisionBancaria,
           porcentajeComisionBancaria, codigoTasaIVA, requiereDocumento, requiereAutorizacion, restringirFacturacion,
           restringirCambio0, disminuirDescuento, desglosarMoneda
      FROM catFormasPagoCat
     WHERE CASE `@opcion`
               WHEN 1 THEN codigoFormaPago = `@codigoFormaPago`
               WHEN 2 THEN descripcionFormaPago = `@descripcionFormaPago`
               WHEN 4 THEN teclaRapida = `@teclaRapida` AND estatus = 'A'
               WHEN 5 THEN estatus = 'A' AND codigoFormaPago NOT IN (4, 5)
               WHEN 7 THEN estatus = 'A' AND codigoFormaPago = 4
               WHEN 8 THEN estatus = 'A' AND codigoFormaPago <> 4
               ELSE estatus = 'A'
           END
     ORDER BY codigoFormaPago;
END //

CREATE OR REPLACE PROCEDURE upCFormasPagoDenominaciones(IN `@codigoFormaPago` SMALLINT)
BEGIN
    SELECT codigoFormaPago, codigoDenominacion, valorDenominacion FROM catFormasPagoDenominacionesCat
     WHERE codigoFormaPago = `@codigoFormaPago`
     ORDER BY valorDenominacion DESC;
END //

DELIMITER ;

DELIMITER //

-- Si el folio de un ticket existe en la sucursal (mdiFrmMenu.BuscaTicket). Opcion: 1 venta,
-- 2 servicio electrónico (recarga o pago de servicio), 3 pedido, 4 devolución, 5 listado de toma de
-- inventario, 6 ingreso o retiro de caja, 7 abono de cliente, 8 cotización. Las tablas son de las
-- áreas de compras, inventarios y ventas; una que aún no existe no encuentra el folio.
CREATE OR REPLACE PROCEDURE upCBuscaFolios(IN `@folio` VARCHAR(10), IN `@codigoSucursal` INT, IN `@opcion` INT)
BEGIN
    DECLARE vTabla VARCHAR(64);
    DECLARE vColumna VARCHAR(64);
    CASE `@opcion`
        WHEN 1 THEN SET vTabla = 'venVentasCab', vColumna = 'folioVenta';
        WHEN 2 THEN SET vTabla = 'venPagosServiciosDet', vColumna = 'folioPago';
        WHEN 3 THEN SET vTabla = 'comPedidosCab', vColumna = 'folioPedido';
        WHEN 4 THEN SET vTabla = 'venDevolucionesCab', vColumna = 'folioDevolucion';
        WHEN 5 THEN SET vTabla = 'invListadoTomaInventarioCab', vColumna = 'folioListado';
        WHEN 6 THEN SET vTabla = 'venMovimientosCaja', vColumna = 'folioMovimientoCaja';
        WHEN 7 THEN SET vTabla = 'venPagos', vColumna = 'folioPago';
        WHEN 8 THEN SET vTabla = 'venCotizacionesCab', vColumna = 'folioCotizacion';
        ELSE SET vTabla = NULL;
    END CASE;
    IF vTabla IS NOT NULL AND EXISTS (SELECT 1 FROM information_schema.COLUMNS
                                       WHERE TABLE_SCHEMA = DATABASE() AND TABLE_NAME = vTabla AND COLUMN_NAME = vColumna) THEN
        SET @sentenciaBuscaFolio = CONCAT('SELECT ', vColumna, ' AS folio FROM ', vTabla, ' WHERE ', vColumna,
                                          ' = ? AND codigoSucursal = ? LIMIT 1');
        SET @folioBuscado = `@folio`, @sucursalBuscada = `@codigoSucursal`;
        PREPARE stBuscaFolio FROM @sentenciaBuscaFolio;
        EXECUTE stBuscaFolio USING @folioBuscado, @sucursalBuscada;
        DEALLOCATE PREPARE stBuscaFolio;
    ELSE
        SELECT CAST(NULL AS CHAR(10)) AS folio FROM DUAL WHERE 1 = 0;
    END IF;
END //

DELIMITER ;
