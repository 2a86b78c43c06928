<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmBadgeTastiAbilitati
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.chkTasto1 = New System.Windows.Forms.CheckBox
        Me.chkTasto2 = New System.Windows.Forms.CheckBox
        Me.chkTasto3 = New System.Windows.Forms.CheckBox
        Me.chkTasto4 = New System.Windows.Forms.CheckBox
        Me.chkTasto5 = New System.Windows.Forms.CheckBox
        Me.chkTasto6 = New System.Windows.Forms.CheckBox
        Me.chkTasto7 = New System.Windows.Forms.CheckBox
        Me.chkTasto8 = New System.Windows.Forms.CheckBox
        Me.chkTasto9 = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'chkTasto1
        '
        Me.chkTasto1.Location = New System.Drawing.Point(16, 16)
        Me.chkTasto1.Name = "chkTasto1"
        Me.chkTasto1.TabIndex = 0
        Me.chkTasto1.Text = "Tasto 1"
        '
        'chkTasto2
        '
        Me.chkTasto2.Location = New System.Drawing.Point(16, 40)
        Me.chkTasto2.Name = "chkTasto2"
        Me.chkTasto2.TabIndex = 1
        Me.chkTasto2.Text = "Tasto 2"
        '
        'chkTasto3
        '
        Me.chkTasto3.Location = New System.Drawing.Point(16, 64)
        Me.chkTasto3.Name = "chkTasto3"
        Me.chkTasto3.TabIndex = 2
        Me.chkTasto3.Text = "Tasto 3"
        '
        'chkTasto4
        '
        Me.chkTasto4.Location = New System.Drawing.Point(128, 16)
        Me.chkTasto4.Name = "chkTasto4"
        Me.chkTasto4.TabIndex = 3
        Me.chkTasto4.Text = "Tasto 4"
        '
        'chkTasto5
        '
        Me.chkTasto5.Location = New System.Drawing.Point(128, 40)
        Me.chkTasto5.Name = "chkTasto5"
        Me.chkTasto5.TabIndex = 4
        Me.chkTasto5.Text = "Tasto 5"
        '
        'chkTasto6
        '
        Me.chkTasto6.Location = New System.Drawing.Point(128, 64)
        Me.chkTasto6.Name = "chkTasto6"
        Me.chkTasto6.TabIndex = 5
        Me.chkTasto6.Text = "Tasto 6"
        '
        'chkTasto7
        '
        Me.chkTasto7.Location = New System.Drawing.Point(240, 16)
        Me.chkTasto7.Name = "chkTasto7"
        Me.chkTasto7.Size = New System.Drawing.Size(96, 24)
        Me.chkTasto7.TabIndex = 6
        Me.chkTasto7.Text = "Tasto 7"
        '
        'chkTasto8
        '
        Me.chkTasto8.Location = New System.Drawing.Point(240, 40)
        Me.chkTasto8.Name = "chkTasto8"
        Me.chkTasto8.Size = New System.Drawing.Size(96, 24)
        Me.chkTasto8.TabIndex = 7
        Me.chkTasto8.Text = "Tasto 8"
        '
        'chkTasto9
        '
        Me.chkTasto9.Location = New System.Drawing.Point(240, 64)
        Me.chkTasto9.Name = "chkTasto9"
        Me.chkTasto9.Size = New System.Drawing.Size(96, 24)
        Me.chkTasto9.TabIndex = 8
        Me.chkTasto9.Text = "Tasto 9"
        '
        'FrmBadgeTastiAbilitati
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(354, 96)
        Me.Controls.Add(Me.chkTasto9)
        Me.Controls.Add(Me.chkTasto8)
        Me.Controls.Add(Me.chkTasto7)
        Me.Controls.Add(Me.chkTasto6)
        Me.Controls.Add(Me.chkTasto5)
        Me.Controls.Add(Me.chkTasto4)
        Me.Controls.Add(Me.chkTasto3)
        Me.Controls.Add(Me.chkTasto2)
        Me.Controls.Add(Me.chkTasto1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmBadgeTastiAbilitati"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tasti abilitati per il badge N. "
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chkTasto1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTasto2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTasto3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTasto4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTasto5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTasto6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTasto7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTasto8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTasto9 As System.Windows.Forms.CheckBox
End Class
