-- The business's main database. Dates are kept as 'yyyy-MM-dd HH:mm:ss' text; the sample rows
-- are dated from today so that every list has rows to show.
CREATE TABLE parametros (pais TEXT, empresa TEXT, idcorreo INTEGER, textopredefinido TEXT,
    estadoenvio INTEGER, numpedido TEXT, prefijopedido TEXT);
INSERT INTO parametros VALUES ('España', 'Centro Uno', 0, 'Hola, le escribimos desde Centro Uno.', 0, '', '');

CREATE TABLE datosnegocio (Negocio TEXT, Emailcomprobar TEXT, Mensajecomprobar TEXT, AsuntoEmail TEXT,
    telefono TEXT, tituloemail TEXT);
INSERT INTO datosnegocio VALUES ('Centro Uno', '', '', 'Recordatorio de cita', '912345678', 'le recordamos su cita el');

CREATE TABLE [Conta Idioma] (Conta_Idioma INTEGER, mensajeMasculino TEXT, mensajeFemenino TEXT);
INSERT INTO [Conta Idioma] VALUES (1, 'Estimado cliente', 'Estimada clienta');

CREATE TABLE Traducciones (formulario TEXT, control TEXT, idioma INTEGER, texto TEXT);

CREATE TABLE Servicios (Nombre TEXT, NoProcesado TEXT);
INSERT INTO Servicios VALUES ('Peluquería', '0');

CREATE TABLE plantillas (numero INTEGER, texto TEXT, consulta TEXT, nombre TEXT);
INSERT INTO plantillas VALUES (1, 'Feliz cumpleaños de parte de Centro Uno', '', 'Cumpleaños');
INSERT INTO plantillas VALUES (2, 'Le recordamos que tiene un importe pendiente', '', 'Deuda');

CREATE TABLE clientes (codcliente INTEGER PRIMARY KEY, nombre TEXT, apellidos TEXT, telefono1 TEXT,
    fechanacimiento DATETIME, ultimavisita DATETIME, deuda REAL, caducidadbono DATETIME);
INSERT INTO clientes VALUES (1, 'Ana', 'García López', '600112233',
    date('now', 'localtime', '-30 years') || ' 00:00:00', date('now', 'localtime', '-10 days') || ' 00:00:00', 0, NULL);
INSERT INTO clientes VALUES (2, 'Luis', 'Martín Ruiz', '611223344',
    '1985-01-15 00:00:00', date('now', 'localtime', '-40 days') || ' 00:00:00', 35.5, date('now', 'localtime', '+10 days') || ' 00:00:00');
INSERT INTO clientes VALUES (3, 'Marta', 'Sanz Gil', '',
    date('now', 'localtime', '-25 years') || ' 00:00:00', NULL, 12, NULL);
INSERT INTO clientes VALUES (4, 'Pedro', 'Alonso Vega', '622334455',
    '1990-06-01 00:00:00', NULL, 0, date('now', 'localtime', '+45 days') || ' 00:00:00');

CREATE VIEW lista_telefonos AS SELECT codcliente AS codigo, nombre, apellidos, telefono1 AS telefono,
    codcliente AS codigocliente, ultimavisita AS UltimaVisita, NULL AS mensaje, '' AS estado, 'enviar' AS enviar,
    fechanacimiento, deuda, caducidadbono FROM clientes;

CREATE TABLE citastelefono (num_cita INTEGER PRIMARY KEY, rfecha DATETIME, hora DATETIME, cliente TEXT,
    telefono TEXT, motivo TEXT, empleado TEXT, enviarahora BLOB, enviar TEXT, enviado BOOLEAN, codCliente INTEGER);
INSERT INTO citastelefono VALUES (1, date('now', 'localtime') || ' 00:00:00', '1899-12-30 10:30:00', 'Ana',
    '600112233', 'Corte', 'Eva', NULL, 'A Enviar', 0, 1);
INSERT INTO citastelefono VALUES (2, date('now', 'localtime') || ' 00:00:00', '1899-12-30 12:00:00', 'Luis',
    '611223344', NULL, 'Eva', NULL, 'A Enviar', 0, 2);
INSERT INTO citastelefono VALUES (3, date('now', 'localtime', '+1 day') || ' 00:00:00', '1899-12-30 09:00:00', 'Pedro',
    '622334455', 'Tinte', 'Raúl', NULL, 'A Enviar', 0, 4);
-- enviarahora holds the picture of the send cell: a blank 1x1 PNG (Mono's grid cannot paint an empty one).
UPDATE citastelefono SET enviarahora = X'89504E470D0A1A0A0000000D49484452000000010000000108060000001F15C4890000000B49444154789C6360000200000500017A5EAB3F0000000049454E44AE426082';

-- Sent messages, one row per send; fecha is written in the program's short date format.
CREATE TABLE correos (idcorreo INTEGER, remitente TEXT, destinatario TEXT, asunto TEXT, mensaje TEXT,
    fecha TEXT, hora TEXT, estado INTEGER, cliente INTEGER, tipo TEXT, codigo INTEGER);
INSERT INTO correos VALUES (1, 'Centro Uno', '611223344', 'Envio mensaje', 'Le recordamos su cita',
    date('now', 'localtime', '-1 day'), '10:00', 2020, 2, 'Enviado', 2);
INSERT INTO correos VALUES (1, 'Centro Uno', '622334455', 'Envio mensaje', 'Le recordamos su cita',
    date('now', 'localtime', '-1 day'), '10:05', 2020, 4, 'Rechazado', 2);

-- The sent-messages statistics read the table named after this file.
CREATE VIEW Centro01 AS SELECT destinatario AS uc_destinatario, asunto AS uc_asunto, mensaje AS uc_mensaje,
    CDate(fecha) AS uc_fecha, tipo AS uc_estado FROM correos;
