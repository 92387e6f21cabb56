-- The rows a start needs, run after schema.sql on each database file of a server folder.
-- @dir is the server folder with its trailing separator (make-server.sh binds it).
-- Company 01 keeps its data in the folder's Dati.mdb (ACCESS type: MyGeconnect opens PATHFILEMDB & DATABASE,
-- the GESCADENZE login PATHFILEMDB & "Dati.mdb").
INSERT INTO DITTE0F (CODICEDITTA, DESCRDITTA, TIPODATABASE, PATHFILEMDB, USERSQL, PASSWORDSQL, SERVERSQL,
                     PROVIDER, PORTA, DATABASE, DIRSTAMPE, DIRFOTO, DIRDOCUMENTI, SMTP)
VALUES (1, 'DITTA 01', 'ACCESS', @dir, '', '', '', 'Microsoft.Jet.OLEDB.4.0', '', 'Dati.mdb', @dir, @dir, @dir, '');

-- User ADMIN, password admin. Tcampo1 is the password; Tcampo10 'ADMIN' makes the login compare it
-- without regard to case.
INSERT INTO USERCFG0F (FUTENTE, FSTAMPABOLLE, FSTAMPAPROD, FMYMAIL) VALUES ('ADMIN', '', '', '');
INSERT INTO TABELLE0F (Ttipo, Tkey, Tdescrizione, Tcampo1, Tcampo2, Tcampo3, Tcampo4, Tcampo5, Tcampo6, Tcampo7,
                       Tcampo8, Tcampo9, Tcampo10)
VALUES ('ABILITAZIONI', 'ADMIN', 'AMMINISTRATORE', 'admin', ' ', ' ', ' ', ' ', ' ', ' ', ' ', ' ', 'ADMIN');
INSERT INTO TABELLE0F (Ttipo, Tkey, Tdescrizione, Tcampo1, Tcampo2, Tcampo3, Tcampo4, Tcampo5, Tcampo6, Tcampo7,
                       Tcampo8, Tcampo9, Tcampo10)
VALUES ('UTENTI', 'ADMIN', 'AMMINISTRATORE', ' ', ' ', ' ', ' ', ' ', ' ', ' ', ' ', ' ', ' ');
-- One flag per permission (163), all granted.
INSERT INTO ABILITA0F (UTENTE, ABILITAZIONI)
VALUES ('ADMIN', '1111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111');

-- The licence key row the start reads: empty, no key.
INSERT INTO SNUMBER0F (SKEY, SNUMBER) VALUES ('A', '');

-- One type of general deadline for GESCADENZE's list (Tcampo1 e-mail notice, Tcampo2 days of notice).
INSERT INTO TABELLE0F (Ttipo, Tkey, Tdescrizione, Tcampo1, Tcampo2, Tcampo3, Tcampo4, Tcampo5, Tcampo6, Tcampo7,
                       Tcampo8, Tcampo9, Tcampo10)
VALUES ('GENERALE', '01', 'SCADENZA GENERALE', ' ', '0', ' ', ' ', ' ', ' ', ' ', ' ', ' ', ' ');
