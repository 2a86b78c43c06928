Partial Public Class FrmDipFiltraggioTimbrature
    Inherits System.Windows.Forms.Form

#Region " Menu Scheda "
    ''' <summary>
    ''' Each item of the "Scheda" menu does what the toolbar button of the same name does, and only
    ''' while that button is enabled.
    ''' </summary>
    Private Sub mnuScheda_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSchedaNuovo.Click, mnuSchedaModifica.Click, mnuSchedaRegistra.Click, mnuSchedaCancella.Click, mnuSchedaInizio.Click, mnuSchedaIndietro.Click, mnuSchedaAvanti.Click, mnuSchedaUltimo.Click, mnuSchedaAnnulla.Click, mnuSchedaAnteprima.Click, mnuSchedaStampa.Click, mnuChiudi.Click
        Dim btn As ToolBarButton = PulsanteDelMenu(sender)
        If btn.Enabled Then tbForm_ButtonClick(tbForm, New ToolBarButtonClickEventArgs(btn))
    End Sub

    Private Sub MenuItem1_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem1.Popup
        For Each mnu As MenuItem In MenuItem1.MenuItems
            If mnu.Text <> "-" Then mnu.Enabled = PulsanteDelMenu(mnu).Enabled
        Next
    End Sub

    Private Function PulsanteDelMenu(ByVal mnu As Object) As ToolBarButton
        If mnu Is mnuSchedaNuovo Then Return tbBtnNuovo
        If mnu Is mnuSchedaModifica Then Return tbBtnModifica
        If mnu Is mnuSchedaRegistra Then Return tbBtnRegistra
        If mnu Is mnuSchedaCancella Then Return tbBtnCancella
        If mnu Is mnuSchedaInizio Then Return tbBtnInizio
        If mnu Is mnuSchedaIndietro Then Return tbBtnIndietro
        If mnu Is mnuSchedaAvanti Then Return tbBtnAvanti
        If mnu Is mnuSchedaUltimo Then Return tbBtnUltimo
        If mnu Is mnuSchedaAnnulla Then Return tbBtnAnnulla
        If mnu Is mnuSchedaAnteprima Then Return tbBtnAnteprima
        If mnu Is mnuSchedaStampa Then Return tbBtnStampa
        Return tbBtnChiudi
    End Function
#End Region

End Class
