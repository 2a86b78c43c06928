Option Strict Off
Option Explicit On 

Imports C1.Win.C1TrueDBGrid

Partial Public Class FrmDipAnagrafica
	Inherits System.Windows.Forms.Form

	' The Scheda menu items do what the toolbar button of the same name does, and only when that button is enabled.
	Private Sub mnuScheda_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSchedaNuovo.Click, mnuSchedaModifica.Click, mnuSchedaRegistra.Click, mnuSchedaCancella.Click, mnuSchedaInizio.Click, mnuSchedaIndietro.Click, mnuSchedaAvanti.Click, mnuSchedaUltimo.Click, mnuSchedaAnnulla.Click, mnuSchedaAnteprima.Click, mnuSchedaStampa.Click, mnuChiudi.Click
		' The two arrays are matched by position: the menu item at index n stands for the toolbar
		' button at index n. Adding or moving an entry in one array means doing the same in the
		' other.
		Dim aMenu() As MenuItem = {mnuSchedaNuovo, mnuSchedaModifica, mnuSchedaRegistra, mnuSchedaCancella, mnuSchedaInizio, mnuSchedaIndietro, mnuSchedaAvanti, mnuSchedaUltimo, mnuSchedaAnnulla, mnuSchedaAnteprima, mnuSchedaStampa, mnuChiudi}
		Dim aBottoni() As ToolBarButton = {tbBtnNuovo, tbBtnModifica, tbBtnRegistra, tbBtnCancella, tbBtnInizio, tbBtnIndietro, tbBtnAvanti, tbBtnUltimo, tbBtnAnnulla, tbBtnAnteprima, tbBtnStampa, tbBtnChiudi}
		' Array.IndexOf finds the clicked menu item by reference and returns its index.
		Dim btn As ToolBarButton = aBottoni(Array.IndexOf(aMenu, sender))
		' A new ToolBarButtonClickEventArgs is built around the matched button, so the menu goes
		' through the same handler code as a toolbar click.
		If btn.Enabled Then tbForm_ButtonClick(tbForm, New ToolBarButtonClickEventArgs(btn))
	End Sub
End Class
