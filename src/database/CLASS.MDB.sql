-- CLASS.MDB: regioni, province e comuni con la loro classificazione sismica
-- Schema dello stand-in SQLite del file Access (vedi stubs/OleDb.vb); la build crea il file
-- accanto al programma se manca. Un piccolo insieme di esempio: due regioni, due province
-- ciascuna, due comuni per provincia. Gli anni sono 0 dove non c'è declassificazione.
CREATE TABLE [nomeregione] (
    [Regione] TEXT COLLATE NOCASE
);
CREATE TABLE [nomeprovince] (
    [Provincia] TEXT COLLATE NOCASE,
    [Regione] TEXT COLLATE NOCASE
);
CREATE TABLE [CLASS] (
    [Provincia] TEXT COLLATE NOCASE,
    [Comune] TEXT COLLATE NOCASE,
    [Data di prima classificazione] INTEGER,
    [ag] DOUBLE,
    [Periodo di declassificazione] TEXT COLLATE NOCASE,
    [anno di declassificazione] INTEGER,
    [anno di riclassificazione] INTEGER
);
INSERT INTO [nomeregione] VALUES ('Calabria'), ('Campania');
INSERT INTO [nomeprovince] VALUES ('Cosenza', 'Calabria'), ('Catanzaro', 'Calabria'),
    ('Napoli', 'Campania'), ('Salerno', 'Campania');
INSERT INTO [CLASS] VALUES
    ('Cosenza', 'Rende', 1909, 0.275, '', 0, 0),
    ('Cosenza', 'Acri', 1935, 0.25, '', 0, 0),
    ('Catanzaro', 'Lamezia Terme', 1909, 0.275, '', 0, 0),
    ('Catanzaro', 'Soverato', 1935, 0.225, '', 0, 0),
    ('Napoli', 'Pozzuoli', 1981, 0.175, '', 0, 0),
    ('Napoli', 'Ercolano', 1981, 0.2, '', 0, 0),
    ('Salerno', 'Eboli', 1981, 0.175, '', 0, 0),
    ('Salerno', 'Amalfi', 1981, 0.15, '1998-2003', 1998, 2003);
