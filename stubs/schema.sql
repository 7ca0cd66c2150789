-- The stand-ins' own tables (see stubs/*.vb), created in the main database beside the program's.
-- Colours are HTML colours (#RRGGBB or a colour's name).
CREATE TABLE colores_terminal (
  disco VARCHAR(100) NOT NULL,
  procesador VARCHAR(100) NOT NULL,
  barras VARCHAR(30) NOT NULL,
  hijo VARCHAR(30) NOT NULL,
  foco VARCHAR(30) NOT NULL,
  cuadro_texto VARCHAR(30) NOT NULL,
  letra VARCHAR(30) NOT NULL,
  fondo_boton VARCHAR(30) NOT NULL,
  PRIMARY KEY (disco, procesador)
);

-- The terminal's reference size, in pixels.
CREATE TABLE dimensiones_terminal (
  disco VARCHAR(100) NOT NULL,
  procesador VARCHAR(100) NOT NULL,
  ancho INT NOT NULL,
  alto INT NOT NULL,
  PRIMARY KEY (disco, procesador)
);

-- A control's text in a language, by form and control name.
CREATE TABLE traducciones (
  idioma VARCHAR(10) NOT NULL,
  formulario VARCHAR(100) NOT NULL,
  control VARCHAR(100) NOT NULL,
  texto VARCHAR(255) NOT NULL,
  PRIMARY KEY (idioma, formulario, control)
);
