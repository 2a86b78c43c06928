Option Explicit On

Partial Class MdiPrincipale
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer
    Friend WithEvents mnuPrincipale As System.Windows.Forms.MainMenu
    Friend WithEvents mnuFile As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCambiaUtente As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCambiaPassword As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSeparatore1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBackup As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCompatta As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEsportaTempo As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSeparatore2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEsci As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPersonale As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSchedaDipendente As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNuovoDipendente As System.Windows.Forms.MenuItem
    Friend WithEvents mnuContatori As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSchemaLavoro As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTimbraturaManuale As System.Windows.Forms.MenuItem
    Friend WithEvents mnuStrIndMensili As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDomande As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTabellone As System.Windows.Forms.MenuItem
    Friend WithEvents mnuStampe As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExport As System.Windows.Forms.MenuItem
    Friend WithEvents mnuVisiteFiscali As System.Windows.Forms.MenuItem
    Friend WithEvents mnuStampaElenco As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTimbrature As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPresentiAssenti As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAcquisizione As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOrologi As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPubblicazioneWeb As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTabelle As System.Windows.Forms.MenuItem
    Friend WithEvents mnuImportazioni As System.Windows.Forms.MenuItem
    Friend WithEvents mnuImportStorico As System.Windows.Forms.MenuItem
    Friend WithEvents mnuImportaDati As System.Windows.Forms.MenuItem
    Friend WithEvents mnuLTServizio As System.Windows.Forms.MenuItem
    Friend WithEvents mnuLTQualifica As System.Windows.Forms.MenuItem
    Friend WithEvents mnuLTCausale As System.Windows.Forms.MenuItem
    Friend WithEvents mnuComunicazioni As System.Windows.Forms.MenuItem
    Friend WithEvents mnuComunicazioneEMail As System.Windows.Forms.MenuItem
    Friend WithEvents mnuComunicazioneSMS As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAnomalieCartellino As System.Windows.Forms.MenuItem
    Friend WithEvents pnlPersonale As System.Windows.Forms.Panel
    Friend WithEvents pnlFiltro As System.Windows.Forms.Panel
    Friend WithEvents lblFiltro As System.Windows.Forms.Label
    Friend WithEvents editFiltroCognome As System.Windows.Forms.TextBox
    Friend WithEvents editFiltroNome As System.Windows.Forms.TextBox
    Friend WithEvents editFiltroQualifica As System.Windows.Forms.TextBox
    Friend WithEvents editFiltroServizio As System.Windows.Forms.TextBox
    Friend WithEvents dgrPersonale As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents dcDBOverTime As System.Data.OleDb.OleDbConnection
    Friend WithEvents dcDBOverTimeLog As System.Data.OleDb.OleDbConnection
    Friend WithEvents dcDBWebMovMed_I As System.Data.OleDb.OleDbConnection

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.mnuPrincipale = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuFile = New System.Windows.Forms.MenuItem
        Me.mnuCambiaUtente = New System.Windows.Forms.MenuItem
        Me.mnuCambiaPassword = New System.Windows.Forms.MenuItem
        Me.mnuSeparatore1 = New System.Windows.Forms.MenuItem
        Me.mnuBackup = New System.Windows.Forms.MenuItem
        Me.mnuCompatta = New System.Windows.Forms.MenuItem
        Me.mnuEsportaTempo = New System.Windows.Forms.MenuItem
        Me.mnuSeparatore2 = New System.Windows.Forms.MenuItem
        Me.mnuEsci = New System.Windows.Forms.MenuItem
        Me.mnuPersonale = New System.Windows.Forms.MenuItem
        Me.mnuSchedaDipendente = New System.Windows.Forms.MenuItem
        Me.mnuNuovoDipendente = New System.Windows.Forms.MenuItem
        Me.mnuContatori = New System.Windows.Forms.MenuItem
        Me.mnuSchemaLavoro = New System.Windows.Forms.MenuItem
        Me.mnuTimbraturaManuale = New System.Windows.Forms.MenuItem
        Me.mnuStrIndMensili = New System.Windows.Forms.MenuItem
        Me.mnuDomande = New System.Windows.Forms.MenuItem
        Me.mnuTabellone = New System.Windows.Forms.MenuItem
        Me.mnuStampe = New System.Windows.Forms.MenuItem
        Me.mnuExport = New System.Windows.Forms.MenuItem
        Me.mnuVisiteFiscali = New System.Windows.Forms.MenuItem
        Me.mnuStampaElenco = New System.Windows.Forms.MenuItem
        Me.mnuTimbrature = New System.Windows.Forms.MenuItem
        Me.mnuPresentiAssenti = New System.Windows.Forms.MenuItem
        Me.mnuAcquisizione = New System.Windows.Forms.MenuItem
        Me.mnuOrologi = New System.Windows.Forms.MenuItem
        Me.mnuPubblicazioneWeb = New System.Windows.Forms.MenuItem
        Me.mnuTabelle = New System.Windows.Forms.MenuItem
        Me.mnuImportazioni = New System.Windows.Forms.MenuItem
        Me.mnuImportStorico = New System.Windows.Forms.MenuItem
        Me.mnuImportaDati = New System.Windows.Forms.MenuItem
        Me.mnuLTServizio = New System.Windows.Forms.MenuItem
        Me.mnuLTQualifica = New System.Windows.Forms.MenuItem
        Me.mnuLTCausale = New System.Windows.Forms.MenuItem
        Me.mnuComunicazioni = New System.Windows.Forms.MenuItem
        Me.mnuComunicazioneEMail = New System.Windows.Forms.MenuItem
        Me.mnuComunicazioneSMS = New System.Windows.Forms.MenuItem
        Me.mnuAnomalieCartellino = New System.Windows.Forms.MenuItem
        Me.pnlPersonale = New System.Windows.Forms.Panel
        Me.pnlFiltro = New System.Windows.Forms.Panel
        Me.lblFiltro = New System.Windows.Forms.Label
        Me.editFiltroCognome = New System.Windows.Forms.TextBox
        Me.editFiltroNome = New System.Windows.Forms.TextBox
        Me.editFiltroQualifica = New System.Windows.Forms.TextBox
        Me.editFiltroServizio = New System.Windows.Forms.TextBox
        Me.dgrPersonale = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.dcDBOverTime = New System.Data.OleDb.OleDbConnection
        Me.dcDBOverTimeLog = New System.Data.OleDb.OleDbConnection
        Me.dcDBWebMovMed_I = New System.Data.OleDb.OleDbConnection
        Me.pnlPersonale.SuspendLayout()
        Me.pnlFiltro.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuPrincipale
        '
        Me.mnuPrincipale.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile, Me.mnuPersonale, Me.mnuTimbrature, Me.mnuComunicazioni, Me.mnuImportazioni, Me.mnuTabelle})
        Me.mnuFile.Text = "&File"
        Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuCambiaUtente, Me.mnuCambiaPassword, Me.mnuSeparatore1, Me.mnuBackup, Me.mnuCompatta, Me.mnuEsportaTempo, Me.mnuSeparatore2, Me.mnuEsci})
        Me.mnuCambiaUtente.Text = "Cambia &utente..."
        Me.mnuCambiaPassword.Text = "Cambia &password..."
        Me.mnuSeparatore1.Text = "-"
        Me.mnuBackup.Text = "&Backup database"
        Me.mnuCompatta.Text = "&Compatta database"
        Me.mnuEsportaTempo.Text = "Esporta personale al terminale &Tempo"
        Me.mnuSeparatore2.Text = "-"
        Me.mnuEsci.Text = "&Esci"
        Me.mnuPersonale.Text = "&Personale"
        Me.mnuPersonale.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSchedaDipendente, Me.mnuNuovoDipendente, Me.mnuSchemaLavoro, Me.mnuContatori, Me.mnuTimbraturaManuale, Me.mnuStrIndMensili, Me.mnuDomande, Me.mnuTabellone, Me.mnuStampe, Me.mnuExport, Me.mnuVisiteFiscali, Me.mnuStampaElenco})
        Me.mnuTimbrature.Text = "&Timbrature"
        Me.mnuTimbrature.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAcquisizione, Me.mnuOrologi, Me.mnuPresentiAssenti, Me.mnuPubblicazioneWeb})
        Me.mnuImportazioni.Text = "&Importazioni"
        Me.mnuImportazioni.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuImportaDati, Me.mnuImportStorico})
        Me.mnuImportaDati.Text = "Importa &dati da database satellite..."
        Me.mnuImportStorico.Text = "Import &storico dal programma DOS..."
        Me.mnuTabelle.Text = "T&abelle"
        Me.mnuTabelle.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuLTServizio, Me.mnuLTQualifica, Me.mnuLTCausale})
        Me.mnuSchedaDipendente.Text = "Scheda &dipendente..."
        Me.mnuNuovoDipendente.Text = "&Nuovo dipendente..."
        Me.mnuSchemaLavoro.Text = "&Schema di lavoro..."
        Me.mnuTimbraturaManuale.Text = "&Timbratura manuale del mese..."
        Me.mnuStrIndMensili.Text = "S&traordinari e indennità del mese..."
        Me.mnuDomande.Text = "&Domande (assenze, permessi, firme)..."
        Me.mnuTabellone.Text = "Ta&bellone..."
        Me.mnuStampe.Text = "St&ampe..."
        Me.mnuExport.Text = "&Export..."
        Me.mnuStampaElenco.Text = "Stampa &elenco del personale..."
        Me.mnuVisiteFiscali.Text = "&Visite fiscali..."
        Me.mnuAcquisizione.Text = "&Acquisizione timbrature..."
        Me.mnuOrologi.Text = "&Orologi marcatempo..."
        Me.mnuPresentiAssenti.Text = "&Presenti e assenti..."
        Me.mnuPubblicazioneWeb.Text = "Pubblicazione &web..."
        Me.mnuLTServizio.Text = "&Servizi..."
        Me.mnuLTQualifica.Text = "&Qualifiche..."
        Me.mnuLTCausale.Text = "&Causali..."
        Me.mnuContatori.Text = "&Contatori..."
        Me.mnuComunicazioni.Text = "&Comunicazioni"
        Me.mnuComunicazioni.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuComunicazioneEMail, Me.mnuComunicazioneSMS, Me.mnuAnomalieCartellino})
        Me.mnuComunicazioneEMail.Text = "Comunicazione per &e-mail..."
        Me.mnuComunicazioneSMS.Text = "Comunicazione per &SMS..."
        Me.mnuAnomalieCartellino.Text = "&Anomalie del cartellino..."
        '
        'pnlPersonale
        '
        Me.pnlPersonale.Controls.Add(Me.dgrPersonale)
        Me.pnlPersonale.Controls.Add(Me.pnlFiltro)
        Me.pnlPersonale.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlPersonale.Name = "pnlPersonale"
        Me.pnlPersonale.Size = New System.Drawing.Size(520, 700)
        '
        'pnlFiltro
        '
        Me.pnlFiltro.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblFiltro, Me.editFiltroCognome, Me.editFiltroNome, Me.editFiltroQualifica, Me.editFiltroServizio})
        Me.pnlFiltro.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlFiltro.Name = "pnlFiltro"
        Me.pnlFiltro.Size = New System.Drawing.Size(520, 30)
        Me.lblFiltro.Location = New System.Drawing.Point(4, 8)
        Me.lblFiltro.Name = "lblFiltro"
        Me.lblFiltro.Size = New System.Drawing.Size(40, 16)
        Me.lblFiltro.Text = "Filtro:"
        Me.editFiltroCognome.Location = New System.Drawing.Point(46, 5)
        Me.editFiltroCognome.Name = "editFiltroCognome"
        Me.editFiltroCognome.Size = New System.Drawing.Size(110, 20)
        Me.editFiltroCognome.Tag = "Cognome"
        Me.editFiltroNome.Location = New System.Drawing.Point(160, 5)
        Me.editFiltroNome.Name = "editFiltroNome"
        Me.editFiltroNome.Size = New System.Drawing.Size(110, 20)
        Me.editFiltroNome.Tag = "Nome"
        Me.editFiltroQualifica.Location = New System.Drawing.Point(274, 5)
        Me.editFiltroQualifica.Name = "editFiltroQualifica"
        Me.editFiltroQualifica.Size = New System.Drawing.Size(120, 20)
        Me.editFiltroQualifica.Tag = "Qualifica"
        Me.editFiltroServizio.Location = New System.Drawing.Point(398, 5)
        Me.editFiltroServizio.Name = "editFiltroServizio"
        Me.editFiltroServizio.Size = New System.Drawing.Size(118, 20)
        Me.editFiltroServizio.Tag = "Servizio"
        '
        'dgrPersonale
        '
        Me.dgrPersonale.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgrPersonale.Name = "dgrPersonale"
        '
        'MdiPrincipale
        '
        Me.ClientSize = New System.Drawing.Size(1000, 700)
        Me.Controls.Add(Me.pnlPersonale)
        Me.IsMdiContainer = True
        Me.Menu = Me.mnuPrincipale
        Me.Name = "MdiPrincipale"
        Me.Text = APP_NAME
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.pnlFiltro.ResumeLayout(False)
        Me.pnlPersonale.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
End Class
