' Runs one-off maintenance on the database behind the shared dcDBOverTime connection, one button
' handler per task. Each handler opens that connection, runs fixed or parameterized UPDATE and
' DELETE statements, reports success or the exception message in a message box, and closes the
' connection again in Finally. Handlers that loop over a DataReader open a second connection with
' the same connection string for their writes, because a connection busy with an open reader
' cannot run other commands. The handlers share no state besides dcDBOverTime and can run in any
' order.
#Region " Imports "

Imports System.Data.OleDb
Imports System.Collections
Imports System.Windows.Forms

#End Region

Partial Public Class FrmImportStorico
    Inherits System.Windows.Forms.Form

#Region " Codice generato da Progettazione Windows Form "

#End Region

    ''' <summary>
    ''' Moves every timbratura and cartellino from an old employee ID to a new one, using a fixed
    ''' table of pairs applied in list order; a new ID equal to a later old ID would be moved again,
    ''' and in this list none are.
    ''' </summary>
    Private Sub btnCompletaTimbrature_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCompletaTimbrature.Click
        Try
            Dim MyCmdOleDB As OleDbCommand
            Dim l As Integer
            ' Each element is a two-item Integer array {new ID, old ID}; 24 is only the starting
            ' capacity, and six pairs are added.
            Dim CodSost As New ArrayList(24)
            Dim ErroreLavoro As Exception

            Try
                'Codici da inserire
                CodSost.Add(New Integer() {338, 61})
                CodSost.Add(New Integer() {339, 128})
                CodSost.Add(New Integer() {340, 150})
                CodSost.Add(New Integer() {341, 180})
                CodSost.Add(New Integer() {342, 229})
                CodSost.Add(New Integer() {312, 231})

                dcDBOverTime.Open()
                ' Aggiorna tutte le timbratura di una persona con un altra

                MyCmdOleDB = New OleDbCommand("UPDATE D_Timbratura SET IDDipendente = ? WHERE IDDipendente = ?", dcDBOverTime)
                ' OleDb binds parameters by position, not by name, so they must be added in the
                ' order of the ? marks: first the SET value, then the WHERE value.
                MyCmdOleDB.Parameters.Add(New OleDbParameter("IDDipendente", OleDbType.Integer, 0, "IDDipendente"))
                MyCmdOleDB.Parameters.Add(New OleDbParameter("IDDipendente2", OleDbType.Integer, 0, "IDDipendente2"))
                l = 0
                While l < CodSost.Count
                    ' For the pair {338, 61}, every D_Timbratura row with IDDipendente 61 gets
                    ' IDDipendente 338.
                    MyCmdOleDB.Parameters(0).Value = CodSost.Item(l)(0) ' Nuovo Codice
                    MyCmdOleDB.Parameters(1).Value = CodSost.Item(l)(1) ' Vecchio Codice
                    MyCmdOleDB.ExecuteNonQuery()

                    l += 1
                End While

                ' Aggiorna tutte i Cartellini di una persona con un altra
                MyCmdOleDB = New OleDbCommand("UPDATE D_Cartellino SET IDDipendente = ? WHERE IDDipendente = ?", dcDBOverTime)
                ' Same two-parameter layout rebuilt for D_Cartellino; the two loops share no
                ' transaction, so an error here leaves the D_Timbratura changes already written.
                MyCmdOleDB.Parameters.Add(New OleDbParameter("IDDipendente", OleDbType.Integer, 0, "IDDipendente"))
                MyCmdOleDB.Parameters.Add(New OleDbParameter("IDDipendente2", OleDbType.Integer, 0, "IDDipendente2"))
                l = 0
                While l < CodSost.Count
                    MyCmdOleDB.Parameters(0).Value = CodSost.Item(l)(0) ' Nuovo Codice
                    MyCmdOleDB.Parameters(1).Value = CodSost.Item(l)(1) ' Vecchio Codice
                    MyCmdOleDB.ExecuteNonQuery()
                    l += 1
                End While

                MessageBox.Show("Operazione completata con successo.")
            Catch ErroreLavoro
                MessageBox.Show(ErroreLavoro.Message)
            End Try
        Finally
            ' Closing a connection that is already closed does nothing, so this is harmless after
            ' the Try block.
            dcDBOverTime.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Sets each employee's UserNameWeb in D_Amministrazione to the CodiceFiscale read from
    ''' D_Anagrafica.
    ''' </summary>
    Private Sub btnAttivaUserNameWeb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAttivaUserNameWeb.Click
        Try
            dcDBOverTime.Open()

            Dim cmd1 As OleDbCommand
            Dim DtrPersone As OleDbDataReader

            Dim MyCmdOleDB As OleDbCommand
            Dim dcDBOverTime2 As OleDbConnection

            cmd1 = New OleDbCommand("Select * FROM D_Anagrafica", dcDBOverTime)
            ' The open reader keeps dcDBOverTime busy until it is closed, so the updates go
            ' through dcDBOverTime2.
            DtrPersone = cmd1.ExecuteReader

            ' Apre il database alternativo, per prendersi i dati degli account da inserire
            dcDBOverTime2 = New OleDbConnection()
            ' The same connection string points the second connection at the same database.
            dcDBOverTime2.ConnectionString = dcDBOverTime.ConnectionString
            dcDBOverTime2.Open()

            MyCmdOleDB = New OleDbCommand("UPDATE D_Amministrazione SET UserNameWeb = ? WHERE IDDipendente = ?", dcDBOverTime2)
            MyCmdOleDB.Parameters.Add(New OleDbParameter("UserNameWeb", OleDbType.VarWChar, 16, "UserNameWeb"))
            MyCmdOleDB.Parameters.Add(New OleDbParameter("IDDipendente", OleDbType.Integer, 0, "IDDipendente"))

            While DtrPersone.Read()
                ' An IDDipendente with no D_Amministrazione row makes the UPDATE affect zero rows
                ' without raising an error.
                MyCmdOleDB.Parameters(0).Value = DtrPersone.Item("CodiceFiscale")
                MyCmdOleDB.Parameters(1).Value = DtrPersone.Item("IDDipendente")
                MyCmdOleDB.ExecuteNonQuery()
            End While
            DtrPersone.Close()
            dcDBOverTime.Close()
            dcDBOverTime2.Close()

            MessageBox.Show("Operazione completata con successo.")
        Catch ErroreLavoro As Exception
            MessageBox.Show(ErroreLavoro.Message)
        Finally
            dcDBOverTime.Close()
        End Try
    End Sub

    ' Attiva gli account delle persone che non possiedono ancora un account
    Private Sub btnAttivaAccountWeb_Click(sender As System.Object, e As System.EventArgs) Handles btnAttivaAccountWeb.Click
        ' Declared outside the Try so that Finally can close it when an error happens after it is
        ' opened.
        Dim dcDBOverTime2 As OleDbConnection = Nothing
        Try
            dcDBOverTime.Open()

            Dim cmd1 As OleDbCommand
            Dim DtrPersone As OleDbDataReader

            Dim MyCmdOleDB As OleDbCommand

            ' Only employees with IDStatoLavorativo = 1 get an account.
            cmd1 = New OleDbCommand("Select * FROM D_Amministrazione WHERE IDStatoLavorativo = 1", dcDBOverTime)
            DtrPersone = cmd1.ExecuteReader

            ' Apre il database alternativo, per prendersi i dati degli account da inserire
            dcDBOverTime2 = New OleDbConnection()
            dcDBOverTime2.ConnectionString = dcDBOverTime.ConnectionString
            dcDBOverTime2.Open()

            MyCmdOleDB = New OleDbCommand("UPDATE D_Amministrazione SET UserNameWeb = ?, PasswordWeb = ? WHERE IDDipendente = ?", dcDBOverTime2)
            MyCmdOleDB.Parameters.Add(New OleDbParameter("UserNameWeb", OleDbType.VarWChar, 16, "UserNameWeb"))
            MyCmdOleDB.Parameters.Add(New OleDbParameter("PasswordWeb", OleDbType.VarWChar, 10, "PasswordWeb"))
            MyCmdOleDB.Parameters.Add(New OleDbParameter("IDDipendente", OleDbType.Integer, 0, "IDDipendente"))

            Dim Ct1 As Integer = 0
            Dim Ct2 As Integer = 0

            While DtrPersone.Read()
                ' The username is NumPosizione left-padded with zeros to ten characters, e.g.
                ' "1234" becomes "0000001234"; a value that is not a String makes DirectCast throw
                ' and the loop stops through Catch.
                MyCmdOleDB.Parameters(0).Value = DirectCast(DtrPersone.Item("NumPosizione"), String).PadLeft(10, "0"c)
                ' The password comes from the current Ct1 and Ct2 values, which change after every
                ' row, so consecutive rows are passed different pairs.
                MyCmdOleDB.Parameters(1).Value = ModFunzioniUtili.GeneraPasswordWeb(Ct1, Ct2)
                MyCmdOleDB.Parameters(2).Value = DtrPersone.Item("IDDipendente")
                MyCmdOleDB.ExecuteNonQuery()

                ' Ct1 restarts once today's day plus Ct1 exceeds 98; on day 15 it goes up to 84,
                ' then resets to 0 and the increment below makes it 1.
                If Now.Day + Ct1 > 98 Then
                    Ct1 = 0
                End If

                ' Ct2 runs 0 to 41 on the first pass; when it exceeds 40 it resets to 0 and the
                ' increment below makes it 1, so later cycles run 1 to 41.
                If Ct2 > 40 Then
                    Ct2 = 0
                End If

                Ct1 = Ct1 + 1
                Ct2 = Ct2 + 1
            End While
            DtrPersone.Close()
            dcDBOverTime.Close()
            dcDBOverTime2.Close()

            MessageBox.Show("Operazione completata con successo.")
        Catch ErroreLavoro As Exception
            MessageBox.Show(ErroreLavoro.Message)
        Finally
            dcDBOverTime.Close()
            If dcDBOverTime2 IsNot Nothing Then dcDBOverTime2.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Resets the training and leave counters on every R_Contatori row, since the UPDATE has no
    ''' WHERE clause.
    ''' </summary>
    Private Sub btnAttivaNewCont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAttivaNewCont.Click
        Try
            dcDBOverTime.Open()

            Dim CmdOleDB As OleDbCommand


            ' Hour counters are stored as "hhh:mm" or "hh:mm" text, while PR_CorsoAgg_* are plain
            ' numbers.
            CmdOleDB = New OleDbCommand("UPDATE R_Contatori SET " & _
                                        "PR_CorsoAgg_Ist = 8, " & _
                                        "PR_CorsoAgg_Sto = 0, " & _
                                        "PR_CorsoAgg_Presi = 0, " & _
                                        "PR_AggProf_Ist = '208:00', " & _
                                        "PR_AggProf_Sto = '000:00', " & _
                                        "PR_AggProf_Presi = '000:00', " & _
                                        "PR_NascPersoHH_Ist = '20:00', " & _
                                        "PR_NascPersoHH_Sto = '00:00', " & _
                                        "PR_NascPersoHH_Presi = '00:00'", dcDBOverTime)
            CmdOleDB.ExecuteNonQuery()
            dcDBOverTime.Close()

            MessageBox.Show("Operazione completata con successo.")
        Catch ErroreLavoro As Exception
            MessageBox.Show(ErroreLavoro.Message)
        Finally
            dcDBOverTime.Close()
        End Try
    End Sub

    ' Imposta i contatori che vanno gestiti per gli specializzandi
    Private Sub btnImpostaSpecilizzandi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImpostaSpecilizzandi.Click
        Try
            dcDBOverTime.Open()

            Dim CmdOleDB As OleDbCommand
            Dim MyCmdOleDB As OleDbCommand
            Dim MyCmdOleDB2 As OleDbCommand

            ' Rows with IDProfessione = 3 are the ones this handler treats as specializzandi.
            Dim cmdIDSpec As OleDbCommand = New OleDbCommand("Select IDDipendente FROM D_Amministrazione WHERE IDProfessione = 3", dcDBOverTime)
            Dim DtrSpec As OleDbDataReader = cmdIDSpec.ExecuteReader

            Dim dcDBOverTime_Alt As OleDbConnection = New OleDbConnection()
            dcDBOverTime_Alt.ConnectionString = dcDBOverTime.ConnectionString
            dcDBOverTime_Alt.Open()

            ' Sets each selected employee's validity period from the two date pickers and fixes
            ' the COAP and COAC counters.
            CmdOleDB = New OleDbCommand("UPDATE R_Contatori SET " & _
                                        "Valido_Dal = ?, " & _
                                        "Valido_Al = ?, " & _
                                        "COAP_Inizio = 0, " & _
                                        "COAP_Sto = 0, " & _
                                        "COAC_Ist = 30, " & _
                                        "COAC_Inizio = 30, " & _
                                        "COAC_ResiduoPAS = False WHERE IDDipendente = ?", dcDBOverTime_Alt)
            ' DBDate sends only the date part of the picker values.
            CmdOleDB.Parameters.Add(New OleDbParameter("Valido_Dal", OleDbType.DBDate, 0, "Valido_Dal"))
            CmdOleDB.Parameters.Add(New OleDbParameter("Valido_Al", OleDbType.DBDate, 0, "Valido_Al"))
            CmdOleDB.Parameters.Add(New OleDbParameter("IDDipendente", OleDbType.Integer, 0, "IDDipendente"))

            ' Removes that employee's D_Stampa rows with IDStampa above 1, so rows with IDStampa 1
            ' or lower remain.
            MyCmdOleDB = New OleDbCommand("DELETE FROM D_Stampa WHERE IDDipendente = ? AND IDStampa > 1", dcDBOverTime_Alt)
            MyCmdOleDB.Parameters.Add(New OleDbParameter("IDDipendente", OleDbType.Integer, 0, "IDDipendente"))

            ' Removes every D_Export row for that employee.
            MyCmdOleDB2 = New OleDbCommand("DELETE FROM D_Export WHERE IDDipendente = ?", dcDBOverTime_Alt)
            MyCmdOleDB2.Parameters.Add(New OleDbParameter("IDDipendente", OleDbType.Integer, 0, "IDDipendente"))

            While DtrSpec.Read
                ' The picker values are read again on each row but stay the same for the whole
                ' run.
                CmdOleDB.Parameters(0).Value = dtpPeriodoDal.Value
                CmdOleDB.Parameters(1).Value = dtpPeriodoAl.Value
                CmdOleDB.Parameters(2).Value = DtrSpec.Item("IDDipendente")
                CmdOleDB.ExecuteNonQuery()

                MyCmdOleDB.Parameters(0).Value = DtrSpec.Item("IDDipendente")
                MyCmdOleDB.ExecuteNonQuery()

                MyCmdOleDB2.Parameters(0).Value = DtrSpec.Item("IDDipendente")
                MyCmdOleDB2.ExecuteNonQuery()
            End While
            DtrSpec.Close()
            dcDBOverTime.Close()
            dcDBOverTime_Alt.Close()

            MessageBox.Show("Operazione completata con successo.")
        Catch ErroreLavoro As Exception
            MessageBox.Show(ErroreLavoro.Message)
        Finally
            dcDBOverTime.Close()
        End Try
    End Sub

End Class
