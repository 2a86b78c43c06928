''' <summary>
''' The services (LTServizio): list, view, new, edit, save, delete (FrmLTBase). FrmDipAmministrazione
''' opens it from the "<Altro>" choice of its Servizio list and reloads that list afterwards. A new
''' service belongs to the current structure (iIDStrutturaCorrente); a code may not repeat.
''' </summary>
Public Class FrmLTServizio

    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ImpostaTabella(daLTServizio, dsLTServizio, "LTServizio")
        bCodiceUnico = True
    End Sub

    Protected Overrides Sub InizializzaVoce(ByVal lvItem As ListViewItem, ByVal dr As DataRow)
        lvItem.SubItems.Add(dr("Ubicazione").ToString)
    End Sub

    Protected Overrides Sub InizializzaCampi(ByVal dr As DataRow)
        MyBase.InizializzaCampi(dr)
        editUbicazione.Text = dr("Ubicazione").ToString
        editTelefono1.Text = dr("Telefono1").ToString
        editTelefono2.Text = dr("Telefono2").ToString
        editTelefono3.Text = dr("Telefono3").ToString
        editFax.Text = dr("Fax").ToString
    End Sub

    Protected Overrides Sub BlankCampi()
        MyBase.BlankCampi()
        editUbicazione.Text = ""
        editTelefono1.Text = ""
        editTelefono2.Text = ""
        editTelefono3.Text = ""
        editFax.Text = ""
    End Sub

    Protected Overrides Sub AggiornaRiga(ByVal dr As DataRow)
        If sModalitaForm = "Nuovo" Then dr("IDStruttura") = iIDStrutturaCorrente
        dr("Ubicazione") = editUbicazione.Text.Trim
        dr("Telefono1") = editTelefono1.Text.Trim
        dr("Telefono2") = editTelefono2.Text.Trim
        dr("Telefono3") = editTelefono3.Text.Trim
        dr("Fax") = editFax.Text.Trim
    End Sub

    Protected Overrides Sub AbilitaControlli(ByVal bModifica As Boolean)
        MyBase.AbilitaControlli(bModifica)
        editUbicazione.Enabled = bModifica
        editTelefono1.Enabled = bModifica
        editTelefono2.Enabled = bModifica
        editTelefono3.Enabled = bModifica
        editFax.Enabled = bModifica
    End Sub

End Class
