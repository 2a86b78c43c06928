-- DBOverTime.mdb: the program's main database (staff, schedules, punches, timesheets, counters, lookups).
-- SQLite DDL read by the Jet replacement (stubs/Jet). Declared types carry the Jet types:
-- COUNTER = INTEGER PRIMARY KEY AUTOINCREMENT, LONG = Int32, SHORT = Int16, BYTE = Byte,
-- YESNO = Boolean (-1/0), DATETIME = text 'yyyy-MM-dd HH:mm:ss', TEXT(n)/TEXT = String (COLLATE NOCASE as in Jet).
-- Times of day and durations are text ('hh:mm', 'hhh:mm').

-- Login accounts (Users.vb). No rows ship: accounts are added by the administrator.
CREATE TABLE Users (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    name TEXT(50) COLLATE NOCASE,
    password TEXT(50) COLLATE NOCASE,
    PasswordDispositiva TEXT(50) COLLATE NOCASE,
    Role TEXT(50) COLLATE NOCASE,
    RoleLevel LONG NOT NULL DEFAULT 0
);

-- Key/value settings (ModFunzioniUtili: TableConfig_DetValore, CampiConfig_Check inserts missing keys).
CREATE TABLE Config (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    Posizione LONG,
    Gruppo TEXT(50) COLLATE NOCASE,
    Gruppo_Posizione LONG,
    Campo TEXT(50) COLLATE NOCASE,
    Campo_Descrizione TEXT(255) COLLATE NOCASE,
    Tipo TEXT(20) COLLATE NOCASE,
    Valore TEXT(255) COLLATE NOCASE,
    Valore_Descrizione TEXT(255) COLLATE NOCASE,
    Nascosto YESNO NOT NULL ON CONFLICT REPLACE DEFAULT 0
);

-- Saved queries that the code runs as CommandType.StoredProcedure: name and Jet SQL, parameters by position.
CREATE TABLE SavedQueries (
    Name TEXT(64) PRIMARY KEY COLLATE NOCASE,
    SQL TEXT
);

-- Clock terminals and the layout of their download files (FrmOrologio, FrmAcquisisciTimbrature).
CREATE TABLE P_Orologio (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    Descrizione TEXT(50) COLLATE NOCASE,
    Attivo YESNO NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    NomePrgScarico TEXT(255) COLLATE NOCASE,
    NomeFileScarico TEXT(255) COLLATE NOCASE,
    LunghezzaTracciato LONG DEFAULT 0,
    NumBadge_Inizio LONG DEFAULT 0,
    NumBadge_Offset LONG DEFAULT 0,
    Giorno_Inizio LONG DEFAULT 0,
    Mese_Inizio LONG DEFAULT 0,
    Anno_Inizio LONG DEFAULT 0,
    Anno_Offset LONG DEFAULT 0,
    EntrataUscita_Inizio LONG DEFAULT 0,
    Ore_Inizio LONG DEFAULT 0,
    Minuti_Inizio LONG DEFAULT 0,
    Causale_Inizio LONG DEFAULT 0,
    Causale_Offset LONG DEFAULT 0,
    IDTerminale_Inizio LONG DEFAULT 0,
    IDTerminale_Offset LONG DEFAULT 0,
    Entrata_Codice TEXT(5) COLLATE NOCASE DEFAULT '1',
    Uscita_Codice TEXT(5) COLLATE NOCASE DEFAULT '2',
    Tasto1_CodiceCausale TEXT(5) COLLATE NOCASE DEFAULT '',
    Tasto1_IDMansione LONG DEFAULT 0,
    Tasto2_CodiceCausale TEXT(5) COLLATE NOCASE DEFAULT '',
    Tasto2_IDMansione LONG DEFAULT 0,
    Tasto3_CodiceCausale TEXT(5) COLLATE NOCASE DEFAULT '',
    Tasto3_IDMansione LONG DEFAULT 0,
    Tasto4_CodiceCausale TEXT(5) COLLATE NOCASE DEFAULT '',
    Tasto4_IDMansione LONG DEFAULT 0,
    Tasto5_CodiceCausale TEXT(5) COLLATE NOCASE DEFAULT '',
    Tasto5_IDMansione LONG DEFAULT 0,
    Tasto6_CodiceCausale TEXT(5) COLLATE NOCASE DEFAULT '',
    Tasto6_IDMansione LONG DEFAULT 0,
    Tasto7_CodiceCausale TEXT(5) COLLATE NOCASE DEFAULT '',
    Tasto7_IDMansione LONG DEFAULT 0,
    Tasto8_CodiceCausale TEXT(5) COLLATE NOCASE DEFAULT '',
    Tasto8_IDMansione LONG DEFAULT 0,
    Tasto9_CodiceCausale TEXT(5) COLLATE NOCASE DEFAULT '',
    Tasto9_IDMansione LONG DEFAULT 0
);

-- Staff personal data.
CREATE TABLE D_Anagrafica (
    IDDipendente INTEGER PRIMARY KEY AUTOINCREMENT,
    Titolo TEXT(8) COLLATE NOCASE,
    Cognome TEXT(30) COLLATE NOCASE,
    Nome TEXT(30) COLLATE NOCASE,
    Sesso TEXT(1) COLLATE NOCASE,
    DataNascita DATETIME,
    ComuneNascita TEXT(30) COLLATE NOCASE,
    ProvinciaNascita TEXT(2) COLLATE NOCASE,
    CodiceFiscale TEXT(16) COLLATE NOCASE,
    Cittadinanza TEXT(30) COLLATE NOCASE,
    IDStatoCivile BYTE,
    IDTitoloStudio BYTE,
    IDRegione BYTE,
    Indirizzo TEXT(50) COLLATE NOCASE,
    CAP TEXT(5) COLLATE NOCASE,
    Citta TEXT(30) COLLATE NOCASE,
    Provincia TEXT(2) COLLATE NOCASE,
    Telefono1 TEXT(15) COLLATE NOCASE,
    Telefono2 TEXT(15) COLLATE NOCASE,
    Telefono3 TEXT(15) COLLATE NOCASE,
    Email TEXT(50) COLLATE NOCASE,
    TesseraRegionale TEXT(20) COLLATE NOCASE,
    MedicoBase TEXT(30) COLLATE NOCASE,
    CodMedicoBase TEXT(10) COLLATE NOCASE,
    ASL TEXT(10) COLLATE NOCASE
);

-- Employment record, one row per employee.
CREATE TABLE D_Amministrazione (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    IDDipendente LONG,
    NumPosizione TEXT(10) COLLATE NOCASE,
    NumBadge TEXT(10) COLLATE NOCASE,
    UserNameWeb TEXT(16) COLLATE NOCASE,
    PasswordWeb TEXT(10) COLLATE NOCASE,
    IDStatoLavorativo BYTE,
    IDProfessione BYTE,
    IDEnte BYTE,
    IDGestione BYTE,
    IDFineServizio BYTE,
    IDPesoQualifica BYTE,
    IDLivello TEXT(10) COLLATE NOCASE,
    IDServizio LONG,
    IDStruttura LONG,
    IDQualifica1 LONG,
    IDQualifica2 LONG,
    IDApicale LONG,
    IDCoordinatore LONG,
    Apicale YESNO NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    Coordinatore YESNO NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    DataAssunzione DATETIME,
    DataPresaServizio DATETIME,
    DataFineServizio DATETIME,
    DataNascitaFiglio1 DATETIME,
    DataNascitaFiglio2 DATETIME,
    DataNascitaFiglio3 DATETIME,
    BadgeTastiAbilitati TEXT(9) COLLATE NOCASE,
    [Note] TEXT(100) COLLATE NOCASE
);

-- Work schedule per validity period (F1..F4: the four time bands).
CREATE TABLE D_SchemaLavoro (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    IDDipendente LONG,
    Valido_Dal DATETIME,
    Valido_Al DATETIME,
    IDConteggio LONG,
    IDContratto BYTE,
    PartTime BYTE,
    OpzioneNS BYTE,
    Categoria TEXT(5) COLLATE NOCASE,
    RX TEXT(5) COLLATE NOCASE,
    F1_Entrata TEXT(5) COLLATE NOCASE,
    F1_Uscita TEXT(5) COLLATE NOCASE,
    F1_OreDovute TEXT(5) COLLATE NOCASE,
    F1_ApplicaGiorno TEXT(7) COLLATE NOCASE DEFAULT 'DDDDDDD',
    F1_ApplicaTurno BYTE DEFAULT 0,
    F2_Entrata TEXT(5) COLLATE NOCASE,
    F2_Uscita TEXT(5) COLLATE NOCASE,
    F2_OreDovute TEXT(5) COLLATE NOCASE,
    F2_ApplicaGiorno TEXT(7) COLLATE NOCASE DEFAULT 'DDDDDDD',
    F2_ApplicaTurno BYTE DEFAULT 0,
    F3_Entrata TEXT(5) COLLATE NOCASE,
    F3_Uscita TEXT(5) COLLATE NOCASE,
    F3_OreDovute TEXT(5) COLLATE NOCASE,
    F3_ApplicaGiorno TEXT(7) COLLATE NOCASE DEFAULT 'DDDDDDD',
    F3_ApplicaTurno BYTE DEFAULT 0,
    F4_Entrata TEXT(5) COLLATE NOCASE,
    F4_Uscita TEXT(5) COLLATE NOCASE,
    F4_OreDovute TEXT(5) COLLATE NOCASE,
    F4_ApplicaGiorno TEXT(7) COLLATE NOCASE DEFAULT 'DDDDDDD',
    F4_ApplicaTurno BYTE DEFAULT 0,
    REMP_ApplicaGiorno TEXT(7) COLLATE NOCASE,
    PP_Totale TEXT(5) COLLATE NOCASE,
    PP_Minima TEXT(5) COLLATE NOCASE,
    PP_TogliDopo TEXT(5) COLLATE NOCASE,
    Guardia_EntrataLS TEXT(5) COLLATE NOCASE DEFAULT '',
    Guardia_UscitaLS TEXT(5) COLLATE NOCASE DEFAULT '',
    Guardia_EntrataDF TEXT(5) COLLATE NOCASE DEFAULT '',
    Guardia_UscitaDF TEXT(5) COLLATE NOCASE DEFAULT '',
    Reperibilita_EntrataLV TEXT(5) COLLATE NOCASE,
    Reperibilita_UscitaLV TEXT(5) COLLATE NOCASE,
    Reperibilita_EntrataS TEXT(5) COLLATE NOCASE,
    Reperibilita_UscitaS TEXT(5) COLLATE NOCASE,
    Reperibilita_EntrataDF TEXT(5) COLLATE NOCASE,
    Reperibilita_UscitaDF TEXT(5) COLLATE NOCASE,
    Ind_Art44 TEXT(10) COLLATE NOCASE DEFAULT 'DDDDDDDDDD',
    Ind_SalAcc TEXT(9) COLLATE NOCASE DEFAULT 'DDDDDDDDD',
    Ind_Altre TEXT(6) COLLATE NOCASE DEFAULT 'DDDDDD',
    StrMinGiornaliero TEXT(5) COLLATE NOCASE,
    StrMaxGiornaliero TEXT(5) COLLATE NOCASE,
    StrMMinRecAuto YESNO NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    StrMMaxRecAuto YESNO NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    StrInRecAutoM YESNO NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    StrInRecCompNegG YESNO NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    StrInRecCompNegM YESNO NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    StrMaxMensile_I BYTE DEFAULT 0,
    StrMaxMensile_G BYTE DEFAULT 0,
    StrMaxMensile_R BYTE DEFAULT 0,
    StrOffSetRecupero_I BYTE DEFAULT 0,
    StrOffSetRecupero_G BYTE DEFAULT 0,
    StrOffSetRecupero_R BYTE DEFAULT 0,
    StrMaxRecuperabile_I BYTE DEFAULT 0,
    StrMaxRecuperabile_G BYTE DEFAULT 0,
    StrMaxRecuperabile_R BYTE DEFAULT 0
);

-- Punch-filtering rules, one row per schedule.
CREATE TABLE D_FiltraggioOrario (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    IDDipendente LONG,
    IDSchemaLavoro LONG,
    F1_ApplicaMansione BYTE,
    F1_ApplicaTurno BYTE,
    F1_Entrata1 TEXT(5) COLLATE NOCASE,
    F1_Entrata2 TEXT(5) COLLATE NOCASE,
    F1_EntrataAuto TEXT(5) COLLATE NOCASE,
    F1_EntrataFiltrata TEXT(5) COLLATE NOCASE,
    F1_Uscita1 TEXT(5) COLLATE NOCASE,
    F1_Uscita2 TEXT(5) COLLATE NOCASE,
    F1_UscitaAuto TEXT(5) COLLATE NOCASE,
    F1_UscitaFiltrata TEXT(5) COLLATE NOCASE,
    F1_Totale1 TEXT(5) COLLATE NOCASE,
    F1_Totale2 TEXT(5) COLLATE NOCASE,
    F1_TotaleFiltrato TEXT(5) COLLATE NOCASE,
    F2_ApplicaMansione BYTE,
    F2_ApplicaTurno BYTE,
    F2_Entrata1 TEXT(5) COLLATE NOCASE,
    F2_Entrata2 TEXT(5) COLLATE NOCASE,
    F2_EntrataAuto TEXT(5) COLLATE NOCASE,
    F2_EntrataFiltrata TEXT(5) COLLATE NOCASE,
    F2_Uscita1 TEXT(5) COLLATE NOCASE,
    F2_Uscita2 TEXT(5) COLLATE NOCASE,
    F2_UscitaAuto TEXT(5) COLLATE NOCASE,
    F2_UscitaFiltrata TEXT(5) COLLATE NOCASE,
    F2_Totale1 TEXT(5) COLLATE NOCASE,
    F2_Totale2 TEXT(5) COLLATE NOCASE,
    F2_TotaleFiltrato TEXT(5) COLLATE NOCASE,
    F3_ApplicaMansione BYTE,
    F3_ApplicaTurno BYTE,
    F3_Entrata1 TEXT(5) COLLATE NOCASE,
    F3_Entrata2 TEXT(5) COLLATE NOCASE,
    F3_EntrataAuto TEXT(5) COLLATE NOCASE,
    F3_EntrataFiltrata TEXT(5) COLLATE NOCASE,
    F3_Uscita1 TEXT(5) COLLATE NOCASE,
    F3_Uscita2 TEXT(5) COLLATE NOCASE,
    F3_UscitaAuto TEXT(5) COLLATE NOCASE,
    F3_UscitaFiltrata TEXT(5) COLLATE NOCASE,
    F3_Totale1 TEXT(5) COLLATE NOCASE,
    F3_Totale2 TEXT(5) COLLATE NOCASE,
    F3_TotaleFiltrato TEXT(5) COLLATE NOCASE,
    F4_ApplicaMansione BYTE,
    F4_ApplicaTurno BYTE,
    F4_Entrata1 TEXT(5) COLLATE NOCASE,
    F4_Entrata2 TEXT(5) COLLATE NOCASE,
    F4_EntrataAuto TEXT(5) COLLATE NOCASE,
    F4_EntrataFiltrata TEXT(5) COLLATE NOCASE,
    F4_Uscita1 TEXT(5) COLLATE NOCASE,
    F4_Uscita2 TEXT(5) COLLATE NOCASE,
    F4_UscitaAuto TEXT(5) COLLATE NOCASE,
    F4_UscitaFiltrata TEXT(5) COLLATE NOCASE,
    F4_Totale1 TEXT(5) COLLATE NOCASE,
    F4_Totale2 TEXT(5) COLLATE NOCASE,
    F4_TotaleFiltrato TEXT(5) COLLATE NOCASE
);

-- Daily timesheet row, one per employee and day (IDDipendente, Data).
CREATE TABLE D_Cartellino (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    IDDipendente LONG,
    Data DATETIME,
    IDSchemaLavoro LONG,
    IDAssenza1 LONG,
    IDPermesso LONG,
    IDMansione1 LONG,
    Automatico YESNO NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    Turno BYTE,
    [Note] TEXT(30) COLLATE NOCASE,
    Ind_Art44 TEXT(10) COLLATE NOCASE,
    Ind_SalAcc TEXT(9) COLLATE NOCASE,
    Ind_Altre TEXT(6) COLLATE NOCASE,
    Ind_Altre1 TEXT(4) COLLATE NOCASE,
    Permesso_Dalle TEXT(5) COLLATE NOCASE,
    Permesso_Alle TEXT(50) COLLATE NOCASE,
    Guardia_Dalle TEXT(5) COLLATE NOCASE,
    Guardia_Alle TEXT(5) COLLATE NOCASE,
    Rep_Dalle TEXT(5) COLLATE NOCASE,
    Rep_Alle TEXT(5) COLLATE NOCASE,
    RecuperoMP_Dalle TEXT(5) COLLATE NOCASE,
    RecuperoMP_Alle TEXT(5) COLLATE NOCASE,
    StrFer_I TEXT(5) COLLATE NOCASE,
    StrFer_G TEXT(5) COLLATE NOCASE,
    StrFer_R TEXT(5) COLLATE NOCASE,
    StrFoN_I TEXT(5) COLLATE NOCASE,
    StrFoN_G TEXT(5) COLLATE NOCASE,
    StrFoN_R TEXT(5) COLLATE NOCASE,
    StrFen_I TEXT(5) COLLATE NOCASE,
    StrFen_G TEXT(5) COLLATE NOCASE,
    StrFen_R TEXT(5) COLLATE NOCASE,
    TotOreServizio TEXT(5) COLLATE NOCASE,
    TotOreDovute TEXT(5) COLLATE NOCASE,
    TotOreEffettuate TEXT(5) COLLATE NOCASE,
    TotOrePausaPranzo TEXT(5) COLLATE NOCASE,
    TotOrePermessoNDR TEXT(5) COLLATE NOCASE,
    TotOreDaDareDSE TEXT(5) COLLATE NOCASE,
    TotOreDaDareDSR TEXT(5) COLLATE NOCASE,
    TotOreDaDarePDR TEXT(5) COLLATE NOCASE,
    TotOreRecuperoMAT TEXT(5) COLLATE NOCASE,
    TotOreRecuperoMP TEXT(5) COLLATE NOCASE,
    TotOreRecuperoMP_CNG TEXT(5) COLLATE NOCASE
);
CREATE INDEX IX_D_Cartellino_Dip_Data ON D_Cartellino (IDDipendente, Data);

-- Clock punches.
CREATE TABLE D_Timbratura (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    IDDipendente LONG,
    Data DATETIME,
    DataOriginale DATETIME,
    DataInserimento DATETIME,
    Orario TEXT(5) COLLATE NOCASE,
    OrarioFiltrato TEXT(5) COLLATE NOCASE,
    Verso TEXT(1) COLLATE NOCASE,
    VersoOriginale TEXT(1) COLLATE NOCASE,
    Inserimento TEXT(1) COLLATE NOCASE,
    IDTerminale TEXT(5) COLLATE NOCASE,
    IDCausale BYTE,
    TimbraturaDiOggi BYTE
);
CREATE INDEX IX_D_Timbratura_Dip_Data ON D_Timbratura (IDDipendente, Data);

-- Monthly overtime and allowance totals, one row per employee, year and month.
CREATE TABLE D_Straordinario (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    IDDipendente LONG,
    Anno SHORT,
    Mese BYTE,
    IDProfessione BYTE,
    IDPesoQualifica BYTE,
    IDServizio LONG,
    OreLavorate SHORT,
    OreDovute SHORT,
    BonusMalusMinuti SHORT,
    BonusMalusMinutiOL SHORT,
    StrFer_I SHORT,
    StrFer_G SHORT,
    StrFer_R SHORT,
    StrFer_IP SHORT,
    StrFer_GP SHORT,
    StrFer_RP SHORT,
    StrFoN_I SHORT,
    StrFoN_G SHORT,
    StrFoN_R SHORT,
    StrFoN_IP SHORT,
    StrFoN_GP SHORT,
    StrFoN_RP SHORT,
    StrFeN_I SHORT,
    StrFeN_G SHORT,
    StrFeN_R SHORT,
    StrFeN_IP SHORT,
    StrFeN_GP SHORT,
    StrFeN_RP SHORT,
    StrMaxMensile_I SHORT,
    StrMaxMensile_G SHORT,
    StrMaxMensile_R SHORT,
    OreAutocertificate BYTE,
    GiorniLavorati BYTE,
    GiorniDovuti BYTE,
    Art44_Co3 BYTE,
    Art44_Co4 BYTE,
    Art44_Co5 BYTE,
    Art44_Co6ab BYTE,
    Art44_Co6c BYTE,
    Art44_Co7 BYTE,
    Art44_Co8 BYTE,
    Art44_Co11 BYTE,
    Art44_Co12a BYTE,
    Art44_Co12b BYTE,
    B BYTE,
    CCo1 BYTE,
    CCo1b BYTE,
    CCo1c BYTE,
    CCo2 BYTE,
    CCo4 BYTE,
    CCoTA BYTE,
    CCoTP BYTE,
    CCoT5 BYTE,
    CCoT5_100 BYTE,
    CCoT5_75 BYTE,
    CCoT5_50 BYTE,
    IndMec BYTE,
    RG BYTE,
    Pomeriggi BYTE,
    Incentivi BYTE,
    BuoniPasto BYTE,
    Gettoni BYTE,
    NottiFatte BYTE,
    NumReperibilita BYTE,
    Turnetti BYTE,
    Turno BYTE,
    OreDaDare_Maturato TEXT(7) COLLATE NOCASE,
    Recupero_Maturato TEXT(7) COLLATE NOCASE,
    Recupero_Preso TEXT(7) COLLATE NOCASE,
    Recupero_PresoCNG TEXT(7) COLLATE NOCASE,
    Recupero_PresoCNM TEXT(7) COLLATE NOCASE,
    Straordinario_PresoCNA TEXT(7) COLLATE NOCASE,
    RX TEXT(5) COLLATE NOCASE,
    Categoria TEXT(5) COLLATE NOCASE
);
CREATE INDEX IX_D_Straordinario_Dip ON D_Straordinario (IDDipendente, Anno, Mese);

-- Monthly corrections to D_Straordinario.
CREATE TABLE D_StraordinarioRMP (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    IDDipendente LONG,
    Anno SHORT,
    Mese BYTE,
    DataRettifica DATETIME,
    Motivazione TEXT(100) COLLATE NOCASE,
    StrFer_IP SHORT,
    StrFer_GP SHORT,
    StrFer_RP SHORT,
    StrFoN_IP SHORT,
    StrFoN_GP SHORT,
    StrFoN_RP SHORT,
    StrFeN_IP SHORT,
    StrFeN_GP SHORT,
    StrFeN_RP SHORT,
    Art44_Co3 SHORT,
    Art44_Co4 SHORT,
    Art44_Co5 SHORT,
    Art44_Co6ab SHORT,
    Art44_Co6c SHORT,
    Art44_Co7 SHORT,
    Art44_Co8 SHORT,
    Art44_Co11 SHORT,
    Art44_Co12a SHORT,
    Art44_Co12b SHORT,
    B SHORT,
    CCo1 SHORT,
    CCo1b SHORT,
    CCo1c SHORT,
    CCo2 SHORT,
    CCo4 SHORT,
    CCoTA SHORT,
    CCoTP SHORT,
    CCoT5 SHORT,
    CCoT5_100 SHORT,
    CCoT5_75 SHORT,
    CCoT5_50 SHORT,
    IndMec SHORT,
    RG SHORT,
    Pomeriggi SHORT,
    Incentivi SHORT,
    BuoniPasto SHORT,
    Gettoni SHORT,
    NottiFatte SHORT,
    NumReperibilita SHORT,
    Turnetti SHORT
);

-- Yearly leave and permit counters per validity period (Inizio/Ist/Presi/Sto: start, entitled, taken, historic).
CREATE TABLE R_Contatori (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    IDDipendente LONG,
    Valido_Dal DATETIME,
    Valido_Al DATETIME,
    COA_Inizio BYTE,
    COA_Ist BYTE,
    COA_Presi BYTE,
    COA_Sto BYTE,
    COAC_Inizio BYTE,
    COAC_Ist BYTE,
    COAC_Presi BYTE,
    COAC_Sto BYTE,
    COAP_Inizio BYTE,
    COAP_Presi BYTE,
    COAP_Sto BYTE,
    CORX_Inizio BYTE,
    CORX_Ist BYTE,
    CORX_Presi BYTE,
    CORX_Sto BYTE,
    FSAC_Inizio BYTE,
    FSAC_Ist BYTE,
    FSAC_Presi BYTE,
    FSAC_Sto BYTE,
    COAC_ResiduoPAS YESNO NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    PR_ConcEsame_Ist BYTE,
    PR_ConcEsame_Presi BYTE,
    PR_ConcEsame_Sto BYTE,
    PR_CorsoAgg_Ist BYTE,
    PR_CorsoAgg_Presi BYTE,
    PR_CorsoAgg_Sto BYTE,
    PR_InfermitaConiuge_Ist BYTE,
    PR_InfermitaConiuge_Presi BYTE,
    PR_InfermitaConiuge_Sto BYTE,
    PR_MalBambino48_Ist BYTE,
    PR_MalBambino48_Presi BYTE,
    PR_MalBambino48_Sto BYTE,
    PR_NascPerso_Ist BYTE,
    PR_NascPerso_Presi BYTE,
    PR_NascPerso_Sto BYTE,
    PR_Lutto_Presi BYTE,
    PR_Lutto_Sto BYTE,
    PR_Matrimonio_Presi BYTE,
    PR_Matrimonio_Sto BYTE,
    CM_Presi SHORT,
    CM_Sto SHORT,
    CP_Presi SHORT,
    CP_Sto SHORT,
    Infortunio_Presi SHORT,
    Infortunio_Sto SHORT,
    Malattia_Presi SHORT,
    Malattia_Sto SHORT,
    PR_MalBambino03_Presi SHORT,
    PR_MalBambino03_Sto SHORT,
    PBrevi_Ist TEXT(5) COLLATE NOCASE,
    PBrevi_Presi TEXT(5) COLLATE NOCASE,
    PBrevi_Sto TEXT(5) COLLATE NOCASE,
    PR_NascPersoHH_Ist TEXT(5) COLLATE NOCASE,
    PR_NascPersoHH_Presi TEXT(5) COLLATE NOCASE,
    PR_NascPersoHH_Sto TEXT(5) COLLATE NOCASE,
    PR_AggProf_Ist TEXT(6) COLLATE NOCASE,
    PR_AggProf_Presi TEXT(6) COLLATE NOCASE,
    PR_AggProf_Sto TEXT(6) COLLATE NOCASE,
    PR_H150_Ist TEXT(6) COLLATE NOCASE,
    PR_H150_Presi TEXT(6) COLLATE NOCASE,
    PR_H150_Sto TEXT(6) COLLATE NOCASE,
    PR_InfermitaConiugeHH_Ist TEXT(6) COLLATE NOCASE,
    PR_InfermitaConiugeHH_Presi TEXT(6) COLLATE NOCASE,
    PR_InfermitaConiugeHH_Sto TEXT(6) COLLATE NOCASE,
    PR_L104_Ist TEXT(6) COLLATE NOCASE,
    PR_L104_Presi TEXT(6) COLLATE NOCASE,
    PR_L104_Sto TEXT(6) COLLATE NOCASE,
    PR_L104S_Ist TEXT(6) COLLATE NOCASE,
    PR_L104S_Presi TEXT(6) COLLATE NOCASE,
    PR_L104S_Sto TEXT(6) COLLATE NOCASE,
    PR_Sindacale_Presi TEXT(6) COLLATE NOCASE,
    PR_Sindacale_Sto TEXT(6) COLLATE NOCASE,
    PR_Vari_Presi TEXT(6) COLLATE NOCASE,
    PR_Vari_Sto TEXT(6) COLLATE NOCASE,
    OreDaDare_Inizio TEXT(7) COLLATE NOCASE,
    OreDaDare_Maturato TEXT(7) COLLATE NOCASE,
    Recupero_Inizio TEXT(7) COLLATE NOCASE,
    Recupero_Maturato TEXT(7) COLLATE NOCASE,
    Recupero_Preso TEXT(7) COLLATE NOCASE,
    Recupero_PresoCNG TEXT(7) COLLATE NOCASE,
    Recupero_PresoCNM TEXT(7) COLLATE NOCASE,
    Straordinario_PresoCNA TEXT(7) COLLATE NOCASE
);

-- Report assigned to an employee per validity period.
CREATE TABLE D_Stampa (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    IDDipendente LONG,
    IDStampa LONG,
    Valido_Dal DATETIME,
    Valido_Al DATETIME
);

-- Export target of an employee per validity period.
CREATE TABLE D_Export (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    IDDipendente LONG,
    IDExport LONG,
    Valido_Dal DATETIME,
    Valido_Al DATETIME
);

-- Medical-check requests.
CREATE TABLE D_VisitaFiscale (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    IDDipendente LONG,
    IDAssenza LONG,
    DataRichiesta DATETIME,
    DataInizio DATETIME,
    DataFine DATETIME
);

-- Messages to staff (e-mail, SMS, print).
CREATE TABLE D_Comunicazione (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    IDDipendente LONG,
    IDTipoComunicazione LONG,
    IDModalitaConsegna LONG,
    DataCreazione DATETIME,
    DataConsegna DATETIME,
    AutoGenerata YESNO NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    Inviata_EMail TEXT(255) COLLATE NOCASE,
    Inviata_Cellulare TEXT(255) COLLATE NOCASE,
    Oggetto TEXT(255) COLLATE NOCASE,
    Comunicazione TEXT COLLATE NOCASE
);

-- Transfers and movements: the code only deletes an employee's rows here.
CREATE TABLE D_Trasferimento (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    IDDipendente LONG
);

CREATE TABLE R_Movimento (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    IDDipendente LONG
);

-- Lookup tables.
CREATE TABLE LTCausale (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    Codice TEXT(5) COLLATE NOCASE,
    Descrizione TEXT(50) COLLATE NOCASE,
    Codice1_Ente1 TEXT(5) COLLATE NOCASE,
    Codice1_Ente2 TEXT(5) COLLATE NOCASE,
    Codice2_Ente1 TEXT(5) COLLATE NOCASE,
    Codice2_Ente2 TEXT(5) COLLATE NOCASE,
    Codice3_Ente1 TEXT(5) COLLATE NOCASE,
    Permesso YESNO NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    GiornoDovuto YESNO NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    InseriscoInGNL YESNO NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    OreDaRecuperare YESNO NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    Modificabile YESNO NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    IDProfessione1 YESNO NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    IDProfessione2 YESNO NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    IDProfessione3 YESNO NOT NULL ON CONFLICT REPLACE DEFAULT 0
);

CREATE TABLE LTExport (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    Descrizione TEXT(50) COLLATE NOCASE,
    IDExport BYTE
);

CREATE TABLE LTQualifica (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    Codice TEXT(10) COLLATE NOCASE,
    Descrizione TEXT(30) COLLATE NOCASE,
    IDEnte1 YESNO NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    IDEnte2 YESNO NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    IDProfessione1 YESNO NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    IDProfessione2 YESNO NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    IDProfessione3 YESNO NOT NULL ON CONFLICT REPLACE DEFAULT 0
);

CREATE TABLE LTServizio (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    IDStruttura LONG,
    Codice TEXT(20) COLLATE NOCASE,
    Descrizione TEXT(50) COLLATE NOCASE,
    Ubicazione TEXT(30) COLLATE NOCASE,
    Telefono1 TEXT(15) COLLATE NOCASE,
    Telefono2 TEXT(15) COLLATE NOCASE,
    Telefono3 TEXT(15) COLLATE NOCASE,
    Fax TEXT(15) COLLATE NOCASE
);

CREATE TABLE LTStampa (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    Descrizione TEXT(50) COLLATE NOCASE,
    IDReport BYTE
);

CREATE TABLE LTStruttura (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    Codice TEXT(5) COLLATE NOCASE,
    Descrizione TEXT(100) COLLATE NOCASE,
    Indirizzo TEXT(50) COLLATE NOCASE,
    CAP TEXT(5) COLLATE NOCASE,
    Citta TEXT(30) COLLATE NOCASE,
    Provincia TEXT(2) COLLATE NOCASE,
    Telefono1 TEXT(15) COLLATE NOCASE,
    Telefono2 TEXT(15) COLLATE NOCASE,
    Telefono3 TEXT(15) COLLATE NOCASE,
    Fax TEXT(15) COLLATE NOCASE
);

CREATE TABLE LTFiltraggioOrario (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    Descrizione TEXT(50) COLLATE NOCASE
);

CREATE TABLE LTOrarioServizio (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    Descrizione TEXT(50) COLLATE NOCASE
);

CREATE TABLE LTSchemaLavoro (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    Descrizione TEXT(50) COLLATE NOCASE
);

-- Rows a start needs.
-- The current structure (iIDStrutturaCorrente = 1): its Descrizione heads mails and its Codice the export records.
INSERT INTO LTStruttura (ID, Codice, Descrizione) VALUES (1, '1', 'Struttura');

-- Users.SetPassword: spChangePassword binds @Password then @ID, by position.
INSERT INTO SavedQueries (Name, SQL) VALUES ('spChangePassword', 'UPDATE Users SET [password] = [@Password] WHERE ID = [@ID]');
