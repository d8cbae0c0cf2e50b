-- RenraNex's database: its schema and first rows. The build makes RenraNex.mdb from it when missing.
CREATE TABLE Configuracion (Id INTEGER PRIMARY KEY, Multimedia BOOLEAN NOT NULL, Skin INTEGER NOT NULL, ArchivoImagen TEXT NOT NULL);
INSERT INTO Configuracion VALUES (1, 1, 1, '');
CREATE TABLE Jugador (Jugador TEXT COLLATE NOCASE PRIMARY KEY);
CREATE TABLE Puntajes (idNumeric INTEGER PRIMARY KEY, Nombre TEXT COLLATE NOCASE NOT NULL, Puntaje INTEGER NOT NULL, Credito SINGLE NOT NULL, CreditoInicial INTEGER NOT NULL, Jugadas SINGLE NOT NULL);
