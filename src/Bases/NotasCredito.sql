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
  dolar REAL DEFAULT 0,
  fecha DATETIME,
  hora DATETIME,
  total REAL DEFAULT 0,
  neto REAL DEFAULT 0,
  iva REAL DEFAULT 0,
  tributos REAL DEFAULT 0,
  usuario TEXT,
  jornada TEXT,
  neto10 REAL DEFAULT 0,
  iva10 REAL DEFAULT 0,
  neto21 REAL DEFAULT 0,
  iva21 REAL DEFAULT 0,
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
  dolar REAL DEFAULT 0,
  renglon INTEGER,
  codigo TEXT,
  descripcion TEXT,
  cantidad REAL DEFAULT 0,
  unitario REAL DEFAULT 0,
  total REAL DEFAULT 0,
  iva REAL DEFAULT 0,
  neto REAL DEFAULT 0,
  tasaiva REAL DEFAULT 0,
  totalneto REAL DEFAULT 0,
  tributo REAL DEFAULT 0,
  tributototal REAL DEFAULT 0,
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
