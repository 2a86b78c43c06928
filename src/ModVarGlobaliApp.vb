' Declares the enums that index the rest of the application's data. Code enums have values equal
' to the string keys of the lookup tables in the other part of this module. Position enums have
' consecutive values that address slots for schedule settings, overtime, recovery, monthly totals
' and allowances. Several position enums are built from fixed-size blocks, so a member's value can
' be computed from its block and its place in that block, and changing any value moves whatever
' slot or code it addresses.
Partial Module ModVarGlobaliApp

#Region "Enum Varie"

  ''' <summary>
  ''' Values run 0 to 4 without gaps.
  ''' </summary>
  Public Enum ErroreTimb
    Data = 0
    Orario = 1
    EntrataUscita = 2
    Errore = 3
    Stato = 4
  End Enum

  ''' <summary>
  ''' Only the zero member is declared, so the type names just the no-absence case.
  ''' </summary>
  Public Enum Assenza
    Nessuna = 0

  End Enum

  ''' <summary>
  ''' Like Assenza, declares only its zero member.
  ''' </summary>
  Public Enum Permesso
    Nessuno = 0

  End Enum

  ''' <summary>
  ''' Nessuno = 0 adds a no-part-time case that aLTPartTime lacks; values 1 and 2 equal that table's
  ''' keys.
  ''' </summary>
  Public Enum PartTime
    Nessuno = 0
    Orizzontale = 1
    Verticale = 2
  End Enum

  Public Enum Comunicazione_TipoComunicazione
    NonDefinita = 0
    AnomaliaCartellino = 1
    Varie = 2
  End Enum

  ''' <summary>
  ''' Values are powers of two (1, 2, 4), so modes can be combined with Or and tested with And:
  ''' Stampa Or SMS = 5, and 5 And EMail = 0.
  ''' </summary>
  Public Enum Comunicazione_ModalitaConsegna
    NonDefinita = 0
    Stampa = 1
    EMail = 2
    SMS = 4
  End Enum

#End Region

#Region "Enum Giorni Settimana"
  ''' <summary>
  ''' Starts at Monday = 0, unlike System.DayOfWeek and aLTGiorniSettimana, which put Sunday at 0.
  ''' Converting a DayOfWeek d takes (d + 6) Mod 7: Sunday 0 gives 6 (Domenica) and Monday 1 gives 0
  ''' (Lunedi).
  ''' </summary>
  Public Enum Giorno
    Lunedi = 0
    Martedi = 1
    Mercoledi = 2
    Giovedi = 3
    Venerdi = 4
    Sabato = 5
    Domenica = 6
  End Enum
#End Region

#Region "Enum Strutture"

  Public Enum Turno
    Mattina = 1
    Pomeriggio = 2
    Notte = 3
    CambioTurno = 4
    Riposo = 5
  End Enum

  Public Enum FasciaOraria
    Mattina = 1
    Pomeriggio = 2
    Notte = 3
    RientroPomeridiano = 4
  End Enum

  ''' <summary>
  ''' Values 2 to 10 share names and numbers with Mansione, but 11 is Intramoenia here and
  ''' Indennita_RP there, and 1 is unused here while Mansione uses it for CambioTurno. A direct CInt
  ''' conversion between the two enums is meaningful only for 2 to 10.
  ''' </summary>
  Public Enum CausaleTimbratura
    Nessuna = 0
    Guardia = 2
    Notte = 3
    Reperibilita = 4
    GuardiaNotte = 5
    GuardiaReperibilita = 6
    NotteReperibilita = 7
    GuardiaNotteReperibilita = 8
    RientroPomeridiano = 9
    RientroPomeridianoReperibilita = 10
    Intramoenia = 11
  End Enum

  Public Enum Mansione
    Nessuna = 0
    CambioTurno = 1
    Guardia = 2
    Notte = 3
    Reperibilita = 4
    GuardiaNotte = 5
    GuardiaReperibilita = 6
    NotteReperibilita = 7
    GuardiaNotteReperibilita = 8
    RientroPomeridiano = 9
    RientroPomeridianoReperibilita = 10
    Indennita_RP = 11
    Indennita_Trasporto = 12
  End Enum

  ''' <summary>
  ''' Members are listed by number of shifts, not by value; the numbers equal the aLTConteggio keys,
  ''' and the next free number is 15.
  ''' </summary>
  Public Enum Conteggio
    Turno1_RipDF = 1                  '-.- < Turno 1, rip DF >
    Turno1_RipSDF = 2                 '-.- < Turno 1, rip SDF >
    Turno1_RipDF_2RP = 3              '-.- < Turno 1, rip DF, 2RP >
    Turno1_RipSDF_2RP = 4             '-.- < Turno 1, rip SDF, 2RP >
    Turno1_RipSDF_4RP = 5             '-.- < Turno 1, rip SDF, 4RP >
    Turno1_RipVariabile = 12          '-.- < Turno 1, rip Variabile >
    Turno2_RipDF = 6                  '-.- < Turno 2, rip DF >
    Turno2_RipDF_NTurno = 13          '-.- < Turno 2, rip DF, N.Turno >
    Turno2_RipSDF = 7                 '-.- < Turno 2, rip SDF >
    Turno2_RipVariabile = 8           '-.- < Turno 2, rip Variabile >
    Turno3 = 9                        '-.- < Turno 3 >
    Turno3_Rotazione6gg = 14          '-.- < Turno 3, rotazione 6gg >
    Docente = 10                      '-.- < Docente >
    Specializzando = 11               '-.- < Specializzando >
  End Enum

  Public Enum Professione
    Docente = 1
    NonDocente = 2
    Specializzando = 3
  End Enum

  Public Enum Contratto
    Docente_TP = 1
    Docente_TD = 2
    Docente_Contratto = 3
    NonDocente_Fisso = 4
    NonDocente_Contratto = 5
    Specializzando_Borsa = 6
  End Enum

  Public Enum Ente
    Universitario = 1
    Regionale = 2
  End Enum

  Public Enum Export
    Universitario = 1
    Regionale = 2
  End Enum

  Public Enum StatoLavorativo
    InServizio = 1
    Trasferito = 2
    Licenziato = 3
    InPensione = 4
    Altro = 5
  End Enum

  ''' <summary>
  ''' Values equal the keys of aLTCR_ReportDescrizione and aLTCR_ReportFile.
  ''' </summary>
  Public Enum Report
    TabelloneUNI_A4 = 1
    TabelloneUNI_A3 = 2
    TabelloneREG_A4 = 3
    TabelloneREG_A3 = 4
    TabelloneSPU_A4 = 5
    TabelloneSPU_A3 = 6
    RiepStrInd_DOC = 7
    RiepStr_NDO = 8
    RiepInd_NDO = 9
    RiepStrInd_NDO = 10
    RiepStrInd_NDO_NS = 11
    DeMaria = 12
    Sfondamenti = 13
    Festivita = 14
    Cartellino = 15
    Autocertificazione = 16
    RiepAssenze = 17
    RiepInd_NDO_Flag = 18
    RiepStrInd_NDO_Flag = 19
    RiepInd_NDO_BP_UNI = 20
    RiepInd_NDO_BP_REG = 21
    TabelloneDSA_A4 = 22
    TabelloneDSA_A3 = 23
  End Enum

  ''' <summary>
  ''' Consecutive slot indices run 0 to 55. The first twenty form four blocks of five fields, so
  ''' index = 5 × (block − 1) + offset: F3_OreDovute = 5 × 2 + 2 = 12, and F4_ApplicaGiorno = 15 + 4
  ''' = 19.
  ''' </summary>
  Public Enum SchemaLavoro
    F1_Entrata = 0
    F1_Uscita = 1
    F1_OreDovute = 2
    F1_ApplicaTurno = 3
    F1_ApplicaGiorno = 4
    F2_Entrata = 5
    F2_Uscita = 6
    F2_OreDovute = 7
    F2_ApplicaTurno = 8
    F2_ApplicaGiorno = 9
    F3_Entrata = 10
    F3_Uscita = 11
    F3_OreDovute = 12
    F3_ApplicaTurno = 13
    F3_ApplicaGiorno = 14
    F4_Entrata = 15
    F4_Uscita = 16
    F4_OreDovute = 17
    F4_ApplicaTurno = 18
    F4_ApplicaGiorno = 19
    PartTime = 20
    REMP_ApplicaGiorno = 21
    PP_Totale = 22
    PP_Minima = 23
    PP_TogliDopo = 24
    Guardia_EntrataLS = 25
    Guardia_UscitaLS = 26
    Guardia_EntrataDF = 27
    Guardia_UscitaDF = 28
    Reperibilita_EntrataLV = 29
    Repribilita_UscitaLV = 30
    Reperibilita_EntrataS = 31
    Repribilita_UscitaS = 32
    Reperibilita_EntrataDF = 33
    Repribilita_UscitaDF = 34
    Ind_Art44 = 35
    Ind_SalAcc = 36
    Ind_Altre = 37
    Categoria = 38
    RX = 39
    StrMinGiornaliero = 40
    StrMaxGiornaliero = 41
    StrMMinRecAuto = 42
    StrMMaxRecAuto = 43
    StrMaxMensile_I = 44
    StrMaxMensile_G = 45
    StrMaxMensile_R = 46
    StrOffSetRecupero_I = 47
    StrOffSetRecupero_G = 48
    StrOffSetRecupero_R = 49
    StrMaxRecuperabile_I = 50
    StrMaxRecuperabile_G = 51
    StrMaxRecuperabile_R = 52
    StrInRecCompNegG = 53
    StrInRecCompNegM = 54
    StrInRecAuto = 55
  End Enum

#End Region

#Region "Enum Straordinari"

  ''' <summary>
  ''' Three groups (I, G, R) of three day types each, so index = 3 × group + type: G_Festivo = 3 × 1
  ''' + 1 = 4, and R_FestivoNotturno = 3 × 2 + 2 = 8.
  ''' </summary>
  Public Enum Straordinario
    I_Feriale = 0
    I_Festivo = 1
    I_FestivoNotturno = 2
    G_Feriale = 3
    G_Festivo = 4
    G_FestivoNotturno = 5
    R_Feriale = 6
    R_Festivo = 7
    R_FestivoNotturno = 8
  End Enum

  ''' <summary>
  ''' Same groups as Straordinario plus a fourth StrMaxMensile slot in each, so the stride is 4 and
  ''' the values no longer match Straordinario's: G_Festivo is 5 here but 4 there.
  ''' </summary>
  Public Enum StraordinarioMensile
    I_Feriale = 0
    I_Festivo = 1
    I_FestivoNotturno = 2
    I_StrMaxMensile = 3
    G_Feriale = 4
    G_Festivo = 5
    G_FestivoNotturno = 6
    G_StrMaxMensile = 7
    R_Feriale = 8
    R_Festivo = 9
    R_FestivoNotturno = 10
    R_StrMaxMensile = 11
  End Enum

#End Region

#Region "Enum Recuperi"

  Public Enum Recupero
    Richiesto = 0
    Disponibile = 1
    Autorizzato = 2
    DaDareFM = 3
  End Enum

#End Region

#Region "Enum Straordinario Ritondi"

  ''' <summary>
  ''' The CNG, CNM and CNA members correspond to the TP_REC_CNG, TP_REC_CNM and TP_STR_CNA tooltip
  ''' texts.
  ''' </summary>
  Public Enum RiepConteggi
    OreAutocertificate = 0
    OreLavorate = 1
    GiorniLavorati = 2
    OreDovute = 3
    GiorniDovuti = 4
    OreDaDare_Maturato = 5
    Recupero_Maturato = 6
    Recupero_Preso = 7
    Recupero_PresoCNG = 8               'CNG = Compensa Negativi Giornalieri
    Recupero_PresoCNM = 9               'CNM = Compensa Negativi Mensili
    Straordinario_PresoCNA = 10         'CNA = Compensa Negativi Annuali
  End Enum

#End Region

#Region "Enum Competenze Mensili"
  ''' <summary>
  ''' Values run 0 to 10 without gaps; several member names echo the RiepConteggi, Straordinario,
  ''' Ind_Art44, Ind_SalAcc, Ind_Altre and Ind_Altre1 enums.
  ''' </summary>
  Public Enum CompetenzeMensili
    aRiepConteggi = 0
    aStraordinario = 1
    aStraordinarioPagato = 2
    aInd_Art44 = 3
    aInd_SalAcc = 4
    aInd_Altre = 5
    aInd_Altre1 = 6
    Categoria = 7
    RX = 8
    Turnetti = 9
    Turno = 10
  End Enum
#End Region

#Region "Enum Indennità"

  ''' <summary>
  ''' Ten zero-based members, one per TP_ART44 text, with Co12a and Co12b as the two cases of comma
  ''' 12.
  ''' </summary>
  Public Enum Ind_Art44
    Co3 = 0
    Co4 = 1
    Co5 = 2
    Co6ab = 3
    Co6c = 4
    Co7 = 5
    Co8 = 6
    Co11 = 7
    Co12a = 8
    Co12b = 9
  End Enum

  Public Enum Ind_SalAcc
    ''' <summary>Personale sala operatoria</summary><remarks></remarks>
    B = 0
    ''' <summary>Caposala e Collaboratori</summary><remarks></remarks>
    CCo4 = 1
    ''' <summary>Turnisti H24</summary><remarks></remarks>
    CCo1 = 2
    ''' <summary>Turnisti H24</summary><remarks></remarks>
    CCo1b = 3
    ''' <summary>Turnisti H24</summary><remarks></remarks>
    CCo1c = 4
    ''' <summary>Turno Antimeridiano</summary><remarks></remarks>
    CCoTA = 5
    '''<summary> Turno Pomeridiano con letto</summary><remarks></remarks>
    CCo2 = 6
    '''<summary> Turno Pomeridiano senza letto</summary><remarks></remarks>
    CCoTP = 7
    '''<summary> Il cui orario si articola su 5 giorni</summary><remarks></remarks>
    CCoT5 = 8
    ''' <summary>
    ''' The three percentage variants of CCoT5 follow the absences-per-week split given in the
    ''' TP_SALACC_CCOT5 texts: 0 or 1 absence, 2 absences and 3 absences.
    ''' </summary>
    CCoT5_100 = 9
    CCoT5_75 = 10
    CCoT5_50 = 11
  End Enum

  Public Enum Ind_Altre
    IndMec = 0
    RG = 1
    BuonoPasto = 2
    Incentivo = 3
    Pomeriggio = 4
    Gettoni = 5
  End Enum

  ''' <summary>
  ''' Rep1, Rep1_5 and Rep2 pair with the REPERIBILITA_1, _1_5 and _2 absence codes.
  ''' </summary>
  Public Enum Ind_Altre1
    Notte = 0
    Rep1 = 1
    Rep1_5 = 2
    Rep2 = 3
  End Enum

#End Region

End Module
