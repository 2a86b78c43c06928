Partial Public Class FrmOrologio
    Inherits System.Windows.Forms.Form

#Region "Menu Scheda"

    ''' <summary>
    ''' Each item of the Scheda menu does what the toolbar button of the same name does, and only
    ''' while that button is enabled.
    ''' </summary>
    Private Sub mnuScheda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    mnuSchedaNuovo.Click, mnuSchedaModifica.Click, mnuSchedaRegistra.Click, mnuSchedaCancella.Click, _
    mnuSchedaInizio.Click, mnuSchedaIndietro.Click, mnuSchedaAvanti.Click, mnuSchedaUltimo.Click, _
    mnuSchedaAnnulla.Click, mnuSchedaAnteprima.Click, mnuSchedaStampa.Click, mnuChiudi.Click

        Dim tbBtn As ToolBarButton

        Select Case True
            Case sender Is mnuSchedaNuovo : tbBtn = tbBtnNuovo
            Case sender Is mnuSchedaModifica : tbBtn = tbBtnModifica
            Case sender Is mnuSchedaRegistra : tbBtn = tbBtnRegistra
            Case sender Is mnuSchedaCancella : tbBtn = tbBtnCancella
            Case sender Is mnuSchedaInizio : tbBtn = tbBtnInizio
            Case sender Is mnuSchedaIndietro : tbBtn = tbBtnIndietro
            Case sender Is mnuSchedaAvanti : tbBtn = tbBtnAvanti
            Case sender Is mnuSchedaUltimo : tbBtn = tbBtnUltimo
            Case sender Is mnuSchedaAnnulla : tbBtn = tbBtnAnnulla
            Case sender Is mnuSchedaAnteprima : tbBtn = tbBtnAnteprima
            Case sender Is mnuSchedaStampa : tbBtn = tbBtnStampa
            Case Else : tbBtn = tbBtnChiudi
        End Select

        If tbBtn.Enabled Then tbForm_ButtonClick(tbForm, New ToolBarButtonClickEventArgs(tbBtn))

    End Sub

#End Region

End Class
