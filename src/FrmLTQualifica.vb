''' <summary>
''' The qualifications (LTQualifica): list, view, new, edit, save, delete (FrmLTBase).
''' FrmDipAmministrazione opens it from the "<Altro>" choice of its university (IDEnte1) or regional
''' (IDEnte2) qualification list, with a title naming which, and reloads that list afterwards: a
''' qualification shows in a list only when its box for that body is ticked.
''' </summary>
Public Class FrmLTQualifica

    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ImpostaTabella(daLTQualifica, dsLTQualifica, "LTQualifica")
    End Sub

    Protected Overrides Sub InizializzaVoce(ByVal lvItem As ListViewItem, ByVal dr As DataRow)
        lvItem.SubItems.Add(CStr(IIf(CBool(dr("IDEnte1")), "Si", "")))
        lvItem.SubItems.Add(CStr(IIf(CBool(dr("IDEnte2")), "Si", "")))
    End Sub

    Protected Overrides Sub InizializzaCampi(ByVal dr As DataRow)
        MyBase.InizializzaCampi(dr)
        chkIDEnte1.Checked = CBool(dr("IDEnte1"))
        chkIDEnte2.Checked = CBool(dr("IDEnte2"))
        chkIDProfessione1.Checked = CBool(dr("IDProfessione1"))
        chkIDProfessione2.Checked = CBool(dr("IDProfessione2"))
        chkIDProfessione3.Checked = CBool(dr("IDProfessione3"))
    End Sub

    Protected Overrides Sub BlankCampi()
        MyBase.BlankCampi()
        chkIDEnte1.Checked = False
        chkIDEnte2.Checked = False
        chkIDProfessione1.Checked = False
        chkIDProfessione2.Checked = False
        chkIDProfessione3.Checked = False
    End Sub

    Protected Overrides Sub AggiornaRiga(ByVal dr As DataRow)
        dr("IDEnte1") = chkIDEnte1.Checked
        dr("IDEnte2") = chkIDEnte2.Checked
        dr("IDProfessione1") = chkIDProfessione1.Checked
        dr("IDProfessione2") = chkIDProfessione2.Checked
        dr("IDProfessione3") = chkIDProfessione3.Checked
    End Sub

    Protected Overrides Sub AbilitaControlli(ByVal bModifica As Boolean)
        MyBase.AbilitaControlli(bModifica)
        chkIDEnte1.Enabled = bModifica
        chkIDEnte2.Enabled = bModifica
        chkIDProfessione1.Enabled = bModifica
        chkIDProfessione2.Enabled = bModifica
        chkIDProfessione3.Enabled = bModifica
    End Sub

End Class
