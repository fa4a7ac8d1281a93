-- Catalogo de departamentos (008 Departamentos)
USE BDBelvoVio;

CREATE TABLE IF NOT EXISTS catDepartamentosCat (
    codigoDepartamento INT NOT NULL PRIMARY KEY,
    descripcionDepartamento VARCHAR(50) NOT NULL,
    diasInventario SMALLINT NOT NULL DEFAULT 0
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
