CREATE TABLE Datensatz1 (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    Bezeichnung TEXT,
    Beschreibung TEXT,
    P TEXT,
    Datum TEXT
);
