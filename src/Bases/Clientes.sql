CREATE TABLE clientes (
  razon_soc TEXT,
  cuit TEXT,
  tipo_iva TEXT,
  domicilio TEXT,
  ciudad TEXT,
  codpostal TEXT,
  provincia TEXT,
  telefono TEXT,
  celular TEXT,
  email TEXT,
  contacto TEXT,
  observa TEXT,
  fechaalta DATETIME,
  limite DOUBLE DEFAULT 0,
  saldo DOUBLE DEFAULT 0,
  codigo INTEGER PRIMARY KEY AUTOINCREMENT,
  cod_client TEXT
);
