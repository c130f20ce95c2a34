CREATE TABLE rubros (
  id INTEGER PRIMARY KEY AUTOINCREMENT,
  descripcion TEXT,
  idtxt TEXT
);
