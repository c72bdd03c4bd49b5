-- The MYSQL data source of the seed (xoledbcon ID 3): a database on this machine's MariaDB.
CREATE DATABASE IF NOT EXISTS alvitia;
CREATE USER IF NOT EXISTS 'alvitia'@'localhost' IDENTIFIED BY 'alvitia';
CREATE USER IF NOT EXISTS 'alvitia'@'127.0.0.1' IDENTIFIED BY 'alvitia';
GRANT ALL ON alvitia.* TO 'alvitia'@'localhost';
GRANT ALL ON alvitia.* TO 'alvitia'@'127.0.0.1';
CREATE TABLE IF NOT EXISTS alvitia.proveedores (codigo INT PRIMARY KEY, nombre VARCHAR(40));
CREATE TABLE IF NOT EXISTS alvitia.facturas (numero INT PRIMARY KEY, proveedor INT, importe DECIMAL(10,2));
