-- Schema of bd_fennerel, the database that FenneRel (001) writes and ListadosFenneRel (002) reads.
-- Idempotent: db/mariadb.sh loads it at every start.
CREATE DATABASE IF NOT EXISTS bd_fennerel CHARACTER SET utf8mb4;
USE bd_fennerel;
SET NAMES utf8mb4;

-- Picker tables of 002 (dbSystem.dll table index in the comment): column 0 is the code a filter
-- takes, column 1 the description.
CREATE TABLE IF NOT EXISTS tusuarios (codigo VARCHAR(20) NOT NULL PRIMARY KEY, descripcion VARCHAR(100), usupass VARCHAR(100), usunivel INT, usuoculto VARCHAR(5), usucode VARCHAR(20) AS (codigo) VIRTUAL, usuname VARCHAR(100) AS (descripcion) VIRTUAL); -- 0
-- The first user is the current one (frmHistorico reads its level): a new database gets one.
INSERT INTO tusuarios (codigo, descripcion, usupass, usunivel, usuoculto) SELECT 'admin', 'Admin', '', 0, '0' FROM DUAL WHERE NOT EXISTS (SELECT 1 FROM tusuarios);
CREATE TABLE IF NOT EXISTS ttipopesada (codigo VARCHAR(20) NOT NULL PRIMARY KEY, descripcion VARCHAR(100), groupid INT); -- 1
CREATE TABLE IF NOT EXISTS tproductos (codigo VARCHAR(20) NOT NULL PRIMARY KEY, descripcion VARCHAR(100), et15 VARCHAR(100), bpairplanetid VARCHAR(100), code2 VARCHAR(100), et2 VARCHAR(100), et3 VARCHAR(100), et4 VARCHAR(100), et5 VARCHAR(100), et6 VARCHAR(100), et7 VARCHAR(100), et8 VARCHAR(100), sizedesc VARCHAR(100), codeext VARCHAR(100), codeint VARCHAR(100), code VARCHAR(100), groupid INT, price DOUBLE, tax DOUBLE, codein VARCHAR(20) AS (codigo) VIRTUAL, name VARCHAR(100) AS (descripcion) VIRTUAL); -- 2
CREATE TABLE IF NOT EXISTS ttransportistas (codigo VARCHAR(20) NOT NULL PRIMARY KEY, descripcion VARCHAR(100), nif VARCHAR(100), direccion VARCHAR(100), cp VARCHAR(100), poblacion VARCHAR(100), telefono1 VARCHAR(100), telefono2 VARCHAR(100), mail VARCHAR(100), txt1 VARCHAR(100), txt2 VARCHAR(100), txt3 VARCHAR(100), txt4 VARCHAR(100), txt5 VARCHAR(100), groupid INT, `Razón Social` VARCHAR(100) AS (nif) VIRTUAL, `Código Postal` VARCHAR(100) AS (cp) VIRTUAL, `Correo Electrónico` VARCHAR(100) AS (mail) VIRTUAL); -- 4
CREATE TABLE IF NOT EXISTS tconductores (codigo VARCHAR(20) NOT NULL PRIMARY KEY, descripcion VARCHAR(100), nif VARCHAR(100), direccion VARCHAR(100), cp VARCHAR(100), poblacion VARCHAR(100), telefono1 VARCHAR(100), telefono2 VARCHAR(100), mail VARCHAR(100), grupo VARCHAR(100), txt1 VARCHAR(100), txt2 VARCHAR(100), txt3 VARCHAR(100), txt4 VARCHAR(100), txt5 VARCHAR(100), groupid INT); -- 5
CREATE TABLE IF NOT EXISTS tmatriculas (codigo VARCHAR(20) NOT NULL PRIMARY KEY, matricula VARCHAR(20), tarjeta VARCHAR(20) NOT NULL DEFAULT '', taraprogramada TINYINT NOT NULL DEFAULT 0, bloqueada TINYINT NOT NULL DEFAULT 0, modoentrada INT NOT NULL DEFAULT 0, tara DOUBLE NOT NULL DEFAULT 0, webdoor2 TINYINT NOT NULL DEFAULT 0, notas1 TEXT, tipopesada VARCHAR(20) NOT NULL DEFAULT '', producto VARCHAR(20) NOT NULL DEFAULT '', clipro VARCHAR(20) NOT NULL DEFAULT '', transportista VARCHAR(20) NOT NULL DEFAULT '', conductor VARCHAR(20) NOT NULL DEFAULT '', empresa VARCHAR(20) NOT NULL DEFAULT '', origen VARCHAR(20) NOT NULL DEFAULT '', remolque VARCHAR(20) NOT NULL DEFAULT '', destino VARCHAR(20) NOT NULL DEFAULT '', contenedor VARCHAR(20) NOT NULL DEFAULT '', textolibre VARCHAR(20) NOT NULL DEFAULT '', relacion VARCHAR(20) NOT NULL DEFAULT '', notas2 TEXT); -- 6: the plate filter takes column 1; the pre-registered plates of the automatic weighing (myScaleNode: columns 3 and 9 to 20 by position, the codes of tables 1, 2, 3, 4, 5, 7, 9, 10, 12, 14, 15, 13)
CREATE TABLE IF NOT EXISTS torigenes (codigo VARCHAR(20) NOT NULL PRIMARY KEY, descripcion VARCHAR(100), complementario VARCHAR(100), groupid INT); -- 9
CREATE TABLE IF NOT EXISTS tremolques (codigo VARCHAR(20) NOT NULL PRIMARY KEY, descripcion VARCHAR(100), info VARCHAR(100), tara DOUBLE); -- 10
CREATE TABLE IF NOT EXISTS tdestinos (codigo VARCHAR(20) NOT NULL PRIMARY KEY, descripcion VARCHAR(100), complementario VARCHAR(100), groupid INT); -- 12
CREATE TABLE IF NOT EXISTS tclipro (codigo VARCHAR(20) NOT NULL PRIMARY KEY, descripcion VARCHAR(100), type INT NOT NULL DEFAULT 0); -- 3: type 1 customer, 2 supplier, 0 both
CREATE TABLE IF NOT EXISTS tempresas (id INT NOT NULL PRIMARY KEY, descripcion VARCHAR(100), contador INT NOT NULL DEFAULT 0, email VARCHAR(100), web VARCHAR(100), nif VARCHAR(100), euro VARCHAR(100), dolar VARCHAR(100), libra VARCHAR(100), franco VARCHAR(100), literal VARCHAR(100), alfa VARCHAR(100), pais VARCHAR(100), iva INT, url VARCHAR(100), groupid INT, icono VARCHAR(100), codigo INT AS (id) VIRTUAL); -- 7: codigo is the name the scale nodes read its key under

-- Table 16, the weighings: the column order is the index order both programs use.
CREATE TABLE IF NOT EXISTS tsegundapesada (
  id INT NOT NULL AUTO_INCREMENT, -- 0
  matricula VARCHAR(20), -- 1
  fecha1 DATETIME, -- 2
  fecha2 DATETIME, -- 3
  tiempo VARCHAR(20), -- 4
  codprod VARCHAR(20), -- 5
  producto VARCHAR(100), -- 6
  codcli VARCHAR(20), -- 7
  cliente VARCHAR(100), -- 8
  nifcliente VARCHAR(20), -- 9
  tipocli INT, -- 10
  codtrans VARCHAR(20), -- 11
  transportista VARCHAR(100), -- 12
  codcond VARCHAR(20), -- 13
  conductor VARCHAR(100), -- 14
  nota1 TEXT, -- 15
  nota2 TEXT, -- 16
  codorigen VARCHAR(20), -- 17
  desorigen VARCHAR(100), -- 18
  matremolque VARCHAR(20), -- 19
  desremolque VARCHAR(100), -- 20
  txtlibre1 VARCHAR(100), -- 21
  txtlibre2 VARCHAR(100), -- 22
  tipoPesada VARCHAR(50), -- 23
  bruto DOUBLE, -- 24
  tara DOUBLE, -- 25
  neto DOUBLE, -- 26
  bascula1P VARCHAR(20), -- 27
  bascula2P VARCHAR(20), -- 28
  empresa VARCHAR(100), -- 29
  usuario VARCHAR(50), -- 30
  pesomanual1p VARCHAR(20), -- 31
  pesomanual2p VARCHAR(20), -- 32
  precio DOUBLE, -- 33
  iva DOUBLE, -- 34
  base DOUBLE, -- 35
  impuestos DOUBLE, -- 36
  importe DOUBLE, -- 37
  ntiquet INT, -- 38
  tarjeta VARCHAR(20), -- 39
  coddestino VARCHAR(20), -- 40
  descdestino VARCHAR(100), -- 41
  memHom1P VARCHAR(20), -- 42
  memHom2P VARCHAR(20), -- 43
  campo44 TEXT, -- 44
  campo45 TEXT, -- 45
  campo46 TEXT, -- 46
  campo47 TEXT, -- 47
  campo48 TEXT, -- 48
  campo49 TEXT, -- 49
  campo50 TEXT, -- 50
  campo51 TEXT, -- 51
  campolibre1 TEXT, -- 52
  campolibre2 TEXT, -- 53
  campolibre3 TEXT, -- 54
  campolibre4 TEXT, -- 55
  campolibre5 TEXT, -- 56
  campo57 TEXT, -- 57
  campo58 TEXT, -- 58
  campo59 TEXT, -- 59
  campolibre6 TEXT, -- 60
  campolibre7 TEXT, -- 61
  campolibre8 TEXT, -- 62
  campolibre9 TEXT, -- 63
  campolibre10 TEXT, -- 64
  campo65 TEXT, -- 65
  campo66 TEXT, -- 66
  campo67 TEXT, -- 67
  campo68 TEXT, -- 68
  campo69 TEXT, -- 69
  campo70 TEXT, -- 70
  -- The names the history (frmHistorico) reads: the day of the second weighing, the row's id,
  -- the ticket number and the plate (its photos are plate_ticket.jpg).
  DateSet DATE AS (DATE(fecha2)) VIRTUAL,
  IDTiket INT AS (id) VIRTUAL,
  teN INT AS (ntiquet) VIRTUAL,
  ven_idticket VARCHAR(20) AS (matricula) VIRTUAL,
  PRIMARY KEY (id)
);
-- The history deletes a weighing through this name.
CREATE OR REPLACE VIEW ventas AS SELECT * FROM tsegundapesada;

-- Tables of 001 alone (config file dbSystem.dll, table index in the comment). Table 13 holds the
-- relations a record points at by id (groupid in the record); id, codein and groupid are the
-- names the record screens read its key and relation under.
CREATE TABLE IF NOT EXISTS tprimerapesada (id INT NOT NULL AUTO_INCREMENT, matricula VARCHAR(20), fecha1 DATETIME, peso DOUBLE, nota1 TEXT, nota2 TEXT, poste VARCHAR(20), manual1 VARCHAR(20), tarjeta VARCHAR(20), relacion TEXT, ntk VARCHAR(20), extras TEXT, campolibre1 TEXT, campolibre2 TEXT, campolibre3 TEXT, campolibre4 TEXT, campolibre5 TEXT, tara1 DOUBLE, tara2 DOUBLE, tara3 DOUBLE, automatica VARCHAR(5), PRIMARY KEY (id)); -- 8
CREATE TABLE IF NOT EXISTS tsinuso11 (codigo VARCHAR(20) NOT NULL PRIMARY KEY, descripcion VARCHAR(100)); -- 11: no job uses it
CREATE TABLE IF NOT EXISTS trelaciones (codigo INT NOT NULL PRIMARY KEY, descripcion VARCHAR(100), relacion TEXT, id INT AS (codigo) VIRTUAL, codein INT AS (codigo) VIRTUAL, groupid TEXT AS (relacion) VIRTUAL); -- 13
CREATE TABLE IF NOT EXISTS tcontenedores (codigo VARCHAR(20) NOT NULL PRIMARY KEY, descripcion VARCHAR(100), info VARCHAR(100), tara DOUBLE, m3 VARCHAR(100)); -- 14
CREATE TABLE IF NOT EXISTS ttextoslibres (codigo VARCHAR(20) NOT NULL PRIMARY KEY, descripcion VARCHAR(100), complementario VARCHAR(100), groupid INT); -- 15
CREATE TABLE IF NOT EXISTS taccesos (matricula VARCHAR(20) NOT NULL PRIMARY KEY, descripcion VARCHAR(100), empresa VARCHAR(100), grupo VARCHAR(100), permiso INT); -- 17
CREATE TABLE IF NOT EXISTS tsinuso18 (codigo VARCHAR(20) NOT NULL PRIMARY KEY, descripcion VARCHAR(100)); -- 18: no job uses it
CREATE TABLE IF NOT EXISTS ttratamientos (codigo VARCHAR(20) NOT NULL PRIMARY KEY, descripcion VARCHAR(100)); -- 19
-- The company screen's ticket counter (myDB.getContadorEmpresa).
CREATE TABLE IF NOT EXISTS contador (idEmpresa INT NOT NULL PRIMARY KEY, valor INT NOT NULL DEFAULT 0);
