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

-- =====================================================================================
-- Seguridad (004): aplicaciones, módulos, funciones, menú, operaciones, campos, usuarios
-- y roles (cifrados por DataCripto), asignación de usuarios a roles y derechos.
-- Derechos: 0 indeterminado, 1 permitido, 2 denegado (segClaseBase.Derecho).
-- =====================================================================================
CREATE TABLE IF NOT EXISTS segAplicacionesCat (
    IDAplicacion INT NOT NULL PRIMARY KEY,
    NombreAplicacion VARCHAR(100) NOT NULL
);

CREATE TABLE IF NOT EXISTS segModulosCat (
    IDAplicacion INT NOT NULL,
    IDModulo INT NOT NULL,
    NombModulo VARCHAR(100) NOT NULL,
    PRIMARY KEY (IDAplicacion, IDModulo)
);

-- IDFuncion 0 es la entrada del propio módulo en el menú (sin nombre de función ni forma)
CREATE TABLE IF NOT EXISTS segFuncionesCat (
    IDAplicacion INT NOT NULL,
    IDModulo INT NOT NULL,
    IDFuncion INT NOT NULL,
    IDCategoria INT NULL,
    NombFuncion VARCHAR(100) NOT NULL DEFAULT '',
    NombForma VARCHAR(100) NOT NULL DEFAULT '',
    PRIMARY KEY (IDAplicacion, IDModulo, IDFuncion)
);

CREATE TABLE IF NOT EXISTS segMenu (
    IDAplicacion INT NOT NULL,
    IDModulo INT NOT NULL,
    IDFuncion INT NOT NULL,
    NombMenu VARCHAR(100) NOT NULL DEFAULT '',
    Ordenamiento INT NOT NULL DEFAULT 0,
    NivelMenu TINYINT NOT NULL DEFAULT 1,
    IDMenu INT NOT NULL DEFAULT 0,
    MenuPadre INT NOT NULL DEFAULT 0,
    EsMenuPadre TINYINT(1) NOT NULL DEFAULT 0,
    EsSeparador TINYINT(1) NOT NULL DEFAULT 0,
    EsElementoMenu TINYINT(1) NOT NULL DEFAULT 1,
    PRIMARY KEY (IDAplicacion, IDModulo, IDFuncion)
);

CREATE TABLE IF NOT EXISTS segOperacionesCat (
    IDOperacion INT NOT NULL PRIMARY KEY,
    NombreOperacion VARCHAR(100) NOT NULL
);

CREATE TABLE IF NOT EXISTS segCamposCat (
    IDCampo INT NOT NULL PRIMARY KEY,
    NombreCampo VARCHAR(100) NOT NULL
);

CREATE TABLE IF NOT EXISTS segOperacionesCampos (
    IDOperacion INT NOT NULL,
    IDCampo INT NOT NULL,
    PRIMARY KEY (IDOperacion, IDCampo)
);

-- Operaciones (y campos) de cada función; IDCampo 0 es la operación sin campos
CREATE TABLE IF NOT EXISTS segFuncionesOperaciones (
    IDFuncionOperacion INT NOT NULL PRIMARY KEY,
    IDAplicacion INT NOT NULL,
    IDModulo INT NOT NULL,
    IDFuncion INT NOT NULL,
    IDOperacion INT NOT NULL,
    IDCampo INT NOT NULL DEFAULT 0,
    UNIQUE KEY uxFuncionOperacion (IDAplicacion, IDModulo, IDFuncion, IDOperacion, IDCampo)
);

-- Usuarios y roles: cada campo de texto llega cifrado por DataCripto (004)
CREATE TABLE IF NOT EXISTS segUsuariosRoles (
    IDUsuario VARCHAR(5) NOT NULL PRIMARY KEY,
    LogIn VARCHAR(50) NOT NULL DEFAULT '',
    Password VARCHAR(50) NOT NULL DEFAULT '',
    NombUsuario VARCHAR(100) NOT NULL DEFAULT '',
    Rol VARCHAR(1) NOT NULL DEFAULT '',
    ExpiraPassword VARCHAR(1) NOT NULL DEFAULT '',
    FechaExpiracionPassword VARCHAR(8) NOT NULL DEFAULT '',
    ExpiraVigencia VARCHAR(1) NOT NULL DEFAULT '',
    FechaVigencia VARCHAR(8) NOT NULL DEFAULT '',
    Estatus VARCHAR(1) NOT NULL DEFAULT '',
    Id INT NOT NULL DEFAULT 0,
    Foto LONGBLOB NULL,
    HuellaDactilar LONGBLOB NULL,
    ImagenHuella LONGBLOB NULL
);

-- Pertenencia de un usuario a un rol
CREATE TABLE IF NOT EXISTS segUsuariosAsignados (
    IDRol VARCHAR(5) NOT NULL,
    IDUsuario VARCHAR(5) NOT NULL,
    PRIMARY KEY (IDRol, IDUsuario)
);

-- Derecho de un usuario o rol sobre una operación (IDCampo 0) o un campo de ella
CREATE TABLE IF NOT EXISTS segDerechos (
    IDUsuario VARCHAR(5) NOT NULL,
    IDAplicacion INT NOT NULL,
    IDModulo INT NOT NULL,
    IDFuncion INT NOT NULL,
    IDOperacion INT NOT NULL,
    IDCampo INT NOT NULL DEFAULT 0,
    Derecho TINYINT NOT NULL DEFAULT 0,
    PRIMARY KEY (IDUsuario, IDAplicacion, IDModulo, IDFuncion, IDOperacion, IDCampo)
);

DELIMITER //

-- Derecho que resulta para un usuario sobre una operación o campo: el suyo y el de sus roles;
-- un denegado gana, luego un permitido; sin ninguno, indeterminado
CREATE OR REPLACE FUNCTION fnSegDerecho(pUsuario VARCHAR(5), pAplicacion INT, pModulo INT, pFuncion INT,
                                        pOperacion INT, pCampo INT) RETURNS TINYINT
READS SQL DATA
BEGIN
    RETURN (SELECT CASE WHEN MAX(d.Derecho = 2) = 1 THEN 2 WHEN MAX(d.Derecho = 1) = 1 THEN 1 ELSE 0 END
              FROM segDerechos d
             WHERE d.IDAplicacion = pAplicacion AND d.IDModulo = pModulo AND d.IDFuncion = pFuncion
               AND d.IDOperacion = pOperacion AND d.IDCampo = pCampo
               AND (d.IDUsuario = pUsuario
                    OR d.IDUsuario IN (SELECT a.IDRol FROM segUsuariosAsignados a WHERE a.IDUsuario = pUsuario)));
END //

-- Derecho sobre una operación; la que tiene campos toma el de sus campos como lo calcula
-- segFrmAsignaDerechos: algún campo permitido da permitido, si no alguno denegado da denegado
CREATE OR REPLACE FUNCTION fnSegDerechoOperacion(pUsuario VARCHAR(5), pAplicacion INT, pModulo INT, pFuncion INT,
                                                 pOperacion INT) RETURNS TINYINT
READS SQL DATA
BEGIN
    IF EXISTS (SELECT 1 FROM segFuncionesOperaciones
                WHERE IDAplicacion = pAplicacion AND IDModulo = pModulo AND IDFuncion = pFuncion
                  AND IDOperacion = pOperacion AND IDCampo > 0) THEN
        RETURN (SELECT CASE WHEN MAX(t.d = 1) = 1 THEN 1 WHEN MAX(t.d = 2) = 1 THEN 2 ELSE 0 END
                  FROM (SELECT fnSegDerecho(pUsuario, pAplicacion, pModulo, pFuncion, pOperacion, IDCampo) AS d
                          FROM segFuncionesOperaciones
                         WHERE IDAplicacion = pAplicacion AND IDModulo = pModulo AND IDFuncion = pFuncion
                           AND IDOperacion = pOperacion AND IDCampo > 0) t);
    END IF;
    RETURN fnSegDerecho(pUsuario, pAplicacion, pModulo, pFuncion, pOperacion, 0);
END //

-- Derecho guardado del propio usuario o rol (sin roles), 0 si no tiene
CREATE OR REPLACE FUNCTION fnSegDerechoPropio(pUsuario VARCHAR(5), pAplicacion INT, pModulo INT, pFuncion INT,
                                              pOperacion INT, pCampo INT) RETURNS TINYINT
READS SQL DATA
BEGIN
    RETURN IFNULL((SELECT Derecho FROM segDerechos
                    WHERE IDUsuario = pUsuario AND IDAplicacion = pAplicacion AND IDModulo = pModulo
                      AND IDFuncion = pFuncion AND IDOperacion = pOperacion AND IDCampo = pCampo), 0);
END //

-- ----------------------------------------------------------------------------- Aplicaciones
-- TipoConsulta 1: una; 2: todas
CREATE OR REPLACE PROCEDURE upCAplicaciones(IN `@IDAplicacion` INT, IN `@TipoConsulta` TINYINT)
BEGIN
    SELECT IDAplicacion, NombreAplicacion FROM segAplicacionesCat
     WHERE `@TipoConsulta` <> 1 OR IDAplicacion = `@IDAplicacion`
     ORDER BY IDAplicacion;
END //

-- Alta por nombre: una aplicación que ya existe con ese nombre devuelve su clave
CREATE OR REPLACE PROCEDURE upIAplicaciones(IN `@IDAplicacion` INT, IN `@NombreAplicacion` VARCHAR(100),
                                            OUT `@IDAplicacion_New` INT)
BEGIN
    SET `@IDAplicacion_New` = (SELECT IDAplicacion FROM segAplicacionesCat
                                WHERE NombreAplicacion = `@NombreAplicacion` LIMIT 1);
    IF `@IDAplicacion_New` IS NULL THEN
        SET `@IDAplicacion_New` = IF(IFNULL(`@IDAplicacion`, 0) > 0, `@IDAplicacion`,
                                     (SELECT IFNULL(MAX(IDAplicacion), 0) + 1 FROM segAplicacionesCat));
        INSERT INTO segAplicacionesCat (IDAplicacion, NombreAplicacion) VALUES (`@IDAplicacion_New`, `@NombreAplicacion`);
    END IF;
END //

-- ----------------------------------------------------------------------------- Módulos
-- TipoConsulta 1: uno; 2: los de la aplicación
CREATE OR REPLACE PROCEDURE upCModulos(IN `@IDAplicacion` INT, IN `@IDModulo` INT, IN `@TipoConsulta` TINYINT)
BEGIN
    SELECT IDAplicacion, IDModulo, NombModulo FROM segModulosCat
     WHERE IDAplicacion = `@IDAplicacion` AND (`@TipoConsulta` <> 1 OR IDModulo = `@IDModulo`)
     ORDER BY IDModulo;
END //

CREATE OR REPLACE PROCEDURE upIModulos(IN `@IDAplicacion` INT, IN `@IDModulo` INT, IN `@NombModulo` VARCHAR(100),
                                       OUT `@IDModulo_New` INT)
BEGIN
    SET `@IDModulo_New` = (SELECT IDModulo FROM segModulosCat
                            WHERE IDAplicacion = `@IDAplicacion` AND NombModulo = `@NombModulo` LIMIT 1);
    IF `@IDModulo_New` IS NULL THEN
        SET `@IDModulo_New` = IF(IFNULL(`@IDModulo`, 0) > 0, `@IDModulo`,
                                 (SELECT IFNULL(MAX(IDModulo), 0) + 1 FROM segModulosCat WHERE IDAplicacion = `@IDAplicacion`));
        INSERT INTO segModulosCat (IDAplicacion, IDModulo, NombModulo) VALUES (`@IDAplicacion`, `@IDModulo_New`, `@NombModulo`);
    END IF;
END //

-- ----------------------------------------------------------------------------- Funciones y menú
-- nConsulta 1: la función y su renglón del menú (dos resultados); 2: las funciones del módulo
CREATE OR REPLACE PROCEDURE upCFunciones(IN `@IDAplicacion` INT, IN `@IDModulo` INT, IN `@IDfuncion` INT,
                                         IN `@nConsulta` TINYINT)
BEGIN
    IF `@nConsulta` = 1 THEN
        SELECT IDAplicacion, IDModulo, IDFuncion, IDCategoria, NombFuncion, NombForma FROM segFuncionesCat
         WHERE IDAplicacion = `@IDAplicacion` AND IDModulo = `@IDModulo` AND IDFuncion = `@IDfuncion`;
        SELECT IDAplicacion, IDModulo, IDFuncion, NombMenu, Ordenamiento, NivelMenu, IDMenu, MenuPadre,
               EsMenuPadre, EsSeparador, EsElementoMenu
          FROM segMenu
         WHERE IDAplicacion = `@IDAplicacion` AND IDModulo = `@IDModulo` AND IDFuncion = `@IDfuncion`;
    ELSE
        SELECT f.IDAplicacion, f.IDModulo, f.IDFuncion, f.NombFuncion, IFNULL(m.NombMenu, '') AS NombMenu, f.NombForma
          FROM segFuncionesCat f
          LEFT JOIN segMenu m ON m.IDAplicacion = f.IDAplicacion AND m.IDModulo = f.IDModulo AND m.IDFuncion = f.IDFuncion
         WHERE f.IDAplicacion = `@IDAplicacion` AND f.IDModulo = `@IDModulo` AND f.IDFuncion > 0
         ORDER BY f.IDFuncion;
    END IF;
END //

-- Alta de una función con su renglón del menú (el rastreo). Sin nombre es la entrada del módulo
-- (función 0); una función que ya existe en el módulo con ese nombre conserva su clave.
CREATE OR REPLACE PROCEDURE upIFunciones(IN `@IDAplicacion` INT, IN `@IDModulo` INT, IN `@IDFuncion` INT,
                                         IN `@NombFuncion` VARCHAR(100), IN `@NombForma` VARCHAR(100),
                                         IN `@NombMenu` VARCHAR(100), IN `@NivelMenu` TINYINT, IN `@IDMenu` INT,
                                         IN `@MenuPadre` INT, IN `@EsMenuPadre` TINYINT, IN `@EsSeparador` TINYINT,
                                         IN `@EsElementoMenu` TINYINT, OUT `@IDFuncion_New` INT)
BEGIN
    IF IFNULL(`@NombFuncion`, '') = '' THEN
        SET `@IDFuncion_New` = 0;
    ELSE
        SET `@IDFuncion_New` = (SELECT IDFuncion FROM segFuncionesCat
                                 WHERE IDAplicacion = `@IDAplicacion` AND IDModulo = `@IDModulo`
                                   AND NombFuncion = `@NombFuncion` LIMIT 1);
        IF `@IDFuncion_New` IS NULL THEN
            SET `@IDFuncion_New` = IF(IFNULL(`@IDFuncion`, 0) > 0, `@IDFuncion`,
                                      (SELECT IFNULL(MAX(IDFuncion), 0) + 1 FROM segFuncionesCat
                                        WHERE IDAplicacion = `@IDAplicacion` AND IDModulo = `@IDModulo`));
        END IF;
    END IF;
    INSERT INTO segFuncionesCat (IDAplicacion, IDModulo, IDFuncion, NombFuncion, NombForma)
    VALUES (`@IDAplicacion`, `@IDModulo`, `@IDFuncion_New`, IFNULL(`@NombFuncion`, ''), IFNULL(`@NombForma`, ''))
    ON DUPLICATE KEY UPDATE NombForma = VALUES(NombForma);
    REPLACE INTO segMenu (IDAplicacion, IDModulo, IDFuncion, NombMenu, Ordenamiento, NivelMenu, IDMenu, MenuPadre,
                          EsMenuPadre, EsSeparador, EsElementoMenu)
    VALUES (`@IDAplicacion`, `@IDModulo`, `@IDFuncion_New`, IFNULL(`@NombMenu`, ''), 0, `@NivelMenu`, `@IDMenu`,
            `@MenuPadre`, `@EsMenuPadre`, `@EsSeparador`, `@EsElementoMenu`);
END //

-- Cambio del catálogo de funciones: nombre en el menú y si aparece en él
CREATE OR REPLACE PROCEDURE upMFunciones(IN `@IDAplicacion` INT, IN `@IDModulo` INT, IN `@IDFuncion` INT,
                                         IN `@NombMenu` VARCHAR(100), IN `@EsElementoMenu` TINYINT)
BEGIN
    UPDATE segMenu SET NombMenu = `@NombMenu`, EsElementoMenu = `@EsElementoMenu`
     WHERE IDAplicacion = `@IDAplicacion` AND IDModulo = `@IDModulo` AND IDFuncion = `@IDFuncion`;
    IF ROW_COUNT() = 0 AND NOT EXISTS (SELECT 1 FROM segMenu WHERE IDAplicacion = `@IDAplicacion`
                                          AND IDModulo = `@IDModulo` AND IDFuncion = `@IDFuncion`) THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'La función no está en el menú';
    END IF;
END //

-- Baja de una función del catálogo con su renglón del menú
CREATE OR REPLACE PROCEDURE upEFunciones(IN `@IDAplicacion` INT, IN `@IDModulo` INT, IN `@IDFuncion` INT)
BEGIN
    DELETE FROM segMenu WHERE IDAplicacion = `@IDAplicacion` AND IDModulo = `@IDModulo` AND IDFuncion = `@IDFuncion`;
    DELETE FROM segFuncionesCat WHERE IDAplicacion = `@IDAplicacion` AND IDModulo = `@IDModulo` AND IDFuncion = `@IDFuncion`;
END //

-- El rastreo borra el menú antes de volverlo a armar
CREATE OR REPLACE PROCEDURE upEMenu()
BEGIN
    DELETE FROM segMenu;
END //

-- Al terminar el rastreo: fuera las funciones que ya no están en el menú, sus operaciones y los
-- derechos que quedaron sin operación
CREATE OR REPLACE PROCEDURE DepuraInformacionSeg()
BEGIN
    DELETE f FROM segFuncionesCat f
     WHERE NOT EXISTS (SELECT 1 FROM segMenu m WHERE m.IDAplicacion = f.IDAplicacion AND m.IDModulo = f.IDModulo
                          AND m.IDFuncion = f.IDFuncion);
    DELETE o FROM segFuncionesOperaciones o
     WHERE NOT EXISTS (SELECT 1 FROM segFuncionesCat f WHERE f.IDAplicacion = o.IDAplicacion
                          AND f.IDModulo = o.IDModulo AND f.IDFuncion = o.IDFuncion);
    DELETE d FROM segDerechos d
     WHERE NOT EXISTS (SELECT 1 FROM segFuncionesOperaciones o WHERE o.IDAplicacion = d.IDAplicacion
                          AND o.IDModulo = d.IDModulo AND o.IDFuncion = d.IDFuncion
                          AND o.IDOperacion = d.IDOperacion AND o.IDCampo = d.IDCampo);
END //

-- Consulta 1: el menú de la aplicación con lo que el usuario puede abrir (la entrada de un módulo
-- si alguna de sus funciones; los submenús van siempre, el menú quita los vacíos); 2: si hay menú
CREATE OR REPLACE PROCEDURE upCMenu(IN `@IDAplicacion` INT, IN `@Consulta` INT, IN `@IDUsuario` VARCHAR(5))
BEGIN
    SELECT m.NombMenu, m.IDAplicacion, a.NombreAplicacion, m.IDModulo, mo.NombModulo, m.IDFuncion,
           f.NombFuncion, f.NombForma, m.NivelMenu, m.IDMenu, m.MenuPadre, m.EsMenuPadre, m.EsSeparador
      FROM segMenu m
      JOIN segAplicacionesCat a ON a.IDAplicacion = m.IDAplicacion
      JOIN segModulosCat mo ON mo.IDAplicacion = m.IDAplicacion AND mo.IDModulo = m.IDModulo
      JOIN segFuncionesCat f ON f.IDAplicacion = m.IDAplicacion AND f.IDModulo = m.IDModulo AND f.IDFuncion = m.IDFuncion
     WHERE `@Consulta` = 2
        OR (m.IDAplicacion = `@IDAplicacion` AND m.EsElementoMenu = 1
            AND ((m.EsMenuPadre = 1 AND m.MenuPadre > 0)
                 OR EXISTS (SELECT 1 FROM segFuncionesOperaciones o
                             WHERE o.IDAplicacion = m.IDAplicacion AND o.IDModulo = m.IDModulo
                               AND (o.IDFuncion = m.IDFuncion OR m.IDFuncion = 0 OR m.EsSeparador = 1)
                               AND fnSegDerechoOperacion(`@IDUsuario`, o.IDAplicacion, o.IDModulo, o.IDFuncion,
                                                         o.IDOperacion) = 1)))
     ORDER BY m.IDAplicacion, m.IDMenu;
END //

-- ----------------------------------------------------------------------------- Operaciones y campos
CREATE OR REPLACE PROCEDURE upIOperaciones(IN `@IDOperacion` INT, IN `@NombOperacion` VARCHAR(100),
                                           OUT `@IDOperacion_New` INT)
BEGIN
    SET `@IDOperacion_New` = (SELECT IDOperacion FROM segOperacionesCat WHERE NombreOperacion = `@NombOperacion` LIMIT 1);
    IF `@IDOperacion_New` IS NULL THEN
        SET `@IDOperacion_New` = IF(IFNULL(`@IDOperacion`, 0) > 0, `@IDOperacion`,
                                    (SELECT IFNULL(MAX(IDOperacion), 0) + 1 FROM segOperacionesCat));
        INSERT INTO segOperacionesCat (IDOperacion, NombreOperacion) VALUES (`@IDOperacion_New`, `@NombOperacion`);
    END IF;
END //

CREATE OR REPLACE PROCEDURE upICampo(IN `@IDCampo` INT, IN `@NombreCampo` VARCHAR(100), OUT `@IDCampo_New` INT)
BEGIN
    SET `@IDCampo_New` = (SELECT IDCampo FROM segCamposCat WHERE NombreCampo = `@NombreCampo` LIMIT 1);
    IF `@IDCampo_New` IS NULL THEN
        SET `@IDCampo_New` = IF(IFNULL(`@IDCampo`, 0) > 0, `@IDCampo`,
                                (SELECT IFNULL(MAX(IDCampo), 0) + 1 FROM segCamposCat));
        INSERT INTO segCamposCat (IDCampo, NombreCampo) VALUES (`@IDCampo_New`, `@NombreCampo`);
    END IF;
END //

-- Accion (segClaseBase.uTipoActualizacion) 1: liga el campo a la operación; 2: quita la liga
CREATE OR REPLACE PROCEDURE upPAsignarOperacionCampo(IN `@IDOperacion` INT, IN `@IDCampo` INT, IN `@Accion` TINYINT)
BEGIN
    IF `@Accion` = 2 THEN
        DELETE FROM segOperacionesCampos WHERE IDOperacion = `@IDOperacion` AND IDCampo = `@IDCampo`;
    ELSE
        INSERT IGNORE INTO segOperacionesCampos (IDOperacion, IDCampo) VALUES (`@IDOperacion`, `@IDCampo`);
    END IF;
END //

-- Liga una operación (o un campo de ella) a una función; la liga que ya existe devuelve su clave
CREATE OR REPLACE PROCEDURE upPAsignarFuncionOperacion(IN `@IDFuncionOperacion` INT, IN `@IDAplicacion` INT,
                                                       IN `@IDModulo` INT, IN `@IDFuncion` INT, IN `@IDOperacion` INT,
                                                       IN `@IDCampo` INT, OUT `@IDFuncionOperacion_New` INT)
BEGIN
    SET `@IDFuncionOperacion_New` = (SELECT IDFuncionOperacion FROM segFuncionesOperaciones
                                      WHERE IDAplicacion = `@IDAplicacion` AND IDModulo = `@IDModulo`
                                        AND IDFuncion = `@IDFuncion` AND IDOperacion = `@IDOperacion`
                                        AND IDCampo = IFNULL(`@IDCampo`, 0));
    IF `@IDFuncionOperacion_New` IS NULL THEN
        SET `@IDFuncionOperacion_New` = (SELECT IFNULL(MAX(IDFuncionOperacion), 0) + 1 FROM segFuncionesOperaciones);
        INSERT INTO segFuncionesOperaciones (IDFuncionOperacion, IDAplicacion, IDModulo, IDFuncion, IDOperacion, IDCampo)
        VALUES (`@IDFuncionOperacion_New`, `@IDAplicacion`, `@IDModulo`, `@IDFuncion`, `@IDOperacion`, IFNULL(`@IDCampo`, 0));
    END IF;
END //

-- ----------------------------------------------------------------------------- Usuarios y roles
-- Los valores llegan y salen cifrados; @ValorRol es "T" cifrado, lo que distingue a un rol.
-- nConsulta (UsuariosRoles.uNoConsulta): 1 uno por clave; 2 todos (consulta rápida); 3 los roles de
-- un usuario, o los usuarios de un rol, con chk si pertenece; 4 derechos propios de un usuario o rol
-- en la aplicación (módulos, funciones, operaciones, campos, operaciones-campos); 5 por login y
-- contraseña; 6 derechos que resultan con sus roles (módulos, funciones, operaciones,
-- operaciones-campos); 7 sólo usuarios; 8 sólo roles; 9 otro con el mismo login; 10 roles asignados
CREATE OR REPLACE PROCEDURE upCUsuariosRoles(IN `@IDUsuario` VARCHAR(5), IN `@LogIn` VARCHAR(50),
                                             IN `@Password` VARCHAR(50), IN `@ValorRol` VARCHAR(1),
                                             IN `@IDAplicacion` INT, IN `@nConsulta` TINYINT)
BEGIN
    DECLARE vEsRol TINYINT DEFAULT 0;
    CASE `@nConsulta`
    WHEN 1 THEN
        SELECT IDUsuario, LogIn, Password, NombUsuario, Rol, ExpiraPassword, FechaExpiracionPassword, ExpiraVigencia,
               FechaVigencia, Estatus
          FROM segUsuariosRoles WHERE IDUsuario = `@IDUsuario`;
    WHEN 2 THEN
        SELECT IDUsuario, LogIn, NombUsuario, Rol, Estatus FROM segUsuariosRoles ORDER BY Id;
    WHEN 3 THEN
        SET vEsRol = EXISTS (SELECT 1 FROM segUsuariosRoles WHERE IDUsuario = `@IDUsuario` AND Rol = `@ValorRol`);
        SELECT u.IDUsuario,
               EXISTS (SELECT 1 FROM segUsuariosAsignados a
                        WHERE (vEsRol = 1 AND a.IDRol = `@IDUsuario` AND a.IDUsuario = u.IDUsuario)
                           OR (vEsRol = 0 AND a.IDRol = u.IDUsuario AND a.IDUsuario = `@IDUsuario`)) AS chk,
               u.LogIn, u.NombUsuario
          FROM segUsuariosRoles u
         WHERE (vEsRol = 1 AND u.Rol <> `@ValorRol`) OR (vEsRol = 0 AND u.Rol = `@ValorRol`)
         ORDER BY u.Id;
    WHEN 4 THEN
        SELECT mo.IDAplicacion, mo.IDModulo, mo.NombModulo FROM segModulosCat mo
         WHERE mo.IDAplicacion = `@IDAplicacion`
           AND EXISTS (SELECT 1 FROM segFuncionesOperaciones o WHERE o.IDAplicacion = mo.IDAplicacion AND o.IDModulo = mo.IDModulo)
         ORDER BY mo.IDModulo;
        SELECT f.IDAplicacion, f.IDModulo, f.IDFuncion, f.NombFuncion,
               CASE WHEN MIN(t.d) = 1 THEN 1 WHEN MAX(t.d) = 2 AND MIN(t.d) = 2 THEN 2 ELSE 0 END AS Derecho
          FROM segFuncionesCat f
          JOIN (SELECT o.IDAplicacion, o.IDModulo, o.IDFuncion,
                       fnSegDerechoPropio(`@IDUsuario`, o.IDAplicacion, o.IDModulo, o.IDFuncion, o.IDOperacion, 0) AS d
                  FROM segFuncionesOperaciones o WHERE o.IDCampo = 0) t
            ON t.IDAplicacion = f.IDAplicacion AND t.IDModulo = f.IDModulo AND t.IDFuncion = f.IDFuncion
         WHERE f.IDAplicacion = `@IDAplicacion`
         GROUP BY f.IDAplicacion, f.IDModulo, f.IDFuncion, f.NombFuncion
         ORDER BY f.IDModulo, f.IDFuncion;
        SELECT o.IDAplicacion, o.IDModulo, o.IDFuncion, o.IDOperacion, op.NombreOperacion AS NombOperacion,
               CASE WHEN MAX(o.IDCampo) = 0 THEN MAX(fnSegDerechoPropio(`@IDUsuario`, o.IDAplicacion, o.IDModulo, o.IDFuncion, o.IDOperacion, 0))
                    WHEN MAX(fnSegDerechoPropio(`@IDUsuario`, o.IDAplicacion, o.IDModulo, o.IDFuncion, o.IDOperacion, o.IDCampo) = 1) = 1 THEN 1
                    WHEN MAX(fnSegDerechoPropio(`@IDUsuario`, o.IDAplicacion, o.IDModulo, o.IDFuncion, o.IDOperacion, o.IDCampo) = 2) = 1 THEN 2
                    ELSE 0 END AS Derecho,
               MAX(o.IDCampo) > 0 AS TieneCampos
          FROM segFuncionesOperaciones o
          JOIN segOperacionesCat op ON op.IDOperacion = o.IDOperacion
         WHERE o.IDAplicacion = `@IDAplicacion`
         GROUP BY o.IDAplicacion, o.IDModulo, o.IDFuncion, o.IDOperacion, op.NombreOperacion
         ORDER BY o.IDModulo, o.IDFuncion, o.IDOperacion;
        SELECT DISTINCT c.IDCampo, c.NombreCampo
          FROM segCamposCat c JOIN segFuncionesOperaciones o ON o.IDCampo = c.IDCampo
         WHERE o.IDAplicacion = `@IDAplicacion`
         ORDER BY c.IDCampo;
        SELECT o.IDAplicacion, o.IDModulo, o.IDFuncion, o.IDOperacion, o.IDCampo,
               fnSegDerechoPropio(`@IDUsuario`, o.IDAplicacion, o.IDModulo, o.IDFuncion, o.IDOperacion, o.IDCampo) AS Derecho,
               c.NombreCampo
          FROM segFuncionesOperaciones o JOIN segCamposCat c ON c.IDCampo = o.IDCampo
         WHERE o.IDAplicacion = `@IDAplicacion` AND o.IDCampo > 0
         ORDER BY o.IDModulo, o.IDFuncion, o.IDOperacion, o.IDCampo;
    WHEN 5 THEN
        SELECT IDUsuario, LogIn, Password, NombUsuario, Rol, ExpiraPassword, FechaExpiracionPassword, ExpiraVigencia,
               FechaVigencia, Estatus
          FROM segUsuariosRoles WHERE LogIn = `@LogIn` AND Password = `@Password`;
    WHEN 6 THEN
        DROP TEMPORARY TABLE IF EXISTS tmpSegAccesos;
        CREATE TEMPORARY TABLE tmpSegAccesos AS
            SELECT o.IDAplicacion, o.IDModulo, o.IDFuncion, o.IDOperacion,
                   fnSegDerechoOperacion(`@IDUsuario`, o.IDAplicacion, o.IDModulo, o.IDFuncion, o.IDOperacion) AS Derecho,
                   MAX(o.IDCampo) > 0 AS TieneCampos
              FROM segFuncionesOperaciones o
             WHERE o.IDAplicacion = `@IDAplicacion`
             GROUP BY o.IDAplicacion, o.IDModulo, o.IDFuncion, o.IDOperacion;
        SELECT mo.IDAplicacion, mo.IDModulo, mo.NombModulo, MAX(t.Derecho = 1) AS Derecho
          FROM segModulosCat mo JOIN tmpSegAccesos t ON t.IDAplicacion = mo.IDAplicacion AND t.IDModulo = mo.IDModulo
         GROUP BY mo.IDAplicacion, mo.IDModulo, mo.NombModulo
         ORDER BY mo.IDModulo;
        SELECT f.IDAplicacion, f.IDModulo, f.IDFuncion, f.NombFuncion, MAX(t.Derecho = 1) AS Derecho
          FROM segFuncionesCat f
          JOIN tmpSegAccesos t ON t.IDAplicacion = f.IDAplicacion AND t.IDModulo = f.IDModulo AND t.IDFuncion = f.IDFuncion
         GROUP BY f.IDAplicacion, f.IDModulo, f.IDFuncion, f.NombFuncion
         ORDER BY f.IDModulo, f.IDFuncion;
        SELECT t.IDAplicacion, t.IDModulo, t.IDFuncion, t.IDOperacion, op.NombreOperacion AS NombOperacion, t.Derecho,
               t.TieneCampos
          FROM tmpSegAccesos t JOIN segOperacionesCat op ON op.IDOperacion = t.IDOperacion
         ORDER BY t.IDModulo, t.IDFuncion, t.IDOperacion;
        SELECT o.IDAplicacion, o.IDModulo, o.IDFuncion, o.IDOperacion, o.IDCampo, c.NombreCampo,
               fnSegDerecho(`@IDUsuario`, o.IDAplicacion, o.IDModulo, o.IDFuncion, o.IDOperacion, o.IDCampo) AS Derecho
          FROM segFuncionesOperaciones o JOIN segCamposCat c ON c.IDCampo = o.IDCampo
         WHERE o.IDAplicacion = `@IDAplicacion` AND o.IDCampo > 0
         ORDER BY o.IDModulo, o.IDFuncion, o.IDOperacion, o.IDCampo;
        DROP TEMPORARY TABLE tmpSegAccesos;
    WHEN 7 THEN
        SELECT IDUsuario, LogIn, NombUsuario, Rol, Estatus FROM segUsuariosRoles WHERE Rol <> `@ValorRol` ORDER BY Id;
    WHEN 8 THEN
        SELECT IDUsuario, LogIn, NombUsuario, Rol, Estatus FROM segUsuariosRoles WHERE Rol = `@ValorRol` ORDER BY Id;
    WHEN 9 THEN
        SELECT IDUsuario, LogIn, Password, NombUsuario, Rol, ExpiraPassword, FechaExpiracionPassword, ExpiraVigencia,
               FechaVigencia, Estatus
          FROM segUsuariosRoles WHERE LogIn = `@LogIn` AND IDUsuario <> `@IDUsuario`;
    WHEN 10 THEN
        SELECT r.IDUsuario, r.LogIn, r.NombUsuario, r.Rol, r.Estatus
          FROM segUsuariosRoles r JOIN segUsuariosAsignados a ON a.IDRol = r.IDUsuario
         WHERE a.IDUsuario = `@IDUsuario`
         ORDER BY r.Id;
    END CASE;
END //

CREATE OR REPLACE PROCEDURE upIUsuariosRoles(IN `@IDUsuario` VARCHAR(5), IN `@LogIn` VARCHAR(50), IN `@Password` VARCHAR(50),
                                             IN `@NombUsuario` VARCHAR(100), IN `@Rol` VARCHAR(1),
                                             IN `@ExpiraPassword` VARCHAR(1), IN `@FechaExpiracionPassword` VARCHAR(8),
                                             IN `@ExpiraVigencia` VARCHAR(1), IN `@FechaVigencia` VARCHAR(8),
                                             IN `@Estatus` VARCHAR(1), IN `@Id` INT, IN `@Foto` LONGBLOB,
                                             IN `@HuellaDactilar` LONGBLOB, IN `@ImagenHuella` LONGBLOB)
BEGIN
    IF EXISTS (SELECT 1 FROM segUsuariosRoles WHERE IDUsuario = `@IDUsuario`) THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'El usuario/rol ya existe';
    END IF;
    INSERT INTO segUsuariosRoles (IDUsuario, LogIn, Password, NombUsuario, Rol, ExpiraPassword, FechaExpiracionPassword,
                                  ExpiraVigencia, FechaVigencia, Estatus, Id, Foto, HuellaDactilar, ImagenHuella)
    VALUES (`@IDUsuario`, `@LogIn`, `@Password`, `@NombUsuario`, `@Rol`, `@ExpiraPassword`, `@FechaExpiracionPassword`,
            `@ExpiraVigencia`, `@FechaVigencia`, `@Estatus`, IFNULL(`@Id`, 0), `@Foto`, `@HuellaDactilar`, `@ImagenHuella`);
END //

-- Opcion 1: el catálogo (la foto y la huella que no llegan se conservan); 2: sólo la contraseña
CREATE OR REPLACE PROCEDURE upMUsuariosRoles(IN `@IDUsuario` VARCHAR(5), IN `@LogIn` VARCHAR(50), IN `@Password` VARCHAR(50),
                                             IN `@NombUsuario` VARCHAR(100), IN `@Rol` VARCHAR(1),
                                             IN `@ExpiraPassword` VARCHAR(1), IN `@FechaExpiracionPassword` VARCHAR(8),
                                             IN `@ExpiraVigencia` VARCHAR(1), IN `@FechaVigencia` VARCHAR(8),
                                             IN `@Estatus` VARCHAR(1), IN `@Foto` LONGBLOB, IN `@HuellaDactilar` LONGBLOB,
                                             IN `@ImagenHuella` LONGBLOB, IN `@Opcion` TINYINT)
BEGIN
    IF NOT EXISTS (SELECT 1 FROM segUsuariosRoles WHERE IDUsuario = `@IDUsuario`) THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'El usuario/rol no existe';
    END IF;
    IF `@Opcion` = 2 THEN
        UPDATE segUsuariosRoles SET Password = `@Password` WHERE IDUsuario = `@IDUsuario`;
    ELSE
        UPDATE segUsuariosRoles
           SET LogIn = `@LogIn`, Password = `@Password`, NombUsuario = `@NombUsuario`, Rol = `@Rol`,
               ExpiraPassword = `@ExpiraPassword`, FechaExpiracionPassword = `@FechaExpiracionPassword`,
               ExpiraVigencia = `@ExpiraVigencia`, FechaVigencia = `@FechaVigencia`, Estatus = `@Estatus`,
               Foto = IFNULL(`@Foto`, Foto), HuellaDactilar = IFNULL(`@HuellaDactilar`, HuellaDactilar),
               ImagenHuella = IFNULL(`@ImagenHuella`, ImagenHuella)
         WHERE IDUsuario = `@IDUsuario`;
    END IF;
END //

-- Baja de un usuario o rol con sus pertenencias y sus derechos
CREATE OR REPLACE PROCEDURE upEUsuariosRoles(IN `@IDUsuario` VARCHAR(5))
BEGIN
    DELETE FROM segDerechos WHERE IDUsuario = `@IDUsuario`;
    DELETE FROM segUsuariosAsignados WHERE IDRol = `@IDUsuario` OR IDUsuario = `@IDUsuario`;
    DELETE FROM segUsuariosRoles WHERE IDUsuario = `@IDUsuario`;
END //

CREATE OR REPLACE PROCEDURE upCFotoUsuario(IN `@IDUsuario` VARCHAR(5))
BEGIN
    SELECT Foto FROM segUsuariosRoles WHERE IDUsuario = `@IDUsuario`;
END //

CREATE OR REPLACE PROCEDURE upCHuellaDactilarUsuario(IN `@IDUsuario` VARCHAR(5))
BEGIN
    SELECT HuellaDactilar FROM segUsuariosRoles WHERE IDUsuario = `@IDUsuario`;
END //

CREATE OR REPLACE PROCEDURE upCImagenHuella(IN `@IDUsuario` VARCHAR(5))
BEGIN
    SELECT ImagenHuella FROM segUsuariosRoles WHERE IDUsuario = `@IDUsuario`;
END //

-- Opcion 0: las huellas de todos los usuarios activos que tienen una; 1: la del usuario
CREATE OR REPLACE PROCEDURE upCHuellasUsuarios(IN `@IDUsuario` VARCHAR(5), IN `@Opcion` TINYINT)
BEGIN
    SELECT IDUsuario, LogIn, HuellaDactilar FROM segUsuariosRoles
     WHERE HuellaDactilar IS NOT NULL AND LENGTH(HuellaDactilar) > 1
       AND (IFNULL(`@Opcion`, 0) = 0 OR IDUsuario = `@IDUsuario`)
     ORDER BY Id;
END //

-- Pertenencia a un rol: el cabecero es el rol o el usuario, según @CabeceroEsRol
CREATE OR REPLACE PROCEDURE upPAsignaUsuarios(IN `@IDUsuario` VARCHAR(5), IN `@Seg_IDUsuario` VARCHAR(5),
                                              IN `@CabeceroEsRol` TINYINT, IN `@Pertenece` TINYINT)
BEGIN
    DECLARE vRol VARCHAR(5);
    DECLARE vUsuario VARCHAR(5);
    IF `@CabeceroEsRol` THEN
        SET vRol = `@IDUsuario`, vUsuario = `@Seg_IDUsuario`;
    ELSE
        SET vRol = `@Seg_IDUsuario`, vUsuario = `@IDUsuario`;
    END IF;
    IF `@Pertenece` THEN
        INSERT IGNORE INTO segUsuariosAsignados (IDRol, IDUsuario) VALUES (vRol, vUsuario);
    ELSE
        DELETE FROM segUsuariosAsignados WHERE IDRol = vRol AND IDUsuario = vUsuario;
    END IF;
END //

-- Opcion 1: el derecho de un usuario o rol a una operación o campo; 2: todos los derechos (el
-- administrador)
CREATE OR REPLACE PROCEDURE upPAsignaDerecho(IN `@IDUsuario` VARCHAR(5), IN `@IDAplicacion` INT, IN `@IDModulo` INT,
                                             IN `@IDFuncion` INT, IN `@IDOperacion` INT, IN `@IDCampo` INT,
                                             IN `@Derecho` INT, IN `@Opcion` INT)
BEGIN
    IF `@Opcion` = 2 THEN
        DELETE FROM segDerechos WHERE IDUsuario = `@IDUsuario`;
        INSERT INTO segDerechos (IDUsuario, IDAplicacion, IDModulo, IDFuncion, IDOperacion, IDCampo, Derecho)
        SELECT `@IDUsuario`, IDAplicacion, IDModulo, IDFuncion, IDOperacion, IDCampo, 1 FROM segFuncionesOperaciones;
    ELSE
        INSERT INTO segDerechos (IDUsuario, IDAplicacion, IDModulo, IDFuncion, IDOperacion, IDCampo, Derecho)
        VALUES (`@IDUsuario`, `@IDAplicacion`, `@IDModulo`, `@IDFuncion`, `@IDOperacion`, IFNULL(`@IDCampo`, 0), `@Derecho`)
        ON DUPLICATE KEY UPDATE Derecho = VALUES(Derecho);
    END IF;
END //

DELIMITER ;
