-- Archive of materials (ZenvozoIO.conn). Soils for the ground (norma 10456, cat ROC) come first, IDs 1.. in the
-- order FrmTerreno lists them (EN ISO 13370 table 7: λ and ρc); then common building materials (EN ISO 10456).
-- A layer given by its resistance has lambda 0, res its R at thickness spess.
CREATE TABLE materiali (ID INTEGER PRIMARY KEY, descr TEXT, norma TEXT, cat TEXT, spess DOUBLE, lambda DOUBLE, rho DOUBLE, c DOUBLE, res DOUBLE);
INSERT INTO materiali VALUES (1, 'Argilla o limo', '10456', 'ROC', 0, 1.5, 1500, 2000, 0);
INSERT INTO materiali VALUES (2, 'Sabbia o ghiaia', '10456', 'ROC', 0, 2.0, 2000, 1000, 0);
INSERT INTO materiali VALUES (3, 'Roccia omogenea', '10456', 'ROC', 0, 3.5, 2500, 800, 0);
INSERT INTO materiali VALUES (4, 'Intonaco di calce e cemento', '10456', 'INT', 0, 0.9, 1800, 1000, 0);
INSERT INTO materiali VALUES (5, 'Intonaco di gesso', '10456', 'INT', 0, 0.4, 1000, 1000, 0);
INSERT INTO materiali VALUES (6, 'Mattone pieno', '10456', 'MUR', 0, 0.72, 1800, 840, 0);
INSERT INTO materiali VALUES (7, 'Blocco in laterizio forato', '10456', 'MUR', 0, 0.25, 800, 840, 0);
INSERT INTO materiali VALUES (8, 'Calcestruzzo armato', '10456', 'CLS', 0, 2.3, 2300, 1000, 0);
INSERT INTO materiali VALUES (9, 'Polistirene espanso (EPS)', '10456', 'ISO', 0, 0.035, 20, 1450, 0);
INSERT INTO materiali VALUES (10, 'Lana minerale', '10456', 'ISO', 0, 0.04, 40, 1030, 0);
INSERT INTO materiali VALUES (11, 'Legno di conifera', '10456', 'LEG', 0, 0.13, 500, 1600, 0);
INSERT INTO materiali VALUES (12, 'Intercapedine d''aria (5 cm)', '10456', 'ARI', 0.05, 0, 1.2, 1000, 0.18);
