-- The sample database keuzepakket: pupils (leerlingen) and the subjects of each profile (profielen).
CREATE TABLE profielen (profiel TEXT PRIMARY KEY, vak1 TEXT, vak2 TEXT, vak3 TEXT);
INSERT INTO profielen VALUES ('CM', 'wiskunde', 'geschiedenis', 'tekenen');
INSERT INTO profielen VALUES ('EM', 'wiskunde', 'economie', 'aardrijkskunde');
INSERT INTO profielen VALUES ('NG', 'wiskunde', 'scheikunde', 'biologie');
INSERT INTO profielen VALUES ('NT', 'wiskunde', 'scheikunde', 'natuurkunde');
CREATE TABLE leerlingen (id INTEGER PRIMARY KEY, naam TEXT, profiel TEXT REFERENCES profielen (profiel));
INSERT INTO leerlingen VALUES (1, 'Anouk', 'CM');
INSERT INTO leerlingen VALUES (2, 'Bram', 'EM');
INSERT INTO leerlingen VALUES (3, 'Daan', 'NG');
INSERT INTO leerlingen VALUES (4, 'Emma', 'NT');
INSERT INTO leerlingen VALUES (5, 'Lotte', 'EM');
INSERT INTO leerlingen VALUES (6, 'Sem', 'NT');
