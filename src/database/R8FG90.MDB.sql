-- R8FG90.MDB: graduatoria lettera c)
-- Schema dello stand-in SQLite del file Access (vedi stubs/OleDb.vb); la build crea il file
-- accanto al programma se manca.
CREATE TABLE [GRADUATORIA] (
    [codrich] TEXT COLLATE NOCASE,
    [Cognome] TEXT COLLATE NOCASE,
    [Nome] TEXT COLLATE NOCASE,
    [comin] TEXT COLLATE NOCASE,
    [scelta] TEXT COLLATE NOCASE,
    [punteggioscelto] DOUBLE,
    [interventoscelto] DOUBLE
);
