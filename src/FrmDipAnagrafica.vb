' Declares a Windows Form's public state, its private OLE DB connection and command fields, and
' the labels, menu items, toolbar buttons and masked inputs that the designer creates. The
' constructor builds the base form first and then runs InitializeComponent to create those
' controls. Dispose releases the designer's component container before the base form cleans up.
' Because the class is Partial, these fields are shared with every other part of FrmDipAnagrafica.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports ProductLicense.LicenseUtils

Partial Public Class FrmDipAnagrafica
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Until assigned, the integer holds 0 and the strings hold Nothing.
    ''' </summary>
    Public iIDDipendente As Integer
    Public sModalitaForm As String
    ''' <summary>
    ''' Dispose below does not release this grid reference.
    ''' </summary>
    Public dgr As C1.Win.C1TrueDBGrid.C1TrueDBGrid

    ''' <summary>
    ''' Dim at class level makes these fields private to the form, unlike the public fields above.
    ''' </summary>
    Dim dcConnection As OleDbConnection
    Dim dcmdCommand As OleDbCommand
    Dim oFrmStato As FrmStato
    Dim sModalitaTabAnagrafica As String

#Region " Codice generato da Progettazione Windows Form "

    ''' <summary>
    ''' InitializeComponent must run after MyBase.New, so the base form exists before controls are
    ''' added to it.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' When disposing is True, the call came from Dispose() and managed components are released.
    ''' When it is False, only the base cleanup runs.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' The check guards against components being Nothing, which happens when the designer
            ' created no container.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses on methods attach to these controls' events.
    ''' </summary>
    Friend WithEvents lblIDDipendente As System.Windows.Forms.Label
    Friend WithEvents editIDDipendente As System.Windows.Forms.TextBox
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSchedaNuovo As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSchedaModifica As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSchedaRegistra As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSchedaCancella As System.Windows.Forms.MenuItem
    Friend WithEvents btnTrasferimenti As System.Windows.Forms.Button
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSchedaInizio As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSchedaIndietro As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSchedaAvanti As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSchedaUltimo As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSchedaAnnulla As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSchedaAnteprima As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSchedaStampa As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuChiudi As System.Windows.Forms.MenuItem
    Friend WithEvents imgToolBar As System.Windows.Forms.ImageList
    Friend WithEvents tbForm As System.Windows.Forms.ToolBar
    Friend WithEvents tbBtnNuovo As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbBtnModifica As System.Windows.Forms.ToolBarButton
    Friend WithEvents editCodiceFiscale As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents tbBtnRegistra As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbBtnCancella As System.Windows.Forms.ToolBarButton
    Friend WithEvents editDataNascita As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents editCAP As Compona.Windows.Forms.MaskedTextBoxControl

    Friend WithEvents lblRecapitiTelefoni As System.Windows.Forms.Label
    ''' <summary>
    ''' This connection is a designer component, separate from the dcConnection field.
    ''' </summary>
    Friend WithEvents dcDBOverTimeLog As System.Data.OleDb.OleDbConnection
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents btnCartellino As System.Windows.Forms.Button
    Friend WithEvents btnAmministrazione As System.Windows.Forms.Button
    Friend WithEvents btnOrarioLavoro As System.Windows.Forms.Button
    Friend WithEvents btnStampe As System.Windows.Forms.Button
    Friend WithEvents btnContatori As System.Windows.Forms.Button
#End Region
End Class
