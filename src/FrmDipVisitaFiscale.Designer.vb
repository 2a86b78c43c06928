Partial Class FrmDipVisitaFiscale
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblDipendente As System.Windows.Forms.Label
    Friend WithEvents lblDatiDipendente As System.Windows.Forms.Label
    Friend WithEvents lvVisitaFiscale As System.Windows.Forms.ListView
    Friend WithEvents lvVisitaFiscale_DataRichiesta As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvVisitaFiscale_Assenza As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvVisitaFiscale_DataInizio As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvVisitaFiscale_DataFine As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnRistampa As System.Windows.Forms.Button
    Friend WithEvents btnChiudi As System.Windows.Forms.Button
    Friend WithEvents dcDBOverTime As System.Data.OleDb.OleDbConnection

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblDipendente = New System.Windows.Forms.Label
        Me.lblDatiDipendente = New System.Windows.Forms.Label
        Me.lvVisitaFiscale = New System.Windows.Forms.ListView
        Me.lvVisitaFiscale_DataRichiesta = New System.Windows.Forms.ColumnHeader
        Me.lvVisitaFiscale_Assenza = New System.Windows.Forms.ColumnHeader
        Me.lvVisitaFiscale_DataInizio = New System.Windows.Forms.ColumnHeader
        Me.lvVisitaFiscale_DataFine = New System.Windows.Forms.ColumnHeader
        Me.btnRistampa = New System.Windows.Forms.Button
        Me.btnChiudi = New System.Windows.Forms.Button
        Me.dcDBOverTime = New System.Data.OleDb.OleDbConnection
        Me.SuspendLayout()
        '
        'lblDipendente
        '
        Me.lblDipendente.Location = New System.Drawing.Point(8, 12)
        Me.lblDipendente.Name = "lblDipendente"
        Me.lblDipendente.Size = New System.Drawing.Size(72, 16)
        Me.lblDipendente.TabIndex = 0
        Me.lblDipendente.Text = "Dipendente"
        '
        'lblDatiDipendente
        '
        Me.lblDatiDipendente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDatiDipendente.Location = New System.Drawing.Point(84, 10)
        Me.lblDatiDipendente.Name = "lblDatiDipendente"
        Me.lblDatiDipendente.Size = New System.Drawing.Size(300, 20)
        Me.lblDatiDipendente.TabIndex = 1
        '
        'lvVisitaFiscale
        '
        Me.lvVisitaFiscale.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvVisitaFiscale_DataRichiesta, Me.lvVisitaFiscale_Assenza, Me.lvVisitaFiscale_DataInizio, Me.lvVisitaFiscale_DataFine})
        Me.lvVisitaFiscale.FullRowSelect = True
        Me.lvVisitaFiscale.GridLines = True
        Me.lvVisitaFiscale.HideSelection = False
        Me.lvVisitaFiscale.Location = New System.Drawing.Point(8, 40)
        Me.lvVisitaFiscale.MultiSelect = False
        Me.lvVisitaFiscale.Name = "lvVisitaFiscale"
        Me.lvVisitaFiscale.Size = New System.Drawing.Size(504, 220)
        Me.lvVisitaFiscale.TabIndex = 2
        Me.lvVisitaFiscale.View = System.Windows.Forms.View.Details
        '
        'lvVisitaFiscale_DataRichiesta
        '
        Me.lvVisitaFiscale_DataRichiesta.Text = "Data richiesta"
        Me.lvVisitaFiscale_DataRichiesta.Width = 90
        '
        'lvVisitaFiscale_Assenza
        '
        Me.lvVisitaFiscale_Assenza.Text = "Assenza"
        Me.lvVisitaFiscale_Assenza.Width = 220
        '
        'lvVisitaFiscale_DataInizio
        '
        Me.lvVisitaFiscale_DataInizio.Text = "Dal"
        Me.lvVisitaFiscale_DataInizio.Width = 90
        '
        'lvVisitaFiscale_DataFine
        '
        Me.lvVisitaFiscale_DataFine.Text = "Al"
        Me.lvVisitaFiscale_DataFine.Width = 90
        '
        'btnRistampa
        '
        Me.btnRistampa.Location = New System.Drawing.Point(8, 272)
        Me.btnRistampa.Name = "btnRistampa"
        Me.btnRistampa.Size = New System.Drawing.Size(120, 23)
        Me.btnRistampa.TabIndex = 3
        Me.btnRistampa.Text = "Ristampa richiesta"
        '
        'btnChiudi
        '
        Me.btnChiudi.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnChiudi.Location = New System.Drawing.Point(437, 272)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.TabIndex = 4
        Me.btnChiudi.Text = "Chiudi"
        '
        'dcDBOverTime
        '
        Me.dcDBOverTime.ConnectionString = ""
        '
        'FrmDipVisitaFiscale
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnChiudi
        Me.ClientSize = New System.Drawing.Size(520, 306)
        Me.Controls.Add(Me.btnChiudi)
        Me.Controls.Add(Me.btnRistampa)
        Me.Controls.Add(Me.lvVisitaFiscale)
        Me.Controls.Add(Me.lblDatiDipendente)
        Me.Controls.Add(Me.lblDipendente)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmDipVisitaFiscale"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Richieste di visita fiscale"
        Me.ResumeLayout(False)

    End Sub

End Class
