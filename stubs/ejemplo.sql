-- The stand-ins' rows for the sample terminal of src/Datos/ejemplo.sql: its colours and its size.
INSERT INTO colores_terminal VALUES ('DISCO-EJEMPLO', 'CPU-EJEMPLO', '#1F4E79', '#DDEBF7', '#FFC000', '#FFFFFF', '#203040', '#BDD7EE');
INSERT INTO dimensiones_terminal VALUES ('DISCO-EJEMPLO', 'CPU-EJEMPLO', 1024, 768);
