' Sets up a work-schedule editing form for a single employee and fills its lookup controls. The
' Load handler shows a wait window and sets the two connection strings. Inside one Try it displays
' the employee passed in by the caller, opens the main connection, calls InizializzaControlli,
' then calls CaricaDataSet. Finally it positions on the last loaded record, or starts a new one if
' none were loaded. InizializzaControlli must run before the data is loaded so that the combo
' boxes already have their lookup sources when records are bound.
Imports System.Data.OleDb

Partial Public Class FrmDipSchemaLavoro
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any exception stops the rest of the Try and is only shown in a message box, so the form can
    ''' stay open partly initialised. The Finally block runs in every case, so the connection and
    ''' the wait window are always released.
    ''' </summary>
    Private Sub FrmDipSchemaLavoro_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Declared here because the Catch clause below reuses this existing variable instead of
        ' declaring a new one.
        Dim ExError As Exception


        ' The status window is created and shown before any slow work. It is closed and disposed
        ' in the Finally block, on success and on failure alike.
        oFrmStato = New FrmStato
        oFrmStato.Show("Attendere prego", _
                       "Inizializzazione in corso ...", _
                       "")

        ' The form's current mode is copied into the variable that the work-hours tab reads.
        sModalitaTabOrarioLavoro = sModalitaForm

        'Deve essere inizializzata a run-time
        dcDBOverTime.ConnectionString = sConnectionStringDBServer
        ' Both connection strings are assigned before the Try block, so they are in place before
        ' dcDBOverTime.Open is called. Only dcDBOverTime is opened and closed in this handler.
        dcDBOverTimeLog.ConnectionString = sConnectionStringDBServerLog

        ' Fixes the navigation label's position and size in code, so any layout set in the
        ' designer is replaced at load.
        lblNavLocation.Location = New System.Drawing.Point(181, 4)
        lblNavLocation.Size = New System.Drawing.Size(96, 18)


        Try
            'Mostra ID Dipendente che arriva dalla chiamante
            editIDDipendente.Text = iIDDipendente

            'Mostra Dati Dipendente che arrivano dalla chiamante
            editDatiDipendente.Text = sDatiDipendente

            ' The connection stays open only while the controls are set up and the dataset is
            ' loaded. The Finally block closes it afterwards.
            Call dcDBOverTime.Open()

            'Inizializza Tutti i ComboBox
            Call InizializzaControlli()

            'Carica il dataset con tutti i dati relativi al Dipendente selezionato
            Call CaricaDataSet()

            'Per far scattare correttamente l'evento Move devo saltare almeno di 1 posto
            If Me.dsD_SchemaLavoro.D_SchemaLavoro.Rows.Count > 0 Then
                ' With at least one loaded row, the form moves to the last record. When the table
                ' is empty, Nuovo is called instead, so the form never opens with nothing
                ' selected.
                Call Ultimo()
            Else
                Call Nuovo()
            End If

        Catch ExError
            ' Only the exception message is shown; the exception is not rethrown to the caller.
            MessageBox.Show(ExError.Message)
        Finally
            ' Calling Close on an OleDbConnection that is already closed is allowed. This line is
            ' therefore also harmless when Open was never reached.
            dcDBOverTime.Close()
            oFrmStato.Close()
            oFrmStato.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Binds every lookup combo box to a data table and attaches explanatory tooltips to the
    ''' allowance check boxes. It only reads dtComuni and changes no data.
    ''' </summary>
    Private Sub InizializzaControlli()
        Dim dtLTDB0002_FasciaOrariaLavoroToEdit1 As DataTable
        Dim dtLTDB0002_FasciaOrariaLavoroToEdit2 As DataTable
        Dim dtLTDB0002_FasciaOrariaLavoroToEdit3 As DataTable
        Dim dtLTDB0002_FasciaOrariaLavoroToEdit4 As DataTable
        Dim dtLTDB0004_PartTimeToEdit As DataTable

        ' Each shift combo gets its own copy of the time-band table, filled by CopyLookUpTable. In
        ' one form, combos bound to the same DataTable share one CurrencyManager, so choosing a
        ' band in F1 would also move F2 to F4. The part-time list is copied in the same way.
        Call ModLoadLookUpTable.CopyLookUpTable(dtComuni.dtLTFasciaOrariaLavoro, dtLTDB0002_FasciaOrariaLavoroToEdit1, True, False)
        Call ModLoadLookUpTable.CopyLookUpTable(dtComuni.dtLTFasciaOrariaLavoro, dtLTDB0002_FasciaOrariaLavoroToEdit2, True, False)
        Call ModLoadLookUpTable.CopyLookUpTable(dtComuni.dtLTFasciaOrariaLavoro, dtLTDB0002_FasciaOrariaLavoroToEdit3, True, False)
        Call ModLoadLookUpTable.CopyLookUpTable(dtComuni.dtLTFasciaOrariaLavoro, dtLTDB0002_FasciaOrariaLavoroToEdit4, True, False)
        Call ModLoadLookUpTable.CopyLookUpTable(dtComuni.dtLTPartTime, dtLTDB0004_PartTimeToEdit, True, False)

        'LookUp Contratti
        With cbContratto
            ' Contract and counting lookups are bound straight to the shared dtComuni tables. Each
            ' is used by only one combo here, so they need no copy.
            .DataSource = dtComuni.dtLTContratto
            .DisplayMember = "Descrizione"
            .ValueMember = "ID"
        End With

        'LookUp Conteggio
        With cbConteggio
            .DataSource = dtComuni.dtLTConteggio
            .DisplayMember = "Descrizione"
            .ValueMember = "ID"
        End With

        'LooKUp Orario Lavoro F1 - Applica se Turno
        With cbOrarioF1_ApplicaTurno
            ' Every combo shows the Descrizione column and stores the ID column. A record's stored
            ' ID therefore selects the matching description.
            .DataSource = dtLTDB0002_FasciaOrariaLavoroToEdit1
            .DisplayMember = "Descrizione"
            .ValueMember = "ID"
        End With

        'LooKUp Orario Lavoro F2 - Applica se Turno
        With cbOrarioF2_ApplicaTurno
            .DataSource = dtLTDB0002_FasciaOrariaLavoroToEdit2
            .DisplayMember = "Descrizione"
            .ValueMember = "ID"
        End With

        'LooKUp Orario Lavoro F3 - Applica se Turno
        With cbOrarioF3_ApplicaTurno
            .DataSource = dtLTDB0002_FasciaOrariaLavoroToEdit3
            .DisplayMember = "Descrizione"
            .ValueMember = "ID"
        End With

        'LooKUp Orario Lavoro F4 - Applica se Turno
        With cbOrarioF4_ApplicaTurno
            .DataSource = dtLTDB0002_FasciaOrariaLavoroToEdit4
            .DisplayMember = "Descrizione"
            .ValueMember = "ID"
        End With

        'LookUp PartTime
        With cbPartTime
            ' The part-time combo is bound to its own copy of dtLTPartTime, made at the top of
            ' this method.
            .DataSource = dtLTDB0004_PartTimeToEdit
            .DisplayMember = "Descrizione"
            .ValueMember = "ID"
        End With

        'Assegnazione a runtime dei Tooltip ai Checkbox
        'Art.44 co.3
        ToolTip1.SetToolTip(chkArt44_Co3, "Al personale del ruolo sanitario appartenente alle posizioni" & Chr(13) &
                                          "funzionali corrispondenti al V,VI e VII livello retributivo ed" & Chr(13) &
                                          "operante in servizi articolati su tre turni.")
        'Art.44 co.4
        ToolTip1.SetToolTip(chkArt44_Co4, "Agli operatori di tutti i ruoli inquadrati nelle posizioni funzionali" & Chr(13) &
                                          "dal I al VII livello retributivo, addetti agli impianti e servizi" & Chr(13) &
                                          "attivati per almeno dodici ore giornaliere ed effettivamente operati su due turni.")

        'Art.44 co.5
        ToolTip1.SetToolTip(chkArt44_Co5, "Agli operatori professionali coordinatori - caposala ed" & Chr(13) &
                                          "ostetriche - che non effettuano i turni di cui ai commi" & Chr(13) &
                                          "3 e 4 ma operano su un solo turno.")

        'Art.44 co.6 a-b
        ToolTip1.SetToolTip(chkArt44_Co6ab, "Al personale infermieristico nelle terapie intensive e sub-intensive," & Chr(13) &
                                            "nelle sale operatorie, nei servizi di nefrologia e dialisi.")
        'Art.44 co.6 c
        ToolTip1.SetToolTip(chkArt44_Co6c, "Al personale infermieristico nei servizi di malattie infettive.")

        'Art.44 co.7
        ToolTip1.SetToolTip(chkArt44_Co7, "Al personale del ruolo sanitario appartenente alle posizioni funzionali" & Chr(13) &
                                          "di V, VI e VII, operanti su un solo turno, nelle terapie intensive e" & Chr(13) &
                                          "nelle sale operatorie.")

        'Art.44 co.8
        ToolTip1.SetToolTip(chkArt44_Co8, "Al personale appartenente alle posizioni funzionali di III e IV livello" & Chr(13) &
                                          "retributivo - ausiliario specializzato ed operatore tecnico addetto" & Chr(13) &
                                          "all'assistenza - assegnati ai reparti indicati nel comma 6c.")

        'Art.44 co.11
        ToolTip1.SetToolTip(chkArt44_Co11, "Al personale dipendente, anche non turnista, che svolga l'orario" & Chr(13) &
                                           "ordinario di lavoro durante le ore notturne spetta una indennità" & Chr(13) &
                                           "per ogni ora di servizio prestata tra le 22 e le 6.")

        ' Art.44 co.12-a
        ToolTip1.SetToolTip(chkArt44_Co12a, "Per il servizio di turno prestato per il giorno festivo se le" & Chr(13) &
                                            "prestazioni fornite sono di durata superiore alla metà dello" & Chr(13) &
                                            "orario di turno.")

        ' Art.44 co.12-b
        ToolTip1.SetToolTip(chkArt44_Co12b, "Per il servizio di turno prestato per il giorno festivo se le" & Chr(13) &
                                            "prestazioni fornite sono di durata pari o inferiore alla metà" & Chr(13) &
                                            "dell'orario di turno, con un minimo di 2 ore.")

        ' Chr(13) inside the tooltip strings above breaks the text onto separate lines. The
        ' shorter tooltips that follow fit on one line.
        ToolTip1.SetToolTip(chkB, "Al personale di sala operatoria.")

        ToolTip1.SetToolTip(chkCCo4, "Al personale che svolge mansioni di caposala.")

        ToolTip1.SetToolTip(chkCCo1, "Al personale socio sanitario turnante H24 per ogni turnetto completato.")
        ToolTip1.SetToolTip(chkCCo1b, "Al personale turnante che turna H24 che continua a svolgere i cosiddetti 'turnoni'")
        ToolTip1.SetToolTip(chkCCo1c, "Al personale restante che turna H24")


        ToolTip1.SetToolTip(chkCCoTA, "Turno antimeridiano. Al personale rientrante nei co.2-3-5-8-9-11-12" & Chr(13) &
                                      "come da circolare del 25/07/1997.")
        ToolTip1.SetToolTip(chkCCo2, "Turno pomeridiano. Al personale su due turni in servizo nelle strutture" & Chr(13) &
                                    "con posti letto.")
        ToolTip1.SetToolTip(chkCCoTP, "Turno pomeridiano. Al personale su due turni in servizo nelle strutture" & Chr(13) &
                                     " senza posti letto e rientrante nei co.6-7-10 come da circolare del 25/07/1997.")


        ' Last of the tooltip assignments. Check boxes not listed in this method get no tooltip
        ' from this code.
        ToolTip1.SetToolTip(chkCCoT5, "Al personale il cui orario si articola su 5 giorni.")
    End Sub
End Class
