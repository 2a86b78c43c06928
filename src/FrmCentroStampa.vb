Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' How FrmCentroStampa.Stampa goes to the printer: straight away, or after the user confirms.
''' </summary>
Public Enum PrintOnConfirmation
    NoConfirm = 0
    Confirm = 1
End Enum

''' <summary>
''' Direct printing, with no preview: the caller calls Stampa, then Dispose.
''' </summary>
Public Class FrmCentroStampa
    Inherits System.Windows.Forms.Form

    Public Sub Stampa(ByVal sCRReportName As String, ByVal aParametriDiscreti As ArrayList, ByVal aSortFields() As String, _
                      ByVal iConferma As PrintOnConfirmation, ByVal iPaginaIniziale As Integer, ByVal iPaginaFinale As Integer)
        Dim crReport As ReportDocument
        Try
            crReport = FrmStampa.CaricaReport(sCRReportName, aParametriDiscreti, aSortFields)
            If iConferma = PrintOnConfirmation.Confirm Then
                If MessageBox.Show("Stampare " & sCRReportName & "?", "Stampa", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
            End If
            crReport.PrintToPrinter(1, False, iPaginaIniziale, iPaginaFinale)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Attenzione")
        End Try
    End Sub
End Class
