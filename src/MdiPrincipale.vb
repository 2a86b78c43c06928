Option Explicit On

Imports System.Data.OleDb

''' <summary>
''' The main window that the log-in opens: the staff grid, the start work (look-up tables, Config,
''' the LogIN/LogOUT rows that UtentiConnessi counts) and the menu that opens the program's forms.
''' </summary>
Public Class MdiPrincipale

    ''' <summary>
    ''' The view the staff grid is bound to. It is Nothing until CaricaPersonale first runs, which
    ''' is why the filter handler checks it, and each reload replaces it with the view of a fresh
    ''' table.
    ''' </summary>
    Private dvPersonale As DataView

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub MdiPrincipale_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Stores this form in the module-level oMDIPrincipale before anything else in Load runs.
        oMDIPrincipale = Me
        ' The three connection strings are set before any use. The connections stay closed except
        ' around the Config steps below.
        dcDBOverTime.ConnectionString = sConnectionStringDBServer
        dcDBOverTimeLog.ConnectionString = sConnectionStringDBServerLog
        dcDBWebMovMed_I.ConnectionString = sConnectionStringDBWebMovMed_I
        Try
            ' Config is checked and then loaded on one open connection. That connection is closed
            ' again before the look-up tables are built from both connections.
            dcDBOverTime.Open()
            CampiConfig_Check(dcDBOverTime)
            CampiConfig_Load(dcDBOverTime)
            dcDBOverTime.Close()
            dtComuni = New DataTableComuni(dcDBOverTime, dcDBWebMovMed_I)
            ' The LogIN row is written only if every step above succeeded. Any exception skips the
            ' remaining steps, so a failed Config load leaves no LogIN row and an empty grid.
            LogInsert(dcDBOverTimeLog, "L", "Users", iIDUsers, Nothing, Nothing, "LogIN")
            CaricaPersonale()
        Catch ex As Exception
            ' The failure can come while the connection is open, during the Config steps, or after
            ' it was closed, so it is closed only when still open.
            If dcDBOverTime.State = ConnectionState.Open Then dcDBOverTime.Close()
            MessageBox.Show(ex.Message, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MdiPrincipale_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Runs on every close, including the one mnuEsci_Click triggers, whether or not Load wrote
        ' its LogIN row.
        LogInsert(dcDBOverTimeLog, "L", "Users", iIDUsers, Nothing, Nothing, "LogOUT")
    End Sub

    ''' <summary>Loads the staff grid; codes are shown through the look-up tables.</summary>
    Public Sub CaricaPersonale()
        Dim dt As New DataTable
        ' The LEFT JOIN keeps employees with no D_Amministrazione row, and their administrative
        ' columns come back as nulls. Rows are sorted by surname and then first name.
        Dim da As New OleDbDataAdapter("SELECT D_Anagrafica.IDDipendente AS ID, Titolo, Cognome, Nome, NumPosizione, NumBadge, IDQualifica1, IDServizio, IDEnte, IDStatoLavorativo " & _
            "FROM D_Anagrafica LEFT JOIN D_Amministrazione ON D_Anagrafica.IDDipendente = D_Amministrazione.IDDipendente ORDER BY Cognome, Nome", dcDBOverTime)
        ' Fill opens the closed connection for the query and closes it again.
        da.Fill(dt)
        dvPersonale = dt.DefaultView
        dgrPersonale.DataSource = dvPersonale
        ' The ID column stays in the data, hidden, because DipendentiSelezionati and
        ' DipendenteCorrente read the employee ID from it.
        CType(dgrPersonale, DataGridView).Columns("ID").Visible = False
        ' These captions also act as keys. The filter boxes name their column by caption in their
        ' Tag, and the printed list matches picked names against header text, so a caption changed
        ' here must be changed there too.
        dgrPersonale.Columns("NumPosizione").Caption = "N.Posizione"
        dgrPersonale.Columns("NumBadge").Caption = "N.Badge"
        dgrPersonale.Columns("IDQualifica1").Caption = "Qualifica"
        dgrPersonale.Columns("IDServizio").Caption = "Servizio"
        dgrPersonale.Columns("IDEnte").Caption = "Ente"
        dgrPersonale.Columns("IDStatoLavorativo").Caption = "Stato"
        ' The code columns are turned into look-ups from dtComuni and the shared arrays, so
        ' dtComuni must already be built, as Load does before calling here.
        CaricaC1DataGridDaDataTable("IDQualifica1", dtComuni.dtLTQualificaUNI, dgrPersonale)
        CaricaC1DataGridDaDataTable("IDServizio", dtComuni.dtLTServizio, dgrPersonale)
        CaricaC1DataGridDaArray("IDEnte", aLTEnte, dgrPersonale)
        CaricaC1DataGridDaArray("IDStatoLavorativo", aLTStatoLavorativo, dgrPersonale)
        ' Applies the current grid filters to the new view, which starts unfiltered.
        FiltraPersonale()
    End Sub

    ''' <summary>Each filter box holds the FilterText of the grid column whose caption is in its Tag.</summary>
    Private Sub editFiltro_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles editFiltroCognome.TextChanged, editFiltroNome.TextChanged, editFiltroQualifica.TextChanged, editFiltroServizio.TextChanged
        ' TextChanged can fire before the first load, or after a failed Load, when there is no
        ' view to filter yet.
        If dvPersonale Is Nothing Then Exit Sub
        ' The box's Tag must hold a column caption set in CaricaPersonale, for example
        ' "Qualifica". A Tag with no matching column fails here.
        dgrPersonale.Columns(CStr(CType(sender, TextBox).Tag)).FilterText = CType(sender, TextBox).Text
        FiltraPersonale()
    End Sub

    Private Sub FiltraPersonale()
        ' The expression comes from FiltraDataGridPersonale reading the grid, and it replaces any
        ' earlier filter on the view.
        dvPersonale.RowFilter = FiltraDataGridPersonale(dgrPersonale)
    End Sub

    ''' <summary>The IDs of the employees selected in the staff grid (none gives the grid's message).</summary>
    Public Function DipendentiSelezionati() As ArrayList
        Dim aID As New ArrayList
        ' Only rows in SelectedRows count, so a current cell without a row selection gives an
        ' empty list.
        For Each r As DataGridViewRow In CType(dgrPersonale, DataGridView).SelectedRows
            aID.Add(CInt(dgrPersonale(r.Index, "ID")))
        Next
        ' An empty list still goes back to the caller after the warning. Every caller here checks
        ' Count = 0 and stops.
        If aID.Count = 0 Then MessageBox.Show("Selezionare almeno un dipendente.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Return aID
    End Function

    ''' <summary>The employee of the grid's current row: ID and "Titolo Cognome Nome" (none gives the grid's message).</summary>
    Public Function DipendenteCorrente(ByRef iID As Integer, ByRef sDatiDipendente As String) As Boolean
        Dim iRiga As Integer = dgrPersonale.Row
        ' A negative Row is treated as no current row: the warning is shown and the ByRef values
        ' are left untouched.
        If iRiga < 0 Then
            MessageBox.Show("Selezionare almeno un dipendente.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        iID = CInt(dgrPersonale(iRiga, "ID"))
        ' Trim drops the space left by an empty title: title "", surname A and name B give " A B"
        ' and then "A B".
        sDatiDipendente = Trim(dgrPersonale(iRiga, "Titolo") & " " & dgrPersonale(iRiga, "Cognome") & " " & dgrPersonale(iRiga, "Nome"))
        Return True
    End Function

    ''' <summary>Opens an employee's form for the employee of the grid's current row.</summary>
    Private Sub ApriPerDipendente(ByVal frm As Object, Optional ByVal sModalitaForm As String = Nothing)
        ' frm is late-bound, so each form passed in must have iIDDipendente and sDatiDipendente,
        ' plus sModalitaForm when a mode is given. A missing member fails only at run time.
        Dim iID As Integer, sDati As String = ""
        If DipendenteCorrente(iID, sDati) Then
            frm.iIDDipendente = iID
            frm.sDatiDipendente = sDati
            ' With no mode, the form keeps whatever sModalitaForm it had set itself.
            If sModalitaForm IsNot Nothing Then frm.sModalitaForm = sModalitaForm
            frm.ShowDialog(Me)
        End If
        ' The form is disposed whether or not it was shown, so callers hand it over and must not
        ' show it again.
        frm.Dispose()
    End Sub

    ''' <summary>Asks for a month (the first day of the period chosen).</summary>
    Private Function ScegliMese(ByRef dMese As Date) As Boolean
        Dim frm As New FrmSelezionaPeriodo
        frm.Text = "Mese"
        ' The dialog starts on the current month.
        frm.dtpDal.Value = PrimoGiornoMese(Today)
        frm.dtpAl.Value = UltimoGiornoMese(Today)
        ' The result is True only for OK. dMese is still written on Cancel, so callers must check
        ' the result.
        ScegliMese = frm.ShowDialog(Me) = DialogResult.OK
        ' Only the start date counts, moved to its month's first day: a start on the 15th gives
        ' the 1st of that month. The end date is ignored.
        dMese = PrimoGiornoMese(frm.dtpDal.Value)
        frm.Dispose()
    End Function

    ''' <summary>The employee card of the grid's current row (also by double-click), or a new one.</summary>
    Private Sub mnuSchedaDipendente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSchedaDipendente.Click, mnuNuovoDipendente.Click, dgrPersonale.DoubleClick
        Dim frm As New FrmDipAnagrafica
        ' One handler serves the new-employee item, the card item and a double-click on the grid,
        ' and sender tells them apart.
        If sender Is mnuNuovoDipendente Then
            ' ID 0 with mode "Nuovo" opens an empty card.
            frm.iIDDipendente = 0
            frm.sModalitaForm = "Nuovo"
        Else
            ' The name string is not needed, so a literal is passed for the ByRef argument and the
            ' result is discarded. With no current row the handler leaves before the dialog opens.
            If Not DipendenteCorrente(frm.iIDDipendente, "") Then Exit Sub
            frm.sModalitaForm = "Visione"
            frm.dgr = dgrPersonale
        End If
        frm.ShowDialog(Me)
        frm.Dispose()
        ' Reloads the grid after the card closes so any new or edited employee appears.
        CaricaPersonale()
    End Sub

    Private Sub mnuContatori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuContatori.Click
        ' Contatori and VisiteFiscali pass no mode, so those forms keep their own default.
        ApriPerDipendente(New FrmDipContatori)
    End Sub

    Private Sub mnuSchemaLavoro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSchemaLavoro.Click
        ApriPerDipendente(New FrmDipSchemaLavoro, "Visione")
    End Sub

    Private Sub mnuStampe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStampe.Click
        ApriPerDipendente(New FrmDipStampa, "Visione")
    End Sub

    Private Sub mnuExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExport.Click
        ApriPerDipendente(New FrmDipExport, "Visione")
    End Sub

    Private Sub mnuVisiteFiscali_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuVisiteFiscali.Click
        ApriPerDipendente(New FrmDipVisitaFiscale)
    End Sub

    ''' <summary>The board of the last three months, as the employee card opens it.</summary>
    Private Sub mnuTabellone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTabellone.Click
        Dim frm As New FrmDipTabellone
        ' A day in month M gives the first day of M minus 3 through the last day of M, so the
        ' board spans four calendar months including the current one.
        frm.dData = PrimoGiornoMese(DateAdd(DateInterval.Month, -3, Today))
        frm.dData1 = UltimoGiornoMese(Today)
        ApriPerDipendente(frm, "Visione")
    End Sub

    Private Sub mnuTimbraturaManuale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTimbraturaManuale.Click
        Dim frm As New FrmDipTimbraturaManuale
        Dim iID As Integer
        ' With OrElse, the month is asked only after an employee is found. A missing row or a
        ' cancelled month leaves before any data is loaded, and the chosen month goes straight
        ' into frm.dMeseAnno.
        If Not DipendenteCorrente(iID, "") OrElse Not ScegliMese(frm.dMeseAnno) Then Exit Sub
        ' The form works on the employee's schedules and filters, loaded here.
        frm.dsD_SchemaLavoroSet = New dsD_SchemaLavoro
        frm.dsD_FiltraggioOrarioSet = New dsD_FiltraggioOrario
        ' One adapter serves both queries: the parameter keeps the employee ID, and only the
        ' command text changes before the second Fill.
        Dim da As New OleDbDataAdapter("SELECT * FROM D_SchemaLavoro WHERE IDDipendente = ?", dcDBOverTime)
        da.SelectCommand.Parameters.Add("IDDipendente", OleDbType.Integer).Value = iID
        da.Fill(frm.dsD_SchemaLavoroSet.D_SchemaLavoro)
        da.SelectCommand.CommandText = "SELECT * FROM D_FiltraggioOrario WHERE IDDipendente = ?"
        da.Fill(frm.dsD_FiltraggioOrarioSet.D_FiltraggioOrario)
        ' ApriPerDipendente looks up the current row again and disposes the form after the dialog.
        ApriPerDipendente(frm)
        ' A save asks for the month to be recomputed, as the requests form does after a send.
        If frm.bCalcolaCompetenzeMensili Then
            ' The requests form is never shown. It is created only to recompute the month for this
            ' employee, then disposed.
            Dim frmDomande As New FrmInserimentoDomande
            frmDomande.iIDDipendente = iID
            frmDomande.RicalcolaMese(frm.dMeseAnno)
            frmDomande.Dispose()
        End If
    End Sub

    Private Sub mnuStrIndMensili_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStrIndMensili.Click
        Dim frm As New FrmDipStrIndMensili
        Dim dMese As Date
        If Not ScegliMese(dMese) Then Exit Sub
        ' Year and month are split from the chosen first day, and the month number, 1 to 12, fits
        ' the byte.
        frm.iAnno = dMese.Year
        frm.iMese = CByte(dMese.Month)
        ApriPerDipendente(frm)
    End Sub

    Private Sub mnuImportazioni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuImportStorico.Click, mnuImportaDati.Click
        Dim frm As Form
        ' Two menu items share this handler, and sender picks the import form.
        If sender Is mnuImportaDati Then frm = New FrmImportaDati Else frm = New FrmImportStorico
        frm.ShowDialog(Me)
        frm.Dispose()
        ' Imports can change the staff, so the grid is reloaded.
        CaricaPersonale()
    End Sub

    Private Sub mnuDomande_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDomande.Click
        Dim frm As New FrmInserimentoDomande
        Dim dMese As Date
        If Not ScegliMese(dMese) Then Exit Sub
        frm.iAnnoRif = dMese.Year
        frm.iMeseRif = CByte(dMese.Month)
        frm.iTabSelezionato = 0
        ApriPerDipendente(frm)
    End Sub

    Private Sub mnuAcquisizione_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAcquisizione.Click
        Dim frm As New FrmAcquisisciTimbrature
        frm.ShowDialog(Me)
        frm.Dispose()
    End Sub

    Private Sub mnuOrologi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOrologi.Click
        Dim frm As New FrmOrologio
        frm.sModalitaForm = "Visione"
        frm.iID = 0
        frm.ShowDialog(Me)
        frm.Dispose()
    End Sub

    Private Sub mnuPresentiAssenti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPresentiAssenti.Click
        Dim frm As New FrmPresentiAssenti
        frm.ShowDialog(Me)
        frm.Dispose()
    End Sub

    Private Sub mnuPubblicazioneWeb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPubblicazioneWeb.Click
        Dim frm As New FrmWebPubblicazione
        frm.ShowDialog(Me)
        frm.Dispose()
    End Sub

    ''' <summary>The look-up table editors; the shared look-up tables are read again afterwards.</summary>
    Private Sub mnuTabelle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLTServizio.Click, mnuLTQualifica.Click, mnuLTCausale.Click
        Dim frm As Object
        ' frm is late-bound, so each of the three editors must expose sModalitaForm.
        If sender Is mnuLTServizio Then
            frm = New FrmLTServizio
        ElseIf sender Is mnuLTQualifica Then
            frm = New FrmLTQualifica
        Else
            frm = New FrmLTCausale
        End If
        frm.sModalitaForm = "Visione"
        frm.ShowDialog(Me)
        frm.Dispose()
        ' The look-up tables are rebuilt so the next CaricaPersonale shows edited entries. The
        ' grid is not reloaded here, so it keeps the old look-ups until then.
        dtComuni = New DataTableComuni(dcDBOverTime, dcDBWebMovMed_I)
    End Sub

    ''' <summary>The staff list as shown in the grid, with the columns picked in FrmSelezionaColonne, in a print preview.</summary>
    Private Sub mnuStampaElenco_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStampaElenco.Click
        Dim frm As New FrmSelezionaColonne
        Dim aColonne As New ArrayList
        frm.dgr = dgrPersonale
        If frm.ShowDialog(Me) = DialogResult.OK Then
            ' The checked item texts must equal grid header texts, because RigheElencoPersonale
            ' picks columns by HeaderText.
            For Each it As ListViewItem In frm.lvSelezionaColonna.CheckedItems
                aColonne.Add(it.Text)
            Next
            ' Lines are built once, before the preview, and kept in a field because
            ' StampaElenco_PrintPage reads them.
            aRigheStampa = RigheElencoPersonale(aColonne)
            Dim doc As New System.Drawing.Printing.PrintDocument
            doc.DocumentName = "Elenco del personale"
            ' The preview renders the document, and printing from the preview renders it again.
            ' Resetting the line counter at each BeginPrint starts every pass from the heading
            ' instead of past the last line.
            AddHandler doc.BeginPrint, Sub() iRigaStampa = 0
            ' The handlers belong to a new PrintDocument each time, so no handler is attached
            ' twice.
            AddHandler doc.PrintPage, AddressOf StampaElenco_PrintPage
            Dim frmAnteprima As New PrintPreviewDialog
            frmAnteprima.Document = doc
            frmAnteprima.ShowDialog(Me)
            frmAnteprima.Dispose()
        End If
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Shared by mnuStampaElenco_Click and StampaElenco_PrintPage: the lines to print, and the
    ''' index of the next one, which carries over from page to page.
    ''' </summary>
    Private aRigheStampa As ArrayList
    Private iRigaStampa As Integer

    ''' <summary>A heading line, then one line a row of the grid: the named columns' text, tab-separated.</summary>
    Public Function RigheElencoPersonale(ByVal aColonne As ArrayList) As ArrayList
        Dim aRighe As New ArrayList
        Dim aCelle As New ArrayList
        Dim grid As DataGridView = dgrPersonale
        ' The heading keeps the order of aColonne, while the cells below follow the grid's column
        ' order. The two line up only when the names were picked in grid order.
        aRighe.Add(String.Join(vbTab, CType(aColonne.ToArray(GetType(String)), String())))
        For Each r As DataGridViewRow In grid.Rows
            ' One cell list is reused for every row, and Join copies its text before it is
            ' cleared.
            aCelle.Clear()
            For Each col As DataGridViewColumn In grid.Columns
                ' FormattedValue gives the text as the grid formats it, not the raw stored value.
                If aColonne.Contains(col.HeaderText) Then aCelle.Add(CStr(r.Cells(col.Index).FormattedValue))
            Next
            aRighe.Add(String.Join(vbTab, CType(aCelle.ToArray(GetType(String)), String())))
        Next
        Return aRighe
    End Function

    Private Sub StampaElenco_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim fmt As New StringFormat
        Dim y As Single = e.MarginBounds.Top
        ' Tab characters in the lines align to the tab stop set here at 120 units.
        fmt.SetTabStops(0, New Single() {120})
        ' A line is drawn only if it fits entirely above the bottom margin. With a margin 900
        ' units tall and a font 15 units high, 60 lines fit on a page.
        Do While iRigaStampa < aRigheStampa.Count AndAlso y + Me.Font.Height <= e.MarginBounds.Bottom
            e.Graphics.DrawString(CStr(aRigheStampa(iRigaStampa)), Me.Font, Brushes.Black, e.MarginBounds.Left, y, fmt)
            y += Me.Font.Height
            iRigaStampa += 1
        Loop
        ' True makes the print system call this handler again for another page, which continues
        ' from iRigaStampa.
        e.HasMorePages = iRigaStampa < aRigheStampa.Count
    End Sub

    Private Sub mnuCambiaUtente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCambiaUtente.Click
        Dim frm As New FrmLoginDisconnetti
        frm.ShowDialog(Me)
        frm.Dispose()
    End Sub

    Private Sub mnuCambiaPassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCambiaPassword.Click
        Dim frm As New FrmLogin_ChangePassword
        frm.ShowDialog(Me)
        frm.Dispose()
    End Sub

    Private Sub mnuBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBackup.Click
        Try
            ' False is reported as other users being connected, and exceptions from the backup are
            ' shown as errors.
            If CreaBackupDataBase(dcDBOverTime, dcDBOverTimeLog, False) Then
                MessageBox.Show("Backup eseguito con successo.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Backup non eseguito: altri utenti sono connessi.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub mnuCompatta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCompatta.Click
        ' The database path joins the drive, the server path and the file name. A False result
        ' shows nothing here.
        If CompattaDataBase(sDriveServer & sPathServer & "\DBOverTime", True) Then
            MessageBox.Show("Database compattato con successo.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub mnuEsportaTempo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEsportaTempo.Click
        EsportaToTXT_TerminaleTempo(dcDBOverTime)
    End Sub

    Private Sub mnuComunicazioneEMail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuComunicazioneEMail.Click
        ApriComunicazione(ModVarGlobaliApp.Comunicazione_TipoComunicazione.Varie, "", False)
    End Sub

    Private Sub ApriComunicazione(ByVal iTipo As Integer, ByVal sTesto As String, ByVal bAutoGenerata As Boolean, Optional ByVal aID As ArrayList = Nothing)
        ' With no list given, the grid selection is used. An empty selection has already shown a
        ' warning and opens nothing.
        If aID Is Nothing Then aID = DipendentiSelezionati()
        If aID.Count = 0 Then Exit Sub
        Dim frm As New FrmDipComunicazioneDettaglio
        frm.oSQLConnection = dcDBOverTime
        frm.iIDComunicazione = 0
        frm.aIDDipendente = aID
        frm.iIDTipoComunicazione = iTipo
        frm.sEMail_Subject = If(bAutoGenerata, "Anomalie del cartellino", "")
        frm.sEMail_Body = sTesto
        frm.bAutoGenerata = bAutoGenerata
        frm.ShowDialog(Me)
        frm.Dispose()
    End Sub

    Private Sub mnuComunicazioneSMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuComunicazioneSMS.Click
        Dim aID As ArrayList = DipendentiSelezionati()
        If aID.Count = 0 Then Exit Sub
        ' Same setup as ApriComunicazione but for SMS, with an empty text and no subject.
        Dim frm As New FrmDipComunicazioneDettaglio_SMS
        frm.oSQLConnection = dcDBOverTime
        frm.iIDComunicazione = 0
        frm.aIDDipendente = aID
        frm.iIDTipoComunicazione = ModVarGlobaliApp.Comunicazione_TipoComunicazione.Varie
        frm.sSMS_Testo = ""
        frm.bAutoGenerata = False
        frm.ShowDialog(Me)
        frm.Dispose()
    End Sub

    ''' <summary>The timecard anomalies of the selected employee in the previous month, sent as a notice.</summary>
    Private Sub mnuAnomalieCartellino_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAnomalieCartellino.Click
        Dim aID As ArrayList = DipendentiSelezionati()
        ' Only the first selected employee is examined, even when several rows are selected.
        If aID.Count = 0 Then Exit Sub
        ' The period is the whole previous month: its first day here and its last day from
        ' UltimoGiornoMese.
        Dim dDal As Date = PrimoGiornoMese(Today.AddMonths(-1))
        Dim sTesto As String
        ' Open sits outside the Try, so the connection must be closed on entry. Finally closes it
        ' even when the anomaly query fails.
        dcDBOverTime.Open()
        Try
            sTesto = Comunicazione_DetAnomalieCartellino(dcDBOverTime, CInt(aID(0)), dDal, UltimoGiornoMese(dDal))
        Finally
            dcDBOverTime.Close()
        End Try
        ' An empty text means no anomalies were found.
        If sTesto = "" Then
            MessageBox.Show("Nessuna anomalia nel cartellino del mese precedente.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ' A one-ID list is passed so ApriComunicazione does not read the grid selection again.
            ApriComunicazione(ModVarGlobaliApp.Comunicazione_TipoComunicazione.AnomaliaCartellino, sTesto, True, New ArrayList(New Object() {aID(0)}))
        End If
    End Sub

    Private Sub mnuEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEsci.Click
        ' Closing raises Closed, which writes the LogOUT row.
        Me.Close()
    End Sub
End Class
