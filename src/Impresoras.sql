CREATE TABLE config (disco TEXT, proc TEXT);
CREATE TABLE procesos (procdisco TEXT, terminal TEXT);
CREATE TABLE tipo_impresora (codigo INTEGER, nombre TEXT, activo TEXT);
CREATE TABLE RELACION_TERMINALES_IMPRESORAS (relacionZona INTEGER, codimpresora TEXT, nombre TEXT, origen TEXT, procdisco TEXT, tipo TEXT);
CREATE TABLE TarifasImpresoras (codimp INTEGER, codtipoimp INTEGER, procdisco TEXT);
CREATE TABLE IMPRESORA_RELACION_ZONA_IMPRESORA (relacionZona INTEGER, codimpresora TEXT, procdisco TEXT);
CREATE TABLE traducciones (texto TEXT, traduccion TEXT);
-- the click handler looks registered printers up under this name
CREATE VIEW terminales AS SELECT relacionZona AS codigo, nombre, procdisco AS disco FROM RELACION_TERMINALES_IMPRESORAS;
-- a printer's links go with its registration
CREATE TRIGGER baja_impresora AFTER DELETE ON RELACION_TERMINALES_IMPRESORAS BEGIN DELETE FROM TarifasImpresoras WHERE codimp = OLD.relacionZona AND procdisco = OLD.procdisco; END;
