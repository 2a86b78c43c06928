' Hosts a Crystal Reports viewer that shows one report, with all data read from a local Access
' file. Callers set the three public fields before the viewer loads; its Load handler then builds
' the report through the shared CaricaReport. CaricaReport loads the report file, points every
' table at DBStampa.mdb, applies each discrete parameter, and replaces the report's sort fields by
' position.
Option Explicit On

Imports CrystalDecisions.Shared
Imports CrystalDecisions.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine

Public Class FrmStampa
    Public sCRReportName As String
    Public aParametriDiscreti As ArrayList
    Public aSortFields() As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub crViewer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles crViewer.Load
        Try
            ' Any failure while loading the report is shown to the user rather than raised.
            crViewer.ReportSource = CaricaReport(sCRReportName, aParametriDiscreti, aSortFields)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Attenzione")
        End Try
    End Sub

    ''' <summary>
    ''' Loads a report from CRReports and applies log-on, parameters and sort fields; FrmCentroStampa
    ''' prints through it too.
    ''' </summary>
    Public Shared Function CaricaReport(ByVal sCRReportName As String, ByVal aParametriDiscreti As ArrayList, ByVal aSortFields() As String) As ReportDocument
        Dim crReport As New ReportDocument
        Dim iCont As Integer
            crReport.Load(sDriveLocale & sPathLocale & "\CRReports\" & sCRReportName)
            'setto login
            For Each tables As CrystalDecisions.CrystalReports.Engine.Table In crReport.Database.Tables
                Dim objLogon As TableLogOnInfo = tables.LogOnInfo
                With objLogon.ConnectionInfo
                    ' The path drops the last four characters of sPathApplicazione, so
                    ' "C:\Prog\Bin" (11 characters) becomes "C:\Prog\Database\DBStampa.mdb".
                    .ServerName = Microsoft.VisualBasic.Left(sPathApplicazione, sPathApplicazione.Length - 4) & "\Database\DBStampa.mdb"
                End With
                tables.ApplyLogOnInfo(objLogon)
            Next

            Dim IParametriReport As ParameterValues = New ParameterValues
            'parametri discreti
            For iCont = 0 To aParametriDiscreti.Count - 1
                ' A fresh collection per parameter keeps earlier values from being applied to
                ' later parameters.
                IParametriReport = New ParameterValues
                IParametriReport.Add(aParametriDiscreti.Item(iCont)(Parametro.Valore))
                crReport.DataDefinition.ParameterFields.Item(aParametriDiscreti.Item(iCont)(Parametro.Nome)).ApplyCurrentValues(IParametriReport)
            Next

            'setto ordinamenti
            For iCont = 0 To crReport.DataDefinition.SortFields.Count - 1
                ' Sort positions beyond the array keep the report's own settings, and "-1" keeps
                ' the sort at that position.
                If iCont < aSortFields.Length Then
                    If aSortFields(iCont) <> "-1" Then
                        Dim PField As CrystalDecisions.CrystalReports.Engine.FieldDefinition

                        ' Field names are looked up only in the first table; with {"-1", "Data"}
                        ' only the second sort is replaced.
                        PField = crReport.Database.Tables(0).Fields(aSortFields(iCont))

                        crReport.DataDefinition.SortFields(iCont).Field = PField
                    End If
                End If
            Next iCont

            Return crReport
    End Function

    Public Enum Parametro
        Nome = 0
        Valore = 1
    End Enum
End Class
