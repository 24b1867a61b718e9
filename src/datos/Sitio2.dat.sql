-- Read by frmAltaServicio when a service is accepted.
CREATE TABLE DiscoPrincipal (Disco TEXT, Procedimiento TEXT);
INSERT INTO DiscoPrincipal VALUES ('Datos', 'Centro01.mdb');
