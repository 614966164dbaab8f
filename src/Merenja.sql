-- Merenja.accdb as a SQLite file, for the OleDb stand-in (stubs/OleDb):
--   sqlite3 Merenja.accdb < src/Merenja.sql   (next to Braroza.exe: |DataDirectory| is the program's folder)
-- Access types as Mono.Data.Sqlite reads them back: INT Long Integer, SMALLINT Integer, TINYINT Byte,
-- REAL Single, BIT Yes/No, DATETIME Date/Time, VARCHAR/MEMO text.
-- A Yes/No field holds no Null: NOT NULL ON CONFLICT REPLACE stores the default (No) instead, as Access does.
-- No scale rows and no serial numbers: a scale is added in the scale settings window.

CREATE TABLE tblMerenje (
  Godina INT NOT NULL, ID INT NOT NULL, Komitent INT, Prevoznik INT, Roba INT, PoznataTara REAL,
  Parametar1 VARCHAR(100), Parametar2 VARCHAR(100), Parametar3 VARCHAR(100), Parametar4 VARCHAR(100),
  Zakljuceno BIT NOT NULL ON CONFLICT REPLACE DEFAULT 0, UpisanoRucno BIT NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  Stornirano BIT NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  PRIMARY KEY (Godina, ID));

CREATE TABLE tblDetaljiMerenja (
  GodinaFK INT NOT NULL, IDFk INT NOT NULL, RBrMerenja TINYINT NOT NULL, DatumIVreme DATETIME, VrstaMerenja INT,
  TipMerenja TINYINT, Vozac VARCHAR(60), LkBroj VARCHAR(20), RegistarskaOznaka VARCHAR(20), Izmereno REAL,
  Ambalaza REAL, Vaga TINYINT, Napomena VARCHAR(255), Operater TINYINT, Neto REAL,
  PRIMARY KEY (GodinaFK, IDFk, RBrMerenja));

-- The Access relationship tblMerenje - tblDetaljiMerenja deletes a weighing's steps with it (cascade delete).
CREATE TRIGGER trgMerenjeBrisanje AFTER DELETE ON tblMerenje BEGIN
  DELETE FROM tblDetaljiMerenja WHERE GodinaFK = old.Godina AND IDFk = old.ID;
END;

CREATE TABLE tblMerenjeArhiva (
  Godina INT NOT NULL, ID INT NOT NULL, Komitent INT, Prevoznik INT, Roba INT, PoznataTara REAL,
  Parametar1 VARCHAR(100), Parametar2 VARCHAR(100), Parametar3 VARCHAR(100), Parametar4 VARCHAR(100),
  Zakljuceno BIT NOT NULL ON CONFLICT REPLACE DEFAULT 0, UpisanoRucno BIT NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  Stornirano BIT NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  PRIMARY KEY (Godina, ID));

CREATE TABLE tblDetaljiMerenjaArhiva (
  GodinaFK INT NOT NULL, IDFk INT NOT NULL, RBrMerenja TINYINT NOT NULL, DatumIVreme DATETIME, VrstaMerenja INT,
  TipMerenja TINYINT, Vozac VARCHAR(60), LkBroj VARCHAR(20), RegistarskaOznaka VARCHAR(20), Izmereno REAL,
  Ambalaza REAL, Vaga TINYINT, Napomena VARCHAR(255), Operater TINYINT, Neto REAL,
  PRIMARY KEY (GodinaFK, IDFk, RBrMerenja));

CREATE TABLE tblKomitenti (
  ID INT PRIMARY KEY, Naziv VARCHAR(100), Grad VARCHAR(20), Adresa VARCHAR(50), Telefon VARCHAR(50), PIB VARCHAR(20),
  Aktivan BIT NOT NULL ON CONFLICT REPLACE DEFAULT 0);

CREATE TABLE tblPrevoznici (
  ID INT PRIMARY KEY, Naziv VARCHAR(100), Grad VARCHAR(100), Adresa VARCHAR(100), Telefon VARCHAR(100),
  Aktivan BIT NOT NULL ON CONFLICT REPLACE DEFAULT 0);

CREATE TABLE tblRobe (
  ID INT PRIMARY KEY, Naziv VARCHAR(100), JedinicaMere VARCHAR(5), PoreskaStopa TINYINT,
  Aktivna BIT NOT NULL ON CONFLICT REPLACE DEFAULT 0);

CREATE TABLE tblPoreskeStope (
  Sifra INT PRIMARY KEY, Oznaka VARCHAR(5), Naziv VARCHAR(50), Procenat REAL,
  Aktivna BIT NOT NULL ON CONFLICT REPLACE DEFAULT 0);

CREATE TABLE tblVozaci (ID SMALLINT PRIMARY KEY, PrezimeIIme VARCHAR(100), LKBroj VARCHAR(100), BrojVozila VARCHAR(20));

CREATE TABLE tblVozila (ID INT PRIMARY KEY, RegistarskaOznaka VARCHAR(20), Tezina REAL);

CREATE TABLE tblPravaPristupa (ID INT PRIMARY KEY, Opis VARCHAR(50));

CREATE TABLE tblOperateri (
  ID INT PRIMARY KEY, ImeIPrezime VARCHAR(100), NivoPristupa TINYINT, BrojLK VARCHAR(20), Lozinka VARCHAR(20),
  Aktivan BIT NOT NULL ON CONFLICT REPLACE DEFAULT 0);

CREATE TABLE tblLokacije (ID INT PRIMARY KEY, Opis VARCHAR(100));

CREATE TABLE tblVageModeli (IDModela TINYINT PRIMARY KEY, Opis VARCHAR(50));

CREATE TABLE tblDisplejiModeli (IDModela TINYINT PRIMARY KEY, Opis VARCHAR(50));

CREATE TABLE tblParnost (ID TINYINT PRIMARY KEY, Parnost VARCHAR(20));

CREATE TABLE tblBrojStopBitova (ID INT PRIMARY KEY, BrojBitova VARCHAR(5));

CREATE TABLE tblVage (
  Sifra INT PRIMARY KEY, Naziv VARCHAR(100), Model TINYINT, Port VARCHAR(255), Brzina INT, Parnost INT, BrojBitova INT,
  BrojStopBitova INT, AdresaVage TINYINT, Uzorkovanje INT, SerijskiBroj VARCHAR(30), MerniOpsegOd INT, MerniOpsegDo INT,
  Lokacija INT, EksterniDisplej TINYINT, UpotrebaDispleja BIT NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  Aktivna BIT NOT NULL ON CONFLICT REPLACE DEFAULT 0, Pretovar BIT NOT NULL ON CONFLICT REPLACE DEFAULT 0);

CREATE TABLE tblDispleji (
  Sifra INT PRIMARY KEY, Naziv VARCHAR(100), Model TINYINT, Port VARCHAR(255), Brzina INT, Parnost INT, BrojBitova TINYINT,
  BrojStopBitova INT);

CREATE TABLE tblMaticniPodaci (
  ID INT PRIMARY KEY, Naziv VARCHAR(100), Grad VARCHAR(20), Adresa VARCHAR(50), Telefon VARCHAR(50), Logo VARCHAR(255));

CREATE TABLE tblTipMerenja (ID TINYINT PRIMARY KEY, Opis VARCHAR(50), LokalizacijaID INT);

CREATE TABLE tblVrsteMerenja (ID TINYINT PRIMARY KEY, Opis VARCHAR(50), LokalizacijaID INT);

CREATE TABLE tblJezik (ID INT PRIMARY KEY, Naziv VARCHAR(50));

CREATE TABLE tblJezikDetalji (
  IDKontrole INT NOT NULL, JezikFK INT NOT NULL, NazivKontrole VARCHAR(100), Fraza VARCHAR(255),
  PRIMARY KEY (IDKontrole, JezikFK));

CREATE TABLE tblLog (
  ID INTEGER PRIMARY KEY AUTOINCREMENT, DatumIVreme DATETIME, Tip VARCHAR(255), Poruka MEMO, StackTrace MEMO, Mesto VARCHAR(255));

-- Rows the code takes as given.
INSERT INTO tblVrsteMerenja (ID, Opis) VALUES (1, 'Osnovno merenje'), (2, 'Prvo merenje'), (3, 'Drugo merenje'),
  (4, 'Merenje sa poznatom tarom');
INSERT INTO tblTipMerenja (ID, Opis) VALUES (1, 'Ulaz'), (2, 'Izlaz');
INSERT INTO tblPravaPristupa (ID, Opis) VALUES (1, 'Serviser'), (2, 'Šef'), (3, 'Vagar');
INSERT INTO tblOperateri (ID, ImeIPrezime, NivoPristupa, BrojLK, Lozinka, Aktivan) VALUES
  (1, 'Serviser', 1, '', 'servis', 1), (2, 'Šef vage', 2, '', 'sef', 1), (3, 'Vagar', 3, '', 'vagar', 1);
INSERT INTO tblVageModeli (IDModela, Opis) VALUES (1, 'DFWL'), (2, 'EV909'), (3, 'EV908L');
INSERT INTO tblDisplejiModeli (IDModela, Opis) VALUES (1, 'Eksterni displej');
INSERT INTO tblParnost (ID, Parnost) VALUES (0, 'Bez parnosti'), (1, 'Neparna'), (2, 'Parna'), (3, 'Mark'), (4, 'Space');
INSERT INTO tblBrojStopBitova (ID, BrojBitova) VALUES (1, '1'), (2, '2'), (3, '1.5');
INSERT INTO tblLokacije (ID, Opis) VALUES (1, 'Vaga 1');
INSERT INTO tblJezik (ID, Naziv) VALUES (1, 'Srpski');
INSERT INTO tblMaticniPodaci (ID, Naziv, Grad, Adresa, Telefon, Logo) VALUES (1, 'Korisnik vage', '', '', '', '');
INSERT INTO tblPoreskeStope (Sifra, Oznaka, Naziv, Procenat, Aktivna) VALUES (1, 'A', 'Bez PDV', 0, 1),
  (2, 'B', 'Posebna stopa', 10, 1), (4, 'Đ', 'Opšta stopa', 20, 1);
