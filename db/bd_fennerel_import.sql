-- Schema of bd_fennerel_import, the database that the import (frmUtilImportacion) copies from
-- (config file dbImportacion.dll, table index in the comment): the columns it reads, named as
-- modImportacion's COL_* constants. Idempotent: db/mariadb.sh loads it at every start.
CREATE DATABASE IF NOT EXISTS bd_fennerel_import;
USE bd_fennerel_import;

CREATE TABLE IF NOT EXISTS articulos (fam VARCHAR(20), nom VARCHAR(100), nombre VARCHAR(100)); -- 0
CREATE TABLE IF NOT EXISTS clientes (cod_cliente VARCHAR(20), descripcion VARCHAR(100)); -- 1
CREATE TABLE IF NOT EXISTS documentos (cod_cliente VARCHAR(20), nom VARCHAR(100), fecha DATE, tipo VARCHAR(20), ref_doc VARCHAR(20), cod_arti VARCHAR(20), descripcion_arti VARCHAR(100), cantidad DOUBLE, precio DOUBLE, direccion VARCHAR(100), cif VARCHAR(20), codpost VARCHAR(10), ciudad VARCHAR(100)); -- 2
CREATE TABLE IF NOT EXISTS recibidos (cod_cliente VARCHAR(20), nom VARCHAR(100), fecha DATE, tipo VARCHAR(20), ref_doc VARCHAR(20), cod_arti VARCHAR(20), descripcion_arti VARCHAR(100), cantidad DOUBLE, precio DOUBLE, direccion VARCHAR(100), cif VARCHAR(20), codpost VARCHAR(10), ciudad VARCHAR(100)); -- 3
CREATE TABLE IF NOT EXISTS obras (cod_cliente VARCHAR(20), codigo_obra VARCHAR(20), fecha DATE, tipo VARCHAR(20), ref_doc VARCHAR(20), cod_arti VARCHAR(20), descripcion_arti VARCHAR(100), cantidad DOUBLE, precio DOUBLE, direccion VARCHAR(100)); -- 4
CREATE TABLE IF NOT EXISTS proveedores (cod_cliente VARCHAR(20), proveedor VARCHAR(100), fecha DATE, tipo VARCHAR(20), ref_doc VARCHAR(20), descripcion_arti VARCHAR(100), cantidad DOUBLE, precio DOUBLE, direccion VARCHAR(100)); -- 5
CREATE TABLE IF NOT EXISTS facturas (cod_cliente VARCHAR(20), tipo_documento VARCHAR(20)); -- 6
CREATE TABLE IF NOT EXISTS composites_delfin (cod_fam VARCHAR(20), cod_subfam VARCHAR(20), cod_articulo VARCHAR(20)); -- 7
CREATE TABLE IF NOT EXISTS composites_tipologias (tipologia VARCHAR(20), cod_factura VARCHAR(20), serie VARCHAR(20), horas DOUBLE, unidades DOUBLE, euros DOUBLE, importe DOUBLE); -- 8
CREATE TABLE IF NOT EXISTS hdc (mov_fecha DATE, cod_fam VARCHAR(20), fecha_inicio_pedido DATE, fecha_fin_pedido DATE, obra VARCHAR(20), descripcion VARCHAR(100), cod_cliente VARCHAR(20), nom VARCHAR(100), direccion VARCHAR(100), proveedor VARCHAR(100), referencia VARCHAR(50), ct VARCHAR(50), gastos_generales VARCHAR(50), tiempos_respuesta VARCHAR(50), iva VARCHAR(20), notas VARCHAR(100), fecha_calculo VARCHAR(20), fecha_curso_compra VARCHAR(20), fecha_fin_compra VARCHAR(20), fecha_modificacion VARCHAR(20), importacion VARCHAR(20), clase VARCHAR(20), categoria VARCHAR(20), presupuesto VARCHAR(50), control VARCHAR(20), indice_variacion VARCHAR(20)); -- 9: the import takes the rows from a date on (mov_fecha)
