-- Pelvetor: the data of one firm.

-- Users; rights USRber*: '0' none, '1' read, '2' change.
CREATE TABLE BENUTZER (
  USRbenutzer VARCHAR(50) NOT NULL PRIMARY KEY,
  USRname VARCHAR(255), USRkurzz VARCHAR(20), USRpassword VARCHAR(255), USRemail VARCHAR(255),
  USRabteilung VARCHAR(50), USRkategorie VARCHAR(50), USRland VARCHAR(10), USRdrucker VARCHAR(255),
  USRtapiline VARCHAR(255), USRmailsig TEXT, USRmailsubject VARCHAR(255), USRinfo TEXT, USRunterschrift TEXT,
  USRpdf VARCHAR(255), USRwvctl VARCHAR(50), USRdokklasse VARCHAR(50), USRbereich VARCHAR(255),
  USRbereichStd VARCHAR(50), USRvertraulich VARCHAR(50), USRcontactFolder VARCHAR(255), USRcontactSelect VARCHAR(255),
  USRstyle VARCHAR(255), USRlickey VARCHAR(255), USRlickey2 VARCHAR(255), USRlogindata VARCHAR(128) DEFAULT '',
  USRreset VARCHAR(20) DEFAULT '', USRprojektnr INT DEFAULT 0, USRwvoutlook TINYINT(1) DEFAULT 0,
  USRinaktiv TINYINT(1) DEFAULT 0, USRlastlogin DATETIME,
  USRberadresse VARCHAR(1), USRberar VARCHAR(1), USRberbasis VARCHAR(1), USRberbenutzer VARCHAR(1),
  USRbercrm VARCHAR(1), USRberdb1 VARCHAR(1), USRberelba VARCHAR(1), USRberer VARCHAR(1), USRbererbuch VARCHAR(255),
  USRberERctl VARCHAR(1), USRberERfrei VARCHAR(1), USRberkvertrag VARCHAR(1), USRbermaengel VARCHAR(1),
  USRbermietverwaltung VARCHAR(1), USRberportal VARCHAR(1), USRberprojekt VARCHAR(1), USRberreport VARCHAR(1),
  USRbersperrePR VARCHAR(1), USRbersperreVK VARCHAR(1), USRbersystem VARCHAR(1), USRberwvertrag VARCHAR(1),
  USRcbot1 VARCHAR(20), USRcbot2 VARCHAR(20), USRcgridh1 VARCHAR(20), USRcgridh2 VARCHAR(20), USRcgridr VARCHAR(20),
  USRchdr1 VARCHAR(20), USRchdr2 VARCHAR(20), USRctab1 VARCHAR(20), USRctab2 VARCHAR(20), USRctaba1 VARCHAR(20),
  USRctaba2 VARCHAR(20), USRctabc1 VARCHAR(20), USRctabc2 VARCHAR(20),
  USRloek VARCHAR(1) DEFAULT '', USReruser VARCHAR(50), USRerda DATETIME, USRaeuser VARCHAR(50), USRaeda DATETIME
);

-- Personal settings of a user.
CREATE TABLE BENUTZER_OPT (
  USObenutzer VARCHAR(50) NOT NULL PRIMARY KEY,
  USOcrm1 VARCHAR(50), USOcrm2 VARCHAR(50), USOcrm3 VARCHAR(50), USOcrm4 VARCHAR(50), USOcrm5 VARCHAR(50), USOcrm6 VARCHAR(50),
  USOvkm1 VARCHAR(50), USOvkm2 VARCHAR(50), USOout1 VARCHAR(255), USOout2 VARCHAR(255), USOout3 VARCHAR(255), USOout4 VARCHAR(255),
  USOtap1 VARCHAR(50), USOtap2 VARCHAR(50), USOtap3 VARCHAR(50), USOols1 VARCHAR(10), USOols2 VARCHAR(10), USOols3 VARCHAR(10),
  USOft01 VARCHAR(10), USOft02 VARCHAR(10), USOft03 VARCHAR(10), USOft04 VARCHAR(10), USOft05 VARCHAR(10), USOft06 VARCHAR(10),
  USOft07 VARCHAR(10), USOft08 VARCHAR(10), USOft09 VARCHAR(10), USOft10 VARCHAR(10), USOft11 VARCHAR(10), USOft12 VARCHAR(10)
);

-- Outlook synchronisation: addresses, groups and project folders of a user.
CREATE TABLE BENUTZER_AD (
  USAbenutzer VARCHAR(50) NOT NULL, USAadnr BIGINT NOT NULL, USAmanuell VARCHAR(1),
  PRIMARY KEY (USAbenutzer, USAadnr)
);
CREATE TABLE BENUTZER_GRP (
  USGbenutzer VARCHAR(50) NOT NULL, USGprojektnr BIGINT NOT NULL DEFAULT 0, USGgruppe VARCHAR(50) NOT NULL,
  USGhgruppe VARCHAR(50) NOT NULL DEFAULT '',
  PRIMARY KEY (USGbenutzer, USGprojektnr, USGgruppe, USGhgruppe)
);
CREATE TABLE BENUTZER_FLR (
  USFbenutzer VARCHAR(50) NOT NULL, USFprojektnr BIGINT NOT NULL, USFfolder VARCHAR(255),
  PRIMARY KEY (USFbenutzer, USFprojektnr)
);

-- Columns of the cost overview per user and project (project 0: the user's default).
CREATE TABLE BENUTZER_GEW (
  USGbenutzer VARCHAR(50) NOT NULL, USGprojektnr BIGINT NOT NULL,
  USGnetto TINYINT(1) DEFAULT 0, USGust TINYINT(1) DEFAULT 0, USGbrutto TINYINT(1) DEFAULT 0, USGka TINYINT(1) DEFAULT 0,
  USGks TINYINT(1) DEFAULT 0, USGvs TINYINT(1) DEFAULT 0, USGpr TINYINT(1) DEFAULT 0, USGps TINYINT(1) DEFAULT 0,
  USGre TINYINT(1) DEFAULT 0, USGza TINYINT(1) DEFAULT 0, USGdiff TINYINT(1) DEFAULT 0, USGproz TINYINT(1) DEFAULT 0,
  PRIMARY KEY (USGbenutzer, USGprojektnr)
);

-- Areas a user may see (also in BENUTZER.USRbereich, joined with '|').
CREATE TABLE BENUTZER_BER (
  USBbenutzer VARCHAR(50) NOT NULL, USBbereich VARCHAR(50) NOT NULL,
  PRIMARY KEY (USBbenutzer, USBbereich)
);

-- Code tables: head CODE, positions CODE_POS. CTPcodename 'NUMBERS' holds the record-id counters
-- (CTPnum1 = last number given), '*PAR' and '*STD' the program options, '*OPT' values for the
-- globals g<CTPindex> (e.g. index 'CustOpt04' sets gCustOpt04 from CTPtxt1).
CREATE TABLE CODE (
  CTKcodename VARCHAR(50) NOT NULL PRIMARY KEY,
  CTKcodeart VARCHAR(1), CTKsort INT DEFAULT 0,
  CTKtxt1 VARCHAR(255), CTKtxt2 VARCHAR(255), CTKtxt3 VARCHAR(255), CTKtxt4 VARCHAR(255), CTKtxt5 VARCHAR(255), CTKtxt6 VARCHAR(255),
  CTKmemo1 VARCHAR(255), CTKnum1 VARCHAR(255), CTKnum2 VARCHAR(255), CTKdat1 VARCHAR(255), CTKdat2 VARCHAR(255),
  CTKbemerkung TEXT,
  CTKloek VARCHAR(1) DEFAULT '', CTKeruser VARCHAR(50), CTKerda DATETIME, CTKaeuser VARCHAR(50), CTKaeda DATETIME
);
CREATE TABLE CODE_POS (
  CTPcodename VARCHAR(50) NOT NULL, CTPindex VARCHAR(50) NOT NULL,
  CTPcodeart VARCHAR(1), CTPsort INT DEFAULT 0,
  CTPtxt1 VARCHAR(255), CTPtxt2 VARCHAR(255), CTPtxt3 VARCHAR(255), CTPtxt4 VARCHAR(255), CTPtxt5 VARCHAR(255), CTPtxt6 VARCHAR(255),
  CTPmemo1 TEXT, CTPnum1 DECIMAL(18,4) DEFAULT 0, CTPnum2 DECIMAL(18,4) DEFAULT 0, CTPdat1 DATETIME, CTPdat2 DATETIME,
  CTPbemerkung TEXT,
  CTPloek VARCHAR(1) DEFAULT '', CTPeruser VARCHAR(50), CTPerda DATETIME, CTPaeuser VARCHAR(50), CTPaeda DATETIME,
  PRIMARY KEY (CTPcodename, CTPindex)
);
-- Saved Access query that list SQL of the callers orders by.
CREATE VIEW `Abfrage CODE_POS EINHEITENART` AS SELECT * FROM CODE_POS WHERE CTPcodename = 'EINHEITENART';

-- Exchange rates per euro from a date.
CREATE TABLE WCODE (
  WCDwcode VARCHAR(10) NOT NULL, WCDdatum DATETIME NOT NULL,
  WCDwkurs DECIMAL(18,8) DEFAULT 0, WCDwkurs1 DECIMAL(18,8) DEFAULT 0,
  WCDeruser VARCHAR(50), WCDerda DATETIME, WCDaeuser VARCHAR(50), WCDaeda DATETIME,
  PRIMARY KEY (WCDwcode, WCDdatum)
);

-- Extra fields of addresses.
CREATE TABLE FLDREF (
  FLDnr BIGINT NOT NULL PRIMARY KEY, FLDname VARCHAR(255), FLDtyp VARCHAR(10), FLDcodeart VARCHAR(50), FLDsort INT DEFAULT 0
);

-- Version (UPDart 'V'), layout files to remove ('L') and database update steps ('S').
CREATE TABLE PGMUPDATE (
  UPDart VARCHAR(1) NOT NULL, UPDversion VARCHAR(20) NOT NULL DEFAULT '', UPDaction VARCHAR(1),
  UPDfile VARCHAR(255) NOT NULL DEFAULT '', UPDfield1 BIGINT DEFAULT 0, UPDfield2 TEXT
);

-- Program log, written by A_BO.PelvetorLog.
CREATE TABLE PGMLOG (
  LOGtime DATETIME, LOGuser VARCHAR(50), LOGfunction VARCHAR(50), LOGentry TEXT
);

-- Log of employer-number queries.
CREATE TABLE DGNRLOG (
  DGLadnr BIGINT, DGLdgnr VARCHAR(50), DGLuser VARCHAR(50), DGLtime DATETIME, DGLresult TEXT
);

-- Banks, places, cloud log.
CREATE TABLE BANK (
  BLZblz VARCHAR(20) NOT NULL PRIMARY KEY, BLZBIC VARCHAR(20), BLZname1 VARCHAR(255), BLZname2 VARCHAR(255),
  BLZland VARCHAR(10), BLZplz VARCHAR(20), BLZort VARCHAR(255)
);
CREATE TABLE ORT (
  ORTland VARCHAR(10) NOT NULL, ORTplz VARCHAR(20) NOT NULL, ORTort VARCHAR(255),
  PRIMARY KEY (ORTland, ORTplz)
);
CREATE TABLE CLOUD (
  CLDid BIGINT NOT NULL PRIMARY KEY, CLDstoreid BIGINT, CLDprojektnr BIGINT, CLDtext TEXT, CLDuser VARCHAR(50),
  CLDdate DATETIME, CLDstatus VARCHAR(1)
);

-- Seed: the administrator who can sign on, the database version, the code tables the screens load
-- and the default values of the invoices (*STD).
INSERT INTO BENUTZER (USRbenutzer, USRname, USRkurzz, USRpassword, USRland, USRbereich, USRbereichStd, USRvertraulich,
  USRabteilung, USRkategorie, USRdokklasse, USRpdf, USRwvctl, USRmailsubject, USRstyle, USRcontactFolder,
  USRchdr1, USRchdr2, USRcgridh1, USRcgridh2, USRcgridr, USRcbot1, USRcbot2, USRctab1, USRctab2, USRctaba1, USRctaba2, USRctabc1, USRctabc2,
  USRbersystem, USRberbenutzer, USRberbasis, USRberadresse, USRbercrm, USRberkvertrag, USRberar, USRberprojekt,
  USRberwvertrag, USRberer, USRbermaengel, USRberelba, USRberERctl, USRberERfrei, USRbermietverwaltung,
  USRbersperreVK, USRbersperrePR, USRberdb1, USRberreport, USRberportal, USRbererbuch)
VALUES ('pelvetor', 'Administrator', 'ADM', '', 'A', '0', '0', '0',
  '0', '0', '', 'pd2', 'C', 'N', 'Pelvetor', '',
  '-8743201', '-2562824', '-13538619', '-1', '-921630', '-8743201', '-2562824', '-8743201', '-8743201', '-8743201', '-16755485', '-16755485', '-1',
  '2', '2', '2', '2', '2', '2', '2', '2', '2', '2', '2', '2', '2', '2', '2', '2', '2', '2', '2', '2', '');

INSERT INTO PGMUPDATE (UPDart, UPDversion, UPDaction, UPDfile, UPDfield1, UPDfield2) VALUES ('V', '0001', '', '', 1, '');

INSERT INTO CODE (CTKcodename, CTKcodeart, CTKtxt1) VALUES
  ('BERECHTIGUNG', 'S', 'Bezeichnung'),
  ('CODEART', 'S', 'Bezeichnung'),
  ('LAND', 'A', 'Bezeichnung'),
  ('SPRACHE', 'A', 'Bezeichnung'),
  ('BEREICH', 'A', 'Bezeichnung'),
  ('MANDANT', 'A', 'Bezeichnung'),
  ('ANREDE', 'A', 'Bezeichnung'),
  ('TITEL', 'A', 'Bezeichnung'),
  ('TITELB', 'A', 'Bezeichnung'),
  ('ZUSENDEKENNZEICHEN', 'A', 'Bezeichnung'),
  ('KATEGORIE', 'A', 'Bezeichnung'),
  ('VERTRAULICH', 'A', 'Bezeichnung'),
  ('GFALLKLASSE', 'A', 'Bezeichnung'),
  ('SORTIERUNG', 'A', 'Bezeichnung'),
  ('HAUPTGRUPPE', 'A', 'Bezeichnung'),
  ('ADRESSHERKUNFT', 'A', 'Bezeichnung'),
  ('WÄHRUNG', 'A', 'Bezeichnung'),
  ('MWST', 'A', 'Bezeichnung'),
  ('STEUERTYP', 'A', 'Bezeichnung'),
  ('PROJEKTART', 'A', 'Bezeichnung'),
  ('PROJEKTSTATUS', 'A', 'Bezeichnung'),
  ('RENRKREIS', 'A', 'Bezeichnung'),
  ('FINANZIERUNG', 'A', 'Bezeichnung'),
  ('EINHEITENART', 'A', 'Bezeichnung'),
  ('EHSTATUS', 'A', 'Bezeichnung'),
  ('VKSTATUS', 'A', 'Bezeichnung'),
  ('VKSTATUS_ART', 'A', 'Bezeichnung'),
  ('GESCHOSS', 'A', 'Bezeichnung'),
  ('SONSTFLAECHE', 'A', 'Bezeichnung'),
  ('RAUM', 'A', 'Bezeichnung'),
  ('MÄNGELART', 'A', 'Bezeichnung'),
  ('MÄNGELSTATUS', 'A', 'Bezeichnung'),
  ('MÄNGELZUSTÄNDIG', 'A', 'Bezeichnung'),
  ('GEW_VARIANTE', 'A', 'Bezeichnung'),
  ('GEWGRUPPE', 'A', 'Bezeichnung'),
  ('GEWGRUPPE_D', 'A', 'Bezeichnung'),
  ('GEWSUMME', 'A', 'Bezeichnung'),
  ('ARBEITEN', 'A', 'Bezeichnung'),
  ('FUNKTION', 'A', 'Bezeichnung'),
  ('REGION', 'A', 'Bezeichnung'),
  ('ZAHLUNGSTERMIN', 'A', 'Bezeichnung'),
  ('FÄLLIGKEIT', 'A', 'Bezeichnung'),
  ('BANKVERBINDUNG', 'A', 'Bezeichnung'),
  ('DOKUMENTKLASSE', 'A', 'Bezeichnung'),
  ('MVINDEX', 'A', 'Bezeichnung'),
  ('BINDUNG', 'A', 'Bezeichnung'),
  ('VERKAUFSSTEUERUNG', 'A', 'Bezeichnung'),
  ('RECHNUNGSART', 'A', 'Bezeichnung'),
  ('ABZUGSART', 'A', 'Bezeichnung'),
  ('BERECHNUNGSBASIS', 'A', 'Bezeichnung'),
  ('POSITIONSART', 'A', 'Bezeichnung'),
  ('ABRUFART', 'A', 'Bezeichnung'),
  ('ABRUFTYP', 'A', 'Bezeichnung'),
  ('ABTEILUNG', 'A', 'Bezeichnung');

INSERT INTO CODE_POS (CTPcodename, CTPindex, CTPcodeart, CTPsort, CTPtxt1, CTPtxt2, CTPtxt3, CTPtxt4, CTPtxt5, CTPtxt6, CTPnum1) VALUES
  ('BERECHTIGUNG', '0', 'S', 1, 'keine', '', '', '', '', '', 0),
  ('BERECHTIGUNG', '1', 'S', 2, 'lesen', '', '', '', '', '', 0),
  ('BERECHTIGUNG', '2', 'S', 3, 'ändern', '', '', '', '', '', 0),
  ('CODEART', 'S', 'S', 1, 'System', '', '', '', '', '', 0),
  ('CODEART', 'A', 'S', 2, 'Benutzer', '', '', '', '', '', 0),
  ('LAND', 'A', 'A', 1, 'Österreich', '', '', '', '', '', 0),
  ('LAND', 'D', 'A', 2, 'Deutschland', '', '', '', '', '', 0),
  ('LAND', 'CH', 'A', 3, 'Schweiz', '', '', '', '', '', 0),
  ('LAND', 'IT', 'A', 4, 'Italien', '', '', '', '', '', 0),
  ('SPRACHE', '0', 'A', 1, 'Deutsch', '', '', '', '', '', 0),
  ('BEREICH', 'A', 'A', 1, 'Allgemein', '', '', '', '', '', 0),
  ('MANDANT', '001', 'A', 1, '10', '', '', '', 'PDF', '', 0),
  ('ANREDE', '1', 'A', 1, 'Herr', '', 'Sehr geehrter Herr &,', '', '', '', 0),
  ('ANREDE', '2', 'A', 2, 'Frau', '', 'Sehr geehrte Frau &,', '', '', '', 0),
  ('ANREDE', '3', 'A', 3, 'Firma', '', '', '', '', '', 0),
  ('ANREDE', '5', 'A', 4, 'Familie', '', 'Sehr geehrte Familie &,', '', '', '', 0),
  ('TITEL', '0', 'A', 1, '', '', '', '', '', '', 0),
  ('TITEL', '1', 'A', 2, 'Dr.', '', '', '', '', '', 0),
  ('TITEL', '2', 'A', 3, 'Ing.', '', '', '', '', '', 0),
  ('TITELB', '0', 'A', 1, '', '', '', '', '', '', 0),
  ('ZUSENDEKENNZEICHEN', 'P', 'A', 1, 'Privat', '', '', '', '', '', 0),
  ('ZUSENDEKENNZEICHEN', 'H', 'A', 2, 'Firma', '', '', '', '', '', 0),
  ('KATEGORIE', '0', 'A', 1, 'allgemein', '', '', '', '', '', 0),
  ('VERTRAULICH', '0', 'A', 1, 'nicht vertraulich', '', '', '', '', '', 0),
  ('VERTRAULICH', '1', 'A', 2, 'vertraulich', '', '', '', '', '', 0),
  ('GFALLKLASSE', '0', 'A', 1, 'allgemein', '', '', '', '', '', 0),
  ('SORTIERUNG', '0', 'A', 1, 'nach Datum', '', '', '', '', '', 0),
  ('HAUPTGRUPPE', '0', 'A', 1, 'allgemein', '', '', '', '', '', 0),
  ('ADRESSHERKUNFT', '0', 'A', 1, 'unbekannt', '', '', '', '', '', 0),
  ('ADRESSHERKUNFT', '1', 'A', 2, 'Inserat', '', '', '', '', '', 0),
  ('ADRESSHERKUNFT', '2', 'A', 3, 'Empfehlung', '', '', '', '', '', 0),
  ('WÄHRUNG', 'EUR', 'A', 1, 'Euro', '', '', '', '', '', 0),
  ('WÄHRUNG', 'CHF', 'A', 2, 'Schweizer Franken', '', '', '', '', '', 0),
  ('MWST', '20', 'A', 1, '20 %', '', '', '', '', '', 20),
  ('MWST', '10', 'A', 2, '10 %', '', '', '', '', '', 10),
  ('MWST', '0', 'A', 3, '0 %', '', '', '', '', '', 0),
  ('STEUERTYP', '1', 'A', 1, 'Eigennutzer', 'brutto', '', '', '', '', 0),
  ('STEUERTYP', '2', 'A', 2, 'Anleger', 'netto', '', '', '', '', 0),
  ('PROJEKTART', 'V', 'A', 1, 'Verkauf', '', '', '', '', '', 0),
  ('PROJEKTART', 'M', 'A', 2, 'Miete', '', '', '', '', '', 0),
  ('PROJEKTSTATUS', '1', 'A', 1, 'Planung', '', '', '', '', '', 0),
  ('PROJEKTSTATUS', '2', 'A', 2, 'Bau', '', '', '', '', '', 0),
  ('PROJEKTSTATUS', '3', 'A', 3, 'Verkauf', '', '', '', '', '', 0),
  ('PROJEKTSTATUS', '4', 'A', 4, 'fertiggestellt', '', '', '', '', '', 0),
  ('PROJEKTSTATUS', '5', 'A', 5, 'abgeschlossen', '', '', '', '', '', 0),
  ('RENRKREIS', '0', 'A', 1, '', 'Standard', '', '', '', '', 0),
  ('FINANZIERUNG', '0', 'A', 1, 'frei finanziert', '', '', '', '', '', 0),
  ('EINHEITENART', 'W', 'A', 1, 'Wohnung', 'Wohnung', '1', 'Top ', 'W', '', 0),
  ('EINHEITENART', 'AP', 'A', 2, 'Abstellplatz', 'Abstellplatz', '2', 'AP ', 'P', '', 0),
  ('EINHEITENART', 'K', 'A', 3, 'Kellerabteil', 'Kellerabteil', '2', 'K ', 'K', '', 0),
  ('EHSTATUS', '1', 'A', 1, 'frei', '', '', '', '', '', 0),
  ('EHSTATUS', '3', 'A', 2, 'reserviert', '', '', '', '', '', 0),
  ('EHSTATUS', '4', 'A', 3, 'verkauft', '', '', '', '', '', 0),
  ('EHSTATUS', '6', 'A', 4, 'vermietet', '', '', '', '', '', 0),
  ('VKSTATUS', '1', 'A', 1, 'Interessent', '', '', '', '', '', 0),
  ('VKSTATUS', '3', 'A', 2, 'Reservierung', '', '', '', '', '', 0),
  ('VKSTATUS', '4', 'A', 3, 'Kaufvertrag', '', '', '', '', '', 0),
  ('VKSTATUS', '6', 'A', 4, 'Mietvertrag', '', '', '', '', '', 0),
  ('VKSTATUS_ART', '0', 'A', 1, 'alle Einheitenarten', '', '', '', '', '', 0),
  ('GESCHOSS', 'EG', 'A', 1, 'Erdgeschoss', '', '', '', '', '', 0),
  ('GESCHOSS', '1', 'A', 2, '1. Obergeschoss', '', '', '', '', '', 0),
  ('GESCHOSS', 'DG', 'A', 3, 'Dachgeschoss', '', '', '', '', '', 0),
  ('SONSTFLAECHE', '0', 'A', 1, 'keine', '', '', '', '', '', 0),
  ('RAUM', '01', 'A', 1, 'Wohnzimmer', '', '', '', '', '', 0),
  ('RAUM', '02', 'A', 2, 'Küche', '', '', '', '', '', 0),
  ('RAUM', '03', 'A', 3, 'Bad', '', '', '', '', '', 0),
  ('MÄNGELART', '01', 'A', 1, 'Baumangel', '', '', '', '', '', 0),
  ('MÄNGELSTATUS', '0', 'A', 1, 'offen', '', '', '', '', '', 0),
  ('MÄNGELSTATUS', '1', 'A', 2, 'erledigt', '', '', '', '', '', 0),
  ('MÄNGELZUSTÄNDIG', '001', 'A', 1, 'Bauträger', '', '', '', '', '', 0),
  ('GEW_VARIANTE', 'A', 'A', 1, 'Österreich (ÖNORM)', '', '', '', '', '', 0),
  ('GEW_VARIANTE', 'D', 'A', 2, 'Deutschland (DIN 276)', '', '', '', '', '', 0),
  ('GEWGRUPPE', '0', 'A', 1, 'Grundkosten', '', '', '', '', '', 0),
  ('GEWGRUPPE', '1', 'A', 2, 'Aufschließung', '', '', '', '', '', 0),
  ('GEWGRUPPE', '2', 'A', 3, 'Bauwerk - Rohbau', '', '', '', '', '', 0),
  ('GEWGRUPPE', '3', 'A', 4, 'Bauwerk - Technik', '', '', '', '', '', 0),
  ('GEWGRUPPE', '4', 'A', 5, 'Bauwerk - Ausbau', '', '', '', '', '', 0),
  ('GEWGRUPPE', '5', 'A', 6, 'Einrichtung', '', '', '', '', '', 0),
  ('GEWGRUPPE', '6', 'A', 7, 'Außenanlagen', '', '', '', '', '', 0),
  ('GEWGRUPPE', '7', 'A', 8, 'Planungsleistungen', '', '', '', '', '', 0),
  ('GEWGRUPPE', '8', 'A', 9, 'Nebenleistungen', '', '', '', '', '', 0),
  ('GEWGRUPPE', '9', 'A', 10, 'Reserven', '', '', '', '', '', 0),
  ('GEWGRUPPE_D', '1', 'A', 1, 'Grundstück', '', '', '', '', '', 0),
  ('GEWGRUPPE_D', '2', 'A', 2, 'Vorbereitende Maßnahmen', '', '', '', '', '', 0),
  ('GEWGRUPPE_D', '3', 'A', 3, 'Bauwerk - Baukonstruktionen', '', '', '', '', '', 0),
  ('GEWGRUPPE_D', '4', 'A', 4, 'Bauwerk - Technische Anlagen', '', '', '', '', '', 0),
  ('GEWGRUPPE_D', '5', 'A', 5, 'Außenanlagen', '', '', '', '', '', 0),
  ('GEWGRUPPE_D', '6', 'A', 6, 'Ausstattung', '', '', '', '', '', 0),
  ('GEWGRUPPE_D', '7', 'A', 7, 'Baunebenkosten', '', '', '', '', '', 0),
  ('GEWSUMME', '01', 'A', 1, 'Summe Grund', '', '', '', '', '', 0),
  ('GEWSUMME', '02', 'A', 2, 'Summe Bau', '', '', '', '', '', 0),
  ('ARBEITEN', '01', 'A', 1, 'Baumeister', '', '', '', '', '', 0),
  ('FUNKTION', '0', 'A', 0, 'keine', '', '', '', '', '', 0),
  ('FUNKTION', '01', 'A', 1, 'Käufer', '', '', '', '', '', 0),
  ('FUNKTION', '02', 'A', 2, 'Bauleiter', '', '', '', '', '', 0),
  ('REGION', 'W', 'A', 1, 'Wien', '', '', '', '', '', 0),
  ('ZAHLUNGSTERMIN', '1', 'A', 1, 'Baubeginn', 'BE', 'Baubeginn', '', '', '', 0),
  ('ZAHLUNGSTERMIN', '2', 'A', 2, 'Fertigstellung Rohbau', 'RD', 'Fertigstellung Rohbau', '', '', '', 0),
  ('ZAHLUNGSTERMIN', '3', 'A', 3, 'Fertigstellung Dach', 'DA', 'Fertigstellung Dach', '', '', '', 0),
  ('ZAHLUNGSTERMIN', '4', 'A', 4, 'Rohinstallation', 'RI', 'Rohinstallation', '', '', '', 0),
  ('ZAHLUNGSTERMIN', '5', 'A', 5, 'Fenster und Fassade', 'FF', 'Fenster und Fassade', '', '', '', 0),
  ('ZAHLUNGSTERMIN', '6', 'A', 6, 'Estrich und Fliesen', 'EF', 'Estrich und Fliesen', '', '', '', 0),
  ('ZAHLUNGSTERMIN', '7', 'A', 7, 'Übergabe', 'BF', 'Übergabe', '', '', '', 0),
  ('ZAHLUNGSTERMIN', '8', 'A', 8, 'Fertigstellung Gesamtanlage', 'GF', 'Fertigstellung Gesamtanlage', '', '', '', 0),
  ('ZAHLUNGSTERMIN', '9', 'A', 9, 'Haftrücklass', 'HR', 'Haftrücklass', '', '', '', 0),
  ('FÄLLIGKEIT', '14', 'A', 1, '14 Tage', '', '', '', '', '', 14),
  ('FÄLLIGKEIT', '30', 'A', 2, '30 Tage', '', '', '', '', '', 30),
  ('BANKVERBINDUNG', '1', 'A', 1, 'Hausbank', '', '', '', '', '', 0),
  ('DOKUMENTKLASSE', '0', 'A', 1, 'allgemein', 'NNN', '', '', '', '', 0),
  ('MVINDEX', 'VPI2020', 'A', 1, 'Verbraucherpreisindex 2020', '', '', '', '', '', 0),
  ('BINDUNG', '0', 'A', 1, 'keine', '', '', '', '', '', 0),
  ('VERKAUFSSTEUERUNG', '1', 'A', 1, 'Standard', '', '', '', '', '', 0),
  ('RECHNUNGSART', 'ER', 'A', 1, 'Einzelrechnung', 'ER', '', '', '', '', 0),
  ('RECHNUNGSART', 'TR', 'A', 2, 'Teilrechnung', 'ER', '', '', '', '', 0),
  ('RECHNUNGSART', 'SR', 'A', 3, 'Schlussrechnung', 'ER', '', '', '', '', 0),
  ('RECHNUNGSART', 'HR', 'A', 4, 'Haftrücklass', 'ER', '', '', '', '', 0),
  ('RECHNUNGSART', 'RR', 'A', 5, 'Regierechnung', '', '', '', '', '', 0),
  ('RECHNUNGSART', 'GS', 'A', 6, 'Gutschrift', '', '', '', '', '', 0),
  ('ABZUGSART', 'R', 'A', 1, 'Rabatt', 'WV|ER', '', '', '', '', 0),
  ('ABZUGSART', 'S', 'A', 2, 'Skonto', 'WV|ER', '', '', '', '', 0),
  ('BERECHNUNGSBASIS', 'N', 'A', 1, 'netto', 'Rabatt|Skonto', '', '', '', '', 0),
  ('BERECHNUNGSBASIS', 'B', 'A', 2, 'brutto', 'Rabatt|Skonto', '', '', '', '', 0),
  ('POSITIONSART', 'V', 'A', 1, 'Vertragsposition', '', '', '', '', '', 0),
  ('POSITIONSART', 'M', 'A', 2, 'Mehr-/Minderkosten', '', '', '', '', '', 0),
  ('ABRUFART', '1', 'A', 1, 'Rechnung', '', '', '', '', '', 0),
  ('ABRUFTYP', 'AZ', 'A', 1, 'Anzahlung', '', '', '', '', '', 0),
  ('ABRUFTYP', 'TR', 'A', 2, 'Teilrechnung', '', '', '', '', '', 0),
  ('ABRUFTYP', 'SR', 'A', 3, 'Schlussrechnung', '', '', '', '', '', 0),
  ('ABRUFTYP', 'MP', 'A', 4, 'Mehrpreis', '', '', '', '', '', 0),
  ('ABRUFTYP', 'ZA', 'A', 5, 'Zahlungsaufforderung', '2', '', '', '', '', 0),
  ('ABTEILUNG', '0', 'A', 1, 'keine', '', '', '', '', '', 0);

INSERT INTO CODE (CTKcodename, CTKcodeart, CTKtxt1, CTKtxt2, CTKnum1, CTKnum2) VALUES
  ('*PAR', 'S', 'x1', 'x2', 'z1', 'z2'), ('*STD', 'S', 'Mehrwertsteuersatz', 'Fälligkeit', 'Kopien', 'Verzugszinsen'),
  ('*OPT', 'S', 'Wert', NULL, 'Zahl', NULL), ('NUMBERS', 'S', NULL, NULL, 'letzte Nummer', NULL);
INSERT INTO CODE_POS (CTPcodename, CTPindex, CTPcodeart, CTPtxt1, CTPtxt2, CTPnum1, CTPnum2)
VALUES ('*STD', '1', 'S', '20', '14', 1, 4);

-- Addresses, business cases, documents, follow-ups, groups, campaigns, web data.
-- Database Pelvetor (the firm's data) unless marked otherwise. Yes/No columns are TINYINT(1)
-- (True stored as -1); flags the code fills from a CheckState (0/1/2) are INT.

-- Addresses (persons and firms; ADfadnr = the contact's firm or partner). ADloek '*' = deleted.
CREATE TABLE ADRESSE (
  ADadnr BIGINT NOT NULL PRIMARY KEY,
  ADadtype VARCHAR(10) DEFAULT '', ADzuskennz VARCHAR(10) DEFAULT '', ADsube VARCHAR(100) DEFAULT '',
  ADanrede VARCHAR(10) DEFAULT '', ADtitel VARCHAR(10) DEFAULT '', ADtitelB VARCHAR(10) DEFAULT '',
  ADznf1 VARCHAR(100) DEFAULT '', ADvnf2 VARCHAR(100) DEFAULT '', ADledname VARCHAR(100) DEFAULT '',
  ADbriefa VARCHAR(255) DEFAULT '', ADsprache VARCHAR(10) DEFAULT '',
  ADstrasse VARCHAR(100) DEFAULT '', ADstrobjekt VARCHAR(100) DEFAULT '', ADland VARCHAR(10) DEFAULT '',
  ADplz VARCHAR(20) DEFAULT '', ADort VARCHAR(100) DEFAULT '',
  ADtelp VARCHAR(50) DEFAULT '', ADtelf VARCHAR(50) DEFAULT '', ADfaxp VARCHAR(50) DEFAULT '', ADfaxf VARCHAR(50) DEFAULT '',
  ADmobil1 VARCHAR(50) DEFAULT '', ADmobil2 VARCHAR(50) DEFAULT '', ADsipnr VARCHAR(50) DEFAULT '',
  ADemail VARCHAR(255) DEFAULT '', ADinternet VARCHAR(255) DEFAULT '', ADnomail INT DEFAULT 0,
  ADfadnr BIGINT DEFAULT 0, ADfunktion VARCHAR(10) DEFAULT '', ADberuf VARCHAR(100) DEFAULT '',
  ADgebdatum DATETIME, ADgebort VARCHAR(100) DEFAULT '', ADfamstand VARCHAR(10) DEFAULT '', ADstaatsb VARCHAR(10) DEFAULT '',
  ADsvnr VARCHAR(50) DEFAULT '', ADuid VARCHAR(50) DEFAULT '', ADfinummer VARCHAR(50) DEFAULT '', ADdgnr VARCHAR(50) DEFAULT '',
  ADbank VARCHAR(100) DEFAULT '', ADbankblz VARCHAR(50) DEFAULT '', ADbankkonto VARCHAR(50) DEFAULT '',
  ADbankbic VARCHAR(50) DEFAULT '', ADbankiban VARCHAR(50) DEFAULT '',
  ADkonto VARCHAR(50) DEFAULT '', ADkontoDeb VARCHAR(50) DEFAULT '', ADrevCharge VARCHAR(1) DEFAULT '', ADdsgvo VARCHAR(1) DEFAULT '',
  ADquelle VARCHAR(10) DEFAULT '', ADzustaendig VARCHAR(50) DEFAULT '', ADbemerkung TEXT,
  ADfoto BIGINT DEFAULT 0, ADdoklink VARCHAR(255) DEFAULT '', ADxid VARCHAR(100) DEFAULT '', ADxname VARCHAR(255) DEFAULT '',
  ADloek VARCHAR(1) DEFAULT '', ADeruser VARCHAR(50), ADerda DATETIME, ADaeuser VARCHAR(50), ADaeda DATETIME,
  KEY ADsube (ADsube), KEY ADfadnr (ADfadnr), KEY ADemail (ADemail)
);

-- Contact data per kind (003/004 = e-mail 2/3; 000 = the address's own numbers); ACIcti = number for caller ID.
CREATE TABLE AD_CI (
  ACIadnr BIGINT NOT NULL, ACIart VARCHAR(10) NOT NULL, ACIkontakt VARCHAR(255) DEFAULT '', ACIcti VARCHAR(50) DEFAULT '',
  KEY ACIadnr (ACIadnr, ACIart), KEY ACIcti (ACIcti)
);

-- Values of the own fields (FLDREF) of an address.
CREATE TABLE AD_FLD (
  ADFadnr BIGINT NOT NULL, ADFnr BIGINT NOT NULL, ADFpos BIGINT NOT NULL, ADFwert VARCHAR(255) DEFAULT '',
  PRIMARY KEY (ADFadnr, ADFnr, ADFpos)
);

-- Prospect profile per kind "W"/"G".
CREATE TABLE AD_INT (
  ADIadnr BIGINT NOT NULL, ADIart VARCHAR(1) NOT NULL,
  ADI11 INT DEFAULT 0, ADI12 INT DEFAULT 0, ADI13 INT DEFAULT 0, ADI14 INT DEFAULT 0, ADI15 INT DEFAULT 0,
  ADI21 INT DEFAULT 0, ADI22 INT DEFAULT 0, ADI23 INT DEFAULT 0, ADI24 INT DEFAULT 0, ADI25 INT DEFAULT 0,
  ADI31 INT DEFAULT 0, ADI32 INT DEFAULT 0, ADI33 INT DEFAULT 0, ADI34 INT DEFAULT 0, ADI35 INT DEFAULT 0,
  ADI41 INT DEFAULT 0, ADI42 INT DEFAULT 0, ADI43 INT DEFAULT 0, ADI44 INT DEFAULT 0, ADI45 INT DEFAULT 0,
  ADI51 INT DEFAULT 0, ADI52 INT DEFAULT 0, ADI53 INT DEFAULT 0, ADI54 INT DEFAULT 0, ADI55 INT DEFAULT 0,
  ADI61 INT DEFAULT 0, ADI62 INT DEFAULT 0, ADI63 INT DEFAULT 0, ADI64 INT DEFAULT 0, ADI65 INT DEFAULT 0,
  ADIf01 VARCHAR(255) DEFAULT '', ADIf02 VARCHAR(255) DEFAULT '', ADIf03 VARCHAR(255) DEFAULT '', ADIf04 VARCHAR(255) DEFAULT '',
  ADIf05 VARCHAR(255) DEFAULT '', ADIf06 VARCHAR(255) DEFAULT '', ADIf07 VARCHAR(255) DEFAULT '', ADIf08 VARCHAR(255) DEFAULT '',
  ADIf09 VARCHAR(255) DEFAULT '', ADIbem TEXT,
  PRIMARY KEY (ADIadnr, ADIart)
);

-- Supplier rating per date.
CREATE TABLE AD_LB (
  ALBadnr BIGINT NOT NULL, ALBdatum DATETIME NOT NULL, ALBjahr VARCHAR(10) DEFAULT '',
  ALBpreis INT DEFAULT 0, ALBtermin INT DEFAULT 0, ALBqualität INT DEFAULT 0, ALBumwelt INT DEFAULT 0,
  ALBsicherheit INT DEFAULT 0, ALBreklamation INT DEFAULT 0, ALBrechnung INT DEFAULT 0, ALBgesamt INT DEFAULT 0,
  ALBuser VARCHAR(50) DEFAULT '',
  PRIMARY KEY (ALBadnr, ALBdatum)
);

-- Hits of the address search per user ("user+" = first step of a two-step search).
CREATE TABLE AD_SUC (
  ADSbenutzer VARCHAR(60) NOT NULL, ADSadnr BIGINT NOT NULL,
  KEY ADSbenutzer (ADSbenutzer, ADSadnr)
);

-- Business cases; GFgfvorlagenr -1 = created by the program.
CREATE TABLE GFALL (
  GFgfnummer BIGINT NOT NULL PRIMARY KEY,
  GFprojektnr BIGINT DEFAULT 0, GFeinheitennr VARCHAR(50) DEFAULT '', GFkvertragsnr BIGINT DEFAULT 0,
  GFmvertragsnr BIGINT DEFAULT 0, GFwvertragsnr BIGINT DEFAULT 0, GFerposnr BIGINT DEFAULT 0, GFmangelId BIGINT DEFAULT 0,
  GFgfvorlagenr BIGINT DEFAULT 0, GFbezeichnung VARCHAR(255) DEFAULT '', GFbemerkung TEXT,
  GFdatum DATETIME, GFwvdatum DATETIME, GFkategorie VARCHAR(10) DEFAULT '', GFklasse VARCHAR(10) DEFAULT '',
  GFsortierung VARCHAR(10) DEFAULT '', GFvertraulich VARCHAR(10) DEFAULT '', GFstatus VARCHAR(10) DEFAULT '',
  GFlink VARCHAR(10) DEFAULT '', GFvbez VARCHAR(50) DEFAULT '', GFbenutzerFuer VARCHAR(50) DEFAULT '',
  GFfiletype VARCHAR(20) DEFAULT '', GFdocs BIGINT DEFAULT 0,
  GFloek VARCHAR(1) DEFAULT '', GFeruser VARCHAR(50), GFerda DATETIME, GFaeuser VARCHAR(50), GFaeda DATETIME,
  KEY GFprojektnr (GFprojektnr), KEY GFkvertragsnr (GFkvertragsnr), KEY GFmvertragsnr (GFmvertragsnr)
);

-- Activities of a business case (position 1 = the case's activity and document).
CREATE TABLE GFALL_AKT (
  GFAgfnummer BIGINT NOT NULL, GFApos BIGINT NOT NULL,
  GFAart VARCHAR(10) DEFAULT '', GFAvorlage VARCHAR(255) DEFAULT '', GFAjournal TINYINT(1) DEFAULT 0,
  GFApgm VARCHAR(255) DEFAULT '', GFAstoreid BIGINT DEFAULT 0,
  PRIMARY KEY (GFAgfnummer, GFApos)
);

-- Recipients of a business case (GFVkopie -1 = copy recipient).
CREATE TABLE GFALL_VTL (
  GFVgfnummer BIGINT NOT NULL, GFVadnr BIGINT NOT NULL,
  GFVsort VARCHAR(100) DEFAULT '', GFVzuskennz VARCHAR(10) DEFAULT '', GFVkopie TINYINT(1) DEFAULT 0,
  GFVnomail INT DEFAULT 0, GFVkaeufer INT DEFAULT 0, GFVprojektnr BIGINT DEFAULT 0, GFVeinheitennr VARCHAR(50) DEFAULT '',
  GFVkvertragsnr BIGINT DEFAULT 0, GFVwvertragsnr BIGINT DEFAULT 0, GFVprojektnrTST BIGINT DEFAULT 0,
  GFVeinheitenTST VARCHAR(255) DEFAULT '', GFVerstdat DATETIME,
  GFVloek VARCHAR(1) DEFAULT '', GFVeruser VARCHAR(50), GFVerda DATETIME, GFVaeuser VARCHAR(50), GFVaeda DATETIME,
  KEY GFVgfnummer (GFVgfnummer, GFVadnr), KEY GFVadnr (GFVadnr)
);

-- Business-case templates and their activity (position 1).
CREATE TABLE GFALL_VORLAGE (
  GVLgfvorlagenr BIGINT NOT NULL PRIMARY KEY,
  GVLbezeichnung VARCHAR(255) DEFAULT '', GVLbemerkung TEXT, GVLkategorie VARCHAR(10) DEFAULT '', GVLbereich VARCHAR(10) DEFAULT '',
  GVLprojektnr BIGINT DEFAULT 0, GVLsort VARCHAR(3) DEFAULT '', GVLwvtage INT DEFAULT 0,
  GVLjournal TINYINT(1) DEFAULT 0, GVLkzprog TINYINT(1) DEFAULT 0,
  GVLloek VARCHAR(1) DEFAULT '', GVLeruser VARCHAR(50), GVLerda DATETIME, GVLaeuser VARCHAR(50), GVLaeda DATETIME
);
CREATE TABLE GFALL_VORLAGE_AKT (
  GVAgfvorlagenr BIGINT NOT NULL, GVApos BIGINT NOT NULL,
  GVAart VARCHAR(10) DEFAULT '', GVAbezeichnung VARCHAR(255) DEFAULT '', GVAvorlagedok VARCHAR(255) DEFAULT '',
  GVAsubdir_dokabl VARCHAR(255) DEFAULT '', GVAjournal TINYINT(1) DEFAULT 0, GVAloek VARCHAR(1) DEFAULT '',
  PRIMARY KEY (GVAgfvorlagenr, GVApos)
);

-- Business case <-> defect.
CREATE TABLE GFALL_MG (
  GFMgfnummer BIGINT NOT NULL, GFMmangelid BIGINT NOT NULL, GFMart VARCHAR(10) DEFAULT '',
  KEY GFMgfnummer (GFMgfnummer), KEY GFMmangelid (GFMmangelid)
);

-- Document templates of a project (file under the template folder).
CREATE TABLE DOKVL (
  DVLprojektnr BIGINT NOT NULL, DVLlfdnr BIGINT NOT NULL,
  DVLbereich VARCHAR(10) DEFAULT '', DVLbezeichnung VARCHAR(255) DEFAULT '', DVLfile VARCHAR(255) DEFAULT '',
  PRIMARY KEY (DVLprojektnr, DVLlfdnr)
);

-- Folders of the document store (FLRparent 0 = top level; project 0 = template structure).
CREATE TABLE DOKFLR (
  FLRid BIGINT NOT NULL PRIMARY KEY, FLRprojektnr BIGINT DEFAULT 0, FLRparent BIGINT DEFAULT 0,
  FLRbezeichnung VARCHAR(255) DEFAULT '',
  KEY FLRprojektnr (FLRprojektnr, FLRparent)
);

-- The document store (file STfilename below the store folder).
CREATE TABLE MIVILOR (
  STstoreid BIGINT NOT NULL PRIMARY KEY, SThnr BIGINT DEFAULT 0,
  STtitel VARCHAR(255) DEFAULT '', STdescription TEXT, STdatum DATETIME,
  STfilename VARCHAR(255) DEFAULT '', STfileorig VARCHAR(255) DEFAULT '', STfilesize BIGINT DEFAULT 0, STfiletype VARCHAR(20) DEFAULT '',
  STflrid BIGINT DEFAULT 0, STklasse VARCHAR(10) DEFAULT '', SThash VARCHAR(64) DEFAULT '',
  STfreiusr VARCHAR(50) DEFAULT '', STfreidat DATETIME, STcheckout INT DEFAULT 0, STcloud INT DEFAULT 0, STinaktiv INT DEFAULT 0,
  STweb TINYINT(1) DEFAULT 0, STstoremode VARCHAR(10) DEFAULT '', STrevision BIGINT DEFAULT 0, STprev BIGINT DEFAULT 0, STnext BIGINT DEFAULT 0,
  STloek VARCHAR(1) DEFAULT '', STeruser VARCHAR(50), STerda DATETIME, STaeuser VARCHAR(50), STaeda DATETIME,
  KEY STflrid (STflrid)
);

-- Links of stored documents to addresses, units, projects, contracts, invoices, defects, cases, trades.
CREATE TABLE DOK_AD (DADadnr BIGINT NOT NULL, DADstoreid BIGINT NOT NULL, PRIMARY KEY (DADadnr, DADstoreid));
CREATE TABLE DOK_TOP (
  DTOprojektnr BIGINT NOT NULL, DTOeinheitennr VARCHAR(50) NOT NULL, DTOstoreid BIGINT NOT NULL,
  DTOaeuser VARCHAR(50), DTOaeda DATETIME,
  PRIMARY KEY (DTOprojektnr, DTOeinheitennr, DTOstoreid)
);
CREATE TABLE DOK_PJ (DPJprojektnr BIGINT NOT NULL, DPJstoreid BIGINT NOT NULL, PRIMARY KEY (DPJprojektnr, DPJstoreid));
CREATE TABLE DOK_KV (DVKvertragsnr BIGINT NOT NULL, DVKstoreid BIGINT NOT NULL, PRIMARY KEY (DVKvertragsnr, DVKstoreid));
CREATE TABLE DOK_MV (DMVvertragsnr BIGINT NOT NULL, DMVstoreid BIGINT NOT NULL, PRIMARY KEY (DMVvertragsnr, DMVstoreid));
CREATE TABLE DOK_WV (DWVwvnr BIGINT NOT NULL, DWVstoreid BIGINT NOT NULL, PRIMARY KEY (DWVwvnr, DWVstoreid));
CREATE TABLE DOK_AR (DARrechnungsnr BIGINT NOT NULL, DARstoreid BIGINT NOT NULL, PRIMARY KEY (DARrechnungsnr, DARstoreid));
CREATE TABLE DOK_MNG (DMGmngid BIGINT NOT NULL, DMGstoreid BIGINT NOT NULL, PRIMARY KEY (DMGmngid, DMGstoreid));
CREATE TABLE DOK_GF (DGFgfnummer BIGINT NOT NULL, DGFstoreid BIGINT NOT NULL, PRIMARY KEY (DGFgfnummer, DGFstoreid));
CREATE TABLE DOK_GEW (
  DGWprojektnr BIGINT NOT NULL, DGWbaulos VARCHAR(50) NOT NULL, DGWgewgruppe VARCHAR(50) NOT NULL, DGWgewerknr VARCHAR(50) NOT NULL,
  DGWstoreid BIGINT NOT NULL,
  PRIMARY KEY (DGWprojektnr, DGWbaulos, DGWgewgruppe, DGWgewerknr, DGWstoreid)
);

-- Follow-ups and the Outlook sync queue (TMSaktion 1 new, 2 changed, else delete).
CREATE TABLE WIEDERVORLAGE (
  TMNid BIGINT NOT NULL PRIMARY KEY, TMNbenutzer VARCHAR(50) DEFAULT '', TMNart VARCHAR(10) DEFAULT '',
  TMNgfnummer BIGINT DEFAULT 0, TMNmngid BIGINT DEFAULT 0, TMNprojektnr BIGINT DEFAULT 0, TMNeinheitennr VARCHAR(50) DEFAULT '',
  TMNadnr BIGINT DEFAULT 0, TMNkvertragsnr BIGINT DEFAULT 0, TMNwvertragsnr BIGINT DEFAULT 0,
  TMNdatum DATETIME, TMNsubject VARCHAR(255) DEFAULT '', TMNtext TEXT, TMNerledigt INT DEFAULT 0,
  TMNsynch VARCHAR(10) DEFAULT '', TMNentryid VARCHAR(255) DEFAULT '',
  TMNloek VARCHAR(1) DEFAULT '', TMNeruser VARCHAR(50), TMNerda DATETIME, TMNaeuser VARCHAR(50), TMNaeda DATETIME,
  KEY TMNgfnummer (TMNgfnummer), KEY TMNbenutzer (TMNbenutzer), KEY TMNentryid (TMNentryid)
);
CREATE TABLE WIEDERVORLAGE_SYNCH (
  TMSid BIGINT NOT NULL, TMSbenutzer VARCHAR(50) DEFAULT '', TMSbenutzervon VARCHAR(50) DEFAULT '',
  TMSaktion VARCHAR(1) DEFAULT '', TMSentryid VARCHAR(255) DEFAULT '',
  KEY TMSbenutzer (TMSbenutzer, TMSaktion)
);

-- Address groups and members.
CREATE TABLE GRUPPE (
  GRPhgruppe VARCHAR(50) NOT NULL, GRPprojektnr BIGINT NOT NULL, GRPgruppe VARCHAR(50) NOT NULL,
  GRPart VARCHAR(10) DEFAULT '', GRPbezeichnung VARCHAR(255) DEFAULT '', GRPauto VARCHAR(50) DEFAULT '',
  GRPloek VARCHAR(1) DEFAULT '', GRPeruser VARCHAR(50), GRPerda DATETIME, GRPaeuser VARCHAR(50), GRPaeda DATETIME,
  PRIMARY KEY (GRPhgruppe, GRPprojektnr, GRPgruppe)
);
CREATE TABLE GRUPPE_MBR (
  GRMhgruppe VARCHAR(50) NOT NULL, GRMprojektnr BIGINT NOT NULL, GRMgruppe VARCHAR(50) NOT NULL, GRMadnr BIGINT NOT NULL,
  GRMzusendekez VARCHAR(10) DEFAULT '', GRMnomail INT DEFAULT 0,
  GRMloek VARCHAR(1) DEFAULT '', GRMeruser VARCHAR(50), GRMerda DATETIME, GRMaeuser VARCHAR(50), GRMaeda DATETIME,
  PRIMARY KEY (GRMhgruppe, GRMprojektnr, GRMgruppe, GRMadnr), KEY GRMadnr (GRMadnr)
);

-- Newsletter list changes of groups with a list (GRPauto).
CREATE TABLE NEWSLETTER_LOG (
  NLid BIGINT NOT NULL AUTO_INCREMENT PRIMARY KEY, NLauto VARCHAR(50) DEFAULT '', NLadnr BIGINT DEFAULT 0,
  NLemail VARCHAR(255) DEFAULT '', NLaktion VARCHAR(1) DEFAULT '', NLuser VARCHAR(50) DEFAULT '', NLdatum DATETIME
);

-- Campaigns and their enquiries.
CREATE TABLE KAMP (
  KPkid BIGINT NOT NULL PRIMARY KEY, KPprojektnr BIGINT DEFAULT 0, KPbezeichnung VARCHAR(255) DEFAULT '',
  KPgattung VARCHAR(10) DEFAULT '', KPmedium VARCHAR(10) DEFAULT '', KPrubrik VARCHAR(10) DEFAULT '', KPformat VARCHAR(10) DEFAULT '',
  KPtel VARCHAR(50) DEFAULT '', KPmail VARCHAR(255) DEFAULT '', KPinout VARCHAR(10) DEFAULT '',
  KPdatvon DATETIME, KPdatbis DATETIME, KPbemerkungen TEXT,
  KPeruser VARCHAR(50), KPerda DATETIME, KPaeuser VARCHAR(50), KPaeda DATETIME
);
CREATE TABLE KAMPR (
  KPRkid BIGINT NOT NULL, KPRid BIGINT NOT NULL, KPRtyp VARCHAR(10) DEFAULT '', KPRdatum DATETIME,
  KPRherkunft VARCHAR(255) DEFAULT '', KPRname VARCHAR(255) DEFAULT '', KPRmailtel VARCHAR(255) DEFAULT '',
  KPRtext VARCHAR(255) DEFAULT '', KPRbemerkungen TEXT, KPRart VARCHAR(10) DEFAULT '', KPRuser VARCHAR(50) DEFAULT '',
  KPRbereich VARCHAR(10) DEFAULT '', KPRprojektnr BIGINT DEFAULT 0, KPRadnr BIGINT DEFAULT 0, KPRgfnummer BIGINT DEFAULT 0,
  KPRstatus VARCHAR(10) DEFAULT '', KPRmailbody MEDIUMTEXT, KPRxml MEDIUMTEXT,
  KPReruser VARCHAR(50), KPRerda DATETIME, KPRaeuser VARCHAR(50), KPRaeda DATETIME,
  PRIMARY KEY (KPRkid, KPRid)
);

-- Portal data per project ("P", unit "*") and unit ("T"), attachments and change log.
CREATE TABLE WWW (
  WWart VARCHAR(1) NOT NULL, WWprojektnr BIGINT NOT NULL, WWeinheitennr VARCHAR(50) NOT NULL,
  WWguid VARCHAR(64) DEFAULT '', WWadnr BIGINT DEFAULT 0, WWsort BIGINT DEFAULT 0, WWbes VARCHAR(255) DEFAULT '',
  WWhaus VARCHAR(10) DEFAULT '', WWstrasse VARCHAR(255) DEFAULT '', WWhnr VARCHAR(20) DEFAULT '',
  WWgeol DOUBLE DEFAULT 0, WWgeob DOUBLE DEFAULT 0, WWlift VARCHAR(1) DEFAULT '', WWlink TEXT,
  WWvktop VARCHAR(1) DEFAULT '', WWvktopz DECIMAL(18,4) DEFAULT 0, WWvktg DECIMAL(18,4) DEFAULT 0, WWvkcp DECIMAL(18,4) DEFAULT 0,
  WWtext1 TEXT, WWtext2 TEXT, WWtext3 TEXT, WWtext4 TEXT, WWtext5 TEXT,
  PRIMARY KEY (WWart, WWprojektnr, WWeinheitennr), KEY WWguid (WWguid)
);
CREATE TABLE WWW_ANHANG (
  WAprojektnr BIGINT NOT NULL, WAeinheitennr VARCHAR(50) NOT NULL, WAbereich VARCHAR(1) NOT NULL, WAstoreid BIGINT NOT NULL,
  WAsort BIGINT DEFAULT 0, WAtext VARCHAR(255) DEFAULT '', WAhomepage VARCHAR(10) DEFAULT '',
  PRIMARY KEY (WAprojektnr, WAeinheitennr, WAbereich, WAstoreid)
);
CREATE TABLE WWW_LOG (
  WLprojektnr BIGINT NOT NULL, WLeinheitennr VARCHAR(50) NOT NULL, WLportal VARCHAR(50) NOT NULL, WLaktion VARCHAR(1) DEFAULT '',
  PRIMARY KEY (WLprojektnr, WLeinheitennr, WLportal)
);

-- Projekte, Einheiten, Verkauf (Kaufverträge, Zahlungspläne, Ausgangsrechnungen, Zahlungen).
-- Firmendatenbank (Pelvetor). Texte '' und Zahlen 0 als Vorgabe, Ja/Nein als TINYINT(1) (wahr = -1).

CREATE TABLE PROJEKT (
  PJprojektnr BIGINT NOT NULL DEFAULT 0,
  PJabstellplaetze DECIMAL(18,4) DEFAULT 0,
  PJadbauherr BIGINT DEFAULT 0,
  PJadbauleiter BIGINT DEFAULT 0,
  PJadenergie BIGINT DEFAULT 0,
  PJadfinbank BIGINT DEFAULT 0,
  PJadgas BIGINT DEFAULT 0,
  PJadhausverwaltung BIGINT DEFAULT 0,
  PJadtreuhaender BIGINT DEFAULT 0,
  PJadversicherung BIGINT DEFAULT 0,
  PJaeda DATETIME,
  PJaedatBAS DATETIME,
  PJaeuser VARCHAR(50) DEFAULT '',
  PJaeuserBAS VARCHAR(100) DEFAULT '',
  PJanteil DECIMAL(18,4) DEFAULT 0,
  PJbank VARCHAR(100) DEFAULT '',
  PJbankbic VARCHAR(100) DEFAULT '',
  PJbankbicMV VARCHAR(100) DEFAULT '',
  PJbankbicTH VARCHAR(100) DEFAULT '',
  PJbankblz VARCHAR(100) DEFAULT '',
  PJbankblzMV VARCHAR(100) DEFAULT '',
  PJbankblzTH VARCHAR(100) DEFAULT '',
  PJbankiban VARCHAR(100) DEFAULT '',
  PJbankibanMV VARCHAR(100) DEFAULT '',
  PJbankibanTH VARCHAR(100) DEFAULT '',
  PJbankkonto VARCHAR(100) DEFAULT '',
  PJbankkontoMV VARCHAR(100) DEFAULT '',
  PJbankkontoTH VARCHAR(100) DEFAULT '',
  PJbankMV VARCHAR(100) DEFAULT '',
  PJbankTH VARCHAR(100) DEFAULT '',
  PJbankWortlaut TEXT,
  PJbankWortlautMV TEXT,
  PJbankWortlautTH TEXT,
  PJbasvst VARCHAR(100) DEFAULT '',
  PJbaubeginn DATETIME,
  PJbaubeginnVS TINYINT(1) DEFAULT 0,
  PJbaumassezahl DECIMAL(18,4) DEFAULT 0,
  PJbaunutzungsziffer DECIMAL(18,4) DEFAULT 0,
  PJbauzeit DECIMAL(18,4) DEFAULT 0,
  PJbebauteflaeche DECIMAL(18,4) DEFAULT 0,
  PJbefestflaeche DECIMAL(18,4) DEFAULT 0,
  PJbeginndat DATETIME,
  PJbemerkung TEXT,
  PJbereich VARCHAR(100) DEFAULT '',
  PJbezug DATETIME,
  PJbezugVS TINYINT(1) DEFAULT 0,
  PJbrugeschfl DECIMAL(18,4) DEFAULT 0,
  PJbrugeschflUG DECIMAL(18,4) DEFAULT 0,
  PJdach DATETIME,
  PJdachVS TINYINT(1) DEFAULT 0,
  PJdateinr DATETIME,
  PJdatverk DATETIME,
  PJdb1vj DECIMAL(18,4) DEFAULT 0,
  PJdirCloud TEXT,
  PJdirCQR TEXT,
  PJdokRE0 VARCHAR(100) DEFAULT '',
  PJdokRE1 VARCHAR(100) DEFAULT '',
  PJdokRE2 VARCHAR(100) DEFAULT '',
  PJdokRE3 VARCHAR(100) DEFAULT '',
  PJdokRE4 VARCHAR(100) DEFAULT '',
  PJdokRE5 VARCHAR(100) DEFAULT '',
  PJdokRE6 VARCHAR(100) DEFAULT '',
  PJdokRE7 VARCHAR(100) DEFAULT '',
  PJdokRE8 VARCHAR(100) DEFAULT '',
  PJeigen DECIMAL(18,4) DEFAULT 0,
  PJeinheiten DECIMAL(18,4) DEFAULT 0,
  PJeinheitenM2 DECIMAL(18,4) DEFAULT 0,
  PJeinlagezahl VARCHAR(100) DEFAULT '',
  PJekap DECIMAL(18,4) DEFAULT 0,
  PJekapD DATETIME,
  PJendedat DATETIME,
  PJerda DATETIME,
  PJerloesRE DECIMAL(18,4) DEFAULT 0,
  PJeruser VARCHAR(50) DEFAULT '',
  PJfenster DATETIME,
  PJfensterVS TINYINT(1) DEFAULT 0,
  PJfertigdat DATETIME,
  PJfertigdatVS TINYINT(1) DEFAULT 0,
  PJfertigplan DATETIME,
  PJfinanzierung VARCHAR(100) DEFAULT '',
  PJfinbau DECIMAL(18,4) DEFAULT 0,
  PJfinbauvk DECIMAL(18,4) DEFAULT 0,
  PJfingst DECIMAL(18,4) DEFAULT 0,
  PJflallgemeinbereiche DECIMAL(18,4) DEFAULT 0,
  PJfliesen DATETIME,
  PJfliesenVS TINYINT(1) DEFAULT 0,
  PJfllagerkeller DECIMAL(18,4) DEFAULT 0,
  PJfltiefgarage DECIMAL(18,4) DEFAULT 0,
  PJfoto DECIMAL(18,4) DEFAULT 0,
  PJgarantie DATETIME,
  PJgewerbe DECIMAL(18,4) DEFAULT 0,
  PJgewerbeM2 DECIMAL(18,4) DEFAULT 0,
  PJgrundbuchsanteile DECIMAL(18,4) DEFAULT 0,
  PJgrundflaeche DECIMAL(18,4) DEFAULT 0,
  PJgrundflaechenetto DECIMAL(18,4) DEFAULT 0,
  PJgrundkosten DECIMAL(18,4) DEFAULT 0,
  PJgstnummer VARCHAR(100) DEFAULT '',
  PJhabenzins DECIMAL(18,4) DEFAULT 0,
  PJhwbklasse VARCHAR(100) DEFAULT '',
  PJhwbwert DECIMAL(18,4) DEFAULT 0,
  PJinstall DATETIME,
  PJinstallVS TINYINT(1) DEFAULT 0,
  PJkggemeinde VARCHAR(100) DEFAULT '',
  PJkostenRE DECIMAL(18,4) DEFAULT 0,
  PJkostenREvvk DECIMAL(18,4) DEFAULT 0,
  PJkubatur DECIMAL(18,4) DEFAULT 0,
  PJkurzzeichen VARCHAR(100) DEFAULT '',
  PJkvkreg DECIMAL(18,4) DEFAULT 0,
  PJlage VARCHAR(100) DEFAULT '',
  PJlagen TEXT,
  PJland VARCHAR(100) DEFAULT '',
  PJland2 VARCHAR(100) DEFAULT '',
  PJland3 VARCHAR(100) DEFAULT '',
  PJlaufzeitHb DATETIME,
  PJlaufzeitHbMon BIGINT DEFAULT 0,
  PJletztrenr BIGINT DEFAULT 0,
  PJliquid DATETIME,
  PJloek VARCHAR(1) DEFAULT '',
  PJlogo TEXT,
  PJlq DECIMAL(18,4) DEFAULT 0,
  PJlqbbf TINYINT(1) DEFAULT 0,
  PJlqman TINYINT(1) DEFAULT 0,
  PJmailQR TEXT,
  PJmailref TEXT,
  PJmandant VARCHAR(100) DEFAULT '',
  PJmwstproz DECIMAL(18,4) DEFAULT 0,
  PJnabzvst DECIMAL(18,4) DEFAULT 0,
  PJname VARCHAR(100) DEFAULT '',
  PJnetflbuero DECIMAL(18,4) DEFAULT 0,
  PJnetflgesamt DECIMAL(18,4) DEFAULT 0,
  PJnetflgeschaeft DECIMAL(18,4) DEFAULT 0,
  PJnetflwohnen DECIMAL(18,4) DEFAULT 0,
  PJnutzwerte DECIMAL(18,4) DEFAULT 0,
  PJoblg DECIMAL(18,4) DEFAULT 0,
  PJoblgD DATETIME,
  PJort VARCHAR(100) DEFAULT '',
  PJparkplaetze DECIMAL(18,4) DEFAULT 0,
  PJplz VARCHAR(100) DEFAULT '',
  PJprojektart VARCHAR(100) DEFAULT '',
  PJprojektnrDok BIGINT DEFAULT 0,
  PJprojektnrMng BIGINT DEFAULT 0,
  PJprojektstatus VARCHAR(100) DEFAULT '',
  PJprsperre VARCHAR(100) DEFAULT '',
  PJpwaemail TEXT,
  PJrekreis VARCHAR(100) DEFAULT '',
  PJrohbau DATETIME,
  PJrohbauVS TINYINT(1) DEFAULT 0,
  PJrohliste VARCHAR(100) DEFAULT '',
  PJsachb VARCHAR(100) DEFAULT '',
  PJsollzins DECIMAL(18,4) DEFAULT 0,
  PJstamm BIGINT DEFAULT 0,
  PJsteuertyp VARCHAR(100) DEFAULT '',
  PJstrasse VARCHAR(100) DEFAULT '',
  PJteambl VARCHAR(100) DEFAULT '',
  PJteamlk VARCHAR(100) DEFAULT '',
  PJteamlp VARCHAR(100) DEFAULT '',
  PJteamvk VARCHAR(100) DEFAULT '',
  PJtiefgarage DECIMAL(18,4) DEFAULT 0,
  PJuegabe DATETIME,
  PJuegabe2 DATETIME,
  PJuegabe3 DATETIME,
  PJuegabe4 DATETIME,
  PJuegabe5 DATETIME,
  PJuegabeP DECIMAL(18,4) DEFAULT 0,
  PJuegabeP2 DECIMAL(18,4) DEFAULT 0,
  PJuegabeP3 DECIMAL(18,4) DEFAULT 0,
  PJuegabeP4 DECIMAL(18,4) DEFAULT 0,
  PJuegabeP5 DECIMAL(18,4) DEFAULT 0,
  PJuserfibu VARCHAR(100) DEFAULT '',
  PJuserfibu2 VARCHAR(100) DEFAULT '',
  PJuserMNG VARCHAR(100) DEFAULT '',
  PJuserPF1 VARCHAR(100) DEFAULT '',
  PJuserPF2 VARCHAR(100) DEFAULT '',
  PJuserZF VARCHAR(100) DEFAULT '',
  PJuserZF2 VARCHAR(100) DEFAULT '',
  PJustproz DECIMAL(18,4) DEFAULT 0,
  PJvbkAN VARCHAR(100) DEFAULT '',
  PJvbkbmd VARCHAR(100) DEFAULT '',
  PJvbkEN VARCHAR(100) DEFAULT '',
  PJvbkSF VARCHAR(100) DEFAULT '',
  PJvertrag DATETIME,
  PJvksperre VARCHAR(100) DEFAULT '',
  PJvorkalk BIGINT DEFAULT 0,
  PJvvdokument1 TEXT,
  PJvvdokument2 TEXT,
  PJwandfaktor DECIMAL(18,4) DEFAULT 0,
  PJwbf DECIMAL(18,4) DEFAULT 0,
  PJwbffix DECIMAL(18,4) DEFAULT 0,
  PJwbfmax DECIMAL(18,4) DEFAULT 0,
  PJwcd VARCHAR(100) DEFAULT '',
  PJweb TINYINT(1) DEFAULT 0,
  PJwvdokument TEXT,
  PJwvdokument2 TEXT,
  PJzahlplan VARCHAR(100) DEFAULT '',
  PJzfdokument TEXT,
  PJzins DECIMAL(18,4) DEFAULT 0,
  PQbaubeginn DATETIME,
  PQbaubeginnP DECIMAL(18,4) DEFAULT 0,
  PQbezug DATETIME,
  PQbezugP DECIMAL(18,4) DEFAULT 0,
  PQdach DATETIME,
  PQdachP DECIMAL(18,4) DEFAULT 0,
  PQfenster DATETIME,
  PQfensterP DECIMAL(18,4) DEFAULT 0,
  PQfertigdat DATETIME,
  PQfertigdatP DECIMAL(18,4) DEFAULT 0,
  PQfliesen DATETIME,
  PQfliesenP DECIMAL(18,4) DEFAULT 0,
  PQinstall DATETIME,
  PQinstallP DECIMAL(18,4) DEFAULT 0,
  PQrohbau DATETIME,
  PQrohbauP DECIMAL(18,4) DEFAULT 0,
  PRIMARY KEY (PJprojektnr)
);

CREATE TABLE PROJEKT_AD (
  PJAprojektnr BIGINT NOT NULL DEFAULT 0,
  PJAadnr BIGINT NOT NULL DEFAULT 0,
  PJAadnr2 BIGINT NOT NULL DEFAULT 0,
  PJAarbeiten VARCHAR(50) NOT NULL DEFAULT '',
  PJAwvnr BIGINT NOT NULL DEFAULT 0,
  PJAgewgruppe VARCHAR(50) NOT NULL DEFAULT '',
  PJAgewerknr VARCHAR(50) NOT NULL DEFAULT '',
  PJAaeda DATETIME,
  PJAaeuser VARCHAR(50) DEFAULT '',
  PJAarbeitenText TEXT,
  PJAbemerkungen TEXT,
  PJAerda DATETIME,
  PJAeruser VARCHAR(50) DEFAULT '',
  PJAgruppe VARCHAR(100) DEFAULT '',
  PJAkzdruck TINYINT(1) DEFAULT 0,
  PJAkzmail TINYINT(1) DEFAULT 0,
  PJAkzqrc TINYINT(1) DEFAULT 0,
  PJAkzvtl2 TINYINT(1) DEFAULT 0,
  PJAkzvtl3 TINYINT(1) DEFAULT 0,
  PJAloek VARCHAR(1) DEFAULT '',
  PJAsort DECIMAL(18,4) DEFAULT 0,
  PJAzusatz VARCHAR(100) DEFAULT '',
  PRIMARY KEY (PJAprojektnr, PJAadnr, PJAadnr2, PJAarbeiten, PJAwvnr, PJAgewgruppe, PJAgewerknr)
);

CREATE TABLE PROJEKT_EN (
  PEid BIGINT NOT NULL DEFAULT 0,
  PEaeda DATETIME,
  PEaeuser VARCHAR(50) DEFAULT '',
  PEbemerkung TEXT,
  PEbetrag DECIMAL(18,4) DEFAULT 0,
  PEdatum DATETIME,
  PEerda DATETIME,
  PEeruser VARCHAR(50) DEFAULT '',
  PEloek VARCHAR(1) DEFAULT '',
  PEprojektnr BIGINT DEFAULT 0,
  PRIMARY KEY (PEid)
);

CREATE TABLE PROJEKT_USR (
  PJUprojektnr BIGINT NOT NULL DEFAULT 0,
  PJUbenutzer VARCHAR(50) NOT NULL DEFAULT '',
  PJUberechtigung VARCHAR(100) DEFAULT '',
  PRIMARY KEY (PJUprojektnr, PJUbenutzer)
);

CREATE TABLE TOPS (
  TOPprojektnr BIGINT NOT NULL DEFAULT 0,
  TOPeinheitennr VARCHAR(50) NOT NULL DEFAULT '',
  TOPaeda DATETIME,
  TOPaeuser VARCHAR(50) DEFAULT '',
  TOPausführung VARCHAR(100) DEFAULT '',
  TOPausrichtung VARCHAR(100) DEFAULT '',
  TOPausstattung VARCHAR(100) DEFAULT '',
  TOPbalkon DECIMAL(18,4) DEFAULT 0,
  TOPbaueinheit VARCHAR(100) DEFAULT '',
  TOPbaulos VARCHAR(100) DEFAULT '',
  TOPbezeichnung VARCHAR(100) DEFAULT '',
  TOPbkB DECIMAL(18,4) DEFAULT 0,
  TOPbkMwstP DECIMAL(18,4) DEFAULT 0,
  TOPbkN DECIMAL(18,4) DEFAULT 0,
  TOPbäder DECIMAL(18,4) DEFAULT 0,
  TOPduschen DECIMAL(18,4) DEFAULT 0,
  TOPehstatus VARCHAR(100) DEFAULT '',
  TOPehstatus2 VARCHAR(100) DEFAULT '',
  TOPeinheitenart VARCHAR(100) DEFAULT '',
  TOPeinheitennrKE VARCHAR(100) DEFAULT '',
  TOPeinheitennrTG VARCHAR(100) DEFAULT '',
  TOPerda DATETIME,
  TOPeruser VARCHAR(50) DEFAULT '',
  TOPfliesenb DECIMAL(18,4) DEFAULT 0,
  TOPfliesenw DECIMAL(18,4) DEFAULT 0,
  TOPgarten DECIMAL(18,4) DEFAULT 0,
  TOPgeschoss VARCHAR(100) DEFAULT '',
  TOPgrundbuchsanteil DECIMAL(18,4) DEFAULT 0,
  TOPhnr VARCHAR(100) DEFAULT '',
  TOPhwbklasse VARCHAR(100) DEFAULT '',
  TOPhwbwert DECIMAL(18,4) DEFAULT 0,
  TOPkellerabteil DECIMAL(18,4) DEFAULT 0,
  TOPkostst VARCHAR(100) DEFAULT '',
  TOPland VARCHAR(100) DEFAULT '',
  TOPloek VARCHAR(1) DEFAULT '',
  TOPloggia DECIMAL(18,4) DEFAULT 0,
  TOPmiete TINYINT(1) DEFAULT 0,
  TOPmieteB DECIMAL(18,4) DEFAULT 0,
  TOPmieteMwstP DECIMAL(18,4) DEFAULT 0,
  TOPmieteN DECIMAL(18,4) DEFAULT 0,
  TOPnutzflaeche DECIMAL(18,4) DEFAULT 0,
  TOPnutzwert DECIMAL(18,4) DEFAULT 0,
  TOPobjekt VARCHAR(100) DEFAULT '',
  TOPobjektart VARCHAR(100) DEFAULT '',
  TOPobjektKurz VARCHAR(100) DEFAULT '',
  TOPort VARCHAR(100) DEFAULT '',
  TOPparifizierung VARCHAR(100) DEFAULT '',
  TOPparkett DECIMAL(18,4) DEFAULT 0,
  TOPplz VARCHAR(100) DEFAULT '',
  TOPregion VARCHAR(100) DEFAULT '',
  TOPrzrate DECIMAL(18,4) DEFAULT 0,
  TOPschluessel VARCHAR(100) DEFAULT '',
  TOPsonstflaeche VARCHAR(100) DEFAULT '',
  TOPsonstige DECIMAL(18,4) DEFAULT 0,
  TOPstrasse VARCHAR(100) DEFAULT '',
  TOPterasse DECIMAL(18,4) DEFAULT 0,
  TOPterrbox DECIMAL(18,4) DEFAULT 0,
  TOPtgsuv VARCHAR(100) DEFAULT '',
  TOPtüren DECIMAL(18,4) DEFAULT 0,
  TOPuegabe BIGINT DEFAULT 0,
  TOPvkadnr BIGINT DEFAULT 0,
  TOPvkadnr2 BIGINT DEFAULT 0,
  TOPvkbembrutto VARCHAR(100) DEFAULT '',
  TOPvkbemnetto VARCHAR(100) DEFAULT '',
  TOPvkISTbrutto DECIMAL(18,4) DEFAULT 0,
  TOPvkISTnetto DECIMAL(18,4) DEFAULT 0,
  TOPvkMODbrutto DECIMAL(18,4) DEFAULT 0,
  TOPvkMODnetto DECIMAL(18,4) DEFAULT 0,
  TOPvkpreisbrutto DECIMAL(18,4) DEFAULT 0,
  TOPvkpreisnetto DECIMAL(18,4) DEFAULT 0,
  TOPvkSOLbrutto DECIMAL(18,4) DEFAULT 0,
  TOPvkSOLnetto DECIMAL(18,4) DEFAULT 0,
  TOPvkZUBbrutto DECIMAL(18,4) DEFAULT 0,
  TOPvkZUBnetto DECIMAL(18,4) DEFAULT 0,
  TOPwannen DECIMAL(18,4) DEFAULT 0,
  TOPwbf TINYINT(1) DEFAULT 0,
  TOPwbfauto DECIMAL(18,4) DEFAULT 0,
  TOPwbfB DECIMAL(18,4) DEFAULT 0,
  TOPwc DECIMAL(18,4) DEFAULT 0,
  TOPwcraum DECIMAL(18,4) DEFAULT 0,
  TOPweb TINYINT(1) DEFAULT 0,
  TOPwohnflaeche DECIMAL(18,4) DEFAULT 0,
  TOPzimmer DECIMAL(18,4) DEFAULT 0,
  PRIMARY KEY (TOPprojektnr, TOPeinheitennr)
);

CREATE TABLE TOPSNU (
  TSNprojektnr BIGINT NOT NULL DEFAULT 0,
  TSNeinheitennr VARCHAR(50) NOT NULL DEFAULT '',
  TSNzugeordnet VARCHAR(100) DEFAULT '',
  PRIMARY KEY (TSNprojektnr, TSNeinheitennr)
);

-- Renaming a unit rewrites this key too.
CREATE TABLE TOPZST (
  TZSprojektnr BIGINT NOT NULL DEFAULT 0,
  TZSeinheitennr VARCHAR(50) NOT NULL DEFAULT ''
);

CREATE TABLE TOP_STATUS (
  TSTprojektnr BIGINT NOT NULL DEFAULT 0,
  TSTeinheitennr VARCHAR(50) NOT NULL DEFAULT '',
  TSTadnr BIGINT NOT NULL DEFAULT 0,
  TSTaeda DATETIME,
  TSTaeuser VARCHAR(50) DEFAULT '',
  TSTbemerkung TEXT,
  TSTbindung VARCHAR(100) DEFAULT '',
  TSTbonitaet VARCHAR(100) DEFAULT '',
  TSTerda DATETIME,
  TSTerstdat DATETIME,
  TSTeruser VARCHAR(50) DEFAULT '',
  TSTloek VARCHAR(1) DEFAULT '',
  TSTresdat DATETIME,
  TSTvertragsnr BIGINT DEFAULT 0,
  TSTvkstatus VARCHAR(100) DEFAULT '',
  TSTvkstatusEH VARCHAR(100) DEFAULT '',
  PRIMARY KEY (TSTprojektnr, TSTeinheitennr, TSTadnr),
  INDEX (TSTadnr)
);

CREATE TABLE KVERTRAG (
  KVKvertragsnr BIGINT NOT NULL DEFAULT 0,
  KVKadnr BIGINT DEFAULT 0,
  KVKadnr2 BIGINT DEFAULT 0,
  KVKadnr3 BIGINT DEFAULT 0,
  KVKaeda DATETIME,
  KVKaeuser VARCHAR(50) DEFAULT '',
  KVKbaulos VARCHAR(100) DEFAULT '',
  KVKbemerkungen TEXT,
  KVKbesonderes TEXT,
  KVKbezeichnung VARCHAR(100) DEFAULT '',
  KVKbrutto DECIMAL(18,4) DEFAULT 0,
  KVKbruttoMP DECIMAL(18,4) DEFAULT 0,
  KVKbruttoRE DECIMAL(18,4) DEFAULT 0,
  KVKchkbefr VARCHAR(100) DEFAULT '',
  KVKdatum DATETIME,
  KVKerda DATETIME,
  KVKeruser VARCHAR(50) DEFAULT '',
  KVKfreikonv VARCHAR(100) DEFAULT '',
  KVKgarantie VARCHAR(100) DEFAULT '',
  KVKglrecht TEXT,
  KVKglvertrag TEXT,
  KVKgrundbuch DATETIME,
  KVKgueterstand VARCHAR(100) DEFAULT '',
  KVKkonto VARCHAR(100) DEFAULT '',
  KVKkunde VARCHAR(100) DEFAULT '',
  KVKkvgfnrpos BIGINT DEFAULT 0,
  KVKkvgfnummer BIGINT DEFAULT 0,
  KVKletztzahltermin VARCHAR(100) DEFAULT '',
  KVKloek VARCHAR(1) DEFAULT '',
  KVKmwst DECIMAL(18,4) DEFAULT 0,
  KVKmwstMP DECIMAL(18,4) DEFAULT 0,
  KVKmwstproz DECIMAL(18,4) DEFAULT 0,
  KVKmwstRE DECIMAL(18,4) DEFAULT 0,
  KVKnetto DECIMAL(18,4) DEFAULT 0,
  KVKnettoMP DECIMAL(18,4) DEFAULT 0,
  KVKnettoRE DECIMAL(18,4) DEFAULT 0,
  KVKobjadresse TEXT,
  KVKpar40ra DATETIME,
  KVKpauschRG DECIMAL(18,4) DEFAULT 0,
  KVKprojektnr BIGINT DEFAULT 0,
  KVKrabatt DECIMAL(18,4) DEFAULT 0,
  KVKskonto DECIMAL(18,4) DEFAULT 0,
  KVKskontotage BIGINT DEFAULT 0,
  KVKstatus VARCHAR(100) DEFAULT '',
  KVKstatusIR BIGINT DEFAULT 0,
  KVKsteuertyp VARCHAR(100) DEFAULT '',
  KVKTHaktenzahl VARCHAR(100) DEFAULT '',
  KVKTHausldatantrag DATETIME,
  KVKTHausldatbewill DATETIME,
  KVKTHauslgv VARCHAR(100) DEFAULT '',
  KVKthbank VARCHAR(100) DEFAULT '',
  KVKthbankbez VARCHAR(100) DEFAULT '',
  KVKthbic VARCHAR(100) DEFAULT '',
  KVKTHdatanbot DATETIME,
  KVKTHdateingrest DATETIME,
  KVKTHdateinsw DATETIME,
  KVKTHdatentwurf DATETIME,
  KVKTHdatfinonline DATETIME,
  KVKTHdatgrundbantrag DATETIME,
  KVKTHdatgrundbzusage DATETIME,
  KVKTHdatrak DATETIME,
  KVKTHdattreuhand DATETIME,
  KVKTHdatvertrag DATETIME,
  KVKTHeigenmittel DECIMAL(18,4) DEFAULT 0,
  KVKTHeigenmittelRE DECIMAL(18,4) DEFAULT 0,
  KVKTHfinanzierung VARCHAR(100) DEFAULT '0',
  KVKthiban VARCHAR(100) DEFAULT '',
  KVKthkonto VARCHAR(100) DEFAULT '',
  KVKthkontobez VARCHAR(100) DEFAULT '',
  KVKTHpfandurkunde VARCHAR(100) DEFAULT '',
  KVKTHsonder VARCHAR(100) DEFAULT '',
  KVKTHtbzahl VARCHAR(100) DEFAULT '',
  KVKTHtreuhand VARCHAR(100) DEFAULT '',
  KVKTHvollmacht VARCHAR(100) DEFAULT '',
  KVKtops TEXT,
  KVKuebergabe DATETIME,
  KVKunterschrift DATETIME,
  KVKunterzeichnet TINYINT(1) DEFAULT 0,
  KVKverkaeufer VARCHAR(100) DEFAULT '',
  KVKvertragsart VARCHAR(100) DEFAULT '',
  KVKvorlagenr BIGINT DEFAULT 0,
  KVKvvgfnrpos BIGINT DEFAULT 0,
  KVKvvgfnummer BIGINT DEFAULT 0,
  KVKwbf VARCHAR(100) DEFAULT '',
  KVKzahlziel BIGINT DEFAULT 0,
  KVKzinsdatum DATETIME,
  KVKzinssatz DECIMAL(18,4) DEFAULT 0,
  KVKzpname VARCHAR(100) DEFAULT '',
  PRIMARY KEY (KVKvertragsnr),
  INDEX (KVKprojektnr)
);

CREATE TABLE KVERTRAG_POS (
  KVPvertragsnr BIGINT NOT NULL DEFAULT 0,
  KVPposnr BIGINT NOT NULL DEFAULT 0,
  KVPaeda DATETIME,
  KVPaeuser VARCHAR(50) DEFAULT '',
  KVPangefordert DATETIME,
  KVPanteilproz DECIMAL(18,4) DEFAULT 0,
  KVParechnungsnr BIGINT DEFAULT 0,
  KVParechnungspos BIGINT DEFAULT 0,
  KVPaufZA TINYINT(1) DEFAULT 0,
  KVPbrutto DECIMAL(18,4) DEFAULT 0,
  KVPdatbezahlt DATETIME,
  KVPeinbehalt DECIMAL(18,4) DEFAULT 0,
  KVPerda DATETIME,
  KVPeruser VARCHAR(50) DEFAULT '',
  KVPfaellig DATETIME,
  KVPirechnungsnr BIGINT DEFAULT 0,
  KVPirechnungspos BIGINT DEFAULT 0,
  KVPjahr BIGINT DEFAULT 0,
  KVPloek VARCHAR(1) DEFAULT '',
  KVPmeh VARCHAR(100) DEFAULT '',
  KVPmenge DECIMAL(18,4) DEFAULT 0,
  KVPmmxls BIGINT DEFAULT 0,
  KVPmwst DECIMAL(18,4) DEFAULT 0,
  KVPmwstkz BIGINT DEFAULT 0,
  KVPmwstproz DECIMAL(18,4) DEFAULT 0,
  KVPnetto DECIMAL(18,4) DEFAULT 0,
  KVPpositionsart VARCHAR(100) DEFAULT '',
  KVPpreis DECIMAL(18,4) DEFAULT 0,
  KVPtext TEXT,
  KVPthz BIGINT DEFAULT 0,
  KVPzahlung VARCHAR(100) DEFAULT '',
  KVPzahlungerwartet DATETIME,
  PRIMARY KEY (KVPvertragsnr, KVPposnr)
);

CREATE TABLE KVERTRAG_TOP (
  KVTvertragsnr BIGINT NOT NULL DEFAULT 0,
  KVTprojektnr BIGINT NOT NULL DEFAULT 0,
  KVTeinheitennr VARCHAR(50) NOT NULL DEFAULT '',
  KVTaeda DATETIME,
  KVTaeuser VARCHAR(50) DEFAULT '',
  KVTbrutto DECIMAL(18,4) DEFAULT 0,
  KVTerda DATETIME,
  KVTeruser VARCHAR(50) DEFAULT '',
  KVTloek VARCHAR(1) DEFAULT '',
  KVTmwst DECIMAL(18,4) DEFAULT 0,
  KVTmwstproz DECIMAL(18,4) DEFAULT 0,
  KVTnetto DECIMAL(18,4) DEFAULT 0,
  PRIMARY KEY (KVTvertragsnr, KVTprojektnr, KVTeinheitennr),
  INDEX (KVTprojektnr, KVTeinheitennr)
);

CREATE TABLE KVERTRAG_SWK (
  KSKvertragsnr BIGINT NOT NULL DEFAULT 0,
  KSKswnr BIGINT NOT NULL DEFAULT 0,
  KSKaeda DATETIME,
  KSKaeuser VARCHAR(50) DEFAULT '',
  KSKbeschreibung TEXT,
  KSKbrutto DECIMAL(18,4) DEFAULT 0,
  KSKdatum DATETIME,
  KSKeinheitennr VARCHAR(100) DEFAULT '',
  KSKerda DATETIME,
  KSKeruser VARCHAR(50) DEFAULT '',
  KSKgfnrpos BIGINT DEFAULT 0,
  KSKgfnummer BIGINT DEFAULT 0,
  KSKkzth VARCHAR(100) DEFAULT '',
  KSKmwst DECIMAL(18,4) DEFAULT 0,
  KSKmwstproz DECIMAL(18,4) DEFAULT 0,
  KSKnetto DECIMAL(18,4) DEFAULT 0,
  KSKprojektnr BIGINT DEFAULT 0,
  KSKstoreid BIGINT DEFAULT 0,
  PRIMARY KEY (KSKvertragsnr, KSKswnr)
);

CREATE TABLE KVERTRAG_SWP (
  KSPvertragsnr BIGINT NOT NULL DEFAULT 0,
  KSPswnr BIGINT NOT NULL DEFAULT 0,
  KSPposnr BIGINT NOT NULL DEFAULT 0,
  KSPaeda DATETIME,
  KSPaeuser VARCHAR(50) DEFAULT '',
  KSPangefordert DATETIME,
  KSPanteilproz DECIMAL(18,4) DEFAULT 0,
  KSParechnungsnr BIGINT DEFAULT 0,
  KSParechnungspos BIGINT DEFAULT 0,
  KSPbrutto DECIMAL(18,4) DEFAULT 0,
  KSPerda DATETIME,
  KSPeruser VARCHAR(50) DEFAULT '',
  KSPmwst DECIMAL(18,4) DEFAULT 0,
  KSPmwstproz DECIMAL(18,4) DEFAULT 0,
  KSPnetto DECIMAL(18,4) DEFAULT 0,
  KSPtext TEXT,
  KSPzahlung VARCHAR(100) DEFAULT '',
  PRIMARY KEY (KSPvertragsnr, KSPswnr, KSPposnr)
);

CREATE TABLE KVERTRAG_BG (
  KVBvertragsnr BIGINT NOT NULL DEFAULT 0,
  KVBposnr BIGINT NOT NULL DEFAULT 0,
  KVBadnrbank BIGINT DEFAULT 0,
  KVBadnrbankP BIGINT DEFAULT 0,
  KVBaeda DATETIME,
  KVBaeuser VARCHAR(50) DEFAULT '',
  KVBbemerkung TEXT,
  KVBbetrag DECIMAL(18,4) DEFAULT 0,
  KVBdatablauf DATETIME,
  KVBdatausgestellt DATETIME,
  KVBdatrueckgabe DATETIME,
  KVBeinmalerlag DECIMAL(18,4) DEFAULT 0,
  KVBerda DATETIME,
  KVBeruser VARCHAR(50) DEFAULT '',
  KVBgarantieart VARCHAR(100) DEFAULT '',
  KVBloek VARCHAR(1) DEFAULT '',
  KVBnummer VARCHAR(100) DEFAULT '',
  KVBstoreid BIGINT DEFAULT 0,
  PRIMARY KEY (KVBvertragsnr, KVBposnr)
);

CREATE TABLE KVERTRAG_AD (
  KVAvertragsnr BIGINT NOT NULL DEFAULT 0,
  KVAadnr BIGINT NOT NULL DEFAULT 0,
  PRIMARY KEY (KVAvertragsnr, KVAadnr)
);

CREATE TABLE BAULOS (
  BLprojektnr BIGINT NOT NULL DEFAULT 0,
  BLbaulos VARCHAR(50) NOT NULL DEFAULT '',
  BLaeda DATETIME,
  BLaeuser VARCHAR(50) DEFAULT '',
  BLanschrift TEXT,
  BLbaubeginn DATETIME,
  BLbaubeginnVS TINYINT(1) DEFAULT 0,
  BLbemerkung TEXT,
  BLbezug DATETIME,
  BLbezugVS TINYINT(1) DEFAULT 0,
  BLdach DATETIME,
  BLdachVS TINYINT(1) DEFAULT 0,
  BLerda DATETIME,
  BLeruser VARCHAR(50) DEFAULT '',
  BLfenster DATETIME,
  BLfensterVS TINYINT(1) DEFAULT 0,
  BLfertigdat DATETIME,
  BLfertigdatVS TINYINT(1) DEFAULT 0,
  BLfliesen DATETIME,
  BLfliesenVS TINYINT(1) DEFAULT 0,
  BLgarantie DATETIME,
  BLgrundkosten DECIMAL(18,4) DEFAULT 0,
  BLhwbklasse VARCHAR(100) DEFAULT '',
  BLhwbwert DECIMAL(18,4) DEFAULT 0,
  BLinstall DATETIME,
  BLinstallVS TINYINT(1) DEFAULT 0,
  BLloek VARCHAR(1) DEFAULT '',
  BLrohbau DATETIME,
  BLrohbauVS TINYINT(1) DEFAULT 0,
  BLsort DECIMAL(18,4) DEFAULT 0,
  BLwbf DECIMAL(18,4) DEFAULT 0,
  BLwbffix DECIMAL(18,4) DEFAULT 0,
  PRIMARY KEY (BLprojektnr, BLbaulos)
);

CREATE TABLE ZAHLPLAN (
  ZPKzpname VARCHAR(50) NOT NULL DEFAULT '',
  ZPKaeda DATETIME,
  ZPKaeuser VARCHAR(50) DEFAULT '',
  ZPKbemerkung TEXT,
  ZPKbezeichnung VARCHAR(100) DEFAULT '',
  ZPKerda DATETIME,
  ZPKeruser VARCHAR(50) DEFAULT '',
  ZPKgrundlage VARCHAR(100) DEFAULT '',
  ZPKland VARCHAR(100) DEFAULT '',
  ZPKloek VARCHAR(1) DEFAULT '',
  ZPKsort DECIMAL(18,4) DEFAULT 0,
  ZPKvorlagedokument TEXT,
  PRIMARY KEY (ZPKzpname)
);

CREATE TABLE ZAHLPLAN_POS (
  ZPPzpname VARCHAR(50) NOT NULL DEFAULT '',
  ZPPposnr BIGINT NOT NULL DEFAULT 0,
  ZPPaeda DATETIME,
  ZPPaeuser VARCHAR(50) DEFAULT '',
  ZPPanteil DECIMAL(18,4) DEFAULT 0,
  ZPPbezeichnung VARCHAR(100) DEFAULT '',
  ZPPeinbehalt DECIMAL(18,4) DEFAULT 0,
  ZPPerda DATETIME,
  ZPPeruser VARCHAR(50) DEFAULT '',
  ZPPloek VARCHAR(1) DEFAULT '',
  ZPPmwst TINYINT(1) DEFAULT 0,
  ZPPzahlungstermin VARCHAR(100) DEFAULT '',
  PRIMARY KEY (ZPPzpname, ZPPposnr)
);

CREATE TABLE AR (
  ARKarechnungsnr BIGINT NOT NULL DEFAULT 0,
  ARKadnr BIGINT DEFAULT 0,
  ARKadnr2 BIGINT DEFAULT 0,
  ARKaeda DATETIME,
  ARKaeuser VARCHAR(50) DEFAULT '',
  ARKausbuchkz TINYINT(1) DEFAULT 0,
  ARKazok VARCHAR(100) DEFAULT '',
  ARKbelegnummer VARCHAR(100) DEFAULT '',
  ARKbenutzerfuer VARCHAR(100) DEFAULT '',
  ARKbereich VARCHAR(100) DEFAULT '',
  ARKbezahlt DECIMAL(18,4) DEFAULT 0,
  ARKbrutto DECIMAL(18,4) DEFAULT 0,
  ARKbuchkz VARCHAR(100) DEFAULT '',
  ARKdatbezahlt DATETIME,
  ARKdatum DATETIME,
  ARKeinbehalt DECIMAL(18,4) DEFAULT 0,
  ARKeinbehaltproz DECIMAL(18,4) DEFAULT 0,
  ARKerda DATETIME,
  ARKernr BIGINT DEFAULT 0,
  ARKeruser VARCHAR(50) DEFAULT '',
  ARKfaellig DATETIME,
  ARKfaelligtext TEXT,
  ARKftext TEXT,
  ARKgfnrpos BIGINT DEFAULT 0,
  ARKgfnummer BIGINT DEFAULT 0,
  ARKktext TEXT,
  ARKkzEM VARCHAR(100) DEFAULT '',
  ARKleistungszeitraum VARCHAR(100) DEFAULT '',
  ARKloek VARCHAR(1) DEFAULT '',
  ARKlzr VARCHAR(100) DEFAULT '',
  ARKmahndatum DATETIME,
  ARKmahnsperre TINYINT(1) DEFAULT 0,
  ARKmahnstufe VARCHAR(100) DEFAULT '',
  ARKmandant VARCHAR(100) DEFAULT '',
  ARKmwst DECIMAL(18,4) DEFAULT 0,
  ARKmwstproz DECIMAL(18,4) DEFAULT 0,
  ARKnetto DECIMAL(18,4) DEFAULT 0,
  ARKoffen DECIMAL(18,4) DEFAULT 0,
  ARKpm TINYINT(1) DEFAULT 0,
  ARKprojektnr BIGINT DEFAULT 0,
  ARKrabatt DECIMAL(18,4) DEFAULT 0,
  ARKrechart VARCHAR(100) DEFAULT '',
  ARKrekreis VARCHAR(100) DEFAULT '',
  ARKskonto DECIMAL(18,4) DEFAULT 0,
  ARKstatus VARCHAR(100) DEFAULT '',
  ARKsteuertyp VARCHAR(100) DEFAULT '',
  ARKstoreid BIGINT DEFAULT 0,
  ARKstoreid2 BIGINT DEFAULT 0,
  ARKthz BIGINT DEFAULT 0,
  ARKuser VARCHAR(50) DEFAULT '',
  ARKvbkSF VARCHAR(100) DEFAULT '',
  ARKvertragsart VARCHAR(100) DEFAULT '',
  ARKvertragsnr BIGINT DEFAULT 0,
  PRIMARY KEY (ARKarechnungsnr),
  INDEX (ARKvertragsnr),
  INDEX (ARKprojektnr)
);

CREATE TABLE AR_POS (
  ARParechnungsnr BIGINT NOT NULL DEFAULT 0,
  ARParechnungspos BIGINT NOT NULL DEFAULT 0,
  ARPanteilproz DECIMAL(18,4) DEFAULT 0,
  ARPanzahl DECIMAL(18,4) DEFAULT 0,
  ARPbrutto DECIMAL(18,4) DEFAULT 0,
  ARPbruttoEM DECIMAL(18,4) DEFAULT 0,
  ARPkzEM VARCHAR(100) DEFAULT '',
  ARPkzth VARCHAR(100) DEFAULT '',
  ARPmeh VARCHAR(100) DEFAULT '',
  ARPmwst DECIMAL(18,4) DEFAULT 0,
  ARPmwstEM DECIMAL(18,4) DEFAULT 0,
  ARPmwstkz BIGINT DEFAULT 0,
  ARPnetto DECIMAL(18,4) DEFAULT 0,
  ARPnettoEM DECIMAL(18,4) DEFAULT 0,
  ARPpositionsart VARCHAR(100) DEFAULT '',
  ARPpreis DECIMAL(18,4) DEFAULT 0,
  ARPtext TEXT,
  PRIMARY KEY (ARParechnungsnr, ARParechnungspos)
);

CREATE TABLE AR_TXT (
  ARTarechnungsnr BIGINT NOT NULL DEFAULT 0,
  ARTarechnungspos BIGINT NOT NULL DEFAULT 0,
  ARTbetrag DECIMAL(18,4) DEFAULT 0,
  ARTmwst VARCHAR(100) DEFAULT '',
  ARTtext TEXT,
  PRIMARY KEY (ARTarechnungsnr, ARTarechnungspos)
);

CREATE TABLE AR_POSXML (
  ARXarechnungsnr BIGINT NOT NULL DEFAULT 0,
  ARXarechnungspos BIGINT NOT NULL DEFAULT 0,
  ARXmwstp DECIMAL(18,4) DEFAULT 0,
  ARXnetto DECIMAL(18,4) DEFAULT 0,
  ARXtext TEXT,
  PRIMARY KEY (ARXarechnungsnr, ARXarechnungspos)
);

CREATE TABLE ZAHLUNG (
  ZLGzahlungsnr BIGINT NOT NULL DEFAULT 0,
  ZLGadnr BIGINT DEFAULT 0,
  ZLGadnr2 BIGINT DEFAULT 0,
  ZLGaeda DATETIME,
  ZLGaeuser VARCHAR(50) DEFAULT '',
  ZLGarechnungsnr BIGINT DEFAULT 0,
  ZLGart VARCHAR(100) DEFAULT '',
  ZLGbetrag DECIMAL(18,4) DEFAULT 0,
  ZLGdatum DATETIME,
  ZLGerda DATETIME,
  ZLGeruser VARCHAR(50) DEFAULT '',
  ZLGloek VARCHAR(1) DEFAULT '',
  ZLGprojektnr BIGINT DEFAULT 0,
  ZLGtext TEXT,
  ZLGvertragsnr BIGINT DEFAULT 0,
  PRIMARY KEY (ZLGzahlungsnr),
  INDEX (ZLGarechnungsnr),
  INDEX (ZLGvertragsnr)
);

-- Die Listen lesen dazu die Sicht `Abfrage CODE_POS EINHEITENART` (db/Pelvetor.sql, CTPtxt3 '1' = Haupteinheit,
-- CTPtxt5 Art W/G/P/S) und ADRESSE, WWW, GRUPPE_MBR, DOK_KV, DOK_AR, WIEDERVORLAGE, GEWERKE, WVERTRAG, MVERTRAG(_TOP).

-- Gewerke, Werkverträge, Eingangsrechnungen, Einbehalte, Mietverträge, Buchhaltung, Mängel,
-- Liquidität. Firmendatenbank (Pelvetor). Texte '' und Zahlen 0 als Vorgabe, Ja/Nein als TINYINT(1)
-- (wahr = -1). Schlüssel wie die Read_X der Business-Objekte.

-- Gewerke (Kostenplan) eines Projekts je Baulos, Gewerkgruppe und Gewerknummer.
CREATE TABLE GEWERKE (
  GEWprojektnr BIGINT NOT NULL DEFAULT 0,
  GEWbaulos VARCHAR(50) NOT NULL DEFAULT '',
  GEWgewgruppe VARCHAR(50) NOT NULL DEFAULT '',
  GEWgewerknr VARCHAR(50) NOT NULL DEFAULT '',
  GEWaeda DATETIME,
  GEWaeuser VARCHAR(50) DEFAULT '',
  GEWangebot TINYINT(1) DEFAULT 0,
  GEWart VARCHAR(255) DEFAULT '',
  GEWaufschlag DECIMAL(18,4) DEFAULT 0,
  GEWbemerkung TEXT,
  GEWberechnung VARCHAR(255) DEFAULT '',
  GEWbezeichnung VARCHAR(255) DEFAULT '',
  GEWerda DATETIME,
  GEWeruser VARCHAR(50) DEFAULT '',
  GEWfb_brutto DECIMAL(18,4) DEFAULT 0,
  GEWfb_netto DECIMAL(18,4) DEFAULT 0,
  GEWfb_ust DECIMAL(18,4) DEFAULT 0,
  GEWgewgruppeU VARCHAR(50) DEFAULT '',
  GEWgwvorlage VARCHAR(255) DEFAULT '',
  GEWintern TINYINT(1) DEFAULT 0,
  GEWka_brutto DECIMAL(18,4) DEFAULT 0,
  GEWka_netto DECIMAL(18,4) DEFAULT 0,
  GEWka_ust DECIMAL(18,4) DEFAULT 0,
  GEWkonto VARCHAR(255) DEFAULT '',
  GEWkostenart VARCHAR(255) DEFAULT '',
  GEWkostSt VARCHAR(255) DEFAULT '',
  GEWkostTr VARCHAR(255) DEFAULT '',
  GEWks_brutto DECIMAL(18,4) DEFAULT 0,
  GEWks_netto DECIMAL(18,4) DEFAULT 0,
  GEWks_ust DECIMAL(18,4) DEFAULT 0,
  GEWkzabgerechnet TINYINT(1) DEFAULT 0,
  GEWkzprks TINYINT(1) DEFAULT 0,
  GEWkzvergeben TINYINT(1) DEFAULT 0,
  GEWloek VARCHAR(1) DEFAULT '',
  GEWnt_brutto DECIMAL(18,4) DEFAULT 0,
  GEWnt_netto DECIMAL(18,4) DEFAULT 0,
  GEWnt_ust DECIMAL(18,4) DEFAULT 0,
  GEWnummer VARCHAR(255) DEFAULT '',
  GEWpr_brutto DECIMAL(18,4) DEFAULT 0,
  GEWpr_bruttoA DECIMAL(18,4) DEFAULT 0,
  GEWpr_netto DECIMAL(18,4) DEFAULT 0,
  GEWpr_nettoA DECIMAL(18,4) DEFAULT 0,
  GEWpr_ust DECIMAL(18,4) DEFAULT 0,
  GEWpr_ustA DECIMAL(18,4) DEFAULT 0,
  GEWps_brutto DECIMAL(18,4) DEFAULT 0,
  GEWps_netto DECIMAL(18,4) DEFAULT 0,
  GEWps_ust DECIMAL(18,4) DEFAULT 0,
  GEWre_brutto DECIMAL(18,4) DEFAULT 0,
  GEWre_netto DECIMAL(18,4) DEFAULT 0,
  GEWre_ust DECIMAL(18,4) DEFAULT 0,
  GEWsolldb DECIMAL(18,4) DEFAULT 0,
  GEWstoreid BIGINT DEFAULT 0,
  GEWustproz DECIMAL(18,4) DEFAULT 0,
  GEWvp_brutto DECIMAL(18,4) DEFAULT 0,
  GEWvp_netto DECIMAL(18,4) DEFAULT 0,
  GEWvp_ust DECIMAL(18,4) DEFAULT 0,
  GEWvs_brutto DECIMAL(18,4) DEFAULT 0,
  GEWvs_netto DECIMAL(18,4) DEFAULT 0,
  GEWvs_ust DECIMAL(18,4) DEFAULT 0,
  GEWwert DECIMAL(18,4) DEFAULT 0,
  GEWza_brutto DECIMAL(18,4) DEFAULT 0,
  GEWza_netto DECIMAL(18,4) DEFAULT 0,
  GEWza_ust DECIMAL(18,4) DEFAULT 0,
  PRIMARY KEY (GEWprojektnr, GEWbaulos, GEWgewgruppe, GEWgewerknr)
);

-- Umbuchungen zwischen Gewerken.
CREATE TABLE GEWHST (
  GWHid BIGINT NOT NULL DEFAULT 0,
  GWHaeda DATETIME,
  GWHaeuser VARCHAR(50) DEFAULT '',
  GWHbaulos VARCHAR(50) DEFAULT '',
  GWHbetrag DECIMAL(18,4) DEFAULT 0,
  GWHbezeichnung VARCHAR(255) DEFAULT '',
  GWHgewerknr VARCHAR(50) DEFAULT '',
  GWHgewerknr2 VARCHAR(50) DEFAULT '',
  GWHgewgruppe VARCHAR(50) DEFAULT '',
  GWHgewgruppe2 VARCHAR(50) DEFAULT '',
  GWHprojektnr BIGINT DEFAULT 0,
  PRIMARY KEY (GWHid)
);

-- Fertigstellungsgrad eines Gewerks je Monat.
CREATE TABLE GEWFST (
  GFSprojektnr BIGINT NOT NULL DEFAULT 0,
  GFSbaulos VARCHAR(50) NOT NULL DEFAULT '',
  GFSgewgruppe VARCHAR(50) NOT NULL DEFAULT '',
  GFSgewerknr VARCHAR(50) NOT NULL DEFAULT '',
  GFSdat DATETIME NOT NULL,
  GFSfstproz DECIMAL(18,4) DEFAULT 0,
  PRIMARY KEY (GFSprojektnr, GFSbaulos, GFSgewgruppe, GFSgewerknr, GFSdat)
);

-- Gewerkvorlagen und ihre Positionen.
CREATE TABLE GEWERK_VORLAGE (
  GWKgwvorlage VARCHAR(50) NOT NULL DEFAULT '',
  GWKaeda DATETIME,
  GWKaeuser VARCHAR(50) DEFAULT '',
  GWKbemerkung TEXT,
  GWKbezeichnung VARCHAR(255) DEFAULT '',
  GWKerda DATETIME,
  GWKeruser VARCHAR(50) DEFAULT '',
  GWKland VARCHAR(255) DEFAULT '',
  GWKloek VARCHAR(1) DEFAULT '',
  PRIMARY KEY (GWKgwvorlage)
);

CREATE TABLE GEWERK_VORLAGE_POS (
  GWPgwvorlage VARCHAR(50) NOT NULL DEFAULT '',
  GWPgewgruppe VARCHAR(50) NOT NULL DEFAULT '',
  GWPgewgruppeU VARCHAR(50) NOT NULL DEFAULT '',
  GWPgewerknr VARCHAR(50) NOT NULL DEFAULT '',
  GWPaeda DATETIME,
  GWPaeuser VARCHAR(50) DEFAULT '',
  GWPart VARCHAR(255) DEFAULT '',
  GWPberechnung VARCHAR(255) DEFAULT '',
  GWPbezeichnung VARCHAR(255) DEFAULT '',
  GWPerda DATETIME,
  GWPeruser VARCHAR(50) DEFAULT '',
  GWPkonto VARCHAR(255) DEFAULT '',
  GWPkostenart VARCHAR(255) DEFAULT '',
  GWPkostSt VARCHAR(255) DEFAULT '',
  GWPkostTr VARCHAR(255) DEFAULT '',
  GWPloek VARCHAR(1) DEFAULT '',
  GWPustproz DECIMAL(18,4) DEFAULT 0,
  GWPwert DECIMAL(18,4) DEFAULT 0,
  PRIMARY KEY (GWPgwvorlage, GWPgewgruppe, GWPgewgruppeU, GWPgewerknr)
);

-- Werkverträge mit Einbehalten, Bankgarantien und Nachträgen.
CREATE TABLE WVERTRAG (
  WVwvnr BIGINT NOT NULL DEFAULT 0,
  WVabnahmedatum DATETIME,
  WVadnr BIGINT DEFAULT 0,
  WVaeda DATETIME,
  WVaeuser VARCHAR(50) DEFAULT '',
  WVangebotdat DATETIME,
  WVangebotnr VARCHAR(255) DEFAULT '',
  WVarbbeginn VARCHAR(255) DEFAULT '',
  WVarbeiten VARCHAR(255) DEFAULT '',
  WVarbeitenCode VARCHAR(255) DEFAULT '',
  WVbauleiter BIGINT DEFAULT 0,
  WVbaulos VARCHAR(50) DEFAULT '',
  WVbemerkung VARCHAR(255) DEFAULT '',
  WVdgnrchk VARCHAR(255) DEFAULT '',
  WVeavorlagenr VARCHAR(255) DEFAULT '',
  WVeinbehalte DECIMAL(18,4) DEFAULT 0,
  WVerda DATETIME,
  WVeruser VARCHAR(50) DEFAULT '',
  WVfertigstellung VARCHAR(255) DEFAULT '',
  WVgarantie DATETIME,
  WVgewerknr VARCHAR(50) DEFAULT '',
  WVgewgruppe VARCHAR(50) DEFAULT '',
  WVgfnrpos BIGINT DEFAULT 0,
  WVgfnrpos2 BIGINT DEFAULT 0,
  WVgfnummer BIGINT DEFAULT 0,
  WVgfnummer2 BIGINT DEFAULT 0,
  WVhaftrl DECIMAL(18,4) DEFAULT 0,
  WVhaftrlbez VARCHAR(255) DEFAULT '',
  WVhaftrldat DATETIME,
  WVintern VARCHAR(255) DEFAULT '',
  WVloek VARCHAR(1) DEFAULT '',
  WVmemo1 VARCHAR(255) DEFAULT '',
  WVmemo2 VARCHAR(255) DEFAULT '',
  WVnpr_brutto DECIMAL(18,4) DEFAULT 0,
  WVnpr_netto DECIMAL(18,4) DEFAULT 0,
  WVnt_brutto DECIMAL(18,4) DEFAULT 0,
  WVnt_netto DECIMAL(18,4) DEFAULT 0,
  WVnvp_brutto DECIMAL(18,4) DEFAULT 0,
  WVnvp_netto DECIMAL(18,4) DEFAULT 0,
  WVpr_brutto DECIMAL(18,4) DEFAULT 0,
  WVpr_netto DECIMAL(18,4) DEFAULT 0,
  WVprojektnr BIGINT DEFAULT 0,
  WVre_brutto DECIMAL(18,4) DEFAULT 0,
  WVre_netto DECIMAL(18,4) DEFAULT 0,
  WVreermittlung VARCHAR(255) DEFAULT '',
  WVrevCharge VARCHAR(255) DEFAULT '',
  WVskonto1 DECIMAL(18,4) DEFAULT 0,
  WVskonto2 DECIMAL(18,4) DEFAULT 0,
  WVskontotage1 BIGINT DEFAULT 0,
  WVskontotage2 BIGINT DEFAULT 0,
  WVsrfrist BIGINT DEFAULT 0,
  WVstatus VARCHAR(255) DEFAULT '',
  WVtrfrist BIGINT DEFAULT 0,
  WVustproz DECIMAL(18,4) DEFAULT 0,
  WVvergabe DATETIME,
  WVvertragsdat DATETIME,
  WVvertragsnr VARCHAR(255) DEFAULT '',
  WVvp_brutto DECIMAL(18,4) DEFAULT 0,
  WVvp_netto DECIMAL(18,4) DEFAULT 0,
  WVvs_brutto DECIMAL(18,4) DEFAULT 0,
  WVvs_netto DECIMAL(18,4) DEFAULT 0,
  WVwcode VARCHAR(255) DEFAULT '',
  WVwkurs DECIMAL(18,4) DEFAULT 0,
  WVza_brutto DECIMAL(18,4) DEFAULT 0,
  WVza_netto DECIMAL(18,4) DEFAULT 0,
  WVzahlziel BIGINT DEFAULT 0,
  WVzahlzielTR BIGINT DEFAULT 0,
  PRIMARY KEY (WVwvnr)
);

CREATE TABLE WVERTRAG_EA (
  WVEwvnr BIGINT NOT NULL DEFAULT 0,
  WVEeanr BIGINT NOT NULL DEFAULT 0,
  WVEabzugsart VARCHAR(255) DEFAULT '',
  WVEaeda DATETIME,
  WVEaeuser VARCHAR(50) DEFAULT '',
  WVEberbassr VARCHAR(255) DEFAULT '',
  WVEberbastr VARCHAR(255) DEFAULT '',
  WVEbetrag DECIMAL(18,4) DEFAULT 0,
  WVEbezeichnung VARCHAR(255) DEFAULT '',
  WVEbezugsgroesse VARCHAR(255) DEFAULT '',
  WVEerda DATETIME,
  WVEeruser VARCHAR(50) DEFAULT '',
  WVEprozent DECIMAL(18,4) DEFAULT 0,
  WVEtage BIGINT DEFAULT 0,
  WVEtageTR BIGINT DEFAULT 0,
  PRIMARY KEY (WVEwvnr, WVEeanr)
);

CREATE TABLE WVERTRAG_BG (
  WVBwvnr BIGINT NOT NULL DEFAULT 0,
  WVBposnr BIGINT NOT NULL DEFAULT 0,
  WVBadnrbank BIGINT DEFAULT 0,
  WVBadnrbankP BIGINT DEFAULT 0,
  WVBaeda DATETIME,
  WVBaeuser VARCHAR(50) DEFAULT '',
  WVBbemerkung TEXT,
  WVBbetrag DECIMAL(18,4) DEFAULT 0,
  WVBdatablauf DATETIME,
  WVBdatausgestellt DATETIME,
  WVBdatrueckgabe DATETIME,
  WVBerda DATETIME,
  WVBeruser VARCHAR(50) DEFAULT '',
  WVBgarantieart VARCHAR(255) DEFAULT '',
  WVBloek VARCHAR(1) DEFAULT '',
  WVBnummer VARCHAR(255) DEFAULT '',
  WVBstoreid BIGINT DEFAULT 0,
  PRIMARY KEY (WVBwvnr, WVBposnr)
);

CREATE TABLE WVERTRAG_NACHTRAG (
  WVNwvnr BIGINT NOT NULL DEFAULT 0,
  WVNposnr BIGINT NOT NULL DEFAULT 0,
  WVNaeda DATETIME,
  WVNaeuser VARCHAR(50) DEFAULT '',
  WVNangebotdat DATETIME,
  WVNangebotnr VARCHAR(255) DEFAULT '',
  WVNbrutto DECIMAL(18,4) DEFAULT 0,
  WVNerda DATETIME,
  WVNeruser VARCHAR(50) DEFAULT '',
  WVNgfnrpos BIGINT DEFAULT 0,
  WVNgfnummer BIGINT DEFAULT 0,
  WVNgrundlage TEXT,
  WVNloek VARCHAR(1) DEFAULT '',
  WVNnachtragsart VARCHAR(255) DEFAULT '',
  WVNnetto DECIMAL(18,4) DEFAULT 0,
  WVNprognose TEXT,
  WVNtext TEXT,
  WVNustproz DECIMAL(18,4) DEFAULT 0,
  PRIMARY KEY (WVNwvnr, WVNposnr)
);

-- Eingangsrechnungen (ERwvnr 0 = ohne Werkvertrag) mit Einbehalten, Weiterverrechnungen, Eingangsbuch, ELO, Lieferantenvorgaben.
CREATE TABLE ER (
  ERwvnr BIGINT NOT NULL DEFAULT 0,
  ERposnr BIGINT NOT NULL DEFAULT 0,
  ER1net DECIMAL(18,4) DEFAULT 0,
  ER1ust DECIMAL(18,4) DEFAULT 0,
  ER2net DECIMAL(18,4) DEFAULT 0,
  ER2ust DECIMAL(18,4) DEFAULT 0,
  ERadnr BIGINT DEFAULT 0,
  ERaeda DATETIME,
  ERaeuser VARCHAR(50) DEFAULT '',
  ERarknr BIGINT DEFAULT 0,
  ERbaulos VARCHAR(50) DEFAULT '',
  ERbemerkung VARCHAR(255) DEFAULT '',
  Erbezahlt TINYINT(1) DEFAULT 0,
  ERbrutto DECIMAL(18,4) DEFAULT 0,
  ERbrutto2 DECIMAL(18,4) DEFAULT 0,
  ERbrutto3 DECIMAL(18,4) DEFAULT 0,
  ERbrutto4 DECIMAL(18,4) DEFAULT 0,
  ERbrutto5 DECIMAL(18,4) DEFAULT 0,
  ERbrutto6 DECIMAL(18,4) DEFAULT 0,
  ERbrutto7 DECIMAL(18,4) DEFAULT 0,
  ERbuchkz VARCHAR(255) DEFAULT '',
  ERbuchmon DATETIME,
  ERdatbezahlt DATETIME,
  ERdatum DATETIME,
  ERdgnrchk VARCHAR(255) DEFAULT '',
  EReavorlagennr VARCHAR(255) DEFAULT '',
  ERebDatum DATETIME,
  ERebStatus VARCHAR(255) DEFAULT '',
  EReindat DATETIME,
  ERerda DATETIME,
  ERerechnungsnr VARCHAR(255) DEFAULT '',
  EReruser VARCHAR(50) DEFAULT '',
  ERfaellig DATETIME,
  ERfaellig2 DATETIME,
  ERfbDatum DATETIME,
  ERfbDatum2 DATETIME,
  ERfbStatus VARCHAR(255) DEFAULT '',
  ERfbUser VARCHAR(50) DEFAULT '',
  ERfbUser2 VARCHAR(255) DEFAULT '',
  ERfreidat DATETIME,
  ERfreivon VARCHAR(255) DEFAULT '',
  ERgeprueft VARCHAR(255) DEFAULT '',
  ERgeprueftam DATETIME,
  ERgewerknr VARCHAR(50) DEFAULT '',
  ERgewgruppe VARCHAR(50) DEFAULT '',
  ERgfnrpos BIGINT DEFAULT 0,
  ERgfnrpos2 BIGINT DEFAULT 0,
  ERgfnummer BIGINT DEFAULT 0,
  ERgfnummer2 BIGINT DEFAULT 0,
  ERhrBrutto DECIMAL(18,4) DEFAULT 0,
  ERloek VARCHAR(1) DEFAULT '',
  ERnavs DECIMAL(18,4) DEFAULT 0,
  ERnetto DECIMAL(18,4) DEFAULT 0,
  ERnetto2 DECIMAL(18,4) DEFAULT 0,
  ERnetto3 DECIMAL(18,4) DEFAULT 0,
  ERnetto4 DECIMAL(18,4) DEFAULT 0,
  ERnetto5 DECIMAL(18,4) DEFAULT 0,
  ERnetto6 DECIMAL(18,4) DEFAULT 0,
  ERnetto7 DECIMAL(18,4) DEFAULT 0,
  ERprfrist BIGINT DEFAULT 0,
  ERprojektlfd BIGINT DEFAULT 0,
  ERprojektnr BIGINT DEFAULT 0,
  ERrechnungsart VARCHAR(255) DEFAULT '',
  ERrevCharge VARCHAR(255) DEFAULT '',
  ERrlBrutto DECIMAL(18,4) DEFAULT 0,
  ERrlNetto DECIMAL(18,4) DEFAULT 0,
  ERrlUst DECIMAL(18,4) DEFAULT 0,
  ERrrBrutto DECIMAL(18,4) DEFAULT 0,
  ERrueckbehalt DECIMAL(18,4) DEFAULT 0,
  ERskBrutto DECIMAL(18,4) DEFAULT 0,
  ERskNetto DECIMAL(18,4) DEFAULT 0,
  ERskonto1 DECIMAL(18,4) DEFAULT 0,
  ERskonto2 DECIMAL(18,4) DEFAULT 0,
  ERskontotage1 BIGINT DEFAULT 0,
  ERskontotage2 BIGINT DEFAULT 0,
  ERskUst DECIMAL(18,4) DEFAULT 0,
  ERstoreid BIGINT DEFAULT 0,
  ERstoreid2 BIGINT DEFAULT 0,
  ERust DECIMAL(18,4) DEFAULT 0,
  ERust2 DECIMAL(18,4) DEFAULT 0,
  ERust3 DECIMAL(18,4) DEFAULT 0,
  ERust4 DECIMAL(18,4) DEFAULT 0,
  ERust5 DECIMAL(18,4) DEFAULT 0,
  ERust6 DECIMAL(18,4) DEFAULT 0,
  ERust7 DECIMAL(18,4) DEFAULT 0,
  ERustproz DECIMAL(18,4) DEFAULT 0,
  ERverrechnBem VARCHAR(255) DEFAULT '',
  ERverrechnbetr DECIMAL(18,4) DEFAULT 0,
  ERverrechnwv BIGINT DEFAULT 0,
  ERwcode VARCHAR(255) DEFAULT '',
  ERzahlbetrag DECIMAL(18,4) DEFAULT 0,
  ERzahlziel BIGINT DEFAULT 0,
  ERzavis VARCHAR(255) DEFAULT '',
  PRIMARY KEY (ERwvnr, ERposnr)
);

CREATE TABLE ER_EINBEHALTE (
  EREwvnr BIGINT NOT NULL DEFAULT 0,
  EREposnr BIGINT NOT NULL DEFAULT 0,
  EREeavorlagenr VARCHAR(50) NOT NULL DEFAULT '',
  EREeanr BIGINT NOT NULL DEFAULT 0,
  EREabzugsart VARCHAR(255) DEFAULT '',
  EREadnr BIGINT DEFAULT 0,
  EREaeda DATETIME,
  EREaeuser VARCHAR(50) DEFAULT '',
  EREberbas VARCHAR(255) DEFAULT '',
  EREbetrag DECIMAL(18,4) DEFAULT 0,
  EREbezeichnung VARCHAR(255) DEFAULT '',
  EREerda DATETIME,
  EREeruser VARCHAR(50) DEFAULT '',
  EREloek VARCHAR(1) DEFAULT '',
  EREprojektnr BIGINT DEFAULT 0,
  EREproz DECIMAL(18,4) DEFAULT 0,
  EREtage BIGINT DEFAULT 0,
  PRIMARY KEY (EREwvnr, EREposnr, EREeavorlagenr, EREeanr)
);

CREATE TABLE ER_BUCH (
  ERBid BIGINT NOT NULL DEFAULT 0,
  ERBadnr BIGINT DEFAULT 0,
  ERBaeda DATETIME,
  ERBaeuser VARCHAR(50) DEFAULT '',
  ERBbarcode BIGINT DEFAULT 0,
  ERBbemerkungen TEXT,
  ERBdatum DATETIME,
  ERBerda DATETIME,
  ERBeruser VARCHAR(50) DEFAULT '',
  ERBfile VARCHAR(255) DEFAULT '',
  ERBimport VARCHAR(255) DEFAULT '',
  ERBmandant VARCHAR(255) DEFAULT '',
  ERBposnr BIGINT DEFAULT 0,
  ERBstandort VARCHAR(255) DEFAULT '',
  ERBstatus VARCHAR(255) DEFAULT '',
  ERBstoreid BIGINT DEFAULT 0,
  ERBsube VARCHAR(255) DEFAULT '',
  ERBwvnr BIGINT DEFAULT 0,
  PRIMARY KEY (ERBid)
);

CREATE TABLE ER_VERR (
  ERWid BIGINT NOT NULL DEFAULT 0,
  ERWabgerechnet VARCHAR(255) DEFAULT '',
  ERWaeda DATETIME,
  ERWaeuser VARCHAR(50) DEFAULT '',
  ERWart VARCHAR(255) DEFAULT '',
  ERWbezeichnung VARCHAR(255) DEFAULT '',
  ERWbrutto DECIMAL(18,4) DEFAULT 0,
  ERWmangelid BIGINT DEFAULT 0,
  ERWnetto DECIMAL(18,4) DEFAULT 0,
  ERWposnr BIGINT DEFAULT 0,
  ERWprojektnr BIGINT DEFAULT 0,
  ERWwvnr BIGINT DEFAULT 0,
  ERWwvnr2 BIGINT DEFAULT 0,
  PRIMARY KEY (ERWid)
);

CREATE TABLE ER_ELO (
  ELOid BIGINT NOT NULL AUTO_INCREMENT,
  ELOadnr BIGINT DEFAULT 0,
  ELOaeda DATETIME,
  ELOaeuser VARCHAR(50) DEFAULT '',
  ELObarcode BIGINT DEFAULT 0,
  ELObemerkungen TEXT,
  ELOdatum DATETIME,
  ELOerda DATETIME,
  ELOeruser VARCHAR(50) DEFAULT '',
  ELOfällig DATETIME,
  ELOkommentar TEXT,
  ELOkurzbezeichnung VARCHAR(255) DEFAULT '',
  ELOnetto DECIMAL(18,4) DEFAULT 0,
  ELOposnr BIGINT DEFAULT 0,
  ELOprojektnr BIGINT DEFAULT 0,
  ELOredat DATETIME,
  ELOrenr VARCHAR(255) DEFAULT '',
  ELOstatus VARCHAR(255) DEFAULT '',
  ELOsube VARCHAR(255) DEFAULT '',
  ELOwcd VARCHAR(255) DEFAULT '',
  ELOwvnr BIGINT DEFAULT 0,
  PRIMARY KEY (ELOid)
);

CREATE TABLE ER_LIEF (
  ERLprojektnr BIGINT NOT NULL DEFAULT 0,
  ERLadnr BIGINT NOT NULL DEFAULT 0,
  ERLeavorlagenr VARCHAR(255) DEFAULT '',
  ERLnettotage BIGINT DEFAULT 0,
  ERLprfrist BIGINT DEFAULT 0,
  ERLskontoproz DECIMAL(18,4) DEFAULT 0,
  ERLskontotage BIGINT DEFAULT 0,
  ERLustproz DECIMAL(18,4) DEFAULT 0,
  ERLwcd VARCHAR(255) DEFAULT '',
  PRIMARY KEY (ERLprojektnr, ERLadnr)
);

-- Vorlagen für Einbehalte und Abzüge.
CREATE TABLE EINBEHALTE (
  EAKeavorlagenr VARCHAR(50) NOT NULL DEFAULT '',
  EAKaeda DATETIME,
  EAKaeuser VARCHAR(50) DEFAULT '',
  EAKbezeichnung VARCHAR(255) DEFAULT '',
  EAKerda DATETIME,
  EAKeruser VARCHAR(50) DEFAULT '',
  EAKloek VARCHAR(1) DEFAULT '',
  EAKsort BIGINT DEFAULT 0,
  EAKtext TEXT,
  PRIMARY KEY (EAKeavorlagenr)
);

CREATE TABLE EINBEHALTE_POS (
  EAPeavorlagenr VARCHAR(50) NOT NULL DEFAULT '',
  EAPeanr BIGINT NOT NULL DEFAULT 0,
  EAPabzugsart VARCHAR(255) DEFAULT '',
  EAPaeda DATETIME,
  EAPaeuser VARCHAR(50) DEFAULT '',
  EAPberbassr VARCHAR(255) DEFAULT '',
  EAPberbastr VARCHAR(255) DEFAULT '',
  EAPbetrag DECIMAL(18,4) DEFAULT 0,
  EAPbezeichnung VARCHAR(255) DEFAULT '',
  EAPbezugsgroesse VARCHAR(255) DEFAULT '',
  EAPerda DATETIME,
  EAPeruser VARCHAR(50) DEFAULT '',
  EAPloek VARCHAR(1) DEFAULT '',
  EAPprozent DECIMAL(18,4) DEFAULT 0,
  EAPtage BIGINT DEFAULT 0,
  EAPtageTR BIGINT DEFAULT 0,
  PRIMARY KEY (EAPeavorlagenr, EAPeanr)
);

-- Mietverträge mit Einheiten, Vorschreibungen, Zahlungen, Indexanpassungen, weiteren Adressen; Verbraucherpreisindex.
CREATE TABLE MVERTRAG (
  MVKvertragsnr BIGINT NOT NULL DEFAULT 0,
  MVKadnr BIGINT DEFAULT 0,
  MVKadnr2 BIGINT DEFAULT 0,
  MVKadnr3 BIGINT DEFAULT 0,
  MVKadnr4 BIGINT DEFAULT 0,
  MVKaeda DATETIME,
  MVKaeuser VARCHAR(50) DEFAULT '',
  MVKanderkonto VARCHAR(255) DEFAULT '',
  MVKbank VARCHAR(255) DEFAULT '',
  MVKbankbic VARCHAR(255) DEFAULT '',
  MVKbankIBAN VARCHAR(255) DEFAULT '',
  MVKbankkonto VARCHAR(255) DEFAULT '',
  MVKbeginn DATETIME,
  MVKbemerkungen TEXT,
  MVKbenber BIGINT DEFAULT 0,
  MVKbkabgerechnet DATETIME,
  MVKdatum DATETIME,
  MVKende DATETIME,
  MVKerda DATETIME,
  MVKeruser VARCHAR(50) DEFAULT '',
  MVKgfnrpos BIGINT DEFAULT 0,
  MVKgfnummer BIGINT DEFAULT 0,
  MVKhonorar DECIMAL(18,4) DEFAULT 0,
  MVKindexanp0 DATETIME,
  MVKindexanp1 DATETIME,
  MVKindexanp2 DATETIME,
  MVKintervall VARCHAR(255) DEFAULT '',
  MVKkaution DECIMAL(18,4) DEFAULT 0,
  MVKkautionArt VARCHAR(255) DEFAULT '',
  MVKkautionBei VARCHAR(255) DEFAULT '',
  MVKkautionLfz DATETIME,
  MVKkonto VARCHAR(255) DEFAULT '',
  MVKkuendigung BIGINT DEFAULT 0,
  MVKkuendigung1 DATETIME,
  MVKkuendigung2 DATETIME,
  MVKlaufzeit BIGINT DEFAULT 0,
  MVKloek VARCHAR(1) DEFAULT '',
  MVKmietfaelligkeit BIGINT DEFAULT 0,
  MVKmm1b DECIMAL(18,4) DEFAULT 0,
  MVKmm1bd DATETIME,
  MVKmm1k VARCHAR(255) DEFAULT '',
  MVKmm1p DECIMAL(18,4) DEFAULT 0,
  MVKmm1vd DATETIME,
  MVKmm2b DECIMAL(18,4) DEFAULT 0,
  MVKmm2bd DATETIME,
  MVKmm2k VARCHAR(255) DEFAULT '',
  MVKmm2p DECIMAL(18,4) DEFAULT 0,
  MVKmm2vd DATETIME,
  MVKmm3b DECIMAL(18,4) DEFAULT 0,
  MVKmm3bd DATETIME,
  MVKmm3k VARCHAR(255) DEFAULT '',
  MVKmm3p DECIMAL(18,4) DEFAULT 0,
  MVKmm3vd DATETIME,
  MVKprojektnr BIGINT DEFAULT 0,
  MVKstrom DECIMAL(18,4) DEFAULT 0,
  MVKtops VARCHAR(255) DEFAULT '',
  MVKtopstatus VARCHAR(255) DEFAULT '',
  MVKvertkost DECIMAL(18,4) DEFAULT 0,
  MVKvpi VARCHAR(255) DEFAULT '',
  MVKvpidatum DATETIME,
  MVKvpitoleranz DECIMAL(18,4) DEFAULT 0,
  MVKvpiwert DECIMAL(18,4) DEFAULT 0,
  MVKzahlref VARCHAR(255) DEFAULT '',
  PRIMARY KEY (MVKvertragsnr)
);

CREATE TABLE MVERTRAG_TOP (
  MVTvertragsnr BIGINT NOT NULL DEFAULT 0,
  MVTeinheitennr VARCHAR(50) NOT NULL DEFAULT '',
  MVTaeda DATETIME,
  MVTaeuser VARCHAR(50) DEFAULT '',
  MVTbkindex VARCHAR(255) DEFAULT '',
  MVTbrutto DECIMAL(18,4) DEFAULT 0,
  MVTbrutto2 DECIMAL(18,4) DEFAULT 0,
  MVTbrutto2A DECIMAL(18,4) DEFAULT 0,
  MVTbruttoA DECIMAL(18,4) DEFAULT 0,
  MVTdatum DATETIME,
  MVTdatum2 DATETIME,
  MVTerda DATETIME,
  MVTeruser VARCHAR(50) DEFAULT '',
  MVTloek VARCHAR(1) DEFAULT '',
  MVTmwst DECIMAL(18,4) DEFAULT 0,
  MVTmwst2 DECIMAL(18,4) DEFAULT 0,
  MVTmwst2A DECIMAL(18,4) DEFAULT 0,
  MVTmwstA DECIMAL(18,4) DEFAULT 0,
  MVTmwstproz DECIMAL(18,4) DEFAULT 0,
  MVTmwstproz2 DECIMAL(18,4) DEFAULT 0,
  MVTnetto DECIMAL(18,4) DEFAULT 0,
  MVTnetto2 DECIMAL(18,4) DEFAULT 0,
  MVTnetto2A DECIMAL(18,4) DEFAULT 0,
  MVTnettoA DECIMAL(18,4) DEFAULT 0,
  MVTprojektnr BIGINT DEFAULT 0,
  PRIMARY KEY (MVTvertragsnr, MVTeinheitennr)
);

CREATE TABLE MVERTRAG_VS (
  MVVvertragsnr BIGINT NOT NULL DEFAULT 0,
  MVVmonat DATETIME NOT NULL,
  MVVbelegaus VARCHAR(255) DEFAULT '',
  MVVbemerkung TEXT,
  MVVbezahlt DECIMAL(18,4) DEFAULT 0,
  MVVbrutto1 DECIMAL(18,4) DEFAULT 0,
  MVVbrutto2 DECIMAL(18,4) DEFAULT 0,
  MVVbruttoG DECIMAL(18,4) DEFAULT 0,
  MVVhonorar DECIMAL(18,4) DEFAULT 0,
  MVVhonorarMwst DECIMAL(18,4) DEFAULT 0,
  MVVmahnkz BIGINT DEFAULT 0,
  MVVnetto1 DECIMAL(18,4) DEFAULT 0,
  MVVnetto2 DECIMAL(18,4) DEFAULT 0,
  PRIMARY KEY (MVVvertragsnr, MVVmonat)
);

CREATE TABLE MVERTRAG_VST (
  MVSvertragsnr BIGINT NOT NULL DEFAULT 0,
  MVSmonat DATETIME NOT NULL,
  MVSeinheitennr VARCHAR(50) NOT NULL DEFAULT '',
  MVSbrutto DECIMAL(18,4) DEFAULT 0,
  MVSbrutto2 DECIMAL(18,4) DEFAULT 0,
  MVSbruttoG DECIMAL(18,4) DEFAULT 0,
  MVSmwst DECIMAL(18,4) DEFAULT 0,
  MVSmwst2 DECIMAL(18,4) DEFAULT 0,
  MVSmwstproz DECIMAL(18,4) DEFAULT 0,
  MVSmwstproz2 DECIMAL(18,4) DEFAULT 0,
  MVSnetto DECIMAL(18,4) DEFAULT 0,
  MVSnetto2 DECIMAL(18,4) DEFAULT 0,
  MVSprojektnr BIGINT DEFAULT 0,
  PRIMARY KEY (MVSvertragsnr, MVSmonat, MVSeinheitennr)
);

CREATE TABLE MVERTRAG_IDX (
  MVIvertragsnr BIGINT NOT NULL DEFAULT 0,
  MVIgueltigab DATETIME NOT NULL,
  MVIbrutto1 DECIMAL(18,4) DEFAULT 0,
  MVIbrutto2 DECIMAL(18,4) DEFAULT 0,
  MVIdelta DECIMAL(18,4) DEFAULT 0,
  MVImonat DATETIME,
  MVInetto1 DECIMAL(18,4) DEFAULT 0,
  MVInetto2 DECIMAL(18,4) DEFAULT 0,
  MVIvpi VARCHAR(255) DEFAULT '',
  MVIwert DECIMAL(18,4) DEFAULT 0,
  PRIMARY KEY (MVIvertragsnr, MVIgueltigab)
);

CREATE TABLE MVERTRAG_ZA (
  MVZvertragsnr BIGINT NOT NULL DEFAULT 0,
  MVZposnr BIGINT NOT NULL DEFAULT 0,
  MVZausbuchkz BIGINT DEFAULT 0,
  MVZbeleg VARCHAR(255) DEFAULT '',
  MVZbemerkungen TEXT,
  MVZbetrag DECIMAL(18,4) DEFAULT 0,
  MVZdatum DATETIME,
  MVZmonat DATETIME,
  PRIMARY KEY (MVZvertragsnr, MVZposnr)
);

CREATE TABLE MVERTRAG_AD (
  MVAvertragsnr BIGINT NOT NULL DEFAULT 0,
  MVAadnr BIGINT NOT NULL DEFAULT 0,
  PRIMARY KEY (MVAvertragsnr, MVAadnr)
);

CREATE TABLE VPV (
  VPVvpi VARCHAR(50) NOT NULL DEFAULT '',
  VPVmonat DATETIME NOT NULL,
  VPVwert DECIMAL(18,4) DEFAULT 0,
  PRIMARY KEY (VPVvpi, VPVmonat)
);

-- Übergabe an die Buchhaltung (FIBkzEA E/A/B, FIBgebucht 1 bereit, 2 übergeben).
CREATE TABLE FIBU (
  FIBid BIGINT NOT NULL AUTO_INCREMENT,
  FIBadnr BIGINT DEFAULT 0,
  FIBarechnungsnr BIGINT DEFAULT 0,
  FIBdatum DATETIME,
  FIBgebucht VARCHAR(255) DEFAULT '',
  FIBguid VARCHAR(255) DEFAULT '',
  FIBkzEA VARCHAR(255) DEFAULT '',
  FIBkzman VARCHAR(255) DEFAULT '',
  FIBposnr BIGINT DEFAULT 0,
  FIBprojektnr BIGINT DEFAULT 0,
  FIBrechnungsnr BIGINT DEFAULT 0,
  FIBtanimg BIGINT DEFAULT 0,
  FIBuser VARCHAR(50) DEFAULT '',
  FIBvertragsnr BIGINT DEFAULT 0,
  PRIMARY KEY (FIBid)
);

-- Mängel und ihre weiteren Unternehmer.
CREATE TABLE MAENGEL (
  MNGid BIGINT NOT NULL DEFAULT 0,
  MNGabnahme_von VARCHAR(255) DEFAULT '',
  MNGabnahmedatum DATETIME,
  MNGabrechnung VARCHAR(255) DEFAULT '',
  MNGadnr BIGINT DEFAULT 0,
  MNGadnr2EH BIGINT DEFAULT 0,
  MNGadnrEH BIGINT DEFAULT 0,
  MNGadnrERL BIGINT DEFAULT 0,
  MNGadnrWV BIGINT DEFAULT 0,
  MNGaeda DATETIME,
  MNGaeuser VARCHAR(50) DEFAULT '',
  MNGarbeiten TEXT,
  MNGarchiviert VARCHAR(255) DEFAULT '',
  MNGbeschreibung TEXT,
  MNGbesicht TINYINT(1) DEFAULT 0,
  MNGeinheitennr VARCHAR(50) DEFAULT '',
  MNGerda DATETIME,
  MNGerledigt TINYINT(1) DEFAULT 0,
  MNGeruser VARCHAR(50) DEFAULT '',
  MNGfa7 VARCHAR(255) DEFAULT '',
  MNGfaellig DATETIME,
  MNGfaellig1 DATETIME,
  MNGfd1 DATETIME,
  MNGfd2 DATETIME,
  MNGfd3 DATETIME,
  MNGfd4 DATETIME,
  MNGfd5 DATETIME,
  MNGfd6 DATETIME,
  MNGfd7 DATETIME,
  MNGfd8 DATETIME,
  MNGfestgest_am DATETIME,
  MNGfestgest_von VARCHAR(255) DEFAULT '',
  MNGformblatt BIGINT DEFAULT 0,
  MNGfr1 DATETIME,
  MNGfr2 DATETIME,
  MNGfu1 VARCHAR(255) DEFAULT '',
  MNGfu2 VARCHAR(255) DEFAULT '',
  MNGfu3 VARCHAR(255) DEFAULT '',
  MNGfu4 VARCHAR(255) DEFAULT '',
  MNGfu5 VARCHAR(255) DEFAULT '',
  MNGfu6 VARCHAR(255) DEFAULT '',
  MNGfu7 VARCHAR(255) DEFAULT '',
  MNGfu8 VARCHAR(255) DEFAULT '',
  MNGgemeldet_am DATETIME,
  MNGgemeldet_von VARCHAR(255) DEFAULT '',
  MNGgeschoss VARCHAR(255) DEFAULT '',
  MNGgewerknr VARCHAR(50) DEFAULT '',
  MNGgewgruppe VARCHAR(50) DEFAULT '',
  MNGgfnrpos BIGINT DEFAULT 0,
  MNGgfnummer BIGINT DEFAULT 0,
  MNGgutachten TINYINT(1) DEFAULT 0,
  MNGgwl DATETIME,
  MNGkdbrief TINYINT(1) DEFAULT 0,
  MNGkurztext TEXT,
  MNGlage VARCHAR(255) DEFAULT '',
  MNGloek VARCHAR(1) DEFAULT '',
  MNGmailto TEXT,
  MNGmangelart VARCHAR(255) DEFAULT '',
  MNGprojektnr BIGINT DEFAULT 0,
  MNGraum VARCHAR(255) DEFAULT '',
  MNGschaden DECIMAL(18,4) DEFAULT 0,
  MNGversnr VARCHAR(255) DEFAULT '',
  MNGvsabger TINYINT(1) DEFAULT 0,
  MNGvsan VARCHAR(255) DEFAULT '',
  MNGvsdat DATETIME,
  MNGvserst DECIMAL(18,4) DEFAULT 0,
  MNGvserstam DATETIME,
  MNGvsfall TINYINT(1) DEFAULT 0,
  MNGvsfreidat DATETIME,
  MNGvsfreivon VARCHAR(255) DEFAULT '',
  MNGvssbh DECIMAL(18,4) DEFAULT 0,
  MNGvstext TEXT,
  MNGvszust VARCHAR(255) DEFAULT '',
  MNGweitere TEXT,
  MNGweiterl_am DATETIME,
  MNGweiterl_an VARCHAR(255) DEFAULT '',
  MNGweiterv VARCHAR(255) DEFAULT '',
  MNGwvnr BIGINT DEFAULT 0,
  MNGzustaendig VARCHAR(255) DEFAULT '',
  MNGzustbereich VARCHAR(255) DEFAULT '',
  PRIMARY KEY (MNGid)
);

CREATE TABLE MAENGEL_AD (
  MNAid BIGINT NOT NULL DEFAULT 0,
  MNAadnr BIGINT NOT NULL DEFAULT 0,
  PRIMARY KEY (MNAid, MNAadnr)
);

-- Liquiditätsplan je Quartal und seine Auswertung.
CREATE TABLE PROJEKT_LQ (
  PQprojektnr BIGINT NOT NULL DEFAULT 0,
  PQlfd BIGINT NOT NULL DEFAULT 0,
  PQistEH DECIMAL(18,4) DEFAULT 0,
  PQisteinn DECIMAL(18,4) DEFAULT 0,
  PQisteinnproz DECIMAL(18,4) DEFAULT 0,
  PQistkost DECIMAL(18,4) DEFAULT 0,
  PQistkostproz DECIMAL(18,4) DEFAULT 0,
  PQistverkauft DECIMAL(18,4) DEFAULT 0,
  PQplanEH DECIMAL(18,4) DEFAULT 0,
  PQplaneinn DECIMAL(18,4) DEFAULT 0,
  PQplaneinnproz DECIMAL(18,4) DEFAULT 0,
  PQplankost DECIMAL(18,4) DEFAULT 0,
  PQplankostManuell DECIMAL(18,4) DEFAULT 0,
  PQplankostproz DECIMAL(18,4) DEFAULT 0,
  PQquartal DATETIME,
  PRIMARY KEY (PQprojektnr, PQlfd)
);

CREATE TABLE PROJEKT_LQaw (
  PQprojektnr BIGINT NOT NULL DEFAULT 0,
  PQq1 DECIMAL(18,4) DEFAULT 0,
  PQq2 DECIMAL(18,4) DEFAULT 0,
  PQq3 DECIMAL(18,4) DEFAULT 0,
  PQq4 DECIMAL(18,4) DEFAULT 0,
  PQq5 DECIMAL(18,4) DEFAULT 0,
  PQq6 DECIMAL(18,4) DEFAULT 0,
  PQq7 DECIMAL(18,4) DEFAULT 0,
  PQq8 DECIMAL(18,4) DEFAULT 0,
  PRIMARY KEY (PQprojektnr)
);

-- Mails that the Outlook add-in filed: Outlook EntryID, its folder, the business case and project.
CREATE TABLE EMLLOG (
  EMLid VARCHAR(255) NOT NULL PRIMARY KEY,
  EMLfolder VARCHAR(255) DEFAULT '', EMLprojektnr BIGINT DEFAULT 0, EMLgfnummer BIGINT DEFAULT 0,
  EMLeruser VARCHAR(50) DEFAULT '', EMLerda DATETIME
);

-- ==== Seed of what the screens read (Pelvetor, ZalraLia, GUI, ValneRex) ====
-- The code tables that the screens load (A_BO.LadeCodetabelle*, LadeCodebezeichnung*, LadeCodeNum1,
-- LadeCodeMemo, Read_/Lade_CODE_POS, CODE_POS lists with CTPcodename = '...') and the value each
-- new-record path presets (in brackets). * = rows added by this section, the others stand above.
--   ABRUFART, ABRUFTYP (CodeText2 = Steuertyp, "ZA" only with PARVK1.x2 = "ZA"), ABRUFTYP_GU*,
--   ABRUFTYP_IT* (country IT), ABTEILUNG ("0"), ABZUGSART* (A E H HB R S Z ZS 1; CodeText2 WV|ER),
--   ADRESSHERKUNFT ("0", PARKMP.x4), AKTIVITÄTSART* (E N S D M), ANREDE ("1"; CodeText3 the letter
--   salutation of Adresse_aufbereitet and ADRESSE_DTL, "&" = title and name), ARBEITEN* ("0" in the
--   work contract, project address, defect), ARBEITEN_GRUPPE*, AUSFÜHRUNG* ("0" unit),
--   BANKVERBINDUNG, BERECHNUNG* (GEWberechnung PAU PM2 PM3 PEH BK%), BERECHNUNGSBASIS* ("1" "3" "4"
--   in the retention screens), BERECHTIGUNG, BEREICH* ("0" project, enquiry), BEZUGSGROESSE*
--   ("1" "2" "4"), BINDUNG ("0"), CODEART* ("B" group), DOKUMENTGRUPPE* ("0"), DOKUMENTKLASSE
--   ("0"; CodeText2 three J/N flags), EHSTATUS, EINHEITENART ("W"), ER_BARCODE* (standort: the
--   first two digits of its barcode numbers; CodeText2 prefix, 3 printer, 4 label file under
--   Report, 6 "J" = use that printer; CTPnum1 = last number), FAMILIENSTAND* ("0"), FINANZIERUNG
--   (first row, project), FINANZIERUNGKV* (trustee), FUNKTION ("0"), FÄLLIGKEIT (PARSTD.x2),
--   GARANTIEART* ("E"; "GE" opens the EG tab of Haftbriefe), GARANTIEART-L* ("E"), GESCHOSS*
--   ("0" unit), GEWGRUPPE, GEWGRUPPE_D, GEWSUMME, GEW_VARIANTE, GFALLKLASSE ("0"), GÜTERSTAND* and
--   GÜTERSTAND_IT* ("0"), HAUPTGRUPPE ("0" group), KATEGORIE ("0"), KONTAKTART* (the kinds of AD_CI
--   above "000" in the contact-info grids: 001..006 and 999, as the add-in and the Outlook sync use them),
--   KOSTENART*, LAND ("A"), MANDANT, MVINDEX, MWST (PARSTD.x1), MÄNGELART, MÄNGELSTATUS ("0"),
--   MÄNGELZUSTÄNDIG, NACHTRAGSART*, OBJEKTART* ("K" unit), POSITIONSART* ("1" sales contract
--   position, "V" GU), PROJEKTART* ("0" project; CodeText2 checks, CodeText3 "GU"), PROJEKTSTATUS,
--   RAUM* ("0" defect), RECHNUNGSART, RECHNUNGSERMITTLUNG* (first row), RECHNUNGSTYP* (instant
--   invoice; also read as "Rechnungstyp"), REGION ("0" added by the code), RENRKREIS ("0" = none),
--   REPORT1* REPORT2* REPORT3* (print lists of REPA, REPP, REPM: CodeText name, 2 report file under
--   Report, 3 and 4 the twelve selection and input flags), SONSTFLAECHE ("0"), SORTIERUNG ("0"),
--   SPRACHE ("0"), STAATSBÜRGERSCH* ("0"), STEUERTYP* ("1" "2" "3"), TITEL ("0"), TITELB ("0"),
--   VERKAUFSSTEUERUNG (first row), VERKÄUFER* ("0"), VERTRAGSART* ("1" sales contract, "2" GU),
--   VERTRAULICH ("0"), VKSTATUS, VKSTATUS_ART, VORLAGEN* (only RE8: the outgoing invoice's template,
--   CodeText file under the firm's templates, 2 its name in the menu, 3 number range, "0" = the
--   project's; AR_DTL_direkt), WEITERVERRECHNUNG*, WÄHRUNG ("EUR"), ZAHLUNGSTERMIN (PARVK3.x3;
--   one-character codes, CodeText2 the milestone that the liquidity plan and the instalment
--   invoices read: BE RD DA RI FF EF BF GF HR; CodeText3 the trustee's text), ZFORMAT* ZGATTUNG*
--   ZMEDIUM* ZRUBRIK* ("0" campaign), ZUSATZINFO* ("0"), ZUSENDEKENNZEICHEN ("P" "H"); NUMBERS holds
--   the record-id counters (A_BO.GetNewRecordID).
-- Left without rows: they switch a feature on only when present, as the code reads them:
--   VORLAGEN's other indexes and VORLAGEN_xx (EM1 EM2 LIB LIQ MGF MML MN2 MNG STB STI VOK ZF1..3:
--   templates of optional documents and mails), VORLAGEN_RE8, TOPDOKUMENTE (tools of the unit
--   list), PORTALE (property portals), EXPOSE (PDF text layout), the country tables NAME_xx
--   (ANREDE_, ARBEITEN_, GEWGRUPPE_, ZAHLUNGSTERMIN_ ...: the code falls back to NAME), and the
--   address's own fields (FLDREF with FLDcodeart).
-- The program options: "*PAR" index XXX is Programmoptionen.PARXXX (x1..x6 = CTPtxt1..6, z1/z2 =
-- CTPnum1/2, m1 = CTPmemo1), "*STD" index 1 is PARSTD (above). Read by the options screen PGMOPT
-- and by SY1-9, VK0-6, KM1-9, KMP, PC1-5, FB1-2, PJA, PJ0, OL1, PLT, WWW, WWY, WWZ, TAP, MNG, ELB,
-- IN1 in the screens. Each holds what the options screen shows for an empty value; a switch keeps
-- the code's default (a "J" test gets "N", a "<> N" test "J"); a choice without one gets the
-- screen's first offer (VK0.x1 "1", VK1.x1 "M", VK1.x2 "ZA", KM3.x3 "N", KM4.x1 "J", SY3/SY4
-- date formats); SY2.x3 is the mail font, a font this machine has (fonts-dejavu); ELB.x1 is the
-- folder of the e-banking hand-over's SEPA file (its save dialog starts there and takes it as part
-- of the file name, so a full path): Daten\Banking, which db/start makes full where it runs; FB2.x4 is
-- the FIBU hand-over's folder (MANDANT's CTPtxt5 'PDF' routes a firm's invoices there, as PDFs in a
-- subfolder of the firm's digits): Daten\FIBU\, made full the same way.
-- "*OPT" index CustOptNN sets gCustOptNN at start (A_BO.InitCodetabelle): the code's defaults.
-- The user pelvetor holds what BENUTZER_DTL gives a new user (colours are the system colours that
-- it takes, as Mono answers them) and the BENUTZER_OPT row that it writes for one; but its PDF
-- printer is PDFCreator 2 ("pd2"): PDFCreator 1's path releases its object with
-- Marshal.ReleaseComObject, which Mono takes only for a real COM object.
-- Templates (db/Vorlagen, copied into the firm's template folder Daten\Vorlagen): Brief.docx for the
-- business-case template below, Kaufvertrag.docx (project area KV1), Mietindex.docx (MV1),
-- Rechnung.docx (VORLAGEN RE8: the marks that AR_DTL_direkt fills, its positions a row of
-- tab-separated cells); the label Barcode.lbx and the reports *.rpt go to Report beside the program.

INSERT INTO CODE (CTKcodename, CTKcodeart, CTKtxt1) VALUES
  ('ABRUFTYP_GU', 'A', 'Bezeichnung'), ('ABRUFTYP_IT', 'A', 'Bezeichnung'), ('AKTIVITÄTSART', 'S', 'Bezeichnung'),
  ('ARBEITEN_GRUPPE', 'A', 'Bezeichnung'), ('AUSFÜHRUNG', 'A', 'Bezeichnung'), ('BERECHNUNG', 'A', 'Bezeichnung'),
  ('BEZUGSGROESSE', 'S', 'Bezeichnung'), ('DOKUMENTGRUPPE', 'A', 'Bezeichnung'), ('ER_BARCODE', 'A', 'Standort'),
  ('FAMILIENSTAND', 'A', 'Bezeichnung'), ('FINANZIERUNGKV', 'A', 'Bezeichnung'),
  ('GARANTIEART', 'S', 'Bezeichnung'), ('GARANTIEART-L', 'S', 'Bezeichnung'), ('GÜTERSTAND', 'A', 'Bezeichnung'),
  ('GÜTERSTAND_IT', 'A', 'Bezeichnung'), ('KONTAKTART', 'A', 'Bezeichnung'), ('KOSTENART', 'A', 'Bezeichnung'),
  ('NACHTRAGSART', 'A', 'Bezeichnung'), ('OBJEKTART', 'S', 'Bezeichnung'), ('RECHNUNGSERMITTLUNG', 'S', 'Bezeichnung'),
  ('RECHNUNGSTYP', 'S', 'Bezeichnung'), ('REPORT1', 'S', 'Liste'),
  ('REPORT2', 'S', 'Liste'), ('REPORT3', 'S', 'Liste'), ('STAATSBÜRGERSCH', 'A', 'Bezeichnung'),
  ('VERKÄUFER', 'A', 'Bezeichnung'), ('VERTRAGSART', 'S', 'Bezeichnung'), ('VORLAGEN', 'S', 'Vorlage'),
  ('WEITERVERRECHNUNG', 'A', 'Bezeichnung'), ('ZFORMAT', 'A', 'Bezeichnung'), ('ZGATTUNG', 'A', 'Bezeichnung'),
  ('ZMEDIUM', 'A', 'Bezeichnung'), ('ZRUBRIK', 'A', 'Bezeichnung'), ('ZUSATZINFO', 'A', 'Bezeichnung');

INSERT INTO CODE_POS (CTPcodename, CTPindex, CTPcodeart, CTPsort, CTPtxt1, CTPtxt2, CTPtxt3, CTPtxt4, CTPtxt5, CTPtxt6, CTPnum1) VALUES
  ('ABRUFTYP_GU', 'AZ', 'A', 1, 'Anzahlung', '', '', '', '', '', 0),
  ('ABRUFTYP_GU', 'TR', 'A', 2, 'Teilrechnung', '', '', '', '', '', 0),
  ('ABRUFTYP_GU', 'SR', 'A', 3, 'Schlussrechnung', '', '', '', '', '', 0),
  ('ABRUFTYP_IT', 'AZ', 'A', 1, 'Anzahlung', '', '', '', '', '', 0),
  ('ABRUFTYP_IT', 'TR', 'A', 2, 'Teilrechnung', '', '', '', '', '', 0),
  ('ABRUFTYP_IT', 'SR', 'A', 3, 'Schlussrechnung', '', '', '', '', '', 0),
  ('ABZUGSART', 'A', 'A', 3, 'Abzug', 'WV|ER', '', '', '', '', 0),
  ('ABZUGSART', 'E', 'A', 4, 'Einbehalt', 'WV|ER', '', '', '', '', 0),
  ('ABZUGSART', 'H', 'A', 5, 'Haftrücklass', 'WV|ER', '', '', '', '', 0),
  ('ABZUGSART', 'HB', 'A', 6, 'Haftungsbetrag', 'WV|ER', '', '', '', '', 0),
  ('ABZUGSART', 'Z', 'A', 7, 'Zusatz', 'WV|ER', '', '', '', '', 0),
  ('ABZUGSART', 'ZS', 'A', 8, 'Steuerrückbehalt', 'WV|ER', '', '', '', '', 0),
  ('ABZUGSART', '1', 'A', 9, 'Leistungskorrektur', 'ER', '', '', '', '', 0),
  ('AKTIVITÄTSART', 'E', 'S', 1, 'Brief (Word)', '', '', '', '', '', 0),
  ('AKTIVITÄTSART', 'N', 'S', 2, 'Notiz', '', '', '', '', '', 0),
  ('AKTIVITÄTSART', 'S', 'S', 3, 'Serienbrief', '', '', '', '', '', 0),
  ('AKTIVITÄTSART', 'D', 'S', 4, 'Dokument', '', '', '', '', '', 0),
  ('AKTIVITÄTSART', 'M', 'S', 5, 'E-Mail', '', '', '', '', '', 0),
  ('ARBEITEN', '0', 'A', 0, 'keine', '', '', '', '', '', 0),
  ('ARBEITEN_GRUPPE', '0', 'A', 1, 'allgemein', '', '', '', '', '', 0),
  ('AUSFÜHRUNG', '0', 'A', 1, 'Standard', '', '', '', '', '', 0),
  ('BERECHNUNG', 'PAU', 'A', 1, 'pauschal', '', '', '', '', '', 0),
  ('BERECHNUNG', 'PM2', 'A', 2, 'je m²', '', '', '', '', '', 0),
  ('BERECHNUNG', 'PM3', 'A', 3, 'je m³', '', '', '', '', '', 0),
  ('BERECHNUNG', 'PEH', 'A', 4, 'je Einheit', '', '', '', '', '', 0),
  ('BERECHNUNG', 'BK%', 'A', 5, '% der Baukosten', '', '', '', '', '', 0),
  ('BERECHNUNGSBASIS', '1', 'A', 3, 'Auftragssumme', '', '', '', '', '', 0),
  ('BERECHNUNGSBASIS', '3', 'A', 4, 'Rechnungsbetrag brutto', '', '', '', '', '', 0),
  ('BERECHNUNGSBASIS', '4', 'A', 5, 'Zahlbetrag', '', '', '', '', '', 0),
  ('BEREICH', '0', 'A', 0, 'ohne Bereich', '', '', '', '', '', 0),
  ('BEZUGSGROESSE', '1', 'S', 1, 'Teilrechnungen', '', '', '', '', '', 0),
  ('BEZUGSGROESSE', '2', 'S', 2, 'Schlussrechnung', '', '', '', '', '', 0),
  ('BEZUGSGROESSE', '4', 'S', 3, 'alle Rechnungen', '', '', '', '', '', 0),
  ('CODEART', 'B', 'S', 3, 'Benutzergruppe', '', '', '', '', '', 0),
  ('DOKUMENTGRUPPE', '0', 'A', 1, 'allgemein', '', '', '', '', '', 0),
  ('ER_BARCODE', '10', 'A', 1, 'Zentrale', 'ER', '', 'Barcode.lbx', '', 'N', 1000000),
  ('FAMILIENSTAND', '0', 'A', 1, 'keine Angabe', '', '', '', '', '', 0),
  ('FAMILIENSTAND', '1', 'A', 2, 'ledig', '', '', '', '', '', 0),
  ('FAMILIENSTAND', '2', 'A', 3, 'verheiratet', '', '', '', '', '', 0),
  ('FINANZIERUNGKV', '0', 'A', 1, 'keine Angabe', '', '', '', '', '', 0),
  ('FINANZIERUNGKV', 'EBG', 'A', 2, 'Eigenmittel mit Bankgarantie', '', '', '', '', '', 0),
  ('GARANTIEART', 'E', 'S', 1, 'Bankgarantie', '', '', '', '', '', 0),
  ('GARANTIEART', 'G', 'S', 2, 'Haftrücklassgarantie', '', '', '', '', '', 0),
  ('GARANTIEART', 'GE', 'S', 3, 'Erfüllungsgarantie', '', '', '', '', '', 0),
  ('GARANTIEART-L', 'E', 'S', 1, 'Erfüllungsgarantie', '', '', '', '', '', 0),
  ('GARANTIEART-L', 'H', 'S', 2, 'Haftrücklassgarantie', '', '', '', '', '', 0),
  ('GESCHOSS', '0', 'A', 0, 'keine Angabe', '', '', '', '', '', 0),
  ('GÜTERSTAND', '0', 'A', 1, 'keine Angabe', '', '', '', '', '', 0),
  ('GÜTERSTAND_IT', '0', 'A', 1, 'keine Angabe', '', '', '', '', '', 0),
  ('KONTAKTART', '001', 'A', 1, 'Telefon', '', '', '', '', '', 0),
  ('KONTAKTART', '002', 'A', 2, 'Autotelefon', '', '', '', '', '', 0),
  ('KONTAKTART', '003', 'A', 3, 'E-Mail 2', '', '', '', '', '', 0),
  ('KONTAKTART', '004', 'A', 4, 'E-Mail 3', '', '', '', '', '', 0),
  ('KONTAKTART', '005', 'A', 5, 'Telefon privat 2', '', '', '', '', '', 0),
  ('KONTAKTART', '006', 'A', 6, 'Telefon Firma 2', '', '', '', '', '', 0),
  ('KONTAKTART', '999', 'A', 7, 'Sonstige', '', '', '', '', '', 0),
  ('KOSTENART', '0', 'A', 1, 'Baukosten', '', '', '', '', '', 0),
  ('NACHTRAGSART', '1', 'A', 1, 'Nachtrag', 'NT', '', '', '', '', 0),
  ('OBJEKTART', 'K', 'S', 1, 'Kauf', '', '', '', '', '', 0),
  ('OBJEKTART', 'M', 'S', 2, 'Miete', '', '', '', '', '', 0),
  ('POSITIONSART', '1', 'A', 0, 'Kaufpreis', '', '', '', '', '', 0),
  ('PROJEKTART', '0', 'A', 0, 'allgemein', '', '', '', '', '', 0),
  ('RAUM', '0', 'A', 0, 'allgemein', '', '', '', '', '', 0),
  ('RECHNUNGSERMITTLUNG', 'E', 'S', 1, 'Einzelrechnung', '', '', '', '', '', 0),
  ('RECHNUNGSERMITTLUNG', 'A', 'S', 2, 'aufbauende Rechnung', '', '', '', '', '', 0),
  ('RECHNUNGSTYP', 'R', 'S', 1, 'Rechnung', '', '', '', '', '', 0),
  ('RECHNUNGSTYP', 'G', 'S', 2, 'Gutschrift', '', '', '', '', '', 0),
  ('REPORT1', '01', 'S', 1, 'Adressliste', 'Adressliste', '000000000000', '000000000000', '', '', 0),
  ('REPORT2', '01', 'S', 1, 'Projektliste', 'Projektliste', '100000000000', '000000000000', '', '', 0),
  ('REPORT3', '01', 'S', 1, 'Mietvertragsliste', 'Mietvertragsliste', '000000000000', '000000000000', '', '', 0),
  ('STAATSBÜRGERSCH', '0', 'A', 1, 'keine Angabe', '', '', '', '', '', 0),
  ('STAATSBÜRGERSCH', 'A', 'A', 2, 'Österreich', '', '', '', '', '', 0),
  ('STEUERTYP', '3', 'A', 3, 'Anleger brutto', 'brutto', '', '', '', '', 0),
  ('VERKÄUFER', '0', 'A', 1, 'Bauträger', '', '', '', '', '', 0),
  ('VERTRAGSART', '1', 'S', 1, 'Kaufvertrag', '', '', '', '', '', 0),
  ('VERTRAGSART', '2', 'S', 2, 'GU-Auftrag', '', '', '', '', '', 0),
  ('VORLAGEN', 'RE8', 'S', 1, 'Rechnung.docx', 'Rechnung', '0', '', '', '', 0),
  ('WEITERVERRECHNUNG', '1', 'A', 1, 'Weiterverrechnung', '', '', '', '', '', 0),
  ('ZFORMAT', '0', 'A', 1, 'keine Angabe', '', '', '', '', '', 0),
  ('ZGATTUNG', '0', 'A', 1, 'keine Angabe', '', '', '', '', '', 0),
  ('ZMEDIUM', '0', 'A', 1, 'keine Angabe', '', '', '', '', '', 0),
  ('ZRUBRIK', '0', 'A', 1, 'keine Angabe', '', '', '', '', '', 0),
  ('ZUSATZINFO', '0', 'A', 1, 'keine', '', '', '', '', '', 0);

INSERT INTO CODE_POS (CTPcodename, CTPindex, CTPcodeart, CTPtxt1, CTPtxt2, CTPtxt3, CTPtxt4, CTPtxt5, CTPtxt6, CTPnum1, CTPnum2, CTPmemo1) VALUES
  ('*PAR', 'SY1', 'S', 'N', '', 'N', 'N', 'J', 'N', 0, 0, ''),
  ('*PAR', 'SY2', 'S', 'N', 'N', 'DejaVu Sans', 'N', 'N', 'J', 10, 0, ''),
  ('*PAR', 'SY3', 'S', '0', 'N', 'N', 'dd.MM.yyyy', '', 'J', 0, 0, ''),
  ('*PAR', 'SY4', 'S', 'dd.MM.yyyy', 'N', 'Mehrwertsteuer', 'N', 'N', '', 0, 0, ''),
  ('*PAR', 'SY5', 'S', '', '', '', 'N', 'N', 'N', 0, 0, ''),
  ('*PAR', 'SY6', 'S', 'N', 'N', 'N', 'N', 'N', 'J', 0, 0, ''),
  ('*PAR', 'SY7', 'S', 'N', 'N', 'A', '', 'N', 'N', 0, 0, ''),
  ('*PAR', 'SY8', 'S', 'N', 'N', 'N', 'A', 'N', 'N', 0, 0, ''),
  ('*PAR', 'SY9', 'S', 'N', 'N', 'N', 'N', '', '', 0, 0, ''),
  ('*PAR', 'VK0', 'S', '1', 'B', 'N', '0', 'N', '', 0, 0, ''),
  ('*PAR', 'VK1', 'S', 'M', 'ZA', 'N', '', 'J', '', 0, 0, ''),
  ('*PAR', 'VK2', 'S', '', '', '', '', '', '', 0, 0, ''),
  ('*PAR', 'VK3', 'S', '', '', '1', '', '', '', 0, 0, ''),
  ('*PAR', 'VK4', 'S', 'K', 'N', 'J', '0', '', '', 0, 0, ''),
  ('*PAR', 'VK5', 'S', '', '', '', '', '', '', 0, 0, ''),
  ('*PAR', 'VK6', 'S', '', 'E', 'N', 'N', 'N', 'V', 0, 0, 'N'),
  ('*PAR', 'KM1', 'S', 'N', 'N', 'N', '1', 'J', '1', 0, 0, ''),
  ('*PAR', 'KM2', 'S', 'N', 'N', 'N', 'N', 'N', 'C', 0, 0, ''),
  ('*PAR', 'KM3', 'S', '0', '0', 'N', 'N', 'J', 'N', 0, 0, ''),
  ('*PAR', 'KM4', 'S', 'J', 'N', 'N', 'N', 'J', 'N', 0, 0, ''),
  ('*PAR', 'KM5', 'S', 'N', 'N', 'J', 'A', '', 'N', 0, 0, ''),
  ('*PAR', 'KM6', 'S', 'N', 'N', 'N', 'N', 'N', 'J', 0, 0, ''),
  ('*PAR', 'KM7', 'S', 'Detailbeschreibung-1', 'Detailbeschreibung-2', 'N', 'J', 'N', 'N', 0, 0, ''),
  ('*PAR', 'KM8', 'S', 'Geprüfte Rechnungssumme', 'Anerkannte Rechnungssumme', 'Reduzierte Rechnungssumme', 'N', 'N', 'N', 0, 0, ''),
  ('*PAR', 'KM9', 'S', '', '', '', '', '', 'N', 0, 0, ''),
  ('*PAR', 'KMP', 'S', 'N', '', '', '0', '', '', 0, 0, ''),
  ('*PAR', 'PC1', 'S', '0', '', 'A', '', '', '', 0, 0, ''),
  ('*PAR', 'PC2', 'S', '', '', '', '', '', 'Projekt *P1*-*P2*: Neue / geänderte Pläne abrufbar', 0, 0, ''),
  ('*PAR', 'PC3', 'S', '', '', 'N', '', '', '', 0, 0, ''),
  ('*PAR', 'PC4', 'S', '', '', '', '', '', '', 0, 0, ''),
  ('*PAR', 'PC5', 'S', '', '', '', '', '', '', 0, 0, ''),
  ('*PAR', 'FB1', 'S', 'N', 'N', 'N', 'N', '', '', 0, 0, ''),
  ('*PAR', 'FB2', 'S', '', 'N', '', 'Daten\FIBU\', '', '', 0, 0, ''),
  ('*PAR', 'PJA', 'S', '', '', '', '', '', '', 0, 0, ''),
  ('*PAR', 'PJ0', 'S', '', '', '', '', '', '', 0, 0, ''),
  ('*PAR', 'OL1', 'S', 'N', 'N', 'N', 'N', '', '', 0, 0, ''),
  ('*PAR', 'PLT', 'S', '', '', '', '', '', '', 0, 0, ''),
  ('*PAR', 'WWW', 'S', '', '', '', '', 'A', '', 0, 0, ''),
  ('*PAR', 'WWY', 'S', '', '', '', '', '', '', 0, 0, ''),
  ('*PAR', 'WWZ', 'S', '', '', '', '', '', '', 0, 0, ''),
  ('*PAR', 'TAP', 'S', 'N', '', '', 'N', '', '', 0, 0, ''),
  ('*PAR', 'MNG', 'S', 'J', 'N', 'N', 'N', 'J', 'N', 0, 0, ''),
  ('*PAR', 'ELB', 'S', 'Daten\Banking', 'C', '', '', '', '', 0, 0, ''),
  ('*PAR', 'IN1', 'S', 'N', 'N', '', '', '', '', 0, 0, '');

INSERT INTO CODE_POS (CTPcodename, CTPindex, CTPcodeart, CTPtxt1, CTPnum1) VALUES
  ('*OPT', 'CustOpt01', 'S', '', 0), ('*OPT', 'CustOpt02', 'S', '', 0), ('*OPT', 'CustOpt03', 'S', '', 0),
  ('*OPT', 'CustOpt04', 'S', '', 0), ('*OPT', 'CustOpt05', 'S', '', 0), ('*OPT', 'CustOpt06', 'S', '', 0),
  ('*OPT', 'CustOpt07', 'S', '', 0), ('*OPT', 'CustOpt08', 'S', '', 0), ('*OPT', 'CustOpt09', 'S', '', 0),
  ('*OPT', 'CustOpt10', 'S', '', 0), ('*OPT', 'CustOpt11', 'S', '', 0), ('*OPT', 'CustOpt13', 'S', '', 0),
  ('*OPT', 'CustOpt14', 'S', '', 0), ('*OPT', 'CustOpt15', 'S', '', 0), ('*OPT', 'CustOpt17', 'S', '', 0),
  ('*OPT', 'CustOpt18', 'S', '', 0), ('*OPT', 'CustOpt19', 'S', '', 0), ('*OPT', 'CustOpt20', 'S', '', 0),
  ('*OPT', 'CustOpt21', 'S', '', 0), ('*OPT', 'CustOpt22', 'S', '', 0), ('*OPT', 'CustOpt23', 'S', '', 0),
  ('*OPT', 'CustOpt24', 'S', '', 0), ('*OPT', 'CustOpt25', 'S', '', 0), ('*OPT', 'CustOpt26', 'S', '', 0),
  ('*OPT', 'CustOpt27', 'S', '', 0), ('*OPT', 'CustOpt28', 'S', '', 0), ('*OPT', 'CustOpt29', 'S', '', 0),
  ('*OPT', 'CustOpt30', 'S', '', 0), ('*OPT', 'CustOpt31', 'S', '', 0), ('*OPT', 'CustOpt32', 'S', '', 0),
  ('*OPT', 'CustOpt33', 'S', '', 0), ('*OPT', 'CustOpt34', 'S', '', 0), ('*OPT', 'CustOpt35', 'S', '', 0),
  ('*OPT', 'CustOpt37', 'S', 'NN', 0), ('*OPT', 'CustOpt38', 'S', '', 0), ('*OPT', 'CustOpt40', 'S', '', 0),
  ('*OPT', 'CustOpt41', 'S', '', 0), ('*OPT', 'CustOpt42', 'S', '', 0), ('*OPT', 'CustOpt44', 'S', '', 0),
  ('*OPT', 'CustOpt45', 'S', '', 0), ('*OPT', 'CustOpt46', 'S', '', 0), ('*OPT', 'CustOpt51', 'S', '', 0);

-- The settings BENUTZER_DTL writes for a new user.
INSERT INTO BENUTZER_OPT (USObenutzer, USOcrm1, USOcrm2, USOcrm3, USOcrm4, USOcrm5, USOcrm6, USOvkm1, USOvkm2,
  USOout1, USOout2, USOout3, USOout4, USOtap1, USOtap2, USOtap3, USOols1, USOols2, USOols3,
  USOft01, USOft02, USOft03, USOft04, USOft05, USOft06, USOft07, USOft08, USOft09, USOft10, USOft11, USOft12)
VALUES ('pelvetor', 'N', '', 'N', 'N', '', '3', '0', '0', 'N', 'N', 'N', '', 'N', 'N', 'N', 'L', 'N', '00',
  '000', '000', '000', '000', '000', '000', '000', '000', '000', '000', '000', '000');

-- A business-case template with its letter, retention template "none", a payment plan for sales
-- contracts (all at handover, ZAHLUNGSTERMIN "7"), the document folder tree.
INSERT INTO GFALL_VORLAGE (GVLgfvorlagenr, GVLbezeichnung, GVLbemerkung, GVLkategorie, GVLbereich, GVLprojektnr, GVLsort, GVLwvtage, GVLjournal, GVLkzprog, GVLloek)
VALUES (1, 'Brief', '', '0', 'A', 0, 1, 0, -1, 0, '');
INSERT INTO GFALL_VORLAGE_AKT (GVAgfvorlagenr, GVApos, GVAart, GVAbezeichnung, GVAvorlagedok, GVAsubdir_dokabl, GVAjournal, GVAloek)
VALUES (1, 1, 'E', 'Brief', 'Brief.docx', 'GF', -1, '');
INSERT INTO EINBEHALTE (EAKeavorlagenr, EAKbezeichnung, EAKsort, EAKtext, EAKloek) VALUES ('0', 'keine Einbehalte', 0, '', '');
INSERT INTO ZAHLPLAN (ZPKzpname, ZPKbezeichnung, ZPKgrundlage, ZPKland, ZPKsort, ZPKloek) VALUES ('STD', 'Standard', 'KV', '', 1, '');
INSERT INTO ZAHLPLAN_POS (ZPPzpname, ZPPposnr, ZPPbezeichnung, ZPPanteil, ZPPeinbehalt, ZPPmwst, ZPPzahlungstermin, ZPPloek)
VALUES ('STD', 1, 'Übergabe', 100, 0, 0, '7', '');
INSERT INTO DOKFLR (FLRid, FLRprojektnr, FLRparent, FLRbezeichnung) VALUES (1, 0, 0, 'Allgemein');
INSERT INTO CODE_POS (CTPcodename, CTPindex, CTPcodeart, CTPnum1) VALUES ('NUMBERS', 'FLR', 'S', 1);
