''' <summary>
''' The export targets of an employee (D_Export -> LTExport), each for a validity period: view, new,
''' edit, save, delete (FrmDipAssegnazioneBase).
''' </summary>
Public Class FrmDipExport

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ImpostaTabella(daD_Export, dsD_Export, "D_Export", "IDExport", lvExport, cbExport)
        sNuovo = "Nuovo export"
        sSelezionare = "Selezionare un export."
        sGiaAssegnato = "Export già assegnato"
    End Sub

    Protected Overrides ReadOnly Property dtLT() As DataTable
        Get
            Return dtComuni.dtLTExport
        End Get
    End Property

End Class
