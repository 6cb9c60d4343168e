-- Schema of db2.mdb: the installation number that Form3 stores on the first start.
CREATE TABLE Tabella1 (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    rest VARCHAR(50)
);
