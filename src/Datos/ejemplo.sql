-- A sample terminal for trying the program: its disk and processor ids, its salon and terminal
-- row, a company in Spanish, and a director whose password is 1234.
INSERT INTO DIFERENCIAS.caracteristicas (disco, procesador) VALUES ('DISCO-EJEMPLO', 'CPU-EJEMPLO');
INSERT INTO permisos_cajas (salon, terminal, disco, procesador) VALUES ('01', '01', 'DISCO-EJEMPLO', 'CPU-EJEMPLO');
INSERT INTO empresa (idioma) VALUES ('ES');
INSERT INTO USUARIOS (US_CLAVE, US_DIRECTOR) VALUES ('1234', 525);
