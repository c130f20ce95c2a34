CREATE TABLE remitos (
  codcli TEXT,
  razonsoc TEXT,
  cuit TEXT,
  tipoiva TEXT,
  domicilio TEXT,
  ciudad TEXT,
  provincia TEXT,
  tipocomp TEXT,
  estado TEXT,
  factref TEXT,
  mes TEXT,
  operacion TEXT,
  nroletra TEXT,
  dolar DOUBLE DEFAULT 0,
  fecha DATETIME,
  hora DATETIME,
  total DOUBLE DEFAULT 0,
  neto DOUBLE DEFAULT 0,
  iva DOUBLE DEFAULT 0,
  tributos DOUBLE DEFAULT 0,
  usuario TEXT,
  jornada TEXT,
  neto10 DOUBLE DEFAULT 0,
  iva10 DOUBLE DEFAULT 0,
  neto21 DOUBLE DEFAULT 0,
  iva21 DOUBLE DEFAULT 0,
  nro TEXT,
  cae TEXT,
  vto DATETIME,
  letletra TEXT,
  codigoqr TEXT,
  letranro TEXT,
  id INTEGER PRIMARY KEY AUTOINCREMENT
);

CREATE TABLE articulos (
  nroletra TEXT,
  fecha DATETIME,
  hora DATETIME,
  dolar DOUBLE DEFAULT 0,
  renglon INTEGER,
  codigo TEXT,
  descripcion TEXT,
  cantidad DOUBLE DEFAULT 0,
  unitario DOUBLE DEFAULT 0,
  total DOUBLE DEFAULT 0,
  iva DOUBLE DEFAULT 0,
  neto DOUBLE DEFAULT 0,
  tasaiva DOUBLE DEFAULT 0,
  totalneto DOUBLE DEFAULT 0,
  tributo DOUBLE DEFAULT 0,
  tributototal DOUBLE DEFAULT 0,
  rubro TEXT,
  codbarra TEXT,
  tipocomp TEXT,
  estado TEXT,
  usuario TEXT,
  jornada TEXT,
  codcli TEXT,
  letranro TEXT,
  id INTEGER PRIMARY KEY AUTOINCREMENT
);

CREATE TABLE consultas (
  nro1 TEXT
);

INSERT INTO consultas (nro1) VALUES ('0');
