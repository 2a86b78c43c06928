' Converts raw punch download files from several terminal models into the line layout the importer
' expects, then loads that file into the D_Timbratura table. Each converter moves the terminal's
' file from the download folder to a work file Timbrate.txt under the server path and deletes the
' original. It rewrites the work file line by line into the file named by the row's
' NomeFileScarico, then removes it. AcquisisciTimbratureDaFile reads that same NomeFileScarico
' file, so the converter for a terminal row must run before the import. The converters show errors
' in a message box and do not rethrow them.
Imports System.Environment
Imports System.Math
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text
Imports Microsoft.Win32
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports C1.Win.C1TrueDBGrid
Imports System.Exception
Imports System.Runtime.InteropServices.Marshal

Partial Module ModFunzioniUtili
    '********************************************************************
    ' Converte il file di scarico delle timbrature nel formato richiesto
    '********************************************************************
    Public Sub ConvertiFileScarico_Selesta(ByVal drP_Orologio As DataRow)
        Dim iVerso As Integer
        Dim sVerso As String
        Dim sCausale As String

        Dim sLinea As String
        Dim sr As StreamReader
        Dim sw As StreamWriter

        Try
            If File.Exists(sDriveScaricoTimb & sPathScaricoTimb & "\Sele000.dat") Then
                ' File.Copy overwrites any Timbrate.txt still there from an earlier run. The
                ' terminal file is deleted only after the copy succeeds. The output named by
                ' NomeFileScarico is overwritten, not appended.
                File.Copy(sDriveScaricoTimb & sPathScaricoTimb & "\Sele000.dat", sDriveServer & sPathServer & "\Timbrate.txt", True)
                File.Delete(sDriveScaricoTimb & sPathScaricoTimb & "\Sele000.dat")

                'APRO IN LETTURA IL FILE
                sr = New StreamReader(New FileStream(sDriveServer & sPathServer & "\Timbrate.txt", FileMode.Open, FileAccess.Read))

                'APRO IN SCRITTURA IL FILE
                sw = New StreamWriter(CStr(drP_Orologio("NomeFileScarico")))

                While sr.Peek <> -1
                    'LEGGO UNA RIGA
                    sLinea = sr.ReadLine

                    ' Two characters at index 20 hold the terminal's event code. A line shorter
                    ' than 22 characters, or a non-numeric code, throws; the error is shown, and
                    ' Timbrate.txt is left behind to be overwritten on the next run.
                    iVerso = CInt(sLinea.Substring(20, 2))
                    ' Direction defaults to "1". Codes 22 to 39 give "0" when odd and "1" when
                    ' even, and code 01 also gives "0". For example, 23 gives "0" and 24 gives
                    ' "1".
                    sVerso = "1"
                    If iVerso >= 22 And iVerso <= 39 Then
                        If (iVerso Mod 2) <> 0 Then
                            sVerso = "0"
                        End If
                    ElseIf iVerso = 1 Then
                        sVerso = "0"
                    End If

                    'CAUSALE
                    sCausale = "00"
                    ' Each pair of codes from 22 to 39 maps to one reason, from "0A" to "0I". For
                    ' example, 22 and 23 give "0A" and 38 and 39 give "0I". Any other code keeps
                    ' "00", so every output line grows by exactly three characters.
                    If iVerso >= 22 And iVerso <= 39 Then
                        If iVerso = 22 Or iVerso = 23 Then sCausale = "0A"
                        If iVerso = 24 Or iVerso = 25 Then sCausale = "0B"
                        If iVerso = 26 Or iVerso = 27 Then sCausale = "0C"
                        If iVerso = 28 Or iVerso = 29 Then sCausale = "0D"
                        If iVerso = 30 Or iVerso = 31 Then sCausale = "0E"
                        If iVerso = 32 Or iVerso = 33 Then sCausale = "0F"
                        If iVerso = 34 Or iVerso = 35 Then sCausale = "0G"
                        If iVerso = 36 Or iVerso = 37 Then sCausale = "0H"
                        If iVerso = 38 Or iVerso = 39 Then sCausale = "0I"
                    End If

                    'AGGIUNGO VERSO E CAUSALE
                    sLinea = sLinea & sVerso & sCausale

                    'SCRIVO SU FILE
                    sw.WriteLine(sLinea)
                End While

                'CHIUDO I FILE
                sr.Close()
                sw.Close()
                'CANCELLO IL FILE LOCALE
                File.Delete(sDriveServer & sPathServer & "\Timbrate.txt")
            End If

        Catch Excp As Exception
            MessageBox.Show(Excp.Message)
        Finally
            ' sr and sw are still Nothing if the terminal file was missing or the copy failed.
            ' Calling Close again on streams already closed in the Try is harmless.
            If sr IsNot Nothing Then sr.Close()
            If sw IsNot Nothing Then sw.Close()
        End Try
    End Sub
    Public Sub ConvertiFileScarico_Tempo(ByVal drP_Orologio As DataRow)
        Dim iAnno As Integer
        Dim sLinea As String
        Dim sr As StreamReader
        Dim sw As StreamWriter

        Try
            If File.Exists(sDriveScaricoTimb & sPathScaricoTimb & "\Timbra.dat") Then
                ' Unlike the Selesta converter, this copy does not allow overwriting. If
                ' Timbrate.txt is left over from an earlier run, it throws, the message is shown,
                ' and Timbra.dat stays in the download folder.
                File.Copy(sDriveScaricoTimb & sPathScaricoTimb & "\Timbra.dat", sDriveServer & sPathServer & "\Timbrate.txt")
                File.Delete(sDriveScaricoTimb & sPathScaricoTimb & "\Timbra.dat")

                'APRO IN LETTURA IL FILE
                sr = New StreamReader(New FileStream(sDriveServer & sPathServer & "\Timbrate.txt", FileMode.Open, FileAccess.Read))

                'APRO IN SCRITTURA IL FILE
                sw = New StreamWriter(CStr(drP_Orologio("NomeFileScarico")))

                While sr.Peek <> -1
                    sLinea = sr.ReadLine

                    ' Two characters at index 13 hold the year as an offset from 1980, and the
                    ' four-digit year is appended to the end of the line. For example, "25" gives
                    ' 2005, and the highest value, "99", gives 2079.
                    iAnno = CInt(sLinea.Substring(13, 2)) + 1980
                    sLinea = sLinea & iAnno
                    sw.WriteLine(sLinea)
                End While

                'CHIUDO I FILE
                sr.Close()
                sw.Close()
                'CANCELLO IL FILE LOCALE
                File.Delete(sDriveServer & sPathServer & "\Timbrate.txt")
            End If
        Catch Excp As Exception
            MessageBox.Show(Excp.Message)
        Finally
            If sr IsNot Nothing Then sr.Close()
            If sw IsNot Nothing Then sw.Close()
        End Try
    End Sub
    Public Sub ConvertiFileScarico_SolariTermTalkAsimmetrico(ByVal drP_Orologio As DataRow)
        Dim sLinea As String
        Dim sr As StreamReader
        Dim sw As StreamWriter

        Try
            If File.Exists(sDriveScaricoTimb & sPathScaricoTimb & "\Timbra.dat") Then
                File.Copy(sDriveScaricoTimb & sPathScaricoTimb & "\Timbra.dat", sDriveServer & sPathServer & "\Timbrate.txt")
                File.Delete(sDriveScaricoTimb & sPathScaricoTimb & "\Timbra.dat")
                sr = New StreamReader(New FileStream(sDriveServer & sPathServer & "\Timbrate.txt", FileMode.Open, FileAccess.Read))
                sw = New StreamWriter(CStr(drP_Orologio("NomeFileScarico")))

                While sr.Peek <> -1
                    sLinea = sr.ReadLine
                    ' Lines shorter than 32 characters are brought to exactly 32 by inserting
                    ' zeros at index 3. PadLeft builds a string of 32 - Length zeros. For example,
                    ' a 30-character line gets "00" after its third character. A line shorter than
                    ' 3 characters makes Insert throw.
                    If sLinea.Length < 32 Then
                        sLinea = sLinea.Insert(3, "0".PadLeft((32 - sLinea.Length), "0"c))
                    End If
                    sw.WriteLine(sLinea)
                End While

                'CHIUDO I FILE
                sr.Close()
                sw.Close()
                'CANCELLO IL FILE LOCALE
                File.Delete(sDriveServer & sPathServer & "\Timbrate.txt")
            End If
        Catch Excp As Exception
            MessageBox.Show(Excp.Message)
        Finally
            If sr IsNot Nothing Then sr.Close()
            If sw IsNot Nothing Then sw.Close()
        End Try
    End Sub
    Public Sub ConvertiFileScarico_Benzing920(ByVal drP_Orologio As DataRow)
        Dim sLinea As String
        Dim sr As StreamReader
        Dim sw As StreamWriter

        Try
            If File.Exists(sDriveScaricoTimb & sPathScaricoTimb & "\Booking.dat") Then
                File.Copy(sDriveScaricoTimb & sPathScaricoTimb & "\Booking.dat", sDriveServer & sPathServer & "\Timbrate.txt")
                File.Delete(sDriveScaricoTimb & sPathScaricoTimb & "\Booking.dat")

                sr = New StreamReader(New FileStream(sDriveServer & sPathServer & "\Timbrate.txt", FileMode.Open, FileAccess.Read))
                sw = New StreamWriter(CStr(drP_Orologio("NomeFileScarico")))

                While sr.Peek <> -1
                    sLinea = sr.ReadLine
                    ' Lines with the code "B3" at index 3 have it rewritten as "B2", and all other
                    ' lines pass through unchanged. A line shorter than 5 characters makes
                    ' Substring throw.
                    If sLinea.Substring(3, 2) = "B3" Then
                        sLinea = sLinea.Substring(0, 3) & "B2" & sLinea.Substring(5, sLinea.Length - 5 - 1)
                    End If
                    sw.WriteLine(sLinea)
                End While

                'CHIUDO I FILE
                sr.Close()
                sw.Close()
                'CANCELLO IL FILE LOCALE
                File.Delete(sDriveServer & sPathServer & "\Timbrate.txt")
            End If
        Catch Excp As Exception
            MessageBox.Show(Excp.Message)
        Finally
            If sr IsNot Nothing Then sr.Close()
            If sw IsNot Nothing Then sw.Close()
        End Try
    End Sub
    '*************************************************************************************
    ' Aggiorna il Database inserendo le timbrature che sono presenti sul DB dell'orologio
    '*************************************************************************************
    Public Sub AcquisisciTimbratureDaFile(ByVal dc As OleDbConnection, ByVal drP_Orologio As DataRow, ByVal dDataInizio As DateTime, ByVal dDataFine As DateTime, ByVal dDataDalIgnoroNo As Object, ByVal dDataAlIgnoroNo As Object, ByRef aDipendenti As ArrayList)
        Dim IDDipendente As Integer
        Dim sTastiAbilitatiBadge As String
        Dim nRecord As Integer
        Dim sNumBadge As String
        Dim nLunghezzaLinea As Integer
        Dim sLinea As String
        Dim cm As OleDbCommand

        ' Carico la linea sulla tabella D_Timbratura
        '---------------------------------------------------
        cm = New OleDbCommand("INSERT INTO D_Timbratura(IDDipendente,DataInserimento,DataOriginale,VersoOriginale,Data,Orario,OrarioFiltrato,Verso,IDCausale,IDTerminale,Inserimento,TimbraturaDiOggi) VALUES (?,?,?,?,?,?,?,?,?,?,?,?)", dc)
        ' OleDb binds the "?" placeholders by position, not by name, so these parameters must be
        ' added in the same order as the column list above. The code later fills them by index 0
        ' to 11.
        cm.Parameters.Add(New OleDbParameter("IDDipendente", OleDbType.Integer, 0, "IDDipendente"))
        cm.Parameters.Add(New OleDbParameter("DataInserimento", OleDbType.DBDate, 0, "DataInserimento"))
        cm.Parameters.Add(New OleDbParameter("DataOriginale", OleDbType.DBDate, 0, "DataOriginale"))
        cm.Parameters.Add(New OleDbParameter("VersoOriginale", OleDbType.VarWChar, 1, "VersoOriginale"))
        cm.Parameters.Add(New OleDbParameter("Data", OleDbType.DBDate, 0, "Data"))
        cm.Parameters.Add(New OleDbParameter("Orario", OleDbType.VarWChar, 5, "Orario"))
        cm.Parameters.Add(New OleDbParameter("OrarioFiltrato", OleDbType.VarWChar, 5, "OrarioFiltrato"))
        cm.Parameters.Add(New OleDbParameter("Verso", OleDbType.VarWChar, 1, "Verso"))
        cm.Parameters.Add(New OleDbParameter("IDCausale", OleDbType.UnsignedTinyInt, 0, "IDCausale"))
        cm.Parameters.Add(New OleDbParameter("IDTerminale", OleDbType.VarWChar, 5, "IDTerminale"))
        cm.Parameters.Add(New OleDbParameter("Inserimento", OleDbType.VarWChar, 1, "Inserimento"))
        cm.Parameters.Add(New OleDbParameter("TimbraturaDiOggi", OleDbType.UnsignedTinyInt, 0, "TimbraturaDiOggi"))

        ' Apertura DB
        '----------------------------------------------------------------
        If File.Exists(CStr(drP_Orologio("NomeFileScarico"))) = True Then
            ' There is no Catch here. The punches are inserted in one transaction, committed once
            ' the whole file is read: an exception leaves this sub with it pending, and the
            ' caller's close of the connection rolls it back. The file is then not deleted or
            ' backed up, so the next run reads it again.
            Dim sr As New StreamReader(CStr(drP_Orologio("NomeFileScarico")))
            Try
            ' Every lookup below passes this transaction, because OleDb commands on a connection
            ' with a pending transaction must be enlisted in it.
            cm.Transaction = dc.BeginTransaction()
            nRecord = 0
            Dim sTimbFuoriStruct As New StringBuilder(1000)

            ' Ciclo sul file delle timbrature
            '----------------------------------------------------------
            While sr.Peek <> -1
                sLinea = sr.ReadLine
                ' The difference between the expected record length and the trimmed line length
                ' shifts the date, time, direction and reason fields left. For example, with
                ' LunghezzaTracciato 40 and a trimmed line of 38 characters, each of these starts
                ' 2 positions earlier.
                nLunghezzaLinea = drP_Orologio("LunghezzaTracciato") - sLinea.Trim.Length

                nRecord += 1
                ' Lines of two or fewer trimmed characters are ignored, though they still count in
                ' nRecord. Lines starting with "->" are skipped because the backup headers written
                ' below use that prefix.
                If sLinea.Trim.Length > 2 Then
                    If sLinea.Trim.Substring(0, 2) = "->" Then
                        Continue While
                    End If
                    ' The badge start is not shifted; only its length shrinks by the same
                    ' difference, so a shorter line yields a shorter badge number.
                    sNumBadge = sLinea.Substring(drP_Orologio("NumBadge_Inizio"), drP_Orologio("NumBadge_OffSet") - nLunghezzaLinea)
                    ' Che dipendente corrisponde al badge
                    IDDipendente = DetNumBadgeToIDDipendente(dc, sNumBadge, cm.Transaction)
                    sTastiAbilitatiBadge = DetTastiAbilitatiBadge(dc, IDDipendente, cm.Transaction)

                    ' Numero badge acquisito correttamente dal database ?
                    If IDDipendente <> -1 Then
                        ' aDipendenti is passed ByRef and never cleared here, so across calls it
                        ' gathers each distinct employee whose punches were inserted.
                        If aDipendenti.IndexOf(IDDipendente) = -1 Then aDipendenti.Add(IDDipendente)
                        ' Carico IDDipendente..
                        cm.Parameters(0).Value = IDDipendente
                        ' Aggiorno la data di inserimento (bisognerebbe forse acquisirla
                        ' dal database)
                        cm.Parameters(1).Value = Today

                        ' Carico la DataOriginale (quella del file)
                        cm.Parameters(2).Value = DateSerial(CInt(sLinea.Substring(drP_Orologio("Anno_Inizio") - nLunghezzaLinea, drP_Orologio("Anno_OffSet"))), _
                                                            CInt(sLinea.Substring(drP_Orologio("Mese_Inizio") - nLunghezzaLinea, 2)), _
                                                            CInt(sLinea.Substring(drP_Orologio("Giorno_Inizio") - nLunghezzaLinea, 2)))

                        ' Carico il VersoOriginale
                        cm.Parameters(3).Value = DetVersoTimbratura(drP_Orologio, CStr(sLinea.Substring(drP_Orologio("EntrataUscita_Inizio") - nLunghezzaLinea, 1)))

                        ' Carico la Data del file (per ora metto quella originale -> successivamente eventuali schedule
                        ' modificano tale valore)
                        cm.Parameters(4).Value = DateSerial(CInt(sLinea.Substring(drP_Orologio("Anno_Inizio") - nLunghezzaLinea, drP_Orologio("Anno_OffSet"))), _
                                                            CInt(sLinea.Substring(drP_Orologio("Mese_Inizio") - nLunghezzaLinea, 2)), _
                                                            CInt(sLinea.Substring(drP_Orologio("Giorno_Inizio") - nLunghezzaLinea, 2)))
                        ' Orario and OrarioFiltrato both start as the file's "HH:mm" time, built
                        ' from two-digit hour and minute fields.
                        cm.Parameters(5).Value = CStr(sLinea.Substring(drP_Orologio("Ore_Inizio") - nLunghezzaLinea, 2)) & ":" & CStr(sLinea.Substring(drP_Orologio("Minuti_Inizio") - nLunghezzaLinea, 2))
                        cm.Parameters(6).Value = CStr(sLinea.Substring(drP_Orologio("Ore_Inizio") - nLunghezzaLinea, 2)) & ":" & CStr(sLinea.Substring(drP_Orologio("Minuti_Inizio") - nLunghezzaLinea, 2))

                        ' Carico il Verso
                        cm.Parameters(7).Value = DetVersoTimbratura(drP_Orologio, CStr(sLinea.Substring(drP_Orologio("EntrataUscita_Inizio") - nLunghezzaLinea, 1)))

                        ' Carico l'IDCausale
                        cm.Parameters(8).Value = DetCausaleToMansione(drP_Orologio, sTastiAbilitatiBadge, CStr(sLinea.Substring(drP_Orologio("Causale_Inizio") - nLunghezzaLinea, drP_Orologio("Causale_OffSet"))))

                        ' Carico il Terminale
                        cm.Parameters(9).Value = sLinea.Substring(drP_Orologio("IDTerminale_Inizio"), drP_Orologio("IDTerminale_OffSet"))

                        ' Carico la causale di inserimento
                        If dDataDalIgnoroNo IsNot Nothing And dDataAlIgnoroNo IsNot Nothing Then
                            ' With both bounds given, punches whose original date falls inside the
                            ' range, bounds included, get "B", and others get "I". With either
                            ' bound missing, every punch gets "B".
                            If (CDate(cm.Parameters(2).Value) >= CDate(dDataDalIgnoroNo)) And (CDate(cm.Parameters(2).Value) <= CDate(dDataAlIgnoroNo)) Then
                                cm.Parameters(10).Value = "B"
                            Else
                                cm.Parameters(10).Value = "I"
                            End If
                        Else
                            cm.Parameters(10).Value = "B"
                        End If

                        ' A reason that resolves to Intramoenia always forces "I", overriding the
                        ' date-range result.
                        If cm.Parameters(8).Value = CausaleTimbratura.Intramoenia Then cm.Parameters(10).Value = "I"

                        ' TimbraturaDiOggi = FALSE -> metto il valore a 0
                        cm.Parameters(11).Value = 0

                        ' Eseguo la query
                        cm.ExecuteNonQuery()
                        '--------------------------------------------
                    Else
                        ' Lines whose badge matches no employee are kept with CRLF endings, to be
                        ' written to the two side backup files after commit.
                        sTimbFuoriStruct.Append(sLinea)
                        sTimbFuoriStruct.Append("" & vbCrLf)
                    End If
                End If
            End While
            ' The transaction is committed only after every line has been read, so either all the
            ' file's punches are stored or none are.
            cm.Transaction.Commit()

            ' Carico le timbrature su file di backup
            '-------------------------------------------
            ' 1 Backup
            sr.BaseStream.Seek(0, SeekOrigin.Begin)
            ' The reader is rewound so the whole file, including skipped and unmatched lines, goes
            ' to the backup. The name takes the four-digit current year. The file is opened in
            ' append mode, so each download adds a "->" header and its lines.
            Dim sw As New StreamWriter(sDriveBackup & sPathBackup & "\" & "Timbra" & Now.Year.ToString("0000") & ".dat", True)
            ' The header line starts with "->", so the import loop skips it if this backup is ever
            ' read back as input.
            sw.WriteLine("-> Scarico del " & Now.ToShortDateString & " - " & Now.ToShortTimeString)
            sw.Write(sr.ReadToEnd)
            sr.Close()
            sw.Close()

            ' 2 Backup
            If sTimbFuoriStruct.Length > 0 Then
                ' The unmatched lines are appended, each batch under its own header, to both
                ' TimbraPR1.dat and TimbraPR2.dat, which receive identical content.
                sw = New StreamWriter(sDriveBackup & sPathBackup & "\" & "TimbraPR1.dat", True)
                sw.WriteLine("-> Scarico del " & Now.ToShortDateString & " - " & Now.ToShortTimeString)
                sw.Write(sTimbFuoriStruct.ToString)
                sw.Close()

                sw = New StreamWriter(sDriveBackup & sPathBackup & "\" & "TimbraPR2.dat", True)
                sw.WriteLine("-> Scarico del " & Now.ToShortDateString & " - " & Now.ToShortTimeString)
                sw.Write(sTimbFuoriStruct.ToString)
                sw.Close()
            End If
            Finally
                ' This runs on both success and failure; on success the reader is already closed,
                ' and closing it again has no effect.
                sr.Close()
            End Try

            ' Cancello il file degli scarichi
            '-------------------------------------------
            File.Delete(CStr(drP_Orologio("NomeFileScarico")))
        Else
            ' A missing file does not throw. The user is warned with the terminal's description,
            ' and nothing is inserted or backed up.
            MessageBox.Show("File di scarico non presente per il terminale " & drP_Orologio("Descrizione") & ".", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub
End Module
