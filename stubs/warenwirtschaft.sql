-- Stand-in: MariaDB in place of the merchandise-management database, which cannot be had here.
-- Only the tables and columns that the program's SQL reads and writes, with a few sample rows.
-- Needs a server started with lower_case_table_names=1 (the program names both Adressen and adressen).
-- Load as root: mariadb < stubs/warenwirtschaft.sql (it drops and recreates the database).
DROP DATABASE IF EXISTS warenwirtschaft;
CREATE DATABASE warenwirtschaft CHARACTER SET utf8mb4;
CREATE USER IF NOT EXISTS 'mobil'@'localhost' IDENTIFIED BY 'mobil';
CREATE USER IF NOT EXISTS 'mobil'@'%' IDENTIFIED BY 'mobil';
GRANT ALL ON warenwirtschaft.* TO 'mobil'@'localhost';
GRANT ALL ON warenwirtschaft.* TO 'mobil'@'%';
USE warenwirtschaft;

CREATE TABLE Mitarbeiter (Mitarbeiter INT PRIMARY KEY, Anmeldename VARCHAR(50), Passwort VARCHAR(50), Mandant INT, Art INT);

CREATE TABLE Adressen (Adresse INT PRIMARY KEY, Nummer VARCHAR(20), Mandant INT, firma1 VARCHAR(80), vorname VARCHAR(50), name VARCHAR(50),
  strasse VARCHAR(80), plz VARCHAR(10), ort VARCHAR(50), telefon VARCHAR(30), telefax VARCHAR(30), `e-mail` VARCHAR(80), internet VARCHAR(80),
  suchbegriff VARCHAR(50), Steuer INT, Vertreter INT, Waehrung INT, VK INT);

CREATE TABLE Artikel (Artikel INT PRIMARY KEY, Artikelnummer VARCHAR(20), Bezeichnung VARCHAR(80), Mandant INT,
  EK DECIMAL(12,2), VK1 DECIMAL(12,2), VK2 DECIMAL(12,2), Preiseinheit INT, Lagerort1 INT);

CREATE TABLE Zahlart (Zahlungsart INT PRIMARY KEY, Art VARCHAR(50));
CREATE TABLE Lieferart (ID INT PRIMARY KEY, Bezeichnung VARCHAR(50));
CREATE TABLE Bestellart (Bestellart INT PRIMARY KEY, Art VARCHAR(50));
CREATE TABLE Auftrag_Art (Art INT PRIMARY KEY, L_Bestellung BOOLEAN, L_Wareneingang BOOLEAN);
CREATE TABLE Rabatt (Artikel INT, Menge DECIMAL(12,2), Adresse INT, Art INT, Preis DECIMAL(12,2), Rabatt DECIMAL(12,2));
CREATE TABLE AdrArtVer (Adresse INT, Art INT);

-- Bestelldatum, Update and Vorgangszeit hold the text of DateTime.Now.ToString and are looked up by it
CREATE TABLE Auftrag (Auftrag INT AUTO_INCREMENT PRIMARY KEY, Abgeschlossen INT, Adresse1 INT, Adressegebucht INT, Art INT, Bestellart INT,
  Bestelldatum VARCHAR(40), Eilzuschlag DECIMAL(12,2), Fibu_Forderung INT, Fibu_Verbindlichkeit INT, Fortgefuehrt INT, Gedruckt INT,
  GutVerrechnet INT, Lagergebucht INT, Lieferart VARCHAR(50), Mandant INT, Mitarbeiter INT, NichtMahnen INT, Porto DECIMAL(12,2),
  Skonto1 DECIMAL(12,2), Skonto2 DECIMAL(12,2), Steuer INT, Storniert INT, `Update` VARCHAR(40), Verbucht INT, Verpackung DECIMAL(12,2),
  Vertreter INT, Vorgangsdatum DATE, Vorgangszeit VARCHAR(40), Währung INT, Zahlungsart INT, ZBericht INT, GRabatt DECIMAL(12,2));

CREATE TABLE Positionen (Adresse INT, Anzahl DECIMAL(12,2), Art INT, Artikel INT, Auftrag INT, Gedruck INT, Lager INT, Preis DECIMAL(12,2),
  Preiseinheit INT, Pos INT, `Update` VARCHAR(40), Zusatztext1 VARCHAR(255), Rabatt DECIMAL(12,2));

INSERT INTO Mitarbeiter VALUES (1, 'mueller', 'geheim', 1, 100), (2, 'schmidt', 'passwort', 1, 100);

INSERT INTO Adressen VALUES
  (1, '10001', 1, 'Bäckerei Korn', 'Anna', 'Korn', 'Hauptstraße 1', '10115', 'Berlin', '030 123456', '030 123457', 'info@korn.example', 'korn.example', 'KORN', 1, 1, 1, 1),
  (2, '10002', 1, 'Getränke Hahn', 'Peter', 'Hahn', 'Marktplatz 5', '80331', 'München', '089 987654', NULL, NULL, NULL, 'HAHN', 1, 1, 1, 2);

INSERT INTO Artikel VALUES
  (1, '4711', 'Apfelsaft 1 l', 1, 0.80, 1.50, 1.30, 1, 3),
  (2, '4712', 'Apfelsaft 0,5 l', 1, 0.50, 0.95, 0.85, 1, 3),
  (3, '5001', 'Brot 500 g', 1, 1.20, 2.40, 2.20, 1, 1),
  (4, '5002', 'Brötchen', 1, 0.15, 0.35, 0.30, 1, 1),
  (5, '6001', 'Mineralwasser 1 l', 1, 0.30, 0.60, 0.55, 1, 2);

-- special price for customer 1 (Adresse 1) on Apfelsaft 1 l
INSERT INTO Rabatt VALUES (1, 0, 1, NULL, 1.20, 0);

INSERT INTO Zahlart VALUES (1, 'Bar'), (2, 'Rechnung'), (3, 'Lastschrift');
INSERT INTO Lieferart VALUES (1, 'Abholung'), (2, 'Lieferung'), (3, 'Post');
INSERT INTO Bestellart VALUES (1, 'Telefon'), (2, 'Vertreter'), (3, 'Fax');
-- Art 1 sells (VK prices), Art 2 buys (EK prices)
INSERT INTO Auftrag_Art VALUES (1, 0, 0), (2, 1, 0);
