-- PelbeTia database schema for MariaDB 10.11 (through ODBC, driver "MariaDB Unicode").
-- Tables and columns are those the plain SQL in src/*.vb uses, named in the case the code writes
-- them (table names are case-sensitive on Linux). Load with: mariadb DBNAME < base.sql
SET NAMES utf8mb4;

-- ---------------------------------------------------------------- cobrar (pay the current sale)
CREATE TABLE IF NOT EXISTS TABLA_MONEDAS (
  MONEDA VARCHAR(10),
  FECHA DATE,
  cambio DECIMAL(12,4)
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS EMPLEADOS (
  EMP_ID VARCHAR(30) PRIMARY KEY,
  EMP_SUELDODIARIO DECIMAL(12,2) NOT NULL DEFAULT 0,
  EMP_ADEUDO DECIMAL(12,2) NOT NULL DEFAULT 0
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS VENTAS_DETALLE (
  VEN_ID INT,
  CAJA INT,
  ART_ID VARCHAR(30),
  ART_DESCRIPCION VARCHAR(100),
  VEN_PRECIOPRODUCTO DECIMAL(12,2),
  VEN_CANTIDADPRODUCTO DECIMAL(12,3),
  total DECIMAL(12,2),
  VEN_IVA DECIMAL(12,2),
  VEN_COMENTARIO VARCHAR(255),
  VEN_INSTRUCCIONES INT NOT NULL DEFAULT 0
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS ARTICULOS (
  ART_ID VARCHAR(30) PRIMARY KEY,
  ART_NOMBRE VARCHAR(100),
  ART_DEPARTAMENTO VARCHAR(50),
  ART_COSTO DECIMAL(12,2),
  ART_INVENTARIO VARCHAR(2),
  ART_EXISTENCIA DECIMAL(12,3) NOT NULL DEFAULT 0
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS TICKET_CONCEPTOS (
  TICKET_FOLIO INT,
  TICKET_CAJA INT,
  TICKET_FECHA DATE,
  TICKET_VENDEDOR VARCHAR(100),
  TICKET_CLIENTE VARCHAR(100),
  TICKET_CHECHADO VARCHAR(2),
  TICKET_CV2 VARCHAR(30),
  TICKET_CV VARCHAR(30),
  TICKET_DESCRIPCION VARCHAR(100),
  TICKET_DEPARTAMENTO VARCHAR(50),
  TICKET_PRECIO DECIMAL(12,2),
  TICKET_TOTAL DECIMAL(12,2),
  TICKET_COSTO DECIMAL(12,2),
  TICKET_CANTIDAD DECIMAL(12,3),
  TICKET_IVA DECIMAL(12,2),
  TICKET_CAMBIO DECIMAL(12,2),
  TICKET_PAGO DECIMAL(12,2),
  TICKET_TIPO VARCHAR(20),
  TICKET_REFERENCIA VARCHAR(50),
  TICKET_NOTA VARCHAR(255),
  TICKET_REGISTRO DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP -- when it was charged: the hour of reprints and cuts
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS CREDITOS (
  CRE_CLIENTE VARCHAR(30),
  CRE_NOMBRE VARCHAR(100),
  CRE_FECHA DATE,
  CRE_HORA VARCHAR(20),
  CRE_IMPORTE DECIMAL(12,2)
) DEFAULT CHARSET=utf8mb4;

-- ------------------------------------------------- varios (ventas) and ofertas/varios (productos)
-- ventas: varios inserts 10 values by position, so exactly these 10 columns in this order.
CREATE TABLE IF NOT EXISTS ventas (
  cod_b VARCHAR(30),
  descripcion VARCHAR(100),
  cantexis DECIMAL(12,3),
  precio DECIMAL(12,2),
  tot_iva DECIMAL(12,2),
  idcatego VARCHAR(30),
  elide VARCHAR(30),
  subtotal DECIMAL(12,2),
  imp_porc DECIMAL(7,2),
  fechav VARCHAR(20)
) DEFAULT CHARSET=utf8mb4;

-- productos: ofertas hides column 0 and deletes by it as clave; varios reads 2 = price,
-- 3 = description, 4 = category, 5 = tax percent by position.
CREATE TABLE IF NOT EXISTS productos (
  clave VARCHAR(30),
  idp VARCHAR(30),
  precio DECIMAL(12,2),
  producto VARCHAR(100),
  idcatego VARCHAR(30),
  imp_porc DECIMAL(7,2),
  contenido DECIMAL(12,3),
  tipo VARCHAR(20),
  cada1 DECIMAL(12,3),
  iva DECIMAL(7,4)
) DEFAULT CHARSET=utf8mb4;

-- ------------------------------------------------------------------------ corte_caja (cash cut)
-- resulta_util: corte_caja reads column 1 as the profit.
CREATE TABLE IF NOT EXISTS resulta_util (
  fecha DATE,
  utilidad DECIMAL(12,2),
  cajero VARCHAR(150)
) DEFAULT CHARSET=utf8mb4;

-- utilidad_corte('%yyyy-MM-dd%', cashier): profit of that day's sold lines of that cashier, less
-- that of the lines returned that day.
DELIMITER //
CREATE OR REPLACE PROCEDURE utilidad_corte(IN p_fecha VARCHAR(20), IN p_cajero VARCHAR(150))
BEGIN
  DELETE FROM resulta_util WHERE fecha LIKE p_fecha AND cajero = p_cajero;
  INSERT INTO resulta_util (fecha, utilidad, cajero)
    SELECT REPLACE(p_fecha, '%', ''), COALESCE(SUM(IF(estado = 'cancelado', -1, 1) * (C_u - costo) * Cantidad), 0), p_cajero
    FROM save_ticket
    WHERE fecha LIKE p_fecha AND cajero = p_cajero;
END //
DELIMITER ;

-- ----------------------------------------------------- cash drawer, cash in/out, exchange rate
CREATE TABLE IF NOT EXISTS caja_report (
  fecha_caja DATE,
  usuario_caja VARCHAR(100),
  cantidad_caja DECIMAL(12,2)
) DEFAULT CHARSET=utf8mb4;

-- ingresos_efectivo: efectivo_ing inserts 6 values by position (cajero is invisible to that).
-- Cash in and out keep the cashier of the session who made them (BaseDatos.conexion sets @cajero),
-- so that cashier's cut counts them.
CREATE TABLE IF NOT EXISTS ingresos_efectivo (
  fecha DATE,
  hora VARCHAR(20),
  sucursal VARCHAR(50),
  comentario VARCHAR(255),
  cantidad DECIMAL(12,2),
  ubicacion VARCHAR(20),
  cajero VARCHAR(100) INVISIBLE
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS efectivo (
  fecha VARCHAR(10),
  hora VARCHAR(20),
  ingreso DECIMAL(12,2),
  moneda VARCHAR(10),
  comentario VARCHAR(255),
  status VARCHAR(20),
  cajero VARCHAR(100)
) DEFAULT CHARSET=utf8mb4;

CREATE OR REPLACE TRIGGER ingresos_efectivo_cajero BEFORE INSERT ON ingresos_efectivo FOR EACH ROW SET NEW.cajero = @cajero;
CREATE OR REPLACE TRIGGER efectivo_cajero BEFORE INSERT ON efectivo FOR EACH ROW SET NEW.cajero = @cajero;

-- bolsa: dolares inserts 2 values by position.
CREATE TABLE IF NOT EXISTS bolsa (
  fecha DATE,
  cambio DECIMAL(12,4)
) DEFAULT CHARSET=utf8mb4;

-- ------------------------------------------------------------------ ticket_abiertos / facturar
CREATE TABLE IF NOT EXISTS ventadetalle (
  idventad INT,
  idpedido INT,
  fecha DATE,
  estatus VARCHAR(20),
  idemp INT,
  cantidad DECIMAL(12,3),
  precio DECIMAL(12,2)
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS pedidos (
  idpedido INT PRIMARY KEY,
  idventa INT,
  idcliente INT,
  idforma_pago INT,
  fecha DATE,
  fechapago DATE
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS cliente (
  idcliente INT PRIMARY KEY,
  razonSocial VARCHAR(150)
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS forma_pago (
  idforma_pago INT PRIMARY KEY,
  nombre VARCHAR(50)
) DEFAULT CHARSET=utf8mb4;

-- ------------------------------------------------------------------------------ ticket_pendiente
CREATE TABLE IF NOT EXISTS ticket (
  num_ticket INT PRIMARY KEY,
  pago VARCHAR(1),
  clave VARCHAR(50),
  fecha_Ultimo_abono VARCHAR(50),
  num_abonos INT NOT NULL DEFAULT 0
) DEFAULT CHARSET=utf8mb4;

-- ---------------------------------------------------------------------------------- reimprimir
CREATE TABLE IF NOT EXISTS devoluciones (
  ticket INT,
  fecha DATE
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS caja (
  id VARCHAR(50),
  num_2 DECIMAL(12,2),
  num_3 DECIMAL(12,2)
) DEFAULT CHARSET=utf8mb4;

-- ------------------------------------------------- comentarioss, producto_temporal
CREATE TABLE IF NOT EXISTS inventario (
  serie VARCHAR(50),
  Fecha_entrega DATE,
  prior VARCHAR(1),
  comentario VARCHAR(255),
  imprime VARCHAR(10)
) DEFAULT CHARSET=utf8mb4;

-- produccionproductos: producto_temporal reads column 2 as the quantity.
CREATE TABLE IF NOT EXISTS produccionproductos (
  idproducto VARCHAR(20),
  producto VARCHAR(100),
  cantidad DECIMAL(12,3),
  unitario DECIMAL(12,2),
  importe DECIMAL(12,2),
  total DECIMAL(12,2),
  idproduccion VARCHAR(30),
  vigencia VARCHAR(1),
  adcddx VARCHAR(50)
) DEFAULT CHARSET=utf8mb4;

-- ------------------------------------------------------------------------------------- inventory
-- inv_ajustar rebinds the product grid to this table and reads Cells(0..3) as unit, list, code,
-- quantity, so those come first.
CREATE TABLE IF NOT EXISTS POSCR_FECHAK_XCR (
  TRAN_UNIDAD VARCHAR(20),
  TRAN_LISTA VARCHAR(30),
  TRAN_PROD_CODIGO VARCHAR(30),
  TRAN_CANTIDAD DECIMAL(12,2),
  TRAN_DESCRIPCION VARCHAR(255),
  TRAN_FECHA DATE,
  TRAN_NUMERO_DOCUMENT VARCHAR(30),
  TRAN_HORA VARCHAR(20),
  TRAN_TIPO VARCHAR(10)
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS POSCR_TRANSACTION_XCR (
  TRAN_VALOR DECIMAL(14,4),
  TRAN_UNITARIO DECIMAL(12,3),
  TRAN_CONTADOR INT,
  TRAN_PROD_CODIGO VARCHAR(30),
  -- numbers the rows, so each product's last adjustment can be found (inv_ajustar appends one each time)
  TRAN_ID INT AUTO_INCREMENT PRIMARY KEY
) DEFAULT CHARSET=utf8mb4;

-- orden_venta lists the order's products (unit, list, code, quantity, cost) from pos_transaction_XY.
CREATE TABLE IF NOT EXISTS pos_transaction_XY (
  tran_valor DECIMAL(14,4),
  tran_unidad VARCHAR(20),
  tran_lista VARCHAR(30),
  tran_prod_codigo VARCHAR(30),
  tran_cantidad DECIMAL(12,3)
) DEFAULT CHARSET=utf8mb4;

-- tb_producto: uni_descripcion lives here (inv_buscar reads it from SELECT * FROM tb_producto,
-- and the unqualified name in its join with tb_unidad must not be ambiguous).
CREATE TABLE IF NOT EXISTS tb_producto (
  cod_producto VARCHAR(30),
  pro_descripcion VARCHAR(100),
  pro_fecha DATE NOT NULL DEFAULT (CURRENT_DATE), -- column 2: inv_buscar shows it as the product's date
  id_unidad INT,
  uni_descripcion VARCHAR(50),
  categoria INT,
  pro_control VARCHAR(1),
  alm_id VARCHAR(50),
  id_empresa INT,
  pro_nstock DECIMAL(14,4),
  pro_valor DECIMAL(12,2),
  pro_codigobarra DECIMAL(7,4),
  cat_producto1 VARCHAR(2),
  pro_tentrada DECIMAL(12,3),
  pro_pventa DECIMAL(12,3),
  pro_precio DECIMAL(12,2)
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS tb_unidad (
  id_unidad INT PRIMARY KEY
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS tb_categoria (
  id_linea INT PRIMARY KEY,
  nombre_categoria VARCHAR(50)
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS SIC_ORGANI (
  ATN_NOMBRE_ORGA VARCHAR(100),
  ORG VARCHAR(30),
  USU VARCHAR(30),
  USU_ALM1 VARCHAR(30)
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS MS_CLAV_PARTI (
  CLAV_CLAV_ALTER VARCHAR(30)
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS SIC_ARTIC (
  CVE_ART VARCHAR(30),
  CVE_ART_ALT VARCHAR(30),
  DES_ART VARCHAR(100),
  UME_ART VARCHAR(10),
  TEMP_COMP DECIMAL(12,3),
  STK_ACT_COMP DECIMAL(12,3),
  DES_PRO VARCHAR(30),
  COM_PRO DECIMAL(12,3),
  PROM DECIMAL(12,3),
  ULT_COS DECIMAL(12,2),
  SAL_INI DECIMAL(12,3),
  ENT_TRA DECIMAL(12,3),
  SAL_TRA DECIMAL(12,3),
  ENT_CON DECIMAL(12,3),
  SAL_CON DECIMAL(12,3),
  FEC_ULT_MOV DATE,
  VAR DECIMAL(12,3),
  FEC_PRX_REC VARCHAR(10),
  BLOQ_DAS_DEV_COM DECIMAL(12,3),
  MAX_DAS_DEV_COM_PRO VARCHAR(10),
  COSTO_MAXIMO VARCHAR(30),
  ESPACIO VARCHAR(10)
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS departamento (
  nombre VARCHAR(100)
) DEFAULT CHARSET=utf8mb4;

-- impuesto: imuesto_agregar inserts (NULL, name, fraction) by position.
CREATE TABLE IF NOT EXISTS impuesto (
  imp_id INT AUTO_INCREMENT PRIMARY KEY,
  imp_nombre VARCHAR(50),
  imp_porciento DECIMAL(7,4)
) DEFAULT CHARSET=utf8mb4;

-- ------------------------------------------------------------------------------------- customers
-- Tclientes: clie_modificar reads columns 0..6 by position in this order; id_cliente is the number
-- facturar bills the client by; the code, discount, balance and stock come from clie_importar. An
-- imported client gets the least credit clie_modificar takes, all of it available.
CREATE TABLE IF NOT EXISTS Tclientes (
  nombre_cliente VARCHAR(150),
  domicilio VARCHAR(255),
  rfc VARCHAR(20) DEFAULT '',
  telefono VARCHAR(30),
  maximo_credito DECIMAL(12,2) DEFAULT 1,
  disponible DECIMAL(12,2) DEFAULT 1,
  ciudad VARCHAR(50) DEFAULT '',
  id_cliente INT AUTO_INCREMENT PRIMARY KEY,
  codigo_cli VARCHAR(30),
  descuento DECIMAL(12,2),
  saldo DECIMAL(12,2),
  stock DECIMAL(12,2)
) DEFAULT CHARSET=utf8mb4;

-- ------------------------------------------------------------------------------------- charts
CREATE TABLE IF NOT EXISTS caestado (
  Caest02 VARCHAR(100),
  Caest03 INT,
  Caest06 DATE,
  Caest19 DECIMAL(12,2)
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS dalldremis (
  DEPARTAMENTO VARCHAR(50),
  DEBE DECIMAL(12,2),
  FECHA DATE
) DEFAULT CHARSET=utf8mb4;

-- docs must not hold fecha/cantidad/precio/costo (the query names them unqualified).
CREATE TABLE IF NOT EXISTS docs_det (
  Id_Factura INT,
  Id_Sucursal INT,
  Id_Documento INT,
  Fecha DATE,
  cantidad DECIMAL(12,3),
  precio DECIMAL(12,2),
  costo DECIMAL(12,2)
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS docs (
  Id_Factura INT,
  Id_Sucursal INT,
  Id_Documento INT,
  status VARCHAR(20)
) DEFAULT CHARSET=utf8mb4;

-- --------------------------------------------------------------- cashiers, login, invoices
CREATE TABLE IF NOT EXISTS cajeros (
  codigo INT AUTO_INCREMENT PRIMARY KEY,
  nombre VARCHAR(100),
  domicilio VARCHAR(255),
  apodo VARCHAR(50),
  clave VARCHAR(50),
  telefono VARCHAR(30)
) DEFAULT CHARSET=utf8mb4;

-- BASN: the logins (HABAL) and passwords (CODHEAD) that Login checks and cambiar_contrase changes
-- are the cashiers' nicknames and passwords that the wizard and cajero_agregar store; codigo is the
-- session's id (ModGlobal.Usuario) once one logs in.
CREATE OR REPLACE VIEW BASN AS SELECT apodo AS HABAL, clave AS CODHEAD, codigo FROM cajeros;

CREATE TABLE IF NOT EXISTS c_comun (
  nombre VARCHAR(20) PRIMARY KEY,
  regimen VARCHAR(255) NOT NULL DEFAULT '',
  logo VARCHAR(255) NOT NULL DEFAULT '',
  cbb VARCHAR(255) NOT NULL DEFAULT '',
  ReguFiscal VARCHAR(255) NOT NULL DEFAULT '',
  RutaImg VARCHAR(255) NOT NULL DEFAULT ''
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS tbl_folios1 (
  idfolio1 INT PRIMARY KEY,
  sicofi VARCHAR(50) NOT NULL DEFAULT '',
  fecha DATE,
  serie VARCHAR(10) NOT NULL DEFAULT '',
  inicio INT NOT NULL DEFAULT 0,
  rengo INT NOT NULL DEFAULT 0,
  actual INT NOT NULL DEFAULT 0
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS datos_de_emp (
  nombre_com VARCHAR(150) NOT NULL DEFAULT '',
  calle VARCHAR(150) NOT NULL DEFAULT '',
  colonia VARCHAR(100) NOT NULL DEFAULT '',
  telefono VARCHAR(30) NOT NULL DEFAULT '',
  responsable VARCHAR(150) NOT NULL DEFAULT ''
) DEFAULT CHARSET=utf8mb4;

-- -------------------------------------------------------------- Principal.Carga (settings load)
-- meses: Principal.Carga formats grid columns 2..4, so it needs five columns.
CREATE TABLE IF NOT EXISTS meses (
  Id INT PRIMARY KEY,
  Mes VARCHAR(20),
  Ventas DECIMAL(12,2),
  Compras DECIMAL(12,2),
  Saldo DECIMAL(12,2)
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS make_models (
  Id INT PRIMARY KEY,
  Model INT
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS bancos (
  id INT AUTO_INCREMENT PRIMARY KEY,
  nombre VARCHAR(100)
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS ver_impresion (
  estado TINYINT(1) NOT NULL DEFAULT 0
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS re_impresion (
  id INT PRIMARY KEY,
  numero_incremento INT NOT NULL DEFAULT 2,
  solo_atras VARCHAR(1) NOT NULL DEFAULT '0',
  cantidad_copias INT NOT NULL DEFAULT 1,
  tipo_de_copia INT NOT NULL DEFAULT 0,
  foliar INT NOT NULL DEFAULT 0,
  c_compania VARCHAR(100) NOT NULL DEFAULT '',
  fecha_inicio DATE,
  fecha_final DATE,
  fecha DATE,
  ctv VARCHAR(50) NOT NULL DEFAULT '',
  abreviatura VARCHAR(20) NOT NULL DEFAULT '',
  numero_actual INT NOT NULL DEFAULT 0,
  numero_restart TINYINT(1) NOT NULL DEFAULT 0,
  estado TINYINT(1) NOT NULL DEFAULT 0,
  pais VARCHAR(50) NOT NULL DEFAULT '',
  solo_letras TINYINT(1) NOT NULL DEFAULT 0,
  cuenta VARCHAR(50) NOT NULL DEFAULT '',
  reimpresion TINYINT(1) NOT NULL DEFAULT 0,
  numero INT NOT NULL DEFAULT 0,
  empre VARCHAR(255) NOT NULL DEFAULT '',
  nombrec VARCHAR(150) NOT NULL DEFAULT '',
  rfc VARCHAR(20) NOT NULL DEFAULT '',
  fuente VARCHAR(100) NOT NULL DEFAULT '' -- the wizard's font, clave.mifuente
) DEFAULT CHARSET=utf8mb4;

-- --------------------------------------------------------- Principal.Inventario (inventory count)
CREATE TABLE IF NOT EXISTS Inventarios_Computadores (
  Codigo_Producto VARCHAR(30),
  Descrip_Producto VARCHAR(100),
  Cantidad DECIMAL(12,3),
  Existencia_Verificado DECIMAL(12,3),
  Diferencia DECIMAL(12,3),
  ID VARCHAR(30)
) DEFAULT CHARSET=utf8mb4;

-- Registros.Fecha / Requision.Fecha_Requisicion are compared with 'MM/dd/yyyy' text; the grids
-- format column 5 / column 6.
CREATE TABLE IF NOT EXISTS Registros (
  Codigo_Producto VARCHAR(30),
  Descrip_Producto VARCHAR(100),
  Fecha VARCHAR(10),
  Cantidad DECIMAL(12,3),
  Existencia_Verificado DECIMAL(12,3),
  Diferencia DECIMAL(12,3)
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS Requision (
  Id_Requisicion INT AUTO_INCREMENT PRIMARY KEY,
  Fecha_Requisicion VARCHAR(10),
  Codigo_Producto VARCHAR(30),
  Descrip_Producto VARCHAR(100),
  Cantidad DECIMAL(12,3),
  Precio DECIMAL(12,2),
  Importe DECIMAL(12,2)
) DEFAULT CHARSET=utf8mb4;

-- ------------------------------------------------------- Principal.Ventas (cash book, settings)
CREATE TABLE IF NOT EXISTS Caja (
  Codigo_Caja INT AUTO_INCREMENT PRIMARY KEY,
  Codigo_contador INT,
  codigo_ticket INT,
  Producto VARCHAR(100),
  Fecha DATE,
  id_fecha DATE,
  Cantidad DECIMAL(12,3),
  Precio DECIMAL(12,2),
  Tipo VARCHAR(20),
  importe DECIMAL(12,2),
  importe_tpv DECIMAL(12,2)
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS Configuracion (
  tamletra_ticket INT NOT NULL DEFAULT 0,
  product_fullname VARCHAR(255) NOT NULL DEFAULT '',
  exempl_ivainclient_pctdiscount VARCHAR(255) NOT NULL DEFAULT '',
  codigo_descuento VARCHAR(255) NOT NULL DEFAULT '',
  license_mode VARCHAR(255) NOT NULL DEFAULT '',
  Tienda VARCHAR(255) NOT NULL DEFAULT '',
  codigo_unidades VARCHAR(255) NOT NULL DEFAULT '',
  Localidad VARCHAR(255) NOT NULL DEFAULT '',
  Provincia VARCHAR(255) NOT NULL DEFAULT '',
  Nombre_Propietario VARCHAR(255) NOT NULL DEFAULT ''
) DEFAULT CHARSET=utf8mb4;

-- -------------------------------------------------- Principal.ConsultaCedula (civil registry)
CREATE TABLE IF NOT EXISTS consulta (
  CONSULTA VARCHAR(100),
  coduse VARCHAR(30)
) DEFAULT CHARSET=utf8mb4;

-- defunciones/matrimonio: Principal.ConsultaCedula formats grid columns 8..12, so they need 13 columns;
-- only COD_CENEMP, FECHBS, SALARIO and DD_QTAXP are named by the code.
CREATE TABLE IF NOT EXISTS defunciones (
  ID INT AUTO_INCREMENT PRIMARY KEY,
  COD_CENEMP VARCHAR(30),
  CEDULA VARCHAR(30),
  NOMBRES VARCHAR(100),
  APELLIDOS VARCHAR(100),
  LUGAR VARCHAR(100),
  ACTA VARCHAR(30),
  OBSERVACION VARCHAR(255),
  SALARIO DECIMAL(12,2),
  FECHBS DATE,
  DD_QTAXP DECIMAL(12,2),
  DD_OTROS DECIMAL(12,2),
  NETO DECIMAL(12,2)
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS matrimonio LIKE defunciones;

CREATE TABLE IF NOT EXISTS tcomodin (
  COD_CENEMP VARCHAR(30),
  FECHBS DATE,
  VALOR DECIMAL(12,2),
  DD_DESC DECIMAL(12,2)
) DEFAULT CHARSET=utf8mb4;

-- ------------------------------------------------------------------------------ settings rows
-- One row each for tables the code reads with Rows(0) or only UPDATEs, and never INSERTs.
INSERT INTO c_comun (nombre) SELECT 'comun' FROM DUAL WHERE NOT EXISTS (SELECT * FROM c_comun);
INSERT INTO tbl_folios1 (idfolio1) SELECT 1 FROM DUAL WHERE NOT EXISTS (SELECT * FROM tbl_folios1);
INSERT INTO datos_de_emp (nombre_com) SELECT '' FROM DUAL WHERE NOT EXISTS (SELECT * FROM datos_de_emp);
INSERT INTO re_impresion (id) SELECT 1 FROM DUAL WHERE NOT EXISTS (SELECT * FROM re_impresion);
INSERT INTO Configuracion (Tienda) SELECT '' FROM DUAL WHERE NOT EXISTS (SELECT * FROM Configuracion);

-- bienvenido (first-run wizard): each cashier's permissions
-- (one row per ticked box of the permisos pages, named after the box: ccorte, cinvagregar, ...).
CREATE TABLE IF NOT EXISTS permisos (
  codigo INT NOT NULL,
  permiso VARCHAR(40) NOT NULL,
  PRIMARY KEY (codigo, permiso)
) DEFAULT CHARSET=utf8mb4;

-- ------------------------------------------------------------------------------------------ caja
-- VENTAS: the sale cobrar charges, one row per sale and till: total (column 0), subtotal (column 1).
CREATE OR REPLACE VIEW VENTAS AS
  SELECT SUM(total) AS total, SUM(total) AS subtotal, VEN_ID, CAJA, SUM(total) AS EMP_SINDOLAR
  FROM VENTAS_DETALLE GROUP BY VEN_ID, CAJA;

-- ------------------------------------------------ one fact, read under the names the screens use
-- config_caja: the receipt and till settings that General, titulos, caja_fuerte_entradas, inventario
-- and registro_produccion load (Globales.Ajustes), and cobrar, corte_caja and reimprimir print with,
-- are those the wizard and the settings pages save: business name, RFC, logo, printer and decimals in
-- re_impresion; address and phone in datos_de_emp; the footer lines, the width and the ticket page's
-- logo in Configuracion.
CREATE OR REPLACE VIEW config_caja AS
  SELECT r.nombrec AS negocio, d.calle AS direccion, r.rfc, d.telefono,
         c.codigo_unidades AS pie1, c.Localidad AS pie2, c.Provincia AS pie3,
         IF(r.pais = '', 'NINGUNA', r.pais) AS impresora,
         COALESCE(NULLIF(c.Nombre_Propietario, ''), r.empre) AS logo,
         COALESCE(NULLIF(c.Nombre_Propietario, ''), r.empre) <> '' AS imprimir_logo,
         IF(c.product_fullname = '', 20, c.product_fullname + 0) AS max_caracteres,
         0 AS truncar, 0 AS cajon, 0 AS subtotal, '$' AS moneda, r.numero_incremento AS decimales,
         '' AS sucursal, 1 AS caja
  FROM re_impresion r, datos_de_emp d, Configuracion c;

-- The cash cut (corte_caja) of a cashier, by the name the till stores them under (their login):
-- the cashiers, cash in and out, opening cash, charged tickets and their lines, returns as cancellations.
CREATE OR REPLACE VIEW usuarios AS
  SELECT apodo AS nombre, '' AS apaterno, '' AS amaterno, 'ACTIVO' AS estado FROM cajeros;

CREATE OR REPLACE VIEW abono_salida_caja AS
  SELECT fecha, hora, cajero, 'Entrada' AS tipo, cantidad AS monto, 0 AS abono FROM ingresos_efectivo
  UNION ALL
  SELECT STR_TO_DATE(fecha, '%d/%m/%Y'), hora, cajero, 'Salida', ingreso, 0 FROM efectivo;

CREATE OR REPLACE VIEW cierre AS
  SELECT fecha_caja AS fecha, usuario_caja AS cajero, cantidad_caja AS dinero_inicial FROM caja_report;

-- tickets: the charged tickets as reimprimir lists them; by position 0 = fecha, 1 = hora, 2 = cajero,
-- and the grid hides columns 6 and 7. The pay of a ticket returned (in devoluciones) reads ANULADO;
-- the cut and the invoices read the pay it was charged with, from tickets_cobrados.
CREATE OR REPLACE VIEW tickets_cobrados AS
  SELECT MAX(TICKET_FECHA) AS fecha, TIME_FORMAT(MAX(TICKET_REGISTRO), '%H:%i') AS hora,
         MAX(TICKET_VENDEDOR) AS cajero, TICKET_FOLIO AS nticket, MAX(TICKET_CLIENTE) AS cliente,
         MAX(TICKET_TIPO) AS pay, SUM(TICKET_TOTAL) AS total, SUM(TICKET_CANTIDAD) AS cantidad
  FROM TICKET_CONCEPTOS GROUP BY TICKET_FOLIO;

CREATE OR REPLACE VIEW tickets AS
  SELECT fecha, hora, cajero, nticket, cliente,
         IF(nticket IN (SELECT ticket FROM devoluciones), 'ANULADO', pay) AS pay, total, cantidad
  FROM tickets_cobrados;

-- det_tickets: a ticket's lines; partidas (its number of lines) and nart (its pieces) are the
-- ticket's, which reimprimir shows from the first line.
CREATE OR REPLACE VIEW det_tickets AS
  SELECT t.TICKET_FOLIO AS ticket, n.partidas, t.TICKET_CV AS arts, t.TICKET_REFERENCIA AS ref,
         t.TICKET_DESCRIPCION AS descripcion, t.TICKET_CANTIDAD AS cantidad, n.nart, t.TICKET_TIPO AS pay,
         t.TICKET_CLIENTE AS cliente
  FROM TICKET_CONCEPTOS t
  JOIN (SELECT TICKET_FOLIO, COUNT(*) AS partidas, SUM(TICKET_CANTIDAD) AS nart FROM TICKET_CONCEPTOS GROUP BY TICKET_FOLIO) n
    ON n.TICKET_FOLIO = t.TICKET_FOLIO;

-- articulos: a return puts the pieces back into the stock cobrar takes them from.
CREATE OR REPLACE VIEW articulos AS SELECT ART_ID AS cart, ART_EXISTENCIA AS nart FROM ARTICULOS;

CREATE OR REPLACE VIEW save AS
  SELECT nticket AS folio, fecha, hora, cajero, 'ok' AS estado,
         IF(pay = 'CRÉDITO', 'Credito', 'Contado') AS t_venta, total
  FROM tickets_cobrados;

-- save_ticket: sold lines on their day; a returned ticket's lines again as cancelled on the day of the return.
CREATE OR REPLACE VIEW save_ticket AS
  SELECT TICKET_FECHA AS fecha, TICKET_VENDEDOR AS cajero, TICKET_PRECIO AS C_u, TICKET_IVA AS iva,
         TICKET_COSTO AS costo, TICKET_CANTIDAD AS Cantidad, TICKET_CANTIDAD AS cantidad_original,
         'ok' AS estado, 'NO' AS cancel_dev
  FROM TICKET_CONCEPTOS
  UNION ALL
  SELECT d.fecha, t.TICKET_VENDEDOR, t.TICKET_PRECIO, t.TICKET_IVA, t.TICKET_COSTO, t.TICKET_CANTIDAD,
         t.TICKET_CANTIDAD, 'cancelado', 'SI'
  FROM TICKET_CONCEPTOS t JOIN (SELECT ticket, MIN(fecha) AS fecha FROM devoluciones GROUP BY ticket) d
    ON d.ticket = t.TICKET_FOLIO;

-- Invoices (facturar): the clients of the clients page, each client's charged tickets (the client by
-- name, the seller's cashier number as idemp), and the numbering of the folios form
-- (numero_facturabox is the next folio, numero_factura the last).
-- The clients that clie_importar imports (SER_CLI, through which it also reads and updates) and the
-- till's client picker lists (clientes, column 0 the name) are the clients page's Tclientes.
CREATE OR REPLACE VIEW SER_CLI AS
  SELECT codigo_cli, nombre_cliente AS nombres, domicilio AS direccion, telefono, descuento, saldo, stock
  FROM Tclientes;

CREATE OR REPLACE VIEW clientes AS SELECT nombre_cliente AS nombre FROM Tclientes;

CREATE OR REPLACE VIEW dat_cliente AS
  SELECT id_cliente AS pk_id_cliente, domicilio AS colonia, telefono FROM Tclientes;

CREATE OR REPLACE VIEW venta AS
  SELECT t.nticket AS idventa, t.nticket AS idpedido, c.id_cliente AS idcliente,
         IF(t.pay = 'CRÉDITO', 'PENDIENTE', 'PAGADA') AS estatus, k.codigo AS idemp, t.total
  FROM tickets_cobrados t LEFT JOIN Tclientes c ON c.nombre_cliente = t.cliente LEFT JOIN cajeros k ON k.apodo = t.cajero;

CREATE OR REPLACE VIEW contador AS
  SELECT rengo AS numero_factura, actual AS numero_facturabox, serie FROM tbl_folios1 WHERE idfolio1 = 1;
