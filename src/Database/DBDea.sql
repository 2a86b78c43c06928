-- DBDea.mdb: staff list exported by the DEA personnel system, read once by FrmImportStorico
-- (SELECT * FROM Dea ORDER BY Cognome,Nome).
-- SQLite DDL read by the Jet replacement (stubs/Jet); declared types as in DBOverTime.sql.

-- IL: birth date. Area 'Medico odont e socio sanit' marks doctors; Ente 'Azienda' the regional staff;
-- Codice_UOC matches LTServizio.Codice, Qualifica LTQualifica.Descrizione; Note holds the shift pattern ('3 TURNI', ...).
CREATE TABLE Dea (
    Cognome TEXT(30) COLLATE NOCASE,
    Nome TEXT(30) COLLATE NOCASE,
    IL DATETIME,
    Area TEXT(50) COLLATE NOCASE,
    Matricola TEXT(10) COLLATE NOCASE,
    Codice_UOC TEXT(20) COLLATE NOCASE,
    Ente TEXT(50) COLLATE NOCASE,
    Qualifica TEXT(50) COLLATE NOCASE,
    [Note] TEXT(50) COLLATE NOCASE,
    Codice_Fiscale TEXT(16) COLLATE NOCASE
);
