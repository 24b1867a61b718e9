-- Start file: the folder (beside the program) and file of the main database.
CREATE TABLE Datos (Discoccee TEXT, Proccee TEXT);
INSERT INTO Datos VALUES ('Datos', 'Centro01.mdb');
