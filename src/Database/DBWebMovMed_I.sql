-- DBWebMovMed_I.mdb: absence causes of the web attendance service, read by DataTableComuni
-- (dtLTCausaleWebMovMed: ID, Codice, Codice + ' - ' + Descrizione, TotOre).
-- SQLite DDL read by the Jet replacement (stubs/Jet); declared types as in DBOverTime.sql.

-- TotOre: hours of the cause, kept as text 'hh:mm' like the program's other durations.
CREATE TABLE LTCausale (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    Codice TEXT(10) COLLATE NOCASE,
    Descrizione TEXT(50) COLLATE NOCASE,
    TotOre TEXT(5) COLLATE NOCASE
);
