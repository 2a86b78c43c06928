' Recomputes one day's timecard row (row 0 of dvD_Cartellino) from that day's punches in
' dvD_Timbratura, the work schema in row 0 of dvD_SchemaLavoro and the counters in dtR_Contatori.
' A first loop over the punches filters B and M punch times and records the first entry, last
' entry, last exit and last causale. When the card is automatic, or manual with absence code "@",
' those values set guard/rep ranges, shift, mansione, and then either absence-based totals (no
' service time) or worked-time totals. After that, pause, worked and DSE totals are recomputed
' according to the schema flag StrInRecCompNegG, daily indicators are derived, and formal
' anomalies are appended to aErroriFormali. Each total feeds the next one, so the order of
' assignments matters.
Imports System.Data.OleDb
Imports System.Data.ODBC
Imports Dart.PowerTCP.Mail
Imports Compona.CoreLib
Imports C1.Win.C1TrueDBGrid
Imports C1.C1PrintDocument
Imports Microsoft.Data
Imports ProductLicense
Imports CrystalDecisions.CrystalReports.Engine

Partial Module ModFunzioniUtili

#Region "AggiornamentoCartellinoAutomatico (-)"
	''' <summary>
	''' Reads and writes only row 0 of dvD_Cartellino and reads only row 0 of dvD_SchemaLavoro, so
	''' both views need at least one row. Punches are taken in view order, so "first" and "last"
	''' below mean first and last in that order. Each anomaly added to aErroriFormali is a
	''' five-element string array with the card date at index 0 and the message at index 3.
	''' </summary>
	Public Sub AggiornamentoCartellinoAutomatico(ByVal dsD_CartellinoSet As dsD_Cartellino, _
															 ByVal dvD_SchemaLavoro As DataView, _
															 ByVal dvD_FiltraggioOrario As DataView, _
															 ByVal dvD_Timbratura As DataView, _
															 ByVal dtR_Contatori As DataTable, _
															 ByRef dvD_Cartellino As DataView, _
															 ByRef aErroriFormali As ArrayList)
		Dim sDSR As String
		Dim sTotDSE As String
		' Holds the filtered time of the first entry that is not an "I" punch; it stays "" when no
		' such entry exists.
		Dim sIndEntrataG As String = ""
		Dim nMinStraordinarioG As Integer
		' nCont is a Byte, so incrementing it past 255 raises an overflow; the punch view must
		' hold at most 256 rows.
		Dim nCont As Byte = 0
		Dim nIDCausaleG As Byte
		Dim nIndiceEntrataG As Integer
		Dim nIndiceUscitaG As Integer
		Dim nEntratoOggi As Integer
		Dim bEntratoNotte As Boolean = False
		Dim sOrarioUscita As String = ""
		Dim sOrarioEntrata As String = ""
		Dim nCalcolaTotOreEntrata As Integer
		Dim nCalcolaTotOreUscita As Integer
		Dim nCalcolaTotOreUscitaMP As Integer
		Dim StrRetOrario As String
		Dim StrIndGiorno As String
		' These arrays and StrIndGiorno start unassigned; they are passed to
		' DetCompetenzeGiornaliere and then to AssegnaStrIndGiornaliere.
		Dim RetValue() As String
		Dim bIndStraordGiorno() As Boolean
		Dim bGuardiaGiorno() As Boolean
		Dim bRipGiorno() As Boolean
		Dim bGuArRepDomSabGiorno() As Boolean
		' nOreCaus is Nothing until it is passed to DetAssenzaSuccessiva or assigned from
		' DetRecuperoAutorizzato; indexes 2 and 3 are read only after one of those calls.
		Dim nOreCaus() As Integer
		
		nEntratoOggi = 0
		nIndiceEntrataG = 0
		nIndiceUscitaG = 0
		'--> Verifico l'ora massima di uscita sulla giornata
		While nCont < dvD_Timbratura.Count
			'--> Non considero i turni spezzati e il pranzo come entrata
			If dvD_Timbratura(nCont).Item("Inserimento") = "B" OrElse _
				dvD_Timbratura(nCont).Item("Inserimento") = "M" Then
				If dvD_FiltraggioOrario.Count > 0 Then
					dvD_Timbratura(nCont).Item("OrarioFiltrato") = FiltraTimbratura(dvD_FiltraggioOrario, _
																				dvD_Cartellino(0).Item("Turno"), _
																				dvD_Cartellino(0).Item("IDMansione1"), _
																				dvD_Timbratura(nCont).Item("Orario"), _
																				dvD_Timbratura(nCont).Item("Verso"))
				Else
					dvD_Timbratura(nCont).Item("OrarioFiltrato") = dvD_Timbratura(nCont).Item("Orario")
				End If
			End If
			If sIndEntrataG = "" Then
				If dvD_Timbratura(nCont).Item("Verso") = "E" AndAlso _
					dvD_Timbratura(nCont).Item("Inserimento") <> "I" Then
					sIndEntrataG = dvD_Timbratura(nCont).Item("OrarioFiltrato")
				End If
			End If
			If dvD_Timbratura(nCont).Item("Verso") = "E" AndAlso _
				dvD_Timbratura(nCont).Item("Inserimento") <> "I" Then
				sOrarioEntrata = dvD_Timbratura(nCont).Item("OrarioFiltrato")
				nIndiceEntrataG = nCont
			
				' The night-entry flag needs all three: the schema has reperibilità on the punch
				' date, the raw (unfiltered) Orario converts to less than 420, and the punch is
				' marked TimbraturaDiOggi = 0.
				If EffettuaReperibilita(dvD_SchemaLavoro, dvD_Timbratura.Item(nCont).Item("Data"), "", "") Then
					If ConvertiOreToMinuti(dvD_Timbratura.Item(nCont).Item("Orario")) < 420 AndAlso _
						dvD_Timbratura(nCont).Item("TimbraturaDiOggi") = 0 Then
						bEntratoNotte = True
					End If
				End If
			End If
			'--> Verifico il valore massimo di uscita
			If dvD_Timbratura(nCont).Item("Verso") = "U" AndAlso _
				dvD_Timbratura(nCont).Item("Inserimento") <> "I" Then
				sOrarioUscita = dvD_Timbratura(nCont).Item("OrarioFiltrato")
				nEntratoOggi = dvD_Timbratura(nCont).Item("TimbraturaDiOggi")
				nIndiceUscitaG = nCont
			End If
			'--> Verifico se esiste Rip. e Data Uscita, vedo se esiste una causale di Rip.
			If dvD_Timbratura(nCont).Item("IDCausale") <> ModVarGlobaliApp.CausaleTimbratura.Intramoenia AndAlso _
				dvD_Timbratura(nCont).Item("IDCausale") <> ModVarGlobaliApp.Mansione.Nessuna Then
				nIDCausaleG = dvD_Timbratura(nCont).Item("IDCausale")
			End If
			nCont = nCont + 1
		End While

		' Despite their names, nCalcolaTotOreUscita holds the last entry time and
		' nCalcolaTotOreUscitaMP the last exit time; nCalcolaTotOreEntrata holds the first entry
		' time.
		nCalcolaTotOreEntrata = ConvertiOreToMinuti(sIndEntrataG)
		nCalcolaTotOreUscita = ConvertiOreToMinuti(sOrarioEntrata)
		nCalcolaTotOreUscitaMP = ConvertiOreToMinuti(sOrarioUscita)

		If dvD_Cartellino(0).Item("Automatico") OrElse _
					(Not dvD_Cartellino(0).Item("Automatico") AndAlso _
					DetIDToCod_Assenza(dvD_Cartellino(0).Item("IDAssenza1")) = "@") Then
			
			DetOrarioGR(dvD_SchemaLavoro, dvD_Timbratura, dvD_Cartellino(0).Item("Data"), nIDCausaleG, _
							dvD_Cartellino(0).Item("Guardia_Dalle"), dvD_Cartellino(0).Item("Guardia_Alle"), _
							dvD_Cartellino(0).Item("Rep_Dalle"), dvD_Cartellino(0).Item("Rep_Alle"))
		End If
		
		' The schema ID is stamped on every card, whatever branch follows.
		dvD_Cartellino(0).Item("IDSchemaLavoro") = dvD_SchemaLavoro(0).Item("ID")

		'--> Calcolo il tot. ore e ritorno solo il totale generato
		StrRetOrario = CalcolaTotaleOre(dvD_Cartellino(0).Item("Guardia_Dalle"), dvD_Cartellino(0).Item("Guardia_Alle"), 0, 0)
		sDSR = CalcolaTotaleOre(dvD_Cartellino(0).Item("Rep_Dalle"), dvD_Cartellino(0).Item("Rep_Alle"), 0, 0)
		
		If dvD_Cartellino(0).Item("Automatico") OrElse _
						(Not dvD_Cartellino(0).Item("Automatico") AndAlso _
						DetIDToCod_Assenza(dvD_Cartellino(0).Item("IDAssenza1")) = "@") Then
			
			' For the four Turno2 conteggi the shift comes from the punches: Pomeriggio when the
			' first entry reaches sSalAcc_TP_RifEntrata or the last exit reaches
			' sSalAcc_TP_RifUscita, otherwise Mattina. Every other conteggio takes the shift from
			' DetTurnoSuccessivo over the whole card table.
			If dvD_SchemaLavoro(0).Item("IDConteggio") = ModVarGlobaliApp.Conteggio.Turno2_RipDF OrElse _
							dvD_SchemaLavoro(0).Item("IDConteggio") = ModVarGlobaliApp.Conteggio.Turno2_RipDF_NTurno OrElse _
							dvD_SchemaLavoro(0).Item("IDConteggio") = ModVarGlobaliApp.Conteggio.Turno2_RipSDF OrElse _
							dvD_SchemaLavoro(0).Item("IDConteggio") = ModVarGlobaliApp.Conteggio.Turno2_RipVariabile Then
				If nCalcolaTotOreEntrata >= ModVarGlobali.sSalAcc_TP_RifEntrata OrElse _
						nCalcolaTotOreUscitaMP >= ModVarGlobali.sSalAcc_TP_RifUscita Then
					dvD_Cartellino(0).Item("Turno") = ModVarGlobaliApp.Turno.Pomeriggio
				Else
					dvD_Cartellino(0).Item("Turno") = ModVarGlobaliApp.Turno.Mattina
				End If
			Else
				'--> Turno della giornata successiva	
				dvD_Cartellino(0).Item("Turno") = DetTurnoSuccessivo(dvD_SchemaLavoro(0).Item("IDConteggio"), dsD_CartellinoSet.Tables(0), _
																	dvD_Cartellino(0).Item("Data"))
			End If
			' Service time is computed before the mansione because DetMansioneSuccessiva takes it
			' as an argument.
			dvD_Cartellino(0).Item("TotOreServizio") = CalcolaTotOreServizioDV(dvD_Timbratura)
			' A causale found on a punch takes precedence over the mansione the schema would
			' assign.
			If nIDCausaleG <> 0 Then
				dvD_Cartellino(0).Item("IDMansione1") = nIDCausaleG
			Else
				dvD_Cartellino(0).Item("IDMansione1") = DetMansioneSuccessiva(dvD_SchemaLavoro, dvD_Cartellino(0).Item("Turno"), _
																			dvD_Cartellino(0).Item("Data"), _
																			dvD_Cartellino(0).Item("TotOreServizio"), _
																			nCalcolaTotOreEntrata, nCalcolaTotOreUscitaMP)
			End If
			' Zero service time means no worked day. CambioTurno gets its own mansione and no
			' absence; any other shift gets Mansione.Nessuna and an absence chosen by
			' DetAssenzaSuccessiva, which also receives nOreCaus.
			If ConvertiOreToMinuti(dvD_Cartellino(0).Item("TotOreServizio")) = 0 Then
				'Cambio Turno
				If dvD_Cartellino(0).Item("Turno") = ModVarGlobaliApp.Turno.CambioTurno Then
					dvD_Cartellino(0).Item("IDMansione1") = ModVarGlobaliApp.Mansione.CambioTurno
					dvD_Cartellino(0).Item("IDAssenza1") = ModVarGlobaliApp.Assenza.Nessuna
				Else
					dvD_Cartellino(0).Item("IDMansione1") = ModVarGlobaliApp.Mansione.Nessuna
					dvD_Cartellino(0).Item("IDAssenza1") = DetAssenzaSuccessiva(dtR_Contatori, dsD_CartellinoSet.Tables(0), _
										 dvD_SchemaLavoro, dvD_Cartellino(0).Item("Turno"), _
										 dvD_Cartellino(0).Item("Data"), _
										 dvD_Cartellino(0).Item("TotOreServizio"), nOreCaus)
				End If
				' REMP counts the recovered MP hours (nOreCaus(2)) as worked, derives the due
				' hours from them, and books nOreCaus(3) as DSR.
				If DetIDToCod_Assenza(dvD_Cartellino(0).Item("IDAssenza1")) = "REMP" Then
					dvD_Cartellino(0).Item("TotOreRecuperoMP") = ConvertiMinutiToOre(nOreCaus(2), True)
					dvD_Cartellino(0).Item("TotOrePausaPranzo") = ""
					dvD_Cartellino(0).Item("TotOreEffettuate") = dvD_Cartellino(0).Item("TotOreRecuperoMP")

					dvD_Cartellino(0).Item("TotOreDovute") = DetOreDovute(dvD_SchemaLavoro, _
														dvD_Cartellino(0).Item("Turno"), _
														dvD_Cartellino(0).Item("Data"), _
														dvD_Cartellino(0).Item("TotOreEffettuate"))
					dvD_Cartellino(0).Item("TotOreDaDareDSE") = ""
					dvD_Cartellino(0).Item("TotOreDaDareDSR") = ConvertiMinutiToOre(nOreCaus(3), True)
				ElseIf DetIDToCod_Assenza(dvD_Cartellino(0).Item("IDAssenza1")) = "REME" Then
					dvD_Cartellino(0).Item("TotOreRecuperoMP") = ""
					dvD_Cartellino(0).Item("TotOrePausaPranzo") = ""
					dvD_Cartellino(0).Item("TotOreEffettuate") = ""

					dvD_Cartellino(0).Item("TotOreDovute") = DetOreDovute(dvD_SchemaLavoro, _
														dvD_Cartellino(0).Item("Turno"), _
														dvD_Cartellino(0).Item("Data"), _
														dvD_Cartellino(0).Item("TotOreEffettuate"))
					dvD_Cartellino(0).Item("TotOreDaDareDSE") = dvD_Cartellino(0).Item("TotOreDovute")
					dvD_Cartellino(0).Item("TotOreDaDareDSR") = ""
				Else
					dvD_Cartellino(0).Item("TotOreRecuperoMP") = ""
					dvD_Cartellino(0).Item("TotOrePausaPranzo") = ""
					dvD_Cartellino(0).Item("TotOreEffettuate") = ""

					dvD_Cartellino(0).Item("TotOreDovute") = ""
					dvD_Cartellino(0).Item("TotOreDaDareDSE") = ""
					dvD_Cartellino(0).Item("TotOreDaDareDSR") = ""
				End If
			Else
				
				' A night mansione is considered when the last entry is later than the last exit,
				' or earlier but with the last exit marked TimbraturaDiOggi = 1, and the last
				' entry's index is below the last exit's. It replaces only Nessuna or CambioTurno,
				' and the shift becomes Notte only for conteggio Turno2_RipDF_NTurno.
				If (nCalcolaTotOreUscita > nCalcolaTotOreUscitaMP OrElse _
					(nCalcolaTotOreUscita < nCalcolaTotOreUscitaMP AndAlso nEntratoOggi = 1)) Then
					If nIndiceEntrataG < nIndiceUscitaG Then
						If EffettuaNotte(dvD_SchemaLavoro, "") Then
							If dvD_Cartellino(0).Item("IDMansione1") = ModVarGlobaliApp.Mansione.Nessuna OrElse _
									dvD_Cartellino(0).Item("IDMansione1") = ModVarGlobaliApp.Mansione.CambioTurno Then
								dvD_Cartellino(0).Item("IDMansione1") = ModVarGlobaliApp.Mansione.Notte
								If dvD_SchemaLavoro(0).Item("IDConteggio") = ModVarGlobaliApp.Conteggio.Turno2_RipDF_NTurno Then
									dvD_Cartellino(0).Item("Turno") = ModVarGlobaliApp.Turno.Notte
								End If
							End If
						End If
					End If
				End If

				dvD_Cartellino(0).Item("TotOreServizio") = CalcolaTotOreServizioDV(dvD_Timbratura)
				dvD_Cartellino(0).Item("IDAssenza1") = ModVarGlobaliApp.Assenza.Nessuna
				dvD_Cartellino(0).Item("TotOreRecuperoMP") = ""
				' The pause must precede worked hours, worked hours must precede due hours, and
				' due hours must precede DSE, because each call reads the field the previous one
				' wrote.
				dvD_Cartellino(0).Item("TotOrePausaPranzo") = DetPausaPranzoDV(dvD_SchemaLavoro, dvD_Timbratura, _
																					dvD_Cartellino(0).Item("Data"), _
																					dvD_Cartellino(0).Item("TotOreServizio"), _
																					dvD_Cartellino(0).Item("Note"))
				dvD_Cartellino(0).Item("TotOreEffettuate") = CalcolaTotOreEffettuate(dvD_SchemaLavoro, _
															dvD_FiltraggioOrario, _
															dvD_Cartellino(0).Item("Turno"), _
															dvD_Cartellino(0).Item("IDMansione1"), _
															dvD_Cartellino(0).Item("TotOreServizio"), _
															dvD_Cartellino(0).Item("TotOrePermessoNDR"), _
															dvD_Cartellino(0).Item("TotOreRecuperoMP"), _
															dvD_Cartellino(0).Item("TotOreRecuperoMP_CNG"), _
															dvD_Cartellino(0).Item("TotOrePausaPranzo"), _
															dvD_Cartellino(0).Item("Automatico"))
				dvD_Cartellino(0).Item("TotOreDovute") = DetOreDovute(dvD_SchemaLavoro, _
														dvD_Cartellino(0).Item("Turno"), _
														dvD_Cartellino(0).Item("Data"), _
														dvD_Cartellino(0).Item("TotOreEffettuate"))
				' DSE compares due hours with worked + DSR − RecuperoMP_CNG. For example, worked
				' 8:00, DSR 0:30 and CNG 0:15 pass 8:15. DSR is cleared only afterwards, so its
				' previous value still counts here.
				dvD_Cartellino(0).Item("TotOreDaDareDSE") = CalcolaTotOreStraordinari( _
																	dvD_Cartellino(0).Item("TotOreDovute"), _
																	ConvertiMinutiToOre( _
																	ConvertiOreToMinuti(dvD_Cartellino(0).Item("TotOreEffettuate")) + _
																	ConvertiOreToMinuti(dvD_Cartellino(0).Item("TotOreDaDareDSR")) - _
																	ConvertiOreToMinuti(dvD_Cartellino(0).Item("TotOreRecuperoMP_CNG")), True))
				dvD_Cartellino(0).Item("TotOreDaDareDSR") = ""
			End If
		End If

		' Runs for every card, manual or automatic. CNG is cleared first so the first worked/DSE
		' pass excludes any earlier CNG. Positive overtime then becomes an authorised recovery
		' whose nOreCaus(2) is stored as CNG. Worked hours are then recomputed with it, and the
		' final DSE leaves CNG out of the subtraction.
		If dvD_SchemaLavoro(0).Item("StrInRecCompNegG") Then
			dvD_Cartellino(0).Item("TotOreRecuperoMP_CNG") = ""
			dvD_Cartellino(0).Item("TotOrePausaPranzo") = DetPausaPranzoDV(dvD_SchemaLavoro, dvD_Timbratura, _
																				dvD_Cartellino(0).Item("Data"), _
																				dvD_Cartellino(0).Item("TotOreServizio"), _
																				dvD_Cartellino(0).Item("Note"))
			dvD_Cartellino(0).Item("TotOreEffettuate") = CalcolaTotOreEffettuate(dvD_SchemaLavoro, _
															dvD_FiltraggioOrario, _
															dvD_Cartellino(0).Item("Turno"), _
															dvD_Cartellino(0).Item("IDMansione1"), _
															dvD_Cartellino(0).Item("TotOreServizio"), _
															dvD_Cartellino(0).Item("TotOrePermessoNDR"), _
															dvD_Cartellino(0).Item("TotOreRecuperoMP"), _
															dvD_Cartellino(0).Item("TotOreRecuperoMP_CNG"), _
															dvD_Cartellino(0).Item("TotOrePausaPranzo"), _
															dvD_Cartellino(0).Item("Automatico"))
			dvD_Cartellino(0).Item("TotOreDaDareDSE") = CalcolaTotOreStraordinari( _
																dvD_Cartellino(0).Item("TotOreDovute"), _
																ConvertiMinutiToOre( _
																ConvertiOreToMinuti(dvD_Cartellino(0).Item("TotOreEffettuate")) + _
																ConvertiOreToMinuti(dvD_Cartellino(0).Item("TotOreDaDareDSR")) - _
																ConvertiOreToMinuti(dvD_Cartellino(0).Item("TotOreRecuperoMP_CNG")), True))
			' IsDate skips the recovery step when DSE is empty or not a time value.
			If IsDate(dvD_Cartellino(0).Item("TotOreDaDareDSE")) Then
				nMinStraordinarioG = ConvertiOreToMinuti(dvD_Cartellino(0).Item("TotOreDaDareDSE"))
				If nMinStraordinarioG > 0 Then
					nOreCaus = DetRecuperoAutorizzato(dtR_Contatori, dvD_SchemaLavoro, nMinStraordinarioG, 0, 0, _
													dvD_Cartellino(0).Item("Turno"), dvD_Cartellino(0).Item("Data"))
					dvD_Cartellino(0).Item("TotOreRecuperoMP_CNG") = ConvertiMinutiToOre(nOreCaus(2), True)
				End If
			End If

			dvD_Cartellino(0).Item("TotOreEffettuate") = CalcolaTotOreEffettuate(dvD_SchemaLavoro, _
															dvD_FiltraggioOrario, _
															dvD_Cartellino(0).Item("Turno"), _
															dvD_Cartellino(0).Item("IDMansione1"), _
															dvD_Cartellino(0).Item("TotOreServizio"), _
															dvD_Cartellino(0).Item("TotOrePermessoNDR"), _
															dvD_Cartellino(0).Item("TotOreRecuperoMP"), _
															dvD_Cartellino(0).Item("TotOreRecuperoMP_CNG"), _
															dvD_Cartellino(0).Item("TotOrePausaPranzo"), _
															dvD_Cartellino(0).Item("Automatico"))
			dvD_Cartellino(0).Item("TotOreDaDareDSE") = CalcolaTotOreStraordinari( _
																dvD_Cartellino(0).Item("TotOreDovute"), _
																ConvertiMinutiToOre( _
																ConvertiOreToMinuti(dvD_Cartellino(0).Item("TotOreEffettuate")) + _
																ConvertiOreToMinuti(dvD_Cartellino(0).Item("TotOreDaDareDSR")), True))
		Else
			' Without the flag, CNG is cleared after the pause is computed, and worked hours and
			' DSE are recomputed without any CNG.
			dvD_Cartellino(0).Item("TotOrePausaPranzo") = DetPausaPranzoDV(dvD_SchemaLavoro, dvD_Timbratura, _
																				dvD_Cartellino(0).Item("Data"), _
																				dvD_Cartellino(0).Item("TotOreServizio"), _
																				dvD_Cartellino(0).Item("Note"))
			dvD_Cartellino(0).Item("TotOreRecuperoMP_CNG") = ""

			dvD_Cartellino(0).Item("TotOreEffettuate") = CalcolaTotOreEffettuate(dvD_SchemaLavoro, _
															dvD_FiltraggioOrario, _
															dvD_Cartellino(0).Item("Turno"), _
															dvD_Cartellino(0).Item("IDMansione1"), _
															dvD_Cartellino(0).Item("TotOreServizio"), _
															dvD_Cartellino(0).Item("TotOrePermessoNDR"), _
															dvD_Cartellino(0).Item("TotOreRecuperoMP"), _
															dvD_Cartellino(0).Item("TotOreRecuperoMP_CNG"), _
															dvD_Cartellino(0).Item("TotOrePausaPranzo"), _
															dvD_Cartellino(0).Item("Automatico"))
			dvD_Cartellino(0).Item("TotOreDaDareDSE") = CalcolaTotOreStraordinari( _
																dvD_Cartellino(0).Item("TotOreDovute"), _
																ConvertiMinutiToOre( _
																ConvertiOreToMinuti(dvD_Cartellino(0).Item("TotOreEffettuate")) + _
																ConvertiOreToMinuti(dvD_Cartellino(0).Item("TotOreDaDareDSR")), True))
		End If
		'--> Assegno gli indicatori per il giorno
		sTotDSE = CalcolaTotOreStraordinari(dvD_Cartellino(0).Item("TotOreEffettuate"), dvD_Cartellino(0).Item("TotOreDovute"))
		' Fills StrIndGiorno, RetValue and the flag arrays, which AssegnaStrIndGiornaliere then
		' writes back onto the card.
		DetCompetenzeGiornaliere(dsD_CartellinoSet.Tables(0), dvD_Timbratura, dvD_SchemaLavoro, _
										dvD_Cartellino(0).Item("Data"), dvD_Cartellino(0).Item("Turno"), dvD_Cartellino(0).Item("IDMansione1"), _
										DetIDToCod_Assenza(dvD_Cartellino(0).Item("IDAssenza1")), dvD_Cartellino(0).Item("TotOreServizio"), _
										dvD_Cartellino(0).Item("TotOreDovute"), dvD_Cartellino(0).Item("TotOreEffettuate"), sTotDSE, _
										dvD_Cartellino(0).Item("Guardia_Dalle"), dvD_Cartellino(0).Item("Guardia_Alle"), StrRetOrario, _
										dvD_Cartellino(0).Item("Rep_Dalle"), dvD_Cartellino(0).Item("Rep_Alle"), sDSR, StrIndGiorno, _
										dvD_Cartellino(0).Item("Note"), _
										RetValue, bIndStraordGiorno, bGuardiaGiorno, bRipGiorno, bGuArRepDomSabGiorno)

		AssegnaStrIndGiornaliere(StrIndGiorno, RetValue, bIndStraordGiorno, bGuardiaGiorno, bRipGiorno, bGuArRepDomSabGiorno, dvD_Cartellino)
		'--> Gestione errori
		If ConvertiOreToMinuti(dvD_Cartellino(0).Item("TotOreEffettuate")) >= 1200 Then
			aErroriFormali.Add(New String() {dvD_Cartellino(0).Item("Data"), "", "", "Anomalia nel totale ore", ""})
		End If
		' A Notte shift is reported when the mansione is not a night one and the absence is not
		' "@".
		If dvD_Cartellino(0).Item("Turno") = ModVarGlobaliApp.Turno.Notte AndAlso _
			IsMansione(dvD_Cartellino(0).Item("IDMansione1"), "Notte") = False AndAlso _
			DetIDToCod_Assenza(dvD_Cartellino(0).Item("IDAssenza1")) <> "@" Then
			aErroriFormali.Add(New String() {dvD_Cartellino(0).Item("Data"), "", "", "Turnetto sfalsato", ""})
		End If
		' A real absence (neither Nessuna nor "@") on a day that still has punches is reported as
		' an early return from absence.
		If dvD_Cartellino(0).Item("IDAssenza1") <> ModVarGlobaliApp.Assenza.Nessuna AndAlso _
			dvD_Cartellino(0).Item("IDAssenza1") <> DetDescToID_Assenza("@") AndAlso _
			dvD_Timbratura.Count > 0 Then
			aErroriFormali.Add(New String() {dvD_Cartellino(0).Item("Data"), "", "", "Rientro anticipato da una assenza", ""})
		End If
		' A Rientro Pomeridiano mansione is reported when IsGiornoRP says the schema does not
		' schedule it on that date.
		If IsMansione(dvD_Cartellino(0).Item("IDMansione1"), "Rientro Pomeridiano") Then
			If IsGiornoRP(dvD_SchemaLavoro, dvD_Cartellino(0).Item("Data"), "") = False Then
				aErroriFormali.Add(New String() {dvD_Cartellino(0).Item("Data"), "", "", "Rientro pom. non su giorno stabilito", ""})
			End If
		End If
		If bEntratoNotte Then
			aErroriFormali.Add(New String() {dvD_Cartellino(0).Item("Data"), "", "", "Entrata dopo la mezzanotte", ""})
		End If
    
	End Sub
#End Region

End Module
