' Corrects the punch records of every employee returned by the employee adapter over a date range,
' and reports progress and results in the form controls passed in. For each employee it loads work
' schedules, filtering events, and punches for the range plus the single days just before and
' after it, then passes them to CorreggiTimbrature. Each error it returns becomes one row in the
' ListView, and the range's punches are written back through UpdateDataSet. Totals gathered across
' all employees are shown in the four text boxes after the loop ends.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb

Partial Module ModFunzioniUtili

    ''' <summary>
    ''' The label, progress bar, list and text boxes are updated directly, so the caller sees
    ''' progress while each employee is processed.
    ''' </summary>
    Public Sub ElaboraTimbrature(ByVal dc As OleDbConnection, _
                                 ByVal bc As BindingManagerBase, _
                                 ByVal daD_AnagAmm As OleDbDataAdapter, _
                                 ByVal daD_SchemaLavoro As OleDbDataAdapter, _
                                 ByVal daD_FiltraggioOrario As OleDbDataAdapter, _
                                 ByVal daD_Timbratura As OleDbDataAdapter, _
                                 ByVal dDataInizio As Date, _
                                 ByVal dDataFine As Date, _
                                 ByRef lblDipendenteCorrente As Label, _
                                 ByRef pgrElaborazioneDipendenti As ProgressBar, _
                                 ByRef lvErrori As ListView, _
                                 ByRef editTotaleTimbAnalizzate As TextBox, _
                                 ByRef editTotaleErrori As TextBox, _
                                 ByRef editTotaleErroriCorretti As TextBox, _
                                 ByRef editTotaleErroriNonCorretti As TextBox)
        Dim ds As New DataSet
        Dim lvItem As ListViewItem
        Dim i As Integer, j As Integer
        Dim IDDipendente As Integer
        Dim arComputate As ArrayList
        Dim dsD_SchemaLavoro As New dsD_SchemaLavoro
        Dim dsD_FiltraggioOrario As New dsD_FiltraggioOrario
        Dim dsTSup As New dsD_Timbratura, dsT As New dsD_Timbratura
        Dim dsTInf As New dsD_Timbratura
        Dim TotErrori As Integer, TotErroriCorretti As Integer, TotErroriNonCorretti As Integer
        Dim TotTimbAnalizzate As Integer

        'Carica l'elenco dei dipendenti su cui effettuare la correzione
        LoadDataSet(daD_AnagAmm, ds)
        ' The maximum equals the employee count and the value is set to i + 1, so the bar is full
        ' on the last employee; with no rows the loop never runs and all totals show 0.
        pgrElaborazioneDipendenti.Maximum = ds.Tables(0).Rows.Count
        'E per i dipendenti selezionati esegue il processo di
        'riallineamento degli errori di timbratura
        For i = 0 To ds.Tables(0).Rows.Count - 1
            pgrElaborazioneDipendenti.Value = i + 1
            'Visualizza il dipendente corrente
            lblDipendenteCorrente.Text = ds.Tables(0).Rows(i)("Titolo") + _
                        " " + ds.Tables(0).Rows(i)("Cognome") + " " + _
                                         DirectCast(ds.Tables(0).Rows(i)("Nome"), String).Substring(0, 1) + "."
            'Ottiene l'ID del dipendente corrente
            IDDipendente = ds.Tables(0).Rows(i)("IDDipendente")
            'Carica gli schemi lavoro assegnati al dipendente
            daD_SchemaLavoro.SelectCommand.Parameters("IDDipendente").Value = IDDipendente
            LoadDataSet(daD_SchemaLavoro, dsD_SchemaLavoro)
            'Carica gli eventi di filtraggio associati al dipendente
            daD_FiltraggioOrario.SelectCommand.Parameters("IDDipendente").Value = IDDipendente
            LoadDataSet(daD_FiltraggioOrario, dsD_FiltraggioOrario)
            'Carica le timbrature del dipendente corrente
            daD_Timbratura.SelectCommand.Parameters("IDDipendente").Value = IDDipendente
            ' Data and Data1 are both set to the same day, so with a range from the 10th to the
            ' 12th, dsTSup holds only the 9th, dsTInf only the 13th, and dsT holds the 10th to the
            ' 12th.
            daD_Timbratura.SelectCommand.Parameters("Data").Value = DateAdd(DateInterval.Day, -1, dDataInizio)
            daD_Timbratura.SelectCommand.Parameters("Data1").Value = DateAdd(DateInterval.Day, -1, dDataInizio)
            LoadDataSet(daD_Timbratura, dsTSup)
            daD_Timbratura.SelectCommand.Parameters("IDDipendente").Value = IDDipendente
            daD_Timbratura.SelectCommand.Parameters("Data").Value = DateAdd(DateInterval.Day, 1, dDataFine)
            daD_Timbratura.SelectCommand.Parameters("Data1").Value = DateAdd(DateInterval.Day, 1, dDataFine)
            LoadDataSet(daD_Timbratura, dsTInf)
            daD_Timbratura.SelectCommand.Parameters("IDDipendente").Value = IDDipendente
            daD_Timbratura.SelectCommand.Parameters("Data").Value = dDataInizio
            daD_Timbratura.SelectCommand.Parameters("Data1").Value = dDataFine
            LoadDataSet(daD_Timbratura, dsT)
            'e il processo di riallineamento
            arComputate = New ArrayList()
            ' arComputate starts empty for each employee, so it receives only this employee's
            ' errors, each read by ErroreTimb index below.
            CorreggiTimbrature(dsD_SchemaLavoro, dsD_FiltraggioOrario, dsTSup, dsT, dsTInf, arComputate)
            For j = 0 To arComputate.Count - 1
                'Aggiorna i valori della lista
                lvItem = New ListViewItem(IDDipendente)
                lvItem.Checked = True
                lvErrori.Items().Add(lvItem)
                lvItem.SubItems.Add(lblDipendenteCorrente.Text)
                lvItem.SubItems.Add(arComputate(j)(ErroreTimb.Data))
                lvItem.SubItems.Add(arComputate(j)(ErroreTimb.Orario))
                lvItem.SubItems.Add(arComputate(j)(ErroreTimb.EntrataUscita))
                lvItem.SubItems.Add(arComputate(j)(ErroreTimb.Errore))
                lvItem.SubItems.Add(arComputate(j)(ErroreTimb.Stato))
                'Incrementa i valori del totale delle correzioni effettuate
                If arComputate(j)(ErroreTimb.Stato) = "Corretto" Then TotErroriCorretti = TotErroriCorretti + 1
            Next j
            ' Only punches inside the range are counted; the neighbouring days loaded for context
            ' are not.
            TotTimbAnalizzate = TotTimbAnalizzate + dsT.D_Timbratura.Count
            TotErrori = TotErrori + arComputate.Count
            'Aggiorna il DB delle timbrature con quelle correttamente riallineate
            UpdateDataSet(daD_Timbratura, dsT, bc)
        Next i
        ' Computed once after the loop as the total errors minus the corrected ones.
        TotErroriNonCorretti = TotErrori - TotErroriCorretti

        'Visualizza i totali
        editTotaleTimbAnalizzate.Text = TotTimbAnalizzate
        editTotaleErrori.Text = TotErrori
        editTotaleErroriCorretti.Text = TotErroriCorretti
        editTotaleErroriNonCorretti.Text = TotErroriNonCorretti
    End Sub


End Module
