CREATE TABLE varios (
  id INTEGER PRIMARY KEY AUTOINCREMENT,
  fecha DATETIME,
  hora DATETIME,
  codcli TEXT,
  descli TEXT,
  total REAL DEFAULT 0,
  nrocomp TEXT,
  tipocomp TEXT,
  estado TEXT,
  contado REAL DEFAULT 0,
  transferencia REAL DEFAULT 0,
  debito REAL DEFAULT 0,
  credito REAL DEFAULT 0,
  cheque REAL DEFAULT 0,
  otros REAL DEFAULT 0,
  usuario TEXT,
  jornada TEXT
);

CREATE TABLE gastos (
  id INTEGER PRIMARY KEY AUTOINCREMENT,
  fecha DATETIME,
  descripcion TEXT,
  importe REAL DEFAULT 0
);
