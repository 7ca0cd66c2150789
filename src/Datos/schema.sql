-- The program's tables, created in the main database (the Data Source of the main connection),
-- and the terminal's own database DIFERENCIAS. Names are spelled as the program's SQL spells them.
CREATE DATABASE IF NOT EXISTS DIFERENCIAS;

-- The terminal this copy of the program runs on.
CREATE TABLE DIFERENCIAS.caracteristicas (
  disco VARCHAR(100) NOT NULL,
  procesador VARCHAR(100) NOT NULL
);

-- The company: its language and its licensed feature codes.
CREATE TABLE empresa (
  idioma VARCHAR(10) NULL,
  licencias VARCHAR(255) NULL
);

CREATE TABLE USUARIOS (
  US_CLAVE VARCHAR(50) NULL,
  US_DIRECTOR INT NULL
);

-- The global permission options: one row. Switches hold 'S' or 'N'; a row of choice buttons holds
-- the Tag of the chosen one.
CREATE TABLE permisos (
  cortes_programados CHAR(1) NOT NULL DEFAULT 'N',
  pedir_comensales CHAR(1) NOT NULL DEFAULT 'N',
  ventas_sin_stock CHAR(1) NOT NULL DEFAULT 'N',
  mostrar_importe_comensal CHAR(1) NOT NULL DEFAULT 'N',
  reiniciar_pedido_conteo CHAR(1) NOT NULL DEFAULT 'N',
  linea_por_producto CHAR(1) NOT NULL DEFAULT 'N',
  nro_pedido_virtual CHAR(1) NOT NULL DEFAULT 'N',
  separar_ticket_cocina CHAR(1) NOT NULL DEFAULT 'N',
  ordenar_por_nombre CHAR(1) NOT NULL DEFAULT 'N',
  ordenar_por_posicion CHAR(1) NOT NULL DEFAULT 'N',
  confirmacion_reserva CHAR(1) NOT NULL DEFAULT 'N',
  activar_visor CHAR(1) NOT NULL DEFAULT 'N',
  activar_reservas CHAR(1) NOT NULL DEFAULT 'N',
  activar_ptelefonico CHAR(1) NOT NULL DEFAULT 'N',
  utilizar_salones CHAR(1) NOT NULL DEFAULT 'N',
  pedir_pwd_emp_entrar CHAR(1) NOT NULL DEFAULT 'N',
  ticket_app VARCHAR(3) NOT NULL DEFAULT 'S/T',
  preticket_app VARCHAR(3) NOT NULL DEFAULT 'S/T',
  cocina_separada VARCHAR(3) NOT NULL DEFAULT 'S/T',
  barra_separada VARCHAR(3) NOT NULL DEFAULT 'S/T',
  pedir_pwd_entrar CHAR(1) NOT NULL DEFAULT 'N',
  activar_pwd_cajetin CHAR(1) NOT NULL DEFAULT 'N',
  pedir_clave_gerencia CHAR(1) NOT NULL DEFAULT 'N',
  pedir_contrasena CHAR(1) NOT NULL DEFAULT 'N',
  pedir_empleado CHAR(1) NOT NULL DEFAULT 'N',
  email_cierre CHAR(1) NOT NULL DEFAULT 'N',
  activar_propina CHAR(1) NOT NULL DEFAULT 'N',
  pedir_empleado_inactividad CHAR(1) NOT NULL DEFAULT 'N',
  cierre_caja CHAR(1) NOT NULL DEFAULT 'N',
  inicio_ticket_caja VARCHAR(3) NULL,
  inicio_ticket_restaurante VARCHAR(3) NULL
);
INSERT INTO permisos () VALUES ();

-- The options of each salon and terminal: one row for each, found by the terminal's disco and
-- procesador.
CREATE TABLE permisos_cajas (
  salon VARCHAR(10) NOT NULL,
  terminal VARCHAR(10) NOT NULL,
  disco VARCHAR(100) NOT NULL,
  procesador VARCHAR(100) NOT NULL,
  cortes_programados CHAR(1) NOT NULL DEFAULT 'N',
  utilizar_salones CHAR(1) NOT NULL DEFAULT 'N',
  pedir_empleado_caja CHAR(1) NOT NULL DEFAULT 'N',
  activar_ptelefonico CHAR(1) NOT NULL DEFAULT 'N',
  activar_reservas CHAR(1) NOT NULL DEFAULT 'N',
  activar_visor CHAR(1) NOT NULL DEFAULT 'N',
  PRIMARY KEY (salon, terminal)
);

CREATE TABLE Cortes_Programados (
  id INT AUTO_INCREMENT PRIMARY KEY,
  BajaCliente CHAR(1) NULL
);
