Partial Class FrmSelezionaColonne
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

    Friend WithEvents lvSelezionaColonna As System.Windows.Forms.ListView
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnAnnulla As System.Windows.Forms.Button
    Friend WithEvents lvSelezionaColonna_Nome As System.Windows.Forms.ColumnHeader

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lvSelezionaColonna = New System.Windows.Forms.ListView
        Me.lvSelezionaColonna_Nome = New System.Windows.Forms.ColumnHeader
        Me.btnOk = New System.Windows.Forms.Button
        Me.btnAnnulla = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lvSelezionaColonna
        '
        Me.lvSelezionaColonna.CheckBoxes = True
        Me.lvSelezionaColonna.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvSelezionaColonna_Nome})
        Me.lvSelezionaColonna.FullRowSelect = True
        Me.lvSelezionaColonna.GridLines = True
        Me.lvSelezionaColonna.Location = New System.Drawing.Point(8, 8)
        Me.lvSelezionaColonna.Name = "lvSelezionaColonna"
        Me.lvSelezionaColonna.Size = New System.Drawing.Size(272, 208)
        Me.lvSelezionaColonna.TabIndex = 0
        Me.lvSelezionaColonna.View = System.Windows.Forms.View.Details
        '
        'lvSelezionaColonna_Nome
        '
        Me.lvSelezionaColonna_Nome.Text = "Colonna"
        Me.lvSelezionaColonna_Nome.Width = 236
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(8, 232)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.TabIndex = 1
        Me.btnOk.Text = "Ok"
        '
        'btnAnnulla
        '
        Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnulla.Location = New System.Drawing.Point(200, 232)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.TabIndex = 2
        Me.btnAnnulla.Text = "Annulla"
        '
        'FrmSelezionaColonne
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnAnnulla
        Me.ClientSize = New System.Drawing.Size(292, 266)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnAnnulla)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.lvSelezionaColonna)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "FrmSelezionaColonne"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seleziona colonne da stampare"
        Me.ResumeLayout(False)

    End Sub

End Class
