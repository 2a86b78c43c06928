' Loads one employee's monthly overtime and allowance summary from the database and shows it in
' this form. The Load handler opens the shared ODBC connection and attaches explanatory tooltips.
' It then fills the main dataset, copies its first row into the display controls, and does the
' same for the RMP dataset, closing the connection whatever happens. Filling the fields relies on
' form-level state set elsewhere (iAnno, iMese, iIDDipendente) and on the connection still being
' open, because it queries the employee's ente. Some values are shown as stored; others are
' derived from several columns or converted from minutes to hours first.
Imports System.Windows.Forms
Imports System.Data.Odbc
Imports C1.Win.C1TrueDBGrid
Imports OverTime.NET.ModVarGlobali
Imports OverTime.NET.ModFunzioniUtili

Partial Public Class FrmDipStrIndMensili
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The steps run in a fixed order. Each field-filling routine reads the rows its matching
    ''' CaricaDataSet call has just loaded, so it must come after that call. Everything runs inside
    ''' one Try, so the connection is open for all of them and is closed only once at the end.
    ''' </summary>
    Private Sub FrmDipStrIndMensili_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The status window is shown before any database work so the user sees progress while the
        ' datasets load. The Finally block below closes and disposes it on both success and
        ' failure.
        oFrmStato = New FrmStato
        oFrmStato.Show("Attendere prego", "Inizializzazione in corso ...", "")

        ' The connection string is set here rather than assumed, so this form always targets the
        ' server database named by the global setting, whatever the connection held before.
        dcDBOverTime.ConnectionString = sConnectionStringDBServer

        Try
            ' A single Open serves every loader and DetIDDipendenteToEnte as well. If Open itself
            ' throws, none of the loaders runs and the form shows empty controls after the
            ' message.
            dcDBOverTime.Open()
            ' Carico i Controlli (Tastiera del Computer)
            InizializzaControlli()

            ' Carico il Dataset con i dati letti dal DB
            CaricaDataSet()

            ' Inizializzo il Dataset corrente
            InizializzaCampi(0)

            ' Carico il Dataset relativo al RMP con i dati letti dal DB
            CaricaDataSetRMP()

            ' Inizializzo il Dataset corrente relativo al RMP
            InizializzaCampiRMP(0)


        Catch ex As Exception
            ' An error is only reported, not rethrown, so the form still opens. Any fields filled
            ' before the failing step keep their values; the rest stay blank.
            MessageBox.Show(ex.Message)

        Finally

            ' The connection is closed as soon as loading ends, successful or not. Code that runs
            ' after Load must open it again before querying.
            dcDBOverTime.Close()

            ' The status window is both closed and disposed here. The no-data branch of
            ' InizializzaCampi may already have closed it, and this still releases it.
            oFrmStato.Close()
            oFrmStato.Dispose()

        End Try


    End Sub

    ''' <summary>
    ''' Attaches the help texts to the display controls. The texts do not depend on any data, so
    ''' this runs before the datasets are loaded. ControlChars.Cr splits long texts across several
    ''' tooltip lines.
    ''' </summary>
    Private Sub InizializzaControlli()

        'Carico i ToolTip con le spiegazioni delle sigle (ORE TASTIERA)
        ToolTip1.SetToolTip(editTotOreRecupero_PresoCNG, "Ore di recupero utilizzate dal sistema per Compensare i Negativi Giornalieri.")

        ToolTip1.SetToolTip(editTotOreRecupero_PresoCNM, "Ore di recupero utilizzate dal sistema per Compensare i Negativi Mensili.")

        ToolTip1.SetToolTip(editTotOreStraordinario_PresoCNA, "Ore di straordinario utilizzate dal sistema per Compensare i Negativi Annuali.")

        ' The tooltip's N - O matches how this field is computed in InizializzaCampi: accrued
        ' hours to give minus overtime used to offset annual negatives.
        ToolTip1.SetToolTip(editTotOreDaDare_MaturatoMese, "Ore da dare maturate nel mese corrente ( N - O )")


        'INDENNITA PERSONALE AREA MEDICA - DIRIGENZA
        ToolTip1.SetToolTip(editArt44_Co3, "Al personale del ruolo sanitario appartenente alle posizioni" & ControlChars.Cr & _
                                                         "funzionali corrispondenti al V,VI e VII livello retributivo ed" & ControlChars.Cr & _
                                                         "operante in servizi articolati su tre turni.")

        ToolTip1.SetToolTip(editArt44_Co4, "Agli operatori di tutti i ruoli inquadrati nelle posizioni funzionali" & ControlChars.Cr & _
                                           "dal I al VII livello retributivo, addetti agli impianti e servizi" & ControlChars.Cr & _
                                           "attivati per almeno dodici ore giornaliere ed effettivamente operati su due turni.")

        ToolTip1.SetToolTip(editArt44_Co5, "Agli operatori professionali coordinatori - caposala ed" & ControlChars.Cr & _
                                           "ostetriche - che non effettuano i turni di cui ai commi" & ControlChars.Cr & _
                                           "3 e 4 ma operano su un solo turno.")

        ToolTip1.SetToolTip(editArt44_Co6ab, "Al personale infermieristico nelle terapie intensive e sub-intensive," & ControlChars.Cr & _
                                             "nelle sale operatorie, nei servizi di nefrologia e dialisi.")

        ToolTip1.SetToolTip(editArt44_Co6c, "Al personale infermieristico nei servizi di malattie infettive.")

        ToolTip1.SetToolTip(editArt44_Co7, "Al personale del ruolo sanitario appartenente alle posizioni funzionali" & ControlChars.Cr & _
                                           "di V, VI e VII, operanti su un solo turno, nelle terapie intensive e" & ControlChars.Cr & _
                                           "nelle sale operatorie.")

        ToolTip1.SetToolTip(editArt44_Co8, "Al personale appartenente alle posizioni funzionali di III e IV livello" & ControlChars.Cr & _
                                           "retributivo - ausiliario specializzato ed operatore tecnico addetto" & ControlChars.Cr & _
                                           "all'assistenza - assegnati ai reparti indicati nel comma 6c.")

        ToolTip1.SetToolTip(editArt44_Co11, "Al personale dipendente, anche non turnista, che svolga l'orario" & ControlChars.Cr & _
                                           "ordinario di lavoro durante le ore notturne spetta una indennità" & ControlChars.Cr & _
                                           "per ogni ora di servizio prestata tra le 22 e le 6.")


        ToolTip1.SetToolTip(editArt44_Co12a, "Per il servizio di turno prestato per il giorno festivo se le" & ControlChars.Cr & _
                                             "prestazioni fornite sono di durata superiore alla metà dello" & ControlChars.Cr & _
                                             "orario di turno.")


        ToolTip1.SetToolTip(editArt44_Co12b, "Per il servizio di turno prestato per il giorno festivo se le" & ControlChars.Cr & _
                                             "prestazioni fornite sono di durata pari o inferiore alla metà" & ControlChars.Cr & _
                                             "dell'orario di turno, con un minimo di 2 ore.")


        'INDENNITA PERSONALE AREA GESTIONALE CCNL PTA 1998/2005
        ToolTip1.SetToolTip(editB, "Al personale di sala operatoria.")
        ToolTip1.SetToolTip(editCCo4, "Al personale che svolge mansioni di caposala.")
        ToolTip1.SetToolTip(editCCo1, "Al personale socio sanitario turnante H24 per ogni turnetto completato.")
        ToolTip1.SetToolTip(editCCo1b, "Al personale turnante che turna H24 che continua a svolgere i cosiddetti 'turnoni'")
        ToolTip1.SetToolTip(editCCo1c, "Al personale restante che turna H24")
        ToolTip1.SetToolTip(editCCoTA, "Turno antimeridiano. Al personale rientrante nei co.2-3-5-8-9-11-12" & ControlChars.Cr & _
                                        "come da circolare del 25/07/1997.")
        ToolTip1.SetToolTip(editCCo2, "Turno pomeridiano. Al personale su due turni in servizo nelle strutture" & ControlChars.Cr & _
                                      "con posti letto.")
        ToolTip1.SetToolTip(editCCoTP, "Turno pomeridiano. Al personale su due turni in servizo nelle strutture" & ControlChars.Cr & _
                                      " senza posti letto e rientrante nei co.6-7-10 come da circolare del 25/07/1997.")

        'INDENNITA PERSONALE AREA GESTIONALE 2002/2005 CCNL AREA SANITA 1999/2001
        ToolTip1.SetToolTip(editCCoT5, "Al personale il cui orario si articola su 5 giorni.")
        ToolTip1.SetToolTip(editCCoT5_100, "Al personale il cui orario si articola su 5 giorni (nel caso di 1 o nessuna assenza nella settimana).")
        ToolTip1.SetToolTip(editCCoT5_75, "Al personale il cui orario si articola su 5 giorni (nel caso di 2 assenze nella settimana).")
        ToolTip1.SetToolTip(editCCoT5_50, "Al personale il cui orario si articola su 5 giorni (nel caso di 3 assenze nella settimana).")


        'INDENNITA PERSONALE AREA MEDICA CCNL AREA SANITA 1999/2001
        ToolTip1.SetToolTip(editTurnetti, "Al personale socio sanitario turnante H24 per ogni turnetto completato.")


        'INDENNITA PERSONALE AREA MEDICA - DIRIGENZA
        ToolTip1.SetToolTip(nudArt44_Co3, "Al personale del ruolo sanitario appartenente alle posizioni" & ControlChars.Cr & _
                                                         "funzionali corrispondenti al V,VI e VII livello retributivo ed" & ControlChars.Cr & _
                                                         "operante in servizi articolati su tre turni.")

        ' The nud controls get the same texts as their edit counterparts above, word for word. A
        ' change to one help text has to be made in both places to keep them in step.
        ToolTip1.SetToolTip(nudArt44_Co4, "Agli operatori di tutti i ruoli inquadrati nelle posizioni funzionali" & ControlChars.Cr & _
                                           "dal I al VII livello retributivo, addetti agli impianti e servizi" & ControlChars.Cr & _
                                           "attivati per almeno dodici ore giornaliere ed effettivamente operati su due turni.")

        ToolTip1.SetToolTip(nudArt44_Co5, "Agli operatori professionali coordinatori - caposala ed" & ControlChars.Cr & _
                                           "ostetriche - che non effettuano i turni di cui ai commi" & ControlChars.Cr & _
                                           "3 e 4 ma operano su un solo turno.")

        ToolTip1.SetToolTip(nudArt44_Co6ab, "Al personale infermieristico nelle terapie intensive e sub-intensive," & ControlChars.Cr & _
                                             "nelle sale operatorie, nei servizi di nefrologia e dialisi.")

        ToolTip1.SetToolTip(nudArt44_Co6c, "Al personale infermieristico nei servizi di malattie infettive.")

        ToolTip1.SetToolTip(nudArt44_Co7, "Al personale del ruolo sanitario appartenente alle posizioni funzionali" & ControlChars.Cr & _
                                           "di V, VI e VII, operanti su un solo turno, nelle terapie intensive e" & ControlChars.Cr & _
                                           "nelle sale operatorie.")

        ToolTip1.SetToolTip(nudArt44_Co8, "Al personale appartenente alle posizioni funzionali di III e IV livello" & ControlChars.Cr & _
                                           "retributivo - ausiliario specializzato ed operatore tecnico addetto" & ControlChars.Cr & _
                                           "all'assistenza - assegnati ai reparti indicati nel comma 6c.")

        ToolTip1.SetToolTip(nudArt44_Co11, "Al personale dipendente, anche non turnista, che svolga l'orario" & ControlChars.Cr & _
                                           "ordinario di lavoro durante le ore notturne spetta una indennità" & ControlChars.Cr & _
                                           "per ogni ora di servizio prestata tra le 22 e le 6.")


        ToolTip1.SetToolTip(nudArt44_Co12a, "Per il servizio di turno prestato per il giorno festivo se le" & ControlChars.Cr & _
                                             "prestazioni fornite sono di durata superiore alla metà dello" & ControlChars.Cr & _
                                             "orario di turno.")


        ToolTip1.SetToolTip(nudArt44_Co12b, "Per il servizio di turno prestato per il giorno festivo se le" & ControlChars.Cr & _
                                             "prestazioni fornite sono di durata pari o inferiore alla metà" & ControlChars.Cr & _
                                             "dell'orario di turno, con un minimo di 2 ore.")


        'INDENNITA PERSONALE AREA GESTIONALE CCNL PTA 1998/2005
        ToolTip1.SetToolTip(nudB, "Al personale di sala operatoria.")
        ToolTip1.SetToolTip(nudCCo4, "Al personale che svolge mansioni di caposala.")
        ToolTip1.SetToolTip(nudCCo1, "Al personale socio sanitario turnante H24 per ogni turnetto completato.")
        ToolTip1.SetToolTip(nudCCo1b, "Al personale turnante che turna H24 che continua a svolgere i cosiddetti 'turnoni'")
        ToolTip1.SetToolTip(nudCCo1c, "Al personale restante che turna H24")
        ToolTip1.SetToolTip(nudCCoTA, "Turno antimeridiano. Al personale rientrante nei co.2-3-5-8-9-11-12" & ControlChars.Cr & _
                                        "come da circolare del 25/07/1997.")
        ToolTip1.SetToolTip(nudCCo2, "Turno pomeridiano. Al personale su due turni in servizo nelle strutture" & ControlChars.Cr & _
                                      "con posti letto.")
        ToolTip1.SetToolTip(nudCCoTP, "Turno pomeridiano. Al personale su due turni in servizo nelle strutture" & ControlChars.Cr & _
                                      " senza posti letto e rientrante nei co.6-7-10 come da circolare del 25/07/1997.")


        'INDENNITA PERSONALE AREA GESTIONALE 2002/2005 CCNL AREA SANITA 1999/2001
        ' (F) RMP
        ToolTip1.SetToolTip(editCCoT5_RMP, "Al personale il cui orario si articola su 5 giorni.")

        'INDENNITA PERSONALE AREA GESTIONALE 2002/2005 CCNL AREA SANITA 1999/2001
        ToolTip1.SetToolTip(nudCCoT5_100, "Al personale il cui orario si articola su 5 giorni (nel caso di 1 o nessuna assenza nella settimana).")
        ' The three CCoT5 percentage variants differ only in the absence count quoted in brackets:
        ' none or 1, 2, or 3 absences in the week.
        ToolTip1.SetToolTip(nudCCoT5_75, "Al personale il cui orario si articola su 5 giorni (nel caso di 2 assenze nella settimana).")
        ToolTip1.SetToolTip(nudCCoT5_50, "Al personale il cui orario si articola su 5 giorni (nel caso di 3 assenze nella settimana).")


        'INDENNITA PERSONALE AREA MEDICA CCNL AREA SANITA 1999/2001
        ToolTip1.SetToolTip(nudTurnetti, "Al personale socio sanitario turnante H24 per ogni turnetto completato.")


    End Sub

    ''' <summary>
    ''' Copies row i of D_Straordinario into the controls. Load passes 0, and only a non-empty table
    ''' is checked, so any other index must be below Rows.Count. An exception raised part-way leaves
    ''' earlier controls already filled and reaches the Catch in Load.
    ''' </summary>
    Private Sub InizializzaCampi(ByVal i As Integer)

        'Visualizza il Mese - L'Anno corrente
        'e.g. Gennaio 2002
        Dim dData As Date = DateSerial(iAnno, iMese, 1)
        ' The month-year label is set before the row check, so it shows even when no data exists.
        ' DateSerial rolls an out-of-range iMese into a neighbouring year; for example, month 13
        ' of 2002 becomes January 2003.
        lblMeseAnnoCompetenze.Text = InizialeMaiuscola(Format(dData, "MMMM")) & " " & Format(dData, "yyyy")


        'Se ci sono dati, visualizzo gli altri campi
        If dsD_Straordinario.D_Straordinario.Rows.Count > 0 Then


            ' This is a live query on dcDBOverTime. It only works because Load calls this routine
            ' while the connection is still open, before its Finally closes it.
            iIDEnte = DetIDDipendenteToEnte(dcDBOverTime, iIDDipendente)

            'Imposto il Fattore di Correzione
            iFattoreDiCorrezione = sSalAcc_TP_LimMinFC

            ' Stored values are assigned straight to Text and rely on implicit conversion from the
            ' row's object values. These fields show the stored figures without reformatting.
            editTotOreAutocertificate.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("OreAutocertificate"))

            editBonusMalusMinutiOL.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("BonusMalusMinutiOL"))
            ' The OD figure is not stored; it is the OL bonus/malus minus the overall bonus/malus.
            ' For example, BonusMalusMinutiOL = 30 and BonusMalusMinuti = 10 show 20.
            editBonusMalusMinutiOD.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("BonusMalusMinutiOL") - dsD_Straordinario.D_Straordinario.Rows(i)("BonusMalusMinuti"))

            editBonusMalusMinuti.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("BonusMalusMinuti"))

            editTotOreLavorate.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("OreLavorate"))
            editTotGiorniLavorati.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("GiorniLavorati"))
            editTotOreDovute.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("OreDovute"))
            editTotGiorniDovuti.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("GiorniDovuti"))

            ' Service time is worked out in minutes: worked hours times 60, minus self-certified
            ' hours times 60, minus the OL bonus/malus minutes. For example, 150 worked and 6
            ' self-certified hours with 30 OL minutes give 9000 - 360 - 30 = 8610 minutes, which
            ' ConvertiMinutiToOre then formats.
            editTotOreServizio.Text = ConvertiMinutiToOre((dsD_Straordinario.D_Straordinario.Rows(i)("OreLavorate") * 60) - (dsD_Straordinario.D_Straordinario.Rows(i)("OreAutocertificate") * 60) - (dsD_Straordinario.D_Straordinario.Rows(i)("BonusMalusMinutiOL")), True)


            editTotOreRecupero_Preso.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("Recupero_Preso"))
            editTotOreRecupero_Maturato.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("Recupero_Maturato"))
            editTotOreRecupero_PresoCNG.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("Recupero_PresoCNG"))
            editTotOreRecupero_PresoCNM.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("Recupero_PresoCNM"))
            editTotOreDaDare_Maturato.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("OreDaDare_Maturato"))
            editTotOreStraordinario_PresoCNA.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("Straordinario_PresoCNA"))

            ' Both columns are converted from hours to minutes, subtracted, and turned back into
            ' hours. This keeps the difference exact instead of subtracting two hour-formatted
            ' values directly.
            editTotOreDaDare_MaturatoMese.Text = ConvertiMinutiToOre((ConvertiOreToMinuti(dsD_Straordinario.D_Straordinario.Rows(i)("OreDaDare_Maturato"))) - (ConvertiOreToMinuti(dsD_Straordinario.D_Straordinario.Rows(i)("Straordinario_PresoCNA"))), True)


            'C_Stra_Festivo_Notturno_Lavorative
            editStrFer_I.Text = ConvertiMinutiToOre((dsD_Straordinario.D_Straordinario.Rows(i)("StrFer_I")), True)
            ' Current-period overtime columns (suffixes _I, _G, _R) are stored as minutes and go
            ' through ConvertiMinutiToOre, like the line before. The previous-period ones below do
            ' not.
            editStrFoN_I.Text = ConvertiMinutiToOre((dsD_Straordinario.D_Straordinario.Rows(i)("StrFoN_I")), True)
            editStrFeN_I.Text = ConvertiMinutiToOre((dsD_Straordinario.D_Straordinario.Rows(i)("StrFeN_I")), True)
            editStrMaxMensile_I.Text = ConvertiMinutiToOre((dsD_Straordinario.D_Straordinario.Rows(i)("StrMaxMensile_I")), True)

            'C_Stra_Festivo_Notturno_Giornaliero
            editStrFer_G.Text = ConvertiMinutiToOre((dsD_Straordinario.D_Straordinario.Rows(i)("StrFer_G")), True)
            editStrFoN_G.Text = ConvertiMinutiToOre((dsD_Straordinario.D_Straordinario.Rows(i)("StrFoN_G")), True)
            editStrFeN_G.Text = ConvertiMinutiToOre((dsD_Straordinario.D_Straordinario.Rows(i)("StrFeN_G")), True)
            editStrMaxMensile_G.Text = ConvertiMinutiToOre((dsD_Straordinario.D_Straordinario.Rows(i)("StrMaxMensile_G")), True)

            'C_Stra_Festivo_Notturno_Reperibilita
            editStrFer_R.Text = ConvertiMinutiToOre((dsD_Straordinario.D_Straordinario.Rows(i)("StrFer_R")), True)
            editStrFoN_R.Text = ConvertiMinutiToOre((dsD_Straordinario.D_Straordinario.Rows(i)("StrFoN_R")), True)
            editStrFeN_R.Text = ConvertiMinutiToOre((dsD_Straordinario.D_Straordinario.Rows(i)("StrFeN_R")), True)
            editStrMaxMensile_R.Text = ConvertiMinutiToOre((dsD_Straordinario.D_Straordinario.Rows(i)("StrMaxMensile_R")), True)


            'C_Stra_Festivo_Notturno_Lavorative_PeriodoPrecedente
            editStrFer_IP.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("StrFer_IP"))
            ' Previous-period overtime columns (suffixes _IP, _GP, _RP) are shown exactly as
            ' stored, with no minutes-to-hours conversion, unlike their current-period
            ' counterparts.
            editStrFoN_IP.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("StrFoN_IP"))
            editStrFeN_IP.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("StrFeN_IP"))

            'C_Stra_Festivo_Notturno_Giornaliero_PeriodoPrecedente
            editStrFer_GP.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("StrFer_GP"))
            editStrFoN_GP.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("StrFoN_GP"))
            editStrFeN_GP.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("StrFeN_GP"))

            'C_Stra_Festivo_Notturno_Reperibilita_PeriodoPrecedente
            editStrFer_RP.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("StrFer_RP"))
            editStrFoN_RP.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("StrFoN_RP"))
            editStrFeN_RP.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("StrFeN_RP"))



            'INDENNITA PERSONALE AREA MEDICA - DIRIGENZA
            editArt44_Co3.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("Art44_Co3"))
            ' The Art44 allowance counts are copied one column per control, with control and
            ' column names matching. That naming lets the tooltips set in InizializzaControlli
            ' explain each value.
            editArt44_Co4.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("Art44_Co4"))
            editArt44_Co5.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("Art44_Co5"))
            editArt44_Co6ab.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("Art44_Co6ab"))
            editArt44_Co6c.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("Art44_Co6c"))
            editArt44_Co7.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("Art44_Co7"))
            editArt44_Co8.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("Art44_Co8"))
            editArt44_Co11.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("Art44_Co11"))
            editArt44_Co12a.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("Art44_Co12a"))
            editArt44_Co12b.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("Art44_Co12b"))


            'INDENNITA PERSONALE AREA GESTIONALE CCNL PTA 1998/2005
            editB.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("B"))
            editCCo4.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("CCo4"))
            editCCo1.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("CCo1"))
            editCCo1b.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("CCo1b"))
            editCCo1c.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("CCo1c"))
            editCCoTA.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("CCoTA"))
            editCCo2.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("CCo2"))
            editCCoTP.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("CCoTP"))


            'INDENNITA PERSONALE AREA GESTIONALE 2002/2005 CCNL AREA SANITA 1999/2001
            editCCoT5.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("CCoT5"))

            'INDENNITA PERSONALE AREA GESTIONALE 2002/2005 CCNL AREA SANITA 1999/2001
            editCCoT5_100.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("CCoT5_100"))
            editCCoT5_75.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("CCoT5_75"))
            editCCoT5_50.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("CCoT5_50"))


            'INDENNITA PERSONALE AREA MEDICA CCNL AREA SANITA 2002/2005
            editIndMec.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("IndMec"))


            'INDENNITA PERSONALE AREA GESTIONALE CCNL AREA SANITA 2002/2005
            editRG.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("RG"))


            'INDENNITA AREE STATUS SPECIALI
            editGettoni.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("Gettoni"))
            editBuoniPasto.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("BuoniPasto"))
            editIncentivi.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("Incentivi"))


            ' Here the control names do not match the columns: editNotti reads NottiFatte and
            ' editReperibilita reads NumReperibilita. Renaming either side needs care.
            editPomeriggi.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("Pomeriggi"))
            editNotti.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("NottiFatte"))
            editReperibilita.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("NumReperibilita"))

            'INDENNITA PERSONALE AREA MEDICA CCNL AREA SANITA 1999/2001
            editTurnetti.Text = (dsD_Straordinario.D_Straordinario.Rows(i)("Turnetti"))


            'Evidenzio sulla base di zeri visualizzati su tutti i controlli
            EvidenziaCampi(gbIndennita_Art44)
            ' Highlighting runs only after every field is filled, because the existing comment
            ' ties it to the zeros shown in the controls. Calling it earlier would judge stale or
            ' empty text.
            EvidenziaCampi(gbIndennita_SalarioAccessorio)
            EvidenziaCampi(gbIndennita_Altre)

            ' The tab control is processed too, so controls outside the three group boxes also get
            ' the same zero-based highlighting.
            EvidenziaCampi(TabIndennita)

        Else

            ' With no rows, only the month label is set and the status window is closed early.
            ' Every other control keeps its design-time content.
            oFrmStato.Close()

        End If


    End Sub


End Class
