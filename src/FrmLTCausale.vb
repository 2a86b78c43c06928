''' <summary>
''' The absence and permit codes (LTCausale): list, view, new, edit, save, delete (FrmLTBase).
''' FrmDipTimbraturaManuale opens it (double click on a code box) to look the codes up. Codes are
''' the keys the program looks causali up by, so a code is required and may not repeat; a causale
''' whose Modificabile is off can be neither changed nor deleted here.
''' </summary>
Public Class FrmLTCausale

    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ImpostaTabella(daLTCausale, dsLTCausale, "LTCausale")
        bCodiceUnico = True
    End Sub

    Protected Overrides Sub InizializzaVoce(ByVal lvItem As ListViewItem, ByVal dr As DataRow)
        lvItem.SubItems.Add(CStr(IIf(CBool(dr("Permesso")), "Si", "")))
    End Sub

    Protected Overrides Sub InizializzaCampi(ByVal dr As DataRow)
        MyBase.InizializzaCampi(dr)
        editCodice1_Ente1.Text = dr("Codice1_Ente1").ToString
        editCodice1_Ente2.Text = dr("Codice1_Ente2").ToString
        editCodice2_Ente1.Text = dr("Codice2_Ente1").ToString
        editCodice2_Ente2.Text = dr("Codice2_Ente2").ToString
        editCodice3_Ente1.Text = dr("Codice3_Ente1").ToString
        chkPermesso.Checked = CBool(dr("Permesso"))
        chkGiornoDovuto.Checked = CBool(dr("GiornoDovuto"))
        chkInseriscoInGNL.Checked = CBool(dr("InseriscoInGNL"))
        chkOreDaRecuperare.Checked = CBool(dr("OreDaRecuperare"))
        chkModificabile.Checked = CBool(dr("Modificabile"))
        chkIDProfessione1.Checked = CBool(dr("IDProfessione1"))
        chkIDProfessione2.Checked = CBool(dr("IDProfessione2"))
        chkIDProfessione3.Checked = CBool(dr("IDProfessione3"))
    End Sub

    Protected Overrides Sub BlankCampi()
        MyBase.BlankCampi()
        editCodice1_Ente1.Text = ""
        editCodice1_Ente2.Text = ""
        editCodice2_Ente1.Text = ""
        editCodice2_Ente2.Text = ""
        editCodice3_Ente1.Text = ""
        chkPermesso.Checked = False
        chkGiornoDovuto.Checked = False
        chkInseriscoInGNL.Checked = False
        chkOreDaRecuperare.Checked = False
        chkModificabile.Checked = True
        chkIDProfessione1.Checked = False
        chkIDProfessione2.Checked = False
        chkIDProfessione3.Checked = False
    End Sub

    Protected Overrides Sub AggiornaRiga(ByVal dr As DataRow)
        dr("Codice1_Ente1") = editCodice1_Ente1.Text.Trim
        dr("Codice1_Ente2") = editCodice1_Ente2.Text.Trim
        dr("Codice2_Ente1") = editCodice2_Ente1.Text.Trim
        dr("Codice2_Ente2") = editCodice2_Ente2.Text.Trim
        dr("Codice3_Ente1") = editCodice3_Ente1.Text.Trim
        dr("Permesso") = chkPermesso.Checked
        dr("GiornoDovuto") = chkGiornoDovuto.Checked
        dr("InseriscoInGNL") = chkInseriscoInGNL.Checked
        dr("OreDaRecuperare") = chkOreDaRecuperare.Checked
        dr("Modificabile") = chkModificabile.Checked
        dr("IDProfessione1") = chkIDProfessione1.Checked
        dr("IDProfessione2") = chkIDProfessione2.Checked
        dr("IDProfessione3") = chkIDProfessione3.Checked
    End Sub

    Protected Overrides Sub AbilitaControlli(ByVal bModifica As Boolean)
        MyBase.AbilitaControlli(bModifica)
        editCodice1_Ente1.Enabled = bModifica
        editCodice1_Ente2.Enabled = bModifica
        editCodice2_Ente1.Enabled = bModifica
        editCodice2_Ente2.Enabled = bModifica
        editCodice3_Ente1.Enabled = bModifica
        chkPermesso.Enabled = bModifica
        chkGiornoDovuto.Enabled = bModifica
        chkInseriscoInGNL.Enabled = bModifica
        chkOreDaRecuperare.Enabled = bModifica
        chkModificabile.Enabled = bModifica
        chkIDProfessione1.Enabled = bModifica
        chkIDProfessione2.Enabled = bModifica
        chkIDProfessione3.Enabled = bModifica
    End Sub

    ''' <summary>
    ''' True, with the message, when the causale shown has Modificabile off.
    ''' </summary>
    Protected Overrides Function NonModificabile() As Boolean
        If CBool(dtLT.Rows(iPosizione)("Modificabile")) Then Return False
        MessageBox.Show("La causale selezionata non è modificabile.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Return True
    End Function

End Class
