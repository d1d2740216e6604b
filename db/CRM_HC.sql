-- Database CRM_HC (the CRM's own tables) for the SQL Server stand-in: SQLite tables named as the
-- CRM's code names them, and one seed row each (plus a child ticket). Text compares
-- case-insensitively, as on SQL Server. DATETIME values are text 'yyyy-MM-dd HH:mm:ss.fff'.
-- Representatives are stored by their login (KHKVertreter.User_KuerzelCRM); addresses by Matchcode
-- where the page offers matchcodes (Berichte, Aufgaben, Wettbewerb), else by Name1.

CREATE TABLE CRM_Berichte (
  Lfd_Nr INTEGER PRIMARY KEY AUTOINCREMENT,
  Vertreter NVARCHAR(50) COLLATE NOCASE,
  Adresse_Matchcode NVARCHAR(80) COLLATE NOCASE,
  Status NVARCHAR(30) COLLATE NOCASE,
  Datum DATETIME,
  Betreff NVARCHAR(200) COLLATE NOCASE,
  Beschreibung NVARCHAR(4000) COLLATE NOCASE
);

CREATE TABLE CRM_Aufgaben (
  Nr INTEGER PRIMARY KEY AUTOINCREMENT,
  Erstellt_von NVARCHAR(50) COLLATE NOCASE,
  Zugewiesen_an NVARCHAR(50) COLLATE NOCASE,
  Adresse NVARCHAR(80) COLLATE NOCASE,
  Betreff NVARCHAR(200) COLLATE NOCASE,
  Status NVARCHAR(30) COLLATE NOCASE,
  Faellig DATETIME
);

CREATE TABLE CRM_Tickets (
  Nr INTEGER PRIMARY KEY AUTOINCREMENT,
  ParentNr INT,
  Erstellt_von NVARCHAR(50) COLLATE NOCASE,
  Zugewiesen_an NVARCHAR(50) COLLATE NOCASE,
  Status NVARCHAR(30) COLLATE NOCASE,
  Betreff NVARCHAR(200) COLLATE NOCASE,
  Beginn DATETIME,
  Faellig DATETIME,
  Prioritaet NVARCHAR(20) COLLATE NOCASE,
  Kunde NVARCHAR(80) COLLATE NOCASE,
  Beschreibung NVARCHAR(4000) COLLATE NOCASE
);

CREATE TABLE CRM_Wettbewerb (
  Nr INTEGER PRIMARY KEY AUTOINCREMENT,
  Wettbewerber NVARCHAR(80) COLLATE NOCASE,
  Produkt NVARCHAR(80) COLLATE NOCASE,
  Preis DECIMAL(18,2),
  Menge DECIMAL(18,3),
  Datum DATETIME,
  Bemerkung NVARCHAR(4000) COLLATE NOCASE,
  Kunde NVARCHAR(80) COLLATE NOCASE
);

CREATE TABLE CRM_Angebotspositionen (
  Nr INTEGER PRIMARY KEY AUTOINCREMENT,
  Adresse NVARCHAR(80) COLLATE NOCASE,
  Menge DECIMAL(18,3),
  Einheit NVARCHAR(10) COLLATE NOCASE,
  Preis DECIMAL(18,2),
  Artikel NVARCHAR(50) COLLATE NOCASE
);

CREATE TABLE CRM_Dokumente (
  Nr INTEGER PRIMARY KEY AUTOINCREMENT,
  Adresse NVARCHAR(80) COLLATE NOCASE,
  Titel NVARCHAR(200) COLLATE NOCASE,
  Datei NVARCHAR(260) COLLATE NOCASE,
  Datum DATETIME
);

CREATE TABLE CRM_Kommunikation (
  Nr INTEGER PRIMARY KEY AUTOINCREMENT,
  Adresse NVARCHAR(80) COLLATE NOCASE,
  Art NVARCHAR(30) COLLATE NOCASE,
  Datum DATETIME,
  Betreff NVARCHAR(200) COLLATE NOCASE,
  Vertreter NVARCHAR(50) COLLATE NOCASE
);

INSERT INTO CRM_Berichte VALUES
  (1, 'hm', 'Alpha GmbH, Essen', 'Entwurf', '2025-03-10 00:00:00.000', 'Besuch bei Alpha', 'Neue Schrauben vorgestellt.');

INSERT INTO CRM_Aufgaben VALUES
  (1, 'hm', 'as', 'Beta AG, Köln', 'Angebot nachfassen', 'nicht begonnen', '2025-04-01 00:00:00.000');

INSERT INTO CRM_Tickets VALUES
  (1, NULL, 'hm', 'as', 'in Bearbeitung', 'Reklamation Lieferung', '2025-03-01 09:00:00.000', '2025-03-15 00:00:00.000', 'hoch', 'Alpha GmbH', 'Falsche Menge geliefert.'),
  (2, 1, 'as', 'hm', 'nicht begonnen', 'Gutschrift erstellen', '2025-03-02 10:30:00.000', '2025-03-20 00:00:00.000', 'normal', 'Alpha GmbH', 'Gutschrift für die Mehrmenge.');

INSERT INTO CRM_Wettbewerb VALUES
  (1, 'Omega GmbH', 'Schraube M6x20', 4.5, 100, '2025-02-20 00:00:00.000', 'Günstiger bei Abnahme ab 1000 Stück.', 'Gamma KG, Bonn');

INSERT INTO CRM_Angebotspositionen VALUES
  (1, 'Alpha GmbH', 100, 'Stk', 5, 'Schraube M6');

INSERT INTO CRM_Dokumente VALUES
  (1, 'Alpha GmbH', 'Rahmenvertrag 2025', 'rahmenvertrag_2025.pdf', '2025-01-15 00:00:00.000');

INSERT INTO CRM_Kommunikation VALUES
  (1, 'Beta AG', 'Telefon', '2025-03-05 14:00:00.000', 'Rückruf wegen Preisanfrage', 'as');
