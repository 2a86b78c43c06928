' Prepares a data-entry form for one employee, with four absence rows, eight fiscal-visit rows,
' four permission rows, eight on-call days and a self-certified hours field. The Load handler sets
' the connection strings, shows the employee, then runs InizializzaControlli, CaricaDataSet and
' InizializzaCampi in that order, behind a status window. InizializzaControlli builds the
' LTCausale lookup tables and binds the eight combos, which must happen before InizializzaCampi
' sets their SelectedValue. Every value comes from shared variables set elsewhere: the employee
' ID, the reference year and month, the tab to open and the preloaded IDs, dates and hour strings.
' BlankCampi resets the same controls to the defaults, and one handler enables each absence row
' from its checkbox.
Imports System.Globalization.CultureInfo
Imports System.Drawing.Color

Partial Public Class FrmInserimentoDomande
    Inherits System.Windows.Forms.Form

#Region " Codice generato da Progettazione Windows Form "

    ''' <summary>
    ''' Runs once when the form loads. The status window stays visible until the Finally block
    ''' closes it, even if initialisation throws.
    ''' </summary>
    Private Sub FrmInserimentoDomande_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        oFrmStato = New FrmStato 'Istanze di FrmStato
        oFrmStato.Show("Attendere prego", "Inizializzazione in corso ...", "")

        ' Both connections must point at the server before InizializzaControlli and CaricaDataSet
        ' query through dcDBOverTime.
        dcDBOverTime.ConnectionString = sConnectionStringDBServer
        dcDBOverTimeLog.ConnectionString = sConnectionStringDBServerLog

        Try
            ' iIDDipendente is converted implicitly to text. A value of 0 is still shown, and
            ' InizializzaCampi then disables the buttons that need an employee.
            editIDDipendente.Text = iIDDipendente
            editDatiDipendente.Text = sDatiDipendente

            ' The order matters. The combos need a DataSource before InizializzaCampi can select a
            ' value in them, and the datasets are loaded in between.
            InizializzaControlli()
            CaricaDataSet()
            InizializzaCampi()

        Catch ex As Exception
            ' Any exception from the three steps ends up here. The message is shown and the form
            ' stays open, with whatever controls were set up before the failure.
            MessageBox.Show(ex.Message)
        Finally
            ' Runs on success and on failure, so the status window never outlives the Load
            ' handler.
            oFrmStato.Close()
            oFrmStato.Dispose()
        End Try

    End Sub

#End Region


    ''' <summary>
    ''' Reads the LTCausale reasons from the database and gives each of the eight combos its own
    ''' copy of the day-absence list or the permission list.
    ''' </summary>
    Private Sub InizializzaControlli()

        ' Pulisco la tabella 
        dtComuni.dtLTCausaleGiornata.Rows.Clear()
        dtComuni.dtLTCausalePermesso.Rows.Clear()

        'Carico i dati nelle 2 tabelle
        dtComuni.dtLTCausaleGiornata = dtComuni.SetLookUpTableDB(dcDBOverTime, "Select ID,Codice + ' - ' + Descrizione AS Descrizione, Codice1_Ente1, Codice1_Ente2, Codice2_Ente1, Codice2_Ente2, Codice3_Ente1, GiornoDovuto, InseriscoInGNL  From LTCausale Where Permesso = False Order By Codice,Descrizione")
        ' The two queries split LTCausale on its Permesso flag. Both return Descrizione as Codice,
        ' " - " and Descrizione joined, so a row with code X and description Y shows as "X - Y".
        ' The day table also carries GiornoDovuto, while the permission table carries
        ' OreDaRecuperare instead.
        dtComuni.dtLTCausalePermesso = dtComuni.SetLookUpTableDB(dcDBOverTime, "Select ID,Codice + ' - ' + Descrizione AS Descrizione, Codice1_Ente1, Codice1_Ente2, Codice2_Ente1, Codice2_Ente2, Codice3_Ente1, OreDaRecuperare, InseriscoInGNL From LTCausale Where Permesso = True Order By Codice,Descrizione")

        'Caricamento degli item nelle combobox
        Dim dt1, dt2, dt3, dt4, dt5, dt6, dt7, dt8 As DataTable
        ' Each combo gets a separate copy. Combos bound to the same DataTable share one
        ' CurrencyManager, so choosing in one would move all of them.
        CopyLookUpTable(dtComuni.dtLTCausaleGiornata, dt1, True, False)
        ' The key on ID makes the next Add fail with a constraint error if the query ever returns
        ' an ID equal to -2. Only ID and Descrizione are filled in the added row; any later
        ' columns keep their defaults.
        dt1.PrimaryKey = New System.Data.DataColumn() {dt1.Columns("ID")}
        'Aggiungo la riga in fondo per la scelta del COAUTO Automatico
        dt1.Rows.Add(New Object() {"-2", "COAUTO - CO automatico"})

        ' dt2, dt3 and dt4 repeat the dt1 steps, so every absence combo ends with its own COAUTO
        ' entry.
        CopyLookUpTable(dtComuni.dtLTCausaleGiornata, dt2, True, False)
        dt2.PrimaryKey = New System.Data.DataColumn() {dt2.Columns("ID")}
        'Aggiungo la riga in fondo per la scelta del COAUTO Automatico
        dt2.Rows.Add(New Object() {"-2", "COAUTO - CO automatico"})

        CopyLookUpTable(dtComuni.dtLTCausaleGiornata, dt3, True, False)
        dt3.PrimaryKey = New System.Data.DataColumn() {dt3.Columns("ID")}
        'Aggiungo la riga in fondo per la scelta del COAUTO Automatico
        dt3.Rows.Add(New Object() {"-2", "COAUTO - CO automatico"})

        CopyLookUpTable(dtComuni.dtLTCausaleGiornata, dt4, True, False)
        dt4.PrimaryKey = New System.Data.DataColumn() {dt4.Columns("ID")}
        'Aggiungo la riga in fondo per la scelta del COAUTO Automatico
        dt4.Rows.Add(New Object() {"-2", "COAUTO - CO automatico"})

        ' The permission copies get no primary key and no extra COAUTO row, so they list only what
        ' the query returned.
        CopyLookUpTable(dtComuni.dtLTCausalePermesso, dt5, True, False)
        CopyLookUpTable(dtComuni.dtLTCausalePermesso, dt6, True, False)
        CopyLookUpTable(dtComuni.dtLTCausalePermesso, dt7, True, False)
        CopyLookUpTable(dtComuni.dtLTCausalePermesso, dt8, True, False)

        'Assegna il Dataset come sorgente dati a tutte le combo
        cbAssenza1.DataSource = dt1
        ' The list shows the joined code and description text, while SelectedValue reads and
        ' writes the LTCausale ID.
        cbAssenza1.DisplayMember = "Descrizione"
        cbAssenza1.ValueMember = "ID"

        cbAssenza2.DataSource = dt2
        cbAssenza2.DisplayMember = "Descrizione"
        cbAssenza2.ValueMember = "ID"

        cbAssenza3.DataSource = dt3
        cbAssenza3.DisplayMember = "Descrizione"
        cbAssenza3.ValueMember = "ID"

        cbAssenza4.DataSource = dt4
        cbAssenza4.DisplayMember = "Descrizione"
        cbAssenza4.ValueMember = "ID"

        ' The permission combos are bound the same way, each to its own copy.
        cbPermesso1.DataSource = dt5
        cbPermesso1.DisplayMember = "Descrizione"
        cbPermesso1.ValueMember = "ID"

        cbPermesso2.DataSource = dt6
        cbPermesso2.DisplayMember = "Descrizione"
        cbPermesso2.ValueMember = "ID"

        cbPermesso3.DataSource = dt7
        cbPermesso3.DisplayMember = "Descrizione"
        cbPermesso3.ValueMember = "ID"

        cbPermesso4.DataSource = dt8
        cbPermesso4.DisplayMember = "Descrizione"
        cbPermesso4.ValueMember = "ID"

    End Sub

    ''' <summary>
    ''' Fills every group of controls from the preloaded shared values. Where a value is absent, it
    ''' falls back to unchecked, no selection and the first day of the reference month.
    ''' </summary>
    Private Sub InizializzaCampi()

        ' iTabSelezionato picks which tab is in front when the form opens.
        TabContenitore.SelectedIndex = iTabSelezionato

        ' Looks up the absence ID for the description "@" once, and keeps it in
        ' iIDAssenzaIndeterminata for later use.
        iIDAssenzaIndeterminata = DetDescToID_Assenza("@")

        '--------------Dipendence--------------
        btnRegistra.Enabled = (iIDDipendente <> 0)
        ' Like btnRegistra, these buttons are usable only when an employee ID other than 0 was
        ' passed in.
        btnCartellino.Enabled = (iIDDipendente <> 0)
        btnContatori.Enabled = (iIDDipendente <> 0)
        btnRichiesteVisiteFiscali.Enabled = (iIDDipendente <> 0)

        '--------------Assenze--------------

        If iIDAssenzaPreCaricata1 <> 0 Then
            ' A preloaded ID other than 0 checks the row and restores its reason and range.
            ' Changing Checked raises chkAssenza_CheckedChanged, which enables or disables the
            ' row's controls, but only when the value actually changes.
            chkAssenza1.Checked = True
            cbAssenza1.SelectedValue = iIDAssenzaPreCaricata1
            dtpDalGiorno1.Value = dDataRif1PreCaricata1
            dtpAlGiorno1.Value = dDataRif2PreCaricata1
        Else
            chkAssenza1.Checked = False
            cbAssenza1.SelectedValue = ModVarGlobaliApp.Assenza.Nessuna
            ' DateSerial builds day 1 of the reference month. For example, iMeseRif = 3 gives day
            ' 1 of March in year iAnnoRif, used for both ends of the range. A month outside 1 to
            ' 12 rolls over into the next or previous year.
            dtpDalGiorno1.Value = DateSerial(iAnnoRif, iMeseRif, 1)
            dtpAlGiorno1.Value = DateSerial(iAnnoRif, iMeseRif, 1)
        End If

        ' Absence rows 2 to 4 follow the same rule as row 1, each with its own preloaded ID and
        ' dates.
        If iIDAssenzaPreCaricata2 <> 0 Then
            chkAssenza2.Checked = True
            cbAssenza2.SelectedValue = iIDAssenzaPreCaricata2
            dtpDalGiorno2.Value = dDataRif1PreCaricata2
            dtpAlGiorno2.Value = dDataRif2PreCaricata2
        Else
            chkAssenza2.Checked = False
            cbAssenza2.SelectedValue = ModVarGlobaliApp.Assenza.Nessuna
            dtpDalGiorno2.Value = DateSerial(iAnnoRif, iMeseRif, 1)
            dtpAlGiorno2.Value = DateSerial(iAnnoRif, iMeseRif, 1)
        End If

        If iIDAssenzaPreCaricata3 <> 0 Then
            chkAssenza3.Checked = True
            cbAssenza3.SelectedValue = iIDAssenzaPreCaricata3
            dtpDalGiorno3.Value = dDataRif1PreCaricata3
            dtpAlGiorno3.Value = dDataRif2PreCaricata3
        Else
            chkAssenza3.Checked = False
            cbAssenza3.SelectedValue = ModVarGlobaliApp.Assenza.Nessuna
            dtpDalGiorno3.Value = DateSerial(iAnnoRif, iMeseRif, 1)
            dtpAlGiorno3.Value = DateSerial(iAnnoRif, iMeseRif, 1)
        End If

        If iIDAssenzaPreCaricata4 <> 0 Then
            chkAssenza4.Checked = True
            cbAssenza4.SelectedValue = iIDAssenzaPreCaricata4
            dtpDalGiorno4.Value = dDataRif1PreCaricata4
            dtpAlGiorno4.Value = dDataRif2PreCaricata4
        Else
            chkAssenza4.Checked = False
            cbAssenza4.SelectedValue = ModVarGlobaliApp.Assenza.Nessuna
            dtpDalGiorno4.Value = DateSerial(iAnnoRif, iMeseRif, 1)
            dtpAlGiorno4.Value = DateSerial(iAnnoRif, iMeseRif, 1)
        End If

        '--------------Visite Fiscali--------------
        If dDataFD1 <> CDate(Nothing) Then
            ' CDate(Nothing) is DateTime's default value, so any other date in dDataFD1 counts as
            ' preloaded. In both branches the direction combo is reset to its first entry.
            chkFD_1.Checked = True
            dtpGiornoFD_1.Value = dDataFD1
            cbVersoFD_1.SelectedIndex = 0
        Else
            chkFD_1.Checked = False
            dtpGiornoFD_1.Value = DateSerial(iAnnoRif, iMeseRif, 1)
            cbVersoFD_1.SelectedIndex = 0
        End If

        ' Visit rows 2 to 8 repeat the row 1 logic, each with its own dDataFD variable.
        If dDataFD2 <> CDate(Nothing) Then
            chkFD_2.Checked = True
            dtpGiornoFD_2.Value = dDataFD2
            cbVersoFD_2.SelectedIndex = 0
        Else
            chkFD_2.Checked = False
            dtpGiornoFD_2.Value = DateSerial(iAnnoRif, iMeseRif, 1)
            cbVersoFD_2.SelectedIndex = 0
        End If

        If dDataFD3 <> CDate(Nothing) Then
            chkFD_3.Checked = True
            dtpGiornoFD_3.Value = dDataFD3
            cbVersoFD_3.SelectedIndex = 0
        Else
            chkFD_3.Checked = False
            dtpGiornoFD_3.Value = DateSerial(iAnnoRif, iMeseRif, 1)
            cbVersoFD_3.SelectedIndex = 0
        End If

        If dDataFD4 <> CDate(Nothing) Then
            chkFD_4.Checked = True
            dtpGiornoFD_4.Value = dDataFD4
            cbVersoFD_4.SelectedIndex = 0
        Else
            chkFD_4.Checked = False
            dtpGiornoFD_4.Value = DateSerial(iAnnoRif, iMeseRif, 1)
            cbVersoFD_4.SelectedIndex = 0
        End If

        If dDataFD5 <> CDate(Nothing) Then
            chkFD_5.Checked = True
            dtpGiornoFD_5.Value = dDataFD5
            cbVersoFD_5.SelectedIndex = 0
        Else
            chkFD_5.Checked = False
            dtpGiornoFD_5.Value = DateSerial(iAnnoRif, iMeseRif, 1)
            cbVersoFD_5.SelectedIndex = 0
        End If

        If dDataFD6 <> CDate(Nothing) Then
            chkFD_6.Checked = True
            dtpGiornoFD_6.Value = dDataFD6
            cbVersoFD_6.SelectedIndex = 0
        Else
            chkFD_6.Checked = False
            dtpGiornoFD_6.Value = DateSerial(iAnnoRif, iMeseRif, 1)
            cbVersoFD_6.SelectedIndex = 0
        End If

        If dDataFD7 <> CDate(Nothing) Then
            chkFD_7.Checked = True
            dtpGiornoFD_7.Value = dDataFD7
            cbVersoFD_7.SelectedIndex = 0
        Else
            chkFD_7.Checked = False
            dtpGiornoFD_7.Value = DateSerial(iAnnoRif, iMeseRif, 1)
            cbVersoFD_7.SelectedIndex = 0
        End If

        If dDataFD8 <> CDate(Nothing) Then
            chkFD_8.Checked = True
            dtpGiornoFD_8.Value = dDataFD8
            cbVersoFD_8.SelectedIndex = 0
        Else
            chkFD_8.Checked = False
            dtpGiornoFD_8.Value = DateSerial(iAnnoRif, iMeseRif, 1)
            cbVersoFD_8.SelectedIndex = 0
        End If

        '--------------Permessi--------------
        If iIDPermessoPreCaricato1 <> 0 Then
            ' The hour strings are copied as plain text first. Once the reason is selected, each
            ' edit control is made to take the text as its value, as if it had been typed.
            chkPermesso1.Checked = True
            dtpGiornoP_1.Value = dDataPermesso1
            editDalleOreP_1.Text = sDalleOreP_1
            editAlleOreP_1.Text = sAlleOreP_1
            editTotaleOreP_1.Text = sTotaleOreP_1
            cbPermesso1.SelectedValue = iIDPermessoPreCaricato1
            'Forzo la validazione tramite tastiera
            editDalleOreP_1.UpdateValueWithCurrentText()
            editAlleOreP_1.UpdateValueWithCurrentText()
            editTotaleOreP_1.UpdateValueWithCurrentText()
        Else
            ' Without a preloaded permission, the three hour fields are not touched, so they keep
            ' whatever they already contained.
            chkPermesso1.Checked = False
            dtpGiornoP_1.Value = DateSerial(iAnnoRif, iMeseRif, 1)
            cbPermesso1.SelectedValue = 0
        End If

        ' Permission rows 2 to 4 follow row 1, each with its own ID, day and hour strings.
        If iIDPermessoPreCaricato2 <> 0 Then
            chkPermesso2.Checked = True
            dtpGiornoP_2.Value = dDataPermesso2
            editDalleOreP_2.Text = sDalleOreP_2
            editAlleOreP_2.Text = sAlleOreP_2
            editTotaleOreP_2.Text = sTotaleOreP_2
            cbPermesso2.SelectedValue = iIDPermessoPreCaricato2
            'Forzo la validazione tramite tastiera
            editDalleOreP_2.UpdateValueWithCurrentText()
            editAlleOreP_2.UpdateValueWithCurrentText()
            editTotaleOreP_2.UpdateValueWithCurrentText()
        Else
            chkPermesso2.Checked = False
            dtpGiornoP_2.Value = DateSerial(iAnnoRif, iMeseRif, 1)
            cbPermesso2.SelectedValue = 0
        End If

        If iIDPermessoPreCaricato3 <> 0 Then
            chkPermesso3.Checked = True
            dtpGiornoP_3.Value = dDataPermesso3
            editDalleOreP_3.Text = sDalleOreP_3
            editAlleOreP_3.Text = sAlleOreP_3
            editTotaleOreP_3.Text = sTotaleOreP_3
            cbPermesso3.SelectedValue = iIDPermessoPreCaricato3
            'Forzo la validazione tramite tastiera
            editDalleOreP_3.UpdateValueWithCurrentText()
            editAlleOreP_3.UpdateValueWithCurrentText()
            editTotaleOreP_3.UpdateValueWithCurrentText()
        Else
            chkPermesso3.Checked = False
            dtpGiornoP_3.Value = DateSerial(iAnnoRif, iMeseRif, 1)
            cbPermesso3.SelectedValue = 0
        End If

        If iIDPermessoPreCaricato4 <> 0 Then
            chkPermesso4.Checked = True
            dtpGiornoP_4.Value = dDataPermesso4
            editDalleOreP_4.Text = sDalleOreP_4
            editAlleOreP_4.Text = sAlleOreP_4
            editTotaleOreP_4.Text = sTotaleOreP_4
            cbPermesso4.SelectedValue = iIDPermessoPreCaricato4
            'Forzo la validazione tramite tastiera
            editDalleOreP_4.UpdateValueWithCurrentText()
            editAlleOreP_4.UpdateValueWithCurrentText()
            editTotaleOreP_4.UpdateValueWithCurrentText()
        Else
            chkPermesso4.Checked = False
            dtpGiornoP_4.Value = DateSerial(iAnnoRif, iMeseRif, 1)
            cbPermesso4.SelectedValue = 0
        End If

        '--------------Reperibilita--------------
        chkRep1.Checked = False
        ' On-call days have no preloaded values. All eight always start unchecked, on day 1 of the
        ' reference month.
        dtpGiorno1.Value = DateSerial(iAnnoRif, iMeseRif, 1)

        chkRep2.Checked = False
        dtpGiorno2.Value = DateSerial(iAnnoRif, iMeseRif, 1)

        chkRep3.Checked = False
        dtpGiorno3.Value = DateSerial(iAnnoRif, iMeseRif, 1)

        chkRep4.Checked = False
        dtpGiorno4.Value = DateSerial(iAnnoRif, iMeseRif, 1)

        chkRep5.Checked = False
        dtpGiorno5.Value = DateSerial(iAnnoRif, iMeseRif, 1)

        chkRep6.Checked = False
        dtpGiorno6.Value = DateSerial(iAnnoRif, iMeseRif, 1)

        chkRep7.Checked = False
        dtpGiorno7.Value = DateSerial(iAnnoRif, iMeseRif, 1)

        chkRep8.Checked = False
        dtpGiorno8.Value = DateSerial(iAnnoRif, iMeseRif, 1)

        '--------------Autocertificazione--------------
        If iTotOreAutocertificatePreCaricate > 0 Then
            ' Only a count above zero checks the box. Zero or a negative count both give an
            ' unchecked box with 0 hours. A value outside the NumericUpDown's Minimum or Maximum
            ' throws, and the Load handler reports the error.
            chkAutocertificazione1.Checked = True
            nudTotOreAutocertificate1.Value = iTotOreAutocertificatePreCaricate
        Else
            chkAutocertificazione1.Checked = False
            nudTotOreAutocertificate1.Value = 0
        End If

        ' The month picker always shows the reference month, whether or not hours were preloaded.
        dtpMeseAnno1.Value = DateSerial(iAnnoRif, iMeseRif, 1)

    End Sub

    ''' <summary>
    ''' Resets the same controls as InizializzaCampi, using the defaults from its no-preload
    ''' branches and ignoring every preloaded value. The buttons, iIDAssenzaIndeterminata and the
    ''' permission hour fields are left as they are.
    ''' </summary>
    Private Sub BlankCampi()

        TabContenitore.SelectedIndex = iTabSelezionato

        '--------------Assenze--------------

        chkAssenza1.Checked = False
        ' Each absence row is unchecked, left with no reason and given a range of day 1 of the
        ' reference month at both ends.
        cbAssenza1.SelectedValue = ModVarGlobaliApp.Assenza.Nessuna
        dtpDalGiorno1.Value = DateSerial(iAnnoRif, iMeseRif, 1)
        dtpAlGiorno1.Value = DateSerial(iAnnoRif, iMeseRif, 1)

        chkAssenza2.Checked = False
        cbAssenza2.SelectedValue = ModVarGlobaliApp.Assenza.Nessuna
        dtpDalGiorno2.Value = DateSerial(iAnnoRif, iMeseRif, 1)
        dtpAlGiorno2.Value = DateSerial(iAnnoRif, iMeseRif, 1)

        chkAssenza3.Checked = False
        cbAssenza3.SelectedValue = ModVarGlobaliApp.Assenza.Nessuna
        dtpDalGiorno3.Value = DateSerial(iAnnoRif, iMeseRif, 1)
        dtpAlGiorno3.Value = DateSerial(iAnnoRif, iMeseRif, 1)

        chkAssenza4.Checked = False
        cbAssenza4.SelectedValue = ModVarGlobaliApp.Assenza.Nessuna
        dtpDalGiorno4.Value = DateSerial(iAnnoRif, iMeseRif, 1)
        dtpAlGiorno4.Value = DateSerial(iAnnoRif, iMeseRif, 1)

        '--------------Visite Fiscali--------------

        chkFD_1.Checked = False
        ' The eight visit rows return to unchecked, day 1 of the month and the first direction
        ' entry.
        dtpGiornoFD_1.Value = DateSerial(iAnnoRif, iMeseRif, 1)
        cbVersoFD_1.SelectedIndex = 0

        chkFD_2.Checked = False
        dtpGiornoFD_2.Value = DateSerial(iAnnoRif, iMeseRif, 1)
        cbVersoFD_2.SelectedIndex = 0

        chkFD_3.Checked = False
        dtpGiornoFD_3.Value = DateSerial(iAnnoRif, iMeseRif, 1)
        cbVersoFD_3.SelectedIndex = 0

        chkFD_4.Checked = False
        dtpGiornoFD_4.Value = DateSerial(iAnnoRif, iMeseRif, 1)
        cbVersoFD_4.SelectedIndex = 0

        chkFD_5.Checked = False
        dtpGiornoFD_5.Value = DateSerial(iAnnoRif, iMeseRif, 1)
        cbVersoFD_5.SelectedIndex = 0

        chkFD_6.Checked = False
        dtpGiornoFD_6.Value = DateSerial(iAnnoRif, iMeseRif, 1)
        cbVersoFD_6.SelectedIndex = 0

        chkFD_7.Checked = False
        dtpGiornoFD_7.Value = DateSerial(iAnnoRif, iMeseRif, 1)
        cbVersoFD_7.SelectedIndex = 0

        chkFD_8.Checked = False
        dtpGiornoFD_8.Value = DateSerial(iAnnoRif, iMeseRif, 1)
        cbVersoFD_8.SelectedIndex = 0

        '--------------Permessi--------------

        chkPermesso1.Checked = False
        ' Permission rows clear only the checkbox, day and reason, and the hour text fields keep
        ' their contents.
        dtpGiornoP_1.Value = DateSerial(iAnnoRif, iMeseRif, 1)
        cbPermesso1.SelectedValue = 0

        chkPermesso2.Checked = False
        dtpGiornoP_2.Value = DateSerial(iAnnoRif, iMeseRif, 1)
        cbPermesso2.SelectedValue = 0

        chkPermesso3.Checked = False
        dtpGiornoP_3.Value = DateSerial(iAnnoRif, iMeseRif, 1)
        cbPermesso3.SelectedValue = 0

        chkPermesso4.Checked = False
        dtpGiornoP_4.Value = DateSerial(iAnnoRif, iMeseRif, 1)
        cbPermesso4.SelectedValue = 0

        '--------------Reperibilita--------------
        chkRep1.Checked = False
        ' The on-call days get exactly the same reset as in InizializzaCampi.
        dtpGiorno1.Value = DateSerial(iAnnoRif, iMeseRif, 1)

        chkRep2.Checked = False
        dtpGiorno2.Value = DateSerial(iAnnoRif, iMeseRif, 1)

        chkRep3.Checked = False
        dtpGiorno3.Value = DateSerial(iAnnoRif, iMeseRif, 1)

        chkRep4.Checked = False
        dtpGiorno4.Value = DateSerial(iAnnoRif, iMeseRif, 1)

        chkRep5.Checked = False
        dtpGiorno5.Value = DateSerial(iAnnoRif, iMeseRif, 1)

        chkRep6.Checked = False
        dtpGiorno6.Value = DateSerial(iAnnoRif, iMeseRif, 1)

        chkRep7.Checked = False
        dtpGiorno7.Value = DateSerial(iAnnoRif, iMeseRif, 1)

        chkRep8.Checked = False
        dtpGiorno8.Value = DateSerial(iAnnoRif, iMeseRif, 1)

        '--------------Autocertificazione--------------

        chkAutocertificazione1.Checked = False
        ' Self-certification returns to unchecked, the reference month and 0 hours.
        dtpMeseAnno1.Value = DateSerial(iAnnoRif, iMeseRif, 1)
        nudTotOreAutocertificate1.Value = 0

    End Sub

    ''' <summary>
    ''' Loads the work-schedule and time-filter datasets for the current employee. Each adapter's
    ''' IDDipendente parameter must be set before its LoadDataSet call.
    ''' </summary>
    Private Sub CaricaDataSet()
        Try
            'Carico i dati
            daD_SchemaLavoro.SelectCommand.Parameters("IDDipendente").Value = iIDDipendente
            ' LoadDataSet fills the typed dataset through the adapter whose employee filter was
            ' just set.
            LoadDataSet(daD_SchemaLavoro, dsD_SchemaLavoro)

            ' The second adapter gets the same employee ID, so both datasets describe the same
            ' person.
            daD_FiltraggioOrario.SelectCommand.Parameters("IDDipendente").Value = iIDDipendente
            LoadDataSet(daD_FiltraggioOrario, dsD_FiltraggioOrario)

        Catch ex As Exception
            ' Errors are shown and swallowed here rather than passed up. The Load handler
            ' therefore still runs InizializzaCampi after a failed load.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

#Region " Eventi Controllo "

    '	- chkAssenza_CheckedChanged
    Private Sub chkAssenza_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
      chkAssenza1.CheckedChanged, chkAssenza2.CheckedChanged, _
      chkAssenza3.CheckedChanged, chkAssenza4.CheckedChanged

        ' One handler serves all four absence checkboxes. Ticking a row enables its reason, range
        ' and fiscal-visit checkbox, and unticking disables them.
        Dim chk As CheckBox = CType(sender, CheckBox)
        ' The row is picked by the control's Name. A renamed checkbox would match no Case, and its
        ' row would silently stop toggling.
        Select Case chk.Name
            Case "chkAssenza1"
                cbAssenza1.Enabled = chk.Checked
                dtpDalGiorno1.Enabled = chk.Checked
                dtpAlGiorno1.Enabled = chk.Checked
                chkVisitaFiscale1.Enabled = chk.Checked
            Case "chkAssenza2"
                cbAssenza2.Enabled = chk.Checked
                dtpDalGiorno2.Enabled = chk.Checked
                dtpAlGiorno2.Enabled = chk.Checked
                chkVisitaFiscale2.Enabled = chk.Checked
            Case "chkAssenza3"
                cbAssenza3.Enabled = chk.Checked
                dtpDalGiorno3.Enabled = chk.Checked
                dtpAlGiorno3.Enabled = chk.Checked
                chkVisitaFiscale3.Enabled = chk.Checked
            Case "chkAssenza4"
                cbAssenza4.Enabled = chk.Checked
                dtpDalGiorno4.Enabled = chk.Checked
                dtpAlGiorno4.Enabled = chk.Checked
                chkVisitaFiscale4.Enabled = chk.Checked
        End Select

    End Sub

#End Region

End Class
