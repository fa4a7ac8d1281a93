-- Base de datos del sistema en MariaDB (la atiende el suplente de SQL Server, stubs/SqlServer).
-- Las bases de SQL Server BDBelvoVio, BDBelvoVioDesarrollo, BDBelvoVioProduccion y BDSDADesarrollo
-- llegan aqui (ajuste BasesDeDatos del suplente).
CREATE DATABASE IF NOT EXISTS BDBelvoVio CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;

-- Cuenta con la que el suplente se conecta a MariaDB
CREATE USER IF NOT EXISTS 'belvovio'@'127.0.0.1' IDENTIFIED BY 'belvovio';
CREATE USER IF NOT EXISTS 'belvovio'@'localhost' IDENTIFIED BY 'belvovio';
GRANT ALL PRIVILEGES ON *.* TO 'belvovio'@'127.0.0.1';
GRANT ALL PRIVILEGES ON *.* TO 'belvovio'@'localhost';
FLUSH PRIVILEGES;
