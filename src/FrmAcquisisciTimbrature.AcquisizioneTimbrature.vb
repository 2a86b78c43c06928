' Runs a whole month's clock-punch acquisition from one button click. First it reads every clock
' terminal: it may start that terminal's download program, converts vendor-specific files, and
' loads punches through AcquisisciTimbratureDaFile while collecting the ids of employees it
' touched. Then ElaboraTimbrature checks the punches and fills the error totals. Next, for each
' employee, it rebuilds time cards, computes and stores monthly entitlements, and recalculates the
' yearly counters through RicalcolaContatoriAnnuali. The form's datasets and adapters are shared,
' so they are cleared and reloaded for each employee, and dcDBOverTime stays open for the whole
' run.
Imports ProgLibrary.ModGestioneErrore
Imports System.Data.OleDb

Partial Public Class FrmAcquisisciTimbrature
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Rows of lvTerminali are matched by index to rows of dsP_Orologio.P_Orologio, so both must
	''' list the terminals in the same order and with the same count.
	''' </summary>
	Private Sub btnAvviaAcquisizione_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAvviaAcquisizione.Click
		' The buttons stay disabled while DoEvents runs inside the loops, so a second click cannot
		' start another run; they are enabled again in Finally.
		btnAvviaAcquisizione.Enabled = False
		btnEsci.Enabled = False

		' Any day chosen in the picker becomes day 1 of that month, and dtAl is derived from it,
		' so the whole run covers one calendar month.
		Dim dtDal As Date = DateSerial(dtpMeseAnno.Value.Year, dtpMeseAnno.Value.Month, 1)
		Dim dtAl As Date = UltimoGiornoMese(dtDal)
		' These are declared as Object so they can stay Nothing, which is the value used for every
		' terminal except the disabled WinArco32 one.
		Dim dtDal_Orologio As Object = Nothing
		Dim dtAl_Orologio As Object = Nothing
		Dim aDipendenti As ArrayList
		Dim aDipDettaglio As ArrayList
		Dim dCronoStart As Double
		Dim iIntervallo As Integer
		Dim dtContatori As DataTable
		Dim iRow As Integer
		Dim liItem As ListViewItem
		Dim aTotCompetenze() As Object
		Dim iRow_Dettaglio As Integer

		' The list starts with room for 500 and grows if needed. It is passed to
		' AcquisisciTimbratureDaFile for each terminal and later searched with IndexOf for
		' employee ids.
		aDipendenti = New ArrayList(500)

		pgrElaborazioneTerminali.Value = 0
		pgrElaborazioneErrori.Value = 0
		lblDipendenteCorrente.Text = ""
		lblDipendenteCorrente_Dettaglio.Text = ""

		'Svuoto la listview degli errori
		lvErrori.Items.Clear()

		editTotaleTimbAnalizzate.Text = "0"
		editTotaleErrori.Text = "0"
		editTotaleErroriCorretti.Text = "0"
		editTotaleErroriNonCorretti.Text = "0"
		lblPercentualeErrori.Text = "0%"
		lblPercentualeErroriCorretti.Text = "0%"
		lblPercentualeErroriNonCorretti.Text = "0%"
		editTotaleErroriFormali.Text = "0"
		lblPercentualeErroriFormali.Text = "0%"

		Try


			' The same open connection is handed to every helper below, and Finally closes it even
			' if the run fails.
			dcDBOverTime.Open()

			iRow = 0
			pgrElaborazioneTerminali.Maximum = lvTerminali.Items.Count
			dCronoStart = Microsoft.VisualBasic.Timer
			Do While iRow < lvTerminali.Items.Count
				' The value is iRow + 1, so the bar reaches Maximum exactly on the last terminal.
				pgrElaborazioneTerminali.Value = iRow + 1
				If lvTerminali.Items.Item(iRow).Checked Then
					lblTerminaleCorrente.Text = lvTerminali.Items.Item(iRow).SubItems.Item(1).Text
					' DoEvents lets the terminal label repaint before a download program that may
					' block for a long time.
					Application.DoEvents()

					'Se è attiva l'esecuzione di un programma 
					If CType(dsP_Orologio.P_Orologio.Rows(iRow).Item("NomePrgScarico"), String).Trim <> "" Then
						'Se il file specificato esiste
						If IO.File.Exists(dsP_Orologio.P_Orologio.Rows(iRow).Item("NomePrgScarico")) Then
							' A failure to start the program is only shown in a message, and the
							' loop goes on to read whatever file is already there.
							Try
								'Lancio il programma
								Dim myproc As Process
								myproc = Process.Start(dsP_Orologio.P_Orologio.Rows(iRow).Item("NomePrgScarico"), "")
								' Waiting for the program to exit means its output file is
								' complete before conversion and reading begin.
								myproc.WaitForExit()
								myproc.Close()
							Catch ex As Exception
								MessageBox.Show(ex.Message)
							End Try
						Else
							MessageBox.Show("Programma di scarico per il terminale " + dsP_Orologio.P_Orologio.Rows(iRow).Item("Descrizione") + " non presente nel percorso specificato.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
						End If
					End If
				End If


				'Se il terminale è 'WinArco32 disattivato' chiedo se considerare le timbrature
				'e per quale periodo.
				If dsP_Orologio.P_Orologio.Rows(iRow).Item("Descrizione") = "WinArco32 disattivato" Then
					' The default button is No. Only Yes followed by OK in the period dialog gives
					' a user-chosen range; every other answer gives a range that starts tomorrow,
					' after the current moment.
					If MessageBox.Show("L'orologio 'WinArco32 disattivato' risulta non attivo." + ControlChars.CrLf + "Considero le timbrature provenienti da questo orologio autorizzate?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
						Dim frmPeriodo As New FrmSelezionaPeriodo
						frmPeriodo.dtpDal.Value = Now.AddDays(-1)
						frmPeriodo.dtpAl.Value = Now
						frmPeriodo.ShowDialog()
						If frmPeriodo.DialogResult = DialogResult.OK Then
							dtDal_Orologio = frmPeriodo.dtpDal.Value
							dtAl_Orologio = frmPeriodo.dtpAl.Value
						Else
							dtDal_Orologio = Now.AddDays(1)
							dtAl_Orologio = Now.AddDays(2)
						End If
					Else
						dtDal_Orologio = Now.AddDays(1)
						dtAl_Orologio = Now.AddDays(2)
					End If
				Else
					dtDal_Orologio = Nothing
					dtAl_Orologio = Nothing
				End If


				'Progetto automatico conversione file scarico orologio Cotini tipo Statistica se necessario
				If dsP_Orologio.P_Orologio.Rows(iRow).Item("Descrizione") = "Cotini" Then
					' Each converter is chosen by an exact match on Descrizione, and the
					' descriptions all differ, so at most one runs per terminal.
					ConvertiFileScarico_DorravioStatistica(dsP_Orologio.P_Orologio.Rows(iRow))
				End If

				'Progetto automatico conversione file scarico orologio Cotini tipo Elettrica se necessario
				If dsP_Orologio.P_Orologio.Rows(iRow).Item("Descrizione") = "Cotini-Sfera" Then
					ConvertiFileScarico_DorravioElettrica(dsP_Orologio.P_Orologio.Rows(iRow))
				End If

				'Progetto automatico conversione file scarico orologio Cotini-Connect se necessario
				If dsP_Orologio.P_Orologio.Rows(iRow).Item("Descrizione") = "Cotini-Connect" Then
					ConvertiFileScarico_DorravioConnect(dsP_Orologio.P_Orologio.Rows(iRow))
				End If

				'Progetto automatico conversione file scarico orologio Selesta se necessario
				If dsP_Orologio.P_Orologio.Rows(iRow).Item("Descrizione") = "Selesta" Then
					ConvertiFileScarico_Selesta(dsP_Orologio.P_Orologio.Rows(iRow))
				End If

				'Progetto automatico conversione file scarico orologio Tempo se necessario
				If dsP_Orologio.P_Orologio.Rows(iRow).Item("Descrizione") = "Tempo" Then
					ConvertiFileScarico_Tempo(dsP_Orologio.P_Orologio.Rows(iRow))
				End If

				'Progetto automatico conversione file scarico orologio Solari TermTalk - formato asimmetrico
				If dsP_Orologio.P_Orologio.Rows(iRow).Item("Descrizione") = "TermTalk asimmetrico" Then
					ConvertiFileScarico_SolariTermTalkAsimmetrico(dsP_Orologio.P_Orologio.Rows(iRow))
				End If

				'Progetto automatico conversione file scarico orologio Benzing serie 920 (Aletek Easy V02.01)
				If dsP_Orologio.P_Orologio.Rows(iRow).Item("Descrizione") = "Benzing920" Then
					ConvertiFileScarico_Benzing920(dsP_Orologio.P_Orologio.Rows(iRow))
				End If

				' This call, like the converters, runs for every terminal row; the Checked box
				' only decides whether the external download program is started.
				AcquisisciTimbratureDaFile(dcDBOverTime, dsP_Orologio.P_Orologio.Rows(iRow), dtDal, dtAl, dtDal_Orologio, dtAl_Orologio, aDipendenti)
				iRow = iRow + 1
			Loop
			' Timer counts seconds since midnight, and the Double difference is rounded into an
			' Integer.
			iIntervallo = Microsoft.VisualBasic.Timer - dCronoStart
			' Whole minutes go through ConvertiMinutiToOre and the rest is padded seconds; for
			' example, 125 seconds gives 2 minutes followed by ":05".
			editTempoImportazione.Text = ConvertiMinutiToOre((iIntervallo \ 60), False) + ":" + (iIntervallo Mod 60).ToString.PadLeft(2, "0")

			dCronoStart = Microsoft.VisualBasic.Timer
			' This call fills the four total text boxes whose values are parsed below.
			ElaboraTimbrature(dcDBOverTime, BindingContext(dsD_Timbratura, "D_Timbratura"), daD_AnagAmm, daD_SchemaLavoro, daD_FiltraggioOrario, daD_Timbratura, dtDal, dtAl, lblDipendenteCorrente, pgrElaborazioneErrori, lvErrori, editTotaleTimbAnalizzate, editTotaleErrori, editTotaleErroriCorretti, editTotaleErroriNonCorretti)
			iIntervallo = Microsoft.VisualBasic.Timer - dCronoStart
			editTempoElaborazione.Text = ConvertiMinutiToOre((iIntervallo \ 60), False) + ":" + (iIntervallo Mod 60).ToString.PadLeft(2, "0")


			'Ricalcolo percentuali errori formali
			If CInt(editTotaleTimbAnalizzate.Text) > 0 AndAlso CInt(editTotaleErrori.Text) > 0 Then
				' Example: 15 errors out of 200 punches gives 7.5, and Int makes it 7. The "%"
				' sign is added only at the end, because the next two lines still parse the bare
				' numbers.
				lblPercentualeErrori.Text = Int(CInt(editTotaleErrori.Text) / CInt(editTotaleTimbAnalizzate.Text) * 100)
				lblPercentualeErroriCorretti.Text = Int(CInt(editTotaleErroriCorretti.Text) / CInt(editTotaleErrori.Text) * 100)
				lblPercentualeErroriNonCorretti.Text = (100 - CType(lblPercentualeErroriCorretti.Text, Integer)) & "%"
				lblPercentualeErrori.Text = lblPercentualeErrori.Text + "%"
				lblPercentualeErroriCorretti.Text = lblPercentualeErroriCorretti.Text + "%"
			End If

			iRow = 0
			aDipDettaglio = New ArrayList
			dCronoStart = Microsoft.VisualBasic.Timer
			Do While iRow < dsD_AnagAmm.Tables(0).Rows.Count
				' Nome must be non-empty for Substring(0, 1). Any exception here reaches the outer
				' Catch and stops the remaining employees.
				lblDipendenteCorrente.Text = Me.dsD_AnagAmm.Tables(0).Rows(iRow).Item("Titolo") + " " + Me.dsD_AnagAmm.Tables(0).Rows(iRow).Item("Cognome") + " " + CType(Me.dsD_AnagAmm.Tables(0).Rows(iRow).Item("Nome"), String).Substring(0, 1) + "."
				Application.DoEvents()
				'Ricavo il codice dipendente
				Dim iIDDipendente As Integer = CType(Me.dsD_AnagAmm.Tables(0).Rows(iRow).Item("IDDipendente"), Integer)

				'Aggiorno i cartellini e le timbrature nei primi 5 giorni del mese o per i dipendenti acquisiti
				If Now.Day <= 5 OrElse aDipendenti.IndexOf(iIDDipendente) >= 0 Then

					' Clearing all four datasets stops rows of the previous employee from being
					' merged into this one's load and save.
					Me.dsD_SchemaLavoro.Clear()
					Me.dsD_FiltraggioOrario.Clear()
					Me.dsD_Cartellino.Clear()
					Me.dsD_Timbratura.Clear()
					daD_SchemaLavoro.SelectCommand.Parameters("IDDipendente").Value = iIDDipendente
					ModManagerDataSet.LoadDataSet(daD_SchemaLavoro, Me.dsD_SchemaLavoro)
					daD_FiltraggioOrario.SelectCommand.Parameters("IDDipendente").Value = iIDDipendente
					ModManagerDataSet.LoadDataSet(daD_FiltraggioOrario, Me.dsD_FiltraggioOrario)
					daD_Cartellino.SelectCommand.Parameters("IDDipendente").Value = iIDDipendente
					' Time cards are loaded from seven days before the first of the month, so the
					' compilation can see the end of the previous week.
					daD_Cartellino.SelectCommand.Parameters("Data").Value = DateAdd(DateInterval.Day, -7.0, dtDal)
					daD_Cartellino.SelectCommand.Parameters("Data1").Value = dtAl
					ModManagerDataSet.LoadDataSet(daD_Cartellino, Me.dsD_Cartellino)
					daD_Timbratura.SelectCommand.Parameters("IDDipendente").Value = iIDDipendente
					daD_Timbratura.SelectCommand.Parameters("Data").Value = dtDal
					daD_Timbratura.SelectCommand.Parameters("Data1").Value = dtAl
					ModManagerDataSet.LoadDataSet(daD_Timbratura, Me.dsD_Timbratura)

					'Aggiornamento contatori dipendente
					lblDipendenteCorrente_Dettaglio.Text = "Inizializzazione contatori..."
					Application.DoEvents()
					' Counters are initialized from the freshly loaded cards before the automatic
					' compilation changes those cards.
					AggiornaContatoriInizializza(dcDBOverTime, iIDDipendente, dtDal, dtAl, dsD_Cartellino)

					'Elaborazione cartellini automatici
					lblDipendenteCorrente_Dettaglio.Text = "Compilazione automatica cartellini..."
					Application.DoEvents()
					' The list is reused for each employee, so it is cleared before
					' CompilazioneAutomaticaCartellino_New adds this employee's changes.
					aDipDettaglio.Clear()

					CompilazioneAutomaticaCartellino_New(dcDBOverTime, iIDDipendente, dtDal, dtAl, Me.dsD_SchemaLavoro, Me.dsD_FiltraggioOrario, Me.dsD_Timbratura, Me.dsD_Cartellino, aDipDettaglio, oFrmStato)

					'Aggiorno i cartellini e le timbrature
					ModManagerDataSet.UpdateDataSet(daD_Cartellino, Me.dsD_Cartellino, BindingContext(dsD_Cartellino, "D_Cartellino"))
					' Cards and punches are both written back before competencies are computed
					' from the in-memory dsD_Cartellino.
					ModManagerDataSet.UpdateDataSet(daD_Timbratura, Me.dsD_Timbratura, BindingContext(dsD_Timbratura, "D_Timbratura"))

					'Calcolo e aggiornamento competenze mensili di interesse per il pagamento
					lblDipendenteCorrente_Dettaglio.Text = "Calcolo competenze mensili..."
					Application.DoEvents()
					' The returned array is stored by CompetenzeMensili_Upd under the picker's
					' year and month, not under dtDal.
					aTotCompetenze = DetCompetenzeMensili(dcDBOverTime, iIDDipendente, Me.dsD_Cartellino, Me.dsD_SchemaLavoro, dtDal, dtAl)

					lblDipendenteCorrente_Dettaglio.Text = "Aggiornamento competenze mensili..."
					Application.DoEvents()
					CompetenzeMensili_Upd(dcDBOverTime, iIDDipendente, dtpMeseAnno.Value.Year, dtpMeseAnno.Value.Month, aTotCompetenze)

					lblDipendenteCorrente_Dettaglio.Text = "Ricalcolo contatori in corso ..."
					Application.DoEvents()
					' RicalcolaContatoriAnnuali reads only row 0 of this table, so the table must
					' hold at least one row for the employee.
					dtContatori = DetValoreContatore(dcDBOverTime, iIDDipendente, dtDal)
					RicalcolaContatoriAnnuali(dtContatori)

					'Carico le variazioni nella listview degli errori
					For iRow_Dettaglio = 0 To aDipDettaglio.Count - 1
						' The employee id becomes the item text. Each detail entry is read
						' late-bound by ErroreTimb index into the following columns.
						liItem = New ListViewItem(iIDDipendente)
						liItem.Checked = True
						lvErrori.Items.Add(liItem)
						liItem.SubItems.Add(lblDipendenteCorrente.Text)
						liItem.SubItems.Add(aDipDettaglio.Item(iRow_Dettaglio).Item(ErroreTimb.Data))
						liItem.SubItems.Add(aDipDettaglio.Item(iRow_Dettaglio).Item(ErroreTimb.Orario))
						liItem.SubItems.Add(aDipDettaglio.Item(iRow_Dettaglio).Item(ErroreTimb.EntrataUscita))
						liItem.SubItems.Add(aDipDettaglio.Item(iRow_Dettaglio).Item(ErroreTimb.Errore))
						liItem.SubItems.Add(aDipDettaglio.Item(iRow_Dettaglio).Item(ErroreTimb.Stato))
					Next

					' This is a running total across all employees, always divided by the same
					' total of analyzed punches from ElaboraTimbrature.
					editTotaleErroriFormali.Text = CInt(editTotaleErroriFormali.Text) + aDipDettaglio.Count
					If CInt(editTotaleTimbAnalizzate.Text) > 0 Then
						lblPercentualeErroriFormali.Text = Int(CInt(editTotaleErroriFormali.Text) / CInt(editTotaleTimbAnalizzate.Text) * 100) & "%"
					End If
				End If

				iRow = iRow + 1
			Loop
			iIntervallo = Microsoft.VisualBasic.Timer - dCronoStart
			editTempoCompilazione.Text = ConvertiMinutiToOre((iIntervallo \ 60), False) + ":" + (iIntervallo Mod 60).ToString.PadLeft(2, "0")

			lblTerminaleCorrente.Text = ""
			lblDipendenteCorrente.Text = ""
			lblDipendenteCorrente_Dettaglio.Text = ""
			pgrElaborazioneTerminali.Value = 0
			pgrElaborazioneErrori.Value = 0

			btnAvviaAcquisizione.Enabled = True
			btnEsci.Enabled = True

			' The log entry is written only when the whole run finishes without an exception.
			LogInsert(dcDBOverTimeLog, "I", "AcquisizioneTimbrature", 0, , , "Acquisizione timbrature - " & dtpMeseAnno.Value.Year & "/" & dtpMeseAnno.Value.Month.ToString.PadLeft(2, "0"))

			MessageBox.Show("Acquisizione terminata.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)

		Catch ex As Exception
			' Any exception ends the run at the point it happened, and the work already saved
			' stays in the database.
			MessageBox.Show(ex.Message)
		Finally
			' This cleanup runs on success and on failure alike.
			dcDBOverTime.Close()
			btnAvviaAcquisizione.Enabled = True
			btnEsci.Enabled = True
		End Try


	End Sub

	''' <summary>
	''' Reloads overtime and time cards over the counter validity range found in row 0 of
	''' dtR_Contatori, then passes them with that row's ID to RicalcolaContatori.
	''' </summary>
	Private Sub RicalcolaContatoriAnnuali(ByVal dtR_Contatori As DataTable)
		Me.dsD_Straordinario.Clear()
		' Clearing dsD_Cartellino here loses nothing, because the caller has already saved it. It
		' also overwrites the daD_Cartellino parameters, which the caller sets again for each
		' employee.
		Me.dsD_Cartellino.Clear()
		daD_Straordinario.SelectCommand.Parameters("IDDipendente").Value = dtR_Contatori.Rows(0).Item("IDDipendente")
		' Overtime is selected from the year and month of Valido_Dal through those of Valido_Al, a
		' range that can cross month and year boundaries.
		daD_Straordinario.SelectCommand.Parameters("Anno").Value = CType(dtR_Contatori.Rows(0).Item("Valido_Dal"), Date).Year
		daD_Straordinario.SelectCommand.Parameters("Mese").Value = CType(dtR_Contatori.Rows(0).Item("Valido_Dal"), Date).Month
		daD_Straordinario.SelectCommand.Parameters("IDDipendente1").Value = dtR_Contatori.Rows(0).Item("IDDipendente")
		daD_Straordinario.SelectCommand.Parameters("Anno1").Value = CType(dtR_Contatori.Rows(0).Item("Valido_Al"), Date).Year
		daD_Straordinario.SelectCommand.Parameters("Mese1").Value = CType(dtR_Contatori.Rows(0).Item("Valido_Al"), Date).Month
		LoadDataSet(daD_Straordinario, Me.dsD_Straordinario)

		daD_Cartellino.SelectCommand.Parameters("IDDipendente").Value = dtR_Contatori.Rows(0).Item("IDDipendente")
		daD_Cartellino.SelectCommand.Parameters("Data").Value = dtR_Contatori.Rows(0).Item("Valido_Dal")
		daD_Cartellino.SelectCommand.Parameters("Data1").Value = dtR_Contatori.Rows(0).Item("Valido_Al")
		LoadDataSet(daD_Cartellino, Me.dsD_Cartellino)

		RicalcolaContatori(dcDBOverTime, Me.dsD_Straordinario, Me.dsD_Cartellino, dtR_Contatori, dtR_Contatori.Rows(0).Item("ID"), 0)
	End Sub

End Class
