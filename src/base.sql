
-- bienvenido (first-run wizard): the business's person in charge, and each cashier's permissions
-- (one row per ticked box of the permisos pages, named after the box: ccorte, cinvagregar, ...).
ALTER TABLE datos_de_emp ADD COLUMN IF NOT EXISTS responsable VARCHAR(100);
CREATE TABLE IF NOT EXISTS permisos (codigo INT NOT NULL, permiso VARCHAR(40) NOT NULL, PRIMARY KEY (codigo, permiso));
