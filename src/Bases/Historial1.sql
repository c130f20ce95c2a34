CREATE TABLE varios (
  id INTEGER PRIMARY KEY AUTOINCREMENT,
  fecha DATETIME,
  hora DATETIME,
  codcli TEXT,
  descli TEXT,
  articulo TEXT,
  descripcion TEXT,
  cantidad DOUBLE DEFAULT 0,
  unitario DOUBLE DEFAULT 0,
  total DOUBLE DEFAULT 0,
  tipocomp TEXT,
  estado TEXT,
  nroletra TEXT,
  usuario TEXT,
  jornada TEXT
);
