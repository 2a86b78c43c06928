' Copies historical data into the application database that the form reaches through dcDBOverTime.
' The services handler reads an ODBC xBase source and writes LTServizio rows. The personal-data,
' work-schedule and counter handlers each call a helper twice, once per staff category. The
' reports handler gives every joined employee D_Stampa rows chosen from profession, entity and
' option fields. Each database handler opens dcDBOverTime on entry and closes it in its Finally
' block, so the connection must be closed when a button is clicked. Progress goes to
' lblAvanzamento.
Imports System.Data.OleDb

Imports Microsoft.Data.Odbc

Imports OverTime.NET.ModFunzioniUtili
Imports OverTime.NET.ModVarGlobaliApp

Partial Public Class FrmImportStorico
	Inherits System.Windows.Forms.Form

#Region " Controlli "

	''' <summary>
	''' Streams every Servizi record, in CodServ order, into one reused parameterised insert on
	''' LTServizio. It then reloads the in-memory service lookup so the rest of the form sees the
	''' new codes. No transaction is used, so rows inserted before a failure stay in the database.
	''' </summary>
	Private Sub btnImport_Servizi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport_Servizi.Click

		Dim cnServizio As Microsoft.Data.Odbc.OdbcConnection = Nothing

		Try
			' The source is reached through a system DSN rather than a file path, so that DSN must
			' exist on the machine that runs the import.
			Dim ConnStr_ODBC As String = "DSN=MS xBase Personal;"
			cnServizio = New Microsoft.Data.Odbc.OdbcConnection(ConnStr_ODBC)
			cnServizio.Open()

			' Opened here because the insert command and the later lookup reload both run on it;
			' the Finally block closes it.
			dcDBOverTime.Open()

			Dim ODBCCmd As String = "SELECT * FROM Servizi ORDER BY CodServ"
			Dim Comando_ODBC As New Microsoft.Data.Odbc.OdbcCommand(ODBCCmd, cnServizio)
			Dim ODBCReader As Microsoft.Data.Odbc.OdbcDataReader
			ODBCReader = Comando_ODBC.ExecuteReader()

			' OleDb binds the ? markers by position, not by name, so the order of the
			' Parameters.Add calls below must match the column list exactly. The names only serve
			' the Parameters(...) lookups in the loop.
			Dim OleDbCmd As String = "INSERT INTO LTServizio(IDStruttura,Codice,Descrizione,Ubicazione,Telefono1,Telefono2,Telefono3,Fax) VALUES (?,?,?,?,?,?,?,?)"
			Dim Comando_OleDb As New OleDbCommand(OleDbCmd, dcDBOverTime)

			Comando_OleDb.Parameters.Add(New OleDbParameter("IDStruttura", OleDbType.Integer, 0, "IDStruttura"))
			Comando_OleDb.Parameters.Add(New OleDbParameter("Codice", OleDbType.VarWChar, 20, "Codice"))
			Comando_OleDb.Parameters.Add(New OleDbParameter("Descrizione", OleDbType.VarWChar, 50, "Descrizione"))
			Comando_OleDb.Parameters.Add(New OleDbParameter("Ubicazione", OleDbType.VarWChar, 30, "Ubicazione"))
			Comando_OleDb.Parameters.Add(New OleDbParameter("Telefono1", OleDbType.VarWChar, 15, "Telefono1"))
			Comando_OleDb.Parameters.Add(New OleDbParameter("Telefono2", OleDbType.VarWChar, 15, "Telefono2"))
			Comando_OleDb.Parameters.Add(New OleDbParameter("Telefono3", OleDbType.VarWChar, 15, "Telefono3"))
			Comando_OleDb.Parameters.Add(New OleDbParameter("Fax", OleDbType.VarWChar, 15, "Fax"))

			Dim IndiceCnt As Integer = 0
			Do While ODBCReader.Read = True

				' Records with a null CodServ are skipped entirely: no insert, and the progress
				' counter does not advance.
				If ODBCReader.Item("CodServ") Is DBNull.Value = False Then

					Comando_OleDb.Parameters("IDStruttura").Value = 1	'LA TABELLA IN CUI RICAVARE L'ID DALLA DESCRIZIONE E' VUOTA
					Comando_OleDb.Parameters("Codice").Value = ODBCReader.Item("CodServ")
					Comando_OleDb.Parameters("Descrizione").Value = ODBCReader.Item("DescrServ")
					' The contact fields have no source column, so each inserted service gets
					' empty strings rather than nulls.
					Comando_OleDb.Parameters("Ubicazione").Value = ""
					Comando_OleDb.Parameters("Telefono1").Value = ""
					Comando_OleDb.Parameters("Telefono2").Value = ""
					Comando_OleDb.Parameters("Telefono3").Value = ""
					Comando_OleDb.Parameters("Fax").Value = ""

					Comando_OleDb.ExecuteNonQuery()

					' Counts only the inserted services; skipped null-code records are not
					' included.
					IndiceCnt += 1
					lblAvanzamento.Text = "Elaborati: " & IndiceCnt
					' Lets the form repaint the progress label during a long import; it also
					' processes any other pending UI input at this point.
					Application.DoEvents()

				End If
			Loop
			ODBCReader.Close()
			cnServizio.Close()

			' Runs while dcDBOverTime is still open, because SetLookUpTableDB is handed that
			' connection. Each entry's display text is the code and description joined by " - ",
			' so code A1 with description X shows as "A1 - X".
			dtComuni.dtLTServizio.Rows.Clear()
			dtComuni.dtLTServizio = dtComuni.SetLookUpTableDB(dcDBOverTime, "Select ID,Codice + ' - ' + Descrizione AS Descrizione From LTServizio Order By Codice,Descrizione")

			MessageBox.Show("Import Servizi terminato con successo.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)

		Catch ex As Exception
			' Any failure in opening, reading, inserting or reloading ends up here as a bare
			' message. The success box is then not shown.
			MessageBox.Show(ex.Message)
		Finally
			' cnServizio stays Nothing if its constructor failed, hence the check. dcDBOverTime is
			' closed unconditionally so the next handler can open it again.
			If Not cnServizio Is Nothing Then cnServizio.Close()
			dcDBOverTime.Close()
		End Try

	End Sub

	''' <summary>
	''' Each of these three handlers runs its helper first with "Medico" and then with "Parame", in
	''' that order. The success message is shown after both calls return.
	''' </summary>
	Private Sub btnImport_DatiAnagrafici_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport_DatiAnagrafici.Click

		ImportDatiAnagrafici("Medico")
		ImportDatiAnagrafici("Parame")

		MessageBox.Show("Import dati Anagrafici terminato con successo.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
	End Sub

	Private Sub btnImport_SchemiLavoro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport_SchemiLavoro.Click

		ImportSchemiLavoro("Medico")
		ImportSchemiLavoro("Parame")

		MessageBox.Show("Import dati Schemi Lavoro terminato con successo.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
	End Sub

	Private Sub btnImport_Contatori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport_Contatori.Click

		ImportContatori("Medico")
		ImportContatori("Parame")

		MessageBox.Show("Import dati Contatori terminato con successo.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
	End Sub

	''' <summary>
	''' Assigns report entitlements to every employee. Each matched employee gets a default card
	''' row, plus extra rows chosen by profession (IDProfessione), entity (IDEnte), the OpzioneNS
	''' value and, for some staff, the counting mode (IDConteggio). Example: a NonDocente at
	''' Universitario with OpzioneNS 0 and IDConteggio Turno3 gets 1 + 5 + 2 = 8 rows, and a Docente
	''' at Universitario gets 1 + 4 = 5.
	''' </summary>
	Private Sub btnImport_Stampe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport_Stampe.Click

		' Declared without initialisers, so both are Nothing if an earlier Open throws; the
		' Finally block checks for that before closing.
		Dim cnStampe As OleDb.OleDbConnection
		Dim cnStampa As OleDb.OleDbConnection

		Try
			dcDBOverTime.Open()

			' Three connections to the same database are used. dcDBOverTime stays busy with the
			' open employee reader, cnStampa runs the inserts, and cnStampe serves the report-name
			' lookups. This keeps the reader's connection free of other commands while the reader
			' is open.
			cnStampa = New OleDb.OleDbConnection(dcDBOverTime.ConnectionString)
			cnStampa.Open()

			cnStampe = New OleDb.OleDbConnection(dcDBOverTime.ConnectionString)
			cnStampe.Open()

			'--- Colleziono i dipendenti
			Dim Sql As String = "SELECT * FROM D_Anagrafica, D_Amministrazione, D_SchemaLavoro WHERE D_Anagrafica.IDDipendente = D_Amministrazione.IDDipendente AND D_Anagrafica.IDDipendente = D_SchemaLavoro.IDDipendente"
			' Inner join on IDDipendente: employees missing a row in D_Amministrazione or
			' D_SchemaLavoro are skipped. An employee with several matching rows is processed once
			' per row and gets its report rows repeated.
			Dim Comando_Leggi As New OleDb.OleDbCommand(Sql, dcDBOverTime)
			Dim Reader_Leggi As OleDbDataReader = Comando_Leggi.ExecuteReader

			'--- Inserisco le stampe ad ogni dipendente
			Sql = "INSERT INTO D_Stampa(IDDipendente,IDStampa,Valido_Dal,Valido_Al) VALUES (?,?,?,?)"
			' One command is reused for every insert; only parameter values change. As with the
			' services import, the markers bind by the order of the Add calls.
			Dim Comando_Inserisci As New OleDb.OleDbCommand(Sql, cnStampa)
			Comando_Inserisci.Parameters.Add(New OleDbParameter("IDDipendente", OleDbType.Integer, 0, "IDDipendente"))
			Comando_Inserisci.Parameters.Add(New OleDbParameter("IDStampa", OleDbType.Integer, 0, "IDStampa"))
			Comando_Inserisci.Parameters.Add(New OleDbParameter("Valido_Dal", OleDbType.Date, 0, "Valido_Dal"))
			Comando_Inserisci.Parameters.Add(New OleDbParameter("Valido_Al", OleDbType.Date, 0, "Valido_Al"))

			Dim IndiceCnt As Integer = 0
			Do While Reader_Leggi.Read = True

				' Read by its table-qualified name because IDDipendente exists in all three joined
				' tables.
				Dim IDDipendente As Integer = Reader_Leggi.Item("D_Anagrafica.IDDipendente")

				Comando_Inserisci.Parameters("IDDipendente").Value = IDDipendente
				' Every matched employee gets this default card, whatever their profession or
				' entity. The report ID is resolved from its description through cnStampe on each
				' insert.
				Comando_Inserisci.Parameters("IDStampa").Value = DetDescrToIDStampa(cnStampe, "Cartellino standard")
				Comando_Inserisci.Parameters("Valido_Dal").Value = DateSerial(1993, 1, 1)
				' Every row gets the same validity window: a fixed start, ending 31 December ten
				' years after the current year (run in year Y, it ends in year Y+10).
				Comando_Inserisci.Parameters("Valido_Al").Value = DateSerial(Now.Year + 10, 12, 31)

				Comando_Inserisci.ExecuteNonQuery()

				' Late-bound comparisons of the reader's Object values against the enum members.
				' The four profession blocks below test different IDProfessione values, so at most
				' one of them adds rows for a given employee.
				If Reader_Leggi.Item("IDProfessione") = Professione.Docente AndAlso Reader_Leggi.Item("IDEnte") = Ente.Universitario Then

					' Parameter values persist between ExecuteNonQuery calls; every insert here
					' reassigns all four, so no value from the previous row carries over.
					Comando_Inserisci.Parameters("IDDipendente").Value = IDDipendente
					Comando_Inserisci.Parameters("IDStampa").Value = DetDescrToIDStampa(cnStampe, "Tabellone Medici Strutturati - UNI - A3")
					Comando_Inserisci.Parameters("Valido_Dal").Value = DateSerial(1993, 1, 1)
					Comando_Inserisci.Parameters("Valido_Al").Value = DateSerial(Now.Year + 10, 12, 31)

					Comando_Inserisci.ExecuteNonQuery()

					Comando_Inserisci.Parameters("IDDipendente").Value = IDDipendente
					Comando_Inserisci.Parameters("IDStampa").Value = DetDescrToIDStampa(cnStampe, "Tabellone Medici Strutturati - UNI - A4")
					Comando_Inserisci.Parameters("Valido_Dal").Value = DateSerial(1993, 1, 1)
					Comando_Inserisci.Parameters("Valido_Al").Value = DateSerial(Now.Year + 10, 12, 31)

					Comando_Inserisci.ExecuteNonQuery()

					Comando_Inserisci.Parameters("IDDipendente").Value = IDDipendente
					Comando_Inserisci.Parameters("IDStampa").Value = DetDescrToIDStampa(cnStampe, "Riep. Str. e Ind. Medici - UNI")
					Comando_Inserisci.Parameters("Valido_Dal").Value = DateSerial(1993, 1, 1)
					Comando_Inserisci.Parameters("Valido_Al").Value = DateSerial(Now.Year + 10, 12, 31)

					Comando_Inserisci.ExecuteNonQuery()

					Comando_Inserisci.Parameters("IDDipendente").Value = IDDipendente
					Comando_Inserisci.Parameters("IDStampa").Value = DetDescrToIDStampa(cnStampe, "Bellandi Medici - UNI")
					Comando_Inserisci.Parameters("Valido_Dal").Value = DateSerial(1993, 1, 1)
					Comando_Inserisci.Parameters("Valido_Al").Value = DateSerial(Now.Year + 10, 12, 31)

					Comando_Inserisci.ExecuteNonQuery()

				ElseIf Reader_Leggi.Item("IDProfessione") = Professione.Docente AndAlso Reader_Leggi.Item("IDEnte") = Ente.Regionale Then

					Comando_Inserisci.Parameters("IDDipendente").Value = IDDipendente
					Comando_Inserisci.Parameters("IDStampa").Value = DetDescrToIDStampa(cnStampe, "Tabellone Medici Strutturati - REG - A3")
					Comando_Inserisci.Parameters("Valido_Dal").Value = DateSerial(1993, 1, 1)
					Comando_Inserisci.Parameters("Valido_Al").Value = DateSerial(Now.Year + 10, 12, 31)

					Comando_Inserisci.ExecuteNonQuery()

					Comando_Inserisci.Parameters("IDDipendente").Value = IDDipendente
					Comando_Inserisci.Parameters("IDStampa").Value = DetDescrToIDStampa(cnStampe, "Tabellone Medici Strutturati - REG - A4")
					Comando_Inserisci.Parameters("Valido_Dal").Value = DateSerial(1993, 1, 1)
					Comando_Inserisci.Parameters("Valido_Al").Value = DateSerial(Now.Year + 10, 12, 31)

					Comando_Inserisci.ExecuteNonQuery()

					Comando_Inserisci.Parameters("IDDipendente").Value = IDDipendente
					Comando_Inserisci.Parameters("IDStampa").Value = DetDescrToIDStampa(cnStampe, "Riep. Str. e Ind. Medici - REG")
					Comando_Inserisci.Parameters("Valido_Dal").Value = DateSerial(1993, 1, 1)
					Comando_Inserisci.Parameters("Valido_Al").Value = DateSerial(Now.Year + 10, 12, 31)

					Comando_Inserisci.ExecuteNonQuery()

				End If

				' OpzioneNS equal to 0 selects the "Strutturato" report set; values above 0 are
				' handled by the separate block further down. University staff in this set get
				' five reports, and regional staff in the ElseIf get three.
				If Reader_Leggi.Item("IDProfessione") = Professione.NonDocente AndAlso Reader_Leggi.Item("IDEnte") = Ente.Universitario AndAlso Reader_Leggi.Item("OpzioneNS") = 0 Then

					Comando_Inserisci.Parameters("IDDipendente").Value = IDDipendente
					Comando_Inserisci.Parameters("IDStampa").Value = DetDescrToIDStampa(cnStampe, "Tabellone Personale Strutturato - UNI - A3")
					Comando_Inserisci.Parameters("Valido_Dal").Value = DateSerial(1993, 1, 1)
					Comando_Inserisci.Parameters("Valido_Al").Value = DateSerial(Now.Year + 10, 12, 31)

					Comando_Inserisci.ExecuteNonQuery()

					Comando_Inserisci.Parameters("IDDipendente").Value = IDDipendente
					Comando_Inserisci.Parameters("IDStampa").Value = DetDescrToIDStampa(cnStampe, "Tabellone Personale Strutturato - UNI - A4")
					Comando_Inserisci.Parameters("Valido_Dal").Value = DateSerial(1993, 1, 1)
					Comando_Inserisci.Parameters("Valido_Al").Value = DateSerial(Now.Year + 10, 12, 31)

					Comando_Inserisci.ExecuteNonQuery()

					Comando_Inserisci.Parameters("IDDipendente").Value = IDDipendente
					Comando_Inserisci.Parameters("IDStampa").Value = DetDescrToIDStampa(cnStampe, "Riep. Straordinario Personale Strutturato - UNI")
					Comando_Inserisci.Parameters("Valido_Dal").Value = DateSerial(1993, 1, 1)
					Comando_Inserisci.Parameters("Valido_Al").Value = DateSerial(Now.Year + 10, 12, 31)

					Comando_Inserisci.ExecuteNonQuery()

					Comando_Inserisci.Parameters("IDDipendente").Value = IDDipendente
					Comando_Inserisci.Parameters("IDStampa").Value = DetDescrToIDStampa(cnStampe, "Riep. Indennità Personale Strutturato - UNI")
					Comando_Inserisci.Parameters("Valido_Dal").Value = DateSerial(1993, 1, 1)
					Comando_Inserisci.Parameters("Valido_Al").Value = DateSerial(Now.Year + 10, 12, 31)

					Comando_Inserisci.ExecuteNonQuery()

					Comando_Inserisci.Parameters("IDDipendente").Value = IDDipendente
					Comando_Inserisci.Parameters("IDStampa").Value = DetDescrToIDStampa(cnStampe, "Riep. Str. e Ind. Personale Strutturato - UNI")
					Comando_Inserisci.Parameters("Valido_Dal").Value = DateSerial(1993, 1, 1)
					Comando_Inserisci.Parameters("Valido_Al").Value = DateSerial(Now.Year + 10, 12, 31)

					Comando_Inserisci.ExecuteNonQuery()

					' Only the two shift-based counting modes add the two letter reports, on top
					' of the reports already inserted for this employee.
					If Reader_Leggi.Item("IDConteggio") = Conteggio.Turno3 OrElse Reader_Leggi.Item("IDConteggio") = Conteggio.Turno2_RipVariabile Then

						Comando_Inserisci.Parameters("IDDipendente").Value = IDDipendente
						Comando_Inserisci.Parameters("IDStampa").Value = DetDescrToIDStampa(cnStampe, "Lettera Sfondamenti Personale Strutturato - UNI")
						Comando_Inserisci.Parameters("Valido_Dal").Value = DateSerial(1993, 1, 1)
						Comando_Inserisci.Parameters("Valido_Al").Value = DateSerial(Now.Year + 10, 12, 31)

						Comando_Inserisci.ExecuteNonQuery()

						Comando_Inserisci.Parameters("IDDipendente").Value = IDDipendente
						Comando_Inserisci.Parameters("IDStampa").Value = DetDescrToIDStampa(cnStampe, "Lettera Festività Personale Strutturato - UNI")
						Comando_Inserisci.Parameters("Valido_Dal").Value = DateSerial(1993, 1, 1)
						Comando_Inserisci.Parameters("Valido_Al").Value = DateSerial(Now.Year + 10, 12, 31)

						Comando_Inserisci.ExecuteNonQuery()

					End If

				ElseIf Reader_Leggi.Item("IDProfessione") = Professione.NonDocente AndAlso Reader_Leggi.Item("IDEnte") = Ente.Regionale AndAlso Reader_Leggi.Item("OpzioneNS") = 0 Then

					Comando_Inserisci.Parameters("IDDipendente").Value = IDDipendente
					Comando_Inserisci.Parameters("IDStampa").Value = DetDescrToIDStampa(cnStampe, "Tabellone Personale Strutturato - REG - A3")
					Comando_Inserisci.Parameters("Valido_Dal").Value = DateSerial(1993, 1, 1)
					Comando_Inserisci.Parameters("Valido_Al").Value = DateSerial(Now.Year + 10, 12, 31)

					Comando_Inserisci.ExecuteNonQuery()

					Comando_Inserisci.Parameters("IDDipendente").Value = IDDipendente
					Comando_Inserisci.Parameters("IDStampa").Value = DetDescrToIDStampa(cnStampe, "Tabellone Personale Strutturato - REG - A4")
					Comando_Inserisci.Parameters("Valido_Dal").Value = DateSerial(1993, 1, 1)
					Comando_Inserisci.Parameters("Valido_Al").Value = DateSerial(Now.Year + 10, 12, 31)

					Comando_Inserisci.ExecuteNonQuery()

					Comando_Inserisci.Parameters("IDDipendente").Value = IDDipendente
					Comando_Inserisci.Parameters("IDStampa").Value = DetDescrToIDStampa(cnStampe, "Riep. Str. e Ind. Personale Strutturato - REG")
					Comando_Inserisci.Parameters("Valido_Dal").Value = DateSerial(1993, 1, 1)
					Comando_Inserisci.Parameters("Valido_Al").Value = DateSerial(Now.Year + 10, 12, 31)

					Comando_Inserisci.ExecuteNonQuery()

					If Reader_Leggi.Item("IDConteggio") = Conteggio.Turno3 OrElse Reader_Leggi.Item("IDConteggio") = Conteggio.Turno2_RipVariabile Then

						Comando_Inserisci.Parameters("IDDipendente").Value = IDDipendente
						Comando_Inserisci.Parameters("IDStampa").Value = DetDescrToIDStampa(cnStampe, "Lettera Sfondamenti Personale Strutturato - REG")
						Comando_Inserisci.Parameters("Valido_Dal").Value = DateSerial(1993, 1, 1)
						Comando_Inserisci.Parameters("Valido_Al").Value = DateSerial(Now.Year + 10, 12, 31)

						Comando_Inserisci.ExecuteNonQuery()

						Comando_Inserisci.Parameters("IDDipendente").Value = IDDipendente
						Comando_Inserisci.Parameters("IDStampa").Value = DetDescrToIDStampa(cnStampe, "Lettera Festività Personale Strutturato - REG")
						Comando_Inserisci.Parameters("Valido_Dal").Value = DateSerial(1993, 1, 1)
						Comando_Inserisci.Parameters("Valido_Al").Value = DateSerial(Now.Year + 10, 12, 31)

						Comando_Inserisci.ExecuteNonQuery()

					End If

				End If

				' The "Non Strutturato" set exists only for university NonDocente staff with a
				' positive OpzioneNS. A regional employee with OpzioneNS above 0 receives just the
				' default card.
				If Reader_Leggi.Item("IDProfessione") = Professione.NonDocente AndAlso Reader_Leggi.Item("IDEnte") = Ente.Universitario AndAlso Reader_Leggi.Item("OpzioneNS") > 0 Then

					Comando_Inserisci.Parameters("IDDipendente").Value = IDDipendente
					Comando_Inserisci.Parameters("IDStampa").Value = DetDescrToIDStampa(cnStampe, "Tabellone Personale Non Strutturato - UNI - A3")
					Comando_Inserisci.Parameters("Valido_Dal").Value = DateSerial(1993, 1, 1)
					Comando_Inserisci.Parameters("Valido_Al").Value = DateSerial(Now.Year + 10, 12, 31)

					Comando_Inserisci.ExecuteNonQuery()

					Comando_Inserisci.Parameters("IDDipendente").Value = IDDipendente
					Comando_Inserisci.Parameters("IDStampa").Value = DetDescrToIDStampa(cnStampe, "Tabellone Personale Non Strutturato - UNI - A4")
					Comando_Inserisci.Parameters("Valido_Dal").Value = DateSerial(1993, 1, 1)
					Comando_Inserisci.Parameters("Valido_Al").Value = DateSerial(Now.Year + 10, 12, 31)

					Comando_Inserisci.ExecuteNonQuery()

					Comando_Inserisci.Parameters("IDDipendente").Value = IDDipendente
					Comando_Inserisci.Parameters("IDStampa").Value = DetDescrToIDStampa(cnStampe, "Riep. Str. e Ind. Personale Non Strutturato - UNI")
					Comando_Inserisci.Parameters("Valido_Dal").Value = DateSerial(1993, 1, 1)
					Comando_Inserisci.Parameters("Valido_Al").Value = DateSerial(Now.Year + 10, 12, 31)

					Comando_Inserisci.ExecuteNonQuery()
				End If

				' Specializzando staff get only the A3 and A4 boards, and only when the entity is
				' Universitario.
				If Reader_Leggi.Item("IDProfessione") = Professione.Specializzando AndAlso Reader_Leggi.Item("IDEnte") = Ente.Universitario Then

					Comando_Inserisci.Parameters("IDDipendente").Value = IDDipendente
					Comando_Inserisci.Parameters("IDStampa").Value = DetDescrToIDStampa(cnStampe, "Tabellone Medici Specializzandi - UNI - A3")
					Comando_Inserisci.Parameters("Valido_Dal").Value = DateSerial(1993, 1, 1)
					Comando_Inserisci.Parameters("Valido_Al").Value = DateSerial(Now.Year + 10, 12, 31)

					Comando_Inserisci.ExecuteNonQuery()

					Comando_Inserisci.Parameters("IDDipendente").Value = IDDipendente
					Comando_Inserisci.Parameters("IDStampa").Value = DetDescrToIDStampa(cnStampe, "Tabellone Medici Specializzandi - UNI - A4")
					Comando_Inserisci.Parameters("Valido_Dal").Value = DateSerial(1993, 1, 1)
					Comando_Inserisci.Parameters("Valido_Al").Value = DateSerial(Now.Year + 10, 12, 31)

					Comando_Inserisci.ExecuteNonQuery()
				End If

				' Counts employee rows read from the join, not D_Stampa rows inserted, so one
				' increment can stand for between one and eight inserts.
				IndiceCnt += 1
				lblAvanzamento.Text = "Elaborati: " & IndiceCnt
				Application.DoEvents()

			Loop
			' Closed before the success message; on the exception path the reader is left open and
			' only its connection is closed in the Finally block.
			Reader_Leggi.Close()

			MessageBox.Show("Import Stampe terminato con successo.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)

		Catch ex As Exception
			MessageBox.Show(ex.Message)
		Finally
			' Both connections are checked for Nothing because an exception can occur before
			' either has been created; dcDBOverTime is closed last so the next import can open it
			' again.
			If Not cnStampe Is Nothing Then cnStampe.Close()
			If Not cnStampa Is Nothing Then cnStampa.Close()
			dcDBOverTime.Close()
		End Try

	End Sub

#End Region

End Class
