-- Pelvetor: the data of one firm.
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

-- Code tables; CTPcodename 'NUMBERS' holds the record-id counters.
CREATE TABLE CODE_POS (
  CTPcodename VARCHAR(50) NOT NULL, CTPindex VARCHAR(50) NOT NULL,
  CTPcodeart VARCHAR(1), CTPtxt1 VARCHAR(255), CTPtxt2 VARCHAR(255), CTPtxt3 VARCHAR(255),
  CTPnum1 DECIMAL(18,4) DEFAULT 0,
  CTPloek VARCHAR(1) DEFAULT '', CTPeruser VARCHAR(50), CTPerda DATETIME, CTPaeuser VARCHAR(50), CTPaeda DATETIME,
  PRIMARY KEY (CTPcodename, CTPindex)
);

-- The administrator who can sign on.
INSERT INTO BENUTZER (USRbenutzer, USRname, USRkurzz, USRpassword, USRbersystem, USRberbenutzer, USRberbasis,
  USRberadresse, USRbercrm, USRberkvertrag, USRberar, USRberprojekt, USRberwvertrag, USRberer, USRbermaengel)
VALUES ('pelvetor', 'Administrator', 'ADM', '', '2', '2', '2', '2', '2', '2', '2', '2', '2', '2', '2');
