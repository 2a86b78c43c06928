Partial Class FrmSelezionaPeriodo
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

    Friend WithEvents lblDal As System.Windows.Forms.Label
    Friend WithEvents dtpDal As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblAl As System.Windows.Forms.Label
    Friend WithEvents dtpAl As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnAnnulla As System.Windows.Forms.Button

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblDal = New System.Windows.Forms.Label
        Me.dtpDal = New System.Windows.Forms.DateTimePicker
        Me.lblAl = New System.Windows.Forms.Label
        Me.dtpAl = New System.Windows.Forms.DateTimePicker
        Me.btnOk = New System.Windows.Forms.Button
        Me.btnAnnulla = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblDal
        '
        Me.lblDal.Location = New System.Drawing.Point(12, 19)
        Me.lblDal.Name = "lblDal"
        Me.lblDal.Size = New System.Drawing.Size(40, 16)
        Me.lblDal.TabIndex = 0
        Me.lblDal.Text = "Dal"
        '
        'dtpDal
        '
        Me.dtpDal.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpDal.Location = New System.Drawing.Point(56, 16)
        Me.dtpDal.Name = "dtpDal"
        Me.dtpDal.Size = New System.Drawing.Size(120, 20)
        Me.dtpDal.TabIndex = 1
        '
        'lblAl
        '
        Me.lblAl.Location = New System.Drawing.Point(12, 51)
        Me.lblAl.Name = "lblAl"
        Me.lblAl.Size = New System.Drawing.Size(40, 16)
        Me.lblAl.TabIndex = 2
        Me.lblAl.Text = "Al"
        '
        'dtpAl
        '
        Me.dtpAl.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpAl.Location = New System.Drawing.Point(56, 48)
        Me.dtpAl.Name = "dtpAl"
        Me.dtpAl.Size = New System.Drawing.Size(120, 20)
        Me.dtpAl.TabIndex = 3
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(12, 88)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.TabIndex = 4
        Me.btnOk.Text = "Ok"
        '
        'btnAnnulla
        '
        Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnulla.Location = New System.Drawing.Point(124, 88)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.TabIndex = 5
        Me.btnAnnulla.Text = "Annulla"
        '
        'FrmSelezionaPeriodo
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnAnnulla
        Me.ClientSize = New System.Drawing.Size(212, 124)
        Me.Controls.Add(Me.btnAnnulla)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.dtpAl)
        Me.Controls.Add(Me.lblAl)
        Me.Controls.Add(Me.dtpDal)
        Me.Controls.Add(Me.lblDal)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "FrmSelezionaPeriodo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seleziona periodo"
        Me.ResumeLayout(False)

    End Sub

End Class
