-- Schema of archivio.mdb. Text keys compare without case, as in Access; deleting or renaming a
-- category or a recipient carries to its Archivio records.
CREATE TABLE Categoria (
    Categoria VARCHAR(50) COLLATE NOCASE PRIMARY KEY
);
CREATE TABLE Destinatario (
    Destinatario VARCHAR(50) COLLATE NOCASE PRIMARY KEY
);
CREATE TABLE Archivio (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    Categoria VARCHAR(50) COLLATE NOCASE REFERENCES Categoria ON DELETE CASCADE ON UPDATE CASCADE,
    Destinatario VARCHAR(50) COLLATE NOCASE REFERENCES Destinatario ON DELETE CASCADE ON UPDATE CASCADE,
    Locazione VARCHAR(150),
    Oggetto TEXT
);
