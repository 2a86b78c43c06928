''' <summary>The start shows the log-in, the licence check refuses, the program shows its message and exits.</summary>
Public Class AvvioTests
    <Fact>
    Public Sub Avvio_LicenzaRifiutata_MostraMessaggioEdEsce()
        Dim gf As New GestoreFinestre
        gf.Esegui(Sub() Application.Run(New FrmLogin))
        Assert.StartsWith("Licenza d'uso non autorizzata.", gf.Messaggi(0))
    End Sub
End Class
