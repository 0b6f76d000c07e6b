-- R13set.MDB: l'amministratore comunale, che crea gli utenti del suo comune (LoginForm1)
-- Schema dello stand-in SQLite del file Access (vedi stubs/OleDb.vb); la build crea il file
-- accanto al programma se manca. Il login è il nome del comune.
CREATE TABLE [account] (
    [login] TEXT COLLATE NOCASE,
    [pass] TEXT COLLATE NOCASE,
    [regione] TEXT COLLATE NOCASE,
    [provincia] TEXT COLLATE NOCASE
);
INSERT INTO [account] VALUES ('Rende', 'comune', 'Calabria', 'Cosenza');
