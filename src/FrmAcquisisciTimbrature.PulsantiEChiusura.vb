' Provides the handlers for this form's extra buttons, which open other forms as modal dialogs or
' close this form, and releases two held objects when the form closes.
#Region " Imports "

Imports System

Imports OverTime.NET.Classi
Imports OverTime.NET.Tables

Imports System.Data.OleDb
Imports C1.Win.C1TrueDBGrid

#End Region

Partial Public Class FrmAcquisisciTimbrature
    Inherits System.Windows.Forms.Form

#Region " Enumerazioni "

    ''' <summary>
    ''' Each member has an explicit value from 0 to 3 in declaration order.
    ''' </summary>
    Public Enum Terminale
        ID = 0
        Descrizione = 1
        NomePrgScarico = 2
        NomeFileScarico = 3
    End Enum

#End Region

#Region " Dichiarazione Variabili Private "

#End Region

#Region " Componenti Form "

#End Region

#Region " Metodi "

	Private Sub btnPresentiAssenti_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPresentiAssenti.Click

		' ShowDialog blocks input to this form until the opened form is closed.
		Dim fPresentiAssenti As New FrmPresentiAssenti

		fPresentiAssenti.ShowDialog()

	End Sub

	Private Sub btnPubblicazioneWeb_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPubblicazioneWeb.Click

		Dim fWebPubblicazione As New FrmWebPubblicazione

		fWebPubblicazione.ShowDialog()

	End Sub

	Private Sub btnEsci_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEsci.Click

		' Closing the form raises the Closing event, so this path also runs the disposal in the
		' handler below.
		Me.Close()

	End Sub

	Private Sub FrmAcquisisciTimbrature_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

		'Libero le risorse
		oFrmStato.Dispose()
		' Both objects are disposed while the form closes, so no code may use them after this
		' handler runs.
		Me.dcDBOverTime.Dispose()

	End Sub

#End Region

End Class
