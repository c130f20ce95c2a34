CREATE TABLE varios (
  id INTEGER PRIMARY KEY AUTOINCREMENT,
  fecha DATETIME,
  hora DATETIME,
  codcli TEXT,
  descli TEXT,
  articulo TEXT,
  descripcion TEXT,
  cantidad REAL DEFAULT 0,
  unitario REAL DEFAULT 0,
  total REAL DEFAULT 0,
  tipocomp TEXT,
  estado TEXT,
  nroletra TEXT,
  usuario TEXT,
  jornada TEXT
);
