' Maintains the program's Access databases and keeps an audit trail of data changes.
' CompattaDataBase compacts a .mdb into a side copy and swaps it in. CreaBackupDataBase calls
' UtentiConnessi and backs up only when the count of other terminals logged in today is zero; it
' then compacts, copies and zips the databases. TableConfig_DetValore reads one key from the
' Config table, CampiConfig_Check inserts default rows for keys that read back empty, and
' CampiConfig_Load copies the values into module-level variables, so Check should run before Load.
' LogInsert writes the Log rows that UtentiConnessi later counts. DataBase_TableExist,
' TableConfig_DetValore, UtentiConnessi and LogInsert open a closed connection and close it again,
' leaving an open one open.
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Drawing.Color
Imports Compona.Editors

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource


Partial Module ModFunzioniUtili

    ''' <summary>
    ''' sDBName is a path without extension. For example, "X:\Dati\DBOverTime" is compacted from
    ''' DBOverTime.mdb into DBOverTime2.mdb, which then replaces the original. The connection
    ''' strings are built as sDBProvider + path + ".mdb; ", followed by sDBPassword only when
    ''' bPassword is True. It returns True only if compacting, deleting and renaming all succeed;
    ''' any exception is shown in a message box and False is returned.
    ''' </summary>
    Function CompattaDataBase(ByVal sDBName As String, ByVal bPassword As Boolean) As Boolean

        Dim bResult As Boolean = False

        Dim jro1 As JRO.JetEngine

        Try

            jro1 = New JRO.JetEngine

            'Compatto il database
            jro1.CompactDatabase(sDBProvider & sDBName & ".mdb; " & IIf(bPassword, sDBPassword, ""), sDBProvider & sDBName & "2.mdb; " & IIf(bPassword, sDBPassword, ""))

            ' The original must be removed first, because the VB Rename call fails when the target
            ' name already exists. If Rename then throws, the compacted data survives only under
            ' the "2.mdb" name and the function returns False.
            File.Delete(sDBName & ".mdb")
            Rename(sDBName & "2.mdb", sDBName & ".mdb")

            bResult = True

        Catch ex As Exception

            MessageBox.Show(ex.Message, "Eccezione", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally

            jro1 = Nothing

        End Try

        Return bResult

    End Function

    ''' <summary>
    ''' The steps run in a fixed order: remove the previous maintenance copies, compact the live
    ''' database, copy the data and log databases to the *Mnt names, optionally anonymize, then zip
    ''' the copies. The result of CompattaDataBase is not checked, so copying goes ahead even if
    ''' compacting failed. There is no Try here, so file or zip errors reach the caller. It returns
    ''' True when the backup ran and False when the connected-user check blocked it.
    ''' </summary>
    Function CreaBackupDataBase(ByVal dc As System.Data.OleDb.OleDbConnection, ByVal dcLog As System.Data.OleDb.OleDbConnection, ByVal bAnonimizzaDB As Boolean) As Boolean

        ' The backup runs only when the count is exactly 0. The count can be negative when today's
        ' logouts outnumber logins, for example after a session begun yesterday, and then no
        ' backup is made. If counting fails, UtentiConnessi returns -1, so no backup is made either.
        If UtentiConnessi(dcLog) = 0 Then

            'Elimino vecchi files
            File.Delete(sDriveServer & sPathServer & "\DBOverTimeMnt.mdb")
            ' File.Delete raises no error when the file is already absent, so a first run with no
            ' earlier backup works.
            File.Delete(sDriveServer & sPathServer & "\DBOverTimeLogMnt.mdb")
            File.Delete(sDriveServer & sPathServer & "\DBOverTimeMnt.zip")

            'Compatto il database
            CompattaDataBase(sDriveServer & sPathServer & "\DBOverTime", True)

            'Creo DBOverTimeMnt
            File.Copy(sDriveServer & sPathServer & "\DBOverTime.mdb", sDriveServer & sPathServer & "\DBOverTimeMnt.mdb")
            'Creo DBOverTimeLogMnt
            File.Copy(sDriveServer & sPathServer & "\DBOverTimeLog.mdb", sDriveServer & sPathServer & "\DBOverTimeLogMnt.mdb")

            ' This runs only after both .mdb copies are taken. It acts through the connection dc,
            ' so the database it changes is the one the caller connected dc to.
            If bAnonimizzaDB Then
                AnonimizzaDB(dc)
            End If

            'Creo DBOverTimeMnt.zip
            Dim zf As New C1.C1Zip.C1ZipFile()
            ' The earlier deletion of DBOverTimeMnt.zip means the archive is always built from
            ' scratch on each run.
            zf.Create(sDriveServer & sPathServer & "\DBOverTimeMnt.zip")
            zf.Entries.Add(sDriveServer & sPathServer & "\DBOverTimeMnt.mdb")
            zf.Entries.Add(sDriveServer & sPathServer & "\DBOverTimeLogMnt.mdb")

            'Aggiungo tutti i files che ci sono nella cartella Backup
            Dim sFileBackup As String
            ' Directory.GetFiles lists only the top level of the Backup folder, so files in
            ' subfolders are not added. It throws if the folder does not exist.
            Dim myFiles() As String = Directory.GetFiles(sDriveServer & sPathServer & "\Backup")
            For Each sFileBackup In myFiles
                'Copio i files nel file zip
                zf.Entries.Add(sFileBackup)
            Next sFileBackup

            Return True

        Else

            Return False

        End If

    End Function

    ''' <summary>
    ''' A False result does not only mean the table is absent. Any error while reading the schema is
    ''' caught and also returns False. An error opening the connection happens before the Try, so it
    ''' reaches the caller instead.
    ''' </summary>
    Function DataBase_TableExist(ByVal dcSQL As System.Data.OleDb.OleDbConnection, ByVal sTableNameFound As String) As Boolean

        Dim iIndice As Integer
        Dim iStato As ConnectionState = dcSQL.State

        'Apro la connessione se è chiusa
        If iStato = ConnectionState.Closed Then dcSQL.Open()

        ' The restriction array filters on TABLE_TYPE = "TABLE", so views and system tables are
        ' not listed and can never match.
        Try

            'List the Table names of Access Database using OleDb Connection
            Dim dt As DataTable = dcSQL.GetOleDbSchemaTable(OleDb.OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, Nothing, "TABLE"})
            Dim sTableName As String
            DataBase_TableExist = False

            ' The scan stops at the first name equal to sTableNameFound; if nothing matches, the
            ' value set to False before the loop is returned.
            For iIndice = 0 To dt.Rows.Count - 1
                sTableName = dt.Rows(iIndice)("TABLE_NAME").ToString
                If sTableName = sTableNameFound Then
                    DataBase_TableExist = True
                    Exit For
                End If
            Next

        Catch ex As Exception

            DataBase_TableExist = False

        Finally

            If iStato = ConnectionState.Closed Then dcSQL.Close()

        End Try

    End Function

    ''' <summary>
    ''' The result is the Valore column of the Config row whose Campo equals sCampo. It is "" when
    ''' no row matches, when Valore is NULL, or when the query fails. If dcSQL is Nothing, a new
    ''' connection is built from sConnectionStringDBServer; it starts closed, so it is opened and
    ''' closed within this call.
    ''' </summary>
    Function TableConfig_DetValore(ByVal dcSQL As System.Data.OleDb.OleDbConnection, ByVal sCampo As String) As Object

        Dim sSQLSelect As String
        Dim dcSel As System.Data.OleDb.OleDbCommand
        Dim oResult As Object = ""
        Dim iStato As ConnectionState

        If dcSQL Is Nothing Then
            'Il parametro non è stato passato, è necessario effettuare la connessione al DB
            dcSQL = New System.Data.OleDb.OleDbConnection
            dcSQL.ConnectionString = sConnectionStringDBServer
        End If

        iStato = dcSQL.State
        If iStato = ConnectionState.Closed Then dcSQL.Open()

        Try

            'Eseguo la SELECT di ricerca
            sSQLSelect = "SELECT Valore FROM Config WHERE Campo = ?"

            dcSel = New System.Data.OleDb.OleDbCommand(sSQLSelect, dcSQL)
            ' OleDb binds "?" placeholders by position, so the parameter name is only a label. A
            ' Nothing key is sent as "", which matches only rows whose Campo is the empty string.
            dcSel.Parameters.AddWithValue("Campo", If(sCampo, ""))
            'Carico il risultato della ricerca trovata nell'oggetto result
            oResult = dcSel.ExecuteScalar

            ' ExecuteScalar gives Nothing when no row matches and DBNull when the row exists with
            ' a NULL Valore. Both are turned into "" so callers can test a single value.
            If oResult Is Nothing Then
                'Non ho trovato il record, lo devo inserire
                oResult = ""
            ElseIf oResult Is DBNull.Value Then
                oResult = ""
            End If

        Catch ex As Exception

            MessageBox.Show("Impossibile accedere alla variabile di configurazione [" & sCampo & "]", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally

            If iStato = ConnectionState.Closed Then dcSQL.Close()

        End Try

        Return oResult

    End Function

    ''' <summary>
    ''' A key gets its default row whenever TableConfig_DetValore returns "". That covers a missing
    ''' row, but also a row with a NULL or empty Valore and a failed read, and in those cases
    ''' another row with the same Campo is inserted. TableConfig_DetValore restores a closed
    ''' connection after each read, so ExecuteNonQuery needs dcSQL to be open and not Nothing on
    ''' entry whenever a key is missing.
    ''' </summary>
    Sub CampiConfig_Check(ByVal dcSQL As System.Data.OleDb.OleDbConnection)

        Dim sSQLInsert As String
        Dim dcAdd As System.Data.OleDb.OleDbCommand

        'Controllo se le variabili di configurazione esistono, altrimenti le inserisco di default

        If TableConfig_DetValore(dcSQL, "Art44_Co4_Reg") = "" Then

            ' Rows are ordered by Posizione, then Gruppo_Posizione: group 1 'Indennità' uses
            ' positions 1 to 7 and group 2 'Servizio' uses 1 and 2. Valore is stored as text and
            ' defaults to '1' for regional staff, against '0' for the university entries below.
            sSQLInsert = "INSERT INTO Config (Posizione, Gruppo, Gruppo_Posizione, Campo, Campo_Descrizione, Tipo, Valore, Valore_Descrizione, Nascosto) VALUES (1, 'Indennità', 1, 'Art44_Co4_Reg', 'Criterio di pagamento Art.44 Co.4 - Personale Regionale', 'Stringa', '1', '0 = Non gestire; 1 = Non concedere se il numero dei pomeriggi è inferiore a 4', 0)"

            dcAdd = New System.Data.OleDb.OleDbCommand(sSQLInsert, dcSQL)
            dcAdd.ExecuteNonQuery()

        End If

        If TableConfig_DetValore(dcSQL, "SalAcc_Co2_Co#_LimMax_Reg") = "" Then

            sSQLInsert = "INSERT INTO Config (Posizione, Gruppo, Gruppo_Posizione, Campo, Campo_Descrizione, Tipo, Valore, Valore_Descrizione, Nascosto) VALUES (1, 'Indennità', 2, 'SalAcc_Co2_Co#_LimMax_Reg', 'Criterio di pagamento Sal.Acc. Co.2 e Co.# - Personale Regionale', 'Stringa', '1', '0 = Non gestire; 1 = Limita a 12 il massimo pagabile; 2 = Limita a 12 il massimo pagabile e l''eccedenza sommala alle mattine', 0)"

            dcAdd = New System.Data.OleDb.OleDbCommand(sSQLInsert, dcSQL)
            dcAdd.ExecuteNonQuery()

        End If

        '********************************************************************************

        If TableConfig_DetValore(dcSQL, "Art44_Co4_Uni") = "" Then

            sSQLInsert = "INSERT INTO Config (Posizione, Gruppo, Gruppo_Posizione, Campo, Campo_Descrizione, Tipo, Valore, Valore_Descrizione, Nascosto) VALUES (1, 'Indennità', 3, 'Art44_Co4_Uni', 'Criterio di pagamento Art.44 Co.4 - Personale Universitario', 'Stringa', '0', '0 = Non gestire; 1 = Non concedere se il numero dei pomeriggi è inferiore a 4', 0)"

            dcAdd = New System.Data.OleDb.OleDbCommand(sSQLInsert, dcSQL)
            dcAdd.ExecuteNonQuery()

        End If

        If TableConfig_DetValore(dcSQL, "SalAcc_Co2_Co#_LimMax_Uni") = "" Then

            sSQLInsert = "INSERT INTO Config (Posizione, Gruppo, Gruppo_Posizione, Campo, Campo_Descrizione, Tipo, Valore, Valore_Descrizione, Nascosto) VALUES (1, 'Indennità', 4, 'SalAcc_Co2_Co#_LimMax_Uni', 'Criterio di pagamento Sal.Acc. Co.2 e Co.# - Personale Universitario', 'Stringa', '0', '0 = Non gestire; 1 = Limita a 12 il massimo pagabile; 2 = Limita a 12 il massimo pagabile e l''eccedenza sommala alle mattine', 0)"

            dcAdd = New System.Data.OleDb.OleDbCommand(sSQLInsert, dcSQL)
            dcAdd.ExecuteNonQuery()

        End If

        '********************************************************************************

        If TableConfig_DetValore(dcSQL, "SalAcc_Co2_Co#_LimMinFC") = "" Then

            ' The default '4' selects the entry described as 25% of (Matt. + Pom.) in the
            ' Valore_Descrizione list that is stored with it.
            sSQLInsert = "INSERT INTO Config (Posizione, Gruppo, Gruppo_Posizione, Campo, Campo_Descrizione, Tipo, Valore, Valore_Descrizione, Nascosto) VALUES (1, 'Indennità', 5, 'SalAcc_Co2_Co#_LimMinFC', 'Fattore di correzione del minimo numero di pomeriggi nel caso in cui siano inferiori a 4 - Personale Regionale/Universitario', 'Stringa', '4', '0 = Non gestire; 1 = 100% di (Matt. + Pom.); 2 = 50% di (Matt. + Pom.); 3 = 33% di (Matt. + Pom.); 4 = 25% di (Matt. + Pom.); 5 = 20% di (Matt. + Pom.)', 0)"

            dcAdd = New System.Data.OleDb.OleDbCommand(sSQLInsert, dcSQL)
            dcAdd.ExecuteNonQuery()

        End If

        If TableConfig_DetValore(dcSQL, "SalAcc_Co2_Co#_RifEntrata") = "" Then

            ' Times are stored as minutes after midnight. The default 720 is 12:00 (720 / 60 =
            ' 12), and the 990 used for the exit threshold below is 16:30 (990 = 16 × 60 + 30).
            sSQLInsert = "INSERT INTO Config (Posizione, Gruppo, Gruppo_Posizione, Campo, Campo_Descrizione, Tipo, Valore, Valore_Descrizione, Nascosto) VALUES (1, 'Indennità', 6, 'SalAcc_Co2_Co#_RifEntrata', 'Considera turno di pomeriggio se ho la prima entrata superiore al valore indicato (espresso in minuti)', 'Minuti', '720', '0 = Mezza notte; 1439 = 23:59', 0)"

            dcAdd = New System.Data.OleDb.OleDbCommand(sSQLInsert, dcSQL)
            dcAdd.ExecuteNonQuery()

        End If

        If TableConfig_DetValore(dcSQL, "SalAcc_Co2_Co#_RifUscita") = "" Then

            sSQLInsert = "INSERT INTO Config (Posizione, Gruppo, Gruppo_Posizione, Campo, Campo_Descrizione, Tipo, Valore, Valore_Descrizione, Nascosto) VALUES (1, 'Indennità', 7, 'SalAcc_Co2_Co#_RifUscita', 'Considera turno di pomeriggio se ho l''ultima uscita superiore al valore indicato (espresso in minuti)', 'Minuti', '990', '0 = Mezza notte; 1439 = 23:59', 0)"

            dcAdd = New System.Data.OleDb.OleDbCommand(sSQLInsert, dcSQL)
            dcAdd.ExecuteNonQuery()

        End If

        '********************************************************************************

        If TableConfig_DetValore(dcSQL, "Riep_AssenzePermessi") = "" Then

            ' The two 'Servizio' rows are inserted with Nascosto = 1, unlike the 'Indennità' rows,
            ' which use 0.
            sSQLInsert = "INSERT INTO Config (Posizione, Gruppo, Gruppo_Posizione, Campo, Campo_Descrizione, Tipo, Valore, Valore_Descrizione, Nascosto) VALUES (2, 'Servizio', 1, 'Riep_AssenzePermessi', 'Riepilogo Assenze/Permessi', 'Stringa', '0', '0 = Non attivo; 1 = attivo', 1)"

            dcAdd = New System.Data.OleDb.OleDbCommand(sSQLInsert, dcSQL)
            dcAdd.ExecuteNonQuery()

        End If

        If TableConfig_DetValore(dcSQL, "Riep_StrIndVillaPrirarix") = "" Then

            sSQLInsert = "INSERT INTO Config (Posizione, Gruppo, Gruppo_Posizione, Campo, Campo_Descrizione, Tipo, Valore, Valore_Descrizione, Nascosto) VALUES (2, 'Servizio', 2, 'Riep_StrIndVillaPrirarix', 'Riepilogo Str./Ind. Villa Prirarix', 'Stringa', '0', '0 = Non attivo; 1 = attivo', 1)"

            dcAdd = New System.Data.OleDb.OleDbCommand(sSQLInsert, dcSQL)
            dcAdd.ExecuteNonQuery()

        End If

    End Sub

    ''' <summary>
    ''' Each read opens and closes the connection again if it was closed on entry, so passing an
    ''' open connection avoids nine separate opens. The variables take the sSalAcc_TP_ names even
    ''' though the keys read use SalAcc_Co2_Co#_. A key missing from Config loads as "".
    ''' </summary>
    Sub CampiConfig_Load(ByVal dcSQL As System.Data.OleDb.OleDbConnection)

        sArt44_Co4_Reg = TableConfig_DetValore(dcSQL, "Art44_Co4_Reg")
        sSalAcc_TP_LimMax_Reg = TableConfig_DetValore(dcSQL, "SalAcc_Co2_Co#_LimMax_Reg")

        sArt44_Co4_Uni = TableConfig_DetValore(dcSQL, "Art44_Co4_Uni")
        sSalAcc_TP_LimMax_Uni = TableConfig_DetValore(dcSQL, "SalAcc_Co2_Co#_LimMax_Uni")

        sSalAcc_TP_LimMinFC = TableConfig_DetValore(dcSQL, "SalAcc_Co2_Co#_LimMinFC")

        sSalAcc_TP_RifEntrata = TableConfig_DetValore(dcSQL, "SalAcc_Co2_Co#_RifEntrata")
        sSalAcc_TP_RifUscita = TableConfig_DetValore(dcSQL, "SalAcc_Co2_Co#_RifUscita")

        sRiep_AssenzePermessi = TableConfig_DetValore(dcSQL, "Riep_AssenzePermessi")
        sRiep_StrIndVillaPrirarix = TableConfig_DetValore(dcSQL, "Riep_StrIndVillaPrirarix")

    End Sub

    ''' <summary>
    ''' The result is today's LogIN rows minus today's LogOUT rows from terminals other than
    ''' sIDTerminale. For example, 5 logins and 3 logouts return 2. On any error the message is
    ''' shown and -1 is returned.
    ''' </summary>
    Function UtentiConnessi(ByVal dcDBOverTimeLog As System.Data.OleDb.OleDbConnection) As Integer

        Dim dcSel As System.Data.OleDb.OleDbCommand

        Dim iDiffLogIn_LogOut As Integer

        Dim iRecSelOridLogIn As Integer
        Dim iRecSelOridLogOut As Integer

        Dim iStato As ConnectionState

        Try

            iStato = dcDBOverTimeLog.State
            If iStato = ConnectionState.Closed Then dcDBOverTimeLog.Open()

            ' The date is written as an Access #MM/dd/yyyy# literal built from Today, so only rows
            ' whose Data equals today's date are counted.
            dcSel = New System.Data.OleDb.OleDbCommand("SELECT Count(*) FROM Log WHERE Data = #" & Format(Today, "MM/dd/yyyy") & "# AND Valori = 'LogIN' AND Terminale <> ?", dcDBOverTimeLog)
            ' A Nothing terminal id is sent as "". Rows whose Terminale is NULL never satisfy "<>"
            ' in SQL, so they are not counted in either query.
            dcSel.Parameters.AddWithValue("Terminale", If(sIDTerminale, ""))

            'Carico il risultato del conteggio nella variabile iRecSelOridLogIn
            iRecSelOridLogIn = dcSel.ExecuteScalar
            dcSel = New System.Data.OleDb.OleDbCommand("SELECT Count(*) FROM Log WHERE Data = #" & Format(Today, "MM/dd/yyyy") & "# AND Valori = 'LogOUT' AND Terminale <> ?", dcDBOverTimeLog)
            dcSel.Parameters.AddWithValue("Terminale", If(sIDTerminale, ""))

            'Carico il risultato del conteggio nella variabile iRecSelOridLogOut
            iRecSelOridLogOut = dcSel.ExecuteScalar
            ' The two counts come from separate queries, so a LogIN or LogOUT row written between
            ' them changes the difference.
            iDiffLogIn_LogOut = iRecSelOridLogIn - iRecSelOridLogOut

            Return iDiffLogIn_LogOut

        Catch ex As Exception

            MessageBox.Show(ex.Message)
            Return -1

        Finally

            If iStato = ConnectionState.Closed Then dcDBOverTimeLog.Close()

        End Try

    End Function


    ''' <summary>
    ''' Nothing is written unless the user preference sPreferenzeUtente_AttivaLogOperazioni equals
    ''' "Si". Valori is built from dr, or from drv when dr is Nothing, as "Column=value;" pairs.
    ''' Only when both are Nothing is sValori used as it is. Any failure is shown in a message box
    ''' and not rethrown, so the caller carries on.
    ''' </summary>
    Sub LogInsert(ByVal dcDBOverTimeLog As System.Data.OleDb.OleDbConnection, _
                  ByVal sOperazione As String, ByVal sTabella As String, ByVal iRiga As Integer, _
                  Optional ByVal dr As System.Data.DataRow = Nothing, Optional ByVal drv As DataRowView = Nothing, Optional ByVal sValori As String = "")

        Dim sbValori As System.Text.StringBuilder
        Dim dtTable As DataTable
        Dim iColumn As Integer
        Dim iStato As ConnectionState

        If sPreferenzeUtente_AttivaLogOperazioni = "Si" Then

            Try

                iStato = dcDBOverTimeLog.State
                sbValori = New System.Text.StringBuilder(255)

                If Not dr Is Nothing OrElse Not drv Is Nothing Then

                    If Not dr Is Nothing Then
                        dtTable = dr.Table
                    Else
                        dtTable = drv.DataView.Table
                    End If

                    ' Every column of the row's table is written in column order. For example,
                    ' columns ID and Nome holding 5 and NULL give "ID=5;Nome=;".
                    For iColumn = 0 To dtTable.Columns.Count - 1

                        sbValori.Append(dtTable.Columns(iColumn).ColumnName)
                        sbValori.Append("=")
                        ' The null test reads the row being logged, so a null column is logged
                        ' empty.
                        If If(Not dr Is Nothing, dr(dtTable.Columns(iColumn).ColumnName), drv(dtTable.Columns(iColumn).ColumnName)) Is DBNull.Value Then
                            sbValori.Append("")
                        Else
                            If Not dr Is Nothing Then
                                If dr(dtTable.Columns(iColumn).ColumnName) Is DBNull.Value Then
                                    sbValori.Append("")
                                Else
                                    sbValori.Append(CStr(dr(dtTable.Columns(iColumn).ColumnName)))
                                End If
                            Else
                                If drv(dtTable.Columns(iColumn).ColumnName) Is DBNull.Value Then
                                    sbValori.Append("")
                                Else
                                    sbValori.Append(CStr(drv(dtTable.Columns(iColumn).ColumnName)))
                                End If
                            End If
                        End If
                        ' The separator follows every pair, including the last, so the text always
                        ' ends with ";" when at least one column exists.
                        sbValori.Append(";")

                    Next iColumn

                Else

                    sbValori.Append(sValori)

                End If

                Dim dcInsLOG As System.Data.OleDb.OleDbCommand

                'Apre la connessione al DB se è chiusa
                iStato = dcDBOverTimeLog.State
                If iStato = ConnectionState.Closed Then dcDBOverTimeLog.Open()

                'Eseguo la INSERT in Log
                dcInsLOG = New System.Data.OleDb.OleDbCommand("INSERT INTO Log (Data, Ora, Utente, Terminale, Operazione, Tabella, Riga, Valori) VALUES (?,?,?,?,?,?,?,?)", dcDBOverTimeLog)

                ' The parameters must be added in the same order as the column list in the INSERT,
                ' because OleDb matches "?" placeholders by position, not by name.
                dcInsLOG.Parameters.Add(New System.Data.OleDb.OleDbParameter("Data", System.Data.OleDb.OleDbType.Date, 0, "Data"))
                dcInsLOG.Parameters.Add(New System.Data.OleDb.OleDbParameter("Ora", System.Data.OleDb.OleDbType.VarWChar, 8, "Ora"))
                dcInsLOG.Parameters.Add(New System.Data.OleDb.OleDbParameter("Utente", System.Data.OleDb.OleDbType.VarWChar, 20, "Utente"))
                dcInsLOG.Parameters.Add(New System.Data.OleDb.OleDbParameter("Terminale", System.Data.OleDb.OleDbType.VarWChar, 10, "Terminale"))
                dcInsLOG.Parameters.Add(New System.Data.OleDb.OleDbParameter("Operazione", System.Data.OleDb.OleDbType.VarWChar, 1, "Operazione"))
                dcInsLOG.Parameters.Add(New System.Data.OleDb.OleDbParameter("Tabella", System.Data.OleDb.OleDbType.VarWChar, 50, "Tabella"))
                dcInsLOG.Parameters.Add(New System.Data.OleDb.OleDbParameter("Riga", System.Data.OleDb.OleDbType.Integer, 0, "Riga"))
                dcInsLOG.Parameters.Add(New System.Data.OleDb.OleDbParameter("Valori", System.Data.OleDb.OleDbType.VarWChar, 0, "Valori"))

                dcInsLOG.Parameters(0).Value = Now.ToShortDateString
                ' PadLeft adds leading "0" characters up to 8, so a seven-character time such as
                ' 9:05:03 becomes 09:05:03. Strings of 8 or more characters are left unchanged.
                dcInsLOG.Parameters(1).Value = Now.ToLongTimeString.PadLeft(8, Chr(48))

                ' The user is the current thread principal's identity name, lowercased so the same
                ' account is always logged with one spelling.
                dcInsLOG.Parameters(2).Value = System.Threading.Thread.CurrentPrincipal.Identity.Name.ToLower

                dcInsLOG.Parameters(3).Value = sIDTerminale
                dcInsLOG.Parameters(4).Value = sOperazione
                dcInsLOG.Parameters(5).Value = sTabella
                dcInsLOG.Parameters(6).Value = iRiga
                dcInsLOG.Parameters(7).Value = sbValori.ToString

                dcInsLOG.ExecuteNonQuery()

            Catch ex As Exception

                MessageBox.Show(ex.Message)

            Finally

                If iStato = ConnectionState.Closed Then dcDBOverTimeLog.Close()

            End Try

        End If

    End Sub

End Module
