Partial Class FrmSelezionaVeloce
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

    Friend WithEvents lblCerca As System.Windows.Forms.Label
    Friend WithEvents editCerca As System.Windows.Forms.TextBox
    Friend WithEvents lvDipendenti As System.Windows.Forms.ListView
    Friend WithEvents lvDipendenti_Nominativo As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvDipendenti_ID As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnAnnulla As System.Windows.Forms.Button
    Friend WithEvents dcDBOverTime As System.Data.OleDb.OleDbConnection

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblCerca = New System.Windows.Forms.Label
        Me.editCerca = New System.Windows.Forms.TextBox
        Me.lvDipendenti = New System.Windows.Forms.ListView
        Me.lvDipendenti_Nominativo = New System.Windows.Forms.ColumnHeader
        Me.lvDipendenti_ID = New System.Windows.Forms.ColumnHeader
        Me.btnOk = New System.Windows.Forms.Button
        Me.btnAnnulla = New System.Windows.Forms.Button
        Me.dcDBOverTime = New System.Data.OleDb.OleDbConnection
        Me.SuspendLayout()
        '
        'lblCerca
        '
        Me.lblCerca.Location = New System.Drawing.Point(8, 11)
        Me.lblCerca.Name = "lblCerca"
        Me.lblCerca.Size = New System.Drawing.Size(100, 16)
        Me.lblCerca.TabIndex = 0
        Me.lblCerca.Text = "Cognome e nome"
        '
        'editCerca
        '
        Me.editCerca.Location = New System.Drawing.Point(112, 8)
        Me.editCerca.Name = "editCerca"
        Me.editCerca.Size = New System.Drawing.Size(240, 20)
        Me.editCerca.TabIndex = 1
        Me.editCerca.Text = ""
        '
        'lvDipendenti
        '
        Me.lvDipendenti.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvDipendenti_Nominativo, Me.lvDipendenti_ID})
        Me.lvDipendenti.FullRowSelect = True
        Me.lvDipendenti.GridLines = True
        Me.lvDipendenti.HideSelection = False
        Me.lvDipendenti.Location = New System.Drawing.Point(8, 36)
        Me.lvDipendenti.MultiSelect = False
        Me.lvDipendenti.Name = "lvDipendenti"
        Me.lvDipendenti.Size = New System.Drawing.Size(344, 240)
        Me.lvDipendenti.TabIndex = 2
        Me.lvDipendenti.View = System.Windows.Forms.View.Details
        '
        'lvDipendenti_Nominativo
        '
        Me.lvDipendenti_Nominativo.Text = "Dipendente"
        Me.lvDipendenti_Nominativo.Width = 320
        '
        'lvDipendenti_ID
        '
        Me.lvDipendenti_ID.Text = "ID"
        Me.lvDipendenti_ID.Width = 0
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(8, 288)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.TabIndex = 3
        Me.btnOk.Text = "Ok"
        '
        'btnAnnulla
        '
        Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnulla.Location = New System.Drawing.Point(277, 288)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.TabIndex = 4
        Me.btnAnnulla.Text = "Annulla"
        '
        'dcDBOverTime
        '
        Me.dcDBOverTime.ConnectionString = ""
        '
        'FrmSelezionaVeloce
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnAnnulla
        Me.ClientSize = New System.Drawing.Size(360, 322)
        Me.Controls.Add(Me.btnAnnulla)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.lvDipendenti)
        Me.Controls.Add(Me.editCerca)
        Me.Controls.Add(Me.lblCerca)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "FrmSelezionaVeloce"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seleziona dipendente"
        Me.ResumeLayout(False)

    End Sub

End Class
