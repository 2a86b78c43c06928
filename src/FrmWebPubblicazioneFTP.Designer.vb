Imports Dart.PowerTCP.Ftp

Partial Class FrmWebPubblicazioneFTP
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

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

    Friend WithEvents gbFTPServer As System.Windows.Forms.GroupBox
    Friend WithEvents lblPort As System.Windows.Forms.Label
    Friend WithEvents txtPort As System.Windows.Forms.TextBox
    Friend WithEvents lblPass As System.Windows.Forms.Label
    Friend WithEvents txtPass As System.Windows.Forms.TextBox
    Friend WithEvents lblUser As System.Windows.Forms.Label
    Friend WithEvents txtUser As System.Windows.Forms.TextBox
    Friend WithEvents lblHost As System.Windows.Forms.Label
    Friend WithEvents txtHost As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ProgressTotal As System.Windows.Forms.ProgressBar
    Friend WithEvents ProgressCurrent As System.Windows.Forms.ProgressBar
    Friend WithEvents lblCurrentFile As System.Windows.Forms.Label
    Friend WithEvents lblTotalProgress As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkPassive As System.Windows.Forms.CheckBox
    Friend WithEvents chkRecursive As System.Windows.Forms.CheckBox
    Friend WithEvents txtLog As System.Windows.Forms.TextBox
    Friend WithEvents txtWildcard As System.Windows.Forms.TextBox
    Friend WithEvents btnAnnulla As System.Windows.Forms.Button
    Friend WithEvents btnAvvia As System.Windows.Forms.Button
    Friend WithEvents btnCompattaDB As System.Windows.Forms.Button
    Friend WithEvents Ftp1 As Dart.PowerTCP.Ftp.Ftp
    Friend WithEvents txtRemoteDir As System.Windows.Forms.TextBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmWebPubblicazioneFTP))
        Me.gbFTPServer = New System.Windows.Forms.GroupBox
        Me.lblPort = New System.Windows.Forms.Label
        Me.txtPort = New System.Windows.Forms.TextBox
        Me.lblPass = New System.Windows.Forms.Label
        Me.txtPass = New System.Windows.Forms.TextBox
        Me.lblUser = New System.Windows.Forms.Label
        Me.txtUser = New System.Windows.Forms.TextBox
        Me.lblHost = New System.Windows.Forms.Label
        Me.txtHost = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.ProgressTotal = New System.Windows.Forms.ProgressBar
        Me.ProgressCurrent = New System.Windows.Forms.ProgressBar
        Me.lblCurrentFile = New System.Windows.Forms.Label
        Me.lblTotalProgress = New System.Windows.Forms.Label
        Me.btnAnnulla = New System.Windows.Forms.Button
        Me.btnAvvia = New System.Windows.Forms.Button
        Me.txtRemoteDir = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtWildcard = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.chkPassive = New System.Windows.Forms.CheckBox
        Me.chkRecursive = New System.Windows.Forms.CheckBox
        Me.txtLog = New System.Windows.Forms.TextBox
        Me.btnCompattaDB = New System.Windows.Forms.Button
        Me.Ftp1 = New Dart.PowerTCP.Ftp.Ftp(Me.components)
        Me.gbFTPServer.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbFTPServer
        '
        Me.gbFTPServer.Controls.Add(Me.lblPort)
        Me.gbFTPServer.Controls.Add(Me.txtPort)
        Me.gbFTPServer.Controls.Add(Me.lblPass)
        Me.gbFTPServer.Controls.Add(Me.txtPass)
        Me.gbFTPServer.Controls.Add(Me.lblUser)
        Me.gbFTPServer.Controls.Add(Me.txtUser)
        Me.gbFTPServer.Controls.Add(Me.lblHost)
        Me.gbFTPServer.Controls.Add(Me.txtHost)
        Me.gbFTPServer.Controls.Add(Me.Label8)
        Me.gbFTPServer.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.gbFTPServer.Location = New System.Drawing.Point(8, 8)
        Me.gbFTPServer.Name = "gbFTPServer"
        Me.gbFTPServer.Size = New System.Drawing.Size(184, 128)
        Me.gbFTPServer.TabIndex = 0
        Me.gbFTPServer.TabStop = False
        Me.gbFTPServer.Text = "FTP Server"
        '
        'lblPort
        '
        Me.lblPort.Location = New System.Drawing.Point(16, 48)
        Me.lblPort.Name = "lblPort"
        Me.lblPort.Size = New System.Drawing.Size(40, 16)
        Me.lblPort.TabIndex = 2
        Me.lblPort.Text = "Port:"
        '
        'txtPort
        '
        Me.txtPort.Enabled = False
        Me.txtPort.Location = New System.Drawing.Point(72, 48)
        Me.txtPort.MaxLength = 5
        Me.txtPort.Name = "txtPort"
        Me.txtPort.Size = New System.Drawing.Size(56, 20)
        Me.txtPort.TabIndex = 3
        Me.txtPort.Text = ""
        '
        'lblPass
        '
        Me.lblPass.Location = New System.Drawing.Point(16, 94)
        Me.lblPass.Name = "lblPass"
        Me.lblPass.Size = New System.Drawing.Size(56, 16)
        Me.lblPass.TabIndex = 6
        Me.lblPass.Text = "Pass:"
        '
        'txtPass
        '
        Me.txtPass.Enabled = False
        Me.txtPass.Location = New System.Drawing.Point(72, 94)
        Me.txtPass.Name = "txtPass"
        Me.txtPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPass.Size = New System.Drawing.Size(96, 20)
        Me.txtPass.TabIndex = 7
        Me.txtPass.Text = ""
        '
        'lblUser
        '
        Me.lblUser.Location = New System.Drawing.Point(16, 72)
        Me.lblUser.Name = "lblUser"
        Me.lblUser.Size = New System.Drawing.Size(56, 16)
        Me.lblUser.TabIndex = 4
        Me.lblUser.Text = "User:"
        '
        'txtUser
        '
        Me.txtUser.Enabled = False
        Me.txtUser.Location = New System.Drawing.Point(72, 70)
        Me.txtUser.Name = "txtUser"
        Me.txtUser.Size = New System.Drawing.Size(96, 20)
        Me.txtUser.TabIndex = 5
        Me.txtUser.Text = ""
        '
        'lblHost
        '
        Me.lblHost.Location = New System.Drawing.Point(16, 24)
        Me.lblHost.Name = "lblHost"
        Me.lblHost.Size = New System.Drawing.Size(40, 16)
        Me.lblHost.TabIndex = 0
        Me.lblHost.Text = "Host:"
        '
        'txtHost
        '
        Me.txtHost.Enabled = False
        Me.txtHost.Location = New System.Drawing.Point(72, 24)
        Me.txtHost.Name = "txtHost"
        Me.txtHost.Size = New System.Drawing.Size(96, 20)
        Me.txtHost.TabIndex = 1
        Me.txtHost.Text = ""
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(16, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 16)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "Host:"
        '
        'ProgressTotal
        '
        Me.ProgressTotal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressTotal.Location = New System.Drawing.Point(2, 197)
        Me.ProgressTotal.Name = "ProgressTotal"
        Me.ProgressTotal.Size = New System.Drawing.Size(516, 16)
        Me.ProgressTotal.TabIndex = 13
        '
        'ProgressCurrent
        '
        Me.ProgressCurrent.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressCurrent.Location = New System.Drawing.Point(2, 163)
        Me.ProgressCurrent.Name = "ProgressCurrent"
        Me.ProgressCurrent.Size = New System.Drawing.Size(516, 16)
        Me.ProgressCurrent.TabIndex = 11
        '
        'lblCurrentFile
        '
        Me.lblCurrentFile.Location = New System.Drawing.Point(8, 144)
        Me.lblCurrentFile.Name = "lblCurrentFile"
        Me.lblCurrentFile.Size = New System.Drawing.Size(192, 16)
        Me.lblCurrentFile.TabIndex = 10
        Me.lblCurrentFile.Text = "Stato avanzamento attuale file"
        '
        'lblTotalProgress
        '
        Me.lblTotalProgress.Location = New System.Drawing.Point(8, 181)
        Me.lblTotalProgress.Name = "lblTotalProgress"
        Me.lblTotalProgress.Size = New System.Drawing.Size(192, 16)
        Me.lblTotalProgress.TabIndex = 12
        Me.lblTotalProgress.Text = "Stato avanzamento complessivo"
        '
        'btnAnnulla
        '
        Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnulla.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnulla.Location = New System.Drawing.Point(448, 112)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(64, 24)
        Me.btnAnnulla.TabIndex = 8
        Me.btnAnnulla.Text = "Annulla"
        '
        'btnAvvia
        '
        Me.btnAvvia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAvvia.Location = New System.Drawing.Point(376, 112)
        Me.btnAvvia.Name = "btnAvvia"
        Me.btnAvvia.Size = New System.Drawing.Size(64, 24)
        Me.btnAvvia.TabIndex = 7
        Me.btnAvvia.Text = "Avvia"
        '
        'txtRemoteDir
        '
        Me.txtRemoteDir.Enabled = False
        Me.txtRemoteDir.Location = New System.Drawing.Point(200, 80)
        Me.txtRemoteDir.Name = "txtRemoteDir"
        Me.txtRemoteDir.Size = New System.Drawing.Size(312, 20)
        Me.txtRemoteDir.TabIndex = 4
        Me.txtRemoteDir.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(200, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Directory Remota:"
        '
        'txtWildcard
        '
        Me.txtWildcard.Enabled = False
        Me.txtWildcard.Location = New System.Drawing.Point(200, 32)
        Me.txtWildcard.Name = "txtWildcard"
        Me.txtWildcard.Size = New System.Drawing.Size(312, 20)
        Me.txtWildcard.TabIndex = 2
        Me.txtWildcard.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(200, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(168, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Files Locali:"
        '
        'chkPassive
        '
        Me.chkPassive.Location = New System.Drawing.Point(200, 111)
        Me.chkPassive.Name = "chkPassive"
        Me.chkPassive.Size = New System.Drawing.Size(56, 24)
        Me.chkPassive.TabIndex = 5
        Me.chkPassive.Text = "PASV"
        '
        'chkRecursive
        '
        Me.chkRecursive.Location = New System.Drawing.Point(264, 112)
        Me.chkRecursive.Name = "chkRecursive"
        Me.chkRecursive.Size = New System.Drawing.Size(80, 24)
        Me.chkRecursive.TabIndex = 6
        Me.chkRecursive.Text = "Recursive"
        '
        'txtLog
        '
        Me.txtLog.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLog.Location = New System.Drawing.Point(2, 224)
        Me.txtLog.Multiline = True
        Me.txtLog.Name = "txtLog"
        Me.txtLog.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtLog.Size = New System.Drawing.Size(516, 133)
        Me.txtLog.TabIndex = 14
        Me.txtLog.Text = ""
        Me.txtLog.WordWrap = False
        '
        'btnCompattaDB
        '
        Me.btnCompattaDB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCompattaDB.Location = New System.Drawing.Point(376, 136)
        Me.btnCompattaDB.Name = "btnCompattaDB"
        Me.btnCompattaDB.Size = New System.Drawing.Size(136, 23)
        Me.btnCompattaDB.TabIndex = 9
        Me.btnCompattaDB.Text = "Compatta Database"
        '
        'Ftp1
        '
        Me.Ftp1.ClientDataPort = ""
        Me.Ftp1.Editor = Me.Ftp1
        '
        'FrmWebPubblicazioneFTP
        '
        Me.AcceptButton = Me.btnAvvia
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnAnnulla
        Me.ClientSize = New System.Drawing.Size(520, 359)
        Me.Controls.Add(Me.btnCompattaDB)
        Me.Controls.Add(Me.txtLog)
        Me.Controls.Add(Me.chkRecursive)
        Me.Controls.Add(Me.chkPassive)
        Me.Controls.Add(Me.txtRemoteDir)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtWildcard)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnAnnulla)
        Me.Controls.Add(Me.btnAvvia)
        Me.Controls.Add(Me.lblTotalProgress)
        Me.Controls.Add(Me.lblCurrentFile)
        Me.Controls.Add(Me.ProgressCurrent)
        Me.Controls.Add(Me.ProgressTotal)
        Me.Controls.Add(Me.gbFTPServer)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(528, 300)
        Me.Name = "FrmWebPubblicazioneFTP"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = APP_NAME
        Me.gbFTPServer.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
