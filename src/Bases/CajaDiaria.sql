CREATE TABLE varios (
  id INTEGER PRIMARY KEY AUTOINCREMENT,
  fecha DATETIME,
  hora DATETIME,
  codcli TEXT,
  descli TEXT,
  total DOUBLE DEFAULT 0,
  nrocomp TEXT,
  tipocomp TEXT,
  estado TEXT,
  contado DOUBLE DEFAULT 0,
  transferencia DOUBLE DEFAULT 0,
  debito DOUBLE DEFAULT 0,
  credito DOUBLE DEFAULT 0,
  cheque DOUBLE DEFAULT 0,
  otros DOUBLE DEFAULT 0,
  usuario TEXT,
  jornada TEXT
);

CREATE TABLE gastos (
  id INTEGER PRIMARY KEY AUTOINCREMENT,
  fecha DATETIME,
  descripcion TEXT,
  importe DOUBLE DEFAULT 0
);
