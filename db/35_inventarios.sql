-- Inventarios (010 Inventarios, InventariosLote, InventarioSelectivo): existencias por periodo,
-- movimientos de inventario (kardex), lotes y caducidades, ajustes y toma de inventario.
-- Los tipos de movimiento son los de Inventarios.TipoMovimiento: entradas 1 (ajuste), 12
-- (devolucion de venta) y 16 (compra); salidas 2 (ajuste), 11 (venta) y 18 (devolucion de compra).
USE BDBelvoVio;

CREATE TABLE IF NOT EXISTS invExistencias (
    codigoProducto INT NOT NULL,
    codigoSucursal INT NOT NULL,
    periodo VARCHAR(4) NOT NULL,
    existenciaInicial DECIMAL(10,4) NOT NULL DEFAULT 0,
    costoInventarioInicial DECIMAL(19,4) NOT NULL DEFAULT 0,
    fechaInventarioInicial DATETIME NULL,
    existenciaActual DECIMAL(10,4) NOT NULL DEFAULT 0,
    costoPromedio DECIMAL(19,4) NOT NULL DEFAULT 0,
    ultimoCosto DECIMAL(19,4) NOT NULL DEFAULT 0,
    fechaUltimaCompra DATETIME NULL,
    fechaUltimaVenta DATETIME NULL,
    inventarioOptimo DECIMAL(10,4) NOT NULL DEFAULT 0,
    intentosPedido SMALLINT NOT NULL DEFAULT 0,
    noAbastecido TINYINT(1) NOT NULL DEFAULT 0,
    PRIMARY KEY (codigoProducto, codigoSucursal, periodo)
);

-- Kardex: cada entrada o salida de un producto
CREATE TABLE IF NOT EXISTS invMovimientosInventarioGeneral (
    idMovimiento INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    folioMovimiento VARCHAR(10) NOT NULL,
    codigoSucursal INT NOT NULL,
    codigoProducto INT NOT NULL,
    renglon SMALLINT NOT NULL DEFAULT 0,
    fechaMovimiento DATETIME NULL,
    codigoTipoMovimiento SMALLINT NOT NULL,
    referencia VARCHAR(10) NOT NULL DEFAULT '',
    codigoRelacionado VARCHAR(13) NOT NULL DEFAULT '',
    cantidad DECIMAL(10,4) NOT NULL DEFAULT 0,
    unidad SMALLINT NOT NULL DEFAULT 1,
    costoUnitario DECIMAL(19,4) NOT NULL DEFAULT 0,
    costoPromedio DECIMAL(19,4) NOT NULL DEFAULT 0,
    codigoUsuario VARCHAR(5) NOT NULL DEFAULT '',
    KEY ixMovimientosProducto (codigoProducto, codigoSucursal, fechaMovimiento),
    KEY ixMovimientosFolio (folioMovimiento, codigoSucursal),
    KEY ixMovimientosReferencia (referencia)
);

CREATE TABLE IF NOT EXISTS invExistenciasLote (
    codigoProducto INT NOT NULL,
    codigoSucursal INT NOT NULL,
    numeroLote VARCHAR(15) NOT NULL,
    fechaCaducidad DATETIME NOT NULL,
    existenciaActual DECIMAL(10,4) NOT NULL DEFAULT 0,
    PRIMARY KEY (codigoProducto, codigoSucursal, numeroLote, fechaCaducidad)
);

CREATE TABLE IF NOT EXISTS invMovimientosInventarioGeneralLote (
    idMovimientoLote INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    folioMovimiento VARCHAR(10) NOT NULL,
    codigoSucursal INT NOT NULL,
    codigoProducto INT NOT NULL,
    codigoRelacionado VARCHAR(13) NOT NULL DEFAULT '',
    fechaCaducidad DATETIME NOT NULL,
    numeroLote VARCHAR(15) NOT NULL,
    tipoAfectacion VARCHAR(1) NOT NULL,
    cantidad DECIMAL(10,4) NOT NULL DEFAULT 0,
    fecha DATETIME NOT NULL,
    KEY ixMovimientosLoteProducto (codigoProducto, codigoSucursal, fecha),
    KEY ixMovimientosLoteFolio (folioMovimiento)
);

-- Ajustes de inventario (entradas y salidas capturadas)
CREATE TABLE IF NOT EXISTS invMovimientosInventarioCab (
    folioMovimiento VARCHAR(10) NOT NULL,
    codigoSucursal INT NOT NULL,
    fechaMovimiento DATETIME NULL,
    codigoTipoMovimiento SMALLINT NOT NULL,
    observaciones VARCHAR(100) NOT NULL DEFAULT '',
    PRIMARY KEY (folioMovimiento, codigoSucursal)
);

CREATE TABLE IF NOT EXISTS invMovimientosInventarioDet (
    folioMovimiento VARCHAR(10) NOT NULL,
    codigoSucursal INT NOT NULL,
    codigoProducto INT NOT NULL,
    renglon SMALLINT NOT NULL,
    codigoRelacionado VARCHAR(13) NOT NULL DEFAULT '',
    cantidad DECIMAL(10,4) NOT NULL DEFAULT 0,
    costoUnitario DECIMAL(19,4) NOT NULL DEFAULT 0,
    porcentajeTasaIva DECIMAL(10,4) NOT NULL DEFAULT 0,
    PRIMARY KEY (folioMovimiento, codigoSucursal, codigoProducto, renglon)
);

-- Listados de toma de inventario: V vigente; tipos T total, P rango de precios, D departamento,
-- V mas vendidos
CREATE TABLE IF NOT EXISTS invListadoTomaInventarioCab (
    folioListado VARCHAR(10) NOT NULL PRIMARY KEY,
    codigoSucursal INT NOT NULL,
    descripcionListado VARCHAR(80) NOT NULL DEFAULT '',
    fecha DATETIME NULL,
    tipoListado VARCHAR(1) NOT NULL DEFAULT '',
    precioInicial DECIMAL(19,4) NULL,
    precioFinal DECIMAL(19,4) NULL,
    codigoDepartamento INT NULL,
    fechaInicial DATETIME NULL,
    fechaFinal DATETIME NULL,
    cantidadArticulosMostrar DECIMAL(10,4) NOT NULL DEFAULT 0,
    estatus VARCHAR(1) NOT NULL DEFAULT 'V'
);

-- Las columnas van en el orden de InventarioSelectivoDS.ListadoTomaInventarioDetDT: la copia masiva
-- del conteo las toma por posicion
CREATE TABLE IF NOT EXISTS invListadoTomaInventarioDet (
    folioListado VARCHAR(10) NOT NULL,
    codigoProducto INT NOT NULL,
    codigoRelacionado VARCHAR(13) NOT NULL DEFAULT '',
    renglon INT NOT NULL DEFAULT 0,
    existenciaTeorica DECIMAL(19,4) NOT NULL DEFAULT 0,
    existenciaFisica DECIMAL(19,4) NOT NULL DEFAULT 0,
    capturaAbortada TINYINT(1) NOT NULL DEFAULT 0,
    Ajuste DECIMAL(19,4) NULL,
    tipoAjuste VARCHAR(50) NULL,
    noLeido TINYINT(1) NULL,
    codigoRelacionadoAnterior VARCHAR(13) NULL,
    codigoRelacionadoSiguiente VARCHAR(13) NULL,
    costoArchivo DECIMAL(10,4) NOT NULL DEFAULT 0,
    numeroLote VARCHAR(15) NOT NULL DEFAULT '',
    fechaCaducidad DATETIME NULL,
    PRIMARY KEY (folioListado, codigoProducto, numeroLote)
);

DELIMITER //

-- E (entrada) o S (salida) de un tipo de movimiento; los demas no mueven existencia
CREATE OR REPLACE FUNCTION fnAfectacionInventario(pTipo INT) RETURNS VARCHAR(1) DETERMINISTIC
RETURN CASE WHEN pTipo IN (1, 12, 16) THEN 'E' WHEN pTipo IN (2, 11, 18) THEN 'S' ELSE '' END //

CREATE OR REPLACE FUNCTION fnTipoMovimientoInventario(pTipo INT) RETURNS VARCHAR(40) DETERMINISTIC
RETURN CASE pTipo
           WHEN 1 THEN 'Entrada por ajuste' WHEN 2 THEN 'Salida por ajuste' WHEN 11 THEN 'Salida por venta'
           WHEN 12 THEN 'Entrada por devolución de venta' WHEN 16 THEN 'Entrada por compra'
           WHEN 18 THEN 'Salida por devolución de compra' ELSE CONCAT('Movimiento ', pTipo) END //

-- Existencia general de un producto en la sucursal (la del periodo mas reciente)
CREATE OR REPLACE FUNCTION fnExistenciaActual(pProducto INT, pSucursal INT) RETURNS DECIMAL(19,4) READS SQL DATA
RETURN IFNULL((SELECT existenciaActual FROM invExistencias WHERE codigoProducto = pProducto AND codigoSucursal = pSucursal
                ORDER BY periodo DESC LIMIT 1), 0) //

-- Lo que entro menos lo que salio de un producto desde una fecha (para la existencia a esa fecha)
CREATE OR REPLACE FUNCTION fnMovimientoNetoDesde(pProducto INT, pSucursal INT, pFecha DATETIME) RETURNS DECIMAL(19,4) READS SQL DATA
RETURN IFNULL((SELECT SUM(CASE fnAfectacionInventario(codigoTipoMovimiento) WHEN 'E' THEN cantidad WHEN 'S' THEN -cantidad ELSE 0 END)
                 FROM invMovimientosInventarioGeneral
                WHERE codigoProducto = pProducto AND codigoSucursal = pSucursal AND fechaMovimiento >= pFecha), 0) //

-- Crea el renglon de existencias del periodo con lo que quedo del periodo anterior
CREATE OR REPLACE PROCEDURE spAbrePeriodoExistencias(IN pProducto INT, IN pSucursal INT, IN pPeriodo VARCHAR(4))
BEGIN
    IF NOT EXISTS (SELECT 1 FROM invExistencias WHERE codigoProducto = pProducto AND codigoSucursal = pSucursal AND periodo = pPeriodo) THEN
        INSERT INTO invExistencias (codigoProducto, codigoSucursal, periodo, existenciaInicial, costoInventarioInicial, fechaInventarioInicial,
                                    existenciaActual, costoPromedio, ultimoCosto, fechaUltimaCompra, fechaUltimaVenta, inventarioOptimo,
                                    intentosPedido, noAbastecido)
        SELECT pProducto, pSucursal, pPeriodo, IFNULL(A.existenciaActual, 0), IFNULL(A.costoPromedio, 0),
               STR_TO_DATE(CONCAT(pPeriodo, '-01-01'), '%Y-%m-%d'), IFNULL(A.existenciaActual, 0), IFNULL(A.costoPromedio, 0),
               IFNULL(A.ultimoCosto, 0), A.fechaUltimaCompra, A.fechaUltimaVenta, IFNULL(A.inventarioOptimo, 0), 0, 0
          FROM (SELECT 1 AS uno) U
          LEFT JOIN (SELECT * FROM invExistencias WHERE codigoProducto = pProducto AND codigoSucursal = pSucursal AND periodo < pPeriodo
                      ORDER BY periodo DESC LIMIT 1) A ON 1 = 1;
    END IF;
END //

-- Registra un movimiento del kardex y afecta la existencia del periodo: las entradas promedian el
-- costo y las compras dejan el ultimo costo (tambien en el catalogo del producto)
CREATE OR REPLACE PROCEDURE upAfectarInventario(IN `@folioMovimiento` VARCHAR(10), IN `@codigoProducto` INT, IN `@codigoSucursal` INT,
                                                IN `@fechaMovimiento` DATETIME, IN `@codigoTipoMovimiento` SMALLINT,
                                                IN `@referencia` VARCHAR(10), IN `@codigoRelacionado` VARCHAR(13), IN `@renglon` SMALLINT,
                                                IN `@cantidad` DECIMAL(10,4), IN `@costoMovimiento` DECIMAL(19,4), IN `@codigoUsuario` VARCHAR(5))
BEGIN
    DECLARE vPeriodo VARCHAR(4) DEFAULT CAST(YEAR(IFNULL(`@fechaMovimiento`, NOW())) AS CHAR);
    DECLARE vAfecta VARCHAR(1) DEFAULT fnAfectacionInventario(`@codigoTipoMovimiento`);
    DECLARE vExistencia, vCostoPromedio DECIMAL(19,4);
    DECLARE vCantidad DECIMAL(10,4) DEFAULT IFNULL(`@cantidad`, 0);
    DECLARE vCosto DECIMAL(19,4) DEFAULT IFNULL(`@costoMovimiento`, 0);
    CALL spAbrePeriodoExistencias(`@codigoProducto`, `@codigoSucursal`, vPeriodo);
    SELECT existenciaActual, costoPromedio INTO vExistencia, vCostoPromedio
      FROM invExistencias WHERE codigoProducto = `@codigoProducto` AND codigoSucursal = `@codigoSucursal` AND periodo = vPeriodo;
    IF vAfecta = 'E' THEN
        IF vExistencia > 0 AND vExistencia + vCantidad > 0 THEN
            SET vCostoPromedio = (vCostoPromedio * vExistencia + vCosto * vCantidad) / (vExistencia + vCantidad);
        ELSEIF vCantidad > 0 THEN
            SET vCostoPromedio = vCosto;
        END IF;
        UPDATE invExistencias
           SET existenciaActual = existenciaActual + vCantidad, costoPromedio = vCostoPromedio,
               ultimoCosto = IF(`@codigoTipoMovimiento` = 16, vCosto, ultimoCosto),
               fechaUltimaCompra = IF(`@codigoTipoMovimiento` = 16, `@fechaMovimiento`, fechaUltimaCompra)
         WHERE codigoProducto = `@codigoProducto` AND codigoSucursal = `@codigoSucursal` AND periodo = vPeriodo;
        IF `@codigoTipoMovimiento` = 16 THEN
            UPDATE catProductosCat SET ultimoCosto = vCosto WHERE codigoProducto = `@codigoProducto`;
        END IF;
    ELSEIF vAfecta = 'S' THEN
        UPDATE invExistencias
           SET existenciaActual = existenciaActual - vCantidad,
               fechaUltimaVenta = IF(`@codigoTipoMovimiento` = 11, `@fechaMovimiento`, fechaUltimaVenta)
         WHERE codigoProducto = `@codigoProducto` AND codigoSucursal = `@codigoSucursal` AND periodo = vPeriodo;
    END IF;
    INSERT INTO invMovimientosInventarioGeneral (folioMovimiento, codigoSucursal, codigoProducto, renglon, fechaMovimiento, codigoTipoMovimiento,
                                                 referencia, codigoRelacionado, cantidad, unidad, costoUnitario, costoPromedio, codigoUsuario)
    VALUES (IFNULL(`@folioMovimiento`, ''), `@codigoSucursal`, `@codigoProducto`, IFNULL(`@renglon`, 0), IFNULL(`@fechaMovimiento`, NOW()),
            `@codigoTipoMovimiento`, IFNULL(`@referencia`, ''), TRIM(IFNULL(`@codigoRelacionado`, '')), vCantidad,
            IFNULL((SELECT unidad FROM catProductosCodigosCat WHERE codigoRelacionado = TRIM(`@codigoRelacionado`)
                     AND codigoProducto = `@codigoProducto` LIMIT 1), 1),
            vCosto, vCostoPromedio, IFNULL(`@codigoUsuario`, ''));
END //

-- Costo del producto (el del archivo de conteo): queda como costo promedio y ultimo costo del periodo
CREATE OR REPLACE PROCEDURE upAfectaCosto(IN `@codigoProducto` INT, IN `@costo` DECIMAL(19,4))
BEGIN
    UPDATE invExistencias SET costoPromedio = `@costo`, ultimoCosto = `@costo`
     WHERE codigoProducto = `@codigoProducto` AND periodo = CAST(YEAR(NOW()) AS CHAR);
    UPDATE catProductosCat SET ultimoCosto = `@costo` WHERE codigoProducto = `@codigoProducto`;
END //

-- Abre el periodo (año) actual de existencias con lo que quedo del anterior (al entrar al programa)
CREATE OR REPLACE PROCEDURE upIActualizaPeriodo()
BEGIN
    DECLARE vPeriodo VARCHAR(4) DEFAULT CAST(YEAR(NOW()) AS CHAR);
    INSERT INTO invExistencias (codigoProducto, codigoSucursal, periodo, existenciaInicial, costoInventarioInicial, fechaInventarioInicial,
                                existenciaActual, costoPromedio, ultimoCosto, fechaUltimaCompra, fechaUltimaVenta, inventarioOptimo,
                                intentosPedido, noAbastecido)
    SELECT A.codigoProducto, A.codigoSucursal, vPeriodo, A.existenciaActual, A.costoPromedio,
           STR_TO_DATE(CONCAT(vPeriodo, '-01-01'), '%Y-%m-%d'), A.existenciaActual, A.costoPromedio, A.ultimoCosto,
           A.fechaUltimaCompra, A.fechaUltimaVenta, A.inventarioOptimo, 0, 0
      FROM invExistencias A
     WHERE A.periodo = (SELECT MAX(B.periodo) FROM invExistencias B
                         WHERE B.codigoProducto = A.codigoProducto AND B.codigoSucursal = A.codigoSucursal AND B.periodo < vPeriodo)
       AND NOT EXISTS (SELECT 1 FROM invExistencias C
                        WHERE C.codigoProducto = A.codigoProducto AND C.codigoSucursal = A.codigoSucursal AND C.periodo = vPeriodo);
END //

-- 1 existencias del producto en el periodo; 5 existencia del producto al inicio de la fecha inicial
CREATE OR REPLACE PROCEDURE upCinvExistencias(IN `@codigoProducto` INT, IN `@codigoSucursal` SMALLINT, IN `@Periodo` VARCHAR(4),
                                              IN `@tipoConsulta` TINYINT, IN `@FechaInicial` DATETIME, IN `@FechaCorte` DATETIME,
                                              IN `@consulta` TINYINT, IN `@opcion` TINYINT)
BEGIN
    IF `@opcion` = 5 THEN
        SELECT `@codigoProducto` AS codigoProducto,
               fnExistenciaActual(`@codigoProducto`, `@codigoSucursal`)
                 - fnMovimientoNetoDesde(`@codigoProducto`, `@codigoSucursal`, DATE(`@FechaInicial`)) AS Existencia;
    ELSE
        SELECT codigoProducto, codigoSucursal, periodo, existenciaInicial, costoInventarioInicial, fechaInventarioInicial, existenciaActual,
               costoPromedio, ultimoCosto, fechaUltimaCompra, fechaUltimaVenta, inventarioOptimo, intentosPedido, noAbastecido
          FROM invExistencias
         WHERE codigoProducto = `@codigoProducto` AND codigoSucursal = `@codigoSucursal` AND periodo = TRIM(`@Periodo`);
    END IF;
END //

-- Inventario de un producto: 1 sus movimientos entre las fechas con la existencia que dejo cada
-- uno (a partir de la existencia dada); 2 sus datos y existencia; 3 su costo promedio
CREATE OR REPLACE PROCEDURE upCInventarioProductos(IN `@CodigoSucursal` INT, IN `@codigoProducto` INT, IN `@fechaInicial` DATETIME,
                                                   IN `@fechaFinal` DATETIME, IN `@existencia` DECIMAL(19,4), IN `@opcion` TINYINT)
BEGIN
    IF `@opcion` = 1 THEN
        SELECT fechaMovimiento AS Fecha, fnTipoMovimientoInventario(codigoTipoMovimiento) AS Movimiento, referencia AS Referencia,
               CASE WHEN fnAfectacionInventario(codigoTipoMovimiento) = 'E' THEN cantidad ELSE 0 END AS Entrada,
               CASE WHEN fnAfectacionInventario(codigoTipoMovimiento) = 'S' THEN cantidad ELSE 0 END AS Salida,
               IFNULL(`@existencia`, 0) + SUM(CASE fnAfectacionInventario(codigoTipoMovimiento) WHEN 'E' THEN cantidad
                                                   WHEN 'S' THEN -cantidad ELSE 0 END)
                                          OVER (ORDER BY fechaMovimiento, idMovimiento) AS Existencia,
               folioMovimiento
          FROM invMovimientosInventarioGeneral
         WHERE codigoProducto = `@codigoProducto` AND codigoSucursal = `@CodigoSucursal`
           AND fechaMovimiento >= DATE(`@fechaInicial`) AND fechaMovimiento < DATE(`@fechaFinal`) + INTERVAL 1 DAY
           AND fnAfectacionInventario(codigoTipoMovimiento) <> ''
         ORDER BY fechaMovimiento, idMovimiento;
    ELSEIF `@opcion` IN (2, 3) THEN
        SELECT IFNULL((SELECT PC.codigoRelacionado FROM catProductosCodigosCat PC WHERE PC.codigoProducto = P.codigoProducto
                        ORDER BY PC.renglon LIMIT 1), '') AS codigoRelacionado,
               P.descripcionProducto, P.tipoProducto, P.codigoProducto,
               fnExistenciaActual(P.codigoProducto, `@CodigoSucursal`) AS Existencia,
               IFNULL((SELECT E.costoPromedio FROM invExistencias E WHERE E.codigoProducto = P.codigoProducto
                        AND E.codigoSucursal = `@CodigoSucursal` ORDER BY E.periodo DESC LIMIT 1), P.ultimoCosto) AS costoPromedio
          FROM catProductosCat P
         WHERE P.codigoProducto = `@codigoProducto`;
    END IF;
END //

-- Valor del inventario a la fecha de corte (existencia por costo promedio): 1 por producto; 2 los
-- productos de un departamento; 3 un renglon por departamento
CREATE OR REPLACE PROCEDURE upCinvReportesInventario(IN `@codigoSucursal` INT, IN `@codigoDepartamento` INT, IN `@Periodo` VARCHAR(4),
                                                     IN `@FechaCorte` DATETIME, IN `@UltimaFecha` DATETIME, IN `@opcion` TINYINT)
BEGIN
    DROP TEMPORARY TABLE IF EXISTS tmpInventarioCorte;
    CREATE TEMPORARY TABLE tmpInventarioCorte AS
        SELECT P.codigoProducto, P.descripcionProducto, P.codigoDepartamento,
               IFNULL((SELECT PC.codigoRelacionado FROM catProductosCodigosCat PC WHERE PC.codigoProducto = P.codigoProducto
                        ORDER BY PC.renglon LIMIT 1), '') AS codigoRelacionado,
               E.existenciaActual - fnMovimientoNetoDesde(P.codigoProducto, E.codigoSucursal, DATE(`@FechaCorte`) + INTERVAL 1 DAY) AS existencia,
               E.costoPromedio AS costo
          FROM invExistencias E
          JOIN catProductosCat P ON P.codigoProducto = E.codigoProducto
         WHERE E.codigoSucursal = `@codigoSucursal`
           AND E.periodo = (SELECT MAX(X.periodo) FROM invExistencias X WHERE X.codigoProducto = E.codigoProducto
                             AND X.codigoSucursal = E.codigoSucursal);
    IF `@opcion` IN (1, 2) THEN
        SELECT codigoProducto AS codigo, codigoRelacionado, descripcionProducto AS descripcion, '' AS ubicacionInventario,
               existencia, costo, existencia * costo AS importe
          FROM tmpInventarioCorte
         WHERE existencia <> 0 AND (`@opcion` = 1 OR codigoDepartamento = `@codigoDepartamento`)
         ORDER BY descripcionProducto;
    ELSEIF `@opcion` = 3 THEN
        SELECT IFNULL(T.codigoDepartamento, 0) AS codigo, IFNULL(D.descripcionDepartamento, 'Sin departamento') AS codigoRelacionado,
               IFNULL(D.descripcionDepartamento, 'Sin departamento') AS descripcion, '' AS ubicacionInventario,
               SUM(T.existencia) AS existencia, IFNULL(SUM(T.existencia * T.costo) / NULLIF(SUM(T.existencia), 0), 0) AS costo,
               SUM(T.existencia * T.costo) AS importe
          FROM tmpInventarioCorte T
          LEFT JOIN catDepartamentosCat D ON D.codigoDepartamento = T.codigoDepartamento
         WHERE T.existencia <> 0
         GROUP BY T.codigoDepartamento, D.descripcionDepartamento
         ORDER BY D.descripcionDepartamento;
    END IF;
    DROP TEMPORARY TABLE IF EXISTS tmpInventarioCorte;
END //

-- Movimientos de inventario entre fechas (tipo 0 = todos): 1 agrupados por producto, 2 por tipo de
-- movimiento; 3 los ajustes capturados con su usuario
CREATE OR REPLACE PROCEDURE upRptMovimientos(IN `@FechaIni` DATETIME, IN `@FechaFin` DATETIME, IN `@Sucursal` INT, IN `@Tipo` SMALLINT,
                                             IN `@Opcion` TINYINT)
BEGIN
    IF `@Opcion` IN (1, 2) THEN
        SELECT CASE WHEN `@Opcion` = 1 THEN IFNULL(P.descripcionProducto, M.codigoRelacionado) ELSE fnTipoMovimientoInventario(M.codigoTipoMovimiento) END AS Nombre1,
               CASE WHEN `@Opcion` = 1 THEN fnTipoMovimientoInventario(M.codigoTipoMovimiento) ELSE IFNULL(P.descripcionProducto, M.codigoRelacionado) END AS Nombre2,
               DATE_FORMAT(M.fechaMovimiento, '%d/%m/%Y %H:%i') AS Fecha, M.folioMovimiento AS Folio, M.referencia AS Referencia,
               CASE WHEN fnAfectacionInventario(M.codigoTipoMovimiento) = 'S' THEN -M.cantidad ELSE M.cantidad END AS Cantidad,
               M.costoUnitario AS Costo,
               CASE WHEN fnAfectacionInventario(M.codigoTipoMovimiento) = 'S' THEN -M.cantidad ELSE M.cantidad END * M.costoUnitario AS Total
          FROM invMovimientosInventarioGeneral M
          LEFT JOIN catProductosCat P ON P.codigoProducto = M.codigoProducto
         WHERE M.codigoSucursal = `@Sucursal` AND M.fechaMovimiento >= DATE(`@FechaIni`)
           AND M.fechaMovimiento < DATE(`@FechaFin`) + INTERVAL 1 DAY
           AND fnAfectacionInventario(M.codigoTipoMovimiento) <> ''
           AND (IFNULL(`@Tipo`, 0) = 0 OR M.codigoTipoMovimiento = `@Tipo`)
         ORDER BY Nombre1, Nombre2, M.fechaMovimiento, M.idMovimiento;
    ELSEIF `@Opcion` = 3 THEN
        SELECT fnTipoMovimientoInventario(C.codigoTipoMovimiento) AS Movimiento, C.folioMovimiento, C.fechaMovimiento AS Fecha,
               IFNULL(P.descripcionProducto, D.codigoRelacionado) AS Producto, D.cantidad AS Cantidad, D.costoUnitario AS Costo,
               D.cantidad * D.costoUnitario AS Total, C.observaciones,
               IFNULL((SELECT M.codigoUsuario FROM invMovimientosInventarioGeneral M WHERE M.referencia = C.folioMovimiento
                        AND M.codigoSucursal = C.codigoSucursal AND M.codigoProducto = D.codigoProducto LIMIT 1), '') AS codigoUsuarioCajero
          FROM invMovimientosInventarioCab C
          JOIN invMovimientosInventarioDet D ON D.folioMovimiento = C.folioMovimiento AND D.codigoSucursal = C.codigoSucursal
          LEFT JOIN catProductosCat P ON P.codigoProducto = D.codigoProducto
         WHERE C.codigoSucursal = `@Sucursal` AND C.fechaMovimiento >= DATE(`@FechaIni`)
           AND C.fechaMovimiento < DATE(`@FechaFin`) + INTERVAL 1 DAY
           AND (IFNULL(`@Tipo`, 0) = 0 OR C.codigoTipoMovimiento = `@Tipo`)
         ORDER BY C.fechaMovimiento, C.folioMovimiento, D.renglon;
    END IF;
END //

-- Productos con existencia que no se han vendido en los ultimos dias: 1 los de mas existencia,
-- hasta la cantidad dada; 2 todos
CREATE OR REPLACE PROCEDURE upCReporteProductosSinDesplazamiento(IN `@diasDesplazamiento` INT, IN `@cantidadProductos` INT,
                                                                 IN `@codigoSucursal` INT, IN `@opcion` INT)
BEGIN
    DECLARE vLimite INT DEFAULT IF(`@opcion` = 1 AND IFNULL(`@cantidadProductos`, 0) > 0, `@cantidadProductos`, 2147483647);
    SELECT E.codigoProducto, P.descripcionProducto,
           IFNULL((SELECT PC.codigoRelacionado FROM catProductosCodigosCat PC WHERE PC.codigoProducto = P.codigoProducto
                    ORDER BY PC.renglon LIMIT 1), '') AS codigoRelacionado,
           IFNULL(DATE_FORMAT((SELECT MAX(M.fechaMovimiento) FROM invMovimientosInventarioGeneral M WHERE M.codigoProducto = E.codigoProducto
                                AND M.codigoSucursal = E.codigoSucursal AND M.codigoTipoMovimiento = 11), '%d/%m/%Y'), 'Sin venta') AS fechaUltimaVenta,
           IFNULL(DATE_FORMAT((SELECT MAX(M.fechaMovimiento) FROM invMovimientosInventarioGeneral M WHERE M.codigoProducto = E.codigoProducto
                                AND M.codigoSucursal = E.codigoSucursal AND M.codigoTipoMovimiento = 16), '%d/%m/%Y'), 'Sin compra') AS fechaUltimaCompra,
           E.existenciaActual
      FROM invExistencias E
      JOIN catProductosCat P ON P.codigoProducto = E.codigoProducto
     WHERE E.codigoSucursal = `@codigoSucursal` AND E.periodo = CAST(YEAR(NOW()) AS CHAR) AND E.existenciaActual > 0
       AND NOT EXISTS (SELECT 1 FROM invMovimientosInventarioGeneral M WHERE M.codigoProducto = E.codigoProducto
                        AND M.codigoSucursal = E.codigoSucursal AND M.codigoTipoMovimiento = 11
                        AND M.fechaMovimiento >= NOW() - INTERVAL IFNULL(`@diasDesplazamiento`, 0) DAY)
     ORDER BY E.existenciaActual DESC, P.descripcionProducto
     LIMIT vLimite;
END //

-- ----------------------------------------------------------------------------------------------
-- Lotes y caducidades
-- ----------------------------------------------------------------------------------------------

-- Entrada (suma) o salida (resta) en la existencia de un lote
CREATE OR REPLACE PROCEDURE upIExistenciasLote(IN `@codigoProducto` INT, IN `@codigoSucursal` INT, IN `@numeroLote` VARCHAR(15),
                                               IN `@fechaCaducidad` DATETIME, IN `@existenciaActual` DECIMAL(10,4), IN `@entrada` TINYINT)
BEGIN
    DECLARE vCantidad DECIMAL(10,4) DEFAULT IF(IFNULL(`@entrada`, 0) <> 0, 1, -1) * IFNULL(`@existenciaActual`, 0);
    INSERT INTO invExistenciasLote (codigoProducto, codigoSucursal, numeroLote, fechaCaducidad, existenciaActual)
    VALUES (`@codigoProducto`, `@codigoSucursal`, TRIM(`@numeroLote`), DATE(`@fechaCaducidad`), vCantidad)
    ON DUPLICATE KEY UPDATE existenciaActual = existenciaActual + vCantidad;
END //

CREATE OR REPLACE PROCEDURE upIMovimientosInventarioGeneralLote(IN `@folioMovimiento` VARCHAR(10), IN `@codigoSucursal` INT,
                                                                IN `@codigoProducto` INT, IN `@codigoRelacionado` VARCHAR(13),
                                                                IN `@fechaCaducidad` DATETIME, IN `@numeroLote` VARCHAR(15),
                                                                IN `@tipoAfectacion` VARCHAR(1), IN `@cantidad` DECIMAL(10,4))
BEGIN
    INSERT INTO invMovimientosInventarioGeneralLote (folioMovimiento, codigoSucursal, codigoProducto, codigoRelacionado, fechaCaducidad,
                                                     numeroLote, tipoAfectacion, cantidad, fecha)
    VALUES (IFNULL(`@folioMovimiento`, ''), `@codigoSucursal`, `@codigoProducto`, TRIM(IFNULL(`@codigoRelacionado`, '')),
            DATE(`@fechaCaducidad`), TRIM(`@numeroLote`), `@tipoAfectacion`, IFNULL(`@cantidad`, 0), NOW());
END //

-- Lotes de un producto: 1 un lote (numero y caducidad); 2 los que tienen existencia; 3 los que
-- salieron en una venta; 4 el mismo numero de lote con otra caducidad; 5 los que entraron en una compra
CREATE OR REPLACE PROCEDURE upCExistenciasLote(IN `@codigoProducto` INT, IN `@codigoRelacionado` VARCHAR(13), IN `@codigoSucursal` INT,
                                               IN `@fechaCaducidad` DATETIME, IN `@numeroLote` VARCHAR(15), IN `@existenciaActual` DECIMAL(10,4),
                                               IN `@folioVenta` VARCHAR(10), IN `@folioCompra` VARCHAR(10), IN `@opcion` SMALLINT)
BEGIN
    DECLARE vCodigo VARCHAR(13) DEFAULT IFNULL(NULLIF(TRIM(`@codigoRelacionado`), ''),
        IFNULL((SELECT codigoRelacionado FROM catProductosCodigosCat WHERE codigoProducto = `@codigoProducto` ORDER BY renglon LIMIT 1), ''));
    IF `@opcion` IN (1, 2, 4) THEN
        SELECT codigoProducto, vCodigo AS codigoRelacionado, codigoSucursal, numeroLote, fechaCaducidad, existenciaActual
          FROM invExistenciasLote
         WHERE codigoProducto = `@codigoProducto` AND codigoSucursal = `@codigoSucursal`
           AND ((`@opcion` = 1 AND numeroLote = TRIM(`@numeroLote`) AND fechaCaducidad = DATE(`@fechaCaducidad`))
             OR (`@opcion` = 2 AND existenciaActual > 0)
             OR (`@opcion` = 4 AND numeroLote = TRIM(`@numeroLote`) AND fechaCaducidad <> DATE(`@fechaCaducidad`)))
         ORDER BY fechaCaducidad, numeroLote;
    ELSEIF `@opcion` IN (3, 5) THEN
        SELECT L.codigoProducto, vCodigo AS codigoRelacionado, L.codigoSucursal, L.numeroLote, L.fechaCaducidad, SUM(L.cantidad) AS existenciaActual
          FROM invMovimientosInventarioGeneralLote L
         WHERE L.codigoProducto = `@codigoProducto` AND L.codigoSucursal = `@codigoSucursal`
           AND L.tipoAfectacion = IF(`@opcion` = 3, 'S', 'E')
           AND L.folioMovimiento IN (SELECT M.folioMovimiento FROM invMovimientosInventarioGeneral M
                                      WHERE M.codigoProducto = `@codigoProducto` AND M.codigoSucursal = `@codigoSucursal`
                                        AND M.referencia = IF(`@opcion` = 3, TRIM(`@folioVenta`), TRIM(`@folioCompra`))
                                        AND M.codigoTipoMovimiento = IF(`@opcion` = 3, 11, 16))
         GROUP BY L.codigoProducto, L.codigoSucursal, L.numeroLote, L.fechaCaducidad
         ORDER BY L.fechaCaducidad, L.numeroLote;
    END IF;
END //

-- Kardex por lote de un producto entre las fechas
CREATE OR REPLACE PROCEDURE upCInvExistenciasLote(IN `@codigoProducto` INT, IN `@CodigoSucursal` INT, IN `@periodo` VARCHAR(4),
                                                  IN `@fechaInicial` DATETIME, IN `@fechaFinal` DATETIME, IN `@opcion` INT)
BEGIN
    SELECT L.folioMovimiento,
           IFNULL((SELECT M.referencia FROM invMovimientosInventarioGeneral M WHERE M.folioMovimiento = L.folioMovimiento
                    AND M.codigoSucursal = L.codigoSucursal AND M.codigoProducto = L.codigoProducto LIMIT 1), '') AS referencia,
           L.codigoSucursal, L.codigoProducto, L.fechaCaducidad, L.numeroLote, L.tipoAfectacion, SUM(L.cantidad) AS cantidad, L.fecha
      FROM invMovimientosInventarioGeneralLote L
     WHERE `@opcion` = 1 AND L.codigoProducto = `@codigoProducto` AND L.codigoSucursal = `@CodigoSucursal`
       AND L.fecha >= DATE(`@fechaInicial`) AND L.fecha < DATE(`@fechaFinal`) + INTERVAL 1 DAY
     GROUP BY L.folioMovimiento, L.codigoSucursal, L.codigoProducto, L.fechaCaducidad, L.numeroLote, L.tipoAfectacion, L.fecha
     ORDER BY L.fecha, MIN(L.idMovimientoLote);
END //

-- Existencia de un lote antes de un movimiento (fecha dada)
CREATE OR REPLACE PROCEDURE upCinvExistenciaInicialLote(IN `@codigoProducto` INT, IN `@CodigoSucursal` INT, IN `@periodo` VARCHAR(4),
                                                        IN `@fechaInicial` DATETIME, IN `@fechaCaducidad` DATETIME,
                                                        IN `@numeroLote` VARCHAR(50), IN `@opcion` INT)
BEGIN
    SELECT IFNULL((SELECT existenciaActual FROM invExistenciasLote WHERE codigoProducto = `@codigoProducto`
                    AND codigoSucursal = `@CodigoSucursal` AND numeroLote = TRIM(`@numeroLote`)
                    AND fechaCaducidad = DATE(`@fechaCaducidad`)), 0)
           - IFNULL((SELECT SUM(CASE tipoAfectacion WHEN 'E' THEN cantidad ELSE -cantidad END) FROM invMovimientosInventarioGeneralLote
                      WHERE codigoProducto = `@codigoProducto` AND codigoSucursal = `@CodigoSucursal` AND numeroLote = TRIM(`@numeroLote`)
                        AND fechaCaducidad = DATE(`@fechaCaducidad`) AND fecha >= `@fechaInicial`), 0) AS existenciaInicial
     FROM DUAL WHERE `@opcion` = 1;
END //

-- Lotes caducados (1) o que caducan en los proximos meses (2); 3 productos con lote cuya existencia
-- general no es la suma de sus lotes
CREATE OR REPLACE PROCEDURE upCReporteProductosCaducidad(IN `@codigoSucursal` INT, IN `@mesesCaducidad` INT, IN `@opcion` INT)
BEGIN
    IF `@opcion` IN (1, 2) THEN
        SELECT IFNULL((SELECT PC.codigoRelacionado FROM catProductosCodigosCat PC WHERE PC.codigoProducto = L.codigoProducto
                        ORDER BY PC.renglon LIMIT 1), '') AS codigoRelacionado,
               IFNULL(P.descripcionProducto, '') AS descripcionProducto, L.numeroLote,
               DATE_FORMAT(L.fechaCaducidad, '%d/%m/%Y') AS fechaCaducidad, L.existenciaActual
          FROM invExistenciasLote L
          LEFT JOIN catProductosCat P ON P.codigoProducto = L.codigoProducto
         WHERE L.codigoSucursal = `@codigoSucursal` AND L.existenciaActual > 0
           AND ((`@opcion` = 1 AND L.fechaCaducidad <= CURDATE())
             OR (`@opcion` = 2 AND L.fechaCaducidad <= CURDATE() + INTERVAL IFNULL(`@mesesCaducidad`, 0) MONTH))
         ORDER BY L.fechaCaducidad, P.descripcionProducto;
    ELSEIF `@opcion` = 3 THEN
        SELECT IFNULL((SELECT PC.codigoRelacionado FROM catProductosCodigosCat PC WHERE PC.codigoProducto = P.codigoProducto
                        ORDER BY PC.renglon LIMIT 1), '') AS codigoRelacionado,
               P.descripcionProducto, general, lote
          FROM (SELECT P.codigoProducto, P.descripcionProducto, fnExistenciaActual(P.codigoProducto, `@codigoSucursal`) AS general,
                       IFNULL((SELECT SUM(L.existenciaActual) FROM invExistenciasLote L WHERE L.codigoProducto = P.codigoProducto
                                AND L.codigoSucursal = `@codigoSucursal`), 0) AS lote
                  FROM catProductosCat P WHERE IFNULL(P.caducidad, 0) <> 0) P
         WHERE general <> lote
         ORDER BY P.descripcionProducto;
    END IF;
END //

-- Productos con seguimiento: 1 su existencia general; 2 desglosada por lote
CREATE OR REPLACE PROCEDURE upCReporteProductosSeguimiento(IN `@codigoSucursal` INT, IN `@opcion` INT)
BEGIN
    IF `@opcion` = 1 THEN
        SELECT CAST(P.codigoProducto AS CHAR) AS codigoProducto,
               IFNULL((SELECT PC.codigoRelacionado FROM catProductosCodigosCat PC WHERE PC.codigoProducto = P.codigoProducto
                        ORDER BY PC.renglon LIMIT 1), '') AS codigoRelacionado,
               P.descripcionProducto, fnExistenciaActual(P.codigoProducto, `@codigoSucursal`) AS existenciaActual
          FROM catProductosCat P
         WHERE IFNULL(P.seguimiento, 0) <> 0
         ORDER BY P.descripcionProducto;
    ELSEIF `@opcion` = 2 THEN
        SELECT P.codigoProducto,
               IFNULL((SELECT PC.codigoRelacionado FROM catProductosCodigosCat PC WHERE PC.codigoProducto = P.codigoProducto
                        ORDER BY PC.renglon LIMIT 1), '') AS codigoRelacionado,
               P.descripcionProducto, IFNULL(L.numeroLote, '') AS numeroLote, IFNULL(DATE_FORMAT(L.fechaCaducidad, '%d/%m/%Y'), '') AS fechaCaducidad,
               IFNULL(L.existenciaActual, 0) AS existenciaActual, fnExistenciaActual(P.codigoProducto, `@codigoSucursal`) AS existenciaGeneral
          FROM catProductosCat P
          LEFT JOIN invExistenciasLote L ON L.codigoProducto = P.codigoProducto AND L.codigoSucursal = `@codigoSucursal` AND L.existenciaActual <> 0
         WHERE IFNULL(P.seguimiento, 0) <> 0
         ORDER BY P.descripcionProducto, L.fechaCaducidad;
    END IF;
END //

-- ----------------------------------------------------------------------------------------------
-- Ajustes de inventario
-- ----------------------------------------------------------------------------------------------

CREATE OR REPLACE PROCEDURE upIMovimientosInventarioCab(IN `@folioMovimiento` VARCHAR(10), IN `@codigoSucursal` INT,
                                                        IN `@fechaMovimiento` DATETIME, IN `@codigoTipoMovimiento` SMALLINT,
                                                        IN `@observaciones` VARCHAR(100))
BEGIN
    INSERT INTO invMovimientosInventarioCab (folioMovimiento, codigoSucursal, fechaMovimiento, codigoTipoMovimiento, observaciones)
    VALUES (`@folioMovimiento`, `@codigoSucursal`, `@fechaMovimiento`, `@codigoTipoMovimiento`, IFNULL(`@observaciones`, ''));
END //

CREATE OR REPLACE PROCEDURE upIMovimientosInventarioDet(IN `@folioMovimiento` VARCHAR(10), IN `@codigoSucursal` INT, IN `@codigoProducto` INT,
                                                        IN `@renglon` SMALLINT, IN `@codigoRelacionado` VARCHAR(13), IN `@cantidad` DECIMAL(10,4),
                                                        IN `@costoUnitario` DECIMAL(19,4), IN `@porcentajeTasaIva` DECIMAL(10,4))
BEGIN
    INSERT INTO invMovimientosInventarioDet (folioMovimiento, codigoSucursal, codigoProducto, renglon, codigoRelacionado, cantidad, costoUnitario,
                                             porcentajeTasaIva)
    VALUES (`@folioMovimiento`, `@codigoSucursal`, `@codigoProducto`, `@renglon`, TRIM(IFNULL(`@codigoRelacionado`, '')), IFNULL(`@cantidad`, 0),
            IFNULL(`@costoUnitario`, 0), IFNULL(`@porcentajeTasaIva`, 0));
END //

-- ----------------------------------------------------------------------------------------------
-- Toma de inventario
-- ----------------------------------------------------------------------------------------------

-- Productos activos para un listado: 2 de un departamento; 3 con precio al publico en el rango;
-- 4 los vendidos entre las fechas, los mas vendidos primero
CREATE OR REPLACE PROCEDURE upCListadoTomaInventarioSeleccion(IN `@codigoDepartamento` INT, IN `@precioInicial` DECIMAL(19,4),
                                                              IN `@precioFinal` DECIMAL(19,4), IN `@fechaInicial` DATETIME,
                                                              IN `@fechaFinal` DATETIME, IN `@opcion` SMALLINT)
BEGIN
    SELECT P.codigoProducto, P.descripcionProducto, P.estatus, P.gravaIVA, P.codigoFamilia, P.codigoSubFamilia, P.codigoSsbFamilia,
           P.codigoSssFamilia, P.tipoProducto, IFNULL(P.codigoLaboratorio, 0) AS codigoLaboratorio, P.codigoClasificacionSSA, P.sinDescuento,
           P.sinDevolucion, P.descomponerPastillero, P.paquete, P.tiempoAire, P.tipoPrecio, P.precioFinalVenta, P.precioPublicoVenta,
           P.precioFarmaciaCompra, P.ultimoCosto, P.recalcularOptimo, P.codigoUbicacion, P.codigoDepartamento, IFNULL(P.caducidad, 0) AS caducidad,
           IFNULL((SELECT PC.codigoRelacionado FROM catProductosCodigosCat PC WHERE PC.codigoProducto = P.codigoProducto
                    ORDER BY PC.renglon LIMIT 1), '') AS codigoRelacionado
      FROM catProductosCat P
      LEFT JOIN (SELECT codigoProducto, SUM(cantidad) AS vendido FROM invMovimientosInventarioGeneral
                  WHERE `@opcion` = 4 AND codigoTipoMovimiento = 11 AND fechaMovimiento BETWEEN `@fechaInicial` AND `@fechaFinal`
                  GROUP BY codigoProducto) V ON V.codigoProducto = P.codigoProducto
     WHERE P.estatus = 'A'
       AND ((`@opcion` = 2 AND P.codigoDepartamento = `@codigoDepartamento`)
         OR (`@opcion` = 3 AND P.precioPublicoVenta BETWEEN `@precioInicial` AND `@precioFinal`)
         OR (`@opcion` = 4 AND V.vendido > 0))
     ORDER BY IFNULL(V.vendido, 0) DESC, P.descripcionProducto;
END //

-- Listado de toma de inventario: 1 su encabezado; 5 sus productos para el ticket
CREATE OR REPLACE PROCEDURE upCListadoTomaInventario(IN `@folioListado` VARCHAR(10), IN `@descripcionListado` VARCHAR(80), IN `@fecha` DATETIME,
                                                     IN `@opcion` SMALLINT)
BEGIN
    IF `@opcion` = 5 THEN
        SELECT D.codigoRelacionado AS codigoEan, IFNULL(P.descripcionProducto, '') AS Descripcion, IFNULL(DP.descripcionDepartamento, '') AS Familia
          FROM invListadoTomaInventarioDet D
          LEFT JOIN catProductosCat P ON P.codigoProducto = D.codigoProducto
          LEFT JOIN catDepartamentosCat DP ON DP.codigoDepartamento = P.codigoDepartamento
         WHERE D.folioListado = TRIM(`@folioListado`)
         ORDER BY D.renglon;
    ELSE
        SELECT folioListado, codigoSucursal, descripcionListado, fecha, tipoListado, IFNULL(precioInicial, 0) AS precioInicial,
               IFNULL(precioFinal, 0) AS precioFinal, IFNULL(codigoDepartamento, 0) AS codigoDepartamento,
               IFNULL(fechaInicial, fecha) AS fechaInicial, IFNULL(fechaFinal, fecha) AS fechaFinal, cantidadArticulosMostrar, estatus
          FROM invListadoTomaInventarioCab
         WHERE folioListado = TRIM(`@folioListado`);
    END IF;
END //

-- Renglones guardados de un listado
CREATE OR REPLACE PROCEDURE upCListadoTomaInventariosDet(IN `@folioListado` VARCHAR(10))
BEGIN
    SELECT folioListado, codigoProducto, codigoRelacionado, renglon, existenciaTeorica, existenciaFisica, capturaAbortada, Ajuste, tipoAjuste,
           noLeido, codigoRelacionadoAnterior, codigoRelacionadoSiguiente, costoArchivo, numeroLote, fechaCaducidad
      FROM invListadoTomaInventarioDet
     WHERE folioListado = TRIM(`@folioListado`)
     ORDER BY renglon;
END //

CREATE OR REPLACE PROCEDURE upIListadoTomaInventario(IN `@cantidadArticulosMostrar` DECIMAL(10,4), IN `@estatus` VARCHAR(1),
                                                     IN `@folioListado` VARCHAR(10), IN `@codigoSucursal` INT,
                                                     IN `@descripcionListado` VARCHAR(80), IN `@fecha` DATETIME, IN `@tipoListado` VARCHAR(1),
                                                     IN `@precioInicial` DECIMAL(19,4), IN `@precioFinal` DECIMAL(19,4),
                                                     IN `@codigoDepartamento` INT, IN `@fechaInicial` DATETIME, IN `@fechaFinal` DATETIME)
BEGIN
    INSERT INTO invListadoTomaInventarioCab (folioListado, codigoSucursal, descripcionListado, fecha, tipoListado, precioInicial, precioFinal,
                                             codigoDepartamento, fechaInicial, fechaFinal, cantidadArticulosMostrar, estatus)
    VALUES (TRIM(`@folioListado`), `@codigoSucursal`, IFNULL(`@descripcionListado`, ''), `@fecha`, IFNULL(`@tipoListado`, ''), `@precioInicial`,
            `@precioFinal`, `@codigoDepartamento`, `@fechaInicial`, `@fechaFinal`, IFNULL(`@cantidadArticulosMostrar`, 0),
            IFNULL(NULLIF(`@estatus`, ''), 'V'));
END //

CREATE OR REPLACE PROCEDURE upMListadoTomaInventario(IN `@cantidadArticulosMostrar` DECIMAL(10,4), IN `@estatus` VARCHAR(1),
                                                     IN `@folioListado` VARCHAR(10), IN `@codigoSucursal` INT,
                                                     IN `@descripcionListado` VARCHAR(80), IN `@fecha` DATETIME, IN `@tipoListado` VARCHAR(1),
                                                     IN `@precioInicial` DECIMAL(19,4), IN `@precioFinal` DECIMAL(19,4),
                                                     IN `@codigoDepartamento` INT, IN `@fechaInicial` DATETIME, IN `@fechaFinal` DATETIME)
BEGIN
    UPDATE invListadoTomaInventarioCab
       SET codigoSucursal = `@codigoSucursal`, descripcionListado = `@descripcionListado`, fecha = `@fecha`, tipoListado = `@tipoListado`,
           precioInicial = `@precioInicial`, precioFinal = `@precioFinal`, codigoDepartamento = `@codigoDepartamento`,
           fechaInicial = `@fechaInicial`, fechaFinal = `@fechaFinal`, cantidadArticulosMostrar = `@cantidadArticulosMostrar`,
           estatus = `@estatus`
     WHERE folioListado = TRIM(`@folioListado`);
END //

-- Borra el listado con sus renglones (al eliminarlo o al quedar ajustado)
CREATE OR REPLACE PROCEDURE upEListadoTomaInventario(IN `@folioListado` VARCHAR(10))
BEGIN
    DELETE FROM invListadoTomaInventarioDet WHERE folioListado = TRIM(`@folioListado`);
    DELETE FROM invListadoTomaInventarioCab WHERE folioListado = TRIM(`@folioListado`);
END //

CREATE OR REPLACE PROCEDURE upIListadoTomaInventarioDet(IN `@folioListado` VARCHAR(10), IN `@codigoProducto` INT, IN `@codigoRelacionado` VARCHAR(13),
                                                        IN `@renglon` INT, IN `@existenciaTeorica` DECIMAL(19,4),
                                                        IN `@existenciaFisica` DECIMAL(19,4), IN `@capturaAbortada` TINYINT,
                                                        IN `@numeroLote` VARCHAR(15), IN `@fechaCaducidad` DATETIME)
BEGIN
    INSERT INTO invListadoTomaInventarioDet (folioListado, codigoProducto, codigoRelacionado, renglon, existenciaTeorica, existenciaFisica,
                                             capturaAbortada, numeroLote, fechaCaducidad)
    VALUES (TRIM(`@folioListado`), `@codigoProducto`, TRIM(IFNULL(`@codigoRelacionado`, '')), IFNULL(`@renglon`, 0), IFNULL(`@existenciaTeorica`, 0),
            IFNULL(`@existenciaFisica`, 0), IFNULL(`@capturaAbortada`, 0), TRIM(IFNULL(`@numeroLote`, '')),
            IF(`@fechaCaducidad` IS NULL OR YEAR(`@fechaCaducidad`) <= 1900, NULL, `@fechaCaducidad`));
END //

-- Guarda el conteo de un renglon del listado (1 los renglones cargados, 2 tambien los agregados en
-- la captura): lo modifica o, si no estaba, lo agrega
CREATE OR REPLACE PROCEDURE upMListadoTomaInventarioDet(IN `@folioListado` VARCHAR(10), IN `@codigoProducto` INT, IN `@codigoRelacionado` VARCHAR(13),
                                                        IN `@renglon` INT, IN `@existenciaTeorica` DECIMAL(19,4),
                                                        IN `@existenciaFisica` DECIMAL(19,4), IN `@Ajuste` INT, IN `@tipoAjuste` VARCHAR(7),
                                                        IN `@noLeido` TINYINT, IN `@capturaAbortada` TINYINT,
                                                        IN `@codigoRelacionadoAnterior` VARCHAR(13), IN `@codigoRelacionadoSiguiente` VARCHAR(13),
                                                        IN `@costoArchivo` DECIMAL(10,4), IN `@numeroLote` VARCHAR(15),
                                                        IN `@fechaCaducidad` DATETIME, IN `@opcion` INT)
BEGIN
    INSERT INTO invListadoTomaInventarioDet (folioListado, codigoProducto, codigoRelacionado, renglon, existenciaTeorica, existenciaFisica,
                                             capturaAbortada, Ajuste, tipoAjuste, noLeido, codigoRelacionadoAnterior, codigoRelacionadoSiguiente,
                                             costoArchivo, numeroLote, fechaCaducidad)
    VALUES (TRIM(`@folioListado`), `@codigoProducto`, TRIM(IFNULL(`@codigoRelacionado`, '')), IFNULL(`@renglon`, 0), IFNULL(`@existenciaTeorica`, 0),
            IFNULL(`@existenciaFisica`, 0), IFNULL(`@capturaAbortada`, 0), `@Ajuste`, `@tipoAjuste`, `@noLeido`, `@codigoRelacionadoAnterior`,
            `@codigoRelacionadoSiguiente`, IFNULL(`@costoArchivo`, 0), TRIM(IFNULL(`@numeroLote`, '')), `@fechaCaducidad`)
    ON DUPLICATE KEY UPDATE codigoRelacionado = VALUES(codigoRelacionado), renglon = VALUES(renglon),
        existenciaTeorica = VALUES(existenciaTeorica), existenciaFisica = VALUES(existenciaFisica), capturaAbortada = VALUES(capturaAbortada),
        Ajuste = VALUES(Ajuste), tipoAjuste = VALUES(tipoAjuste), noLeido = VALUES(noLeido),
        codigoRelacionadoAnterior = VALUES(codigoRelacionadoAnterior), codigoRelacionadoSiguiente = VALUES(codigoRelacionadoSiguiente),
        costoArchivo = VALUES(costoArchivo), fechaCaducidad = VALUES(fechaCaducidad);
END //

-- Borra los renglones del listado; con producto (y lote), solo ese renglon. Recibe los parametros de
-- upIListadoTomaInventarioDet: InventarioSelectivo le manda asi el renglon que se borro
CREATE OR REPLACE PROCEDURE upEListadoTomaInventarioDet(IN `@folioListado` VARCHAR(10), IN `@codigoProducto` INT, IN `@codigoRelacionado` VARCHAR(13),
                                                        IN `@renglon` INT, IN `@existenciaTeorica` DECIMAL(19,4),
                                                        IN `@existenciaFisica` DECIMAL(19,4), IN `@capturaAbortada` TINYINT,
                                                        IN `@numeroLote` VARCHAR(15), IN `@fechaCaducidad` DATETIME)
BEGIN
    DELETE FROM invListadoTomaInventarioDet
     WHERE folioListado = TRIM(`@folioListado`)
       AND (`@codigoProducto` IS NULL OR (codigoProducto = `@codigoProducto` AND numeroLote = TRIM(IFNULL(`@numeroLote`, ''))));
END //

-- Listados de toma de inventario de la sucursal: 1 los vigentes (encabezados, renglones y los
-- productos con sus codigos y lotes, para integrar el conteo); 2 los vigentes de inventario total;
-- 3 los vigentes; 4 los renglones de un listado con su costo, unidad y caducidad. Los encabezados
-- dan 0 y la fecha del listado donde su tipo no guarda precios, departamento o periodo: la pantalla
-- los lee todos; el renglon sin lote ni caducidad los da en '' (la pantalla los compara con '')
CREATE OR REPLACE PROCEDURE upCTomaInventario(IN `@folioListado` VARCHAR(10), IN `@codigoSucursal` INT, IN `@codigoDepartamento` INT,
                                              IN `@fechaInicial` DATETIME, IN `@fechaFinal` DATETIME, IN `@periodo` VARCHAR(4),
                                              IN `@opcion` INT)
BEGIN
    IF `@opcion` IN (1, 2, 3) THEN
        SELECT folioListado, codigoSucursal, descripcionListado, fecha, tipoListado, IFNULL(precioInicial, 0) AS precioInicial,
               IFNULL(precioFinal, 0) AS precioFinal, IFNULL(codigoDepartamento, 0) AS codigoDepartamento,
               IFNULL(fechaInicial, fecha) AS fechaInicial, IFNULL(fechaFinal, fecha) AS fechaFinal, cantidadArticulosMostrar, estatus
          FROM invListadoTomaInventarioCab
         WHERE codigoSucursal = `@codigoSucursal` AND estatus = 'V' AND (`@opcion` <> 2 OR tipoListado = 'T')
         ORDER BY fecha, folioListado;
    END IF;
    IF `@opcion` IN (1, 4) THEN
        SELECT D.folioListado, D.codigoProducto, D.renglon, D.codigoRelacionado, IFNULL(P.descripcionProducto, '') AS descripcionProducto,
               IFNULL((SELECT E.costoPromedio FROM invExistencias E WHERE E.codigoProducto = D.codigoProducto AND E.codigoSucursal = C.codigoSucursal
                        ORDER BY E.periodo DESC LIMIT 1), IFNULL(P.ultimoCosto, 0)) AS costoPromedio,
               D.existenciaTeorica, D.existenciaFisica,
               IFNULL((SELECT PC.unidad FROM catProductosCodigosCat PC WHERE PC.codigoProducto = D.codigoProducto
                        AND PC.codigoRelacionado = D.codigoRelacionado LIMIT 1), 1) AS unidad,
               IFNULL(D.Ajuste, 0) AS Ajuste, IFNULL(D.tipoAjuste, '') AS tipoAjuste, IFNULL(D.noLeido, 0) AS NoLeido,
               D.capturaAbortada, IFNULL(D.codigoRelacionadoAnterior, '') AS codigoRelacionadoAnterior,
               IFNULL(D.codigoRelacionadoSiguiente, '') AS codigoRelacionadoSiguiente, D.costoArchivo, IFNULL(D.numeroLote, '') AS numeroLote,
               CASE WHEN D.fechaCaducidad IS NULL OR YEAR(D.fechaCaducidad) <= 1900 THEN ''
                    ELSE DATE_FORMAT(D.fechaCaducidad, '%Y-%m-%d') END AS fechaCaducidad,
               IFNULL(P.caducidad, 0) AS caducidad, 0 AS agregado
          FROM invListadoTomaInventarioDet D
          JOIN invListadoTomaInventarioCab C ON C.folioListado = D.folioListado
          LEFT JOIN catProductosCat P ON P.codigoProducto = D.codigoProducto
         WHERE C.codigoSucursal = `@codigoSucursal` AND C.estatus = 'V'
           AND (`@opcion` = 1 OR D.folioListado = TRIM(`@folioListado`))
         ORDER BY D.folioListado, D.renglon;
    END IF;
    IF `@opcion` = 1 THEN
        SELECT P.codigoProducto, PC.codigoRelacionado, P.descripcionProducto,
               IFNULL(E.costoPromedio, IFNULL(P.ultimoCosto, 0)) AS costoPromedio, IFNULL(E.existenciaActual, 0) AS existenciaTeorica,
               CAST(PC.unidad AS CHAR) AS unidad, IFNULL(P.caducidad, 0) AS caducidad, IFNULL(L.numeroLote, '') AS numeroLote,
               L.fechaCaducidad, IFNULL(L.existenciaActual, IFNULL(E.existenciaActual, 0)) AS existenciaActual, PC.renglon
          FROM catProductosCat P
          JOIN catProductosCodigosCat PC ON PC.codigoProducto = P.codigoProducto
          LEFT JOIN invExistencias E ON E.codigoProducto = P.codigoProducto AND E.codigoSucursal = `@codigoSucursal`
                                    AND E.periodo = TRIM(`@periodo`)
          LEFT JOIN invExistenciasLote L ON L.codigoProducto = P.codigoProducto AND L.codigoSucursal = `@codigoSucursal`
                                        AND L.existenciaActual > 0 AND IFNULL(P.caducidad, 0) <> 0
         WHERE P.estatus = 'A'
         ORDER BY P.codigoProducto, PC.renglon;
    END IF;
END //

-- Producto leido en el conteo que no esta en el listado (incidencia) o que no se leyo
CREATE OR REPLACE PROCEDURE upCProductosIncidentesOSinLectura(IN `@codigoRelacionado` VARCHAR(13), IN `@tipoIncidencia` VARCHAR(1))
BEGIN
    SELECT `@tipoIncidencia` AS tipoIncidencia, PC.codigoRelacionado AS CodigoRelacionado, P.descripcionProducto AS DescripcionProducto,
           0 AS CantidadLeida
      FROM catProductosCodigosCat PC
      JOIN catProductosCat P ON P.codigoProducto = PC.codigoProducto
     WHERE PC.codigoRelacionado = TRIM(`@codigoRelacionado`);
END //

-- Movimientos de un producto desde la fecha del listado (los articulos que se movieron durante la toma)
CREATE OR REPLACE PROCEDURE upCListadoArticulosConMovimiento(IN `@codigoProducto` INT, IN `@codigoSucursal` INT, IN `@fechaInicial` DATETIME,
                                                             IN `@fechaActual` DATETIME)
BEGIN
    SELECT M.codigoRelacionado, IFNULL(P.descripcionProducto, '') AS DescripcionProducto, M.folioMovimiento AS FolioUltimoMovimiento,
           M.fechaMovimiento AS fechaUltimoMovimiento, M.cantidad AS Cantidad
      FROM invMovimientosInventarioGeneral M
      LEFT JOIN catProductosCat P ON P.codigoProducto = M.codigoProducto
     WHERE M.codigoProducto = `@codigoProducto` AND M.codigoSucursal = `@codigoSucursal`
       AND M.fechaMovimiento BETWEEN `@fechaInicial` AND `@fechaActual` AND fnAfectacionInventario(M.codigoTipoMovimiento) <> ''
     ORDER BY M.fechaMovimiento DESC, M.idMovimiento DESC;
END //

-- Codigos de barras de un producto (catalogo del area 20): 1 los del producto; 2 y 4 el codigo dado;
-- 3 el renglon dado del producto
CREATE OR REPLACE PROCEDURE upCProductosCodigos(IN `@codigoProducto` INT, IN `@codigoRelacionado` VARCHAR(13), IN `@renglon` SMALLINT,
                                                IN `@unidad` INT, IN `@codigoPedido` TINYINT, IN `@opcion` TINYINT)
BEGIN
    SELECT codigoProducto, codigoRelacionado, renglon, unidad, codigoPedido
      FROM catProductosCodigosCat
     WHERE (`@opcion` = 1 AND codigoProducto = `@codigoProducto`)
        OR (`@opcion` IN (2, 4) AND codigoRelacionado = TRIM(`@codigoRelacionado`))
        OR (`@opcion` = 3 AND codigoProducto = `@codigoProducto` AND renglon = `@renglon`)
     ORDER BY codigoProducto, renglon;
END //

DELIMITER ;
