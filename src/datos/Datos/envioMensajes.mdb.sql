-- Read by frmEstadisticas' own start.
CREATE TABLE CONFI (disco_datos TEXT, carpeta_datos TEXT);
INSERT INTO CONFI VALUES ('Datos', 'Centro01.mdb');
