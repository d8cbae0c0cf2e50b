-- TrucoTec's database: its schema and first rows. The build makes TrucoTec.mdb from it when missing.
CREATE TABLE Configuracion (Id INTEGER PRIMARY KEY, Valor INTEGER NOT NULL, Numero INTEGER NOT NULL, Skin INTEGER NOT NULL,
  SonidoPorDefecto BOOLEAN NOT NULL, [30Puntos] BOOLEAN NOT NULL, Multimedia BOOLEAN NOT NULL, Recuerdo BOOLEAN NOT NULL,
  ConFlor BOOLEAN NOT NULL, ActualizacionSoftware BOOLEAN NOT NULL, ActualizacionVersion BOOLEAN NOT NULL, FechaActualizacion DATETIME);
INSERT INTO Configuracion VALUES (1, 0, 0, 0, 1, 0, 1, 0, 1, 0, 0, NULL);
-- The two levels are ratios that are NaN (0 / 0) after a match without tantos; SQLite keeps a NaN
-- only as text, a real NaN becomes NULL.
CREATE TABLE Jugador (Jugador TEXT COLLATE NOCASE PRIMARY KEY, NivelCanto TEXT, NivelFaltaEnvido TEXT);
-- A new player starts with no recorded lies.
CREATE TRIGGER JugadorNuevo AFTER INSERT ON Jugador WHEN NEW.NivelCanto IS NULL
BEGIN UPDATE Jugador SET NivelCanto = 0, NivelFaltaEnvido = 0 WHERE Jugador = NEW.Jugador; END;
CREATE TABLE TantoJugador (Id INTEGER PRIMARY KEY, Jugador TEXT COLLATE NOCASE NOT NULL, Tipo TEXT COLLATE NOCASE,
  Numero INTEGER NOT NULL, MintioJugador BOOLEAN NOT NULL, GanoJugador BOOLEAN NOT NULL);
