' Holds application-wide state and fixed reference data in one shared module: mutable fields for
' the current user, structure and main form, numeric and text constants for the hour-counting
' rules, and lookup tables of code/label pairs. Each table is a jagged String array whose inner
' arrays hold a code at index 0 and its label at index 1. Many tables mirror an enum in the other
' part of this module by using the same numbers as string codes. Several tables come in parallel
' pairs that share keys, such as a full and a short label or a description and a report file, so a
' row added to one needs its partner row in the other. As a Module, every member here is shared
' and reachable from the whole project without qualification.
Imports System.Data.Odbc
Imports Compona.Editors.DB
Imports Compona.CoreLib.Utils

Imports System.Globalization.DateTimeFormatInfo
Imports Compona.CommonControls.Frame.Text
Imports Compona.CommonControls.Frame.Button
Imports System.Net.Mail


Partial Module ModVarGlobaliApp

  ''' <summary>
  ''' A module field, so one value is shared by the whole application; it is False until some code
  ''' assigns it, and it sits alongside dtComuni.
  ''' </summary>
  Public lDataTableComuniCaricati As Boolean
  ''' <summary>
  ''' Nothing until assigned, so any code that reads it before it is set gets a null reference.
  ''' </summary>
  Public dtComuni As DataTableComuni

  Public Const APP_NAME As String = "OverTime.NET"
  Public Const CAR_OR As String = "|"
  ''' <summary>
  ''' Kept at module level so any form can reach the main MDI form; Nothing until assigned.
  ''' </summary>
  Public oMDIPrincipale As MdiPrincipale
  ''' <summary>
  ''' The INSDOMANDE_TAB values run 0 to 4 without gaps, so their order is fixed by these numbers
  ''' and a new entry would take 5.
  ''' </summary>
  Public Const INSDOMANDE_TABASSENZA As Integer = 0
  Public Const INSDOMANDE_TABFIRMADIMENTICATA As Integer = 1
  Public Const INSDOMANDE_TABPERMESSO As Integer = 2
  Public Const INSDOMANDE_TABREPERIBILITA As Integer = 3
  Public Const INSDOMANDE_TABAUTOCERTIFICAZIONE As Integer = 4
  ''' <summary>
  ''' The four rounding constants all hold 30 but are kept separate, so the rounding of one quantity
  ''' can change without touching the other three.
  ''' </summary>
  Public Const MINARROTONDAMENTO_ORELAVORATE As Integer = 30
  Public Const MINARROTONDAMENTO_OREDOVUTE As Integer = 30
  Public Const MINARROTONDAMENTO_TOTSTRAORDINARIO As Integer = 30
  Public Const MINARROTONDAMENTO_TOTRECUPEROMAT As Integer = 30
  Public Const MAXGIORNINONDOVUTI_CONSECUTIVI As Integer = 6
  ''' <summary>
  ''' MINPERDOPPIATIMBRATURA and MAXPERDOPPIATIMBRATURA are a pair of bounds, 0 and 15; when editing
  ''' them, keep the minimum no greater than the maximum.
  ''' </summary>
  Public Const MINPERDOPPIATIMBRATURA As Integer = 0
  Public Const MAXPERDOPPIATIMBRATURA As Integer = 15
  ''' <summary>
  ''' The third-shift reference is a separate constant, so it can differ from the general one;
  ''' currently the two values are 720 and 1380.
  ''' </summary>
  Public Const RIFPRIMATIMBRATURA As Integer = 720
  Public Const RIFPRIMATIMBRATURA_TURNO3 As Integer = 1380
  Public Const RIFGIORNOCAMBIOMESE As Integer = 10
  Public Const RIFGIORNOCAMBIOMESE_ACQ As Integer = 5
  Public Const RIFGIORNOCAMBIOMESE_STP As Integer = 5
  ''' <summary>
  ''' The same requirement in two forms: "06:00" as an HH:mm string and 360 as an integer, since 6 ×
  ''' 60 = 360; change both together or they stop agreeing.
  ''' </summary>
  Public Const TOTOREDOVUTE_TURNANTE As String = "06:00"
  Public Const TOTMINDOVUTI_TURNANTE As Integer = 360
  ''' <summary>
  ''' TOTMINNOTTE_TURNO2 and TOTMINNOTTE_MEDICO both hold 720, while TOTMINNOTTE_TURNO3 has its own
  ''' value of 600.
  ''' </summary>
  Public Const TOTMINNOTTE_TURNO2 As Integer = 720
  Public Const TOTMINNOTTE_TURNO3 As Integer = 600
  Public Const TOTMINNOTTE_MEDICO As Integer = 720
  Public Const TOTMINGIORNOCORTO_OPZ5 As Integer = 240
  Public Const MAXBPSUGIORNOCORTO_OPZ2 As Integer = 5
  ''' <summary>
  ''' PP_TOTALE and PP_TOGLIDOPO are HH:mm strings, not minute counts, so they have to be parsed
  ''' before any arithmetic; SchemaLavoro has slots with matching names, PP_Totale and PP_TogliDopo.
  ''' </summary>
  Public Const PP_TOTALE As String = "00:30"
  Public Const PP_TOGLIDOPO As String = "07:00"
  Public Const MAXRP_PAGABILI As Integer = 8
  ''' <summary>
  ''' MINPOMERIGGI_PAGABILI and MAXPOMERIGGI_PAGABILI bound a range from 4 to 12.
  ''' </summary>
  Public Const MINPOMERIGGI_PAGABILI As Integer = 4
  Public Const MAXPOMERIGGI_PAGABILI As Integer = 12
  Public Const MAXL104_MENSILI As Integer = 3
  ''' <summary>
  ''' Unlike the integer TOTMINNOTTE constants, this value is an HH:mm string.
  ''' </summary>
  Public Const NOTTE_MEDICO_INIZIO As String = "21:00"
  ''' <summary>
  ''' Starts at 1 instead of the Integer default of 0, so code that reads it before any assignment
  ''' works with structure ID 1.
  ''' </summary>
  Public iIDStrutturaCorrente As Integer = 1
  Public sWebAzienda As String = "http://www.vendor.example"
  Public iIDUsers As Integer
  ''' <summary>
  ''' Declared As Object, so it accepts any value and is Nothing until assigned; reading it as text
  ''' needs a conversion.
  ''' </summary>
  Public sUsersPasswordDispositiva As Object
  Public iUsersRoleLevel As Integer


#Region "Array Varie"

  ''' <summary>
  ''' Codes are strings, so an enum value must be turned into text before matching, for example
  ''' CStr(Export.Regionale) = "2". This table has the same codes and labels as aLTEnte and the
  ''' Export enum.
  ''' </summary>
  Public aLTExportTo As String()() = {
    New String() {"1", "Universitario"},
    New String() {"2", "Regionale"}}

  ''' <summary>
  ''' Rows are in alphabetical order except Umbria, which comes last with key 20; the keys run 1 to
  ''' 20 without gaps, so a row's zero-based index plus one equals its key.
  ''' </summary>
  Public aLTRegione As String()() = {
    New String() {"1", "Abruzzo"},
    New String() {"2", "Basilicata"},
    New String() {"3", "Calabria"},
    New String() {"4", "Campania"},
    New String() {"5", "Emilia Romagna"},
    New String() {"6", "Friuli Venezia Giulia"},
    New String() {"7", "Lazio"},
    New String() {"8", "Liguria"},
    New String() {"9", "Lombardia"},
    New String() {"10", "Marche"},
    New String() {"11", "Molise"},
    New String() {"12", "Piemonte"},
    New String() {"13", "Puglia"},
    New String() {"14", "Sardegna"},
    New String() {"15", "Sicilia"},
    New String() {"16", "Toscana"},
    New String() {"17", "Trentino Alto Adige"},
    New String() {"18", "Valle d'Aosta"},
    New String() {"19", "Veneto"},
    New String() {"20", "Umbria"}}

  ''' <summary>
  ''' Codes 1 to 5 equal the values of the StatoLavorativo enum.
  ''' </summary>
  Public aLTStatoLavorativo As String()() = {
    New String() {"1", "In servizio"},
    New String() {"2", "Trasferito"},
    New String() {"3", "Licenziato"},
    New String() {"4", "In pensione"},
    New String() {"5", "Altro"}}

  ''' <summary>
  ''' Codes equal Comunicazione_TipoComunicazione; that enum's NonDefinita (0) has no row.
  ''' </summary>
  Public aLTTipoComunicazione As String()() = {
    New String() {"1", "Anomalia cartellino"},
    New String() {"2", "Varie"}}

  ''' <summary>
  ''' Runs parallel to aLTCR_ReportFile, and keys 1 to 23 equal the Report enum values, so one
  ''' Report value gives both a label and an .rpt file. For example, key "15" is the Cartellino
  ''' label here and CR_Cartellino.rpt there.
  ''' </summary>
  Public aLTCR_ReportDescrizione As String()() = {
    New String() {"1", "Tabellone Universitario - A4"},
    New String() {"2", "Tabellone Universitario - A3"},
    New String() {"3", "Tabellone Regionale - A4"},
    New String() {"4", "Tabellone Regionale - A3"},
    New String() {"5", "Tabellone Specializzando - A4"},
    New String() {"6", "Tabellone Specializzando - A3"},
    New String() {"7", "Riep. Str. e Ind. - Docenti"},
    New String() {"8", "Riep. Straordinario - Doc./NDoc."},
    New String() {"9", "Riep. Indennità - Non Docenti"},
    New String() {"10", "Riep. Str. e Ind. - Non Docenti"},
    New String() {"11", "Riep. Str. e Ind. - Non Strutturati"},
    New String() {"12", "Rossi"},
    New String() {"13", "Lettera Sfondamenti"},
    New String() {"14", "Lettera Festività lavorate"},
    New String() {"15", "Cartellino"},
    New String() {"16", "Autocertifcazione"},
    New String() {"17", "Riep. Assenze"},
    New String() {"18", "Riep. Ind. - Flag"},
    New String() {"19", "Riep. Str. e Ind. - Flag"},
    New String() {"20", "Riep. Ind. - B.P. - Modello UNI"},
    New String() {"21", "Riep. Ind. - B.P. - Modello REG"},
    New String() {"22", "Tabellone Dir.Sanitaria - A4"},
    New String() {"23", "Tabellone Dir.Sanitaria - A3"}}

  ''' <summary>
  ''' Keyed like aLTCR_ReportDescrizione and the Report enum, so a new report needs a row here, a
  ''' row there and an enum member with the same number.
  ''' </summary>
  Public aLTCR_ReportFile As String()() = {
    New String() {"1", "CR_TabelloneUNI_A4.rpt"},
    New String() {"2", "CR_TabelloneUNI_A3.rpt"},
    New String() {"3", "CR_TabelloneREG_A4.rpt"},
    New String() {"4", "CR_TabelloneREG_A3.rpt"},
    New String() {"5", "CR_TabelloneSPU_A4.rpt"},
    New String() {"6", "CR_TabelloneSPU_A3.rpt"},
    New String() {"7", "CR_RiepStrInd_DOC.rpt"},
    New String() {"8", "CR_RiepStr_NDO.rpt"},
    New String() {"9", "CR_RiepInd_NDO.rpt"},
    New String() {"10", "CR_RiepStrInd_NDO.rpt"},
    New String() {"11", "CR_RiepStrInd_NDO_NS.rpt"},
    New String() {"12", "CR_RiepPA_DOC.rpt"},
    New String() {"13", "CR_LSfondamenti.rpt"},
    New String() {"14", "CR_LFestivita.rpt"},
    New String() {"15", "CR_Cartellino.rpt"},
    New String() {"16", "CR_Autocertificazione.rpt"},
    New String() {"17", "CR_RiepAssenze.rpt"},
    New String() {"18", "CR_RiepInd_NDO_Flag.rpt"},
    New String() {"19", "CR_RiepStrInd_NDO_Flag.rpt"},
    New String() {"20", "CR_RiepInd_NDO_BP_UNI.rpt"},
    New String() {"21", "CR_RiepInd_NDO_BP_REG.rpt"},
    New String() {"22", "CR_TabelloneDSA_A4.rpt"},
    New String() {"23", "CR_TabelloneDSA_A3.rpt"}}

  Public aLTModalitaConsegna As String()() = {
    New String() {"1", "Stampa"},
    New String() {"2", "E-mail"},
    New String() {"3", "SMS"}}

#End Region

#Region "Array Strutture"

  ''' <summary>
  ''' Keys are the single letters "E" and "U" rather than numbers, so rows are matched by character.
  ''' </summary>
  Public aLTVersoTimbratura As String()() = {
    New String() {"E", "Entrata"},
    New String() {"U", "Uscita"}}

  ''' <summary>
  ''' aLTTurno and aLTTurnoSint share keys 1 to 5, which equal the Turno enum, and give the full and
  ''' short labels for the same shift; for example, key "3" is "Notte" here and "N" there.
  ''' </summary>
  Public aLTTurno As String()() = {
    New String() {"1", "Mattina"},
    New String() {"2", "Pomeriggio"},
    New String() {"3", "Notte"},
    New String() {"4", "Cambio Turno"},
    New String() {"5", "Riposo"}}

  Public aLTTurnoSint As String()() = {
    New String() {"1", "M"},
    New String() {"2", "P"},
    New String() {"3", "N"},
    New String() {"4", "CT"},
    New String() {"5", "R"}}

  ''' <summary>
  ''' Key "4" here is the afternoon return, matching FasciaOraria.RientroPomeridiano, but in
  ''' aLTFasciaOrariaFiltraggio the same key means Cambio Turno, matching Turno.CambioTurno; the two
  ''' tables agree only on keys 1 to 3.
  ''' </summary>
  Public aLTFasciaOrariaLavoro As String()() = {
    New String() {"1", "Mattina"},
    New String() {"2", "Pomeriggio"},
    New String() {"3", "Notte"},
    New String() {"4", "Rientro pomerid."}}

  Public aLTFasciaOrariaFiltraggio As String()() = {
    New String() {"1", "Mattina"},
    New String() {"2", "Pomeriggio"},
    New String() {"3", "Notte"},
    New String() {"4", "Cambio Turno"}}

  ''' <summary>
  ''' Key "1" is absent, so position and key diverge after the first row: index 1 holds key "2" and
  ''' index 10 holds key "11". Rows have to be looked up by key, not by index, and the codes equal
  ''' the CausaleTimbratura enum.
  ''' </summary>
  Public aLTCausaleTimbratura As String()() = {
    New String() {"0", ""},
    New String() {"2", "G"},
    New String() {"3", "N"},
    New String() {"4", "REP"},
    New String() {"5", "G + N"},
    New String() {"6", "G + REP"},
    New String() {"7", "N + REP"},
    New String() {"8", "G + N + REP"},
    New String() {"9", "RP"},
    New String() {"10", "RP + REP"},
    New String() {"11", "INTRAMOENIA"}}

  ''' <summary>
  ''' Keys number Sunday as 0 through Saturday as 6, the same numbering as System.DayOfWeek, so
  ''' CInt(d.DayOfWeek).ToString() finds the row directly; the Giorno enum starts from Monday
  ''' instead.
  ''' </summary>
  Public aLTGiorniSettimana As String()() = {
    New String() {"0", "Domenica"},
    New String() {"1", "Lunedì"},
    New String() {"2", "Martedì"},
    New String() {"3", "Mercoledì"},
    New String() {"4", "Giovedì"},
    New String() {"5", "Venerdì"},
    New String() {"6", "Sabato"}}

  ''' <summary>
  ''' Keys 1 to 10 match Mansione values 1 to 10 and aLTMansioneSint row for row. Mansione's
  ''' Nessuna, Indennita_RP and Indennita_Trasporto (0, 11 and 12) have no row here.
  ''' </summary>
  Public aLTMansione As String()() = {
    New String() {"1", "Cambio Turno"},
    New String() {"2", "Guardia"},
    New String() {"3", "Notte"},
    New String() {"4", "Reperibilità"},
    New String() {"5", "Guardia + Notte"},
    New String() {"6", "Guardia + Reperibilità"},
    New String() {"7", "Notte + Reperibilità"},
    New String() {"8", "Guardia + Notte + Reperibilità"},
    New String() {"9", "Rientro pomeridiano"},
    New String() {"10", "Rientro pomed. + Reperibil."}}

  ''' <summary>
  ''' Uses the same keys as aLTMansione, but combined duties are written differently from
  ''' aLTCausaleTimbratura ("G+N" here, "G + N" there), so the two sets of labels are not
  ''' interchangeable strings.
  ''' </summary>
  Public aLTMansioneSint As String()() = {
    New String() {"1", "CT"},
    New String() {"2", "G"},
    New String() {"3", "N"},
    New String() {"4", "REP"},
    New String() {"5", "G+N"},
    New String() {"6", "G+REP"},
    New String() {"7", "N+REP"},
    New String() {"8", "GNREP"},
    New String() {"9", "RP"},
    New String() {"10", "RPREP"}}

  ''' <summary>
  ''' Rows are grouped by number of shifts, not sorted by key: 12 follows 5, 13 follows 6 and 14
  ''' follows 9, so a row's position is not its key. The keys equal the Conteggio enum values and
  ''' match aLTConteggioSint row for row.
  ''' </summary>
  Public aLTConteggio As String()() = {
    New String() {"1", "Personale su 1 turno con riposo fisso Dom./Fest."},
    New String() {"2", "Personale su 1 turno con riposo fisso Sab./Dom./Fest."},
    New String() {"3", "Personale su 1 turno con riposo fisso Dom./Fest. e 2 RP"},
    New String() {"4", "Personale su 1 turno con riposo fisso Sab./Dom./Fest. e 2 RP"},
    New String() {"5", "Personale su 1 turno con riposo fisso Sab./Dom./Fest. e 4 RP"},
    New String() {"12", "Personale su 1 turno con riposo variabile"},
    New String() {"6", "Personale su 2 turni con riposo fisso Dom./Fest."},
    New String() {"13", "Personale su 2 turni con riposo fisso Dom./Fest. e Notti di turno"},
    New String() {"7", "Personale su 2 turni con riposo fisso Sab./Dom./Fest."},
    New String() {"8", "Personale su 2 turni con riposo variabile"},
    New String() {"9", "Personale su 3 turni"},
    New String() {"14", "Personale su 3 turni con rotazione su 6gg"},
    New String() {"10", "Personale Docente"},
    New String() {"11", "Personale Specializzando"}}

  ''' <summary>
  ''' Same keys in the same order as aLTConteggio, giving the short label for each counting type.
  ''' </summary>
  Public aLTConteggioSint As String()() = {
    New String() {"1", "1T rip. D/F."},
    New String() {"2", "1T rip. S/D/F"},
    New String() {"3", "1T rip. D/F + 2RP"},
    New String() {"4", "1T rip. S/D/F + 2RP"},
    New String() {"5", "1T rip. S/D/F + 4RP"},
    New String() {"12", "1T rip. variabile"},
    New String() {"6", "2T rip. D/F"},
    New String() {"13", "2T rip. D/F + Nturno"},
    New String() {"7", "2T rip. S/D/F"},
    New String() {"8", "2T rip. variabile"},
    New String() {"9", "3T"},
    New String() {"14", "3T rot. 6gg"},
    New String() {"10", "Docente"},
    New String() {"11", "Specializzando"}}

  ''' <summary>
  ''' Codes equal the Professione enum.
  ''' </summary>
  Public aLTProfessione As String()() = {
    New String() {"1", "Docente"},
    New String() {"2", "Non Docente"},
    New String() {"3", "Specializzando"}}

  ''' <summary>
  ''' Codes equal the Contratto enum; the label part before the dash matches an aLTProfessione
  ''' label, so for example codes 4 and 5 both belong to Non Docente.
  ''' </summary>
  Public aLTContratto As String()() = {
    New String() {"1", "Docente-TP"},
    New String() {"2", "Docente-TD"},
    New String() {"3", "Docente-Contratto"},
    New String() {"4", "Non Docente-Fisso"},
    New String() {"5", "Non Docente-Contratto"},
    New String() {"6", "Specializzando-Borsa"}}

  ''' <summary>
  ''' Same content as aLTExportTo; codes equal the Ente enum.
  ''' </summary>
  Public aLTEnte As String()() = {
    New String() {"1", "Universitario"},
    New String() {"2", "Regionale"}}

  ''' <summary>
  ''' Letter codes rather than numbers record how a punch was entered, so matching is by character.
  ''' </summary>
  Public aLTInserimentoTimbratura As String()() = {
    New String() {"B", "Badge"},
    New String() {"M", "Manuale"},
    New String() {"D", "Default"},
    New String() {"S", "Sistema"},
    New String() {"I", "Ignorata"}}

  ''' <summary>
  ''' Keys run 1 to 9 and then jump to 255 for the external group, so the key space has a gap and
  ''' the row count does not give the largest key.
  ''' </summary>
  Public aLTGestione As String()() = {
    New String() {"1", "1 gruppo"},
    New String() {"2", "2 gruppo"},
    New String() {"3", "3 gruppo"},
    New String() {"4", "4 gruppo"},
    New String() {"5", "5 gruppo"},
    New String() {"6", "6 gruppo"},
    New String() {"7", "7 gruppo"},
    New String() {"8", "8 gruppo"},
    New String() {"9", "9 gruppo"},
    New String() {"255", "Esterna"}}

  ''' <summary>
  ''' Codes match PartTime.Orizzontale and PartTime.Verticale; PartTime.Nessuno (0) has no row.
  ''' </summary>
  Public aLTPartTime As String()() = {
    New String() {"1", "Orizzontale"},
    New String() {"2", "Verticale"}}

  ''' <summary>
  ''' Holds the same reasons as aLTStatoLavorativo minus "In servizio", plus "Fine Corso", with
  ''' shifted keys: Trasferito is "1" here but "2" there, so a code from one table cannot be used in
  ''' the other.
  ''' </summary>
  Public aLTMotivoFineServ As String()() = {
    New String() {"1", "Trasferito"},
    New String() {"2", "Licenziato"},
    New String() {"3", "In Pensione"},
    New String() {"4", "Fine Corso"},
    New String() {"5", "Altro"}}

  Public aLTTitoloStudio As String()() = {
    New String() {"1", "Nessuno"},
    New String() {"2", "Lic.Elementare"},
    New String() {"3", "Lic.Medie Inferiori"},
    New String() {"4", "Lic.Medie Superiore"},
    New String() {"5", "Laurea o titoli ult."}}

  Public aLTStatoCivile As String()() = {
    New String() {"1", "Celibe/Nubile"},
    New String() {"2", "Coniugato/a"},
    New String() {"3", "Separato/a"},
    New String() {"4", "Divorziato/a"},
    New String() {"5", "Vedovo/a"}}

  ''' <summary>
  ''' Keys are "dd/MM" strings with leading zeros, so a date must be formatted exactly that way to
  ''' match a row.
  ''' </summary>
  Public aLTFestivitaFisse As String()() = {
    New String() {"01/01", "Prima dell'Anno"},
    New String() {"06/01", "Epifania"},
    New String() {"25/04", "Liberazione"},
    New String() {"01/05", "Festa dei Lavoratori"},
    New String() {"02/06", "Festa della Repubblica"},
    New String() {"15/08", "Assunzione di M.V."},
    New String() {"01/11", "Tutti i Santi"},
    New String() {"08/12", "Immacolata Concezione"},
    New String() {"25/12", "Natale"},
    New String() {"26/12", "S.Stefano"}}

  ''' <summary>
  ''' aLTFestivitaFisseSC_B and aLTFestivitaFisseSC_C split the fixed holidays into two sets with no
  ''' overlap. Together they hold every row of aLTFestivitaFisse plus the single row of
  ''' aLTFestivitaFissaLocale, which sits in SC_B.
  ''' </summary>
  Public aLTFestivitaFisseSC_B As String()() = {
    New String() {"25/04", "Liberazione"},
    New String() {"01/05", "Festa dei Lavoratori"},
    New String() {"02/06", "Festa della Repubblica"},
    New String() {"29/06", "S.S. Pietro e Paolo"},
    New String() {"01/11", "Tutti i Santi"},
    New String() {"08/12", "Immacolata Concezione"}}

  Public aLTFestivitaFisseSC_C As String()() = {
    New String() {"01/01", "Prima dell'Anno"},
    New String() {"06/01", "Epifania"},
    New String() {"15/08", "Assunzione di M.V."},
    New String() {"25/12", "Natale"},
    New String() {"26/12", "S.Stefano"}}

  ''' <summary>
  ''' Holds three eves that appear in none of the other fixed-holiday tables.
  ''' </summary>
  Public aLTFestivitaFisseSC_C_Notte As String()() = {
    New String() {"05/01", "Pre-Epifania"},
    New String() {"24/12", "Vigilia"},
    New String() {"31/12", "S.Silvestro"}}

  ''' <summary>
  ''' The single local holiday; its row also appears in aLTFestivitaFisseSC_B but not in
  ''' aLTFestivitaFisse.
  ''' </summary>
  Public aLTFestivitaFissaLocale As String()() = {
    New String() {"29/06", "S.S. Pietro e Paolo"}}

  ''' <summary>
  ''' Keys are full "dd/MM/yyyy" dates, with each Pasqua row followed by its Pasquetta row on the
  ''' next day. Nothing here computes these dates, so a year after the last listed pair has no rows
  ''' until new ones are added.
  ''' </summary>
  Public aLTFestivitaVariabili As String()() = {
    New String() {"11/04/2004", "Pasqua"},
    New String() {"12/04/2004", "Pasquetta"},
    New String() {"27/03/2005", "Pasqua"},
    New String() {"28/03/2005", "Pasquetta"},
    New String() {"16/04/2006", "Pasqua"},
    New String() {"17/04/2006", "Pasquetta"},
    New String() {"08/04/2007", "Pasqua"},
    New String() {"09/04/2007", "Pasquetta"},
    New String() {"23/03/2008", "Pasqua"},
    New String() {"24/03/2008", "Pasquetta"},
    New String() {"12/04/2009", "Pasqua"},
    New String() {"13/04/2009", "Pasquetta"},
    New String() {"04/04/2010", "Pasqua"},
    New String() {"05/04/2010", "Pasquetta"},
    New String() {"24/04/2011", "Pasqua"},
    New String() {"25/04/2011", "Pasquetta"},
    New String() {"08/04/2012", "Pasqua"},
    New String() {"09/04/2012", "Pasquetta"},
    New String() {"31/03/2013", "Pasqua"},
    New String() {"01/04/2013", "Pasquetta"},
    New String() {"20/04/2014", "Pasqua"},
    New String() {"21/04/2014", "Pasquetta"},
    New String() {"05/04/2015", "Pasqua"},
    New String() {"06/04/2015", "Pasquetta"},
    New String() {"27/03/2016", "Pasqua"},
    New String() {"28/03/2016", "Pasquetta"},
    New String() {"16/04/2017", "Pasqua"},
    New String() {"17/04/2017", "Pasquetta"},
    New String() {"01/04/2018", "Pasqua"},
    New String() {"02/04/2018", "Pasquetta"},
    New String() {"21/04/2019", "Pasqua"},
    New String() {"22/04/2019", "Pasquetta"},
    New String() {"12/04/2020", "Pasqua"},
    New String() {"13/04/2020", "Pasquetta"}}

  ''' <summary>
  ''' Holds exactly the same rows as aLTFestivitaVariabili but is a separate array, so a year added
  ''' to one must also be added to the other.
  ''' </summary>
  Public aLTFestivitaVariabiliSC_C As String()() = {
    New String() {"11/04/2004", "Pasqua"},
    New String() {"12/04/2004", "Pasquetta"},
    New String() {"27/03/2005", "Pasqua"},
    New String() {"28/03/2005", "Pasquetta"},
    New String() {"16/04/2006", "Pasqua"},
    New String() {"17/04/2006", "Pasquetta"},
    New String() {"08/04/2007", "Pasqua"},
    New String() {"09/04/2007", "Pasquetta"},
    New String() {"23/03/2008", "Pasqua"},
    New String() {"24/03/2008", "Pasquetta"},
    New String() {"12/04/2009", "Pasqua"},
    New String() {"13/04/2009", "Pasquetta"},
    New String() {"04/04/2010", "Pasqua"},
    New String() {"05/04/2010", "Pasquetta"},
    New String() {"24/04/2011", "Pasqua"},
    New String() {"25/04/2011", "Pasquetta"},
    New String() {"08/04/2012", "Pasqua"},
    New String() {"09/04/2012", "Pasquetta"},
    New String() {"31/03/2013", "Pasqua"},
    New String() {"01/04/2013", "Pasquetta"},
    New String() {"20/04/2014", "Pasqua"},
    New String() {"21/04/2014", "Pasquetta"},
    New String() {"05/04/2015", "Pasqua"},
    New String() {"06/04/2015", "Pasquetta"},
    New String() {"27/03/2016", "Pasqua"},
    New String() {"28/03/2016", "Pasquetta"},
    New String() {"16/04/2017", "Pasqua"},
    New String() {"17/04/2017", "Pasquetta"},
    New String() {"01/04/2018", "Pasqua"},
    New String() {"02/04/2018", "Pasquetta"},
    New String() {"21/04/2019", "Pasqua"},
    New String() {"22/04/2019", "Pasquetta"},
    New String() {"12/04/2020", "Pasqua"},
    New String() {"13/04/2020", "Pasquetta"}}


#End Region


#Region "Costanti Conteggio Ore"

#Region "Indennità"

  ''' <summary>
  ''' These marker strings only match text that is identical to them, so changing a single character
  ''' changes which values they recognise.
  ''' </summary>
  Public Const IDENTIFICATIVO_REP_DOPO_LE_24 As String = "Rep.con entrata dopo le 24:00"
  Public Const IDENTIFICATIVO_VER_DOS As String = "Ver.DOS"
  Public Const RETTIFICA_INTERNA As String = "$"

#End Region

#Region "Costanti Assenza"
  ''' <summary>
  ''' Absence codes are short strings compared as text, and some are prefixes of others ("CO" of
  ''' "CO18", "COAP" and "COAUTO"; "L104" of "L104S"; "MI" of "MISS"), so only a whole-string
  ''' comparison keeps them apart.
  ''' </summary>
  Public Const ORARIOSERVIZIO_PRESENTE As String = "X"
  Public Const NONTOGLIERE_PP As String = "NOPP"
  ''' <summary>
  ''' REPERIBILITA_1, _1_5 and _2 line up with Ind_Altre1.Rep1, Rep1_5 and Rep2.
  ''' </summary>
  Public Const REPERIBILITA_1 As String = "REP1"
  Public Const REPERIBILITA_1_5 As String = "REP15"
  Public Const REPERIBILITA_2 As String = "REP2"
  Public Const ASSENZA_TOLTA_UNA_VOLTA As String = "ATUV"
  Public Const ASSENZA_SLASH As String = "/"
  Public Const ASSENZA_NESSUNA As String = ""
  Public Const ASSENZA_INDETERMINATA As String = "@"
  Public Const ASSENZA_AGPR As String = "AG.PR"
  Public Const ASSENZA_CMAT As String = "CMAT"
  Public Const ASSENZA_COMPL_ORARIO As String = "COOR"
  Public Const ASSENZA_COAC As String = "CO"
  Public Const ASSENZA_CO18 As String = "CO18"
  Public Const ASSENZA_COAP As String = "COAP"
  Public Const ASSENZA_COAUTO As String = "COAUTO"
  Public Const ASSENZA_CONGRESSO As String = "CONG"
  Public Const ASSENZA_CP As String = "CP"
  Public Const ASSENZA_CORSOAGG As String = "C.AGG"
  Public Const ASSENZA_FESTIVO As String = "F"
  Public Const ASSENZA_FSAC As String = "FS"
  Public Const ASSENZA_H150 As String = "H150"
  Public Const ASSENZA_INFORTUNIO As String = "INF"
  Public Const ASSENZA_L104 As String = "L104"
  Public Const ASSENZA_L104S As String = "L104S"
  Public Const ASSENZA_LIBINFRASETTIMANALE As String = "LI"
  Public Const ASSENZA_MALATTIA As String = "M"
  Public Const ASSENZA_MISSIONE As String = "MISS"
  Public Const ASSENZA_MISSIONE_CON_INCENTIVAZIONE As String = "MI"
  Public Const ASSENZA_NDG As String = "NDG"
  Public Const ASSENZA_PART_TIME As String = "PT"
  Public Const ASSENZA_PIC As String = "PIC"
  Public Const ASSENZA_PNP As String = "PNP"
  Public Const ASSENZA_PSIN As String = "PSIN"
  Public Const ASSENZA_RECUPERO_GM As String = "REGM"
  ''' <summary>
  ''' Differs from ASSENZA_RECUPERO_MC_PUNTO only by the trailing dot, so under ordinary string
  ''' equality the two are distinct codes.
  ''' </summary>
  Public Const ASSENZA_RECUPERO_MC As String = "REME"
  Public Const ASSENZA_RECUPERO_MC_PUNTO As String = "REME."
  Public Const ASSENZA_RECUPERO_MP As String = "REMP"
  Public Const ASSENZA_RECUPERO_FESTA As String = "REFE"
  Public Const ASSENZA_RIPOSO As String = "R"

#End Region

#Region "Costanti Indennità"
#Region "Costanti Art. 44"

#Region "Costanti Art. 44 (Comma 3)"
  ''' <summary>
  ''' The TP_ART44 texts pair one to one with the ten Ind_Art44 members, Co3 through Co12b; their
  ''' lines are joined with vbCr alone, not vbCrLf.
  ''' </summary>
  Public Const TP_ART44_CO3 As String = "Al personale del ruolo sanitario appartenente alle posizioni" & vbCr & _
                                        "funzionali corrispondenti al V,VI e VII livello retributivo ed" & vbCr & _
                                        "operante in servizi articolati su tre turni."
#End Region

#Region "Costanti Art. 44 (Comma 4)"
  Public Const TP_ART44_CO4 As String = "Agli operatori di tutti i ruoli inquadrati nelle posizioni funzionali" & vbCr & _
                                        "dal I al VII livello retributivo, addetti agli impianti e servizi" & vbCr & _
                                        "attivati per almeno dodici ore giornaliere ed effettivamente operati su due turni."
#End Region

#Region "Costanti Art. 44 (Comma 5)"
  Public Const TP_ART44_CO5 As String = "Agli operatori professionali coordinatori - caposala ed" & vbCr & _
                                        "ostetriche - che non effettuano i turni di cui ai commi" & vbCr & _
                                        "3 e 4 ma operano su un solo turno."
#End Region

#Region "Costanti Art. 44 (Comma 6a/b)"
  Public Const TP_ART44_CO6ab As String = "Al personale infermieristico nelle terapie intensive e sub-intensive," & vbCr & _
                                          "nelle sale operatorie, nei servizi di nefrologia e dialisi."
#End Region
#Region "Costanti Art. 44 (Comma 6c)"
  Public Const TP_ART44_CO6c As String = "Al personale infermieristico nei servizi di malattie infettive."
#End Region

#Region "Costanti Art. 44 (Comma 7)"
  Public Const TP_ART44_CO7 As String = "Al personale del ruolo sanitario appartenente alle posizioni funzionali" & vbCr & _
                                        "di V, VI e VII, operanti su un solo turno, nelle terapie intensive e" & vbCr & _
                                        "nelle sale operatorie."
#End Region

#Region "Costanti Art. 44 (Comma 8)"
  Public Const TP_ART44_CO8 As String = "Al personale appartenente alle posizioni funzionali di III e IV livello" & vbCr & _
                                        "retributivo - ausiliario specializzato ed operatore tecnico addetto" & vbCr & _
                                        "all'assistenza - assegnati ai reparti indicati nel comma 6c."
#End Region

#Region "Costanti Art. 44 (Comma 11)"
  Public Const TP_ART44_CO11 As String = "Al personale dipendente, anche non turnista, che svolga l'orario" & vbCr & _
                                         "ordinario di lavoro durante le ore notturne spetta una indennità" & vbCr & _
                                         "per ogni ora di servizio prestata tra le 22 e le 6."
#End Region

#Region "Costanti Art. 44 (Comma 12 / 12a)"
  ''' <summary>
  ''' CO12a and CO12b split a festive shift by length: more than half the shift falls under 12a, and
  ''' half or less falls under 12b with a 2-hour minimum. For a 6-hour shift, 4 hours falls under
  ''' 12a, 3 hours under 12b, and 1 hour under neither.
  ''' </summary>
  Public Const TP_ART44_CO12a As String = "Per il servizio di turno prestato per il giorno festivo se le" & vbCr & _
                                           "prestazioni fornite sono di durata superiore alla metà dello" & vbCr & _
                                           "orario di turno."
#End Region
#Region "Costanti Art. 44 (Comma 12 / 12b)"
  Public Const TP_ART44_CO12b As String = "Per il servizio di turno prestato per il giorno festivo se le" & vbCr & _
                                           "prestazioni fornite sono di durata pari o inferiore alla metà" & vbCr & _
                                           "dell'orario di turno, con un minimo di 2 ore."
#End Region

#End Region

#Region "Costanti Sala Accettazione"

#Region "Costanti Sala Accettazione (Comma B)"
  ''' <summary>
  ''' The TP_SALACC texts pair one to one with the twelve Ind_SalAcc members, B through CCoT5_50.
  ''' </summary>
  Public Const TP_SALACC_B As String = "Al personale di sala operatoria."
#End Region

#Region "Costanti Sala Accettazione (Comma 4)"
  Public Const TP_SALACC_CCO4 As String = "Al personale che svolge mansioni di caposala."
#End Region


#Region "Costanti Sala Accettazione (Comma 1)"

  ''' <summary>
  ''' CCO1, CCO1b and CCO1c all describe H24 shift staff, matching the three Ind_SalAcc members
  ''' whose summaries read "Turnisti H24".
  ''' </summary>
  Public Const TP_SALACC_CCO1 As String = "Al personale socio sanitario turnante H24 per ogni turnetto completato."
  '------------------------
  Public Const TP_SALACC_CCO1b As String = "Al personale turnante che turna H24 che continua a svolgere i cosiddetti 'turnoni'"
  '------------------------
  Public Const TP_SALACC_CCO1c As String = "Al personale restante che turna H24"
  '------------------------
#End Region

#Region "Costanti Sala Accettazione (Comma A)"
  Public Const TP_SALACC_CCOTA As String = "Turno antimeridiano. Al personale rientrante nei co.2-3-5-8-9-11-12" & vbCr & _
                                           "come da circolare del 25/07/1997."
#End Region

#Region "Costanti Sala Accettazione (Comma 2)"
  ''' <summary>
  ''' CCO2 and CCOTP both describe the afternoon shift and differ by whether the structure has beds,
  ''' matching Ind_SalAcc.CCo2 and CCoTP.
  ''' </summary>
  Public Const TP_SALACC_CCO2 As String = "Turno pomeridiano. Al personale su due turni in servizo nelle strutture" & vbCr & _
                                          "con posti letto."
  ''------------------------
  Public Const TP_SALACC_CCOTP As String = "Turno pomeridiano. Al personale su due turni in servizo nelle strutture" & vbCr & _
                                           " senza posti letto e rientrante nei co.6-7-10 come da circolare del 25/07/1997."
#End Region

#Region "Costanti Sala Accettazione (Comma 5)"
  ''' <summary>
  ''' The three percentage texts follow the number of absences in the week: 0 or 1 gives _100, 2
  ''' gives _75 and 3 gives _50; no text covers 4 or more.
  ''' </summary>
  Public Const TP_SALACC_CCOT5 As String = "Al personale il cui orario si articola su 5 giorni."
  ''------------------------
  Public Const TP_SALACC_CCOT5_100 As String = "Al personale il cui orario si articola su 5 giorni" & _
                                               " (nel caso di 1 o nessuna assenza nella settimana)."
  ''------------------------
  Public Const TP_SALACC_CCOT5_75 As String = "Al personale il cui orario si articola su 5 giorni" & _
                                               " (nel caso di 2 assenze nella settimana)."
  ''------------------------
  Public Const TP_SALACC_CCOT5_50 As String = "Al personale il cui orario si articola su 5 giorni" & _
                                               " (nel caso di 3 assenze nella settimana)."
#End Region

#End Region


#End Region

#Region "Costanti ToolTip Recupero"

  ''' <summary>
  ''' The TP_REC texts describe Recupero_Preso, Recupero_PresoCNG and Recupero_PresoCNM in
  ''' RiepConteggi, and their capital letters spell out the CNG and CNM abbreviations used there.
  ''' </summary>
  Public Const TP_REC_PRESO As String = "Ore di recupero utilizzate su richiesta scritta del dipendente."
  Public Const TP_REC_CNG As String = "Ore di recupero utilizzate dal sistema " & _
                                        "per Compensare i Negativi Giornalieri."
  Public Const TP_REC_CNM As String = "Ore di recupero utilizzate dal sistema " & _
                                        "per Compensare i Negativi Mensili."
#End Region

#Region "Costanti ToolTip Straordinario"
  ''' <summary>
  ''' Describes RiepConteggi.Straordinario_PresoCNA; its capitals spell out CNA.
  ''' </summary>
  Public Const TP_STR_CNA As String = "Ore di straordinario utilizzate dal sistema " & _
                                        "per Compensare i Negativi Annuali."
  Public Const TP_OS_MESE As String = "Ore da dare maturate nel mese corrente ( N - O )"

#End Region

#End Region

End Module
