Imports System.Data.OleDb
Imports CrystalDecisions.Shared

''' <summary>
''' An employee's requests for a medical check at home (D_VisitaFiscale), newest first, and the
''' reprint of a request's letter. FrmInserimentoDomande writes the requests and opens this form
''' ("Richieste Visite Fiscali") with iIDDipendente and sDatiDipendente.
''' </summary>
Public Class FrmDipVisitaFiscale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Must be set by the caller before the form loads, because both the list query and
    ''' StampaRichiesta filter by it.
    ''' </summary>
    Public iIDDipendente As Integer
    ''' <summary>
    ''' Shown in the header label, and also printed on the letter as pNominativo.
    ''' </summary>
    Public sDatiDipendente As String
    ''' <summary>
    ''' Filled once in Load and never requeried. Its row indexes stay aligned with the list items
    ''' that btnRistampa_Click uses to pick a row.
    ''' </summary>
    Private dtVisitaFiscale As New DataTable

    Public Sub New()
        MyBase.New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

    End Sub

    Private Sub FrmDipVisitaFiscale_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim lIt As ListViewItem

        ' Set here because StampaRichiesta later opens dcDBOverTime directly and depends on this
        ' string already being in place.
        dcDBOverTime.ConnectionString = sConnectionStringDBServer
        lblDatiDipendente.Text = sDatiDipendente
        Try
            Dim da As New OleDbDataAdapter("SELECT D_VisitaFiscale.ID, D_VisitaFiscale.DataRichiesta, D_VisitaFiscale.DataInizio, D_VisitaFiscale.DataFine, LTCausale.Codice + ' - ' + LTCausale.Descrizione AS Assenza " & _
                "FROM D_VisitaFiscale LEFT JOIN LTCausale ON D_VisitaFiscale.IDAssenza = LTCausale.ID " & _
                "WHERE D_VisitaFiscale.IDDipendente = ? ORDER BY D_VisitaFiscale.DataInizio DESC", dcDBOverTime)
            ' OLE DB binds the ? by position, so the parameter name is only a label.
            da.SelectCommand.Parameters.AddWithValue("IDDipendente", iIDDipendente)
            ' Fill opens and closes the connection itself when it is closed. If the query fails,
            ' the table keeps whatever it already held, usually nothing.
            da.Fill(dtVisitaFiscale)
        Catch ex As Exception
            ' After an error, loading carries on, so the form opens with an empty list and a
            ' disabled reprint button.
            MessageBox.Show(ex.Message)
        End Try

        ' The list keeps the table's order, so an item's index is its row's index.
        lvVisitaFiscale.BeginUpdate()
        lvVisitaFiscale.Items.Clear()
        For Each dr As DataRow In dtVisitaFiscale.Rows
            lIt = New ListViewItem(TestoData(dr("DataRichiesta")))
            ' Assenza is null when the LEFT JOIN finds no LTCausale row. DBNull.ToString then
            ' gives an empty cell.
            lIt.SubItems.Add(dr("Assenza").ToString)
            lIt.SubItems.Add(TestoData(dr("DataInizio")))
            lIt.SubItems.Add(TestoData(dr("DataFine")))
            lvVisitaFiscale.Items.Add(lIt)
        Next
        ' Selects the first item, which is the request with the latest DataInizio, so a reprint
        ' works without the user clicking a row.
        If lvVisitaFiscale.Items.Count > 0 Then lvVisitaFiscale.Items(0).Selected = True
        lvVisitaFiscale.EndUpdate()
        ' With no rows the button stays off, so the click handler only has to deal with a
        ' selection the user cleared.
        btnRistampa.Enabled = (lvVisitaFiscale.Items.Count > 0)
    End Sub

    ''' <summary>
    ''' Returns an empty string for DBNull, or the date in the current culture's short format. Any
    ''' other non-date value makes CDate throw.
    ''' </summary>
    Private Function TestoData(ByVal oValore As Object) As String
        If IsDBNull(oValore) Then Return ""
        Return CDate(oValore).ToShortDateString
    End Function

    Private Sub btnRistampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRistampa.Click
        If lvVisitaFiscale.SelectedIndices.Count = 0 Then
            MessageBox.Show("Selezionare una richiesta di visita fiscale.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' Only the first selected index is used, and it is also the row's index in
        ' dtVisitaFiscale.
        StampaRichiesta(dtVisitaFiscale.Rows(lvVisitaFiscale.SelectedIndices(0)))
    End Sub

    ''' <summary>
    ''' Prints the request letter again, with the parameters FrmInserimentoDomande gives it when the
    ''' request is made; the request date printed is the one stored.
    ''' </summary>
    Private Sub StampaRichiesta(ByVal drVF As DataRow)
        Dim oDataReader As OleDbDataReader
        Dim cCommand As OleDbCommand
        Dim sNomeIstituto As String = ""
        Dim dtAnagrafica As DataTable
        Dim iIDEnte As Integer
        Dim iComponGenUniv As Integer
        ' Every path below adds 13 parameters: 2 institute lines, 3 letterhead lines and the FAX,
        ' then the name, start date, request date and 4 address fields.
        Dim aParamFields As New ArrayList(13)
        ' CDate here requires DataInizio to hold a date, because this line runs before any error
        ' handling.
        Dim dDataInizio As Date = CDate(drVF("DataInizio"))

        Try
            dcDBOverTime.Open()
            cCommand = New OleDbCommand("SELECT Descrizione FROM LTStruttura WHERE ID = " & iIDStrutturaCorrente, dcDBOverTime)
            ' ExecuteScalar returns Nothing when no structure row exists, and & "" turns that into
            ' an empty institute name.
            sNomeIstituto = cCommand.ExecuteScalar & ""

            ' indirizzo del dipendente
            dtAnagrafica = DetValoreAnagrafica(dcDBOverTime, iIDDipendente)

            ' dipendente GENERALE o UNIVERSITARIO
            iIDEnte = DetIDDipendenteToEnte(dcDBOverTime, iIDDipendente)

            ' opzione NS: the last schedule read wins, as when the request is made
            cCommand = New OleDbCommand("SELECT OpzioneNS FROM D_SchemaLavoro WHERE IDDipendente = ?", dcDBOverTime)
            cCommand.Parameters.AddWithValue("IDDipendente", iIDDipendente)
            oDataReader = cCommand.ExecuteReader
            While oDataReader.Read
                ' If there are no schedule rows, or only null OpzioneNS values, iComponGenUniv
                ' stays 0 and the letterhead falls back to the IDEnte choice.
                If Not IsDBNull(oDataReader("OpzioneNS")) Then iComponGenUniv = CInt(oDataReader("OpzioneNS"))
            End While
            oDataReader.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ' Exit Sub still runs the Finally block, so the connection is closed and no report is
            ' printed.
            Exit Sub
        Finally
            dcDBOverTime.Close()
        End Try

        AggiungiParametro(aParamFields, "pNomeIstitutoDipartimentoR1", sNomeIstituto)
        AggiungiParametro(aParamFields, "pNomeIstitutoDipartimentoR2", "")
        ' The NS option overrides the body; otherwise IDEnte 1 takes the UNI letterhead, any other REG.
        If iComponGenUniv <> 0 Then
            AggiungiParametro(aParamFields, "pIntestazioneR1", sPreferenzeUtente_VisitaFiscale_IntestazioneR1_UNI_NS)
            AggiungiParametro(aParamFields, "pIntestazioneR2", sPreferenzeUtente_VisitaFiscale_IntestazioneR2_UNI_NS)
            AggiungiParametro(aParamFields, "pIntestazioneR3", sPreferenzeUtente_VisitaFiscale_IntestazioneR3_UNI_NS)
            AggiungiParametro(aParamFields, "pFAX", sPreferenzeUtente_VisitaFiscale_FAX_UNI_NS)
        ElseIf iIDEnte = 1 Then
            AggiungiParametro(aParamFields, "pIntestazioneR1", sPreferenzeUtente_VisitaFiscale_IntestazioneR1_UNI)
            AggiungiParametro(aParamFields, "pIntestazioneR2", sPreferenzeUtente_VisitaFiscale_IntestazioneR2_UNI)
            AggiungiParametro(aParamFields, "pIntestazioneR3", sPreferenzeUtente_VisitaFiscale_IntestazioneR3_UNI)
            AggiungiParametro(aParamFields, "pFAX", sPreferenzeUtente_VisitaFiscale_FAX_UNI)
        Else
            AggiungiParametro(aParamFields, "pIntestazioneR1", sPreferenzeUtente_VisitaFiscale_IntestazioneR1_REG)
            AggiungiParametro(aParamFields, "pIntestazioneR2", sPreferenzeUtente_VisitaFiscale_IntestazioneR2_REG)
            AggiungiParametro(aParamFields, "pIntestazioneR3", sPreferenzeUtente_VisitaFiscale_IntestazioneR3_REG)
            AggiungiParametro(aParamFields, "pFAX", sPreferenzeUtente_VisitaFiscale_FAX_REG)
        End If
        AggiungiParametro(aParamFields, "pNominativo", sDatiDipendente)
        ' AndAlso means the question is asked only when DataFine exists. Answering No prints the
        ' start date alone; Yes joins both long dates with " a ".
        If Not IsDBNull(drVF("DataFine")) AndAlso MessageBox.Show("Sulla richiesta di visita fiscale stampo la data di fine assenza?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            AggiungiParametro(aParamFields, "pDataInizio", dDataInizio.ToLongDateString & " a " & CDate(drVF("DataFine")).ToLongDateString)
        Else
            AggiungiParametro(aParamFields, "pDataInizio", dDataInizio.ToLongDateString)
        End If
        ' The stored request date is printed, or an empty string if it is null.
        AggiungiParametro(aParamFields, "pDataRichiesta", TestoData(drVF("DataRichiesta")))
        For Each sCampo As String In New String() {"Indirizzo", "CAP", "Citta", "ASL"}
            ' Each field name, prefixed with p, becomes the parameter name, for example Citta
            ' gives pCitta. With no anagrafica row, all four are empty.
            AggiungiParametro(aParamFields, "p" & sCampo, If(dtAnagrafica.Rows.Count > 0, dtAnagrafica.Rows(0)(sCampo).ToString, ""))
        Next

        Dim myPreviewForm As New FrmCentroStampa
        ' The report receives the collected name and value pairs in the order they were added.
        myPreviewForm.Stampa("CR_VisitaFiscale.rpt", aParamFields, New String() {"-1", "-1"}, PrintOnConfirmation.NoConfirm, 0, 0)
        myPreviewForm.Dispose()
    End Sub

    ''' <summary>
    ''' Each entry is a two-element array holding the parameter name and its ParameterDiscreteValue,
    ''' appended in call order.
    ''' </summary>
    Private Sub AggiungiParametro(ByVal aParamFields As ArrayList, ByVal sNome As String, ByVal oValore As Object)
        Dim aDiscreteValue As New ParameterDiscreteValue
        aDiscreteValue.Value = oValore
        aParamFields.Add(New Object() {sNome, aDiscreteValue})
    End Sub

    Private Sub btnChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChiudi.Click
        Me.Close()
    End Sub
End Class
