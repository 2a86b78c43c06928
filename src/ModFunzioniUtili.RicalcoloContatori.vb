' Recalculates and rolls over per-employee counter rows in R_Contatori. RicalcolaContatori counts
' absence days and sums permission minutes from the timecard rows, adds the monthly hour fields of
' the overtime rows to the counter's starting balances, and passes one combined SET clause to
' AggiornaContatoreR_Contatori, which runs the UPDATE. PassaggioContatori works only in memory. It
' appends a row one year after the table's last row, copies the allowances forward, resets the
' used amounts and seeds the starting balances from what was left over. Hour text is converted to
' minutes for the arithmetic and converted back to text for storage.
Imports System.Drawing
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports System.Drawing.Printing

Imports System.Data.Odbc

Partial Module ModFunzioniUtili

#Region "Straordinario"

    'Aggiornamento dei contatori con i dati in Straordinario
    Public Sub RicalcolaContatori(ByVal dc As OleDbConnection, ByVal dsD_Straordinario As dsD_Straordinario, _
                                  ByVal dsD_Cartellino As dsD_Cartellino, ByVal dtR_Contatori As DataTable, _
                                  ByVal iIDContatore As Integer, ByVal iIndiceContatore As Integer)

        Dim i As Integer
        ' Each entry is {absence code, R_Contatori column, tally}. Column 0 is matched against the
        ' code, and the tally counts timecard rows, so it counts days.
        Dim Matrice() As Object
        ' Same layout as Matrice, but for permission codes, and the tally is in minutes. PNP and
        ' PIC also appear in Matrice, but they are matched separately against the permission code,
        ' so they feed the HH columns.
        Dim MatriceP() As Object
        Dim Riga As Integer
        Dim sAss1 As String
        Dim sPer As String

        Dim iRecMat As Integer
        ' These accumulators start at zero by default. Only iRecMat and iAltreOreDaDarePres are
        ' seeded from the counter row.
        Dim iRecuperoPresoCNG As Integer
        Dim iRecuperoPresoCNM As Integer
        Dim iAltreOreDaDare As Integer
        Dim iStraorPresoCNA As Integer

        Dim iAltreOreDaDarePres As Integer
        Dim sClausolaSET As String

        'Creazione della matrice delle assenze
        '---Matrice delle assenze
        Matrice = New Object() { _
            New Object() {"C.ES", "PR_ConcEsame_Presi", 0}, _
            New Object() {"MATR", "PR_Matrimonio_Presi", 0}, _
            New Object() {"CSL", "PR_Lutto_Presi", 0}, _
            New Object() {"PNP", "PR_NascPerso_Presi", 0}, _
            New Object() {"PIC", "PR_InfermitaConiuge_Presi", 0}, _
            New Object() {"PMB03", "PR_MalBambino03_Presi", 0}, _
            New Object() {"PMB48", "PR_MalBambino48_Presi", 0}, _
            New Object() {"CMAT", "CM_Presi", 0}, _
            New Object() {"CP", "CP_Presi", 0}, _
            New Object() {"M", "Malattia_Presi", 0}, _
            New Object() {"INF", "Infortunio_Presi", 0}, _
            New Object() {"COAP", "COAP_Presi", 0}, _
            New Object() {"CO", "COAC_Presi", 0}, _
            New Object() {"FS", "FSAC_Presi", 0}, _
            New Object() {"COA", "COA_Presi", 0}, _
            New Object() {"CORX", "CORX_Presi", 0}, _
            New Object() {"C.AGG", "PR_CorsoAgg_Presi", 0}}

        '---Matrice dei permessoi
        MatriceP = New Object() { _
            New Object() {"H150", "PR_H150_Presi", 0}, _
            New Object() {"L104", "PR_L104_Presi", 0}, _
            New Object() {"PSIN", "PR_Sindacale_Presi", 0}, _
            New Object() {"PVARI", "PR_Vari_Presi", 0}, _
            New Object() {"PBREV", "PBrevi_Presi", 0}, _
            New Object() {"AG.PR", "PR_AggProf_Presi", 0}, _
            New Object() {"PNP", "PR_NascPersoHH_Presi", 0}, _
            New Object() {"PIC", "PR_InfermitaConiugeHH_Presi", 0}, _
            New Object() {"L104S", "PR_L104S_Presi", 0}}

        i = 0
        ' Each timecard row can carry one absence and one permission. They are checked
        ' independently, so one row can add to both matrices.
        Do While i < dsD_Cartellino.D_Cartellino.Rows.Count
            '-- Giustificativo 1
            If dsD_Cartellino.D_Cartellino.Rows(i)("IDAssenza1") <> ModVarGlobaliApp.Assenza.Nessuna Then
                sAss1 = DetIDToCod_Assenza(dsD_Cartellino.D_Cartellino.Rows(i)("IDAssenza1"))
                'Controllo se c'è una corrispondenza esatta
                Riga = DetPosizioneInMatrice(Matrice, sAss1, 0)
                'Se corrispondenza esatta si aumentano le ore
                If Riga >= 0 Then
                    ' Adds one per row, so the column ends up holding a count of days.
                    Matrice(Riga)(2) += 1
                End If
            End If
            '-- Giustificativo 2
            If dsD_Cartellino.D_Cartellino.Rows(i)("IDPermesso") <> ModVarGlobaliApp.Permesso.Nessuno Then
                sPer = DetIDToCod_Permesso(dsD_Cartellino.D_Cartellino.Rows(i)("IDPermesso"))
                'Controllo se c'è una corrispondenza esatta
                Riga = DetPosizioneInMatrice(MatriceP, sPer, 0)
                'Se corrispondenza esatta si aumentano le ore
                If Riga >= 0 Then
                    ' Uses TotOrePermessoNDR when it converts to a non-zero value, and falls back
                    ' to TotOreDaDarePDR otherwise. For example, NDR 0 with PDR worth 90 minutes
                    ' adds 90 minutes.
                    If ConvertiOreToMinuti(dsD_Cartellino.D_Cartellino.Rows(i)("TotOrePermessoNDR")) <> 0 Then
                        MatriceP(Riga)(2) += ConvertiOreToMinuti(dsD_Cartellino.D_Cartellino.Rows(i)("TotOrePermessoNDR"))
                    Else
                        MatriceP(Riga)(2) += ConvertiOreToMinuti(dsD_Cartellino.D_Cartellino.Rows(i)("TotOreDaDarePDR"))
                    End If
                End If
            End If
            i += 1
        Loop

        i = 0

        '--- Valori contatore non storicizzati
        iRecMat = ConvertiOreToMinuti(dtR_Contatori.Rows(iIndiceContatore)("Recupero_Inizio"))
        ' The recovery and hours-owed totals start from the counter's _Inizio values, which are
        ' carried over by PassaggioContatori. For example, an Inizio worth 600 minutes plus
        ' monthly rows of 90 and 30 gives a Recupero_Maturato of 720 minutes.
        iAltreOreDaDarePres = ConvertiOreToMinuti(dtR_Contatori.Rows(iIndiceContatore)("OreDaDare_Inizio"))

        Do While i < dsD_Straordinario.D_Straordinario.Rows.Count
            iRecMat = iRecMat + ConvertiOreToMinuti(dsD_Straordinario.D_Straordinario.Rows(i)("Recupero_Maturato"))
            iRecuperoPresoCNG = iRecuperoPresoCNG + ConvertiOreToMinuti(dsD_Straordinario.D_Straordinario.Rows(i)("Recupero_Preso"))
            ' Each accumulator is read from and written back to the same column. iRecuperoPresoCNG
            ' holds Recupero_Preso and iAltreOreDaDare holds Recupero_PresoCNG, whatever their
            ' names suggest.
            iAltreOreDaDare = iAltreOreDaDare + ConvertiOreToMinuti(dsD_Straordinario.D_Straordinario.Rows(i)("Recupero_PresoCNG"))
            iRecuperoPresoCNM = iRecuperoPresoCNM + ConvertiOreToMinuti(dsD_Straordinario.D_Straordinario.Rows(i)("Recupero_PresoCNM"))
            iAltreOreDaDarePres = iAltreOreDaDarePres + ConvertiOreToMinuti(dsD_Straordinario.D_Straordinario.Rows(i)("OreDaDare_Maturato"))
            iStraorPresoCNA = iStraorPresoCNA + ConvertiOreToMinuti(dsD_Straordinario.D_Straordinario.Rows(i)("Straordinario_PresoCNA"))

            i += 1
        Loop

        '--- Aggiorna le o re del contatore
        sClausolaSET = "Recupero_Maturato = '" & ConvertiMinutiToOre(iRecMat, False) & "',"
        ' The six fixed assignments are quoted hour text produced by ConvertiMinutiToOre from the
        ' minute totals.
        sClausolaSET = sClausolaSET & "Recupero_Preso = '" & ConvertiMinutiToOre(iRecuperoPresoCNG, False) & "',"
        sClausolaSET = sClausolaSET & "Recupero_PresoCNG = '" & ConvertiMinutiToOre(iAltreOreDaDare, False) & "',"
        sClausolaSET = sClausolaSET & "Recupero_PresoCNM = '" & ConvertiMinutiToOre(iRecuperoPresoCNM, False) & "',"
        sClausolaSET = sClausolaSET & "OreDaDare_Maturato = '" & ConvertiMinutiToOre(iAltreOreDaDarePres, False) & "',"
        ' No trailing comma here, because every matrix entry below adds its own leading comma.
        sClausolaSET = sClausolaSET & "Straordinario_PresoCNA = '" & ConvertiMinutiToOre(iStraorPresoCNA, False) & "'"

        i = 0
        Do While i < Matrice.Length
            ' Column 1 is overwritten with assignment text such as PR_Lutto_Presi = 2. Day counts
            ' go out as unquoted numbers. The matrix is rebuilt on every call, so overwriting it
            ' is harmless.
            Matrice(i)(1) = Matrice(i)(1) & " = " & CStr(Matrice(i)(2))
            sClausolaSET = sClausolaSET & "," & Matrice(i)(1)
            i += 1
        Loop

        i = 0
        Do While i < MatriceP.Length
            ' Permission minutes are converted back to hour text and quoted, unlike the day counts
            ' above.
            MatriceP(i)(1) = MatriceP(i)(1) & " = '" & ConvertiMinutiToOre(CInt(MatriceP(i)(2)), False) & "'"
            sClausolaSET = sClausolaSET & "," & MatriceP(i)(1)
            i += 1
        Loop

        ' All counters, the fixed ones and both matrices, are written in one UPDATE on the row
        ' identified by iIDContatore.
        AggiornaContatoreR_Contatori(dc, iIDContatore, sClausolaSET)
    End Sub

    ''' <summary>
    ''' Creates the next period's counter row from the last row in the table. If the table is empty,
    ''' nothing happens.
    ''' </summary>
    Public Sub PassaggioContatori(ByRef dsR_Contatori As dsR_Contatori)
        Dim drNew As DataRow
        Dim drOld As DataRow

        'Creazione della nuova riga
        If dsR_Contatori.R_Contatori.Rows.Count > 0 Then
            ' The last row in the table is taken as the source. Its Ist allowances are copied, and
            ' its balances feed the new starting values.
            drOld = dsR_Contatori.R_Contatori.Rows(dsR_Contatori.R_Contatori.Rows.Count - 1)
            drNew = dsR_Contatori.R_Contatori.NewRow

            ' ID is 0 here, and the new row is only added to the in-memory table.
            drNew("ID") = 0
            drNew("IDDipendente") = drOld("IDDipendente")
            ' Both validity dates move forward by exactly one calendar year.
            drNew("Valido_Dal") = DateAdd(DateInterval.Year, 1, drOld("Valido_Dal"))
            drNew("Valido_Al") = DateAdd(DateInterval.Year, 1, drOld("Valido_Al"))
            ' Day-based counters reset to the number 0.
            drNew("CM_Sto") = 0
            drNew("CM_Presi") = 0
            drNew("CP_Sto") = 0
            drNew("CP_Presi") = 0
            drNew("Malattia_Sto") = 0
            drNew("Malattia_Presi") = 0
            drNew("Infortunio_Sto") = 0
            drNew("Infortunio_Presi") = 0

            drNew("PR_ConcEsame_Ist") = drOld("PR_ConcEsame_Ist")
            drNew("PR_ConcEsame_Sto") = 0
            drNew("PR_ConcEsame_Presi") = 0
            drNew("PR_Matrimonio_Sto") = 0
            drNew("PR_Matrimonio_Presi") = 0
            drNew("PR_Lutto_Sto") = 0
            drNew("PR_Lutto_Presi") = 0
            drNew("PR_NascPerso_Ist") = drOld("PR_NascPerso_Ist")
            drNew("PR_NascPerso_Sto") = 0
            drNew("PR_NascPerso_Presi") = 0
            drNew("PR_InfermitaConiuge_Ist") = drOld("PR_InfermitaConiuge_Ist")
            drNew("PR_InfermitaConiuge_Sto") = 0
            drNew("PR_InfermitaConiuge_Presi") = 0
            drNew("PR_MalBambino03_Sto") = 0
            drNew("PR_MalBambino03_Presi") = 0
            drNew("PR_MalBambino48_Ist") = drOld("PR_MalBambino48_Ist")
            drNew("PR_MalBambino48_Sto") = 0
            drNew("PR_MalBambino48_Presi") = 0
            drNew("PR_CorsoAgg_Ist") = drOld("PR_CorsoAgg_Ist")
            drNew("PR_CorsoAgg_Sto") = 0
            drNew("PR_CorsoAgg_Presi") = 0

            drNew("PR_H150_Ist") = drOld("PR_H150_Ist")
            ' Hour-based counters reset to zero text in the same width as the field ("000.00" or
            ' "00.00"), not to a number.
            drNew("PR_H150_Sto") = "000.00"
            drNew("PR_H150_Presi") = "000.00"
            drNew("PR_L104_Ist") = drOld("PR_L104_Ist")
            drNew("PR_L104_Sto") = "000.00"
            drNew("PR_L104_Presi") = "000.00"
            drNew("PR_Sindacale_Sto") = "000.00"
            drNew("PR_Sindacale_Presi") = "000.00"
            drNew("PBrevi_Ist") = drOld("PBrevi_Ist")
            drNew("PBrevi_Sto") = "00.00"
            drNew("PBrevi_Presi") = "00.00"
            drNew("PR_Vari_Sto") = "000.00"
            drNew("PR_Vari_Presi") = "000.00"
            drNew("PR_AggProf_Ist") = drOld("PR_AggProf_Ist")
            drNew("PR_AggProf_Sto") = "000.00"
            drNew("PR_AggProf_Presi") = "000.00"
            drNew("PR_NascPersoHH_Ist") = drOld("PR_NascPersoHH_Ist")
            drNew("PR_NascPersoHH_Sto") = "00.00"
            drNew("PR_NascPersoHH_Presi") = "00.00"
            drNew("PR_InfermitaConiugeHH_Ist") = drOld("PR_InfermitaConiugeHH_Ist")
            drNew("PR_InfermitaConiugeHH_Sto") = "00.00"
            drNew("PR_InfermitaConiugeHH_Presi") = "00.00"
            drNew("PR_L104S_Ist") = drOld("PR_L104S_Ist")
            drNew("PR_L104S_Sto") = "000.00"
            drNew("PR_L104S_Presi") = "000.00"

            ' COAP_Inizio gets the leftover of the old COAC only when COAC_ResiduoPAS is set,
            ' otherwise 0. For example, Inizio 30, Sto 5 and Presi 20 gives 5. IIf evaluates both
            ' branches, so the COAC fields must be numeric even when the flag is false.
            drNew("COAP_Inizio") = IIf(drOld("COAC_ResiduoPAS"), drOld("COAC_Inizio") - (drOld("COAC_Sto") + drOld("COAC_Presi")), 0)
            drNew("COAP_Sto") = 0
            drNew("COAP_Presi") = 0
            drNew("COAC_Ist") = drOld("COAC_Ist")
            ' The new COAC starting balance is the allowance itself, and the carried leftover goes
            ' to COAP instead.
            drNew("COAC_Inizio") = drOld("COAC_Ist")
            drNew("COAC_Sto") = 0
            drNew("COAC_Presi") = 0
            ' The flag is copied so that the same carry-over rule applies at the next rollover.
            drNew("COAC_ResiduoPAS") = drOld("COAC_ResiduoPAS")
            drNew("FSAC_Ist") = drOld("FSAC_Ist")
            drNew("FSAC_Inizio") = drOld("FSAC_Ist")
            drNew("FSAC_Sto") = 0
            drNew("FSAC_Presi") = 0
            drNew("COA_Ist") = drOld("COA_Ist")
            drNew("COA_Inizio") = drOld("COA_Ist")
            drNew("COA_Sto") = 0
            drNew("COA_Presi") = 0
            drNew("CORX_Ist") = drOld("CORX_Ist")
            drNew("CORX_Inizio") = drOld("CORX_Ist")
            drNew("CORX_Sto") = 0
            drNew("CORX_Presi") = 0

            '--- Recuperi
            drNew("Recupero_Inizio") = ConvertiMinutiToOre(ConvertiOreToMinuti(drOld("Recupero_Maturato")) _
                                        - (ConvertiOreToMinuti(drOld("Recupero_Preso")) _
                                            + ConvertiOreToMinuti(drOld("Recupero_PresoCNG")) _
                                            + ConvertiOreToMinuti(drOld("Recupero_PresoCNM"))), True).PadLeft(7, "0"c)

            ' Recupero_Inizio above is the old Recupero_Maturato minus Recupero_Preso,
            ' Recupero_PresoCNG and Recupero_PresoCNM, for example 600 − (120 + 60 + 0) = 420
            ' minutes. It is padded to seven characters like "0000.00". Maturato restarts at that
            ' balance, matching how RicalcolaContatori adds monthly rows onto Recupero_Inizio.
            drNew("Recupero_Maturato") = drNew("Recupero_Inizio")
            drNew("Recupero_Preso") = "0000.00"
            drNew("Recupero_PresoCNG") = "0000.00"
            drNew("Recupero_PresoCNM") = "0000.00"

            '--- Altre ore da dare
            drNew("OreDaDare_Inizio") = ConvertiMinutiToOre(ConvertiOreToMinuti(drOld("OreDaDare_Maturato")) _
                                            - ConvertiOreToMinuti(drOld("Straordinario_PresoCNA")), True).PadLeft(7, "0"c)

            ' OreDaDare_Inizio above is the old OreDaDare_Maturato minus Straordinario_PresoCNA,
            ' padded the same way. Maturato restarts at that balance.
            drNew("OreDaDare_Maturato") = drNew("OreDaDare_Inizio")
            drNew("Straordinario_PresoCNA") = "0000.00"

            ' The row is only added to the DataTable. Writing it to the database is left to
            ' whoever owns the dataset.
            dsR_Contatori.R_Contatori.Rows.Add(drNew)
        End If
    End Sub

    'Aggiorna un contatore R_Contatori
    Public Sub AggiornaContatoreR_Contatori(ByVal dc As OleDbConnection, ByVal iIDR_Contatori As Integer, ByVal sClausolaSET As String)
        Dim cmCommand As OleDbCommand
        Dim iStatoConnessione As Integer
        Dim sComando As String

        ' sClausolaSET must be a complete comma-separated list of assignments. The row is chosen
        ' by its ID.
        sComando = "UPDATE R_Contatori SET " & sClausolaSET & " " & _
                    "WHERE ID = " & iIDR_Contatori

        Try
            iStatoConnessione = dc.State
            ' The original connection state is remembered so that the Finally block closes the
            ' connection only if this method opened it. A caller's open connection stays open.
            If iStatoConnessione = ConnectionState.Closed Then dc.Open()
            cmCommand = New OleDbCommand(sComando, dc)
            cmCommand.ExecuteNonQuery()
        Catch Ex As Exception
            ' Errors are shown to the user and not rethrown, so the caller carries on as if the
            ' update had succeeded.
            MessageBox.Show(Ex.Message)
        Finally
            '-- Rilascia risorse
            If Not cmCommand Is Nothing Then cmCommand.Dispose()
            If iStatoConnessione = ConnectionState.Closed AndAlso Not dc Is Nothing Then dc.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Same open, execute and close pattern as AggiornaContatoreR_Contatori, applied to one
    ''' D_Straordinario row.
    ''' </summary>
    Public Sub AggiornaContatoreD_Straordinario(ByVal dc As OleDbConnection, ByVal iIDD_Straordinario As Integer, ByVal sClausolaSET As String)
        Dim cmCommand As OleDbCommand
        Dim iStatoConnessione As Integer
        Dim sComando As String

        ' sClausolaSET is concatenated directly before WHERE, so it must end in a way that keeps
        ' the statement valid.
        sComando = "UPDATE D_Straordinario SET " & sClausolaSET & "WHERE ID = " & iIDD_Straordinario

        Try
            iStatoConnessione = dc.State
            If iStatoConnessione = ConnectionState.Closed Then dc.Open()
            cmCommand = New OleDbCommand(sComando, dc)
            cmCommand.ExecuteNonQuery()
        Catch Ex As Exception
            MessageBox.Show(Ex.Message)
        Finally
            '-- Rilascia risorse
            If Not cmCommand Is Nothing Then cmCommand.Dispose()
            If iStatoConnessione = ConnectionState.Closed AndAlso Not dc Is Nothing Then dc.Close()
        End Try
    End Sub

#End Region

End Module
