-- R8FG91.MDB: graduatoria lettera b)
-- Schema dello stand-in SQLite del file Access (vedi stubs/OleDb.vb); la build crea il file
-- accanto al programma se manca.
CREATE TABLE [GRADUATORIA] (
    [codrich] TEXT COLLATE NOCASE,
    [regin] TEXT COLLATE NOCASE,
    [provin] TEXT COLLATE NOCASE,
    [comin] TEXT COLLATE NOCASE,
    [intervento] TEXT COLLATE NOCASE,
    [denominato] TEXT COLLATE NOCASE,
    [contributo] DOUBLE,
    [cofinanziamento] DOUBLE,
    [importo] DOUBLE
);
