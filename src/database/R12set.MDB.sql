-- R12set.MDB: l'amministratore regionale, che crea gli utenti della sua regione (LoginForm1)
-- Schema dello stand-in SQLite del file Access (vedi stubs/OleDb.vb); la build crea il file
-- accanto al programma se manca. Il login è il nome della regione.
CREATE TABLE [account] (
    [login] TEXT COLLATE NOCASE,
    [pass] TEXT COLLATE NOCASE
);
INSERT INTO [account] VALUES ('Calabria', 'regione');
