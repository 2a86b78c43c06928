Imports System.Threading

''' <summary>Log-in by name and password or as administrator, switch user, change password.</summary>
Public Class LoginTests

    Private Function CreaUtente(ByVal cartella As CartellaDiProva) As Integer
        ' Inserts one user at role level 2 and returns the key the database assigned.
        cartella.Esegui(DB, "INSERT INTO Users (Name, Password, Role, RoleLevel) VALUES ('MARIO', 'segreta', 'ReadWrite', 2)")
        Return CInt(cartella.Esegui(DB, "SELECT ID FROM Users WHERE Name = 'MARIO'"))
    End Function

    ''' <summary>Runs FrmLogin's OK and returns the name of the principal seen when the main window opened.</summary>
    Private Function Accedi(ByVal gf As GestoreFinestre, ByVal sNome As String, ByVal sPassword As String, ByVal bAmministratore As Boolean) As String
        ' Stays Nothing unless MdiPrincipale opens, so a failed log-in makes Accedi return
        ' Nothing.
        Dim sUtenteFinestra As String = Nothing
        gf.Utente = Nothing
        gf.AzioneSuFinestra = Sub(f)
                                  If TypeOf f Is MdiPrincipale Then
                                      ' The principal is read while the main window is showing,
                                      ' then the window is closed so gf.Esegui can return.
                                      sUtenteFinestra = Thread.CurrentPrincipal.Identity.Name
                                      f.Close()
                                  End If
                              End Sub
        gf.Esegui(Sub()
                      Dim frm As New FrmLogin
                      frm.editNomeUtente.Text = sNome
                      frm.editPassword.Text = sPassword
                      frm.chkAdministratorAccount.Checked = bAmministratore
                      GestoreFinestre.Clicca(frm.btnOK)
                  End Sub)
        Return sUtenteFinestra
    End Function

    ''' <summary>
    ''' A valid name and password open the main window as that user and set the globals iIDUsers and
    ''' iUsersRoleLevel from the Users row.
    ''' </summary>
    <Fact>
    Public Sub Login_NomeEPassword_ApreLaFinestraPrincipale()
        Using cartella As New CartellaDiProva
            Dim iID = CreaUtente(cartella)
            Dim gf As New GestoreFinestre
            Assert.Equal("MARIO", Accedi(gf, "MARIO", "segreta", False))
            Assert.Equal("MARIO autenticato con successo!", gf.Messaggi(0))
            Assert.Equal(iID, iIDUsers)
            Assert.Equal(2, iUsersRoleLevel)
        End Using
    End Sub

    <Fact>
    Public Sub Login_PasswordErrata_UtenteSconosciuto()
        Using cartella As New CartellaDiProva
            CreaUtente(cartella)
            Dim gf As New GestoreFinestre
            ' A wrong password never opens the main window, so Accedi returns Nothing.
            Assert.Null(Accedi(gf, "MARIO", "sbagliata", False))
            Assert.StartsWith("Utente sconosciuto.", gf.Messaggi(0))
        End Using
    End Sub

    <Fact>
    Public Sub Login_Amministratore_ApreLaFinestraPrincipale()
        Using cartella As New CartellaDiProva
            Dim gf As New GestoreFinestre
            ' The administrator log-in ignores name and password; the principal is the current
            ' Windows identity.
            Dim sUtente = Accedi(gf, "", "", True)
            Assert.Equal(Security.Principal.WindowsIdentity.GetCurrent.Name, sUtente)
            Assert.EndsWith(" autenticato con successo!", gf.Messaggi(0))
        End Using
    End Sub

    <Fact>
    Public Sub CambiaUtente_ConNomeEPassword_RestituisceOK()
        Using cartella As New CartellaDiProva
            CreaUtente(cartella)
            Dim gf As New GestoreFinestre
            Dim esito As DialogResult
            Dim sUtente As String = ""
            gf.Esegui(Sub()
                          Dim frm As New FrmLoginDisconnetti
                          frm.editNomeUtente.Text = "MARIO"
                          frm.editPassword.Text = "segreta"
                          GestoreFinestre.Clicca(frm.btnOK)
                          ' DialogResult and the principal are both read inside the same action,
                          ' right after OK.
                          esito = frm.DialogResult
                          sUtente = Thread.CurrentPrincipal.Identity.Name
                      End Sub)
            Assert.Equal(DialogResult.OK, esito)
            Assert.Equal("MARIO", sUtente)
        End Using
    End Sub

    <Fact>
    Public Sub CambiaPassword_SalvaLaNuovaPassword_ERifiutaDueDiverse()
        Using cartella As New CartellaDiProva
            ' The form changes the password of the user whose key is in iIDUsers, so the global is
            ' set here without logging in.
            iIDUsers = CreaUtente(cartella)
            Dim gf As New GestoreFinestre
            gf.Esegui(Sub()
                          Dim frm As New FrmLogin_ChangePassword
                          ' The first click, with two different passwords, is refused; the second,
                          ' once they match, saves. The two messages follow the order of the
                          ' clicks.
                          frm.editNewPassword.Text = "nuova"
                          frm.editNewPassword1.Text = "altra"
                          GestoreFinestre.Clicca(frm.btnOK)
                          frm.editNewPassword1.Text = "nuova"
                          GestoreFinestre.Clicca(frm.btnOK)
                      End Sub)
            Assert.Equal({"Le due password sono diverse.", "Password aggiornata."}, gf.Messaggi.ToArray)
            ' The stored password is now the new one.
            Assert.Equal("nuova", cartella.Esegui(DB, "SELECT Password FROM Users WHERE ID = ?", iIDUsers))
        End Using
    End Sub
End Class
