Partial Public Class FrmImportStorico
    Inherits System.Windows.Forms.Form

#Region " Codice generato da Progettazione Windows Form "

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.dcDBOverTime = New System.Data.OleDb.OleDbConnection
        Me.lblPeriodo = New System.Windows.Forms.Label
        Me.dtpPeriodoDal = New System.Windows.Forms.DateTimePicker
        Me.dtpPeriodoAl = New System.Windows.Forms.DateTimePicker
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblDirPersonal = New System.Windows.Forms.Label
        Me.editDirPersonal = New System.Windows.Forms.TextBox
        Me.lblDirProgram = New System.Windows.Forms.Label
        Me.editDirProgram = New System.Windows.Forms.TextBox
        Me.chkPP_Minima = New System.Windows.Forms.CheckBox
        Me.chkStrMinGiornaliero = New System.Windows.Forms.CheckBox
        Me.btnImport_Servizi = New System.Windows.Forms.Button
        Me.btnImport_DatiAnagrafici = New System.Windows.Forms.Button
        Me.btnImport_SchemiLavoro = New System.Windows.Forms.Button
        Me.btnImport_Contatori = New System.Windows.Forms.Button
        Me.btnImport_Stampe = New System.Windows.Forms.Button
        Me.btnImport_Export = New System.Windows.Forms.Button
        Me.btnImport_Timbrature = New System.Windows.Forms.Button
        Me.btnImport_Cartellini = New System.Windows.Forms.Button
        Me.btnImport_Straordinari = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnImportDEA = New System.Windows.Forms.Button
        Me.btnImportDEA_CF = New System.Windows.Forms.Button
        Me.btnCompletaTimbrature = New System.Windows.Forms.Button
        Me.btnAttivaUserNameWeb = New System.Windows.Forms.Button
        Me.btnAttivaAccountWeb = New System.Windows.Forms.Button
        Me.btnAttivaNewCont = New System.Windows.Forms.Button
        Me.btnImpostaSpecilizzandi = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.lblAvanzamento = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblPeriodo
        '
        Me.lblPeriodo.Location = New System.Drawing.Point(12, 15)
        Me.lblPeriodo.Name = "lblPeriodo"
        Me.lblPeriodo.Size = New System.Drawing.Size(100, 20)
        Me.lblPeriodo.TabIndex = 0
        Me.lblPeriodo.Text = "Periodo dal / al"
        '
        'dtpPeriodoDal
        '
        Me.dtpPeriodoDal.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpPeriodoDal.Location = New System.Drawing.Point(120, 12)
        Me.dtpPeriodoDal.Name = "dtpPeriodoDal"
        Me.dtpPeriodoDal.Size = New System.Drawing.Size(110, 20)
        Me.dtpPeriodoDal.TabIndex = 1
        '
        'dtpPeriodoAl
        '
        Me.dtpPeriodoAl.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpPeriodoAl.Location = New System.Drawing.Point(240, 12)
        Me.dtpPeriodoAl.Name = "dtpPeriodoAl"
        Me.dtpPeriodoAl.Size = New System.Drawing.Size(110, 20)
        Me.dtpPeriodoAl.TabIndex = 2
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblDirPersonal, Me.editDirPersonal, Me.lblDirProgram, Me.editDirProgram, Me.chkPP_Minima, Me.chkStrMinGiornaliero, Me.btnImport_Servizi, Me.btnImport_DatiAnagrafici, Me.btnImport_SchemiLavoro, Me.btnImport_Contatori, Me.btnImport_Stampe, Me.btnImport_Export, Me.btnImport_Timbrature, Me.btnImport_Cartellini, Me.btnImport_Straordinari})
        Me.GroupBox1.Location = New System.Drawing.Point(12, 45)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(616, 240)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Importazione dal programma DOS (archivi dBase)"
        '
        'lblDirPersonal
        '
        Me.lblDirPersonal.Location = New System.Drawing.Point(10, 25)
        Me.lblDirPersonal.Name = "lblDirPersonal"
        Me.lblDirPersonal.Size = New System.Drawing.Size(110, 20)
        Me.lblDirPersonal.TabIndex = 4
        Me.lblDirPersonal.Text = "Cartella Personal"
        '
        'editDirPersonal
        '
        Me.editDirPersonal.ReadOnly = True
        Me.editDirPersonal.Location = New System.Drawing.Point(125, 22)
        Me.editDirPersonal.Name = "editDirPersonal"
        Me.editDirPersonal.Size = New System.Drawing.Size(475, 20)
        Me.editDirPersonal.TabIndex = 5
        '
        'lblDirProgram
        '
        Me.lblDirProgram.Location = New System.Drawing.Point(10, 52)
        Me.lblDirProgram.Name = "lblDirProgram"
        Me.lblDirProgram.Size = New System.Drawing.Size(110, 20)
        Me.lblDirProgram.TabIndex = 6
        Me.lblDirProgram.Text = "Cartella Program"
        '
        'editDirProgram
        '
        Me.editDirProgram.Location = New System.Drawing.Point(125, 49)
        Me.editDirProgram.Name = "editDirProgram"
        Me.editDirProgram.Size = New System.Drawing.Size(475, 20)
        Me.editDirProgram.TabIndex = 7
        '
        'chkPP_Minima
        '
        Me.chkPP_Minima.Location = New System.Drawing.Point(10, 78)
        Me.chkPP_Minima.Name = "chkPP_Minima"
        Me.chkPP_Minima.Size = New System.Drawing.Size(250, 24)
        Me.chkPP_Minima.TabIndex = 8
        Me.chkPP_Minima.Text = "Pausa pranzo minima 00:30"
        '
        'chkStrMinGiornaliero
        '
        Me.chkStrMinGiornaliero.Location = New System.Drawing.Point(270, 78)
        Me.chkStrMinGiornaliero.Name = "chkStrMinGiornaliero"
        Me.chkStrMinGiornaliero.Size = New System.Drawing.Size(330, 24)
        Me.chkStrMinGiornaliero.TabIndex = 9
        Me.chkStrMinGiornaliero.Text = "Straordinario minimo giornaliero 00:29"
        '
        'btnImport_Servizi
        '
        Me.btnImport_Servizi.Location = New System.Drawing.Point(10, 110)
        Me.btnImport_Servizi.Name = "btnImport_Servizi"
        Me.btnImport_Servizi.Size = New System.Drawing.Size(190, 32)
        Me.btnImport_Servizi.TabIndex = 10
        Me.btnImport_Servizi.Text = "Servizi"
        '
        'btnImport_DatiAnagrafici
        '
        Me.btnImport_DatiAnagrafici.Location = New System.Drawing.Point(210, 110)
        Me.btnImport_DatiAnagrafici.Name = "btnImport_DatiAnagrafici"
        Me.btnImport_DatiAnagrafici.Size = New System.Drawing.Size(190, 32)
        Me.btnImport_DatiAnagrafici.TabIndex = 11
        Me.btnImport_DatiAnagrafici.Text = "Dati anagrafici"
        '
        'btnImport_SchemiLavoro
        '
        Me.btnImport_SchemiLavoro.Location = New System.Drawing.Point(410, 110)
        Me.btnImport_SchemiLavoro.Name = "btnImport_SchemiLavoro"
        Me.btnImport_SchemiLavoro.Size = New System.Drawing.Size(190, 32)
        Me.btnImport_SchemiLavoro.TabIndex = 12
        Me.btnImport_SchemiLavoro.Text = "Schemi di lavoro"
        '
        'btnImport_Contatori
        '
        Me.btnImport_Contatori.Location = New System.Drawing.Point(10, 150)
        Me.btnImport_Contatori.Name = "btnImport_Contatori"
        Me.btnImport_Contatori.Size = New System.Drawing.Size(190, 32)
        Me.btnImport_Contatori.TabIndex = 13
        Me.btnImport_Contatori.Text = "Contatori"
        '
        'btnImport_Stampe
        '
        Me.btnImport_Stampe.Location = New System.Drawing.Point(210, 150)
        Me.btnImport_Stampe.Name = "btnImport_Stampe"
        Me.btnImport_Stampe.Size = New System.Drawing.Size(190, 32)
        Me.btnImport_Stampe.TabIndex = 14
        Me.btnImport_Stampe.Text = "Stampe"
        '
        'btnImport_Export
        '
        Me.btnImport_Export.Location = New System.Drawing.Point(410, 150)
        Me.btnImport_Export.Name = "btnImport_Export"
        Me.btnImport_Export.Size = New System.Drawing.Size(190, 32)
        Me.btnImport_Export.TabIndex = 15
        Me.btnImport_Export.Text = "Export"
        '
        'btnImport_Timbrature
        '
        Me.btnImport_Timbrature.Location = New System.Drawing.Point(10, 190)
        Me.btnImport_Timbrature.Name = "btnImport_Timbrature"
        Me.btnImport_Timbrature.Size = New System.Drawing.Size(190, 32)
        Me.btnImport_Timbrature.TabIndex = 16
        Me.btnImport_Timbrature.Text = "Timbrature"
        '
        'btnImport_Cartellini
        '
        Me.btnImport_Cartellini.Location = New System.Drawing.Point(210, 190)
        Me.btnImport_Cartellini.Name = "btnImport_Cartellini"
        Me.btnImport_Cartellini.Size = New System.Drawing.Size(190, 32)
        Me.btnImport_Cartellini.TabIndex = 17
        Me.btnImport_Cartellini.Text = "Cartellini"
        '
        'btnImport_Straordinari
        '
        Me.btnImport_Straordinari.Location = New System.Drawing.Point(410, 190)
        Me.btnImport_Straordinari.Name = "btnImport_Straordinari"
        Me.btnImport_Straordinari.Size = New System.Drawing.Size(190, 32)
        Me.btnImport_Straordinari.TabIndex = 18
        Me.btnImport_Straordinari.Text = "Straordinari"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnImportDEA, Me.btnImportDEA_CF, Me.btnCompletaTimbrature, Me.btnAttivaUserNameWeb, Me.btnAttivaAccountWeb, Me.btnAttivaNewCont, Me.btnImpostaSpecilizzandi, Me.Button1})
        Me.GroupBox2.Location = New System.Drawing.Point(12, 295)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(616, 150)
        Me.GroupBox2.TabIndex = 19
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Importazione DEA e completamenti"
        '
        'btnImportDEA
        '
        Me.btnImportDEA.Location = New System.Drawing.Point(10, 25)
        Me.btnImportDEA.Name = "btnImportDEA"
        Me.btnImportDEA.Size = New System.Drawing.Size(190, 32)
        Me.btnImportDEA.TabIndex = 20
        Me.btnImportDEA.Text = "Importa DEA"
        '
        'btnImportDEA_CF
        '
        Me.btnImportDEA_CF.Location = New System.Drawing.Point(210, 25)
        Me.btnImportDEA_CF.Name = "btnImportDEA_CF"
        Me.btnImportDEA_CF.Size = New System.Drawing.Size(190, 32)
        Me.btnImportDEA_CF.TabIndex = 21
        Me.btnImportDEA_CF.Text = "Codici fiscali DEA"
        '
        'btnCompletaTimbrature
        '
        Me.btnCompletaTimbrature.Location = New System.Drawing.Point(410, 25)
        Me.btnCompletaTimbrature.Name = "btnCompletaTimbrature"
        Me.btnCompletaTimbrature.Size = New System.Drawing.Size(190, 32)
        Me.btnCompletaTimbrature.TabIndex = 22
        Me.btnCompletaTimbrature.Text = "Completa timbrature"
        '
        'btnAttivaUserNameWeb
        '
        Me.btnAttivaUserNameWeb.Location = New System.Drawing.Point(10, 65)
        Me.btnAttivaUserNameWeb.Name = "btnAttivaUserNameWeb"
        Me.btnAttivaUserNameWeb.Size = New System.Drawing.Size(190, 32)
        Me.btnAttivaUserNameWeb.TabIndex = 23
        Me.btnAttivaUserNameWeb.Text = "Attiva UserName Web"
        '
        'btnAttivaAccountWeb
        '
        Me.btnAttivaAccountWeb.Location = New System.Drawing.Point(210, 65)
        Me.btnAttivaAccountWeb.Name = "btnAttivaAccountWeb"
        Me.btnAttivaAccountWeb.Size = New System.Drawing.Size(190, 32)
        Me.btnAttivaAccountWeb.TabIndex = 24
        Me.btnAttivaAccountWeb.Text = "Attiva account Web"
        '
        'btnAttivaNewCont
        '
        Me.btnAttivaNewCont.Location = New System.Drawing.Point(410, 65)
        Me.btnAttivaNewCont.Name = "btnAttivaNewCont"
        Me.btnAttivaNewCont.Size = New System.Drawing.Size(190, 32)
        Me.btnAttivaNewCont.TabIndex = 25
        Me.btnAttivaNewCont.Text = "Attiva nuovi contatori"
        '
        'btnImpostaSpecilizzandi
        '
        Me.btnImpostaSpecilizzandi.Location = New System.Drawing.Point(10, 105)
        Me.btnImpostaSpecilizzandi.Name = "btnImpostaSpecilizzandi"
        Me.btnImpostaSpecilizzandi.Size = New System.Drawing.Size(190, 32)
        Me.btnImpostaSpecilizzandi.TabIndex = 26
        Me.btnImpostaSpecilizzandi.Text = "Imposta specializzandi"
        '
        'Button1
        '
        Me.Button1.Enabled = False
        Me.Button1.Location = New System.Drawing.Point(210, 105)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(190, 32)
        Me.Button1.TabIndex = 27
        Me.Button1.Text = "Button1"
        '
        'lblAvanzamento
        '
        Me.lblAvanzamento.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAvanzamento.Location = New System.Drawing.Point(12, 455)
        Me.lblAvanzamento.Name = "lblAvanzamento"
        Me.lblAvanzamento.Size = New System.Drawing.Size(616, 23)
        Me.lblAvanzamento.TabIndex = 28
        Me.lblAvanzamento.Text = ""
        '
        'FrmImportStorico
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(640, 490)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblPeriodo, Me.dtpPeriodoDal, Me.dtpPeriodoAl, Me.GroupBox1, Me.GroupBox2, Me.lblAvanzamento})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FrmImportStorico"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Importazione Archivi Storici"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
