-- PelvetorTemplate: the template database that sign-on compares with the firm's database.
-- UPDart 'V' is the version row (UPDversion program state, UPDfield1 database state); 'L' rows name
-- layout files to remove from that version on, 'S' rows are the SQL steps (UPDfield2) of the
-- database update to state UPDfield1.
CREATE TABLE PGMUPDATE (
  UPDart VARCHAR(1) NOT NULL, UPDversion VARCHAR(20) NOT NULL DEFAULT '', UPDaction VARCHAR(1),
  UPDfile VARCHAR(255) NOT NULL DEFAULT '', UPDfield1 BIGINT DEFAULT 0, UPDfield2 TEXT
);

INSERT INTO PGMUPDATE (UPDart, UPDversion, UPDaction, UPDfile, UPDfield1, UPDfield2) VALUES ('V', '0001', '', '', 1, '');
