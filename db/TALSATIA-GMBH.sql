-- Database TALSATIA-GMBH (the ERP's company database) for the SQL Server stand-in: SQLite tables
-- named as the CRM's code names them, and the seed rows. Text compares case-insensitively, as on
-- SQL Server. DATETIME values are text 'yyyy-MM-dd HH:mm:ss.fff'.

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

CREATE TABLE KHKArtikel (
  Artikelnummer NVARCHAR(20) COLLATE NOCASE NOT NULL PRIMARY KEY,
  Matchcode NVARCHAR(50) COLLATE NOCASE,
  Bezeichnung1 NVARCHAR(50) COLLATE NOCASE,
  Bezeichnung2 NVARCHAR(50) COLLATE NOCASE,
  Basismengeneinheit NVARCHAR(10) COLLATE NOCASE,
  Artikelgruppe NVARCHAR(10) COLLATE NOCASE
);

CREATE TABLE KHKLagerplatzbestaende (
  Artikelnummer NVARCHAR(20) COLLATE NOCASE NOT NULL,
  Lagerplatz NVARCHAR(20) COLLATE NOCASE NOT NULL,
  Bestand DECIMAL(18,3),
  PRIMARY KEY (Artikelnummer, Lagerplatz)
);

CREATE TABLE KHKTan (
  Tabelle NVARCHAR(50) COLLATE NOCASE NOT NULL PRIMARY KEY,
  Tan INT
);

-- Sales by period (yyyymm), article, variant (AuspraegungID, 0 = none) and customer.
-- Vertreter is the representative's KHKVertreter.Matchcode, Kunde_Matchcode the customer's Matchcode.
CREATE TABLE hc_abf_umsatz (
  Periode INT,
  Artikel NVARCHAR(20) COLLATE NOCASE,
  AuspraegungID INT,
  Kunde NVARCHAR(20) COLLATE NOCASE,
  Artikelgruppe NVARCHAR(10) COLLATE NOCASE,
  Menge DECIMAL(18,3),
  Umsatz DECIMAL(18,2),
  Bezeichnung1 NVARCHAR(50) COLLATE NOCASE,
  Bezeichnung2 NVARCHAR(50) COLLATE NOCASE,
  Matchcode NVARCHAR(50) COLLATE NOCASE,
  Auspraegung1 NVARCHAR(50) COLLATE NOCASE,
  Auspraegung2 NVARCHAR(50) COLLATE NOCASE,
  Kunde_Matchcode NVARCHAR(80) COLLATE NOCASE,
  Vertreter NVARCHAR(50) COLLATE NOCASE,
  Bezeichnung NVARCHAR(100) COLLATE NOCASE,
  Basismengeneinheit NVARCHAR(10) COLLATE NOCASE
);

-- Result of CRM_Umsatzauswertung: one row per article, variant and customer.
CREATE TABLE hc_tb_umsatzauswertung_temp (
  Artikel NVARCHAR(20) COLLATE NOCASE NOT NULL,
  AuspraegungID INT NOT NULL,
  Kunde NVARCHAR(20) COLLATE NOCASE NOT NULL,
  Artikelgruppe NVARCHAR(10) COLLATE NOCASE,
  Menge DECIMAL(18,3),
  Umsatz DECIMAL(18,2),
  Bezeichnung1 NVARCHAR(50) COLLATE NOCASE,
  Bezeichnung2 NVARCHAR(50) COLLATE NOCASE,
  Matchcode NVARCHAR(50) COLLATE NOCASE,
  Auspraegung1 NVARCHAR(50) COLLATE NOCASE,
  Auspraegung2 NVARCHAR(50) COLLATE NOCASE,
  Kunde_Matchcode NVARCHAR(80) COLLATE NOCASE,
  Vertreter NVARCHAR(50) COLLATE NOCASE,
  Bezeichnung NVARCHAR(100) COLLATE NOCASE,
  Basismengeneinheit NVARCHAR(10) COLLATE NOCASE,
  Menge_vgl DECIMAL(18,3),
  Menge_vgl_proz DECIMAL(18,2),
  Umsatz_vgl DECIMAL(18,2),
  Umsatz_vgl_proz DECIMAL(18,2),
  PRIMARY KEY (Artikel, AuspraegungID, Kunde)
);

INSERT INTO KHKAdressen VALUES
  (10001, 1, 'KD', 'KUNDE', 'Alpha GmbH, Essen', 'Firma', 'Alpha GmbH', 'Einkauf', '', 'Hauptstraße 1', 'DE', '45127', 'Essen', '0201 111111', '0201 111112', 'info@alpha.example', 'www.alpha.example', 'Stammkunde seit 2019'),
  (10002, 1, 'KD', 'KUNDE', 'Beta AG, Köln', 'Firma', 'Beta AG', '', '', 'Domplatz 2', 'DE', '50667', 'Köln', '0221 222222', '0221 222223', 'info@beta.example', 'www.beta.example', ''),
  (10003, 1, 'KD', 'KUNDE', 'Gamma KG, Bonn', 'Firma', 'Gamma KG', '', 'Tor 3', 'Rheinweg 3', 'DE', '53111', 'Bonn', '0228 333333', '0228 333334', 'info@gamma.example', 'www.gamma.example', ''),
  (10004, 1, 'LF', 'LIEF', 'Delta, Dortmund', 'Firma', 'Delta', '', '', 'Hafenstraße 4', 'DE', '44135', 'Dortmund', '0231 444444', '0231 444445', 'info@delta.example', 'www.delta.example', 'Lieferant');

INSERT INTO KHKVertreter VALUES
  ('V01', 'Müller, Hans', 'hm', 'geheim1'),
  ('V02', 'Schmidt, Anna', 'as', 'geheim2');

INSERT INTO KHKArtikel VALUES
  ('A100', 'Schraube M6', 'Schraube M6x20', 'Sechskant', 'Stk', 'BEF'),
  ('A200', 'Mutter M6', 'Mutter M6', 'Sechskant', 'Stk', 'BEF'),
  ('A300', 'Winkel 90', 'Winkel 90 Grad', 'Stahl', 'Stk', 'BES');

INSERT INTO KHKLagerplatzbestaende VALUES
  ('A100', 'L01', 120),
  ('A100', 'L02', 30),
  ('A200', 'L01', 500),
  ('A300', 'L03', 12);

INSERT INTO KHKTan VALUES ('KHKAdressen', 10100);

-- A100/1/D10001 and A200/0/D10002 come twice in 202501-202502; A300/0/D10003 and A100/2/D10003 only in 2026.
INSERT INTO hc_abf_umsatz VALUES
  (202501, 'A100', 1, 'D10001', 'BEF', 10, 50, 'Schraube M6x20', 'Sechskant', 'Schraube M6', 'verzinkt', '', 'Alpha GmbH, Essen', 'Müller, Hans', 'Schraube M6x20 verzinkt', 'Stk'),
  (202502, 'A100', 1, 'D10001', 'BEF', 5, 25, 'Schraube M6x20', 'Sechskant', 'Schraube M6', 'verzinkt', '', 'Alpha GmbH, Essen', 'Müller, Hans', 'Schraube M6x20 verzinkt', 'Stk'),
  (202501, 'A200', 0, 'D10002', 'BEF', 20, 40, 'Mutter M6', 'Sechskant', 'Mutter M6', '', '', 'Beta AG, Köln', 'Schmidt, Anna', 'Mutter M6', 'Stk'),
  (202502, 'A200', 0, 'D10002', 'BEF', 4, 8, 'Mutter M6', 'Sechskant', 'Mutter M6', '', '', 'Beta AG, Köln', 'Schmidt, Anna', 'Mutter M6', 'Stk'),
  (202601, 'A100', 1, 'D10001', 'BEF', 8, 44, 'Schraube M6x20', 'Sechskant', 'Schraube M6', 'verzinkt', '', 'Alpha GmbH, Essen', 'Müller, Hans', 'Schraube M6x20 verzinkt', 'Stk'),
  (202602, 'A100', 2, 'D10003', 'BEF', 3, 18, 'Schraube M6x20', 'Sechskant', 'Schraube M6', 'Edelstahl', '', 'Gamma KG, Bonn', 'Müller, Hans', 'Schraube M6x20 Edelstahl', 'Stk'),
  (202601, 'A300', 0, 'D10003', 'BES', 2, 30, 'Winkel 90 Grad', 'Stahl', 'Winkel 90', '', '', 'Gamma KG, Bonn', 'Schmidt, Anna', 'Winkel 90 Grad', 'Stk'),
  (202602, 'A200', 0, 'D10002', 'BEF', 30, 66, 'Mutter M6', 'Sechskant', 'Mutter M6', '', '', 'Beta AG, Köln', 'Schmidt, Anna', 'Mutter M6', 'Stk');
