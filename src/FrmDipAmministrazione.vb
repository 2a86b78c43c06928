' Holds the state and designer-declared controls of a Windows Forms form that works with OLE DB
' data through a connection, commands, a menu, a toolbar and masked date fields. The constructor
' must run InitializeComponent before any control field is used, since those fields stay Nothing
' until then. Dispose releases the component container only on an explicit dispose, then always
' hands off to the base form.
Imports System.Data.OleDb
Imports Compona.Utility
Imports Compona.Windows.Forms

Partial Public Class FrmDipAmministrazione
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Public fields, so any code holding the form can read or set them directly; nothing shown
    ''' validates their values.
    ''' </summary>
    Public iIDDipendente As Int32
    Public iID As Int32
    Public sDatiDipendente As String
    Public sModalitaForm As String
    ''' <summary>
    ''' Private OLE DB objects separate from the designer-declared connection and commands below;
    ''' nothing shown here opens or assigns them.
    ''' </summary>
    Private dcConnection As OleDbConnection
    Private dcmdCommand As OleDbCommand
    Private oFrmStato As FrmStato
    Private sModalitaTabAmministrazione As String
    Private iPosizione As Int32
    Private sBadgeTastiAbilitati As String

    ''' <summary>
    ''' Container for designer components that need disposal; it may be Nothing, which is why
    ''' Dispose checks it first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods attach to these controls' events through Handles clauses;
    ''' Friend exposes them to other code in the same assembly.
    ''' </summary>
    Friend WithEvents lblStruttura As System.Windows.Forms.Label
    Friend WithEvents editDataNascitaFiglio3 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editDataNascitaFiglio1 As Compona.Windows.Forms.MaskedTextBoxControl
    ''' <summary>
    ''' Four designer-declared commands (select, insert, update, delete) sit alongside the
    ''' dcDBOverTimeLog connection.
    ''' </summary>
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents editDataNascitaFiglio2 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents lblDataNascitaFiglio As System.Windows.Forms.Label
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents editUserNameWeb As System.Windows.Forms.TextBox
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents btnGeneraAccountWeb As System.Windows.Forms.Button
    Friend WithEvents lnkAccountWeb As System.Windows.Forms.LinkLabel
    Friend WithEvents dcDBOverTimeLog As System.Data.OleDb.OleDbConnection
    Friend WithEvents lblIDDipendente As System.Windows.Forms.Label
    Friend WithEvents editIDDipendente As System.Windows.Forms.TextBox
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSchedaNuovo As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSchedaModifica As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSchedaRegistra As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSchedaCancella As System.Windows.Forms.MenuItem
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
    Friend WithEvents tbBtnRegistra As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbBtnCancella As System.Windows.Forms.ToolBarButton


#Region " Codice generato da Progettazione Windows Form "

    ''' <summary>
    ''' Calling InitializeComponent here creates and wires every WithEvents control before the form
    ''' can be shown or handled.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        'Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only for an explicit Dispose call, so managed components are released
        ' then and not during finalization.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs in both cases so the base form always frees its own window resources.
        MyBase.Dispose(disposing)
    End Sub

#End Region

End Class
