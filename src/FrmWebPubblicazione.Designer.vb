Partial Class FrmWebPubblicazione
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblDescrizione As System.Windows.Forms.Label
    Friend WithEvents lblMeseAnno As System.Windows.Forms.Label
    Friend WithEvents dtpMeseAnno As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnPubblica As System.Windows.Forms.Button
    Friend WithEvents btnChiudi As System.Windows.Forms.Button
    Friend WithEvents dcDBOverTime As System.Data.OleDb.OleDbConnection
    Friend WithEvents dcDBWebMovMed As System.Data.OleDb.OleDbConnection

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblDescrizione = New System.Windows.Forms.Label
        Me.lblMeseAnno = New System.Windows.Forms.Label
        Me.dtpMeseAnno = New System.Windows.Forms.DateTimePicker
        Me.btnPubblica = New System.Windows.Forms.Button
        Me.btnChiudi = New System.Windows.Forms.Button
        Me.dcDBOverTime = New System.Data.OleDb.OleDbConnection
        Me.dcDBWebMovMed = New System.Data.OleDb.OleDbConnection
        Me.SuspendLayout()
        '
        'lblDescrizione
        '
        Me.lblDescrizione.Location = New System.Drawing.Point(8, 8)
        Me.lblDescrizione.Name = "lblDescrizione"
        Me.lblDescrizione.Size = New System.Drawing.Size(360, 44)
        Me.lblDescrizione.Text = "Pubblica sul sito web le timbrature e il cartellino del mese dei dipendenti in servizio con account web."
        '
        'lblMeseAnno
        '
        Me.lblMeseAnno.Location = New System.Drawing.Point(8, 64)
        Me.lblMeseAnno.Name = "lblMeseAnno"
        Me.lblMeseAnno.Size = New System.Drawing.Size(112, 16)
        Me.lblMeseAnno.Text = "Mese da pubblicare"
        '
        'dtpMeseAnno
        '
        Me.dtpMeseAnno.CustomFormat = "MM/yyyy"
        Me.dtpMeseAnno.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpMeseAnno.Location = New System.Drawing.Point(128, 60)
        Me.dtpMeseAnno.Name = "dtpMeseAnno"
        Me.dtpMeseAnno.ShowUpDown = True
        Me.dtpMeseAnno.Size = New System.Drawing.Size(88, 20)
        Me.dtpMeseAnno.TabIndex = 0
        '
        'btnPubblica
        '
        Me.btnPubblica.Location = New System.Drawing.Point(192, 96)
        Me.btnPubblica.Name = "btnPubblica"
        Me.btnPubblica.Size = New System.Drawing.Size(80, 24)
        Me.btnPubblica.TabIndex = 1
        Me.btnPubblica.Text = "Pubblica"
        '
        'btnChiudi
        '
        Me.btnChiudi.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnChiudi.Location = New System.Drawing.Point(288, 96)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(80, 24)
        Me.btnChiudi.TabIndex = 2
        Me.btnChiudi.Text = "Chiudi"
        '
        'FrmWebPubblicazione
        '
        Me.AcceptButton = Me.btnPubblica
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnChiudi
        Me.ClientSize = New System.Drawing.Size(376, 128)
        Me.Controls.Add(Me.btnChiudi)
        Me.Controls.Add(Me.btnPubblica)
        Me.Controls.Add(Me.dtpMeseAnno)
        Me.Controls.Add(Me.lblMeseAnno)
        Me.Controls.Add(Me.lblDescrizione)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmWebPubblicazione"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pubblicazione web"
        Me.ResumeLayout(False)

    End Sub

End Class
