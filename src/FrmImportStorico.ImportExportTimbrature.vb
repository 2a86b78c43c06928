' Builds historical records in the OverTime database from three sources, one per button. The
' export button reads each employee joined across the registry, administration and work-schedule
' tables. It inserts D_Export rows that classify the employee by profession, institution and
' OpzioneNS. The clock-in button scans a folder for TIMB*.DBF files, reads them through an ODBC
' xBase data source and copies each punch into D_Timbratura. The other two buttons each call
' ImportCartellini or ImportStraordinari twice, with fixed names. The first two handlers open
' dcDBOverTime themselves and close it in Finally, so it must be closed when either one starts.
Imports System.IO
Imports Microsoft.Data.Odbc
Imports System.Data.OleDb

Partial Public Class FrmImportStorico
    Inherits System.Windows.Forms.Form

    Private Sub btnImport_Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport_Export.Click
        Dim sSQL As String
        Dim dcCMD_UPDATE As OleDbCommand
        Dim ricDati As OleDbCommand
        Dim ricDati1 As OleDbDataReader

        Dim dcDB_Positions As OleDbConnection
        Dim dcDB_All_Positions As OleDbConnection

        Try
            Dim iCount As Integer
            Dim Matricola As Integer
            dcDBOverTime.Open()
            ' The reader on dcDBOverTime stays open for the whole loop, and an OleDb connection
            ' with an open reader cannot run other commands. So the inserts and the
            ' DetDescrToIDExport lookups get their own connections, built from the same connection
            ' string.
            dcDB_Positions = New OleDbConnection(dcDBOverTime.ConnectionString)
            dcDB_Positions.Open()
            dcDB_All_Positions = New OleDbConnection(dcDBOverTime.ConnectionString)
            dcDB_All_Positions.Open()

            ' The implicit joins keep only employees found in all three tables. An employee with
            ' several matching rows comes back once per row, and each of those rows is classified
            ' and inserted.
            sSQL = "SELECT * FROM D_Anagrafica, D_Amministrazione, D_SchemaLavoro " & _
                        "WHERE D_Anagrafica.IDDipendente = D_Amministrazione.IDDipendente AND D_Anagrafica.IDDipendente = D_SchemaLavoro.IDDipendente"

            ricDati = New OleDbCommand(sSQL, dcDBOverTime)
            ricDati1 = ricDati.ExecuteReader

            ' The placeholders are positional, so the order of the Parameters.Add calls below must
            ' match the column list.
            sSQL = "INSERT INTO D_Export(IDDipendente,IDExport,Valido_Dal,Valido_Al) " & _
                    "VALUES (?,?,?,?)"
            dcCMD_UPDATE = New OleDbCommand(sSQL, dcDB_Positions)

            dcCMD_UPDATE.Parameters.Add(New OleDbParameter("IDDipendente", OleDbType.Integer, 0, "IDDipendente"))
            dcCMD_UPDATE.Parameters.Add(New OleDbParameter("IDExport", OleDbType.Integer, 0, "IDExport"))
            dcCMD_UPDATE.Parameters.Add(New OleDbParameter("Valido_Dal", OleDbType.Date, 0, "Valido_Dal"))
            dcCMD_UPDATE.Parameters.Add(New OleDbParameter("Valido_Al", OleDbType.Date, 0, "Valido_Al"))

            iCount = 0
            While ricDati1.Read
                ' The query uses SELECT * over three tables that each have IDDipendente, so the
                ' column must be read by its qualified name.
                Matricola = ricDati1("D_Anagrafica.IDDipendente")

                'Personale Strutturato
                If ricDati1("IDProfessione") = Professione.Docente Then
                    ' A Docente row gets the UNI or the medical REG description. Any other IDEnte
                    ' inserts nothing for this row.
                    If ricDati1("IDEnte") = Ente.Universitario Then
                        dcCMD_UPDATE.Parameters(0).Value = Matricola
                        ' DetDescrToIDExport is called for every inserted row and resolves the
                        ' description on its own connection.
                        dcCMD_UPDATE.Parameters(1).Value = DetDescrToIDExport(dcDB_All_Positions, "Personale Strutturato - UNI")
                        dcCMD_UPDATE.Parameters(2).Value = DateSerial(1993, 1, 1)
                        ' The validity window runs from 1 January 1993 to 31 December of the
                        ' current year plus ten. A run in year Y gives an end date of 31 December
                        ' of Y+10.
                        dcCMD_UPDATE.Parameters(3).Value = DateSerial(Now().Year + 10, 12, 31)
                        dcCMD_UPDATE.ExecuteNonQuery()
                    ElseIf ricDati1("IDEnte") = Ente.Regionale Then
                        dcCMD_UPDATE.Parameters(0).Value = Matricola
                        dcCMD_UPDATE.Parameters(1).Value = DetDescrToIDExport(dcDB_All_Positions, "Personale Medico Strutturato - REG")
                        dcCMD_UPDATE.Parameters(2).Value = DateSerial(1993, 1, 1)
                        dcCMD_UPDATE.Parameters(3).Value = DateSerial(Now().Year + 10, 12, 31)
                        dcCMD_UPDATE.ExecuteNonQuery()
                    End If
                End If

                'Personale Non Strutturato
                If ricDati1("IDProfessione") = Professione.NonDocente Then
                    ' OpzioneNS = 0 means a NonDocente is classified as structured. The REG
                    ' description here has no "Medico", unlike the Docente branch.
                    If ricDati1("IDEnte") = Ente.Universitario Then
                        If ricDati1("OpzioneNS") = 0 Then
                            dcCMD_UPDATE.Parameters(0).Value = Matricola
                            dcCMD_UPDATE.Parameters(1).Value = DetDescrToIDExport(dcDB_All_Positions, "Personale Strutturato - UNI")
                            dcCMD_UPDATE.Parameters(2).Value = DateSerial(1993, 1, 1)
                            dcCMD_UPDATE.Parameters(3).Value = DateSerial(Now().Year + 10, 12, 31)
                            dcCMD_UPDATE.ExecuteNonQuery()
                        End If
                    ElseIf ricDati1("IDEnte") = Ente.Regionale Then
                        If ricDati1("OpzioneNS") = 0 Then
                            dcCMD_UPDATE.Parameters(0).Value = Matricola
                            dcCMD_UPDATE.Parameters(1).Value = DetDescrToIDExport(dcDB_All_Positions, "Personale Strutturato - REG")
                            dcCMD_UPDATE.Parameters(2).Value = DateSerial(1993, 1, 1)
                            dcCMD_UPDATE.Parameters(3).Value = DateSerial(Now().Year + 10, 12, 31)
                            dcCMD_UPDATE.ExecuteNonQuery()
                        End If
                    End If
                End If

                ' A second NonDocente check covers OpzioneNS > 0, but only for Universitario. A
                ' regional NonDocente with a positive OpzioneNS, or any negative OpzioneNS, gets
                ' no row.
                If ricDati1("IDProfessione") = Professione.NonDocente Then
                    If ricDati1("IDEnte") = Ente.Universitario Then
                        If ricDati1("OpzioneNS") > 0 Then
                            dcCMD_UPDATE.Parameters(0).Value = Matricola
                            dcCMD_UPDATE.Parameters(1).Value = DetDescrToIDExport(dcDB_All_Positions, "Personale Non Strutturato - UNI")
                            dcCMD_UPDATE.Parameters(2).Value = DateSerial(1993, 1, 1)
                            dcCMD_UPDATE.Parameters(3).Value = DateSerial(Now().Year + 10, 12, 31)
                            dcCMD_UPDATE.ExecuteNonQuery()
                        End If
                    End If
                End If

                'Personale Specializzando
                If ricDati1("IDProfessione") = Professione.Specializzando Then
                    ' Specializzando rows are exported only for the university institution.
                    If ricDati1("IDEnte") = Ente.Universitario Then
                        dcCMD_UPDATE.Parameters(0).Value = Matricola
                        dcCMD_UPDATE.Parameters(1).Value = DetDescrToIDExport(dcDB_All_Positions, "Personale Specializzando - UNI")
                        dcCMD_UPDATE.Parameters(2).Value = DateSerial(1993, 1, 1)
                        dcCMD_UPDATE.Parameters(3).Value = DateSerial(Now().Year + 10, 12, 31)
                        dcCMD_UPDATE.ExecuteNonQuery()
                    End If
                End If

                ' The counter counts every row read, whether or not it inserted anything.
                iCount += 1
                lblAvanzamento.Text = "Elaborati: " & iCount
                ' DoEvents repaints the progress label, but it also lets the form handle clicks
                ' during the loop, including another click on this button.
                Application.DoEvents()
            End While
            ricDati1.Close()

            MessageBox.Show("Import Export terminato con successo.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ' Finally still runs after Exit Sub, so the connections are closed on both paths.
            Exit Sub
        Finally
            ' The Nothing checks matter because dcDBOverTime.Open can fail before these
            ' connections are assigned.
            If Not dcDB_All_Positions Is Nothing Then dcDB_All_Positions.Close()
            If Not dcDB_Positions Is Nothing Then dcDB_Positions.Close()
            dcDBOverTime.Close()
        End Try
    End Sub

    Private Sub btnImport_Timbrature_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport_Timbrature.Click
        Dim filesOdbc() As String
        Dim Selection_str As String

        Dim dbXBase As String
        Dim dcDBOdbc As OdbcConnection
        Dim dcCMD_Timbra As OleDbCommand
        Dim dcCMD As OdbcCommand
        Dim dcReader As OdbcDataReader
        Dim iCount, IDDipendente As Integer

        Dim fileToProcess As String

        Try
            ' The query below names only the file, so the xBase DSN decides which folder the
            ' driver reads. It must point at the same folder that editDirProgram.Text lists.
            dbXBase = "DSN=MS xBase Program;"
            dcDBOdbc = New OdbcConnection(dbXBase)
            dcDBOdbc.Open()

            dcDBOverTime.Open()

            ' GetFiles returns every file in the folder, and the name test below does the
            ' filtering.
            filesOdbc = Directory.GetFiles(editDirProgram.Text)
            For iCount = 0 To filesOdbc.Length - 1
                ' This keeps only the file name, so "C:\Dati\TIMB0001.DBF" gives "TIMB0001.DBF".
                fileToProcess = Path.GetFileName(filesOdbc(iCount))
                ' Only 8.3 names such as TIMB0001.DBF qualify, and the match is case-sensitive. A
                ' name shorter than 12 characters is skipped.
                If fileToProcess.Length >= 12 AndAlso fileToProcess.Substring(0, 4) = "TIMB" AndAlso fileToProcess.Substring(9, 3) = "DBF" Then
                    ' Sorting by year, month, day, hour and minute inserts each file's punches in
                    ' time order.
                    Selection_str = "SELECT * FROM " & fileToProcess & " ORDER BY Ann,Mes,Gio,Ore,Minuti"
                    dcCMD = New OdbcCommand(Selection_str, dcDBOdbc)
                    dcReader = dcCMD.ExecuteReader()


                    Selection_str = "INSERT INTO D_Timbratura(IDDipendente,DataInserimento,Data,Orario,OrarioFiltrato,Verso,IDCausale,IDTerminale,Inserimento,TimbraturaDiOggi) " & _
                                    "VALUES (?,?,?,?,?,?,?,?,?,?)"
                    ' The insert command and its parameters are rebuilt for each qualifying file,
                    ' on the shared dcDBOverTime connection.
                    dcCMD_Timbra = New OleDbCommand(Selection_str, dcDBOverTime)

                    dcCMD_Timbra.Parameters.Add(New OleDbParameter("IDDipendente", OleDbType.Integer, 0, "IDDipendente"))
                    dcCMD_Timbra.Parameters.Add(New OleDbParameter("DataInserimento", OleDbType.Date, 0, "DataInserimento"))
                    dcCMD_Timbra.Parameters.Add(New OleDbParameter("Data", OleDbType.Date, 0, "Data"))
                    dcCMD_Timbra.Parameters.Add(New OleDbParameter("Orario", OleDbType.VarWChar, 5, "Orario"))
                    dcCMD_Timbra.Parameters.Add(New OleDbParameter("OrarioFiltrato", OleDbType.VarWChar, 5, "OrarioFiltrato"))
                    dcCMD_Timbra.Parameters.Add(New OleDbParameter("Verso", OleDbType.VarWChar, 1, "Verso"))
                    dcCMD_Timbra.Parameters.Add(New OleDbParameter("IDCausale", OleDbType.UnsignedTinyInt, 0, "IDCausale"))
                    dcCMD_Timbra.Parameters.Add(New OleDbParameter("IDTerminale", OleDbType.VarWChar, 5, "IDTerminale"))
                    dcCMD_Timbra.Parameters.Add(New OleDbParameter("Inserimento", OleDbType.VarWChar, 1, "Inserimento"))
                    dcCMD_Timbra.Parameters.Add(New OleDbParameter("TimbraturaDiOggi", OleDbType.UnsignedTinyInt, 0, "TimbraturaDiOggi"))

                    Dim lCount As Integer
                    lCount = 0
                    While dcReader.Read()
                        ' A Matricola with no matching employee comes back as -1. That punch is
                        ' skipped but still counted in the progress label.
                        IDDipendente = DetNumPosizioneToIDDipendente(dcDBOverTime, dcReader("Matricola"))

                        If IDDipendente <> -1 Then
                            dcCMD_Timbra.Parameters(0).Value = IDDipendente
                            dcCMD_Timbra.Parameters(1).Value = Today()
                            dcCMD_Timbra.Parameters(2).Value = DateSerial(dcReader("Ann"), dcReader("Mes"), dcReader("Gio"))
                            ' When Ore and Minuti are text, "08" and "30" give "08:30", which fits
                            ' the parameter size of 5.
                            dcCMD_Timbra.Parameters(3).Value = dcReader("Ore") + ":" + dcReader("Minuti")
                            ' The filtered time starts out equal to the raw punch time.
                            dcCMD_Timbra.Parameters(4).Value = dcReader("Ore") + ":" + dcReader("Minuti")
                            ' A value of "1" means entry (E), and any other value is treated as
                            ' exit (U).
                            dcCMD_Timbra.Parameters(5).Value = IIf(dcReader("Entra_Esce") = "1", "E", "U")
                            ' Causale 0, an empty terminal, Inserimento "B" and TimbraturaDiOggi 0
                            ' are fixed for every imported punch.
                            dcCMD_Timbra.Parameters(6).Value = 0
                            dcCMD_Timbra.Parameters(7).Value = ""
                            dcCMD_Timbra.Parameters(8).Value = "B"
                            dcCMD_Timbra.Parameters(9).Value = 0
                            dcCMD_Timbra.ExecuteNonQuery()
                        End If

                        lCount += 1
                        lblAvanzamento.Text = "Elaborati: " & lCount
                        Application.DoEvents()
                    End While
                    ' The reader must be closed before the next file's ExecuteReader runs on the
                    ' same ODBC connection.
                    dcReader.Close()

                End If
            Next

            dcDBOdbc.Close()
            MessageBox.Show("Import Timbrature terminato con successo.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Exit Sub
        Finally
            ' On the success path the reader is already closed here, and closing a data reader
            ' again has no effect.
            If Not dcReader Is Nothing Then dcReader.Close()
            If Not dcDBOdbc Is Nothing Then dcDBOdbc.Close()
            dcDBOverTime.Close()
        End Try

    End Sub

    Private Sub btnImport_Cartellini_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport_Cartellini.Click
        ' The two calls run one after the other, and the success message appears only after both
        ' return without throwing.
        ImportCartellini("LMedico")
        ImportCartellini("LParame")

        MessageBox.Show("Import dati Cartellini terminato con successo.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub btnImport_Straordinari_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport_Straordinari.Click
        ' As with the timesheet import, both names are processed in turn before the single
        ' confirmation message.
        ImportStraordinari("DatLMed")
        ImportStraordinari("DatLPar")

        MessageBox.Show("Import dati Straordinari terminato con successo.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

End Class
