' Imports employee data from a separate Access database into the main database over a chosen
' period. The chosen file is first copied to a working copy. Lookup tables are merged next, and
' their IDs are rewritten in the copy. Each source employee then replaces any same-named employee
' in the main database under a newly generated autonumber ID. Per-employee tables are deleted and
' reloaded for that ID, with dated tables limited to the period. Both connections stay open for
' the whole run; the Finally block closes them, deletes the copy and calls CompattaDataBase on the
' main database path.
Imports Microsoft.Win32
Imports Microsoft.Win32.Registry
Imports System.IO
Imports System.Data.Odbc
Imports System.Data.OleDb

Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class FrmImportaDati
    Inherits System.Windows.Forms.Form

    Private Sub FrmImportaDati_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The main connection is only configured here; AvviaImport_Click opens it and closes it in
        ' its Finally block.
        dcDBOverTime.ConnectionString = sConnectionStringDBServer

        ' PrimoGiornoMese and UltimoGiornoMese set the default period to the month containing
        ' today.
        dtpPeriodoDal.Value = PrimoGiornoMese(Now)
        dtpPeriodoAl.Value = UltimoGiornoMese(Now)

        editDBImport.Text = sDriveServer & sPathServer & "\Import\DBOverTimeT1.mdb"

    End Sub

    ''' <summary>
    ''' Only fills the path box; nothing is read until the import is started.
    ''' </summary>
    Private Sub editbtnDBImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editbtnDBImport.Click

        With OpenFileDialog1
            .Title = "Seleziona il file da importare"
            .ShowReadOnly = False
            .CheckPathExists = True
            .CheckFileExists = True
            .Multiselect = False
            .InitialDirectory = sDriveServer & sPathServer & "\Import"
            .Filter = "Tutti i files|*.*|DB Access|*.mdb"
            ' FilterIndex is one-based, so 2 preselects the Access filter rather than all files.
            .FilterIndex = 2
            If (.ShowDialog() = DialogResult.OK) Then

                editDBImport.Text = .FileName

            End If
        End With

    End Sub

    Private Sub AvviaImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAvviaImport.Click

        Dim daD_AnagraficaSorgente As OleDbDataAdapter
        Dim dcDBImport As OleDbConnection

        Dim cmdInsert As OleDbCommand
        Dim cmdSelect As OleDbCommand
        Dim cmdUpDate As OleDbCommand

        Dim dRow As DataRow
        Dim dSet As DataSet
        Dim dSetSorgente As DataSet

        Dim oFInfo As System.IO.FileInfo

        Dim iIDDipendenteOld As Integer
        Dim iIDDipendente2 As Integer
        Dim iIDDipendenteNew As Integer

        Dim iRow As Integer
        Dim iCol As Integer

        Dim sClausolaWherePeriodo As String
        Dim sClausolaWhereRicercaStraordinari As String

        Dim sFNameDestination As String


        Try

            ' The chosen path is checked only here; every later read goes to the working copy.
            If (System.IO.File.Exists(editDBImport.Text) = True) Then

                btnWebGetDataBase.Enabled = False
                btnAvviaImport.Enabled = False

                oFInfo = New System.IO.FileInfo(editDBImport.Text)

                ' The import works on a copy because ImportLookUpTable and the supervisor updates
                ' rewrite ID columns in it, so the chosen file is never written. A copy left from
                ' an earlier run is deleted first, since File.Copy without overwrite fails when
                ' the target exists.
                sFNameDestination = sDriveServer & sPathServer & "\Import\DBImportCopy.mdb"

                If (System.IO.File.Exists(sFNameDestination) = True) Then

                    System.IO.File.Delete(sFNameDestination)

                End If

                System.IO.File.Copy(editDBImport.Text, sFNameDestination)

                dcDBImport = New OleDbConnection
                dcDBImport.ConnectionString = sDBProvider & sFNameDestination & "; " & sDBPassword

                ' Both connections stay open across the loop, because each SELECT @@IDENTITY below
                ' must run on the connection that made the insert.
                dcDBOverTime.Open()

                dcDBImport.Open()

                ' Jet date literals are delimited by # and read month first, hence MM/dd/yyyy.
                ' Both bounds are inclusive, and the clause filters D_Cartellino and D_Timbratura
                ' by their Data column.
                sClausolaWherePeriodo = " AND (Data >= #" & Format(dtpPeriodoDal.Value, "MM/dd/yyyy") & "# AND Data <= #" & Format(dtpPeriodoAl.Value, "MM/dd/yyyy") & "#)"

                ' Month window by Anno/Mese, not by date. Example: November of year Y to February
                ' of Y+1 matches Mese 11-12 of Y and Mese 1-2 of Y+1; within one year, only the months between.
                sClausolaWhereRicercaStraordinari = " AND (Anno * 100 + Mese >= " & Me.dtpPeriodoDal.Value.ToString("yyyyMM") & _
                                                " AND Anno * 100 + Mese <= " & Me.dtpPeriodoAl.Value.ToString("yyyyMM") & ")"

                '------------------------------------------------------------------------------------------------------------------
                pgrImportazioneTotale.Maximum = 6
                ' The maximum of six matches the six ImportLookUpTable calls below, and each call
                ' adds one to this bar.
                pgrImportazioneTotale.Value = 0
                lblImportazioneTotale.Text = "Importazione LookupTable"

                '---
                'Importazione delle tabelle di lookupTable
                '---
                ImportLookUpTable(dcDBOverTime, dcDBImport, "LTCausale", "Codice = '<1>' AND Descrizione = '<2>'", daLTCausale)
                ImportLookUpTable(dcDBOverTime, dcDBImport, "LTExport", "Descrizione = '<2>'", daLTExport)
                ImportLookUpTable(dcDBOverTime, dcDBImport, "LTQualifica", "Codice = '<1>' AND Descrizione = '<2>'", daLTQualifica)
                ImportLookUpTable(dcDBOverTime, dcDBImport, "LTStampa", "Descrizione = '<2>'", daLTStampa)
                ' LTStruttura runs before LTServizio because it rewrites LTServizio.IDStruttura in
                ' the copy, so service rows inserted into the main table already carry main
                ' structure IDs. LTServizio is matched on Codice alone.
                ImportLookUpTable(dcDBOverTime, dcDBImport, "LTStruttura", "Codice = '<1>' AND Descrizione = '<2>'", daLTStruttura)
                ImportLookUpTable(dcDBOverTime, dcDBImport, "LTServizio", "Codice = '<1>'", daLTServizio)
                '---


                dSet = New DataSet()
                ' The main employee table is loaded once, and this same dSet receives every
                ' inserted employee row in the loop.
                LoadDataSet(daD_Anagrafica, dSet)

                daD_AnagraficaSorgente = New OleDbDataAdapter("SELECT * FROM D_Anagrafica ORDER BY Cognome, Nome", dcDBImport)
                dSetSorgente = New DataSet()
                daD_AnagraficaSorgente.Fill(dSetSorgente)

                ' The total bar is reused: after the lookup steps, its maximum becomes the number
                ' of source employees.
                pgrImportazioneTotale.Maximum = dSetSorgente.Tables(0).Rows.Count
                pgrImportazioneTotale.Value = 0

                For iRow = 0 To dSetSorgente.Tables(0).Rows.Count - 1

                    lblImportazioneParziale.Text = dSetSorgente.Tables(0).Rows(iRow).Item("Cognome") + " " + dSetSorgente.Tables(0).Rows(iRow).Item("Nome")

                    pgrImportazioneTotale.Value = iRow + 1
                    ' The partial bar starts at 1, and each of the ten ImportDati calls per
                    ' employee adds one.
                    pgrImportazioneParziale.Maximum = 12
                    pgrImportazioneParziale.Value = 1

                    lblImportazioneTotale.Text = "Importazione totale " + (iRow + 1).ToString() + " / " + dSetSorgente.Tables(0).Rows.Count.ToString()

                    ' Lets the labels and bars repaint during the long loop; both start buttons
                    ' were disabled above.
                    Application.DoEvents()

                    '------------------------------------------------------------------------------------------------------------
                    'Toglie il dipendente se è già presente
                    'Si usa il cognome e nome dove il cognome può essere diviso da moltissimi spazi bianchi
                    '------------------------------------------------------------------------------------------------------------
                    iIDDipendente2 = DetNominativoToIDDipendente(dcDBOverTime, dSetSorgente.Tables(0).Rows(iRow).Item("Cognome"), dSetSorgente.Tables(0).Rows(iRow).Item("Nome"))
                    ' The source ID locates this employee's rows in the copy and matches
                    ' supervisor references there.
                    iIDDipendenteOld = dSetSorgente.Tables(0).Rows(iRow).Item("IDDipendente")

                    ' The matched main row is deleted and replaced by a fresh insert, not updated,
                    ' so the employee always gets a new autonumber ID.
                    cmdUpDate = New OleDbCommand("DELETE FROM D_Anagrafica WHERE IDDipendente = " & iIDDipendente2, dcDBOverTime)

                    cmdUpDate.ExecuteNonQuery()

                    '------------------------------------------------------------------------------------------------------------
                    'Inserisce il dipendente con nuovo IDDipendente
                    '------------------------------------------------------------------------------------------------------------
                    dRow = dSet.Tables(0).NewRow

                    ' Every source column is copied by name, so the main D_Anagrafica must have
                    ' each source column or the assignment throws.
                    For iCol = 0 To dSetSorgente.Tables(0).Columns.Count - 1

                        dRow.Item(dSetSorgente.Tables(0).Columns(iCol).ColumnName) = dSetSorgente.Tables(0).Rows(iRow).Item(dSetSorgente.Tables(0).Columns(iCol).ColumnName)

                    Next

                    dSet.Tables(0).Rows.Add(dRow)

                    ' The row is written at once so that its autonumber can be read straight
                    ' after.
                    UpdateDataSet(daD_Anagrafica, dSet, Me.BindingContext(dSet, "D_Anagrafica"))

                    ' @@IDENTITY returns the last autonumber generated on dcDBOverTime, so it
                    ' yields the new employee ID only if daD_Anagrafica inserts through this same
                    ' connection.
                    cmdSelect = New OleDbCommand("SELECT @@IDENTITY", dcDBOverTime)
                    iIDDipendenteNew = cmdSelect.ExecuteScalar()

                    ' Runs only when a same-named employee existed. Its main rows in these four
                    ' tables move to the new ID, so history outside the period survives; rows
                    ' inside the period are then deleted and reloaded by ImportDati.
                    If (iIDDipendente2 > 0) Then

                        cmdInsert = New OleDbCommand("UPDATE D_Cartellino SET IDDipendente = " & iIDDipendenteNew & " WHERE IDDipendente = " & iIDDipendente2, dcDBOverTime)
                        cmdInsert.ExecuteNonQuery()

                        cmdInsert = New OleDbCommand("UPDATE D_Straordinario SET IDDipendente = " & iIDDipendenteNew & " WHERE IDDipendente = " & iIDDipendente2, dcDBOverTime)
                        cmdInsert.ExecuteNonQuery()

                        cmdInsert = New OleDbCommand("UPDATE D_StraordinarioRMP SET IDDipendente = " & iIDDipendenteNew & " WHERE IDDipendente = " & iIDDipendente2, dcDBOverTime)
                        cmdInsert.ExecuteNonQuery()

                        cmdInsert = New OleDbCommand("UPDATE D_Timbratura SET IDDipendente = " & iIDDipendenteNew & " WHERE IDDipendente = " & iIDDipendente2, dcDBOverTime)
                        cmdInsert.ExecuteNonQuery()

                    End If

                    '------------------------------------------------------------------------------------------------------------
                    'Aggiorna IDApicale ed IDCoordinatore
                    '------------------------------------------------------------------------------------------------------------
                    cmdInsert = New OleDbCommand("UPDATE D_Amministrazione SET IDApicale = " & (-iIDDipendenteNew) & " WHERE IDApicale = " & iIDDipendenteOld, dcDBImport)
                    cmdInsert.ExecuteNonQuery()

                    cmdInsert = New OleDbCommand("UPDATE D_Amministrazione SET IDCoordinatore = " & (-iIDDipendenteNew) & " WHERE IDCoordinatore = " & iIDDipendenteOld, dcDBImport)
                    cmdInsert.ExecuteNonQuery()
                    '------------------------------------------------------------------------------------------------------------
                    'Importazione delle tabelle che hanno come chiave IDDipendente
                    '------------------------------------------------------------------------------------------------------------
                    ImportDati(dcDBOverTime, dcDBImport, "D_Amministrazione", daD_Amministrazione, "", iIDDipendente2, iIDDipendenteOld, iIDDipendenteNew)
                    ImportDati(dcDBOverTime, dcDBImport, "D_Export", daD_Export, "", iIDDipendente2, iIDDipendenteOld, iIDDipendenteNew)
                    ImportDatiSchemaLavoro(dcDBOverTime, dcDBImport, iIDDipendente2, iIDDipendenteOld, iIDDipendenteNew)
                    ImportDati(dcDBOverTime, dcDBImport, "D_FiltraggioOrario", daD_FiltraggioOrario, "", iIDDipendente2, iIDDipendenteOld, iIDDipendenteNew)
                    ImportDati(dcDBOverTime, dcDBImport, "D_Cartellino", daD_Cartellino, sClausolaWherePeriodo, iIDDipendente2, iIDDipendenteOld, iIDDipendenteNew)
                    ImportDati(dcDBOverTime, dcDBImport, "D_Stampa", daD_Stampa, "", iIDDipendente2, iIDDipendenteOld, iIDDipendenteNew)
                    ' The overtime tables are limited by the Anno/Mese window, not by Data.
                    ImportDati(dcDBOverTime, dcDBImport, "D_Straordinario", daD_Straordinario, sClausolaWhereRicercaStraordinari, iIDDipendente2, iIDDipendenteOld, iIDDipendenteNew)
                    ImportDati(dcDBOverTime, dcDBImport, "D_StraordinarioRMP", daD_StraordinarioRMP, sClausolaWhereRicercaStraordinari, iIDDipendente2, iIDDipendenteOld, iIDDipendenteNew)
                    ImportDati(dcDBOverTime, dcDBImport, "D_Timbratura", daD_Timbratura, sClausolaWherePeriodo, iIDDipendente2, iIDDipendenteOld, iIDDipendenteNew)
                    ImportDati(dcDBOverTime, dcDBImport, "D_VisitaFiscale", daD_VisitaFiscale, "", iIDDipendente2, iIDDipendenteOld, iIDDipendenteNew)
                    ImportDati(dcDBOverTime, dcDBImport, "R_Contatori", daR_Contatori, "", iIDDipendente2, iIDDipendenteOld, iIDDipendenteNew)


                Next

                ' Supervisors were marked with the negated new ID so that a new ID equal to a later
                ' source ID is not matched again; the sign is restored here, in the main database.
                cmdInsert = New OleDbCommand("UPDATE D_Amministrazione SET IDApicale = -IDApicale WHERE IDApicale < 0", dcDBOverTime)
                ' Runs once after the loop, over all of D_Amministrazione in the main database,
                ' turning every negative supervisor ID there positive.
                cmdInsert.ExecuteNonQuery()

                cmdInsert = New OleDbCommand("UPDATE D_Amministrazione SET IDCoordinatore = -IDCoordinatore WHERE IDCoordinatore < 0", dcDBOverTime)
                cmdInsert.ExecuteNonQuery()

                MessageBox.Show("Importazione terminata.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Else

                MessageBox.Show("File da importare non presente.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If

        Catch exp As Exception

            ' Any error, including one rethrown by ImportLookUpTable or ImportDati, ends the run
            ' at that point and is only shown to the user.
            MessageBox.Show(exp.Message)

        Finally

            dcDBOverTime.Close()

            ' dcDBImport is Nothing when the file was missing, because it is created only inside
            ' the If.
            If (Not dcDBImport Is Nothing) Then
                dcDBImport.Close()
            End If

            If (System.IO.File.Exists(editDBImport.Text) = True) Then

                If (System.IO.File.Exists(sFNameDestination) = True) Then

                    System.IO.File.Delete(sFNameDestination)

                End If

            End If

            ' Called on every exit, including after an error or a missing file.
            CompattaDataBase(sDriveServer & sPathServer & "\" & "DBOverTime", True)

            btnWebGetDataBase.Enabled = True
            btnAvviaImport.Enabled = True
        End Try

    End Sub

    Private Sub btnEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEsci.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Matches each source lookup row against the main table using the filter template and inserts
    ''' it if there is no match. It records a {source ID, main ID} pair and then rewrites the
    ''' referencing columns in the copy (dc2). The main database's referencing rows are not touched.
    ''' Errors go on to the caller, which stops the import.
    ''' </summary>
    Private Sub ImportLookUpTable(ByVal dc As OleDbConnection, ByVal dc2 As OleDbConnection, ByVal sLTTabella As String, ByVal sLTRowFilter As String, ByVal daLT As OleDbDataAdapter)

        Dim cmdSelect As OleDbCommand
        Dim cmdUpDate As OleDbCommand

        Dim daLTSorgente As OleDbDataAdapter

        Dim dRow As DataRow
        Dim dSet As DataSet
        Dim dSetSorgente As DataSet
        Dim dView As DataView

        Dim iIDLT2 As Integer
        Dim iIDLTNew As Integer

        Dim iRow As Integer
        Dim iCol As Integer

        Dim sRowFilter As String

        Dim aIDLT As ArrayList

        Try

            '---
            pgrImportazioneTotale.Value = pgrImportazioneTotale.Value + 1
            Application.DoEvents()
            '---

            dSet = New DataSet()
            ' The main lookup table is loaded once per call, and rows inserted in the loop are
            ' added to it, so a later source row can match a row inserted earlier in the same
            ' call.
            LoadDataSet(daLT, dSet)

            daLTSorgente = New OleDbDataAdapter("SELECT * FROM " & sLTTabella, dc2)
            dSetSorgente = New DataSet()
            daLTSorgente.Fill(dSetSorgente)

            ' Each source row adds two pairs; the capacity of 128 only presizes the list.
            aIDLT = New ArrayList(128)

            pgrImportazioneParziale.Maximum = dSetSorgente.Tables(0).Rows.Count
            pgrImportazioneParziale.Value = 0

            For iRow = 0 To dSetSorgente.Tables(0).Rows.Count - 1

                pgrImportazioneParziale.Value = pgrImportazioneParziale.Value + 1
                Application.DoEvents()

                sRowFilter = sLTRowFilter

                ' Only the placeholders in each table's template are filled. Descrizione has
                ' single quotes doubled for the row-filter literal, so Ore d'ufficio becomes 'Ore
                ' d''ufficio'. Codice is inserted as it is.
                Select Case sLTTabella

                    Case "LTCausale", "LTQualifica", "LTStruttura"

                        sRowFilter = sRowFilter.Replace("<1>", CStr(dSetSorgente.Tables(0).Rows(iRow).Item("Codice")))
                        sRowFilter = sRowFilter.Replace("<2>", DirectCast(dSetSorgente.Tables(0).Rows(iRow).Item("Descrizione"), String).Replace("'", "''"))

                    Case "LTServizio"

                        sRowFilter = sRowFilter.Replace("<1>", CStr(dSetSorgente.Tables(0).Rows(iRow).Item("Codice")))

                    Case "LTExport", "LTStampa"

                        sRowFilter = sRowFilter.Replace("<2>", DirectCast(dSetSorgente.Tables(0).Rows(iRow).Item("Descrizione"), String).Replace("'", "''"))

                End Select

                ' With no match, the source row is inserted with all its columns copied by name;
                ' otherwise the first matching row's ID is reused.
                dView = FiltraDataTable(dSet.Tables(0), sRowFilter, "")
                If (dView.Count = 0) Then

                    dRow = dSet.Tables(0).NewRow

                    For iCol = 0 To dSetSorgente.Tables(0).Columns.Count - 1

                        dRow.Item(dSetSorgente.Tables(0).Columns(iCol).ColumnName) = dSetSorgente.Tables(0).Rows(iRow).Item(dSetSorgente.Tables(0).Columns(iCol).ColumnName)

                    Next

                    dSet.Tables(0).Rows.Add(dRow)

                    UpdateDataSet(daLT, dSet, Me.BindingContext(dSet, sLTTabella))

                    cmdSelect = New OleDbCommand("SELECT @@IDENTITY", dc)
                    ' Gives the ID just generated for the inserted row, provided daLT writes
                    ' through dc.
                    iIDLTNew = cmdSelect.ExecuteScalar()

                Else

                    iIDLTNew = dView.Item(0).Item("ID")

                End If

                iIDLT2 = dSetSorgente.Tables(0).Rows(iRow).Item("ID")
                ' Example: source ID 7 matched to main ID 12 gives {7, -12} and {-12, 12}. The
                ' UPDATEs below first turn every 7 in the copy into -12, so a main ID equal to
                ' another source ID is not matched again, then every -12 into 12.
                aIDLT.Add(New Integer() {iIDLT2, -iIDLTNew})
                aIDLT.Insert(0, New Integer() {-iIDLTNew, iIDLTNew})

            Next

            ' Walking backwards applies every {source, -main} pair before any {-main, main} pair.
            ' Example: with 7 to 12 and 12 to 20, the list is
            ' [{-20,20},{-12,12},{7,-12},{12,-20}]. So 12 becomes -20 and 7 becomes -12 before
            ' both turn positive; doing 7 to 12 then 12 to 20 directly would send both to 20.
            For iRow = aIDLT.Count - 1 To 0 Step -1

                Select Case CType(sLTTabella, String)

                    Case "LTCausale"

                        ' Only the copy's referencing columns change, so the rows later copied by
                        ' ImportDati already carry main lookup IDs.
                        cmdUpDate = New OleDbCommand("UPDATE D_Cartellino SET IDAssenza1 = " & aIDLT.Item(iRow)(1) & " WHERE IDAssenza1 = " & aIDLT.Item(iRow)(0), dc2)
                        cmdUpDate.ExecuteNonQuery()
                        cmdUpDate = New OleDbCommand("UPDATE D_Cartellino SET IDPermesso = " & aIDLT.Item(iRow)(1) & " WHERE IDPermesso = " & aIDLT.Item(iRow)(0), dc2)
                        cmdUpDate.ExecuteNonQuery()

                        cmdUpDate = New OleDbCommand("UPDATE D_VisitaFiscale SET IDAssenza = " & aIDLT.Item(iRow)(1) & " WHERE IDAssenza = " & aIDLT.Item(iRow)(0), dc2)
                        cmdUpDate.ExecuteNonQuery()

                    Case "LTExport"

                        cmdUpDate = New OleDbCommand("UPDATE D_Export SET IDExport = " & aIDLT.Item(iRow)(1) & " WHERE IDExport = " & aIDLT.Item(iRow)(0), dc2)
                        cmdUpDate.ExecuteNonQuery()

                    Case "LTQualifica"

                        cmdUpDate = New OleDbCommand("UPDATE D_Amministrazione SET IDQualifica1 = " & aIDLT.Item(iRow)(1) & " WHERE IDQualifica1 = " & aIDLT.Item(iRow)(0), dc2)
                        cmdUpDate.ExecuteNonQuery()

                        cmdUpDate = New OleDbCommand("UPDATE D_Amministrazione SET IDQualifica2 = " & aIDLT.Item(iRow)(1) & " WHERE IDQualifica2 = " & aIDLT.Item(iRow)(0), dc2)
                        cmdUpDate.ExecuteNonQuery()

                    Case "LTServizio"

                        cmdUpDate = New OleDbCommand("UPDATE D_Amministrazione SET IDServizio = " & aIDLT.Item(iRow)(1) & " WHERE IDServizio = " & aIDLT.Item(iRow)(0), dc2)
                        cmdUpDate.ExecuteNonQuery()
                        cmdUpDate = New OleDbCommand("UPDATE D_Straordinario SET IDServizio = " & aIDLT.Item(iRow)(1) & " WHERE IDServizio = " & aIDLT.Item(iRow)(0), dc2)
                        cmdUpDate.ExecuteNonQuery()

                    Case "LTStampa"

                        cmdUpDate = New OleDbCommand("UPDATE D_Stampa SET IDStampa = " & aIDLT.Item(iRow)(1) & " WHERE IDStampa = " & aIDLT.Item(iRow)(0), dc2)
                        cmdUpDate.ExecuteNonQuery()

                    Case "LTStruttura"

                        cmdUpDate = New OleDbCommand("UPDATE D_Amministrazione SET IDStruttura = " & aIDLT.Item(iRow)(1) & " WHERE IDStruttura = " & aIDLT.Item(iRow)(0), dc2)
                        cmdUpDate.ExecuteNonQuery()

                        cmdUpDate = New OleDbCommand("UPDATE LTServizio SET IDStruttura = " & aIDLT.Item(iRow)(1) & " WHERE IDStruttura = " & aIDLT.Item(iRow)(0), dc2)
                        cmdUpDate.ExecuteNonQuery()

                End Select

            Next

        Catch exp As Exception

            ' If an error occurs here, the remaining ID pairs are not applied to the copy, so the
            ' error goes on to the caller, which stops the import.
            Throw

        End Try

    End Sub

    ''' <summary>
    ''' Replaces one employee's rows of one table in the main database with the rows from the copy.
    ''' It deletes main rows for the matched ID or the new ID within the clause, then loads the main
    ''' table. It appends the source rows with IDDipendente set to the new ID and writes them in one
    ''' UpdateDataSet call.
    ''' </summary>
    Private Sub ImportDati(ByVal dc As OleDbConnection, ByVal dc2 As OleDbConnection, ByVal sTabella As String, ByVal daTabella As OleDbDataAdapter, ByVal sClausolaWherePeriodo As String, ByVal iIDDipendenteOld As Integer, ByVal iIDDipendente2 As Integer, ByVal iIDDipendenteNew As Integer)

        Dim cmdUpDate As OleDbCommand
        Dim daTabellaSorgente As OleDbDataAdapter

        Dim dRow As DataRow
        Dim dSet As DataSet
        Dim dSetSorgente As DataSet

        Dim iRow As Integer
        Dim iCol As Integer

        Try

            ' One step per call on the partial bar, whose maximum the caller sets for each
            ' employee.
            pgrImportazioneParziale.Value = pgrImportazioneParziale.Value + 1
            Application.DoEvents()

            ' Deleting by the new ID as well clears the rows the caller just re-pointed, so within
            ' the clause only source rows remain. The clause follows the closing parenthesis and
            ' must be empty or start with AND.
            cmdUpDate = New OleDbCommand("DELETE FROM " & sTabella & " WHERE (IDDipendente = " & iIDDipendenteOld & " OR IDDipendente = " & iIDDipendenteNew & ")" & sClausolaWherePeriodo, dc)
            cmdUpDate.ExecuteNonQuery()

            dSet = New DataSet()
            ' Loaded after the delete, so the removed rows are not in the set.
            LoadDataSet(daTabella, dSet)

            ' iIDDipendente2 here holds the caller's source ID.
            daTabellaSorgente = New OleDbDataAdapter("SELECT * FROM " & sTabella & " WHERE IDDipendente = " & iIDDipendente2 & sClausolaWherePeriodo, dc2)
            dSetSorgente = New DataSet()
            daTabellaSorgente.Fill(dSetSorgente)

            For iRow = 0 To dSetSorgente.Tables(0).Rows.Count - 1

                dRow = dSet.Tables(0).NewRow

                For iCol = 0 To dSetSorgente.Tables(0).Columns.Count - 1

                    ' Source columns absent from the main table are skipped, so the copy may carry
                    ' extra columns.
                    If (dSet.Tables(0).Columns.IndexOf(dSetSorgente.Tables(0).Columns(iCol).ColumnName) >= 0) Then

                        ' The employee link is forced to the new ID; every other matching column
                        ' is copied unchanged.
                        If (CType(dSetSorgente.Tables(0).Columns(iCol).ColumnName, String) = "IDDipendente") Then

                            dRow.Item(dSetSorgente.Tables(0).Columns(iCol).ColumnName) = iIDDipendenteNew

                        Else

                            dRow.Item(dSetSorgente.Tables(0).Columns(iCol).ColumnName) = dSetSorgente.Tables(0).Rows(iRow).Item(dSetSorgente.Tables(0).Columns(iCol).ColumnName)

                        End If

                    End If


                Next

                dSet.Tables(0).Rows.Add(dRow)

            Next

            ' With no source rows, the delete above still stands and nothing is added.
            UpdateDataSet(daTabella, dSet, Me.BindingContext(dSet, sTabella))

        Catch exp As Exception

            ' The rows may already be deleted, so the error goes on to the caller, which stops
            ' the import.
            Throw

        End Try

    End Sub

End Class
