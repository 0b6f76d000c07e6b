-- R8FG01.MDB: utenti regionali
-- Schema dello stand-in SQLite del file Access (vedi stubs/OleDb.vb); la build crea il file
-- accanto al programma se manca.
CREATE TABLE [UTENTI] (
    [Nome] TEXT COLLATE NOCASE,
    [Cognome] TEXT COLLATE NOCASE,
    [CODFISC] TEXT COLLATE NOCASE,
    [Qualifica] TEXT COLLATE NOCASE,
    [Data] TEXT COLLATE NOCASE,
    [Regione] TEXT COLLATE NOCASE,
    [Telefono] TEXT COLLATE NOCASE,
    [Email] TEXT COLLATE NOCASE,
    [Login] TEXT COLLATE NOCASE,
    [Pass] TEXT COLLATE NOCASE
);
