-- Menu database (SETDBF\BDMENU.dbc): menu tree, data sources, preferences, users, relations.
CREATE TABLE menutree (Key INTEGER, Parent INTEGER, Text VARCHAR(40), tipomenu VARCHAR(20), descripcion VARCHAR(60), archivo VARCHAR(60), nameset VARCHAR(254));
INSERT INTO menutree VALUES (0, 0, 'Menu Principal', 'General', '', '', '');
INSERT INTO menutree VALUES (1, 0, 'Gestion', 'General', 'Clientes y pedidos', '', '');
INSERT INTO menutree VALUES (2, 0, 'Consultas', 'General', 'Hojas de calculo', '', '');
INSERT INTO menutree VALUES (1, 1, 'Clientes', 'Procesos', 'Clientes con sus pedidos', 'clientes', 'dic_clientes');
INSERT INTO menutree VALUES (1, 2, 'Pedidos', 'Procesos', 'Pedidos de clientes', 'pedidos', 'dic_pedidos');
INSERT INTO menutree VALUES (2, 1, 'Tarifas', 'Procesos', 'Tarifas en Excel', 'tarifas.xls', 'dic_tarifas');

CREATE TABLE xoledbcon (ID INTEGER, Nombre VARCHAR(40), Tipo VARCHAR(10), Cadena VARCHAR(254));
INSERT INTO xoledbcon VALUES (1, 'Datos FoxPro', 'OLEDB', 'Provider=vfpoledb;Data Source=DATABASE\DBFOXPRO.dbc;Exclusive=NO;NULL=NO');
INSERT INTO xoledbcon VALUES (2, 'Tarifas Excel', 'EXCEL', 'Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATABASE\tarifas.xls;Extended Properties="Excel 8.0;HDR=Yes;IMEX=1"');
INSERT INTO xoledbcon VALUES (3, 'Servidor MySQL', 'MYSQL', 'Server=localhost;Port=3306;Database=alvitia;Uid=alvitia;Pwd=alvitia');

CREATE TABLE zConfigura (letragrid VARCHAR(40), letratab VARCHAR(40), tsizegrid INTEGER, tsizetab INTEGER, colortab VARCHAR(20), Colordesk VARCHAR(20), Imagedesk VARCHAR(254), Colorgrid VARCHAR(20), Colortreev VARCHAR(20), idioma VARCHAR(2));
INSERT INTO zConfigura VALUES ('Arial', 'Arial', 9, 9, '', '', '', '', '', 'ES');

CREATE TABLE zusuarios (usuario VARCHAR(15), clave VARCHAR(15), acceso INTEGER, departamento VARCHAR(30), agregar INTEGER, modificar INTEGER, borrar INTEGER, exporta INTEGER);
INSERT INTO zusuarios VALUES ('admin', 'admin1', 1, 'Sistemas', 1, 1, 1, 1);
INSERT INTO zusuarios VALUES ('consulta', 'consulta1', 3, 'Ventas', 0, 0, 0, 0);

CREATE TABLE zrelaciones (proceso VARCHAR(254), tablapadre VARCHAR(60), clavepadre VARCHAR(60), tablahijo VARCHAR(60), clavehijo VARCHAR(60), titulohijo VARCHAR(30), dicchijo VARCHAR(254));
INSERT INTO zrelaciones VALUES ('dic_clientes', 'clientes', 'codigo', 'pedidos', 'cliente', 'Pedidos', 'dic_pedidos');
