-- DBWebMovMed.mdb: what FrmWebPubblicazione publishes on the web site, refilled at each publication:
-- the staff in service with a web account (D_Amministrazione.UserNameWeb/PasswordWeb) and their
-- punches and timecard days of the month published (absence and permit as LTCausale codes).
-- SQLite DDL read by the Jet replacement (stubs/Jet); declared types as in DBOverTime.sql.

CREATE TABLE D_AnagAmm (
    IDDipendente LONG PRIMARY KEY,
    Titolo TEXT(8) COLLATE NOCASE,
    Cognome TEXT(30) COLLATE NOCASE,
    Nome TEXT(30) COLLATE NOCASE,
    UserNameWeb TEXT(16) COLLATE NOCASE,
    PasswordWeb TEXT(10) COLLATE NOCASE
);

CREATE TABLE D_Timbratura (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    IDDipendente LONG,
    Data DATETIME,
    Orario TEXT(5) COLLATE NOCASE,
    Verso TEXT(1) COLLATE NOCASE
);

CREATE TABLE D_Cartellino (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    IDDipendente LONG,
    Data DATETIME,
    Assenza TEXT(5) COLLATE NOCASE,
    Permesso TEXT(5) COLLATE NOCASE,
    TotOreDovute TEXT(5) COLLATE NOCASE,
    TotOreEffettuate TEXT(5) COLLATE NOCASE
);
