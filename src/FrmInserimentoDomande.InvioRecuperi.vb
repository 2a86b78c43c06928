' Writes recovery and forgotten-punch entries into an employee's daily time cards held in the
' form's datasets, then saves them through the data adapters. InviaRecuperoMP and InviaRecuperoGM
' first check that counters exist, reload the employee's cards and punches around the requested
' range and undo earlier entries. They then walk the range day by day, spending an available
' minute balance on each day through AggiornaCartellino. AggiornaCartellino either builds a new
' D_Cartellino row for the date or overwrites the existing one, resetting most totals and logging
' the insert or update. InviaFirmeDimenticate adds one manual punch only when a time card already
' exists for that date, and every sender clears and reloads the shared dsD_Cartellino and
' dsD_Timbratura before use.
Imports System.Data
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class FrmInserimentoDomande
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

#Region " Campi Privati "

#End Region

#Region " Campi Pubblici "

#End Region

#Region " Procedure e Funzioni Private "

    ''' <summary>
    ''' Finds the card for dDataCorrente in the already loaded D_Cartellino table and either appends
    ''' a new row or rewrites the first match; it saves nothing itself, so callers run UpdateDataSet
    ''' on daD_Cartellino afterwards.
    ''' </summary>
    Private Sub AggiornaCartellino(ByVal dvD_SchemaLavoro As DataView, ByVal dvD_FiltraggioOrario As DataView, ByVal dDataCorrente As Date, ByVal iIDAssenza As Integer, ByVal sPermesso_Dalle As String, ByVal sPermesso_Alle As String, ByVal iIDPermesso As Integer, ByVal sTotOrePermessoNDR As String, ByVal sTotOreEffettuate As String, ByVal sTotOreDovute As String, ByVal sTotOreRecuperoMP As String, ByVal sTotOreDaDareDSR As String)
        Dim dwR_Cartellino As DataRow
        Dim dvD_Timbrature_OreLavorate As DataView
        Dim dvLTCausaleGiornata As DataView

        'controllo se il cartellino di oggi è già presente 
        dvD_Timbrature_OreLavorate = FiltraDataTable(dsD_Cartellino.D_Cartellino, "Data = #" & Format(dDataCorrente, "MM/dd/yyyy") & "#", "Data")

        ' The filter uses only the date, as a month/day/year literal; it relies on the table
        ' holding one employee's rows, as the senders load it by IDDipendente.
        If dvD_Timbrature_OreLavorate.Count = 0 Then
            'cartellino di oggi del dipendente NON presente

            'predispongo il nuovo record x D_Cartellino
            dwR_Cartellino = dsD_Cartellino.D_Cartellino.NewRow
            dwR_Cartellino.Item("IDDipendente") = iIDDipendente
            ' Schema and turn come from the first row of the work-schema view, so that view must
            ' hold at least one row or this line throws.
            dwR_Cartellino.Item("IDSchemaLavoro") = dvD_SchemaLavoro.Item(0).Item("ID")
            dwR_Cartellino.Item("Data") = dDataCorrente
            ' The next turn is computed before the new row is added, so DetTurnoSuccessivo sees
            ' only the cards already in the table.
            dwR_Cartellino.Item("Turno") = DetTurnoSuccessivo(dvD_SchemaLavoro.Item(0).Item("IDConteggio"), dsD_Cartellino.D_Cartellino, dDataCorrente)
            dwR_Cartellino.Item("IDMansione1") = Mansione.Nessuna
            dwR_Cartellino.Item("TotOreServizio") = 0
            dwR_Cartellino.Item("Guardia_Dalle") = ""
            dwR_Cartellino.Item("Guardia_Alle") = ""
            dwR_Cartellino.Item("Rep_Dalle") = ""
            dwR_Cartellino.Item("Rep_Alle") = ""
            ' Absence and permit values come from the caller; the senders in this file pass empty
            ' permit times and 0 as permit ID.
            dwR_Cartellino.Item("IDAssenza1") = iIDAssenza
            dwR_Cartellino.Item("Permesso_Dalle") = sPermesso_Dalle
            dwR_Cartellino.Item("Permesso_Alle") = sPermesso_Alle
            dwR_Cartellino.Item("IDPermesso") = iIDPermesso
            dwR_Cartellino.Item("RecuperoMP_Dalle") = ""
            dwR_Cartellino.Item("RecuperoMP_Alle") = ""
            dwR_Cartellino.Item("TotOreServizio") = ""
            dwR_Cartellino.Item("TotOrePermessoNDR") = sTotOrePermessoNDR
            dwR_Cartellino.Item("TotOreRecuperoMP") = sTotOreRecuperoMP
            dwR_Cartellino.Item("TotOreRecuperoMP_CNG") = ""
            dwR_Cartellino.Item("TotOrePausaPranzo") = ""
            dwR_Cartellino.Item("TotOreEffettuate") = sTotOreEffettuate
            dwR_Cartellino.Item("TotOreRecuperoMAT") = ""
            dwR_Cartellino.Item("TotOreDaDarePDR") = ""
            ' An empty sTotOreDovute means due hours are derived from the absence reason: a due
            ' day gets schema hours unless the counting type is one of the three listed below, a
            ' non-due day gets none. If the reason ID is not in dtLTCausaleGiornata, neither
            ' column is written.
            If sTotOreDovute = "" Then
                dvLTCausaleGiornata = FiltraDataTable(dtComuni.dtLTCausaleGiornata, "ID = " & iIDAssenza, "")
                If dvLTCausaleGiornata.Count > 0 Then
                    If dvLTCausaleGiornata.Item(0).Item("GiornoDovuto") Then
                        'la nuova causale è un giorno dovuto
                        If dvD_SchemaLavoro.Item(0).Item("IDConteggio") = Conteggio.Turno1_RipVariabile OrElse dvD_SchemaLavoro.Item(0).Item("IDConteggio") = Conteggio.Turno2_RipVariabile OrElse dvD_SchemaLavoro.Item(0).Item("IDConteggio") = Conteggio.Turno3 Then
                            'orari variabili
                            dwR_Cartellino.Item("TotOreDovute") = ""
                        Else
                            dwR_Cartellino.Item("TotOreDovute") = DetOreDovute(dvD_SchemaLavoro, dwR_Cartellino.Item("Turno"), dDataCorrente, "")
                        End If
                        ' TotOreDaDareDSE copies the due hours, so it is empty for those three
                        ' counting types and for non-due days.
                        dwR_Cartellino.Item("TotOreDaDareDSE") = dwR_Cartellino.Item("TotOreDovute")
                    Else
                        'la nuova causale NON è un giorno dovuto
                        dwR_Cartellino.Item("TotOreDovute") = ""
                        dwR_Cartellino.Item("TotOreDaDareDSE") = ""
                    End If
                End If
            Else  'quando arriva dal c.o. da inserire nella tabella Agenda arriva la stringa vuota
                ' With a supplied value only TotOreDovute is written; TotOreDaDareDSE is not set
                ' on the new row.
                dwR_Cartellino.Item("TotOreDovute") = sTotOreDovute
            End If
            ' TotOreDaDareDSR is always overwritten with the passed value, which is empty from
            ' every GM call and from MP days that are not working days.
            dwR_Cartellino.Item("TotOreDaDareDSR") = sTotOreDaDareDSR
            dwR_Cartellino.Item("StrFer_I") = ""
            dwR_Cartellino.Item("StrFoN_I") = ""
            dwR_Cartellino.Item("StrFeN_I") = ""
            dwR_Cartellino.Item("StrFer_G") = ""
            dwR_Cartellino.Item("StrFoN_G") = ""
            dwR_Cartellino.Item("StrFeN_G") = ""
            dwR_Cartellino.Item("StrFer_R") = ""
            dwR_Cartellino.Item("StrFoN_R") = ""
            dwR_Cartellino.Item("StrFeN_R") = ""
            ' The four Ind_ fields are reset to zero-filled strings of ten, nine, six and four
            ' characters.
            dwR_Cartellino.Item("Ind_Art44") = "0000000000"
            dwR_Cartellino.Item("Ind_SalAcc") = "000000000"
            dwR_Cartellino.Item("Ind_Altre") = "000000"
            dwR_Cartellino.Item("Ind_Altre1") = "0000"

            dwR_Cartellino.Item("Note") = ""
            dwR_Cartellino.Item("Automatico") = False

            ' Rows.Add appends, so the last row of the table is the one just built, and the log
            ' call reads its ID from there.
            dsD_Cartellino.D_Cartellino.Rows.Add(dwR_Cartellino)
            ' Inserts carrying the indeterminate absence ID are not logged, while the update
            ' branch below always logs.
            If Not iIDAssenza = iIDAssenzaIndeterminata Then
                LogInsert(dcDBOverTimeLog, "I", "D_Cartellino", dsD_Cartellino.D_Cartellino.Rows(dsD_Cartellino.D_Cartellino.Rows.Count - 1).Item("ID"), dwR_Cartellino, Nothing, "")
            End If
        Else
            'cartellino di oggi x il dipendente era già presente
            dvD_Timbrature_OreLavorate.Item(0).Item("IDMansione1") = Mansione.Nessuna
            ' For an existing card the same columns as for a new card are overwritten in place
            ' through the view; IDDipendente, IDSchemaLavoro, Data and Turno keep their stored
            ' values.
            dvD_Timbrature_OreLavorate.Item(0).Item("TotOreServizio") = 0
            dvD_Timbrature_OreLavorate.Item(0).Item("Guardia_Dalle") = ""
            dvD_Timbrature_OreLavorate.Item(0).Item("Guardia_Alle") = ""
            dvD_Timbrature_OreLavorate.Item(0).Item("Rep_Dalle") = ""
            dvD_Timbrature_OreLavorate.Item(0).Item("Rep_Alle") = ""
            dvD_Timbrature_OreLavorate.Item(0).Item("IDAssenza1") = iIDAssenza
            dvD_Timbrature_OreLavorate.Item(0).Item("Permesso_Dalle") = sPermesso_Dalle
            dvD_Timbrature_OreLavorate.Item(0).Item("Permesso_Alle") = sPermesso_Alle
            dvD_Timbrature_OreLavorate.Item(0).Item("IDPermesso") = iIDPermesso
            dvD_Timbrature_OreLavorate.Item(0).Item("RecuperoMP_Dalle") = ""
            dvD_Timbrature_OreLavorate.Item(0).Item("RecuperoMP_Alle") = ""
            dvD_Timbrature_OreLavorate.Item(0).Item("TotOreServizio") = ""
            dvD_Timbrature_OreLavorate.Item(0).Item("TotOrePermessoNDR") = sTotOrePermessoNDR
            dvD_Timbrature_OreLavorate.Item(0).Item("TotOreRecuperoMP") = sTotOreRecuperoMP
            dvD_Timbrature_OreLavorate.Item(0).Item("TotOreRecuperoMP_CNG") = ""
            dvD_Timbrature_OreLavorate.Item(0).Item("TotOrePausaPranzo") = ""
            dvD_Timbrature_OreLavorate.Item(0).Item("TotOreEffettuate") = sTotOreEffettuate
            dvD_Timbrature_OreLavorate.Item(0).Item("TotOreRecuperoMAT") = ""
            dvD_Timbrature_OreLavorate.Item(0).Item("TotOreDaDarePDR") = ""

            ' Same derivation of due hours as for a new card, but using the turn already stored on
            ' the existing card.
            If sTotOreDovute = "" Then
                dvLTCausaleGiornata = FiltraDataTable(dtComuni.dtLTCausaleGiornata, "ID = " & iIDAssenza, "")

                If dvLTCausaleGiornata.Count > 0 Then
                    If dvLTCausaleGiornata.Item(0).Item("GiornoDovuto") Then
                        'la nuova causale è un giorno dovuto
                        If dvD_SchemaLavoro.Item(0).Item("IDConteggio") = Conteggio.Turno1_RipVariabile OrElse dvD_SchemaLavoro.Item(0).Item("IDConteggio") = Conteggio.Turno2_RipVariabile OrElse dvD_SchemaLavoro.Item(0).Item("IDConteggio") = Conteggio.Turno3 Then
                            'orari variabili
                            dvD_Timbrature_OreLavorate.Item(0).Item("TotOreDovute") = ""
                        Else
                            dvD_Timbrature_OreLavorate.Item(0).Item("TotOreDovute") = DetOreDovute(dvD_SchemaLavoro, dvD_Timbrature_OreLavorate.Item(0).Item("Turno"), dDataCorrente, "")
                        End If
                        dvD_Timbrature_OreLavorate.Item(0).Item("TotOreDaDareDSE") = dvD_Timbrature_OreLavorate.Item(0).Item("TotOreDovute")
                    Else
                        'la nuova causale NON è un giorno dovuto
                        dvD_Timbrature_OreLavorate.Item(0).Item("TotOreDovute") = ""
                        dvD_Timbrature_OreLavorate.Item(0).Item("TotOreDaDareDSE") = ""
                    End If
                End If
            Else  'quando arriva dal c.o. da inserire nella tabella Agenda arriva la stringa vuota
                ' Here a supplied value leaves the card's previous TotOreDaDareDSE unchanged.
                dvD_Timbrature_OreLavorate.Item(0).Item("TotOreDovute") = sTotOreDovute
            End If
            dvD_Timbrature_OreLavorate.Item(0).Item("TotOreDaDareDSR") = sTotOreDaDareDSR
            dvD_Timbrature_OreLavorate.Item(0).Item("StrFer_I") = ""
            dvD_Timbrature_OreLavorate.Item(0).Item("StrFoN_I") = ""
            dvD_Timbrature_OreLavorate.Item(0).Item("StrFeN_I") = ""
            dvD_Timbrature_OreLavorate.Item(0).Item("StrFer_G") = ""
            dvD_Timbrature_OreLavorate.Item(0).Item("StrFoN_G") = ""
            dvD_Timbrature_OreLavorate.Item(0).Item("StrFeN_G") = ""
            dvD_Timbrature_OreLavorate.Item(0).Item("StrFer_R") = ""
            dvD_Timbrature_OreLavorate.Item(0).Item("StrFoN_R") = ""
            dvD_Timbrature_OreLavorate.Item(0).Item("StrFeN_R") = ""
            dvD_Timbrature_OreLavorate.Item(0).Item("Ind_Art44") = "0000000000"
            dvD_Timbrature_OreLavorate.Item(0).Item("Ind_SalAcc") = "000000000"
            dvD_Timbrature_OreLavorate.Item(0).Item("Ind_Altre") = "000000"
            dvD_Timbrature_OreLavorate.Item(0).Item("Ind_Altre1") = "0000"

            dvD_Timbrature_OreLavorate.Item(0).Item("Note") = ""
            dvD_Timbrature_OreLavorate.Item(0).Item("Automatico") = False

            ' The update log is written after every column is set, passing the edited row view as
            ' the changed record.
            LogInsert(dcDBOverTimeLog, "U", "D_Cartellino", dvD_Timbrature_OreLavorate.Item(0).Item("ID"), Nothing, dvD_Timbrature_OreLavorate.Item(0), "")

        End If

    End Sub

    ''' <summary>
    ''' Adds one manual punch (Inserimento "M") for dData with the given time, filtered time and
    ''' direction, but only if a card already exists for that day; returns True when the punch was
    ''' added and saved, False with a warning otherwise.
    ''' </summary>
    Private Function InviaFirmeDimenticate(ByVal dData As Date, ByVal sOrario As String, ByVal sOrarioFiltrato As String, ByVal sVerso As String) As Boolean
        Dim bRes As Boolean
        Dim dwR_Timbratura As DataRow
        Dim dvD_Timbrature_OreLavorate As DataView

        ' Both datasets are cleared first so the existence check and the save see only freshly
        ' loaded rows for this employee.
        dsD_Cartellino.Clear()
        dsD_Timbratura.Clear()

        'carico i dati relativi alla data dell'assenza
        daD_Cartellino.SelectCommand.Parameters("IDDipendente").Value = iIDDipendente
        ' The load window starts seven days before the first of dData's month and ends on that
        ' month's last day, covering the whole month plus the preceding week.
        daD_Cartellino.SelectCommand.Parameters("Data").Value = DateAdd(DateInterval.Day, -7, PrimoGiornoMese(dData))
        daD_Cartellino.SelectCommand.Parameters("Data1").Value = UltimoGiornoMese(dData)
        LoadDataSet(daD_Cartellino, dsD_Cartellino)

        'carico le timbrature dell'intervallo
        daD_Timbratura.SelectCommand.Parameters("IDDipendente").Value = iIDDipendente
        daD_Timbratura.SelectCommand.Parameters("Data").Value = DateAdd(DateInterval.Day, -7, PrimoGiornoMese(dData))
        daD_Timbratura.SelectCommand.Parameters("Data1").Value = UltimoGiornoMese(dData)
        LoadDataSet(daD_Timbratura, dsD_Timbratura)

        'controllo se il cartellino di oggi è già presente 
        dvD_Timbrature_OreLavorate = FiltraDataTable(dsD_Cartellino.D_Cartellino, "Data = #" & Format(dData, "MM/dd/yyyy") & "#", "Data")

        ' Only the card's existence is checked; D_Cartellino is neither changed nor saved here.
        If dvD_Timbrature_OreLavorate.Count > 0 Then
            oFrmStato.Show("Attendere prego", "Inserimento firma dimenticata del " & dData & " in corso ...", "")
            'predispongo il nuovo record x D_Timbratura
            dwR_Timbratura = dsD_Timbratura.D_Timbratura.NewRow
            ' The employee ID comes from the text box through CInt, which throws on non-numeric
            ' text, while the loads above use iIDDipendente.
            dwR_Timbratura.Item("IDDipendente") = CInt(editIDDipendente.Text)
            dwR_Timbratura.Item("DataInserimento") = Today
            ' The original date and direction are stored beside the editable Data and Verso with
            ' equal values.
            dwR_Timbratura.Item("DataOriginale") = dData
            dwR_Timbratura.Item("VersoOriginale") = sVerso
            dwR_Timbratura.Item("Data") = dData
            dwR_Timbratura.Item("Orario") = sOrario
            dwR_Timbratura.Item("OrarioFiltrato") = sOrarioFiltrato
            dwR_Timbratura.Item("Verso") = sVerso
            dwR_Timbratura.Item("IDCausale") = 0
            dwR_Timbratura.Item("IDTerminale") = ""
            dwR_Timbratura.Item("Inserimento") = "M"
            dwR_Timbratura.Item("TimbraturaDiOggi") = 0
            dsD_Timbratura.D_Timbratura.Rows.Add(dwR_Timbratura)

            ' Only D_Timbratura is saved, right after the single row is added.
            UpdateDataSet(daD_Timbratura, dsD_Timbratura, BindingContext.Item("D_Timbratura"))
            bRes = True
        Else
            'cartellino non esistente nel range di date dell'assenza inserita. Mando un msg di errore e non inserisco le ore dovute
            MessageBox.Show("La firma dimenticata del " & CType(dData, String) & " non è stata inserita, perchè il cartellino è inesistente.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            bRes = False
        End If
        Return bRes
    End Function


    ''' <summary>
    ''' Spends the employee's authorized recovery minutes over the days from dDataDal to dDataAl
    ''' inclusive, writing each day's card; returns False only when no counters exist. dtR_Contatori
    ''' is ByRef, so the caller receives the counters re-read after the recalculation.
    ''' </summary>
    Private Function InviaRecuperoMP(ByVal cbAssenza As ComboBox, ByVal dDataDal As Date, ByVal dDataAl As Date, ByRef dtR_Contatori As DataTable) As Boolean
        Dim bRes As Boolean
        Dim dvD_SchemaLavoro, dvD_FiltraggioOrario As DataView
        Dim iIDAssenza As Integer
        Dim iOreRecuperoAutorizzate_min, iMinutiDovuti, iMinutiAutorizzati, iMinutiDovutiGP As Integer
        Dim sMinutiDovuti, sMinutiDovutiPrimoGiorno, sOreDovutePrimoGiorno, sOreRecuperoAutorizzate As String
        Dim iAutorizzato() As Integer

        'per non dare recuperi a debito
        dtR_Contatori = DetValoreContatore(dcDBOverTime, iIDDipendente, dDataDal)

        ' Without counter rows nothing is loaded, undone or saved.
        If dtR_Contatori.Rows.Count > 0 Then
            bRes = True
        Else
            bRes = False
            MessageBox.Show("Contatori inesistenti per l'assenza del giorno " & CType(dDataDal, String) & ".", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
        If bRes Then
            oFrmStato.Show("Attendere prego", "Inserimento REMP in corso ...", "dal " & CType(dDataDal, String) & " al " & CType(dDataAl, String))

            'pulisco i dataset
            dsD_Cartellino.Clear()
            dsD_Timbratura.Clear()

            'carico i dati relativi alla data dell'assenza
            daD_Cartellino.SelectCommand.Parameters("IDDipendente").Value = iIDDipendente
            daD_Cartellino.SelectCommand.Parameters("Data").Value = DateAdd(DateInterval.Day, -7, PrimoGiornoMese(dDataDal))
            ' Loaded from 7 days before the first of the start date's month to the last day of the
            ' end date's month, so every day of the range is found in D_Cartellino.
            daD_Cartellino.SelectCommand.Parameters("Data1").Value = UltimoGiornoMese(dDataAl)
            LoadDataSet(daD_Cartellino, dsD_Cartellino)

            'carico le timbrature dell'intervallo
            daD_Timbratura.SelectCommand.Parameters("IDDipendente").Value = iIDDipendente
            daD_Timbratura.SelectCommand.Parameters("Data").Value = DateAdd(DateInterval.Day, -7, PrimoGiornoMese(dDataDal))
            ' Punches are loaded only up to the end of dDataDal's month, while cards reach the end
            ' of dDataAl's month.
            daD_Timbratura.SelectCommand.Parameters("Data1").Value = UltimoGiornoMese(dDataDal)
            LoadDataSet(daD_Timbratura, dsD_Timbratura)

            CaricaDataViewSchemaLavoro(dsD_SchemaLavoro, dsD_FiltraggioOrario, dDataDal, dvD_SchemaLavoro, dvD_FiltraggioOrario)
            ' Earlier entries in the range are undone and the monthly and annual figures
            ' recalculated before the balance below is read, so that balance is computed after
            ' these changes.
            AnnullaInserimentoPrecedente(dDataDal, dDataAl)
            RicalcolaCompetenzeMensili(PrimoGiornoMese(dDataDal), UltimoGiornoMese(dDataDal), False)
            RicalcolaContatoriAnnuali(dtR_Contatori, False)

            'If moved from this point then the program entered into a nex loop.
            dtR_Contatori = DetValoreContatore(dcDBOverTime, iIDDipendente, dDataDal)
            ' The second element of the array from DetRecuperoAutorizzato is taken as the
            ' available minutes; the whole array is later passed to DetAssenzaSuccessiva for
            ' non-working days.
            iAutorizzato = DetRecuperoAutorizzato(dtR_Contatori, dvD_SchemaLavoro, -1, 0, 0, 1, dDataDal)
            iMinutiAutorizzati = iAutorizzato(1)

            ' A zero balance only warns here; the loop then does not run, but the save after it
            ' still executes.
            If iMinutiAutorizzati = 0 Then
                MessageBox.Show("Non ci sono ore di recupero disponibili.", "Attenzione ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

            ' dDataDal is a ByVal copy advanced one day per pass, so the caller's date is
            ' unchanged; the loop stops after dDataAl or once the balance is spent.
            While (DateDiff(DateInterval.Day, dDataDal, dDataAl) >= 0) And iMinutiAutorizzati > 0

                CaricaDataViewSchemaLavoro(dsD_SchemaLavoro, dsD_FiltraggioOrario, dDataDal, dvD_SchemaLavoro, dvD_FiltraggioOrario)

                ' Turno3 schemas count a fixed 360 minutes (six hours) per day; other schemas ask
                ' DetOreDovute for turn 1 and convert its hours to minutes.
                If dvD_SchemaLavoro(0).Item("IDConteggio") = Conteggio.Turno3 Then
                    iMinutiDovutiGP = 360
                Else
                    iMinutiDovutiGP = ConvertiOreToMinuti(DetOreDovute(dvD_SchemaLavoro, 1, dDataDal, "06:00"))
                End If

                ' Worked example: with 360 minutes due and 240 available, 240 are recovered and
                ' 120 remain due; with 500 available, 360 are recovered and 0 remain due.
                iOreRecuperoAutorizzate_min = IIf(iMinutiDovutiGP <= iMinutiAutorizzati, iMinutiDovutiGP, iMinutiAutorizzati)

                iMinutiDovuti = IIf(iMinutiDovutiGP <= iMinutiAutorizzati, 0, iMinutiDovutiGP - iMinutiAutorizzati)

                ' sMinutiDovutiPrimoGiorno holds the available balance as text, which the partial
                ' warning shows both as availability and as the granted amount.
                sMinutiDovutiPrimoGiorno = ConvertiMinutiToOre(iMinutiAutorizzati, True)
                sOreDovutePrimoGiorno = ConvertiMinutiToOre(iMinutiDovutiGP, True)
                sOreRecuperoAutorizzate = ConvertiMinutiToOre(iOreRecuperoAutorizzate_min, True)
                sMinutiDovuti = ConvertiMinutiToOre(iMinutiDovuti, True)
                'diagnostica
                If iMinutiAutorizzati < iMinutiDovutiGP Then
                    If iOreRecuperoAutorizzate_min > 0 Then
                        MessageBox.Show("La disponibilità (" & sMinutiDovutiPrimoGiorno & ") non è sufficiente ad esaudire la richiesta (" & sOreDovutePrimoGiorno & ")." & Chr(13) & "Saranno autorizzati solo " & sMinutiDovutiPrimoGiorno & " ore di REMP.", "Attenzione - " & dDataDal, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Else
                        MessageBox.Show("Non ci sono ore di recupero disponibili.", "Attenzione - " & dDataDal, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If
                End If

                'diagnostica
                If iMinutiAutorizzati > 0 Then


                    ' On a working day the card gets the selected reason, the full day as
                    ' TotOreDovute, the covered part as TotOreRecuperoMP and the shortfall as
                    ' TotOreDaDareDSR; otherwise DetAssenzaSuccessiva picks the reason and
                    ' AggiornaCartellino derives the totals itself.
                    If IsDate(IsGiornoLavorativo(dvD_SchemaLavoro, dDataDal)) AndAlso iMinutiAutorizzati > 0 Then
                        AggiornaCartellino(dvD_SchemaLavoro, dvD_FiltraggioOrario, dDataDal, cbAssenza.SelectedValue, "", "", 0, "", "", sOreDovutePrimoGiorno, sOreRecuperoAutorizzate, sMinutiDovuti)
                    Else
                        iIDAssenza = DetAssenzaSuccessiva(dtR_Contatori, dsD_Cartellino.D_Cartellino, dvD_SchemaLavoro, 1, dDataDal, "00:00", iAutorizzato)
                        AggiornaCartellino(dvD_SchemaLavoro, dvD_FiltraggioOrario, dDataDal, iIDAssenza, "", "", 0, "", "", "", "", "")
                    End If

                    ' The whole day's minutes are subtracted on both branches; continuing the
                    ' example, 500 becomes 140, the next day is covered for 140 only, the balance
                    ' turns negative and the loop ends.
                    iMinutiAutorizzati -= iMinutiDovutiGP
                Else
                    MessageBox.Show("Non ci sono ore di recupero disponibili.", "Attenzione - " & dDataDal, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit While
                End If

                dDataDal = DateAdd(DateInterval.Day, 1, dDataDal)

            End While

            ' All days written in the loop are saved together in one call on the cards adapter.
            UpdateDataSet(daD_Cartellino, dsD_Cartellino, BindingContext.Item("D_Cartellino"))

        End If
        Return bRes
    End Function


    ''' <summary>
    ''' Works like InviaRecuperoMP but draws on the guard-hour balance of the start date's month and
    ''' writes a day only when the remaining balance covers it in full; a zero balance returns False
    ''' before anything is saved.
    ''' </summary>
    Private Function InviaRecuperoGM(ByVal cbAssenza As ComboBox, ByVal dDataDal As Date, ByVal dDataAl As Date, ByRef dtR_Contatori As DataTable) As Boolean
        Dim bRes As Boolean
        Dim dvD_SchemaLavoro, dvD_FiltraggioOrario As DataView
        Dim iIDAssenza As Integer
        Dim iMinutiDovutiGG, iGuardiaGMDelGiorno As Integer
        ' The array passed to DetAssenzaSuccessiva is never filled from counters here, so it keeps
        ' its four initial values.
        Dim iAutorizzato() As Integer = {0, 0, 0, 0}
        Dim dtContatoreOreStraordinarie As DataTable

        dtR_Contatori = DetValoreContatore(dcDBOverTime, iIDDipendente, dDataDal)

        If dtR_Contatori.Rows.Count > 0 Then
            bRes = True
        Else
            bRes = False
            MessageBox.Show("Contatori inesistenti per l'assenza del giorno " & CType(dDataDal, String) & ".", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
        If bRes Then
            oFrmStato.Show("Attendere prego", "Inserimento REGM in corso ...", "dal " & CType(dDataDal, String) & " al " & CType(dDataAl, String))

            'pulisco i dataset
            dsD_Cartellino.Clear()
            dsD_Timbratura.Clear()

            'carico i dati relativi alla data dell'assenza
            daD_Cartellino.SelectCommand.Parameters("IDDipendente").Value = iIDDipendente
            daD_Cartellino.SelectCommand.Parameters("Data").Value = DateAdd(DateInterval.Day, -7, PrimoGiornoMese(dDataDal))
            daD_Cartellino.SelectCommand.Parameters("Data1").Value = UltimoGiornoMese(dDataAl)
            LoadDataSet(daD_Cartellino, dsD_Cartellino)

            'carico le timbrature dell'intervallo
            daD_Timbratura.SelectCommand.Parameters("IDDipendente").Value = iIDDipendente
            daD_Timbratura.SelectCommand.Parameters("Data").Value = DateAdd(DateInterval.Day, -7, PrimoGiornoMese(dDataDal))
            daD_Timbratura.SelectCommand.Parameters("Data1").Value = UltimoGiornoMese(dDataDal)
            LoadDataSet(daD_Timbratura, dsD_Timbratura)

            CaricaDataViewSchemaLavoro(dsD_SchemaLavoro, dsD_FiltraggioOrario, dDataDal, dvD_SchemaLavoro, dvD_FiltraggioOrario)
            AnnullaInserimentoPrecedente(dDataDal, dDataAl)
            RicalcolaCompetenzeMensili(PrimoGiornoMese(dDataDal), UltimoGiornoMese(dDataDal), False)

            ' Overtime counters are read for dDataDal's year and month only, so a range crossing a
            ' month boundary still draws on that single month's balance.
            dtContatoreOreStraordinarie = DetValoreStraordinario(dcDBOverTime, iIDDipendente, dDataDal.Year, dDataDal.Month)

            ' The guard balance is the sum of the three _G counters for the start date's month.
            ' A month with no counter row gives a zero balance.
            If dtContatoreOreStraordinarie.Rows.Count > 0 Then
                iGuardiaGMDelGiorno = dtContatoreOreStraordinarie.Rows(0).Item("StrFer_G") + dtContatoreOreStraordinarie.Rows(0).Item("StrFoN_G") + dtContatoreOreStraordinarie.Rows(0).Item("StrFeN_G")
            End If

            ' Returning here skips the final UpdateDataSet, so this method saves nothing in that
            ' case.
            If iGuardiaGMDelGiorno = 0 Then
                MessageBox.Show("Non ci sono ore di guardia disponibili.", "Attenzione ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                bRes = False
                Return bRes
            End If

            While (DateDiff(DateInterval.Day, dDataDal, dDataAl) >= 0) And iGuardiaGMDelGiorno > 0

                CaricaDataViewSchemaLavoro(dsD_SchemaLavoro, dsD_FiltraggioOrario, dDataDal, dvD_SchemaLavoro, dvD_FiltraggioOrario)

                If dvD_SchemaLavoro(0).Item("IDConteggio") = Conteggio.Turno3 Then
                    iMinutiDovutiGG = 360
                Else
                    iMinutiDovutiGG = ConvertiOreToMinuti(DetOreDovute(dvD_SchemaLavoro, 1, dDataDal, "06:00"))
                End If

                ' Unlike the MP path, partial days are not written: 800 minutes cover two
                ' 360-minute days, leaving 80, and the third day shows the warning and ends the
                ' loop.
                If iGuardiaGMDelGiorno >= iMinutiDovutiGG Then
                    If IsDate(IsGiornoLavorativo(dvD_SchemaLavoro, dDataDal)) AndAlso iGuardiaGMDelGiorno > 0 Then
                        ' Empty totals are passed on both branches, so AggiornaCartellino derives
                        ' the due hours from the absence reason.
                        AggiornaCartellino(dvD_SchemaLavoro, dvD_FiltraggioOrario, dDataDal, cbAssenza.SelectedValue, "", "", 0, "", "", "", "", "")
                    Else
                        iIDAssenza = DetAssenzaSuccessiva(dtR_Contatori, dsD_Cartellino.D_Cartellino, dvD_SchemaLavoro, 1, dDataDal, "00:00", iAutorizzato)
                        AggiornaCartellino(dvD_SchemaLavoro, dvD_FiltraggioOrario, dDataDal, iIDAssenza, "", "", 0, "", "", "", "", "")
                    End If

                    ' Days that are not working days also consume their minutes from the guard
                    ' balance.
                    iGuardiaGMDelGiorno -= iMinutiDovutiGG
                Else
                    MessageBox.Show("Non ci sono ore di guardia disponibili.", "Attenzione - " & dDataDal, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit While
                End If

                dDataDal = DateAdd(DateInterval.Day, 1, dDataDal)

            End While

            ' Days written before an early exit from the loop are still saved here.
            UpdateDataSet(daD_Cartellino, dsD_Cartellino, BindingContext.Item("D_Cartellino"))

        End If
        Return bRes
    End Function

#End Region

End Class
