-- COMUNI.MDB: regioni, province e comuni per il luogo di nascita e la residenza (scheda_c)
-- Schema dello stand-in SQLite del file Access (vedi stubs/OleDb.vb); la build crea il file
-- accanto al programma se manca. Lo stesso piccolo insieme di CLASS.MDB.
CREATE TABLE [nome_regione] (
    [Regione] TEXT COLLATE NOCASE
);
CREATE TABLE [nome_province] (
    [Provincia] TEXT COLLATE NOCASE,
    [Regione] TEXT COLLATE NOCASE
);
CREATE TABLE [nome_comune] (
    [Provincia] TEXT COLLATE NOCASE,
    [Comune] TEXT COLLATE NOCASE
);
INSERT INTO [nome_regione] VALUES ('Calabria'), ('Campania');
INSERT INTO [nome_province] VALUES ('Cosenza', 'Calabria'), ('Catanzaro', 'Calabria'),
    ('Napoli', 'Campania'), ('Salerno', 'Campania');
INSERT INTO [nome_comune] VALUES ('Cosenza', 'Rende'), ('Cosenza', 'Acri'),
    ('Catanzaro', 'Lamezia Terme'), ('Catanzaro', 'Soverato'), ('Napoli', 'Pozzuoli'),
    ('Napoli', 'Ercolano'), ('Salerno', 'Eboli'), ('Salerno', 'Amalfi');
