-- Data of the stand-in database server (sqlserver.vb): the programs each computer blocks.
CREATE TABLE stopexe (computer TEXT NOT NULL, exename TEXT NOT NULL);
INSERT INTO stopexe VALUES ('PC-01', 'notepad.exe');
INSERT INTO stopexe VALUES ('PC-02', 'notepad.exe');
INSERT INTO stopexe VALUES ('PC-03', 'notepad.exe');
INSERT INTO stopexe VALUES ('PC-01', 'game.exe');
INSERT INTO stopexe VALUES ('PC-04', 'game.exe');
INSERT INTO stopexe VALUES ('PC-02', 'mine.exe');
