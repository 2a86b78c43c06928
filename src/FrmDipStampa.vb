''' <summary>
''' The reports assigned to an employee (D_Stampa -> LTStampa), each for a validity period: view,
''' new, edit, save, delete (FrmDipAssegnazioneBase). Anteprima and Stampa do nothing, as on the other employee forms.
''' </summary>
Public Class FrmDipStampa

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ImpostaTabella(daD_Stampa, dsD_Stampa, "D_Stampa", "IDStampa", lvStampa, cbStampa)
        sNuovo = "Nuova stampa"
        sSelezionare = "Selezionare una stampa."
        sGiaAssegnato = "Stampa già assegnata"
    End Sub

    Protected Overrides ReadOnly Property dtLT() As DataTable
        Get
            Return dtComuni.dtLTStampa
        End Get
    End Property

End Class
