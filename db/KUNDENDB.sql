-- Database KUNDENDB (customer database) for the SQL Server stand-in: KHKAdressen and KHKVertreter as
-- in TALSATIA-GMBH, with the same seed rows. Text compares case-insensitively, as on SQL Server.

CREATE TABLE KHKAdressen (
  Adresse INT NOT NULL,
  Mandant SMALLINT NOT NULL,
  Kategorie NVARCHAR(10) COLLATE NOCASE,
  Gruppe NVARCHAR(10) COLLATE NOCASE,
  Matchcode NVARCHAR(80) COLLATE NOCASE,
  Anrede NVARCHAR(20) COLLATE NOCASE,
  Name1 NVARCHAR(50) COLLATE NOCASE,
  Name2 NVARCHAR(50) COLLATE NOCASE,
  LieferZusatz NVARCHAR(50) COLLATE NOCASE,
  LieferStrasse NVARCHAR(50) COLLATE NOCASE,
  LieferLand NVARCHAR(10) COLLATE NOCASE,
  LieferPLZ NVARCHAR(10) COLLATE NOCASE,
  LieferOrt NVARCHAR(50) COLLATE NOCASE,
  Telefon NVARCHAR(30) COLLATE NOCASE,
  Telefax NVARCHAR(30) COLLATE NOCASE,
  EMail NVARCHAR(80) COLLATE NOCASE,
  Homepage NVARCHAR(80) COLLATE NOCASE,
  Memo NVARCHAR(4000) COLLATE NOCASE,
  PRIMARY KEY (Adresse, Mandant)
);

CREATE TABLE KHKVertreter (
  Vertreter NVARCHAR(10) COLLATE NOCASE NOT NULL PRIMARY KEY,
  Matchcode NVARCHAR(50) COLLATE NOCASE,
  User_KuerzelCRM NVARCHAR(10) COLLATE NOCASE,
  User_KennwortCRM NVARCHAR(50) COLLATE NOCASE
);

INSERT INTO KHKAdressen VALUES
  (10001, 1, 'KD', 'KUNDE', 'Alpha GmbH, Essen', 'Firma', 'Alpha GmbH', 'Einkauf', '', 'Hauptstraße 1', 'DE', '45127', 'Essen', '0201 111111', '0201 111112', 'info@alpha.example', 'www.alpha.example', 'Stammkunde seit 2019'),
  (10002, 1, 'KD', 'KUNDE', 'Beta AG, Köln', 'Firma', 'Beta AG', '', '', 'Domplatz 2', 'DE', '50667', 'Köln', '0221 222222', '0221 222223', 'info@beta.example', 'www.beta.example', ''),
  (10003, 1, 'KD', 'KUNDE', 'Gamma KG, Bonn', 'Firma', 'Gamma KG', '', 'Tor 3', 'Rheinweg 3', 'DE', '53111', 'Bonn', '0228 333333', '0228 333334', 'info@gamma.example', 'www.gamma.example', ''),
  (10004, 1, 'LF', 'LIEF', 'Delta, Dortmund', 'Firma', 'Delta', '', '', 'Hafenstraße 4', 'DE', '44135', 'Dortmund', '0231 444444', '0231 444445', 'info@delta.example', 'www.delta.example', 'Lieferant');

INSERT INTO KHKVertreter VALUES
  ('V01', 'Müller, Hans', 'hm', 'geheim1'),
  ('V02', 'Schmidt, Anna', 'as', 'geheim2');

