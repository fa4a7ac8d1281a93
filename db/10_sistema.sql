-- Procedimientos generales que usan Conexion (003) y ClaseBase (014).
-- Los parametros se llaman como en SQL Server, con arroba: `@nombre`.
USE BDBelvoVio;
DELIMITER //

-- Ejecuta la sentencia que recibe (Conexion.ExecCmd y ExecScalar)
CREATE OR REPLACE PROCEDURE UP_Select(IN `@Sentencia` LONGTEXT)
BEGIN
    SET @sentencia = `@Sentencia`;
    PREPARE stSentencia FROM @sentencia;
    EXECUTE stSentencia;
    DEALLOCATE PREPARE stSentencia;
END //

-- Estructura de una tabla: nombreCampo, tipoDato (nombre de tipo de SQL Server), longitudDato
CREATE OR REPLACE PROCEDURE upCConsultaTabla(IN `@nombreTabla` VARCHAR(50))
BEGIN
    SELECT COLUMN_NAME AS nombreCampo,
           CASE
               WHEN COLUMN_TYPE LIKE 'tinyint(1)%' THEN 'bit'
               WHEN DATA_TYPE = 'decimal' AND NUMERIC_PRECISION = 19 AND NUMERIC_SCALE = 4 THEN 'money'
               WHEN DATA_TYPE = 'decimal' AND NUMERIC_PRECISION = 10 AND NUMERIC_SCALE = 4 THEN 'smallmoney'
               WHEN DATA_TYPE IN ('date', 'timestamp') THEN 'datetime'
               WHEN DATA_TYPE = 'double' THEN 'float'
               WHEN DATA_TYPE = 'float' THEN 'real'
               WHEN DATA_TYPE = 'mediumint' THEN 'int'
               WHEN DATA_TYPE IN ('tinytext', 'mediumtext', 'longtext') THEN 'text'
               WHEN DATA_TYPE IN ('blob', 'tinyblob', 'mediumblob', 'longblob') THEN 'image'
               ELSE DATA_TYPE
           END AS tipoDato,
           CAST(CASE
               WHEN CHARACTER_MAXIMUM_LENGTH IS NOT NULL AND CHARACTER_MAXIMUM_LENGTH < 8000 THEN CHARACTER_MAXIMUM_LENGTH
               WHEN CHARACTER_MAXIMUM_LENGTH IS NOT NULL THEN 16
               WHEN COLUMN_TYPE LIKE 'tinyint(1)%' OR DATA_TYPE = 'tinyint' THEN 1
               WHEN DATA_TYPE = 'smallint' THEN 2
               WHEN DATA_TYPE IN ('int', 'mediumint', 'float') THEN 4
               WHEN DATA_TYPE = 'decimal' AND NUMERIC_PRECISION = 10 AND NUMERIC_SCALE = 4 THEN 4
               WHEN DATA_TYPE = 'decimal' AND NUMERIC_PRECISION = 19 AND NUMERIC_SCALE = 4 THEN 8
               WHEN DATA_TYPE = 'decimal' THEN CASE WHEN NUMERIC_PRECISION < 10 THEN 5 WHEN NUMERIC_PRECISION < 20 THEN 9 WHEN NUMERIC_PRECISION < 29 THEN 13 ELSE 17 END
               ELSE 8
           END AS SIGNED) AS longitudDato
      FROM information_schema.COLUMNS
     WHERE TABLE_SCHEMA = DATABASE() AND TABLE_NAME = `@nombreTabla`
     ORDER BY ORDINAL_POSITION;
END //

-- Fecha y hora del servidor (ClaseBase.FechaActual)
CREATE OR REPLACE PROCEDURE upCFechaActual()
BEGIN
    SELECT NOW() AS FechaActual;
END //

DELIMITER ;
