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
    Friend WithEvents mnuEsci As System.Windows.Forms.MenuItem

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.mnuPrincipale = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuFile = New System.Windows.Forms.MenuItem
        Me.mnuCambiaUtente = New System.Windows.Forms.MenuItem
        Me.mnuCambiaPassword = New System.Windows.Forms.MenuItem
        Me.mnuSeparatore1 = New System.Windows.Forms.MenuItem
        Me.mnuEsci = New System.Windows.Forms.MenuItem
        Me.mnuPrincipale.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile})
        Me.mnuFile.Text = "&File"
        Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuCambiaUtente, Me.mnuCambiaPassword, Me.mnuSeparatore1, Me.mnuEsci})
        Me.mnuCambiaUtente.Text = "Cambia &utente..."
        Me.mnuCambiaPassword.Text = "Cambia &password..."
        Me.mnuSeparatore1.Text = "-"
        Me.mnuEsci.Text = "&Esci"
        '
        'MdiPrincipale
        '
        Me.ClientSize = New System.Drawing.Size(1000, 700)
        Me.IsMdiContainer = True
        Me.Menu = Me.mnuPrincipale
        Me.Name = "MdiPrincipale"
        Me.Text = APP_NAME
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
    End Sub
End Class
