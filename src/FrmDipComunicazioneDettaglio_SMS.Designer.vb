<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDipComunicazioneDettaglio_SMS
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents btnInviaComunicazione As System.Windows.Forms.Button
    Friend WithEvents gbSMS As System.Windows.Forms.GroupBox
    Friend WithEvents editSMS_Testo As System.Windows.Forms.TextBox
    Friend WithEvents lblModalitaConsegna_Dettaglio As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnInviaComunicazione = New System.Windows.Forms.Button
        Me.editSMS_Testo = New System.Windows.Forms.TextBox
        Me.gbSMS = New System.Windows.Forms.GroupBox
        Me.lblModalitaConsegna_Dettaglio = New System.Windows.Forms.Label
        Me.gbSMS.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnInviaComunicazione
        '
        Me.btnInviaComunicazione.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnInviaComunicazione.Location = New System.Drawing.Point(8, 216)
        Me.btnInviaComunicazione.Name = "btnInviaComunicazione"
        Me.btnInviaComunicazione.Size = New System.Drawing.Size(88, 32)
        Me.btnInviaComunicazione.TabIndex = 2
        Me.btnInviaComunicazione.Text = "Invia comunicazione"
        '
        'editSMS_Testo
        '
        Me.editSMS_Testo.Location = New System.Drawing.Point(8, 24)
        Me.editSMS_Testo.MaxLength = 160
        Me.editSMS_Testo.Multiline = True
        Me.editSMS_Testo.Name = "editSMS_Testo"
        Me.editSMS_Testo.Size = New System.Drawing.Size(392, 136)
        Me.editSMS_Testo.TabIndex = 0
        Me.editSMS_Testo.Text = "editSMS_Testo"
        '
        'gbSMS
        '
        Me.gbSMS.Controls.Add(Me.editSMS_Testo)
        Me.gbSMS.ForeColor = System.Drawing.Color.Maroon
        Me.gbSMS.Location = New System.Drawing.Point(8, 40)
        Me.gbSMS.Name = "gbSMS"
        Me.gbSMS.Size = New System.Drawing.Size(408, 168)
        Me.gbSMS.TabIndex = 1
        Me.gbSMS.TabStop = False
        Me.gbSMS.Text = "Testo SMS"
        '
        'lblModalitaConsegna_Dettaglio
        '
        Me.lblModalitaConsegna_Dettaglio.ForeColor = System.Drawing.Color.Maroon
        Me.lblModalitaConsegna_Dettaglio.Location = New System.Drawing.Point(8, 8)
        Me.lblModalitaConsegna_Dettaglio.Name = "lblModalitaConsegna_Dettaglio"
        Me.lblModalitaConsegna_Dettaglio.Size = New System.Drawing.Size(408, 23)
        Me.lblModalitaConsegna_Dettaglio.TabIndex = 0
        Me.lblModalitaConsegna_Dettaglio.Text = "Label4"
        '
        'FrmDipComunicazioneDettaglio_SMS
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(426, 256)
        Me.Controls.Add(Me.lblModalitaConsegna_Dettaglio)
        Me.Controls.Add(Me.gbSMS)
        Me.Controls.Add(Me.btnInviaComunicazione)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmDipComunicazioneDettaglio_SMS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dettaglio comunicazione"
        Me.gbSMS.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
