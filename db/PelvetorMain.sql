-- PelvetorMain: the firms (Mandanten) that sign-on offers.
CREATE TABLE FIRMA (
  FIRRid INT NOT NULL PRIMARY KEY,
  FIRname1 VARCHAR(255), FIRname2 VARCHAR(255), FIRland VARCHAR(10), FIRplz VARCHAR(20), FIRort VARCHAR(255),
  FIRuidnr VARCHAR(50), FIRsql VARCHAR(1), FIRsqlsvr VARCHAR(255), FIRdir_db VARCHAR(255),
  FIRdir_dokvl VARCHAR(255), FIRdir_dokabl VARCHAR(255),
  FIRloek VARCHAR(1) DEFAULT '', FIRaeuser VARCHAR(50), FIRaeda DATETIME
);

-- One Access-type firm whose data is the database Pelvetor.
INSERT INTO FIRMA (FIRRid, FIRname1, FIRname2, FIRland, FIRplz, FIRort, FIRsql, FIRsqlsvr, FIRdir_db, FIRdir_dokvl, FIRdir_dokabl, FIRloek)
VALUES (1, 'Musterbau GmbH', '', 'A', '1010', 'Wien', 'A', '', 'Daten', 'Daten\Vorlagen', 'Daten\Ablage', '');
