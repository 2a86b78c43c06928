-- DBOverTimeLog.mdb: the operations log (ModFunzioniUtili: LogInsert, UtentiConnessi).
-- SQLite DDL read by the Jet replacement (stubs/Jet); declared types as in DBOverTime.sql.

-- One row per logged operation: Data is the day (date only), Ora the time 'hh:mm:ss',
-- Operazione I/U/D, Valori 'LogIN', 'LogOUT' or a "col=val;..." list.
CREATE TABLE Log (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    Data DATETIME,
    Ora TEXT(8) COLLATE NOCASE,
    Utente TEXT(20) COLLATE NOCASE,
    Terminale TEXT(10) COLLATE NOCASE,
    Operazione TEXT(1) COLLATE NOCASE,
    Tabella TEXT(50) COLLATE NOCASE,
    Riga LONG,
    Valori TEXT COLLATE NOCASE
);
CREATE INDEX IX_Log_Data ON Log (Data);
