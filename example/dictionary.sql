-- The example dictionary (rows of dbo.tdictionary); the SQL Server stand-in loads it into a new data file.
INSERT INTO tdictionary (german, english, lang1, lang2, range) VALUES ('Welle', 'Shaft', 'Arbre', 'Albero', 'Mechanik');
INSERT INTO tdictionary (german, english, lang1, lang2, range) VALUES ('Passfedernut', 'Keyway', 'Rainure de clavette', 'Cava per linguetta', 'Mechanik');
INSERT INTO tdictionary (german, english, lang1, lang2, range) VALUES ('Passfeder', 'Feather key', 'Clavette', 'Linguetta', 'Mechanik');
INSERT INTO tdictionary (german, english, lang1, lang2, range) VALUES ('geschliffen', 'ground', 'rectifié', 'rettificato', 'Oberfläche');
INSERT INTO tdictionary (german, english, lang1, lang2, range) VALUES ('gehärtet', 'hardened', 'trempé', 'temprato', 'Oberfläche');
INSERT INTO tdictionary (german, english, lang1, lang2, range) VALUES ('Position', 'Item', 'Repère', 'Posizione', 'Zeichnung');
INSERT INTO tdictionary (german, english, lang1, lang2, range) VALUES ('Benennung', 'Description', 'Désignation', 'Denominazione', 'Zeichnung');
INSERT INTO tdictionary (german, english, lang1, lang2, range) VALUES ('Tiefe', 'Depth', 'Profondeur', 'Profondità', 'Zeichnung');
INSERT INTO tdictionary (german, english, lang1, lang2, range) VALUES ('Gezeichnet', 'Drawn', 'Dessiné', 'Disegnato', 'Zeichnung');
INSERT INTO tdictionary (german, english, lang1, lang2, range) VALUES ('Maßstab', 'Scale', 'Échelle', 'Scala', 'Zeichnung');
INSERT INTO tdictionary (german, english, range) VALUES ('Schnitt', 'Section', 'Zeichnung');
